' Adds a toolbar button tool that carries four extra values (group key, group name, tab index and
' button type) and keeps them through binary serialization, designer code generation and cloning.
' The values live in one shared-properties object, held in a slot the class reserves after the
' base tool's own slots. On deserialization the constructor first parks the read values in a
' temporary object, and Initialize later moves them into the slot, so that constructor must run
' before Initialize. GetObjectData writes the values back only for a root tool whose values differ
' from the defaults.
Imports System.ComponentModel

Namespace ToolProvider
#Region "CustomButtonTool"
    <Serializable()> _
    <TypeConverter(GetType(CustomButtonTool.CustomButtonToolConverter))> _
    Public Class CustomButtonTool
        Inherits Infragistics.Win.UltraWinToolbars.ButtonTool
        Implements INABiCustomProperty

#Region " CustomButtonToolConverter Class "
        ''' <summary>
        ''' Lets the designer emit the tool as a constructor call; every other conversion falls
        ''' through to the expandable-object base behaviour.
        ''' </summary>
        Public Class CustomButtonToolConverter
            Inherits ExpandableObjectConverter
            Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
                ' Returning True for InstanceDescriptor is what leads the designer to call
                ' ConvertTo below with that type.
                If destinationType Is GetType(System.ComponentModel.Design.Serialization.InstanceDescriptor) Then Return True
                Return MyBase.CanConvertTo(context, destinationType)
            End Function 'CanConvertTo

            Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
                If destinationType Is GetType(System.ComponentModel.Design.Serialization.InstanceDescriptor) Then
                    ' Finds the public New(String) overload and passes only the key to it; the
                    ' False flag marks the description as incomplete, so the designer still writes
                    ' out the tool's other properties separately.
                    Dim ctor As System.Reflection.ConstructorInfo = GetType(CustomButtonTool).GetConstructor(New Type() {GetType(String)})
                    ' DirectCast throws if value is not a CustomButtonTool.
                    Dim tool As CustomButtonTool = DirectCast(value, CustomButtonTool)
                    Return New System.ComponentModel.Design.Serialization.InstanceDescriptor(ctor, New Object() {tool.Key}, False)

                End If
                Return MyBase.ConvertTo(context, culture, value, destinationType)


            End Function 'ConvertTo
        End Class 'CustomButtonToolConverter

#End Region

#Region "Constructor and Initialization Code"
        ''<summary>
        ''Creates an instance of the CustomButtonTool object.
        ''</summary>
        ''<param name="key">CustomButtonTool instances in UltraToolbarBase.Tools collection must have unique keys.</param>
        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub ' New

        ''' <summary>
        ''' The base restores its own state first. Then each entry whose name matches one of the
        ''' four names written by GetObjectData is copied into the temporary SerializedProps object.
        ''' Unknown names are ignored, and a name that was never written leaves its default. The
        ''' values reach the live slot only when Initialize runs.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            For Each entry As System.Runtime.Serialization.SerializationEntry In info
                Select Case entry.Name

                    Case "TelnoToGroupKeyProp"

                        Me.SerializedProps.m_GroupKey = CStr(Infragistics.Shared.Serialization.Utils.DeserializeProperty(entry, GetType(String), Me.SerializedProps.m_GroupKey))
                        Continue For

                    Case "TelnoToGroupNameProp"

                        Me.SerializedProps.m_GroupName = CStr(Infragistics.Shared.Serialization.Utils.DeserializeProperty(entry, GetType(String), Me.SerializedProps.m_GroupName))
                        Continue For

                    Case "TelnoToTabIndexProp"

                        ' Tab index and button type travel as Integer; for example, a saved TAB3
                        ' arrives as 2 and a saved SAVE arrives as 3.
                        Me.SerializedProps.m_TabIndex = CInt(Infragistics.Shared.Serialization.Utils.DeserializeProperty(entry, GetType(Integer), Me.SerializedProps.m_TabIndex))
                        Continue For

                    Case "TelnoToButtonTypeProp"

                        Me.SerializedProps.m_ButtonType = CInt(Infragistics.Shared.Serialization.Utils.DeserializeProperty(entry, GetType(Integer), Me.SerializedProps.m_ButtonType))

                        Continue For
                End Select
            Next entry
        End Sub ' New

#End Region

#Region " Clone Method "
        ''' <summary>
        ''' Builds a fresh tool with the same key and lets the base InitializeFrom copy this tool's
        ''' state into it, passing cloneNewInstance through unchanged.
        ''' </summary>
        Protected Overrides Function Clone(ByVal cloneNewInstance As Boolean) As Infragistics.Win.UltraWinToolbars.ToolBase
            Dim newCustomButtonTool As New CustomButtonTool(Me.Key)
            newCustomButtonTool.InitializeFrom(Me, cloneNewInstance)
            Return newCustomButtonTool
        End Function ' Clone

#End Region

#Region " Serialization "
        ''' <summary>
        ''' Writes the base state, then the four values under the same names the deserializing
        ''' constructor matches on. Renaming a name on only one side would make saved values load as
        ''' defaults. When ShouldSerializeCustomProp is False, none of the four is written, so
        ''' loading yields the defaults.
        ''' </summary>
        <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, SerializationFormatter:=True)> _
        Protected Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.GetObjectData(info, context)
            If ShouldSerializeCustomProp() Then
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToGroupKeyProp", Me.TelnoToGroupKeyProp)
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToGroupNameProp", Me.TelnoToGroupNameProp)
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToTabIndexProp", Me.TelnoToTabIndexProp)
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToButtonTypeProp", Me.TelnoToButtonTypeProp)
            End If
        End Sub ' GetObjectData

#End Region

#Region " Initialization Code "
        ''' <summary>
        ''' After the base handles the parent collection, any values a deserialized tool parked in
        ''' m_serializedProps move into the shared slot. The field is then cleared so later calls
        ''' copy nothing. A tool built with New(key) has no such object, so nothing is copied.
        ''' </summary>
        Protected Overrides Sub Initialize(ByVal parentCollection As Infragistics.Win.UltraWinToolbars.ToolsCollectionBase)
            MyBase.Initialize(parentCollection)
            If Not Me.m_serializedProps Is Nothing Then
                Me.ExtraSharedProps.m_GroupKey = Me.SerializedProps.m_GroupKey
                Me.ExtraSharedProps.m_GroupName = Me.SerializedProps.m_GroupName
                Me.ExtraSharedProps.m_TabIndex = Me.SerializedProps.m_TabIndex
                Me.ExtraSharedProps.m_ButtonType = Me.SerializedProps.m_ButtonType
                Me.m_serializedProps = Nothing
            End If
        End Sub 'Initialize

#End Region

#Region " ShouldSerialize/Reset Methods "

        ''' <summary>
        ''' Only a root tool writes its values, and only when the group key, group name, tab index
        ''' or button type differs from its default. Example: key "G1" is written on TAB1 as on
        ''' TAB2.
        ''' </summary>
        Protected Friend Overridable Function ShouldSerializeCustomProp() As Boolean
            ' With all defaults ("KeyValue", "NameValue", TAB1 = 0, NONE = 0) this returns False.
            ' Setting the button type to SAVE gives 3 <> 0, so it returns True, and GetObjectData
            ' then writes all four values, not only the changed one.
            Return Me.IsRootTool AndAlso (Me.TelnoToGroupKeyProp <> DEFAULTVALUE_NABIGROUPKEYPROP OrElse Me.TelnoToGroupNameProp <> DEFAULTVALUE_NABIGROUPNAMEPROP OrElse _
                Me.TelnoToTabIndexProp <> DEFAULTVALUE_NABITABINDEXPROP OrElse Me.TelnoToButtonTypeProp <> DEFAULTVALUE_NABIBUTTONTYPEPROP)
        End Function ' ShouldSerializeCustomProp

#End Region

#Region "Properties Code with Properties Attributes"
        ''' <summary>
        ''' Holds deserialized values between the serialization constructor and Initialize; at every
        ''' other time it is Nothing.
        ''' </summary>
        Private m_serializedProps As CustomButtonToolExtraSharedProps = Nothing
        ''' <summary>
        ''' These defaults are what ShouldSerializeCustomProp compares against and what a new props
        ''' object starts with.
        ''' </summary>
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPKEYPROP As String = "KeyValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPNAMEPROP As String = "NameValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABITABINDEXPROP As Integer = 0
        Friend Shared ReadOnly DEFAULTVALUE_NABIBUTTONTYPEPROP As Integer = 0

        ''' <summary>
        ''' Created on first read, so a deserialized tool with none of the four entries never gets
        ''' one, and Initialize then copies nothing.
        ''' </summary>
        Private ReadOnly Property SerializedProps() As CustomButtonToolExtraSharedProps
            Get
                If Me.m_serializedProps Is Nothing Then
                    Me.m_serializedProps = New CustomButtonToolExtraSharedProps(Me)
                End If
                Return Me.m_serializedProps
            End Get
        End Property ' SerializedProps

        ''' <summary>
        ''' Exposes the base class's protected VerifyCanBeModified to the nested props class, whose
        ''' checked setters call it before changing a field.
        ''' </summary>
        Friend Sub VerifyBaseToolCanBeModified()
            MyBase.VerifyCanBeModified()
        End Sub ' VerifyBaseToolCanBeModified

        ''' <summary>
        ''' Stored as Integer in the shared slot, and any integer reads back as the enum even
        ''' without a named member: 15 reads as ENUM_BUTTONTYPE 15. These public properties assign
        ''' the fields directly rather than through the nested class's checked setters.
        ''' </summary>
        Public Property TelnoToButtonTypeProp() As PropertyListBAS.ENUM_BUTTONTYPE Implements INABiCustomProperty.TelnoToButtonTypeProp
            Get
                Return CType(Me.ExtraSharedProps.m_ButtonType, PropertyListBAS.ENUM_BUTTONTYPE)
            End Get
            Set(ByVal value As PropertyListBAS.ENUM_BUTTONTYPE)
                Me.ExtraSharedProps.m_ButtonType = CType(value, Integer)
            End Set
        End Property ' TelnoToButtonTypeProp

        ''' <summary>
        ''' Reads and writes go straight to the shared-props object, which ExtraSharedProps creates
        ''' on first access.
        ''' </summary>
        Public Property TelnoToGroupKeyProp() As String Implements INABiCustomProperty.TelnoToGroupKeyProp
            Get
                Return Me.ExtraSharedProps.m_GroupKey
            End Get
            Set(ByVal value As String)
                Me.ExtraSharedProps.m_GroupKey = value
            End Set
        End Property 'CustomProp
        Public Property TelnoToGroupNameProp() As String Implements INABiCustomProperty.TelnoToGroupNameProp
            Get
                Return Me.ExtraSharedProps.m_GroupName
            End Get
            Set(ByVal value As String)
                Me.ExtraSharedProps.m_GroupName = value
            End Set
        End Property 'CustomProp
        ''' <summary>
        ''' TAB1 through TAB10 map to stored integers 0 through 9.
        ''' </summary>
        Public Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST Implements INABiCustomProperty.TelnoToTabIndexProp
            Get
                Return CType(Me.ExtraSharedProps.m_TabIndex, PropertyListBAS.ENUM_TAB_LIST)
            End Get
            Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                Me.ExtraSharedProps.m_TabIndex = CType(value, Integer)
            End Set
        End Property 'CustomProp

        ' This object is created on demand, do not initialize it here.
        Private Class CustomButtonToolExtraSharedProps
            Inherits Infragistics.Shared.SubObjectBase
            ''' <summary>
            ''' Keeps the owning tool so the setters below can ask it whether a change is allowed.
            ''' </summary>
            Friend Sub New(ByVal owningTool As CustomButtonTool)
                Me.owningTool = owningTool
            End Sub ' New

            Private owningTool As CustomButtonTool = Nothing
            ''' <summary>
            ''' New objects start at the defaults, so ShouldSerializeCustomProp sees no change until
            ''' a value is set.
            ''' </summary>
            Friend m_GroupKey As String = CustomButtonTool.DEFAULTVALUE_NABIGROUPKEYPROP
            Friend m_GroupName As String = CustomButtonTool.DEFAULTVALUE_NABIGROUPNAMEPROP
            Friend m_TabIndex As Integer = CustomButtonTool.DEFAULTVALUE_NABITABINDEXPROP
            ''' <summary>
            ''' 0 equals DEFAULTVALUE_NABIBUTTONTYPEPROP, so a new object also counts as default for
            ''' the button type.
            ''' </summary>
            Friend m_ButtonType As Integer = 0

            Friend Property GroupKey() As String
                Get
                    Return Me.m_GroupKey
                End Get
                Set(ByVal Value As String)
                    ' The modify check runs only when the value actually changes; if it throws,
                    ' the field keeps its old value.
                    If Value <> Me.m_GroupKey Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        Me.m_GroupKey = Value
                    End If
                End Set
            End Property ' GroupKey
            Friend Property GroupName() As String
                Get
                    Return Me.m_GroupName
                End Get
                Set(ByVal Value As String)
                    If Value <> Me.m_GroupName Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        Me.m_GroupName = Value
                    End If
                End Set
            End Property ' GroupName
            Friend Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST
                Get
                    Return CType(Me.m_TabIndex, PropertyListBAS.ENUM_TAB_LIST)
                End Get
                Set(ByVal Value As PropertyListBAS.ENUM_TAB_LIST)
                    ' Compared as Integer, matching how the field is stored.
                    If CType(Value, Integer) <> Me.m_TabIndex Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        Me.m_TabIndex = CType(Value, Integer)
                    End If
                End Set
            End Property 'TelnoToTabIndexProp
            Friend Property TelnoToButtonTypeProp() As PropertyListBAS.ENUM_BUTTONTYPE
                Get
                    Return CType(Me.m_ButtonType, PropertyListBAS.ENUM_BUTTONTYPE)
                End Get
                Set(ByVal Value As PropertyListBAS.ENUM_BUTTONTYPE)
                    If CType(Value, Integer) <> Me.m_ButtonType Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        Me.m_ButtonType = CType(Value, Integer)
                    End If
                End Set
            End Property 'TelnoToButtonTypeProp

        End Class ' CustomToolExtraSharedProps

        ''' <summary>
        ''' Reports one slot more than the base does, so the base keeps room for this class's object
        ''' at index MyBase.ExtraSharedPropsCount.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Protected Overrides ReadOnly Property ExtraSharedPropsCount() As Integer
            Get
                Return MyBase.ExtraSharedPropsCount + 1
            End Get
        End Property ' ExtraSharedPropsCount

#Region "Extra shared properties class CustomToolExtraSharedProps"

#Region "Code for CustomToolExtraSharedProps class"

        ''' <summary>
        ''' Uses the slot at index MyBase.ExtraSharedPropsCount, the one added by
        ''' ExtraSharedPropsCount above. The object is created and stored on first access, and later
        ''' reads return that stored object.
        ''' </summary>
        Private ReadOnly Property ExtraSharedProps() As CustomButtonToolExtraSharedProps
            Get
                If Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount) Is Nothing Then
                    Dim sharedProps As New CustomButtonToolExtraSharedProps(Me)
                    Me.SetExtraSharedProps(sharedProps, MyBase.ExtraSharedPropsCount)
                End If
                Return CType(Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount), CustomButtonToolExtraSharedProps)
            End Get
        End Property ' ExtraSharedProps

#End Region

#End Region

#End Region

    End Class
#End Region

End Namespace
