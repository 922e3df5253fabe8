' Stand-in for the commercial WinForms control suite (namespaces Infragistics.Win.UltraWinToolbars,
' Infragistics.Shared and Infragistics.Shared.Serialization): only the types and members that the
' TelnoTo library and testForm use. Settings are kept so they read back; the top dock area shows
' the ribbon's tabs as the pages of a Windows Forms TabControl, and nothing else is drawn.

Imports System.Runtime.Serialization

Namespace Infragistics.Shared
    ''' <summary>Base of the setting holders that objects of the suite keep.</summary>
    Partial Public Class SubObjectBase
        Friend Function CopyOf() As SubObjectBase
            Return CType(MemberwiseClone(), SubObjectBase)
        End Function
    End Class
End Namespace

Namespace Infragistics.Shared.Serialization
    ''' <summary>Writes and reads one setting of an object that is being serialized.</summary>
    Public NotInheritable Class Utils
        Private Sub New()
        End Sub

        Public Shared Sub SerializeProperty(info As SerializationInfo, name As String, value As Object)
            info.AddValue(name, value)
        End Sub

        ''' <summary>The saved value converted to the type asked for; defaultValue when none was saved.</summary>
        Public Shared Function DeserializeProperty(entry As SerializationEntry, propertyType As Type, defaultValue As Object) As Object
            If entry.Value Is Nothing Then Return defaultValue
            If propertyType.IsEnum Then Return [Enum].ToObject(propertyType, entry.Value)
            Return Convert.ChangeType(entry.Value, propertyType, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum TextPlacement
        [Default] = 0
        Standard
        BelowImage
    End Enum

    Public Enum RibbonToolSize
        [Default] = 0
        Large = 3
    End Enum

    Public Enum DockedPosition
        Top = 0
        Bottom
        Left
        Right
    End Enum

    ''' <summary>Makes the tools of the custom tool types it was registered for.</summary>
    Public Interface IToolProvider
        Function CreateToolInstance(toolID As Guid, key As String) As ToolBase
    End Interface

    ''' <summary>Raised before a ribbon tab becomes the selected one; Cancel keeps the old tab.</summary>
    Public Class BeforeRibbonTabSelectedEventArgs
        Inherits CancelEventArgs
        Public Sub New(tab As RibbonTab)
            Me.Tab = tab
        End Sub
        Public ReadOnly Property Tab As RibbonTab
    End Class

    ''' <summary>Look settings of a toolbar and whether users may move it.</summary>
    Public Class ToolbarSettings
        Public Property CaptionPlacement As TextPlacement
        Public Property AllowCustomize As DefaultableBoolean
        Public Property AllowDockBottom As DefaultableBoolean
        Public Property AllowDockLeft As DefaultableBoolean
        Public Property AllowDockRight As DefaultableBoolean
        Public Property AllowDockTop As DefaultableBoolean
        Public Property AllowFloating As DefaultableBoolean
        Public Property FillEntireRow As DefaultableBoolean
        Public ReadOnly Property Appearance As New Appearance()
    End Class

    ''' <summary>Look settings of ribbon tabs and groups.</summary>
    Public Class RibbonSettings
        Public ReadOnly Property Appearance As New Appearance()
    End Class

    ''' <summary>The toolbar that holds the ribbon's tab items.</summary>
    Public Class RibbonTabItemToolbar
        Public ReadOnly Property Settings As New ToolbarSettings()
    End Class

    ''' <summary>A manager of toolbars and of a ribbon, with the tools they show.</summary>
    Partial Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Private Shared ReadOnly moProviders As New Dictionary(Of Guid, IToolProvider)()
        Private ReadOnly moDockAreas As New List(Of UltraToolbarsDockArea)()
        Private mbLockToolbars As Boolean
        Private mbUseLargeImagesOnToolbar As Boolean
        Private mbShowQuickCustomizeButton As Boolean = True
        Private moImageSizeLarge As New Size(32, 32)

        Public Event PropertyChanged As EventHandler(Of Infragistics.Win.PropertyChangedEventArgs)
        Public Event BeforeApplicationMenuDropDown As CancelEventHandler
        Public Event BeforeRibbonTabSelected As EventHandler(Of BeforeRibbonTabSelectedEventArgs)

        Public Sub New()
            Ribbon = New Ribbon(Me)
            Tools = New RootToolsCollection()
        End Sub

        ''' <summary>Keeps the provider that makes the tools of a custom type; False when the id has one already.</summary>
        Public Shared Function RegisterCustomToolType(provider As IToolProvider, toolID As Guid, name As String, typeName As String) As Boolean
            SyncLock moProviders
                If provider Is Nothing OrElse moProviders.ContainsKey(toolID) Then Return False
                moProviders.Add(toolID, provider)
            End SyncLock
            Return True
        End Function

        ''' <summary>Makes a tool of a registered custom type through its provider and adds it to Tools.</summary>
        Public Function CreateCustomTool(toolID As Guid, key As String) As ToolBase
            Dim provider As IToolProvider = Nothing
            SyncLock moProviders
                If Not moProviders.TryGetValue(toolID, provider) Then
                    Throw New ArgumentException("No custom tool type is registered under " & toolID.ToString() & ".", "toolID")
                End If
            End SyncLock
            Dim tool As ToolBase = provider.CreateToolInstance(toolID, key)
            If tool IsNot Nothing Then Tools.Add(tool)
            Return tool
        End Function

        Public ReadOnly Property Ribbon As Ribbon
        Public ReadOnly Property Tools As RootToolsCollection
        Public ReadOnly Property ToolbarSettings As New ToolbarSettings()
        Public ReadOnly Property Appearance As New Appearance()
        ''' <summary>
        ''' Kept only: nothing in this stub builds elements or passes them to this filter. The suite
        ''' hands each element to its creation filter as it creates the toolbar and ribbon elements.
        ''' </summary>
        Public Property CreationFilter As IUIElementCreationFilter
        Public Property DesignerFlags As Integer
        Public Property DockWithinContainer As ContainerControl
        Public Property DockWithinContainerBaseType As Type
        Public Property Office2007UICompatibility As Boolean = True
        Public Property ShowFullMenusDelay As Integer

        Public Property LockToolbars As Boolean
            Get
                Return mbLockToolbars
            End Get
            Set(value As Boolean)
                SetProperty(mbLockToolbars, value, "LockToolbars")
            End Set
        End Property

        Public Property UseLargeImagesOnToolbar As Boolean
            Get
                Return mbUseLargeImagesOnToolbar
            End Get
            Set(value As Boolean)
                SetProperty(mbUseLargeImagesOnToolbar, value, "UseLargeImagesOnToolbar")
            End Set
        End Property

        Public Property ShowQuickCustomizeButton As Boolean
            Get
                Return mbShowQuickCustomizeButton
            End Get
            Set(value As Boolean)
                SetProperty(mbShowQuickCustomizeButton, value, "ShowQuickCustomizeButton")
            End Set
        End Property

        Public Property ImageSizeLarge As Size
            Get
                Return moImageSizeLarge
            End Get
            Set(value As Size)
                SetProperty(moImageSizeLarge, value, "ImageSizeLarge")
            End Set
        End Property

        ''' <summary>Stores a setting and raises PropertyChanged only when the value really changes.</summary>
        Friend Sub SetProperty(Of T)(ByRef field As T, value As T, propId As String)
            If Object.Equals(field, value) Then Return
            field = value
            RaiseEvent PropertyChanged(Me, New Infragistics.Win.PropertyChangedEventArgs(propId))
        End Sub

        Friend Function RaiseBeforeRibbonTabSelected(tab As RibbonTab) As Boolean
            Dim e As New BeforeRibbonTabSelectedEventArgs(tab)
            RaiseEvent BeforeRibbonTabSelected(Me, e)
            Return Not e.Cancel
        End Function

        Friend Function RaiseBeforeApplicationMenuDropDown() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent BeforeApplicationMenuDropDown(Me, e)
            Return Not e.Cancel
        End Function

        Friend Sub AttachDockArea(area As UltraToolbarsDockArea, attach As Boolean)
            If attach Then moDockAreas.Add(area) Else moDockAreas.Remove(area)
        End Sub

        ''' <summary>Brings the dock areas of this manager up to date and repaints them.</summary>
        Public Sub InvalidateControls()
            For Each area As UltraToolbarsDockArea In moDockAreas
                area.ShowRibbon()
                area.Invalidate()
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            OnBeginInit()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnEndInit()
        End Sub

        ''' <summary>Runs as the designer code starts setting this manager up; the stand-in defers nothing.</summary>
        Protected Overridable Sub OnBeginInit()
        End Sub

        ''' <summary>Runs when the designer code has set everything: the dock areas show the result.</summary>
        Protected Overridable Sub OnEndInit()
            InvalidateControls()
        End Sub
    End Class

    ''' <summary>The ribbon of a toolbars manager: its tabs, the selected tab and the application menu.</summary>
    Public Class Ribbon
        Private mbVisible As Boolean
        Private mbIsMinimized As Boolean
        Private moSelectedTab As RibbonTab

        Friend Sub New(manager As UltraToolbarsManager)
            Me.Manager = manager
            Tabs = New RibbonTabCollection(Me)
            ApplicationMenu = New ApplicationMenu(Me)
        End Sub

        Friend ReadOnly Property Manager As UltraToolbarsManager
        Public ReadOnly Property Tabs As RibbonTabCollection
        Public ReadOnly Property ApplicationMenu As ApplicationMenu
        Public ReadOnly Property TabSettings As New RibbonSettings()
        Public ReadOnly Property GroupSettings As New RibbonSettings()
        Public ReadOnly Property TabAreaAppearance As New Appearance()
        Public ReadOnly Property TabItemToolbar As New RibbonTabItemToolbar()

        ''' <summary>The tabs set by the designer code; the stand-in keeps them with the others.</summary>
        Public ReadOnly Property NonInheritedRibbonTabs As RibbonTabCollection
            Get
                Return Tabs
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return mbVisible
            End Get
            Set(value As Boolean)
                Manager.SetProperty(mbVisible, value, "Visible")
                Manager.InvalidateControls()
            End Set
        End Property

        Public Property IsMinimized As Boolean
            Get
                Return mbIsMinimized
            End Get
            Set(value As Boolean)
                ' Unlike Visible, this setter does not refresh the dock areas, so minimizing
                ' changes nothing on screen in this stub. The suite's ribbon collapses to its tab
                ' row when minimized.
                Manager.SetProperty(mbIsMinimized, value, "IsMinimized")
            End Set
        End Property

        ''' <summary>Selecting another tab raises BeforeRibbonTabSelected first; a cancel keeps the old tab.</summary>
        Public Property SelectedTab As RibbonTab
            Get
                Return moSelectedTab
            End Get
            Set(value As RibbonTab)
                If value Is moSelectedTab Then Return
                If Manager.RaiseBeforeRibbonTabSelected(value) Then moSelectedTab = value
            End Set
        End Property
    End Class

    ''' <summary>The menu that drops down from the ribbon's application button.</summary>
    Public Class ApplicationMenu
        Private ReadOnly moRibbon As Ribbon

        Friend Sub New(ribbon As Ribbon)
            moRibbon = ribbon
        End Sub

        Public ReadOnly Property IsDroppedDown As Boolean

        ''' <summary>Opens the menu unless a BeforeApplicationMenuDropDown handler cancels it.</summary>
        Public Sub DropDown()
            ' Nothing drops down in this stub, and IsDroppedDown never goes back to False once
            ' set. The suite's application menu really opens, and it reports False again after it
            ' closes.
            If moRibbon.Manager.RaiseBeforeApplicationMenuDropDown() Then _IsDroppedDown = True
        End Sub
    End Class

    ''' <summary>A list of items that can also be found by their key (case-insensitive).</summary>
    Public MustInherit Class KeyedCollectionBase(Of T As Class)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Protected MustOverride Function KeyOf(item As T) As String

        Default Public Overloads ReadOnly Property Item(key As String) As T
            Get
                Dim index As Integer = IndexOf(key)
                If index < 0 Then Throw New KeyNotFoundException("No item has the key '" & key & "'.")
                Return Me(index)
            End Get
        End Property

        Public Overloads Function IndexOf(key As String) As Integer
            For index As Integer = 0 To Count - 1
                If String.Equals(KeyOf(Me(index)), key, StringComparison.OrdinalIgnoreCase) Then Return index
            Next
            Return -1
        End Function

        Public Function Exists(key As String) As Boolean
            Return IndexOf(key) >= 0
        End Function

        Public Overloads Sub Remove(key As String)
            Dim index As Integer = IndexOf(key)
            If index >= 0 Then RemoveAt(index)
        End Sub

        Public Sub AddRange(items As T())
            For Each one As T In items
                Add(one)
            Next
        End Sub
    End Class

    Public Class RibbonTabCollection
        Inherits KeyedCollectionBase(Of RibbonTab)
        Private ReadOnly moRibbon As Ribbon

        Friend Sub New(ribbon As Ribbon)
            moRibbon = ribbon
        End Sub

        Protected Overrides Function KeyOf(item As RibbonTab) As String
            Return item.Key
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonTab)
            MyBase.InsertItem(index, item)
            item.Ribbon = moRibbon
            moRibbon.Manager.InvalidateControls()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item As RibbonTab = Me(index)
            MyBase.RemoveItem(index)
            item.Ribbon = Nothing
            If moRibbon.SelectedTab Is item Then moRibbon.SelectedTab = Nothing
            moRibbon.Manager.InvalidateControls()
        End Sub

        Protected Overrides Sub ClearItems()
            While Count > 0
                RemoveAt(Count - 1)
            End While
        End Sub
    End Class

    Partial Public Class RibbonTab
        Public Sub New(key As String)
            Me.Key = key
            Groups = New RibbonGroupCollection(Me)
        End Sub

        Public ReadOnly Property Key As String
        Public Property Caption As String
        Public ReadOnly Property Groups As RibbonGroupCollection
        Public ReadOnly Property Settings As New RibbonSettings()
        ''' <summary>The ribbon whose Tabs hold this tab.</summary>
        Public Property Ribbon As Ribbon
            Get
                Return _Ribbon
            End Get
            Friend Set(value As Ribbon)
                _Ribbon = value
            End Set
        End Property
        Private _Ribbon As Ribbon
    End Class

    Public Class RibbonGroupCollection
        Inherits KeyedCollectionBase(Of RibbonGroup)
        Private ReadOnly moTab As RibbonTab

        Friend Sub New(tab As RibbonTab)
            moTab = tab
        End Sub

        Protected Overrides Function KeyOf(item As RibbonGroup) As String
            Return item.Key
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonGroup)
            MyBase.InsertItem(index, item)
            item.Tab = moTab
            If moTab.Ribbon IsNot Nothing Then moTab.Ribbon.Manager.InvalidateControls()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item As RibbonGroup = Me(index)
            MyBase.RemoveItem(index)
            If item.Tab Is moTab Then item.Tab = Nothing
            If moTab.Ribbon IsNot Nothing Then moTab.Ribbon.Manager.InvalidateControls()
        End Sub

        Protected Overrides Sub ClearItems()
            While Count > 0
                RemoveAt(Count - 1)
            End While
        End Sub
    End Class

    Partial Public Class RibbonGroup
        Public Sub New(key As String)
            Me.Key = key
            Tools = New ToolsCollection(Me)
        End Sub

        Public ReadOnly Property Key As String
        Public Property Caption As String
        Public ReadOnly Property Tools As ToolsCollection
        Public ReadOnly Property Settings As New RibbonSettings()
        ''' <summary>The tab whose Groups hold this group.</summary>
        Public Property Tab As RibbonTab
            Get
                Return _Tab
            End Get
            Friend Set(value As RibbonTab)
                _Tab = value
            End Set
        End Property
        Private _Tab As RibbonTab
    End Class

    ''' <summary>A collection of tools; a tool added to it is initialized with it as its parent.</summary>
    Public MustInherit Class ToolsCollectionBase
        Inherits KeyedCollectionBase(Of ToolBase)

        Protected Overrides Function KeyOf(item As ToolBase) As String
            Return item.Key
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As ToolBase)
            MyBase.InsertItem(index, item)
            item.InitializeIn(Me)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item As ToolBase = Me(index)
            MyBase.RemoveItem(index)
            item.LeaveCollection(Me)
        End Sub

        Protected Overrides Sub ClearItems()
            While Count > 0
                RemoveAt(Count - 1)
            End While
        End Sub
    End Class

    ''' <summary>The manager's own tools: the root tools that toolbars and groups show instances of.</summary>
    Public Class RootToolsCollection
        Inherits ToolsCollectionBase
    End Class

    ''' <summary>The tools shown on a ribbon group.</summary>
    Public Class ToolsCollection
        Inherits ToolsCollectionBase
        Private ReadOnly moGroup As RibbonGroup

        Friend Sub New(group As RibbonGroup)
            moGroup = group
        End Sub

        ''' <summary>Puts an instance of the manager's root tool with this key on the group (a clone sharing its shared props).</summary>
        Public Function AddTool(key As String) As ToolBase
            If moGroup.Tab Is Nothing OrElse moGroup.Tab.Ribbon Is Nothing Then
                Throw New InvalidOperationException("The group is on no ribbon tab of a manager.")
            End If
            Dim instance As ToolBase = moGroup.Tab.Ribbon.Manager.Tools(key).CloneInstance()
            Add(instance)
            Return instance
        End Function
    End Class

    ''' <summary>An appearance of a tool for one image size.</summary>
    Public Class ToolAppearances
        Public Property Appearance As New Appearance()
    End Class

    ''' <summary>Settings shared by a root tool and all its instances, with the extra slots of derived tool types.</summary>
    Public Class SharedProps
        Friend moExtra As Infragistics.Shared.SubObjectBase()

        Public Property Caption As String
        Public ReadOnly Property AppearancesLarge As New ToolAppearances()
        Public ReadOnly Property AppearancesSmall As New ToolAppearances()

        Friend Function Copy() As SharedProps
            Dim result As New SharedProps()
            result.Caption = Caption
            result.AppearancesLarge.Appearance = CType(AppearancesLarge.Appearance.Clone(), Appearance)
            result.AppearancesSmall.Appearance = CType(AppearancesSmall.Appearance.Clone(), Appearance)
            If moExtra IsNot Nothing Then
                result.moExtra = New Infragistics.Shared.SubObjectBase(moExtra.Length - 1) {}
                For index As Integer = 0 To moExtra.Length - 1
                    If moExtra(index) IsNot Nothing Then result.moExtra(index) = moExtra(index).CopyOf()
                Next
            End If
            Return result
        End Function
    End Class

    ''' <summary>Settings of one instance of a tool.</summary>
    Public Class InstanceProps
        Public Property MinimumSizeOnRibbon As RibbonToolSize
    End Class

    ''' <summary>A tool of a toolbars manager, saved and loaded through ISerializable.</summary>
    <Serializable()>
    Partial Public Class ToolBase
        Inherits Infragistics.Shared.SubObjectBase
        Implements ISerializable

        <NonSerialized()> Private moSharedProps As SharedProps
        <NonSerialized()> Private moParentCollection As ToolsCollectionBase

        Public Sub New(key As String)
            Me.Key = key
            moSharedProps = New SharedProps()
            InstanceProps = New InstanceProps()
        End Sub

        ''' <summary>Restores what GetObjectData wrote.</summary>
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            Me.New(info.GetString("Key"))
            moSharedProps.Caption = info.GetString("Caption")
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property InstanceProps As InstanceProps

        Public ReadOnly Property SharedProps As SharedProps
            Get
                Return moSharedProps
            End Get
        End Property

        Public ReadOnly Property SharedPropsInternal As SharedProps
            Get
                Return moSharedProps
            End Get
        End Property

        ''' <summary>True unless the tool is an instance on a ribbon group.</summary>
        Public ReadOnly Property IsRootTool As Boolean
            Get
                Return Not TypeOf moParentCollection Is ToolsCollection
            End Get
        End Property

        Private Sub ISerializable_GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
            GetObjectData(info, context)
        End Sub

        Protected Overridable Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
            ' Only the key and the caption are written here, so appearances, extra shared props
            ' and instance settings are lost on a round trip through serialization. The suite's
            ' tools save those settings as well.
            info.AddValue("Key", Key)
            info.AddValue("Caption", moSharedProps.Caption)
        End Sub

        ''' <summary>A new tool of this type with this key; cloneNewInstance makes it an instance sharing the shared props.</summary>
        Protected Overridable Function Clone(cloneNewInstance As Boolean) As ToolBase
            Dim tool As ToolBase = CType(Activator.CreateInstance(Me.GetType(), Key), ToolBase)
            tool.InitializeFrom(Me, cloneNewInstance)
            Return tool
        End Function

        Friend Function CloneInstance() As ToolBase
            Return Clone(True)
        End Function

        ''' <summary>Takes the settings of source: its shared props themselves for an instance, else a copy.</summary>
        Protected Overridable Sub InitializeFrom(source As ToolBase, cloneNewInstance As Boolean)
            moSharedProps = If(cloneNewInstance, source.moSharedProps, source.moSharedProps.Copy())
            InstanceProps.MinimumSizeOnRibbon = source.InstanceProps.MinimumSizeOnRibbon
        End Sub

        ''' <summary>Runs when the tool is added to a tools collection.</summary>
        Protected Overridable Sub Initialize(parentCollection As ToolsCollectionBase)
            moParentCollection = parentCollection
        End Sub

        Friend Sub InitializeIn(parentCollection As ToolsCollectionBase)
            Initialize(parentCollection)
        End Sub

        Friend Sub LeaveCollection(parentCollection As ToolsCollectionBase)
            If moParentCollection Is parentCollection Then moParentCollection = Nothing
        End Sub

        ''' <summary>The stand-in has no locked tools, so every tool may be changed.</summary>
        Protected Sub VerifyCanBeModified()
        End Sub

        ''' <summary>How many extra shared-props slots the tool type uses; derived types add theirs.</summary>
        Protected Overridable ReadOnly Property ExtraSharedPropsCount As Integer
            Get
                Return 0
            End Get
        End Property

        Public Function GetExtraSharedProps(index As Integer) As Infragistics.Shared.SubObjectBase
            Return ExtraSlots()(index)
        End Function

        Public Sub SetExtraSharedProps(props As Infragistics.Shared.SubObjectBase, index As Integer)
            ExtraSlots()(index) = props
        End Sub

        Private Function ExtraSlots() As Infragistics.Shared.SubObjectBase()
            If moSharedProps.moExtra Is Nothing Then
                moSharedProps.moExtra = New Infragistics.Shared.SubObjectBase(ExtraSharedPropsCount - 1) {}
            End If
            Return moSharedProps.moExtra
        End Function
    End Class

    Partial Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    Partial Public Class StateButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    Partial Public Class TextBoxTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    Partial Public Class LabelTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    Partial Public Class ListTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    Partial Public Class MdiWindowListTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    Partial Public Class PopupMenuTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    Partial Public Class PopupControlContainerTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    Partial Public Class ControlContainerTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    Partial Public Class ComboBoxTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    Partial Public Class FontListTool
        Inherits ComboBoxTool
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>The element of a ribbon tab's caption item.</summary>
    Public Class RibbonTabItemUIElement
        Inherits UIElement
        ''' <summary>
        ''' Nothing in this stub creates this element, so creation and draw filters never receive
        ''' it. The suite creates one for each tab caption it shows on the ribbon.
        ''' </summary>
        Public Sub New(parent As UIElement, rect As Rectangle)
            MyBase.New(parent, rect)
        End Sub
    End Class

    ''' <summary>The element of the quick access toolbar's drop-down arrow.</summary>
    Public Class QatQuickCustomizeToolUIElement
        Inherits UIElement
        Public Sub New(parent As UIElement, rect As Rectangle)
            MyBase.New(parent, rect)
        End Sub
    End Class

    ''' <summary>An area docked to a side of the form that shows the manager's toolbars; the top one shows the ribbon's tabs.</summary>
    Partial Public Class UltraToolbarsDockArea
        Inherits Control
        Private meDockedPosition As DockedPosition
        Private moManager As UltraToolbarsManager
        Private moTabs As TabControl
        Private mbShowing As Boolean
        Private mbSelecting As Boolean

        Public Property InitialResizeAreaExtent As Integer

        Public Property DockedPosition As DockedPosition
            Get
                Return meDockedPosition
            End Get
            Set(value As DockedPosition)
                meDockedPosition = value
                Dock = CType([Enum].Parse(GetType(DockStyle), value.ToString()), DockStyle)
                ShowRibbon()
            End Set
        End Property

        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return moManager
            End Get
            Set(value As UltraToolbarsManager)
                If moManager IsNot Nothing Then moManager.AttachDockArea(Me, False)
                moManager = value
                If moManager IsNot Nothing Then moManager.AttachDockArea(Me, True)
                ShowRibbon()
            End Set
        End Property

        ''' <summary>Shows a page for each ribbon tab, with a box for each of its groups.</summary>
        Friend Sub ShowRibbon()
            Dim ribbon As Ribbon = If(moManager Is Nothing, Nothing, moManager.Ribbon)
            If meDockedPosition <> DockedPosition.Top OrElse ribbon Is Nothing OrElse Not ribbon.Visible Then
                If moTabs IsNot Nothing Then moTabs.Visible = False
                Return
            End If
            If moTabs Is Nothing Then
                moTabs = New TabControl() With {.Dock = DockStyle.Fill}
                AddHandler moTabs.SelectedIndexChanged, AddressOf TabPageSelected
                Controls.Add(moTabs)
            End If
            mbShowing = True
            If Not moTabs.TabPages.Cast(Of TabPage)().Select(Function(page) page.Tag).SequenceEqual(ribbon.Tabs) Then
                moTabs.TabPages.Clear()
                For Each tab As RibbonTab In ribbon.Tabs
                    moTabs.TabPages.Add(New TabPage() With {.Tag = tab})
                Next
            End If
            For Each page As TabPage In moTabs.TabPages
                Dim tab As RibbonTab = CType(page.Tag, RibbonTab)
                page.Text = tab.Caption
                For Each box As Control In page.Controls.Cast(Of Control)().ToList()
                    box.Dispose()
                Next
                For Each group As RibbonGroup In tab.Groups
                    ' The box stays empty, because this stub never shows the group's Tools. The
                    ' suite's ribbon shows each group's tools inside its group.
                    Dim box As New GroupBox() With {.Text = group.Caption, .Dock = DockStyle.Left, .Width = 160}
                    page.Controls.Add(box)
                    box.BringToFront()
                Next
                If tab Is ribbon.SelectedTab AndAlso Not mbSelecting Then moTabs.SelectedTab = page
            Next
            mbShowing = False
            moTabs.Visible = True
        End Sub

        ''' <summary>A page the user picks selects its ribbon tab; a cancelled selection goes back.</summary>
        Private Sub TabPageSelected(sender As Object, e As EventArgs)
            If mbShowing OrElse moTabs.SelectedTab Is Nothing Then Return
            Dim tab As RibbonTab = CType(moTabs.SelectedTab.Tag, RibbonTab)
            mbSelecting = True
            moManager.Ribbon.SelectedTab = tab
            mbSelecting = False
            If moManager.Ribbon.SelectedTab IsNot tab Then ShowRibbon()
        End Sub
    End Class
End Namespace
