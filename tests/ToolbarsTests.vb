Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports Infragistics.Win.UltraWinToolbars
Imports TelnoTo.Framework.UIControls
Imports TelnoTo.Framework.UIControls.ToolProvider

Public Class ToolbarsTests

    Public Shared ReadOnly CustomToolTypes As New TheoryData(Of Type) From {
        GetType(CustomButtonTool), GetType(CustomComboBoxTool), GetType(CustomControlContainerTool),
        GetType(CustomFontListTool), GetType(CustomLabelTool), GetType(CustomListTool),
        GetType(CustomMDIWindowListTool), GetType(CustomPopupControlContainerTool),
        GetType(CustomPopupMenuTool), GetType(CustomStateButtonTool), GetType(CustomTextboxTool)}

    Private Shared Function NewTool(toolType As Type, tab As PropertyListBAS.ENUM_TAB_LIST) As INABiCustomProperty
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
        Dim tool As INABiCustomProperty = NewTool(GetType(CustomButtonTool), PropertyListBAS.ENUM_TAB_LIST.TAB2)
        tool.TelnoToButtonTypeProp = PropertyListBAS.ENUM_BUTTONTYPE.SAVE
        Assert.Equal(PropertyListBAS.ENUM_BUTTONTYPE.SAVE, SaveAndLoad(tool).TelnoToButtonTypeProp)
        Dim placed As INABiCustomProperty = CType(GroupOf(tool).Tools.AddTool("tool1"), INABiCustomProperty)
        Assert.Equal(PropertyListBAS.ENUM_BUTTONTYPE.SAVE, placed.TelnoToButtonTypeProp)
    End Sub

    ''' <summary>On TAB1 a changed group key alone is not saved, except by CustomTextboxTool (key OR tab).</summary>
    <Theory, MemberData(NameOf(CustomToolTypes))>
    Public Sub ToolOnTab1SavesItsSettingsOnlyWhenTextbox(toolType As Type)
        Dim loaded As INABiCustomProperty = SaveAndLoad(NewTool(toolType, PropertyListBAS.ENUM_TAB_LIST.TAB1))
        Dim saved As Boolean = toolType Is GetType(CustomTextboxTool)
        Assert.Equal(If(saved, "G1", "KeyValue"), loaded.TelnoToGroupKeyProp)
        Assert.Equal(If(saved, "Group one", "NameValue"), loaded.TelnoToGroupNameProp)
    End Sub

    <Fact>
    Public Sub ToolInstanceOnAGroupSavesNoSettings()
        Dim group As RibbonGroup = GroupOf(NewTool(GetType(CustomLabelTool), PropertyListBAS.ENUM_TAB_LIST.TAB3))
        Dim placed As ToolBase = group.Tools.AddTool("tool1")
        Assert.Equal("KeyValue", SaveAndLoad(placed).TelnoToGroupKeyProp)
    End Sub

End Class
