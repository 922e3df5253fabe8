' Three toolbar tools, a control-container tool, a combo box tool and a font list tool, each add a
' group key, a group name, a tab index and a hidden button type to an Infragistics base tool. The
' first three values live in a nested props object kept in one extra shared-props slot past the
' base tool's own slots. On binary save, GetObjectData appends them under fixed names only when
' ShouldSerializeCustomProp agrees. On load, the deserialization constructor stages them in a
' separate object that Initialize later copies into the slot. Each class's type converter lets the
' designer rebuild a tool from its key alone.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Shared
Imports System.Runtime.Serialization
Imports Infragistics.Shared.Serialization
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Reflection

Namespace ToolProvider

    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    <Serializable(), TypeConverter(GetType(CustomControlContainerTool.CustomControlContainerToolConverter))> _
    Public Class CustomControlContainerTool
        Inherits ControlContainerTool
        Implements INABiCustomProperty

        ''' <summary>
        ''' These are the starting values of the props object's fields and the values
        ''' ShouldSerializeCustomProp compares against. Changing one changes which tools write their
        ''' values and what a tool saved without them reads back after loading.
        ''' </summary>
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPKEYPROP As String = "KeyValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPNAMEPROP As String = "NameValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABITABINDEXPROP As Integer = 0

#Region "Constructor"

        ''' <summary>
        ''' The type converter finds this constructor by its single String parameter, so its
        ''' signature must stay as it is for designer code generation to work.
        ''' </summary>
        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub

        ''' <summary>
        ''' The base restores its own data first. Each entry is then matched against the three names
        ''' GetObjectData writes, and other names are skipped. Matched values go into
        ''' SerializedProps, not ExtraSharedProps, and wait there until Initialize.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            Dim entry As SerializationEntry

            ' If the stream holds none of the three names, for example from a tool saved with all
            ' defaults, SerializedProps is never touched and m_serializedProps stays Nothing. The
            ' tool then reads KeyValue, NameValue and 0 from a freshly created slot object.
            For Each entry In info

                Select Case entry.Name

                    Case "TelnoToGroupKeyProp"

                        ' Reading SerializedProps here creates the staging object on first use,
                        ' and that non-Nothing object is what later makes Initialize copy the
                        ' values.
                        SerializedProps.m_GroupKey = CStr(Utils.DeserializeProperty(entry, GetType(String), SerializedProps.m_GroupKey))

                    Case "TelnoToGroupNameProp"

                        SerializedProps.m_GroupName = CStr(Utils.DeserializeProperty(entry, GetType(String), SerializedProps.m_GroupName))

                    Case "TelnoToTabIndexProp"

                        ' The tab index was written as an ENUM_TAB_LIST value and is narrowed back
                        ' to the Integer field with CInt. The enum-typed property converts it
                        ' again on read.
                        SerializedProps.m_TabIndex = CInt(Utils.DeserializeProperty(entry, GetType(Integer), SerializedProps.m_TabIndex))
                End Select
            Next
        End Sub

#End Region


#Region "Overrides"

        ''' <summary>
        ''' Builds the copy through the key constructor and lets the base InitializeFrom fill it,
        ''' passing cloneNewInstance through unchanged.
        ''' </summary>
        Protected Overrides Function Clone(ByVal cloneNewInstance As Boolean) As ToolBase

            Dim newTool As New CustomControlContainerTool(Me.Key)
            newTool.InitializeFrom(Me, cloneNewInstance)

            Return newTool
        End Function


        ''' <summary>
        ''' The demand requires every caller in the stack to hold the serialization formatter
        ''' permission before this object's state is written out.
        ''' </summary>
        <System.Security.Permissions.SecurityPermission( _
            System.Security.Permissions.SecurityAction.Demand, _
            SerializationFormatter:=True)> _
        Protected Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Base data is written first. The three names below must match the Case strings in the
            ' deserialization constructor, or the values are silently dropped on load.
            MyBase.GetObjectData(info, context)

            ' Example: a root tool with key KeyValue, name NameValue and tab index 2 passes the
            ' check, so all three values are written, including the two defaults. A non-root tool
            ' writes none of them, whatever its values.
            If Me.ShouldSerializeCustomProp Then
                Utils.SerializeProperty(info, "TelnoToGroupKeyProp", Me.TelnoToGroupKeyProp)
                Utils.SerializeProperty(info, "TelnoToGroupNameProp", Me.TelnoToGroupNameProp)
                Utils.SerializeProperty(info, "TelnoToTabIndexProp", Me.TelnoToTabIndexProp)
            End If
        End Sub

        ''' <summary>
        ''' Moves values staged by the deserialization constructor into the shared-props slot. The
        ''' move runs after MyBase.Initialize, so the base tool has taken its parent collection
        ''' before the slot is read.
        ''' </summary>
        Protected Overrides Sub Initialize(ByVal parentCollection As ToolsCollectionBase)
            MyBase.Initialize(parentCollection)

            If Not Me.m_serializedProps Is Nothing Then

                Me.ExtraSharedProps.m_GroupKey = Me.SerializedProps.m_GroupKey
                Me.ExtraSharedProps.m_GroupName = Me.SerializedProps.m_GroupName
                Me.ExtraSharedProps.m_TabIndex = Me.SerializedProps.m_TabIndex

                ' Clearing the staging object makes this copy run once only, so a later Initialize
                ' does not overwrite values changed after the load.
                Me.m_serializedProps = Nothing
            End If
        End Sub

#End Region

#Region "TelnoTo Custom Property"
        '*** remark: declare public variable to add with Design Time

        Public Property TelnoToGroupKeyProp() As String Implements INABiCustomProperty.TelnoToGroupKeyProp
            Get
                ' ExtraSharedProps creates the slot object with default values on first access, so
                ' this getter works on a tool that has never been set or loaded.
                Return Me.ExtraSharedProps.m_GroupKey
            End Get

            Set(ByVal value As String)
                ' Writes the field directly, so neither the equality test nor
                ' VerifyBaseToolCanBeModified runs on this path. The nested GroupKey setter is the
                ' route that does both.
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
        ''' Exposed as the ENUM_TAB_LIST enum but stored as an Integer in the slot object, so the
        ''' getter and setter convert between the two.
        ''' </summary>
        Public Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST Implements INABiCustomProperty.TelnoToTabIndexProp
            Get
                Return Me.ExtraSharedProps.m_TabIndex
            End Get

            Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                Me.ExtraSharedProps.m_TabIndex = value
            End Set
        End Property

        ''' <summary>
        ''' Auto-implemented and hidden from the property browser. It lives in a plain field of this
        ''' tool rather than in the slot object, and GetObjectData here does not write it.
        ''' </summary>
        <Browsable(False)> _
        Public Property TelnoToButtonTypeProp() As PropertyListBAS.ENUM_BUTTONTYPE Implements INABiCustomProperty.TelnoToButtonTypeProp

#End Region

#Region "Serializing"

        ''' <summary>
        ''' Custom values are written only for the root tool, and only when the group key, the group
        ''' name or the tab index differs from its default. A tool that changed none of them saves
        ''' none of the three values, and they come back as defaults on load.
        ''' </summary>
        Protected Friend Overridable Function ShouldSerializeCustomProp() As Boolean
            ' IsRootTool is tested first, so a non-root tool never reads the three properties
            ' here. OrElse stops at the first value found to differ from its default.
            If Me.IsRootTool AndAlso _
                (Me.TelnoToGroupKeyProp <> CustomControlContainerTool.DEFAULTVALUE_NABIGROUPKEYPROP OrElse _
                Me.TelnoToGroupNameProp <> CustomControlContainerTool.DEFAULTVALUE_NABIGROUPNAMEPROP OrElse _
                Me.TelnoToTabIndexProp <> CustomControlContainerTool.DEFAULTVALUE_NABITABINDEXPROP) Then

                Return True
            End If

            Return False

        End Function

#Region "Tool Specific Properties Serialization Support"

        ' Special serialization support
        ' Class containing derived class specific properties that are to be serialized
        Private Class CustomControlContainerToolExtraSharedProps
            Inherits Infragistics.Shared.SubObjectBase

            ''' <summary>
            ''' Back-reference the checked setters use to reach the owner's
            ''' VerifyBaseToolCanBeModified.
            ''' </summary>
            Private owningTool As CustomControlContainerTool = Nothing

            ''' <summary>
            ''' The outer tool reads and writes these Friend fields directly. Only the property
            ''' setters below apply the modification check.
            ''' </summary>
            Friend m_GroupKey As String = CustomControlContainerTool.DEFAULTVALUE_NABIGROUPKEYPROP
            Friend m_GroupName As String = CustomControlContainerTool.DEFAULTVALUE_NABIGROUPNAMEPROP
            Friend m_TabIndex As Integer = CustomControlContainerTool.DEFAULTVALUE_NABITABINDEXPROP

            Friend Sub New(ByVal owningTool As CustomControlContainerTool)
                Me.owningTool = owningTool
            End Sub

            Friend Property GroupKey() As String
                Get
                    Return Me.m_GroupKey
                End Get

                Set(ByVal value As String)
                    ' The check runs only on a real change, so assigning the current value skips
                    ' VerifyBaseToolCanBeModified entirely.
                    If value <> Me.m_GroupKey Then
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
                    If value <> Me.m_GroupName Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        Me.m_GroupName = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Compares the enum with the stored Integer. Setting tab index 0 while m_TabIndex is 0
            ''' changes nothing and calls no check.
            ''' </summary>
            Friend Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST
                Get
                    Return Me.m_TabIndex
                End Get
                Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                    If value <> Me.m_TabIndex Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        Me.m_TabIndex = value
                    End If
                End Set
            End Property

        End Class 'CustomControlContainerToolExtraSharedProps

        ' Instance of this container 
        Private m_serializedProps As CustomControlContainerToolExtraSharedProps = Nothing

        ' Property for the instance about
        Private ReadOnly Property SerializedProps() As CustomControlContainerToolExtraSharedProps
            Get
                ' Created lazily, so a staging object exists only after a load that found at least
                ' one custom entry.
                If Me.m_serializedProps Is Nothing Then
                    Me.m_serializedProps = New CustomControlContainerToolExtraSharedProps(Me)
                End If
                Return Me.m_serializedProps
            End Get
        End Property

        ' Method used to define whether or not change in any of the base properties 
        ' (i.e. from base ControlContainerTool class) be ACCEPTED
        Friend Sub VerifyBaseToolCanBeModified()
            ' Forwards to the base check so the nested props class can trigger it through its
            ' owning tool.
            MyBase.VerifyCanBeModified()
        End Sub

#End Region

#Region "CustomControlContainerTool ExtraShare Properties Storage Support"

        Public Class CustomControlContainerToolConverter
            Inherits ExpandableObjectConverter

            Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean

                ' Reporting InstanceDescriptor as supported lets the designer serializer ask for
                ' one. All other destination types fall back to ExpandableObjectConverter.
                If destinationType Is GetType(InstanceDescriptor) Then
                    Return True
                Else
                    Return MyBase.CanConvertTo(context, destinationType)
                End If
            End Function

            Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object

                If destinationType Is GetType(InstanceDescriptor) Then

                    ' Looks up the public New(String) constructor. If that signature changed,
                    ' GetConstructor would return Nothing.
                    Dim ci As ConstructorInfo = GetType(CustomControlContainerTool).GetConstructor(New Type() {GetType(String)})
                    Dim t As CustomControlContainerTool = DirectCast(value, CustomControlContainerTool)
                    ' Only the key is passed. isComplete False tells the designer that the new
                    ' instance still needs its other properties set separately.
                    Return New InstanceDescriptor(ci, New Object() {t.Key}, False)

                Else
                    Return MyBase.ConvertTo(context, culture, value, destinationType)
                End If
            End Function
        End Class

#End Region

#End Region

#Region "CustomControlContainerTool Specific Properties Storage Support"

        ' Used to declare number of custom properties we need to be stored
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
        Protected Overrides ReadOnly Property ExtraSharedPropsCount As Integer
            Get
                ' Reserves one slot beyond the base tool's. Example: if the base reports 3 slots
                ' (indices 0 to 2), this returns 4 and this tool's props object sits at index 3.
                Return MyBase.ExtraSharedPropsCount + 1
            End Get
        End Property

        Private ReadOnly Property ExtraSharedProps() As CustomControlContainerToolExtraSharedProps
            Get
                ' MyBase.ExtraSharedPropsCount is the first index past the base tool's slots, the
                ' one reserved by the override above.
                Dim sp As CustomControlContainerToolExtraSharedProps = DirectCast(Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount), CustomControlContainerToolExtraSharedProps)

                ' An empty slot gets a fresh object holding the defaults, which is stored back so
                ' later reads return that same instance.
                If sp Is Nothing Then
                    sp = New CustomControlContainerToolExtraSharedProps(Me)
                    Me.SetExtraSharedProps(sp, MyBase.ExtraSharedPropsCount)
                End If
                Return sp
            End Get
        End Property

#End Region

    End Class 'CustomControlContainerTool


    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    <Serializable(), TypeConverter(GetType(CustomComboBoxTool.CustomComboBoxToolConverter))> _
    Public Class CustomComboBoxTool
        Inherits ComboBoxTool
        Implements INABiCustomProperty

        ''' <summary>
        ''' Same default values as the container tool, declared separately. This class's
        ''' ShouldSerializeCustomProp compares against these three.
        ''' </summary>
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPKEYPROP As String = "KeyValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPNAMEPROP As String = "NameValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABITABINDEXPROP As Integer = 0

#Region "Constructor"

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub

        ''' <summary>
        ''' Restores the base combo box data, then stages any of the three named custom entries in
        ''' SerializedProps for Initialize to apply.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            Dim entry As SerializationEntry

            ' Entries are visited in stream order, so if a name appeared twice, the later value
            ' would be the one kept.
            For Each entry In info

                Select Case entry.Name

                    Case "TelnoToGroupKeyProp"

                        SerializedProps.m_GroupKey = CStr(Utils.DeserializeProperty(entry, GetType(String), SerializedProps.m_GroupKey))

                    Case "TelnoToGroupNameProp"

                        SerializedProps.m_GroupName = CStr(Utils.DeserializeProperty(entry, GetType(String), SerializedProps.m_GroupName))

                    Case "TelnoToTabIndexProp"

                        ' CInt narrows the stored value to the Integer field, and the enum-typed
                        ' property turns it back into ENUM_TAB_LIST on read.
                        SerializedProps.m_TabIndex = CInt(Utils.DeserializeProperty(entry, GetType(Integer), SerializedProps.m_TabIndex))
                End Select
            Next
        End Sub

#End Region


#Region "Overrides"

        ''' <summary>
        ''' Returns a CustomComboBoxTool rather than a plain ComboBoxTool, so the copy keeps this
        ''' class's overrides and the custom property interface.
        ''' </summary>
        Protected Overrides Function Clone(ByVal cloneNewInstance As Boolean) As ToolBase

            Dim newTool As New CustomComboBoxTool(Me.Key)
            newTool.InitializeFrom(Me, cloneNewInstance)

            Return newTool
        End Function


        <System.Security.Permissions.SecurityPermission( _
            System.Security.Permissions.SecurityAction.Demand, _
            SerializationFormatter:=True)> _
        Protected Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Base combo box state is written before any custom entries are appended.
            MyBase.GetObjectData(info, context)

            ' Nothing is appended when the tool is not root or when all three values equal the
            ' defaults, so such saved data carries none of these names.
            If Me.ShouldSerializeCustomProp Then
                Utils.SerializeProperty(info, "TelnoToGroupKeyProp", Me.TelnoToGroupKeyProp)
                Utils.SerializeProperty(info, "TelnoToGroupNameProp", Me.TelnoToGroupNameProp)
                Utils.SerializeProperty(info, "TelnoToTabIndexProp", Me.TelnoToTabIndexProp)
            End If
        End Sub

        Protected Overrides Sub Initialize(ByVal parentCollection As ToolsCollectionBase)
            MyBase.Initialize(parentCollection)

            ' A non-Nothing staging object means the deserialization constructor matched at least
            ' one custom entry.
            If Not Me.m_serializedProps Is Nothing Then

                ' All three fields are copied, including any the stream did not contain, which
                ' carry the staging object's initial values.
                Me.ExtraSharedProps.m_GroupKey = Me.SerializedProps.m_GroupKey
                Me.ExtraSharedProps.m_GroupName = Me.SerializedProps.m_GroupName
                Me.ExtraSharedProps.m_TabIndex = Me.SerializedProps.m_TabIndex

                Me.m_serializedProps = Nothing
            End If
        End Sub

#End Region

#Region "TelnoTo Custom Property"
        '*** remark: declare public variable to add with Design Time

        Public Property TelnoToGroupKeyProp() As String Implements INABiCustomProperty.TelnoToGroupKeyProp
            Get
                ' Reads from this tool's own slot object, which is created on demand.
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
                ' Direct field write. The nested GroupName setter is the path that compares values
                ' and runs the modification check.
                Me.ExtraSharedProps.m_GroupName = value
            End Set
        End Property


        Public Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST Implements INABiCustomProperty.TelnoToTabIndexProp
            Get
                Return Me.ExtraSharedProps.m_TabIndex
            End Get

            Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                Me.ExtraSharedProps.m_TabIndex = value
            End Set
        End Property

        ''' <summary>
        ''' Hidden from the property grid and stored outside the slot object, so neither Initialize
        ''' nor GetObjectData in this class moves it.
        ''' </summary>
        <Browsable(False)> _
        Public Property TelnoToButtonTypeProp() As PropertyListBAS.ENUM_BUTTONTYPE Implements INABiCustomProperty.TelnoToButtonTypeProp

#End Region

#Region "Serializing"

        ''' <summary>
        ''' Values are saved only for the root tool, and only when the group key, the group name or
        ''' the tab index differs from its default.
        ''' </summary>
        Protected Friend Overridable Function ShouldSerializeCustomProp() As Boolean
            ' Example: a root tool whose group name was changed to Sales returns True, even with
            ' the key and the tab index still at their defaults.
            If Me.IsRootTool AndAlso _
                (Me.TelnoToGroupKeyProp <> CustomComboBoxTool.DEFAULTVALUE_NABIGROUPKEYPROP OrElse _
                Me.TelnoToGroupNameProp <> CustomComboBoxTool.DEFAULTVALUE_NABIGROUPNAMEPROP OrElse _
                Me.TelnoToTabIndexProp <> CustomComboBoxTool.DEFAULTVALUE_NABITABINDEXPROP) Then

                Return True

            End If

            Return False

        End Function

#Region "Tool Specific Properties Serialization Support"

        ' Special serialization support
        ' Class containing derived class specific properties that are to be serialized
        Private Class CustomComboBoxToolExtraSharedProps
            Inherits Infragistics.Shared.SubObjectBase

            ''' <summary>
            ''' Owner reference the setters use for the base ComboBoxTool modification check.
            ''' </summary>
            Private owningTool As CustomComboBoxTool = Nothing

            Friend m_GroupKey As String = CustomButtonTool.DEFAULTVALUE_NABIGROUPKEYPROP
            Friend m_GroupName As String = CustomButtonTool.DEFAULTVALUE_NABIGROUPNAMEPROP
            Friend m_TabIndex As Integer = CustomButtonTool.DEFAULTVALUE_NABITABINDEXPROP

            Friend Sub New(ByVal owningTool As CustomComboBoxTool)
                Me.owningTool = owningTool
            End Sub

            Friend Property GroupKey() As String
                Get
                    Return Me.m_GroupKey
                End Get

                Set(ByVal value As String)
                    ' Equal values return early, without asking the owner whether modification is
                    ' allowed.
                    If value <> Me.m_GroupKey Then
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
                    If value <> Me.m_GroupName Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        Me.m_GroupName = value
                    End If
                End Set
            End Property

            Friend Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST
                Get
                    Return Me.m_TabIndex
                End Get
                Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                    If value <> Me.m_TabIndex Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        Me.m_TabIndex = value
                    End If
                End Set
            End Property

        End Class 'CustomComboBoxToolExtraSharedProps

        ' Instance of this container 
        Private m_serializedProps As CustomComboBoxToolExtraSharedProps = Nothing

        ' Property for the instance about
        Private ReadOnly Property SerializedProps() As CustomComboBoxToolExtraSharedProps
            Get
                ' The staging object exists only between a load that found custom entries and the
                ' first Initialize afterwards.
                If Me.m_serializedProps Is Nothing Then
                    Me.m_serializedProps = New CustomComboBoxToolExtraSharedProps(Me)
                End If
                Return Me.m_serializedProps
            End Get
        End Property

        ' Method used to define whether or not change in any of the base properties 
        ' (i.e. from base ComboBoxTool class) be ACCEPTED
        Friend Sub VerifyBaseToolCanBeModified()
            ' Gives the nested props class access to the base ComboBoxTool modification check
            ' through owningTool.
            MyBase.VerifyCanBeModified()
        End Sub

#End Region

#Region "CustomComboBoxTool ExtraShare Properties Storage Support"

        Public Class CustomComboBoxToolConverter
            Inherits ExpandableObjectConverter

            Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean

                ' InstanceDescriptor is the one destination handled here. Every other type defers
                ' to the expandable converter.
                If destinationType Is GetType(InstanceDescriptor) Then
                    Return True
                Else
                    Return MyBase.CanConvertTo(context, destinationType)
                End If
            End Function

            Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object

                If destinationType Is GetType(InstanceDescriptor) Then

                    ' Resolves New(String) on CustomComboBoxTool, the same constructor the
                    ' designer-generated code will call.
                    Dim ci As ConstructorInfo = GetType(CustomComboBoxTool).GetConstructor(New Type() {GetType(String)})
                    Dim t As CustomComboBoxTool = DirectCast(value, CustomComboBoxTool)
                    ' The generated code recreates the tool from its key. isComplete False leaves
                    ' the remaining properties to be set separately.
                    Return New InstanceDescriptor(ci, New Object() {t.Key}, False)
                Else
                    Return MyBase.ConvertTo(context, culture, value, destinationType)
                End If
            End Function

        End Class 'CustomComboBoxToolConverter

#End Region

#End Region

#Region "CustomComboBoxTool ExtraShare Properties Storage Support"

        ' Used to declare number of custom properties we need to be stored
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
        Protected Overrides ReadOnly Property ExtraSharedPropsCount As Integer
            Get
                ' One more slot than ComboBoxTool reserves. That last index is where
                ' ExtraSharedProps keeps its object.
                Return MyBase.ExtraSharedPropsCount + 1
            End Get
        End Property

        Private ReadOnly Property ExtraSharedProps() As CustomComboBoxToolExtraSharedProps
            Get
                ' DirectCast throws if the slot holds an object of another type. An empty slot
                ' yields Nothing and is handled below.
                Dim sp As CustomComboBoxToolExtraSharedProps = DirectCast(Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount), CustomComboBoxToolExtraSharedProps)

                If sp Is Nothing Then
                    sp = New CustomComboBoxToolExtraSharedProps(Me)
                    Me.SetExtraSharedProps(sp, MyBase.ExtraSharedPropsCount)
                End If
                Return sp
            End Get
        End Property
#End Region

    End Class 'CustomComboBoxTool

    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    '********************************************************************************************
    <Serializable(), TypeConverter(GetType(CustomFontListTool.CustomFontListToolConverter))> _
    Public Class CustomFontListTool
        Inherits FontListTool
        Implements INABiCustomProperty


        ''' <summary>
        ''' Defaults for the font list tool's slot object, also used by its
        ''' ShouldSerializeCustomProp.
        ''' </summary>
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPKEYPROP As String = "KeyValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPNAMEPROP As String = "NameValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABITABINDEXPROP As Integer = 0

#Region "Constructor"

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub

        ''' <summary>
        ''' Same load pattern as the other tools: base font list data first, then the custom entries
        ''' staged by name.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            Dim entry As SerializationEntry

            ' Names other than the three custom ones fall through the Select Case untouched.
            For Each entry In info

                Select Case entry.Name

                    Case "TelnoToGroupKeyProp"

                        SerializedProps.m_GroupKey = CStr(Utils.DeserializeProperty(entry, GetType(String), SerializedProps.m_GroupKey))

                    Case "TelnoToGroupNameProp"

                        SerializedProps.m_GroupName = CStr(Utils.DeserializeProperty(entry, GetType(String), SerializedProps.m_GroupName))

                    Case "TelnoToTabIndexProp"

                        SerializedProps.m_TabIndex = CInt(Utils.DeserializeProperty(entry, GetType(Integer), SerializedProps.m_TabIndex))
                End Select
            Next
        End Sub

#End Region


#Region "Overrides"

        ''' <summary>
        ''' The copy is a CustomFontListTool with the same key, populated by the base
        ''' InitializeFrom.
        ''' </summary>
        Protected Overrides Function Clone(ByVal cloneNewInstance As Boolean) As ToolBase

            Dim newTool As New CustomFontListTool(Me.Key)
            newTool.InitializeFrom(Me, cloneNewInstance)

            Return newTool
        End Function


        ''' <summary>
        ''' Callers must hold the serialization formatter permission for this override to run.
        ''' </summary>
        <System.Security.Permissions.SecurityPermission( _
            System.Security.Permissions.SecurityAction.Demand, _
            SerializationFormatter:=True)> _
        Protected Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.GetObjectData(info, context)

            ' Writes the custom entries only for a root tool with at least one value changed from
            ' its default.
            If Me.ShouldSerializeCustomProp Then
                Utils.SerializeProperty(info, "TelnoToGroupKeyProp", Me.TelnoToGroupKeyProp)
                Utils.SerializeProperty(info, "TelnoToGroupNameProp", Me.TelnoToGroupNameProp)
                Utils.SerializeProperty(info, "TelnoToTabIndexProp", Me.TelnoToTabIndexProp)
            End If
        End Sub

        Protected Overrides Sub Initialize(ByVal parentCollection As ToolsCollectionBase)
            MyBase.Initialize(parentCollection)

            ' Skipped when no custom entry was loaded, so a freshly constructed tool keeps its
            ' slot untouched here.
            If Not Me.m_serializedProps Is Nothing Then

                Me.ExtraSharedProps.m_GroupKey = Me.SerializedProps.m_GroupKey
                Me.ExtraSharedProps.m_GroupName = Me.SerializedProps.m_GroupName
                Me.ExtraSharedProps.m_TabIndex = Me.SerializedProps.m_TabIndex

                ' Dropping the staging object ensures the copy is applied once.
                Me.m_serializedProps = Nothing
            End If
        End Sub

#End Region

#Region "TelnoTo Custom Property"
        '*** remark: declare public variable to add with Design Time

        Public Property TelnoToGroupKeyProp() As String Implements INABiCustomProperty.TelnoToGroupKeyProp
            Get
                ' Reads the group key from the slot object, creating it with defaults if it is
                ' missing.
                Return Me.ExtraSharedProps.m_GroupKey
            End Get

            Set(ByVal value As String)
                ' Direct assignment, so no change comparison and no modification check happen
                ' here.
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
        ''' The Integer stored in the slot object is returned as ENUM_TAB_LIST.
        ''' </summary>
        Public Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST Implements INABiCustomProperty.TelnoToTabIndexProp
            Get
                Return Me.ExtraSharedProps.m_TabIndex
            End Get

            Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                Me.ExtraSharedProps.m_TabIndex = value
            End Set
        End Property

        ''' <summary>
        ''' Browser-hidden auto-property held in a field of the tool itself, so it is not part of
        ''' the slot object and GetObjectData does not save it.
        ''' </summary>
        <Browsable(False)> _
        Public Property TelnoToButtonTypeProp() As PropertyListBAS.ENUM_BUTTONTYPE Implements INABiCustomProperty.TelnoToButtonTypeProp

#End Region

#Region "Serializing"

        ''' <summary>
        ''' Values are saved only for the root tool, and only when the group key, the group name or
        ''' the tab index differs from its default.
        ''' </summary>
        Protected Friend Overridable Function ShouldSerializeCustomProp() As Boolean
            ' Example: a root font list tool with KeyValue, NameValue and 0 gives False, so its
            ' saved data omits the values and a reload yields the same defaults.
            If Me.IsRootTool AndAlso _
                (Me.TelnoToGroupKeyProp <> CustomFontListTool.DEFAULTVALUE_NABIGROUPKEYPROP OrElse _
                Me.TelnoToGroupNameProp <> CustomFontListTool.DEFAULTVALUE_NABIGROUPNAMEPROP OrElse _
                Me.TelnoToTabIndexProp <> CustomFontListTool.DEFAULTVALUE_NABITABINDEXPROP) Then

                Return True

            End If

            Return False

        End Function

#Region "Tool Specific Properties Serialization Support"

        ' Special serialization support
        ' Class containing derived class specific properties that are to be serialized
        Private Class CustomFontListToolExtraSharedProps
            Inherits Infragistics.Shared.SubObjectBase

            Private TempValue As Integer = 0
            ''' <summary>
            ''' Set once by the constructor and used by every checked setter below.
            ''' </summary>
            Private owningTool As CustomFontListTool = Nothing

            ''' <summary>
            ''' Initialized from this class's own defaults, so a new slot object already equals what
            ''' ShouldSerializeCustomProp treats as unchanged.
            ''' </summary>
            Friend m_GroupKey As String = CustomFontListTool.DEFAULTVALUE_NABIGROUPKEYPROP
            Friend m_GroupName As String = CustomFontListTool.DEFAULTVALUE_NABIGROUPNAMEPROP
            Friend m_TabIndex As Integer = CustomFontListTool.DEFAULTVALUE_NABITABINDEXPROP

            Friend Sub New(ByVal owningTool As CustomFontListTool)
                Me.owningTool = owningTool
            End Sub

            Friend Property GroupKey() As String
                Get
                    Return Me.m_GroupKey
                End Get

                Set(ByVal value As String)
                    ' The modification check happens only when the key actually changes.
                    If value <> Me.m_GroupKey Then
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
                    ' Same rule for the group name: equal input does nothing.
                    If value <> Me.m_GroupName Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        Me.m_GroupName = value
                    End If
                End Set
            End Property

            Friend Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST
                Get
                    Return Me.m_TabIndex
                End Get
                Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                    ' Enum input is compared with the stored Integer before any check or write.
                    If value <> Me.m_TabIndex Then
                        Me.owningTool.VerifyBaseToolCanBeModified()
                        Me.m_TabIndex = value
                    End If
                End Set
            End Property

        End Class 'CustomFontListToolExtraSharedProps

        ' Instance of this container 
        Private m_serializedProps As CustomFontListToolExtraSharedProps = Nothing

        ' Property for the instance about
        Private ReadOnly Property SerializedProps() As CustomFontListToolExtraSharedProps
            Get
                ' Lazily creates the staging object that the deserialization constructor fills and
                ' Initialize consumes.
                If Me.m_serializedProps Is Nothing Then
                    Me.m_serializedProps = New CustomFontListToolExtraSharedProps(Me)
                End If
                Return Me.m_serializedProps
            End Get
        End Property

        ' Method used to define whether or not change in any of the base properties 
        ' (i.e. from base FontListTool class) be ACCEPTED
        Friend Sub VerifyBaseToolCanBeModified()
            ' Lets the nested class reach the base FontListTool check through its owner reference.
            MyBase.VerifyCanBeModified()
        End Sub

#End Region

#Region "CustomFontListTool ExtraShare Properties Storage Support"

        Public Class CustomFontListToolConverter
            Inherits ExpandableObjectConverter

            Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean

                ' Only InstanceDescriptor is claimed here, and other types go to the base
                ' converter.
                If destinationType Is GetType(InstanceDescriptor) Then
                    Return True
                Else
                    Return MyBase.CanConvertTo(context, destinationType)
                End If
            End Function

            Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object

                If destinationType Is GetType(InstanceDescriptor) Then

                    ' Must find the public key constructor. Its String parameter matches the
                    ' single argument supplied below.
                    Dim ci As ConstructorInfo = GetType(CustomFontListTool).GetConstructor(New Type() {GetType(String)})
                    Dim t As CustomFontListTool = DirectCast(value, CustomFontListTool)
                    ' The key is the only constructor argument, and the designer sets the other
                    ' properties after construction.
                    Return New InstanceDescriptor(ci, New Object() {t.Key}, False)

                Else
                    Return MyBase.ConvertTo(context, culture, value, destinationType)
                End If
            End Function
        End Class


#End Region

#End Region

#Region "CustomFontListTool Specific Properties Storage Support"

        ' Used to declare number of custom properties we need to be stored
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Protected Overrides ReadOnly Property ExtraSharedPropsCount As Integer
            Get
                ' Reserves the font list tool's one extra slot after FontListTool's own.
                Return MyBase.ExtraSharedPropsCount + 1
            End Get
        End Property

        Private ReadOnly Property ExtraSharedProps() As CustomFontListToolExtraSharedProps
            Get
                ' Reads the reserved slot at the index equal to the base count, the last slot
                ' counted by the override above.
                Dim sp As CustomFontListToolExtraSharedProps = DirectCast(Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount), CustomFontListToolExtraSharedProps)

                ' Creates and stores a default object the first time, so later reads and writes
                ' share it.
                If sp Is Nothing Then
                    sp = New CustomFontListToolExtraSharedProps(Me)
                    Me.SetExtraSharedProps(sp, MyBase.ExtraSharedPropsCount)
                End If
                Return sp
            End Get
        End Property

#End Region

    End Class 'CustomFontListTool

End Namespace
