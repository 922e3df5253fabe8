Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports TelnoTo.Framework.UIControls
Imports TelnoTo.Framework.UIControls.ToolProvider

Public Class ToolbarsTests

    ' ---- TelnoToToolbarsManager ----

    <Fact>
    Public Sub HouseStyleLocksTheToolbarsAndSetsTheirLook()
        Using m As New TelnoToToolbarsManager()
            ' TRUE installs a CreatingUIElementCLS creation filter and sets every customize, dock
            ' and floating permission to False, so the toolbars are locked and fill their row. It
            ' also sets 8-point bold text, 24×24 large images and dark grey disabled text.
            m.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.IsType(Of CreatingUIElementCLS)(m.CreationFilter)
            For Each allow As DefaultableBoolean In {m.ToolbarSettings.AllowCustomize, m.ToolbarSettings.AllowDockBottom, m.ToolbarSettings.AllowDockLeft,
                                                     m.ToolbarSettings.AllowDockRight, m.ToolbarSettings.AllowDockTop, m.ToolbarSettings.AllowFloating}
                Assert.Equal(DefaultableBoolean.False, allow)
            Next
            Assert.Equal(DefaultableBoolean.True, m.ToolbarSettings.FillEntireRow)
            Assert.True(m.LockToolbars)
            Assert.Equal(8.0!, m.ToolbarSettings.Appearance.FontData.SizeInPoints)
            Assert.Equal(DefaultableBoolean.True, m.ToolbarSettings.Appearance.FontData.Bold)
            Assert.True(m.UseLargeImagesOnToolbar)
            Assert.Equal(Color.DarkGray, m.Appearance.ForeColorDisabled)
            Assert.Equal(New Size(24, 24), m.ImageSizeLarge)
        End Using
    End Sub

    <Fact>
    Public Sub HouseStyleFalseLeavesTheToolbarsAsTheyAre()
        Using m As New TelnoToToolbarsManager()
            ' FALSE changes nothing: there is no creation filter and the toolbars stay unlocked.
            m.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Null(m.CreationFilter)
            Assert.False(m.LockToolbars)
        End Using
    End Sub

    <Fact>
    Public Sub CaptionGoesBelowImageForTrueAndBackForFalseWhileNoneKeepsIt()
        Using m As New TelnoToToolbarsManager()
            ' TRUE sets BelowImage, NONE keeps whatever placement is current, and FALSE returns to
            ' Standard.
            m.TelnoToCaptionBelowImage = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(TextPlacement.BelowImage, m.ToolbarSettings.CaptionPlacement)
            m.TelnoToCaptionBelowImage = PropertyListBAS.ENUM_TRUEFALSE.NONE
            Assert.Equal(TextPlacement.BelowImage, m.ToolbarSettings.CaptionPlacement)
            m.TelnoToCaptionBelowImage = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Equal(TextPlacement.Standard, m.ToolbarSettings.CaptionPlacement)
        End Using
    End Sub

    <Fact>
    Public Sub LargeImagesOnlyForTrue()
        Using m As New TelnoToToolbarsManager()
            ' Unlike caption placement, NONE here turns large images off; only TRUE turns them on.
            m.TelnoToUseLargeImagesOnToolbar = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.True(m.UseLargeImagesOnToolbar)
            m.TelnoToUseLargeImagesOnToolbar = PropertyListBAS.ENUM_TRUEFALSE.NONE
            Assert.False(m.UseLargeImagesOnToolbar)
        End Using
    End Sub

    ''' <summary>
    ''' Each row holds a manager type, a tool id and the expected tool class. TelnoToToolbarsManager
    ''' has eleven ids, one for each custom tool class, and TelnoToRibbonToolbarMng has its own ids
    ''' for the button and combo tools.
    ''' </summary>
    Public Shared ReadOnly RegisteredToolIds As New TheoryData(Of Type, String, Type) From {
        {GetType(TelnoToToolbarsManager), "3ac38d7c-f053-4e55-94f6-85036a509b24", GetType(CustomButtonTool)},
        {GetType(TelnoToToolbarsManager), "77D13ACE-7C08-46b7-9DCF-00D3ED3FE094", GetType(CustomComboBoxTool)},
        {GetType(TelnoToToolbarsManager), "73555cd5-9c7f-4fed-ad0b-cc3771d9c9b6", GetType(CustomControlContainerTool)},
        {GetType(TelnoToToolbarsManager), "A9A616C4-0810-4e53-998F-425299F55007", GetType(CustomFontListTool)},
        {GetType(TelnoToToolbarsManager), "3B82A9AC-96CF-43ed-8E8E-083B39AAE1FC", GetType(CustomLabelTool)},
        {GetType(TelnoToToolbarsManager), "4001506E-17A8-41d6-A44C-5D25A1991B1C", GetType(CustomListTool)},
        {GetType(TelnoToToolbarsManager), "3367D8B7-00DF-4c24-B9AB-76E43C1EEFA5", GetType(CustomMDIWindowListTool)},
        {GetType(TelnoToToolbarsManager), "5c2f4417-eeb7-4f7b-a722-c84b3bf52838", GetType(CustomPopupControlContainerTool)},
        {GetType(TelnoToToolbarsManager), "6911da0a-ef5d-489e-86fe-01f52761bc75", GetType(CustomPopupMenuTool)},
        {GetType(TelnoToToolbarsManager), "c80d12ef-67d0-44e3-b20d-d5c8d6b8c481", GetType(CustomStateButtonTool)},
        {GetType(TelnoToToolbarsManager), "2f7c623d-1126-492a-b55d-c63fa3c9a36b", GetType(CustomTextboxTool)},
        {GetType(TelnoToRibbonToolbarMng), "AA512D0F-A6C8-47cb-B8FA-716164B092AD", GetType(CustomButtonTool)},
        {GetType(TelnoToRibbonToolbarMng), "FE3DAF22-809A-4ec6-983C-B26BE28C7B18", GetType(CustomComboBoxTool)}}

    ''' <summary>Each manager class registers its tool types when first used; the manager then makes them by id.</summary>
    <Theory, MemberData(NameOf(RegisteredToolIds))>
    Public Sub RegisteredCustomToolTypeIsCreatedThroughTheManager(managerType As Type, toolId As String, toolType As Type)
        ' The manager is created through Activator, so one test covers both classes.
        ' CreateCustomTool must return the registered class and store it in Tools under the key it
        ' was given.
        Using m As UltraToolbarsManager = CType(Activator.CreateInstance(managerType), UltraToolbarsManager)
            Dim tool As ToolBase = m.CreateCustomTool(New Guid(toolId), "custom1")
            Assert.IsType(toolType, tool)
            Assert.Same(tool, m.Tools("custom1"))
        End Using
    End Sub

    ' ---- TelnoToRibbonToolbarMng ----

    ''' <summary>A ribbon manager as designer code leaves it: tabs with one group each, the first holding a button.</summary>
    Private Shared Function RibbonManager(fixCommonGroup As PropertyListBAS.ENUM_TRUEFALSE, ParamArray tabKeys As String()) As TelnoToRibbonToolbarMng
        Dim m As New TelnoToRibbonToolbarMng()
        ' Settings are made between BeginInit and EndInit, as in designer code, with the
        ' common-group flag set before the style. The first tab's group gets a ButtonTool keyed
        ' common1 so a common tool's colour can be checked.
        m.BeginInit()
        m.TelnoToUseCommonTabFix = fixCommonGroup
        m.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
        For Each key As String In tabKeys
            Dim tab As New RibbonTab(key)
            tab.Groups.Add(New RibbonGroup(key & "group"))
            m.Ribbon.Tabs.Add(tab)
        Next
        m.Ribbon.Tabs(0).Groups(0).Tools.Add(New ButtonTool("common1"))
        m.EndInit()
        Return m
    End Function

    <Fact>
    Public Sub RibbonColoursAreSetAtEndInit()
        ' With the style on, EndInit applies tab blue 11,116,161, a dark vertical-gradient tab
        ' area of 44,45,47, bold 9-point tab text and 24×24 large images. Tools in the first group
        ' get the darker back colour 5,72,99.
        Using m As TelnoToRibbonToolbarMng = RibbonManager(PropertyListBAS.ENUM_TRUEFALSE.TRUE, "t0")
            Assert.IsType(Of CreatingUIElementCLS)(m.CreationFilter)
            Assert.Equal(Color.FromArgb(11, 116, 161), m.Ribbon.TabSettings.Appearance.BackColor)
            Assert.Equal(Color.FromArgb(44, 45, 47), m.Ribbon.TabAreaAppearance.BackColor)
            Assert.Equal(GradientStyle.Vertical, m.Ribbon.TabAreaAppearance.BackGradientStyle)
            Assert.Equal(DefaultableBoolean.True, m.Appearance.FontData.Bold)
            Assert.Equal(9.0!, m.Ribbon.TabSettings.Appearance.FontData.SizeInPoints)
            Assert.Equal(New Size(24, 24), m.ImageSizeLarge)
            Dim common As ToolBase = m.Ribbon.Tabs(0).Groups(0).Tools(0)
            Assert.Equal(Color.FromArgb(5, 72, 99), common.SharedProps.AppearancesLarge.Appearance.BackColor)
        End Using
    End Sub

    ''' <summary>(D) The designer loads a ribbon manager with the house style: it gets the four default tabs.</summary>
    <Fact>
    Public Sub DesignerGetsTheDefaultTabsAndTheCommonGroup()
        Using c As New DesignContainer(), m As New TelnoToRibbonToolbarMng()
            ' The manager is placed in the DesignContainer before BeginInit. With no tabs of its
            ' own, EndInit creates four captioned tabs with images. The first tab holds a single
            ' common group of three large buttons, and the other tabs have no groups.
            c.Add(m)
            m.BeginInit()
            m.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            m.EndInit()
            Assert.True(m.Ribbon.Visible)
            Assert.True(m.LockToolbars)
            Assert.False(m.ShowQuickCustomizeButton)
            Assert.Equal({"기본", "조회", "출력", "설정"}, m.Ribbon.Tabs.Select(Function(t) t.Caption))
            Assert.All(m.Ribbon.Tabs, Sub(t) Assert.NotNull(t.Settings.Appearance.Image))
            Dim common As RibbonGroup = m.Ribbon.Tabs(0).Groups.Single()
            Assert.Equal("공통", common.Caption)
            Assert.Equal({"telnotoButton0", "telnotoButton1", "telnotoButton2"}, common.Tools.Select(Function(t) t.SharedProps.Caption))
            Assert.All(common.Tools, Sub(t) Assert.Equal(RibbonToolSize.Large, t.InstanceProps.MinimumSizeOnRibbon))
            Assert.Empty(m.Ribbon.Tabs(1).Groups)
            Assert.Equal(Color.FromArgb(11, 116, 161), m.Ribbon.TabSettings.Appearance.BackColor)
        End Using
    End Sub

    ''' <summary>(D) Tabs the designer already has are kept; at run time no default tab is made.</summary>
    <Fact>
    Public Sub DefaultTabsOnlyForADesignerWithoutTabs()
        Using c As New DesignContainer(), m As New TelnoToRibbonToolbarMng()
            c.Add(m)
            ' Here the style is set without BeginInit or EndInit. An existing tab is kept as the
            ' only tab, and the ribbon is still made visible.
            m.Ribbon.Tabs.Add(New RibbonTab("mine"))
            m.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal("mine", m.Ribbon.Tabs.Single().Key)
            Assert.True(m.Ribbon.Visible)
        End Using
        Using m As New TelnoToRibbonToolbarMng()
            ' Outside a container no default tab is created and the ribbon stays hidden.
            m.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Empty(m.Ribbon.Tabs)
            Assert.False(m.Ribbon.Visible)
        End Using
    End Sub

    ''' <summary>(D) In the designer, selecting a tab leaves the common group where it is.</summary>
    <Fact>
    Public Sub CommonGroupStaysInTheDesigner()
        Using c As New DesignContainer(), m As New TelnoToRibbonToolbarMng()
            c.Add(m)
            m.BeginInit()
            ' With TelnoToUseCommonTabFix TRUE, selecting tab 2 in the designer still leaves the
            ' common group in tab 0 and tab 2 empty, the opposite of the run-time behaviour in
            ' CommonGroupMovesToTheSelectedTab.
            m.TelnoToUseCommonTabFix = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            m.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            m.EndInit()
            Dim common As RibbonGroup = m.Ribbon.Tabs(0).Groups(0)
            m.Ribbon.SelectedTab = m.Ribbon.Tabs(2)
            Assert.Same(common, m.Ribbon.Tabs(0).Groups(0))
            Assert.Empty(m.Ribbon.Tabs(2).Groups)
        End Using
    End Sub

    <Fact>
    Public Sub RibbonStyleAtEndInitWithoutTabsThrows()
        Using m As New TelnoToRibbonToolbarMng()
            ' At run time with no tabs, EndInit with the style must throw an ArgumentException or
            ' a subclass of it. RibbonManager avoids this by building at least one tab and group
            ' first.
            m.BeginInit()
            m.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.ThrowsAny(Of ArgumentException)(Sub() m.EndInit())
        End Using
    End Sub

    <Fact>
    Public Sub CommonGroupMovesToTheSelectedTab()
        Using m As TelnoToRibbonToolbarMng = RibbonManager(PropertyListBAS.ENUM_TRUEFALSE.TRUE, "t0", "t1", "t2")
            ' Tabs t0 to t2 each own one group. Selecting t2 moves the common group to index 0 of
            ' t2, so t2 has 2 groups, t0 loses it, and the group's back colour becomes 6,89,123.
            ' Selecting t1 moves it again, out of t2, so the group follows the selection.
            Dim common As RibbonGroup = m.Ribbon.Tabs(0).Groups(0)
            m.Ribbon.SelectedTab = m.Ribbon.Tabs(2)
            Assert.Same(common, m.Ribbon.Tabs(2).Groups(0))
            Assert.Equal(2, m.Ribbon.Tabs(2).Groups.Count)
            Assert.False(m.Ribbon.Tabs(0).Groups.Contains(common))
            Assert.Equal(Color.FromArgb(6, 89, 123), common.Settings.Appearance.BackColor)
            m.Ribbon.SelectedTab = m.Ribbon.Tabs(1)
            Assert.Same(common, m.Ribbon.Tabs(1).Groups(0))
            Assert.False(m.Ribbon.Tabs(2).Groups.Contains(common))
        End Using
    End Sub

    <Fact>
    Public Sub CommonGroupStaysWhenTheFixIsOff()
        Using m As TelnoToRibbonToolbarMng = RibbonManager(PropertyListBAS.ENUM_TRUEFALSE.FALSE, "t0", "t1")
            ' With the flag FALSE, the common group stays in t0 and t1 keeps only its own group.
            Dim common As RibbonGroup = m.Ribbon.Tabs(0).Groups(0)
            m.Ribbon.SelectedTab = m.Ribbon.Tabs(1)
            Assert.Same(common, m.Ribbon.Tabs(0).Groups(0))
            Assert.Equal(1, m.Ribbon.Tabs(1).Groups.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ApplicationMenuDoesNotOpen()
        Using m As New TelnoToRibbonToolbarMng()
            ' DropDown is called directly, yet the application menu must not report itself as
            ' dropped down.
            m.Ribbon.ApplicationMenu.DropDown()
            Assert.False(m.Ribbon.ApplicationMenu.IsDroppedDown)
        End Using
    End Sub

    <Fact>
    Public Sub RibbonIsExpandedAgainOnAPropertyChange()
        Using m As New TelnoToRibbonToolbarMng()
            ' Setting IsMinimized to True is undone at once, so it reads False straight after the
            ' assignment.
            m.Ribbon.IsMinimized = True
            Assert.False(m.Ribbon.IsMinimized)
        End Using
    End Sub

    ' ---- CreatingUIElementCLS ----

    ''' <summary>The ribbon tab item is moved under the top of its parent at height 20 (ribbon only); the
    ''' quick-access arrow is hidden (ribbon and toolbar); a tab group moves down 3 (docking manager).</summary>
    <Theory>
    <InlineData(mLControls.ENUM_CONTROL.RIBBONTOOLBAR, True, True, False)>
    <InlineData(mLControls.ENUM_CONTROL.TOOLBAR, False, True, False)>
    <InlineData(mLControls.ENUM_CONTROL.DOCKINGMGR, False, False, True)>
    Public Sub CreationFilterAdjustsTheElementsOfItsControl(mode As mLControls.ENUM_CONTROL, tabItemMoved As Boolean, arrowHidden As Boolean, tabGroupMoved As Boolean)
        ' Elements are built by hand under an area whose top is y 10. For each one,
        ' BeforeCreateChildElements must return False so normal child creation goes ahead, and
        ' AfterCreateChildElements then adjusts it. RIBBONTOOLBAR moves the tab item from y 40,
        ' height 25, to y 13 (10+3), height 20. The arrow becomes 0×0 for ribbon and toolbar, and
        ' DOCKINGMGR shifts the tab group from y 50 to 53.
        Dim filter As New CreatingUIElementCLS(mode)
        Dim area As New UIElement(Nothing, New Rectangle(0, 10, 500, 100))
        Dim tabItem As New RibbonTabItemUIElement(area, New Rectangle(30, 40, 60, 25))
        Dim arrow As New QatQuickCustomizeToolUIElement(area, New Rectangle(200, 12, 13, 16))
        Dim tabGroup As New Infragistics.Win.UltraWinTabs.TabGroupUIElement() With {.Parent = area, .Rect = New Rectangle(5, 50, 400, 22)}
        For Each element As UIElement In {tabItem, arrow, tabGroup}
            Assert.False(filter.BeforeCreateChildElements(element))
            filter.AfterCreateChildElements(element)
        Next
        Assert.Equal(If(tabItemMoved, New Rectangle(30, 13, 60, 20), New Rectangle(30, 40, 60, 25)), tabItem.Rect)
        Assert.Equal(If(arrowHidden, New Rectangle(200, 12, 0, 0), New Rectangle(200, 12, 13, 16)), arrow.Rect)
        Assert.Equal(If(tabGroupMoved, New Rectangle(5, 53, 400, 22), New Rectangle(5, 50, 400, 22)), tabGroup.Rect)
    End Sub

    ''' <summary>
    ''' The eleven custom tool classes; each one is built through a constructor that takes only the
    ''' key string.
    ''' </summary>
    Public Shared ReadOnly CustomToolTypes As New TheoryData(Of Type) From {
        GetType(CustomButtonTool), GetType(CustomComboBoxTool), GetType(CustomControlContainerTool),
        GetType(CustomFontListTool), GetType(CustomLabelTool), GetType(CustomListTool),
        GetType(CustomMDIWindowListTool), GetType(CustomPopupControlContainerTool),
        GetType(CustomPopupMenuTool), GetType(CustomStateButtonTool), GetType(CustomTextboxTool)}

    Private Shared Function NewTool(toolType As Type, tab As PropertyListBAS.ENUM_TAB_LIST) As INABiCustomProperty
        ' Builds a tool keyed tool1 with group key G1, name "Group one" and the given tab, the
        ' three settings that the save, load and clone tests read back.
        Dim tool As INABiCustomProperty = CType(Activator.CreateInstance(toolType, "tool1"), INABiCustomProperty)
        tool.TelnoToGroupKeyProp = "G1"
        tool.TelnoToGroupNameProp = "Group one"
        tool.TelnoToTabIndexProp = tab
        Return tool
    End Function

    ''' <summary>Saves and loads a tool as a layout does, then adds it to a manager (which runs Initialize).</summary>
    Private Shared Function SaveAndLoad(tool As Object) As INABiCustomProperty
        Using stream As New MemoryStream()
            Dim formatter As New BinaryFormatter()
            ' The stream is rewound to 0 before deserializing, otherwise the formatter would read
            ' from the end of the stream.
            formatter.Serialize(stream, tool)
            stream.Position = 0
            Dim loaded As ToolBase = CType(formatter.Deserialize(stream), ToolBase)
            Dim manager As New UltraToolbarsManager()
            manager.Tools.Add(loaded)
            Return CType(loaded, INABiCustomProperty)
        End Using
    End Function

    ''' <summary>A manager with one ribbon tab and group, the tool among its root tools.</summary>
    Private Shared Function GroupOf(tool As Object) As RibbonGroup
        ' The tool is added to the manager's root Tools, not to the group. Callers then call
        ' group.Tools.AddTool with the key to place an instance, whose settings the clone tests
        ' expect to match the root tool's.
        Dim manager As New UltraToolbarsManager()
        Dim tab As New RibbonTab("tab1")
        Dim group As New RibbonGroup("group1")
        tab.Groups.Add(group)
        manager.Ribbon.Tabs.Add(tab)
        manager.Tools.Add(CType(tool, ToolBase))
        Return group
    End Function

    <Theory, MemberData(NameOf(CustomToolTypes))>
    Public Sub CustomToolSettingsSurviveSaveAndLoad(toolType As Type)
        ' TAB3 is used so that all three settings hold non-default values and must be written and
        ' read back.
        Dim loaded As INABiCustomProperty = SaveAndLoad(NewTool(toolType, PropertyListBAS.ENUM_TAB_LIST.TAB3))
        Assert.IsType(toolType, loaded)
        Assert.Equal("G1", loaded.TelnoToGroupKeyProp)
        Assert.Equal("Group one", loaded.TelnoToGroupNameProp)
        Assert.Equal(PropertyListBAS.ENUM_TAB_LIST.TAB3, loaded.TelnoToTabIndexProp)
    End Sub

    <Theory, MemberData(NameOf(CustomToolTypes))>
    Public Sub CustomToolSettingsSurviveClone(toolType As Type)
        Dim group As RibbonGroup = GroupOf(NewTool(toolType, PropertyListBAS.ENUM_TAB_LIST.TAB3))
        Dim placed As INABiCustomProperty = CType(group.Tools.AddTool("tool1"), INABiCustomProperty)
        Assert.IsType(toolType, placed)
        Assert.Equal("G1", placed.TelnoToGroupKeyProp)
        Assert.Equal("Group one", placed.TelnoToGroupNameProp)
        Assert.Equal(PropertyListBAS.ENUM_TAB_LIST.TAB3, placed.TelnoToTabIndexProp)
    End Sub

    <Fact>
    Public Sub ButtonTypeOfCustomButtonToolSurvivesSaveLoadAndClone()
        ' The button type is checked through save and load, and through placement on a group.
        ' typeOnly changes nothing but the button type, and that single change must still be
        ' saved.
        Dim tool As INABiCustomProperty = NewTool(GetType(CustomButtonTool), PropertyListBAS.ENUM_TAB_LIST.TAB2)
        tool.TelnoToButtonTypeProp = PropertyListBAS.ENUM_BUTTONTYPE.SAVE
        Assert.Equal(PropertyListBAS.ENUM_BUTTONTYPE.SAVE, SaveAndLoad(tool).TelnoToButtonTypeProp)
        Dim placed As INABiCustomProperty = CType(GroupOf(tool).Tools.AddTool("tool1"), INABiCustomProperty)
        Assert.Equal(PropertyListBAS.ENUM_BUTTONTYPE.SAVE, placed.TelnoToButtonTypeProp)
        Dim typeOnly As New CustomButtonTool("tool2") With {.TelnoToButtonTypeProp = PropertyListBAS.ENUM_BUTTONTYPE.SAVE}
        Assert.Equal(PropertyListBAS.ENUM_BUTTONTYPE.SAVE, SaveAndLoad(typeOnly).TelnoToButtonTypeProp)
    End Sub

    ''' <summary>A tool saves its settings once any one of them differs from its default, on TAB1 too.</summary>
    <Theory, MemberData(NameOf(CustomToolTypes))>
    Public Sub ToolWithOneSettingChangedSavesIt(toolType As Type)
        ' With TAB1 as the tab, the group key and name still survive because they differ from
        ' their defaults. The second tool changes only the group name, and that one change is
        ' saved.
        Dim loaded As INABiCustomProperty = SaveAndLoad(NewTool(toolType, PropertyListBAS.ENUM_TAB_LIST.TAB1))
        Assert.Equal("G1", loaded.TelnoToGroupKeyProp)
        Assert.Equal("Group one", loaded.TelnoToGroupNameProp)
        Dim tool As INABiCustomProperty = CType(Activator.CreateInstance(toolType, "tool1"), INABiCustomProperty)
        tool.TelnoToGroupNameProp = "Group one"
        Assert.Equal("Group one", SaveAndLoad(tool).TelnoToGroupNameProp)
    End Sub

    <Fact>
    Public Sub ToolInstanceOnAGroupSavesNoSettings()
        ' The instance placed on the group saves none of the root tool's settings. After a round
        ' trip its group key reads "KeyValue" rather than G1.
        Dim group As RibbonGroup = GroupOf(NewTool(GetType(CustomLabelTool), PropertyListBAS.ENUM_TAB_LIST.TAB3))
        Dim placed As ToolBase = group.Tools.AddTool("tool1")
        Assert.Equal("KeyValue", SaveAndLoad(placed).TelnoToGroupKeyProp)
    End Sub

End Class
