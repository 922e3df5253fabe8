' Extends three Infragistics toolbar tools (a popup control container, a popup menu and a state
' button) with a group key, a group name and a tab index, plus a hidden button-type value. The
' three values live in one extra slot that each tool adds to its base shared props, and that slot
' is created on first read. For binary serialization, GetObjectData writes the three values as
' named entries, and the deserialization constructor holds them in a separate props object.
' Initialize then copies them into the shared slot and drops that object, so the constructor must
' run before Initialize for restored values to appear. A nested type converter lets the designer
' rebuild each tool from its key alone.
Imports System.Windows.Forms
Imports TelnoTo

Namespace ToolProvider

#Region "ADJUSTED TOOLS"
    ''' <summary>
    ''' Serializable so the toolbar's binary persistence can call the protected deserialization
    ''' constructor and GetObjectData below; the TypeConverter attribute points the designer at the
    ''' nested converter.
    ''' </summary>
    <System.Serializable()> _
    <System.ComponentModel.TypeConverter(GetType(CustomPopupControlContainerTool.CustomPopupControlContainerToolConverter))> _
    Public Class CustomPopupControlContainerTool
        Inherits Infragistics.Win.UltraWinToolbars.PopupControlContainerTool
        Implements INABiCustomProperty

        ''' <summary>
        ''' Non-Nothing only between the deserialization constructor and Initialize; it carries
        ''' restored values until the shared-props slot is used.
        ''' </summary>
        Private m_serializedProps As CustomPopupControlContainerToolExtraSharedProps = Nothing

        ''' <summary>
        ''' These three defaults serve both as the starting values of every props object and as the
        ''' baseline in ShouldSerializeCustomProp, so changing one shifts both what a new tool holds
        ''' and what counts as worth saving.
        ''' </summary>
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPKEYPROP As String = "KeyValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPNAMEPROP As String = "NameValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABITABINDEXPROP As Integer = 0

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
        ''' <summary>
        ''' Runs during binary deserialization, after the base has restored its own state from the
        ''' same info.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' Entries are visited in any order and unknown names fall through the Select, so base
            ' entries are ignored here; a stream without the three names leaves m_serializedProps
            ' as Nothing.
            For Each ser As System.Runtime.Serialization.SerializationEntry In info
                Select Case ser.Name
                    ' The current field value is passed as the fallback to DeserializeProperty;
                    ' the first matching entry also creates the SerializedProps object on demand.
                    Case "TelnoToGroupKeyProp" : Me.SerializedProps.m_GroupKey = CStr(Infragistics.Shared.Serialization.Utils.DeserializeProperty(ser, GetType(String), Me.SerializedProps.m_GroupKey))
                    Case "TelnoToGroupNameProp" : Me.SerializedProps.m_GroupName = CStr(Infragistics.Shared.Serialization.Utils.DeserializeProperty(ser, GetType(String), Me.SerializedProps.m_GroupName))
                    Case "TelnoToTabIndexProp" : Me.SerializedProps.m_TabIndex = CInt(Infragistics.Shared.Serialization.Utils.DeserializeProperty(ser, GetType(Integer), Me.SerializedProps.m_TabIndex))
                End Select
            Next
        End Sub
        ''' <summary>
        ''' Builds a fresh tool with the same key and lets the base InitializeFrom copy settings
        ''' from this one, so clones keep this subclass type rather than the base tool type.
        ''' </summary>
        Protected Overrides Function Clone(ByVal cloneNewInstance As Boolean) As Infragistics.Win.UltraWinToolbars.ToolBase
            Dim NewTool As New CustomPopupControlContainerTool(Me.Key)
            NewTool.InitializeFrom(Me, cloneNewInstance)
            Return NewTool
        End Function
        <System.Security.Permissions.SecurityPermission( _
            System.Security.Permissions.SecurityAction.Demand, SerializationFormatter:=True)> _
        Protected Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Base state is written first, and the custom names are added to the same info that
            ' the deserialization constructor later walks.
            MyBase.GetObjectData(info, context)
            ' When this is False the three entries are omitted entirely, and on load the fields
            ' keep the defaults they were created with.
            If Me.ShouldSerializeCustomProp Then
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToGroupKeyProp", Me.TelnoToGroupKeyProp)
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToGroupNameProp", Me.TelnoToGroupNameProp)
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToTabIndexProp", Me.TelnoToTabIndexProp)
            End If
        End Sub
        ''' <summary>
        ''' Called by the tools collection when the tool is added; the base is initialized first,
        ''' and only then is the extra shared-props slot read and written.
        ''' </summary>
        Protected Overrides Sub Initialize(ByVal parentCollection As Infragistics.Win.UltraWinToolbars.ToolsCollectionBase)
            MyBase.Initialize(parentCollection)

            ' SerializedProps will only be instanciated if we have just deserialized this tool
            '
            If Not Me.m_serializedProps Is Nothing Then
                ' Writing the fields directly skips the change check in the nested props setters.
                Me.ExtraSharedProps.m_GroupKey = Me.SerializedProps.m_GroupKey
                Me.ExtraSharedProps.m_GroupName = Me.SerializedProps.m_GroupName
                Me.ExtraSharedProps.m_TabIndex = Me.SerializedProps.m_TabIndex
                ' Clearing the holder makes a later Initialize skip this copy, so restored values
                ' are applied once only.
                Me.m_serializedProps = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Reading or writing this property creates the shared-props slot if it is missing, so a
        ''' new tool reports the default group key until set.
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
        ''' Stored as a plain Integer in the props object and cast to and from the enum here; any
        ''' integer survives the round trip, even one with no named enum member.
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
        ''' Auto-implemented, so its value sits in this tool object itself, not in the shared-props
        ''' slot, and it is hidden from the property grid.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Property TelnoToButtonTypeProp() As PropertyListBAS.ENUM_BUTTONTYPE Implements INABiCustomProperty.TelnoToButtonTypeProp

        ''' <summary>
        ''' Only a root tool writes the three values, and only when the group key, the group name or
        ''' the tab index differs from its default.
        ''' </summary>
        Protected Friend Overridable Function ShouldSerializeCustomProp() As Boolean
            ' Example: a root tool still holding the two default strings and tab index 0 returns
            ' False; once only the group name is changed it returns True and all three values are
            ' written, not just the changed one.
            Return Me.IsRootTool AndAlso (Me.TelnoToGroupKeyProp <> CustomPopupControlContainerTool.DEFAULTVALUE_NABIGROUPKEYPROP OrElse Me.TelnoToGroupNameProp <> CustomPopupControlContainerTool.DEFAULTVALUE_NABIGROUPNAMEPROP OrElse _
                Me.TelnoToTabIndexProp <> CustomPopupControlContainerTool.DEFAULTVALUE_NABITABINDEXPROP)
        End Function

        ''' <summary>
        ''' Lazily creates the standalone props object used only while deserializing; each case in
        ''' the constructor goes through here, so one object collects all three values.
        ''' </summary>
        Private ReadOnly Property SerializedProps() As CustomPopupControlContainerToolExtraSharedProps
            Get
                If Me.m_serializedProps Is Nothing Then Me.m_serializedProps = New CustomPopupControlContainerToolExtraSharedProps(Me)
                Return Me.m_serializedProps
            End Get
        End Property

        ''' <summary>
        ''' Friend wrapper so the nested props object can run the base class's modification check
        ''' through its owning tool before it changes a value.
        ''' </summary>
        Friend Sub VerifyBaseToolCanBeModified()
            MyBase.VerifyCanBeModified()
        End Sub

        ''' <summary>
        ''' Hidden from the grid and from designer code, since this count only sizes the internal
        ''' shared-props array.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Protected Overrides ReadOnly Property ExtraSharedPropsCount() As Integer
            Get
                ' Reserves one extra slot past those the base uses; example: if the base reports 2
                ' slots (indices 0 and 1), this reports 3 and the custom props sit at index 2.
                Return MyBase.ExtraSharedPropsCount + 1
            End Get
        End Property

        ''' <summary>
        ''' The slot index is MyBase.ExtraSharedPropsCount, not Me.ExtraSharedPropsCount, which is
        ''' one higher, so the index always names the slot this class added.
        ''' </summary>
        Private ReadOnly Property ExtraSharedProps() As CustomPopupControlContainerToolExtraSharedProps
            Get
                ' Creates and stores the props object on first access, so every later get returns
                ' the same instance from the shared props.
                If Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount) Is Nothing Then
                    Dim props As New CustomPopupControlContainerToolExtraSharedProps(Me)
                    Me.SetExtraSharedProps(props, MyBase.ExtraSharedPropsCount)
                End If
                ' The DirectCast holds because only this property fills this slot, and always with
                ' this nested type.
                Return DirectCast(Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount), CustomPopupControlContainerToolExtraSharedProps)
            End Get
        End Property

        ''' <summary>
        ''' Used by designer code generation: it turns a tool into a call to its one-string
        ''' constructor.
        ''' </summary>
        Public Class CustomPopupControlContainerToolConverter
            Inherits System.ComponentModel.ExpandableObjectConverter
            Public Overloads Overrides Function CanConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
                ' Claims InstanceDescriptor conversion outright; every other target type goes to
                ' ExpandableObjectConverter.
                If destinationType Is GetType(System.ComponentModel.Design.Serialization.InstanceDescriptor) Then
                    Return True
                End If
                Return MyBase.CanConvertTo(context, destinationType)
            End Function
            Public Overloads Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
                If destinationType Is GetType(System.ComponentModel.Design.Serialization.InstanceDescriptor) Then
                    ' Looks up the public New(key As String) constructor by reflection, so that
                    ' constructor's signature must stay as it is for designer output to keep
                    ' working.
                    Dim ci As System.Reflection.ConstructorInfo = GetType(CustomPopupControlContainerTool).GetConstructor(New Type() {GetType(String)})
                    Dim ctl As CustomPopupControlContainerTool = DirectCast(value, CustomPopupControlContainerTool)
                    ' The False isComplete flag tells the designer serializer that the key alone
                    ' does not describe the tool, so remaining properties are emitted as separate
                    ' statements.
                    Return New System.ComponentModel.Design.Serialization.InstanceDescriptor(ci, New Object() {ctl.Key}, False)
                End If
                Return MyBase.ConvertTo(context, culture, value, destinationType)
            End Function
        End Class

        ''' <summary>
        ''' Holds the three custom values inside the tool's shared props; fields are Friend so the
        ''' outer tool reads and writes them without the change check in the setters below.
        ''' </summary>
        Private Class CustomPopupControlContainerToolExtraSharedProps
            Inherits Infragistics.Shared.SubObjectBase
            ''' <summary>
            ''' Back reference used only to reach VerifyBaseToolCanBeModified before a change.
            ''' </summary>
            Private owningTool As CustomPopupControlContainerTool = Nothing
            ''' <summary>
            ''' Starts at the shared default, which is what ShouldSerializeCustomProp compares
            ''' against.
            ''' </summary>
            Friend m_GroupKey As String = CustomPopupControlContainerTool.DEFAULTVALUE_NABIGROUPKEYPROP
            Friend m_GroupName As String = CustomPopupControlContainerTool.DEFAULTVALUE_NABIGROUPNAMEPROP
            Friend m_TabIndex As Integer = CustomPopupControlContainerTool.DEFAULTVALUE_NABITABINDEXPROP

            Friend Sub New(ByVal owningTool As CustomPopupControlContainerTool)
                Me.owningTool = owningTool
            End Sub

            Friend Property GroupKey() As String
                Get
                    Return Me.m_GroupKey
                End Get
                Set(ByVal value As String)
                    ' VB's = on strings treats Nothing and "" as equal, so replacing one with the
                    ' other returns here without any check or store.
                    If value = Me.m_GroupKey Then Return
                    ' The base check runs before the store, so if it throws the old value is kept.
                    Me.owningTool.VerifyBaseToolCanBeModified()
                    Me.m_GroupKey = value
                End Set
            End Property
            Friend Property GroupName() As String
                Get
                    Return Me.m_GroupName
                End Get
                Set(ByVal value As String)
                    If value = Me.m_GroupName Then Return
                    Me.owningTool.VerifyBaseToolCanBeModified()
                    Me.m_GroupName = value
                End Set
            End Property
            ''' <summary>
            ''' Same as the other two setters: equal values return early, and only a real change
            ''' runs the owning tool's check.
            ''' </summary>
            Friend Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST
                Get
                    Return CType(Me.m_TabIndex, PropertyListBAS.ENUM_TAB_LIST)
                End Get
                Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                    ' The stored Integer is cast to the enum before comparing, so the comparison
                    ' is on the underlying numeric value.
                    If value = CType(Me.m_TabIndex, PropertyListBAS.ENUM_TAB_LIST) Then Return
                    Me.owningTool.VerifyBaseToolCanBeModified()
                    Me.m_TabIndex = CInt(value)
                End Set
            End Property
        End Class

    End Class

    ''' <summary>
    ''' Popup-menu variant with the same group key, group name and tab index handling as the
    ''' container tool above, bound to its own nested converter and props types.
    ''' </summary>
    <System.Serializable()> _
    <System.ComponentModel.TypeConverter(GetType(CustomPopupMenuTool.CustomPopupMenuToolConverter))> _
    Public Class CustomPopupMenuTool
        Inherits Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Implements INABiCustomProperty

        ''' <summary>
        ''' Set only while a deserialized tool waits for Initialize; Nothing at all other times.
        ''' </summary>
        Private m_serializedProps As CustomPopupMenuToolExtraSharedProps = Nothing

        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPKEYPROP As String = "KeyValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPNAMEPROP As String = "NameValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABITABINDEXPROP As Integer = 0

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
        ''' <summary>
        ''' Reads the three named entries that GetObjectData writes, skipping every other entry
        ''' name.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' If no custom entries are present, SerializedProps is never touched and the holder
            ' stays Nothing, which Initialize reads as nothing to copy.
            For Each ser As System.Runtime.Serialization.SerializationEntry In info
                Select Case ser.Name
                    Case "TelnoToGroupKeyProp" : Me.SerializedProps.m_GroupKey = CStr(Infragistics.Shared.Serialization.Utils.DeserializeProperty(ser, GetType(String), Me.SerializedProps.m_GroupKey))
                    Case "TelnoToGroupNameProp" : Me.SerializedProps.m_GroupName = CStr(Infragistics.Shared.Serialization.Utils.DeserializeProperty(ser, GetType(String), Me.SerializedProps.m_GroupName))
                    Case "TelnoToTabIndexProp" : Me.SerializedProps.m_TabIndex = CInt(Infragistics.Shared.Serialization.Utils.DeserializeProperty(ser, GetType(Integer), Me.SerializedProps.m_TabIndex))
                End Select
            Next
        End Sub
        ''' <summary>
        ''' New instance of this subclass keyed like the source; InitializeFrom copies the base tool
        ''' settings.
        ''' </summary>
        Protected Overrides Function Clone(ByVal cloneNewInstance As Boolean) As Infragistics.Win.UltraWinToolbars.ToolBase
            Dim NewTool As New CustomPopupMenuTool(Me.Key)
            NewTool.InitializeFrom(Me, cloneNewInstance)
            Return NewTool
        End Function
        <System.Security.Permissions.SecurityPermission( _
            System.Security.Permissions.SecurityAction.Demand, SerializationFormatter:=True)> _
        Protected Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.GetObjectData(info, context)
            ' Omitted entries mean a reload starts from the shared defaults.
            If Me.ShouldSerializeCustomProp Then
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToGroupKeyProp", Me.TelnoToGroupKeyProp)
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToGroupNameProp", Me.TelnoToGroupNameProp)
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToTabIndexProp", Me.TelnoToTabIndexProp)
            End If
        End Sub
        ''' <summary>
        ''' Order matters: the base initialization comes first, then the restored values move into
        ''' the extra shared-props slot.
        ''' </summary>
        Protected Overrides Sub Initialize(ByVal parentCollection As Infragistics.Win.UltraWinToolbars.ToolsCollectionBase)
            MyBase.Initialize(parentCollection)

            ' SerializedProps will only be instanciated if we have just deserialized this tool
            '
            If Not Me.m_serializedProps Is Nothing Then
                ' Direct field writes, so no modification check runs during this copy.
                Me.ExtraSharedProps.m_GroupKey = Me.SerializedProps.m_GroupKey
                Me.ExtraSharedProps.m_GroupName = Me.SerializedProps.m_GroupName
                Me.ExtraSharedProps.m_TabIndex = Me.SerializedProps.m_TabIndex
                Me.m_serializedProps = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Reads and writes go to the lazily created slot in the shared props, not to a field on
        ''' this object.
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
        ''' Converts between the enum and the Integer held in the props object.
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
        ''' Auto-implemented and hidden from the property grid; its value stays on this tool object
        ''' rather than in the shared slot.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Property TelnoToButtonTypeProp() As PropertyListBAS.ENUM_BUTTONTYPE Implements INABiCustomProperty.TelnoToButtonTypeProp

        Protected Friend Overridable Function ShouldSerializeCustomProp() As Boolean
            ' Written only for a root tool whose group key, group name or tab index differs from its
            ' default.
            Return Me.IsRootTool AndAlso (Me.TelnoToGroupKeyProp <> CustomPopupMenuTool.DEFAULTVALUE_NABIGROUPKEYPROP OrElse Me.TelnoToGroupNameProp <> CustomPopupMenuTool.DEFAULTVALUE_NABIGROUPNAMEPROP OrElse _
                Me.TelnoToTabIndexProp <> CustomPopupMenuTool.DEFAULTVALUE_NABITABINDEXPROP)
        End Function

        ''' <summary>
        ''' One holder collects every restored value during the constructor's loop.
        ''' </summary>
        Private ReadOnly Property SerializedProps() As CustomPopupMenuToolExtraSharedProps
            Get
                If Me.m_serializedProps Is Nothing Then Me.m_serializedProps = New CustomPopupMenuToolExtraSharedProps(Me)
                Return Me.m_serializedProps
            End Get
        End Property

        ''' <summary>
        ''' Lets the nested props object reach the protected base check.
        ''' </summary>
        Friend Sub VerifyBaseToolCanBeModified()
            MyBase.VerifyCanBeModified()
        End Sub

        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        <System.ComponentModel.Browsable(False)> _
        Protected Overrides ReadOnly Property ExtraSharedPropsCount() As Integer
            Get
                ' Adds one slot after the base's own; the props below sit at the index equal to
                ' the base count.
                Return MyBase.ExtraSharedPropsCount + 1
            End Get
        End Property

        ''' <summary>
        ''' Index is the base count, which is exactly the slot that the override above adds.
        ''' </summary>
        Private ReadOnly Property ExtraSharedProps() As CustomPopupMenuToolExtraSharedProps
            Get
                If Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount) Is Nothing Then
                    Dim props As New CustomPopupMenuToolExtraSharedProps(Me)
                    Me.SetExtraSharedProps(props, MyBase.ExtraSharedPropsCount)
                End If
                Return DirectCast(Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount), CustomPopupMenuToolExtraSharedProps)
            End Get
        End Property

        ''' <summary>
        ''' Supplies the designer with a constructor-plus-key InstanceDescriptor for this tool type.
        ''' </summary>
        Public Class CustomPopupMenuToolConverter
            Inherits System.ComponentModel.ExpandableObjectConverter
            Public Overloads Overrides Function CanConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
                If destinationType Is GetType(System.ComponentModel.Design.Serialization.InstanceDescriptor) Then
                    Return True
                End If
                Return MyBase.CanConvertTo(context, destinationType)
            End Function
            Public Overloads Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
                If destinationType Is GetType(System.ComponentModel.Design.Serialization.InstanceDescriptor) Then
                    ' Depends on the public one-string constructor existing.
                    Dim ci As System.Reflection.ConstructorInfo = GetType(CustomPopupMenuTool).GetConstructor(New Type() {GetType(String)})
                    Dim ctl As CustomPopupMenuTool = DirectCast(value, CustomPopupMenuTool)
                    Return New System.ComponentModel.Design.Serialization.InstanceDescriptor(ci, New Object() {ctl.Key}, False)
                End If
                Return MyBase.ConvertTo(context, culture, value, destinationType)
            End Function
        End Class

        ''' <summary>
        ''' Per-tool shared store for the custom values, starting from this class's defaults.
        ''' </summary>
        Private Class CustomPopupMenuToolExtraSharedProps
            Inherits Infragistics.Shared.SubObjectBase
            Private owningTool As CustomPopupMenuTool = Nothing
            Friend m_GroupKey As String = CustomPopupMenuTool.DEFAULTVALUE_NABIGROUPKEYPROP
            Friend m_GroupName As String = CustomPopupMenuTool.DEFAULTVALUE_NABIGROUPNAMEPROP
            Friend m_TabIndex As Integer = CustomPopupMenuTool.DEFAULTVALUE_NABITABINDEXPROP

            Friend Sub New(ByVal owningTool As CustomPopupMenuTool)
                Me.owningTool = owningTool
            End Sub

            Friend Property GroupKey() As String
                Get
                    Return Me.m_GroupKey
                End Get
                Set(ByVal value As String)
                    ' A no-op set returns before the check; Nothing and "" compare equal here.
                    If value = Me.m_GroupKey Then Return
                    Me.owningTool.VerifyBaseToolCanBeModified()
                    Me.m_GroupKey = value
                End Set
            End Property
            Friend Property GroupName() As String
                Get
                    Return Me.m_GroupName
                End Get
                Set(ByVal value As String)
                    If value = Me.m_GroupName Then Return
                    Me.owningTool.VerifyBaseToolCanBeModified()
                    Me.m_GroupName = value
                End Set
            End Property
            Friend Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST
                Get
                    Return CType(Me.m_TabIndex, PropertyListBAS.ENUM_TAB_LIST)
                End Get
                Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                    ' Compares numeric values through the enum cast; a real change first passes
                    ' the owning tool's check.
                    If value = CType(Me.m_TabIndex, PropertyListBAS.ENUM_TAB_LIST) Then Return
                    Me.owningTool.VerifyBaseToolCanBeModified()
                    Me.m_TabIndex = CInt(value)
                End Set
            End Property
        End Class

    End Class

    ''' <summary>
    ''' State-button variant of the same extension, with its own defaults, converter and props
    ''' types.
    ''' </summary>
    <System.Serializable()> _
    <System.ComponentModel.TypeConverter(GetType(CustomStateButtonTool.CustomStateButtonToolConverter))> _
    Public Class CustomStateButtonTool
        Inherits Infragistics.Win.UltraWinToolbars.StateButtonTool
        Implements INABiCustomProperty

        Private m_serializedProps As CustomStateButtonToolExtraSharedProps = Nothing

        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPKEYPROP As String = "KeyValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABIGROUPNAMEPROP As String = "NameValue"
        Friend Shared ReadOnly DEFAULTVALUE_NABITABINDEXPROP As Integer = 0

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub

        ''' <summary>
        ''' Restores the three named values into a standalone holder; the shared slot is filled
        ''' later in Initialize.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            For Each ser As System.Runtime.Serialization.SerializationEntry In info
                Select Case ser.Name
                    Case "TelnoToGroupKeyProp" : Me.SerializedProps.m_GroupKey = CStr(Infragistics.Shared.Serialization.Utils.DeserializeProperty(ser, GetType(String), Me.SerializedProps.m_GroupKey))
                    Case "TelnoToGroupNameProp" : Me.SerializedProps.m_GroupName = CStr(Infragistics.Shared.Serialization.Utils.DeserializeProperty(ser, GetType(String), Me.SerializedProps.m_GroupName))
                    Case "TelnoToTabIndexProp" : Me.SerializedProps.m_TabIndex = CInt(Infragistics.Shared.Serialization.Utils.DeserializeProperty(ser, GetType(Integer), Me.SerializedProps.m_TabIndex))
                End Select
            Next
        End Sub
        ''' <summary>
        ''' Clone keeps the subclass type and key; InitializeFrom supplies the rest.
        ''' </summary>
        Protected Overrides Function Clone(ByVal cloneNewInstance As Boolean) As Infragistics.Win.UltraWinToolbars.ToolBase
            Dim NewTool As New CustomStateButtonTool(Me.Key)
            NewTool.InitializeFrom(Me, cloneNewInstance)
            Return NewTool
        End Function
        <System.Security.Permissions.SecurityPermission( _
            System.Security.Permissions.SecurityAction.Demand, SerializationFormatter:=True)> _
        Protected Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.GetObjectData(info, context)
            ' When the check fails nothing custom is written, so defaults come back on load.
            If Me.ShouldSerializeCustomProp Then
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToGroupKeyProp", Me.TelnoToGroupKeyProp)
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToGroupNameProp", Me.TelnoToGroupNameProp)
                Infragistics.Shared.Serialization.Utils.SerializeProperty(info, "TelnoToTabIndexProp", Me.TelnoToTabIndexProp)
            End If
        End Sub
        ''' <summary>
        ''' Must follow the deserialization constructor to apply restored values; on a tool made
        ''' with New(key) the holder is Nothing and this adds nothing beyond the base.
        ''' </summary>
        Protected Overrides Sub Initialize(ByVal parentCollection As Infragistics.Win.UltraWinToolbars.ToolsCollectionBase)
            MyBase.Initialize(parentCollection)

            ' SerializedProps will only be instanciated if we have just deserialized this tool
            '
            If Not Me.m_serializedProps Is Nothing Then
                ' Copies bypass the setters' change check.
                Me.ExtraSharedProps.m_GroupKey = Me.SerializedProps.m_GroupKey
                Me.ExtraSharedProps.m_GroupName = Me.SerializedProps.m_GroupName
                Me.ExtraSharedProps.m_TabIndex = Me.SerializedProps.m_TabIndex
                Me.m_serializedProps = Nothing
            End If
        End Sub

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
        ''' Integer storage behind an enum-typed property; values outside the enum's named members
        ''' pass through unchanged.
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
        ''' Hidden auto-property whose value is held on the tool object itself.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Property TelnoToButtonTypeProp() As PropertyListBAS.ENUM_BUTTONTYPE Implements INABiCustomProperty.TelnoToButtonTypeProp

        Protected Friend Overridable Function ShouldSerializeCustomProp() As Boolean
            ' Written only for a root tool whose group key, group name or tab index differs from its
            ' default.
            Return Me.IsRootTool AndAlso (Me.TelnoToGroupKeyProp <> CustomStateButtonTool.DEFAULTVALUE_NABIGROUPKEYPROP OrElse Me.TelnoToGroupNameProp <> CustomStateButtonTool.DEFAULTVALUE_NABIGROUPNAMEPROP OrElse _
                Me.TelnoToTabIndexProp <> CustomStateButtonTool.DEFAULTVALUE_NABITABINDEXPROP)
        End Function

        ''' <summary>
        ''' Created on the first restored entry and discarded by Initialize.
        ''' </summary>
        Private ReadOnly Property SerializedProps() As CustomStateButtonToolExtraSharedProps
            Get
                If Me.m_serializedProps Is Nothing Then Me.m_serializedProps = New CustomStateButtonToolExtraSharedProps(Me)
                Return Me.m_serializedProps
            End Get
        End Property

        ''' <summary>
        ''' Exposes the base modification check to the nested props type.
        ''' </summary>
        Friend Sub VerifyBaseToolCanBeModified()
            MyBase.VerifyCanBeModified()
        End Sub

        <System.ComponentModel.Browsable(False)> _
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Protected Overrides ReadOnly Property ExtraSharedPropsCount() As Integer
            Get
                ' Base count plus one; the extra slot index is the base count.
                Return MyBase.ExtraSharedPropsCount + 1
            End Get
        End Property

        Private ReadOnly Property ExtraSharedProps() As CustomStateButtonToolExtraSharedProps
            Get
                ' First access installs the props object, so later reads share it through the
                ' tool's shared props.
                If Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount) Is Nothing Then
                    Dim props As New CustomStateButtonToolExtraSharedProps(Me)
                    Me.SetExtraSharedProps(props, MyBase.ExtraSharedPropsCount)
                End If
                Return DirectCast(Me.GetExtraSharedProps(MyBase.ExtraSharedPropsCount), CustomStateButtonToolExtraSharedProps)
            End Get
        End Property

        ''' <summary>
        ''' Designer converter producing a New(key) call for state buttons.
        ''' </summary>
        Public Class CustomStateButtonToolConverter
            Inherits System.ComponentModel.ExpandableObjectConverter
            Public Overloads Overrides Function CanConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
                If destinationType Is GetType(System.ComponentModel.Design.Serialization.InstanceDescriptor) Then
                    Return True
                End If
                Return MyBase.CanConvertTo(context, destinationType)
            End Function
            Public Overloads Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
                If destinationType Is GetType(System.ComponentModel.Design.Serialization.InstanceDescriptor) Then
                    Dim ci As System.Reflection.ConstructorInfo = GetType(CustomStateButtonTool).GetConstructor(New Type() {GetType(String)})
                    Dim ctl As CustomStateButtonTool = DirectCast(value, CustomStateButtonTool)
                    ' isComplete is False, so properties beyond the key are written as separate
                    ' designer statements.
                    Return New System.ComponentModel.Design.Serialization.InstanceDescriptor(ci, New Object() {ctl.Key}, False)
                End If
                Return MyBase.ConvertTo(context, culture, value, destinationType)
            End Function
        End Class

        ''' <summary>
        ''' Shared-props store for the state button's custom values.
        ''' </summary>
        Private Class CustomStateButtonToolExtraSharedProps
            Inherits Infragistics.Shared.SubObjectBase
            Private owningTool As CustomStateButtonTool = Nothing
            Friend m_GroupKey As String = CustomStateButtonTool.DEFAULTVALUE_NABIGROUPKEYPROP
            Friend m_GroupName As String = CustomStateButtonTool.DEFAULTVALUE_NABIGROUPNAMEPROP
            Friend m_TabIndex As Integer = CustomStateButtonTool.DEFAULTVALUE_NABITABINDEXPROP

            Friend Sub New(ByVal owningTool As CustomStateButtonTool)
                Me.owningTool = owningTool
            End Sub

            Friend Property GroupKey() As String
                Get
                    Return Me.m_GroupKey
                End Get
                Set(ByVal value As String)
                    ' Early return on equal values, treating Nothing and "" as the same under VB
                    ' string equality.
                    If value = Me.m_GroupKey Then Return
                    Me.owningTool.VerifyBaseToolCanBeModified()
                    Me.m_GroupKey = value
                End Set
            End Property
            Friend Property GroupName() As String
                Get
                    Return Me.m_GroupName
                End Get
                Set(ByVal value As String)
                    ' Only a differing name runs the owning tool's check and is stored.
                    If value = Me.m_GroupName Then Return
                    Me.owningTool.VerifyBaseToolCanBeModified()
                    Me.m_GroupName = value
                End Set
            End Property
            Friend Property TelnoToTabIndexProp() As PropertyListBAS.ENUM_TAB_LIST
                Get
                    Return CType(Me.m_TabIndex, PropertyListBAS.ENUM_TAB_LIST)
                End Get
                Set(ByVal value As PropertyListBAS.ENUM_TAB_LIST)
                    ' The enum-cast comparison skips the check when the numeric value is
                    ' unchanged.
                    If value = CType(Me.m_TabIndex, PropertyListBAS.ENUM_TAB_LIST) Then Return
                    Me.owningTool.VerifyBaseToolCanBeModified()
                    Me.m_TabIndex = CInt(value)
                End Set
            End Property
        End Class

    End Class

#End Region

End Namespace
