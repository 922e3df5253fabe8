' Adds three extra values to the toolbar label tool: a group key, a group name and a tab index.
' They live in a nested holder object kept in an extra shared-props slot after the base class's
' own slots. A deserialized tool first parks the streamed values in a separate temporary holder,
' and Initialize later copies them into the slot holder and drops it. GetObjectData writes the
' values back only for root tools that have left the defaults. A nested converter lets designer
' code rebuild the tool from its key alone.
Imports TelnoTo.Framework

Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Security.Permissions

Imports Infragistics.Shared
Imports Infragistics.Shared.Serialization
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win

Namespace ToolProvider

    ''' <summary>
    ''' Serializable makes the formatter use GetObjectData and the protected constructor below, and
    ''' the TypeConverter attribute sends designers to the nested converter.
    ''' </summary>
    <Serializable(), TypeConverter(GetType(CustomLabelTool.CustomLabelToolConverter))> _
    Public Class CustomLabelTool
        Inherits Infragistics.Win.UltraWinToolbars.LabelTool
        Implements INABiCustomProperty

#Region " Initialization (Constructor, InitializeFrom, Load, etc)"

        ''' <summary>
        ''' Non-Nothing only between deserialization and the next Initialize; while it is set, it
        ''' marks streamed values that still have to move into the slot holder.
        ''' </summary>
        Private m_serializedProps As CustomLabelToolExtraSharedProps = Nothing

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub

        ''' <summary>
        ''' Deserialization constructor: the base reads its own entries, and this loop picks out
        ''' only the three names that GetObjectData writes. A stream saved at the defaults has none
        ''' of them, so no temporary holder is created.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            For Each entry As SerializationEntry In info

                Select Case entry.Name

                    Case "TelnoToGroupKeyProp"
                        ' Values go into the temporary holder, not ExtraSharedProps, and its
                        ' current value, which starts as the default, is passed as the third
                        ' argument.
                        Me.SerializedProps.m_GroupKey = CStr(Utils.DeserializeProperty(entry, GetType(System.String), Me.SerializedProps.m_GroupKey))

                    Case "TelnoToGroupNameProp"
                        Me.SerializedProps.m_GroupName = CStr(Utils.DeserializeProperty(entry, GetType(System.String), Me.SerializedProps.m_GroupName))

                    Case "TelnoToTabIndexProp"
                        ' The tab index is read back as Int32 into the Integer field, although the
                        ' public property exposes it as ENUM_TAB_LIST.
                        Me.SerializedProps.m_TabIndex = CInt(Utils.DeserializeProperty(entry, GetType(System.Int32), Me.SerializedProps.m_TabIndex))

                End Select

            Next

        End Sub


        ''' <summary>
        ''' Builds the same derived type with the same key before InitializeFrom fills it from this
        ''' tool, so a clone is never a plain LabelTool.
        ''' </summary>
        Protected Overrides Function Clone(ByVal cloneNewInstance As Boolean) As ToolBase
            Dim tool As CustomLabelTool = New CustomLabelTool(Me.Key)
            tool.InitializeFrom(Me, cloneNewInstance)
            Return tool
        End Function


        ''' <summary>
        ''' The base writes its entries first, and the three names below must match the ones the
        ''' deserialization constructor looks for, or the values won't round-trip.
        ''' </summary>
        <SecurityPermission(SecurityAction.Demand, SerializationFormatter:=True)> _
        Protected Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.GetObjectData(info, context)

            ' All three values are written or none is; when they are skipped, a reload leaves
            ' every value at its default.
            If (Me.ShouldSerializeCustomProp) Then

                Utils.SerializeProperty(info, "TelnoToGroupKeyProp", Me.TelnoToGroupKeyProp)

                Utils.SerializeProperty(info, "TelnoToGroupNameProp", Me.TelnoToGroupNameProp)

                Utils.SerializeProperty(info, "TelnoToTabIndexProp", Me.TelnoToTabIndexProp)

            End If
        End Sub


        Protected Overrides Sub Initialize(ByVal parentCollection As Infragistics.Win.UltraWinToolbars.ToolsCollectionBase)
            MyBase.Initialize(parentCollection)

            ' The field is tested rather than SerializedProps, because reading that property would
            ' create a holder and the test would always pass.
            If Not (m_serializedProps Is Nothing) Then
                Me.ExtraSharedProps.m_GroupKey = Me.SerializedProps.m_GroupKey
                Me.ExtraSharedProps.m_GroupName = Me.SerializedProps.m_GroupName
                Me.ExtraSharedProps.m_TabIndex = Me.SerializedProps.m_TabIndex
                ' Clearing the holder makes the copy happen at most once per deserialization, so
                ' later Initialize calls leave the slot values alone.
                m_serializedProps = Nothing
            End If
        End Sub

#End Region   ' Initialization (Constructor, InitializeFrom, Load, etc)


#Region " Custom INTERFACE - INABiCUSTOMPROPERTY "

        ''' <summary>
        ''' The field of the slot holder is assigned directly, creating the holder on first use, so
        ''' the holder's own change-checking setters don't run on this path.
        ''' </summary>
        Public Property TelnoToGroupKeyProp() As String Implements INABiCustomProperty.TelnoToGroupKeyProp
            Get
                Return ExtraSharedProps.m_GroupKey
            End Get
            Set(ByVal value As String)
                ExtraSharedProps.m_GroupKey = value
            End Set
        End Property


        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPKEYPROP As String = "KeyValue"


        Public Property TelnoToGroupNameProp() As String Implements INABiCustomProperty.TelnoToGroupNameProp
            Get
                Return ExtraSharedProps.m_GroupName
            End Get
            Set(ByVal value As String)
                ExtraSharedProps.m_GroupName = value
            End Set
        End Property


        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPNAMEPROP As String = "NameValue"


        Public Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST Implements INABiCustomProperty.TelnoToTabIndexProp
            Get
                Return ExtraSharedProps.m_TabIndex
            End Get
            Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                ExtraSharedProps.m_TabIndex = value
            End Set
        End Property

        ''' <summary>
        ''' The enum-typed property is compared with this Integer, so only the tab whose underlying
        ''' value is 0 counts as unchanged.
        ''' </summary>
        Friend Shared ReadOnly DEFAULTVALUE_NABITABINDEXPROP As Integer = 0


        ''' <summary>
        ''' Auto-implemented and hidden from browsing; it lives on the tool rather than in the
        ''' holder, and GetObjectData doesn't write it.
        ''' </summary>
        <Browsable(False)> _
        Public Property TelnoToButtonTypeProp() As PropertyListBAS.ENUM_BUTTONTYPE Implements INABiCustomProperty.TelnoToButtonTypeProp

        ''' <summary>
        ''' Indicates whether or not the TelnoToGroupKeyProp or TelnoToTabIndexProp property should be saved
        ''' </summary>
        Protected Friend Overridable Function ShouldSerializeCustomProp() As Boolean
            ' Select Case True takes the first case that is true, so the order matters. Tools that
            ' are not root tools never save these values. Otherwise all three values are written
            ' unless the group key, group name and tab index all keep their defaults.
            Dim flagCustomProp As Boolean

            ' Example: a root tool with "KeyValue", "NameValue" and tab 0 returns False. Change
            ' only the name to "Edit" and Case Else returns True, so all three values are written.
            Select Case True

                Case (Not Me.IsRootTool)
                    'Auto generated child object
                    flagCustomProp = False

                Case (Me.TelnoToGroupKeyProp = DEFAULTVALUE_NABIGROUPKEYPROP AndAlso Me.TelnoToGroupNameProp = DEFAULTVALUE_NABIGROUPNAMEPROP AndAlso _
                      Me.TelnoToTabIndexProp = DEFAULTVALUE_NABITABINDEXPROP)
                    'Default or have not been changed
                    flagCustomProp = False

                Case Else
                    'Default
                    flagCustomProp = True

            End Select

            Return flagCustomProp

        End Function


#End Region


#Region " Extra Shared Props "

        ''' <summary>
        ''' Created on first read and not attached to any slot; only the deserialization constructor
        ''' and Initialize use it.
        ''' </summary>
        Private ReadOnly Property SerializedProps() As CustomLabelToolExtraSharedProps
            Get
                If (m_serializedProps Is Nothing) Then
                    m_serializedProps = New CustomLabelToolExtraSharedProps(Me)
                End If
                Return m_serializedProps
            End Get
        End Property

        ''' <summary>
        ''' Gives the nested holder's setters a Friend route to the base's VerifyCanBeModified.
        ''' </summary>
        Friend Sub VerifyBaseToolCanBeModified()
            Me.VerifyCanBeModified()
        End Sub

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Protected Overrides ReadOnly Property ExtraSharedPropsCount() As Integer
            Get
                Return MyBase.ExtraSharedPropsCount + 1
            End Get
        End Property


        ''' <summary>
        ''' The holder sits at index MyBase.ExtraSharedPropsCount. For example, if the base reports
        ''' 2, the holder takes index 2 and the override above reports 3.
        ''' </summary>
        Private ReadOnly Property ExtraSharedProps() As CustomLabelToolExtraSharedProps
            Get
                If (Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount) Is Nothing) Then
                    Dim props As CustomLabelToolExtraSharedProps = New CustomLabelToolExtraSharedProps(Me)
                    Me.SetExtraSharedProps(props, MyBase.ExtraSharedPropsCount)
                End If

                Return DirectCast(Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount), CustomLabelToolExtraSharedProps)
            End Get
        End Property


        ''' <summary>
        ''' Holds the three values; its fields are Friend so the tool can copy them between holders
        ''' without going through the setters.
        ''' </summary>
        Private Class CustomLabelToolExtraSharedProps
            Inherits Infragistics.Shared.SubObjectBase

            ' We keep a reference to back to the owning Tool.
            Private owningTool As CustomLabelTool = Nothing

            Friend m_GroupKey As String = DEFAULTVALUE_NABIGROUPKEYPROP
            Friend m_GroupName As String = DEFAULTVALUE_NABIGROUPNAMEPROP
            Friend m_TabIndex As Integer = DEFAULTVALUE_NABITABINDEXPROP

            Friend Sub New(ByVal owningTool As CustomLabelTool)
                Me.owningTool = owningTool
            End Sub

            Friend Property GroupKey() As String
                Get
                    Return m_GroupKey
                End Get
                Set(ByVal value As String)
                    ' The check runs only on a real change, and VB string comparison treats
                    ' Nothing and "" as equal, so swapping one for the other counts as no change.
                    If value <> m_GroupKey Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        m_GroupKey = value
                    End If
                End Set
            End Property

            Friend Property GroupName() As String
                Get
                    Return m_GroupName
                End Get
                Set(ByVal value As String)
                    If value <> m_GroupName Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        m_GroupName = value
                    End If
                End Set
            End Property

            Friend Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST
                Get
                    Return m_TabIndex
                End Get
                Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                    If value <> m_TabIndex Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        m_TabIndex = value
                    End If
                End Set
            End Property


        End Class

#End Region  ' Extra Shared Props


#Region " TypeConverter Classes "

        Public Class CustomLabelToolConverter
            Inherits System.ComponentModel.ExpandableObjectConverter

            Public Overloads Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
                If (destinationType Is GetType(InstanceDescriptor)) Then
                    Return True
                Else
                    Return MyBase.CanConvertTo(context, destinationType)
                End If
            End Function

            Public Overloads Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
                If (destinationType Is GetType(InstanceDescriptor)) Then
                    ' Targets the public one-String constructor, so generated code passes only the
                    ' key and the three extra values are not in the descriptor.
                    Dim ci As ConstructorInfo = GetType(CustomLabelTool).GetConstructor(New Type() {GetType(String)})
                    Dim tool As CustomLabelTool = DirectCast(value, CustomLabelTool)
                    Return New InstanceDescriptor(ci, New Object() {tool.Key})
                End If
                Return MyBase.ConvertTo(context, culture, value, destinationType)
            End Function

        End Class

#End Region  ' TypeConverter Classes

    End Class


End Namespace
