' Adds a group key, group name and tab index to a toolbar text box tool, kept in one extra
' shared-properties slot reserved after the base tool's slots, plus a button type kept in an
' ordinary field. On binary deserialization the constructor parks the three saved values in a
' temporary holder. Initialize later copies them into the shared slot and drops the holder, so
' they only show through the properties after Initialize runs. GetObjectData writes the same three
' entries back, but only for root tools whose values differ from the defaults. A nested converter
' lets designer code recreate the tool through its key constructor.
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Reflection
Imports Infragistics.Shared.Serialization

Namespace ToolProvider

    <Serializable(), TypeConverterAttribute(GetType(CustomTextboxTool.CustomTextboxToolConverter))> _
    Public Class CustomTextboxTool : Inherits Infragistics.Win.UltraWinToolbars.TextBoxTool
        Implements INABiCustomProperty 'Me added for specific implementation of perperty needs for TelnoTo

        ''' <summary>
        ''' These defaults seed every new holder and also decide what is serialized, so changing one
        ''' changes which stored values are left out.
        ''' </summary>
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPKEYPROP As String = "KeyValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPNAMEPROP As String = "NameValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABITABINDEXPROP As Integer = 0

        ''' <summary>
        ''' Expands the tool in a property grid and adds conversion to InstanceDescriptor for
        ''' designer code generation.
        ''' </summary>
        Public Class CustomTextboxToolConverter : Inherits ExpandableObjectConverter

            Public Overrides Function CanConvertTo(context As ITypeDescriptorContext, destinationType As Type) As Boolean

                If (destinationType Is GetType(InstanceDescriptor)) Then

                    Return True

                End If

                Return MyBase.CanConvertTo(context, destinationType)

            End Function

            Public Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object, destinationType As Type) As Object

                If (destinationType Is GetType(InstanceDescriptor)) Then

                    Dim info As ConstructorInfo = GetType(CustomTextboxTool).GetConstructor(New Type() { _
                                                                                  GetType(String)})
                    ' Designer code calls the single-string constructor with the tool's Key; the
                    ' False flag marks the descriptor incomplete, so the remaining properties are
                    ' still written out separately.
                    Return New InstanceDescriptor( _
                        info, _
                        New Object() {CType(value, CustomTextboxTool).Key}, _
                        False)
                End If

                Return MyBase.ConvertTo(context, _
                                        culture, _
                                        value, _
                                        destinationType)

            End Function
        End Class

        Public Sub New(ByVal key As String)

            MyBase.New(key)
        End Sub

        ''' <summary>
        ''' After the base reads its own entries, this loop picks out the three entries written by
        ''' GetObjectData and stores them in SerializedProps, passing the holder's current value,
        ''' which on a fresh holder is the default.
        ''' </summary>
        Protected Sub New( _
            ByVal info As System.Runtime.Serialization.SerializationInfo, _
            ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

            m_serializedProps = Nothing

            Dim serializationEntry As SerializationEntry

            For Each serializationEntry In info

                Select Case serializationEntry.Name

                    Case "TelnoToGroupKeyProp"

                        Me.SerializedProps.m_GroupKey = _
                            CType( _
                                Utils.DeserializeProperty( _
                                    serializationEntry, _
                                    GetType(String), _
                                    Me.SerializedProps.m_GroupKey),  _
                                String)

                    Case "TelnoToGroupNameProp"

                        Me.SerializedProps.m_GroupName = _
                            CType( _
                                Utils.DeserializeProperty( _
                                    serializationEntry, _
                                    GetType(String), _
                                    Me.SerializedProps.m_GroupName), _
                                String)
                      
                    case "TelnoToTabIndexProp"
                        Me.SerializedProps.m_TabIndex = _
                            CInt( _
                                Utils.DeserializeProperty( _
                                    serializationEntry, _
                                    GetType(Integer), _
                                    Me.SerializedProps.m_TabIndex))

                    ' Entries with other names are ignored here.
                    Case Else

                End Select

            Next serializationEntry

        End Sub


        ''' <summary>
        ''' A fresh tool with the same Key is created and then populated from this tool by
        ''' InitializeFrom.
        ''' </summary>
        Protected Overrides Function [Clone](ByVal cloneNewInstance As Boolean) As Infragistics.Win.UltraWinToolbars.ToolBase

            Dim clonedTool As CustomTextboxTool

            clonedTool = New CustomTextboxTool([Key])

            clonedTool.InitializeFrom(Me, cloneNewInstance)

            Return clonedTool

        End Function


        <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, SerializationFormatter:=True)> _
        Protected Overrides Sub GetObjectData( _
                ByVal info As System.Runtime.Serialization.SerializationInfo, _
                ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.GetObjectData(info, context)

            ' These entry names must match the Case labels in the deserialization constructor, or
            ' the values are not picked up on load.
            If (Me.ShouldSerializeCustomProp()) Then
                Utils.SerializeProperty(info, "TelnoToGroupKeyProp", Me.TelnoToGroupKeyProp)
                Utils.SerializeProperty(info, "TelnoToGroupNameProp", Me.TelnoToGroupNameProp)
                Utils.SerializeProperty(info, "TelnoToTabIndexProp", Me.TelnoToTabIndexProp)
            End If


        End Sub


        ''' <summary>
        ''' Runs when the tool joins a tools collection. Values left in the temporary holder by
        ''' deserialization move into the shared slot, and the holder is released so a later
        ''' Initialize does not overwrite shared values again.
        ''' </summary>
        Protected Overrides Sub Initialize(ByVal parentCollection As Infragistics.Win.UltraWinToolbars.ToolsCollectionBase)

            MyBase.Initialize(parentCollection)

            If (Not m_serializedProps Is Nothing) Then

                ExtraSharedProps.m_GroupKey = SerializedProps.m_GroupKey
                ExtraSharedProps.m_GroupName = SerializedProps.m_GroupName
                ExtraSharedProps.m_TabIndex = SerializedProps.m_TabIndex
                m_serializedProps = Nothing

            End If

        End Sub

        ''' <summary>
        ''' These setters write the holder's fields directly, so they do not go through
        ''' VerifyBaseToolCanBeModified the way the holder's own properties do.
        ''' </summary>
        Public Property TelnoToGroupKeyProp() As String Implements INABiCustomProperty.TelnoToGroupKeyProp

            Get

                Return Me.ExtraSharedProps.m_GroupKey

            End Get
            Set(ByVal value As String)

                Me.ExtraSharedProps.m_GroupKey = value

            End Set

        End Property

        Public Property TelnoToGroupNameProp() As String Implements INABiCustomProperty.TelnoToGroupNameProp

            Get

                Return Me.ExtraSharedProps.m_GroupName

            End Get
            Set(ByVal value As String)

                Me.ExtraSharedProps.m_GroupName = value

            End Set

        End Property

        ''' <summary>
        ''' Stored as an Integer in the holder and cast to and from the enum on each access.
        ''' </summary>
        Public Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST Implements INABiCustomProperty.TelnoToTabIndexProp

            Get
                Return CType(Me.ExtraSharedProps.m_TabIndex, PropertyListBAS.ENUM_TAB_LIST)
            End Get
            Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                Me.ExtraSharedProps.m_TabIndex = CInt(value)
            End Set

        End Property

        ''' <summary>
        ''' Unlike the other three properties, this value lives in a plain field, is hidden from the
        ''' property grid and is not written by GetObjectData.
        ''' </summary>
        <Browsable(False)> _
        Public Property TelnoToButtonTypeProp() As PropertyListBAS.ENUM_BUTTONTYPE Implements INABiCustomProperty.TelnoToButtonTypeProp

            Get
                Return _TelnoToButtonTypeProp
            End Get
            Set(ByVal value As PropertyListBAS.ENUM_BUTTONTYPE)
                _TelnoToButtonTypeProp = value
            End Set
        End Property
        Private _TelnoToButtonTypeProp As PropertyListBAS.ENUM_BUTTONTYPE

        ''' <summary>
        ''' Only root tools write these entries, and only when the group key, group name or tab
        ''' index differs from its default.
        ''' </summary>
        Protected Friend Overridable Function ShouldSerializeCustomProp() As Boolean

            ' Example: a root tool with key "KeyValue", name "NameValue" and tab index 0 writes
            ' nothing; setting only the tab index to 2 makes it write all three entries. Non-root
            ' tools never write them.
            Return _
                Me.IsRootTool AndAlso _
                (TelnoToGroupKeyProp <> CustomTextboxTool.DEFAULTVALUE_NABIGROUPKEYPROP OrElse _
                 TelnoToGroupNameProp <> CustomTextboxTool.DEFAULTVALUE_NABIGROUPNAMEPROP OrElse _
                 TelnoToTabIndexProp <> CustomTextboxTool.DEFAULTVALUE_NABITABINDEXPROP)

        End Function


        ''' <summary>
        ''' Holds the three values, starting from the defaults. One instance sits in the tool's
        ''' reserved shared slot, and another may exist briefly as the deserialization holder.
        ''' </summary>
        Private Class CustomTextboxToolExtraSharedProps : Inherits Infragistics.Shared.SubObjectBase

            Private owningTool As CustomTextboxTool = Nothing

            Friend m_GroupKey As String = CustomTextboxTool.DEFAULTVALUE_NABIGROUPKEYPROP
            Friend m_GroupName As String = CustomTextboxTool.DEFAULTVALUE_NABIGROUPNAMEPROP
            Friend m_TabIndex As Integer = CustomTextboxTool.DEFAULTVALUE_NABITABINDEXPROP

            Friend Sub New(ByVal owningTool As CustomTextboxTool)

                Me.owningTool = owningTool
            End Sub

            Friend Property GroupKey() As String
                Get
                    Return Me.m_GroupKey
                End Get
                Set(ByVal value As String)
                    ' The owning tool's modification check runs only when the value actually
                    ' changes, so assigning the same value does nothing.
                    If (value <> Me.m_GroupKey) Then

                        Me.owningTool.VerifyBaseToolCanBeModified()

                        Me.m_GroupKey = value

                    End If
                End Set
            End Property

            Friend Property GroupName() As String
                Get
                    Return Me.m_GroupName
                End Get
                Set(ByVal value As String)
                    If (value <> Me.m_GroupName) Then

                        Me.owningTool.VerifyBaseToolCanBeModified()

                        Me.m_GroupName = value

                    End If
                End Set
            End Property

            Friend Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST
                Get
                    Return CType(Me.m_TabIndex, PropertyListBAS.ENUM_TAB_LIST)
                End Get
                Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                    If (CInt(value) <> Me.m_TabIndex) Then

                        Me.owningTool.VerifyBaseToolCanBeModified()

                        Me.m_TabIndex = CInt(value)
                    End If
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Filled only while the deserialization constructor reads matching entries, and cleared by
        ''' Initialize.
        ''' </summary>
        Private m_serializedProps As CustomTextboxToolExtraSharedProps = Nothing

        ''' <summary>
        ''' Creates the holder on first use, so the constructor loop can assign into it without a
        ''' separate setup step.
        ''' </summary>
        Private ReadOnly Property SerializedProps() As CustomTextboxToolExtraSharedProps
            Get

                If (Me.m_serializedProps Is Nothing) Then

                    Me.m_serializedProps = New CustomTextboxToolExtraSharedProps(Me)

                End If

                Return Me.m_serializedProps

            End Get

        End Property


        ''' <summary>
        ''' Lets the nested holder run the base tool's VerifyCanBeModified check before it changes a
        ''' value.
        ''' </summary>
        Friend Sub VerifyBaseToolCanBeModified()

            MyBase.VerifyCanBeModified()

        End Sub


        ''' <summary>
        ''' Reporting one slot more than the base reserves a slot for the holder at index
        ''' MyBase.ExtraSharedPropsCount. Example: if the base reports 3, slots 0 to 2 are the
        ''' base's and slot 3 holds the holder.
        ''' </summary>
        <Browsable(False)> _
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Protected Overrides ReadOnly Property ExtraSharedPropsCount() As Integer

            Get
                Return MyBase.ExtraSharedPropsCount + 1
            End Get
        End Property


        ''' <summary>
        ''' Returns the holder from the reserved slot, creating and storing one with default values
        ''' when the slot is empty, so callers never get Nothing.
        ''' </summary>
        Private ReadOnly Property ExtraSharedProps() As CustomTextboxToolExtraSharedProps

            Get

                If (Not Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount) Is Nothing) Then

                    Return CType( _
                        DirectCast(Me, Infragistics.Win.UltraWinToolbars.ToolBase).GetExtraSharedProps(MyBase.ExtraSharedPropsCount), _
                        CustomTextboxToolExtraSharedProps)

                Else

                    Dim ep As CustomTextboxToolExtraSharedProps = _
                        New CustomTextboxToolExtraSharedProps(Me)

                    DirectCast(Me, Infragistics.Win.UltraWinToolbars.ToolBase).SetExtraSharedProps(ep, MyBase.ExtraSharedPropsCount)

                    Return CType(DirectCast(Me, Infragistics.Win.UltraWinToolbars.ToolBase).GetExtraSharedProps(MyBase.ExtraSharedPropsCount), _
                                 CustomTextboxToolExtraSharedProps)

                End If

            End Get
        End Property

    End Class
 
End Namespace
