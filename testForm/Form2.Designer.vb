<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EnhancedColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim ribbon1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon1")
        Dim ribbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ribbon2 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon2")
        Dim ribbonGroup2 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ribbon3 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon3")
        Dim ribbonGroup3 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ribbon4 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon4")
        Dim ribbonGroup4 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Me.Form2_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.TelnoToToolbarsManager1 = New TelnoTo.Framework.UIControls.TelnoToToolbarsManager()
        Me._Form2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Form2_Fill_Panel.SuspendLayout()
        CType(Me.TelnoToToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnhancedColumnHeaderRenderer1
        '
        EnhancedColumnHeaderRenderer1.Name = "EnhancedColumnHeaderRenderer1"
        EnhancedColumnHeaderRenderer1.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer1.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer1.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer1.TextRotationAngle = 0.0R
        '
        'EnhancedRowHeaderRenderer1
        '
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer1.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        '
        'Form2_Fill_Panel
        '
        Me.Form2_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Form2_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form2_Fill_Panel.Location = New System.Drawing.Point(8, 162)
        Me.Form2_Fill_Panel.Name = "Form2_Fill_Panel"
        Me.Form2_Fill_Panel.Size = New System.Drawing.Size(898, 346)
        Me.Form2_Fill_Panel.TabIndex = 0
        '
        'TelnoToToolbarsManager1
        '
        Me.TelnoToToolbarsManager1.DesignerFlags = 1
        Me.TelnoToToolbarsManager1.DockWithinContainer = Me
        Me.TelnoToToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TelnoToToolbarsManager1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToToolbarsManager1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToToolbarsManager1.TelnoToCaptionBelowImage = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToToolbarsManager1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToToolbarsManager1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToToolbarsManager1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToToolbarsManager1.TelnoToUseLargeImagesOnToolbar = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToToolbarsManager1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToToolbarsManager1.Office2007UICompatibility = False
        ribbon1.Caption = "ribbon1"
        ribbonGroup1.Caption = "ribbonGroup1"
        ribbon1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {ribbonGroup1})
        ribbon2.Caption = "ribbon2"
        ribbonGroup2.Caption = "ribbonGroup1"
        ribbon2.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {ribbonGroup2})
        ribbon3.Caption = "ribbon3"
        ribbonGroup3.Caption = "ribbonGroup1"
        ribbon3.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {ribbonGroup3})
        ribbon4.Caption = "ribbon4"
        ribbonGroup4.Caption = "ribbonGroup1"
        ribbon4.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {ribbonGroup4})
        Me.TelnoToToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {ribbon1, ribbon2, ribbon3, ribbon4})
        Me.TelnoToToolbarsManager1.Ribbon.Visible = True
        Me.TelnoToToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_Form2_Toolbars_Dock_Area_Left
        '
        Me._Form2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form2_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._Form2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 162)
        Me._Form2_Toolbars_Dock_Area_Left.Name = "_Form2_Toolbars_Dock_Area_Left"
        Me._Form2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 346)
        Me._Form2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TelnoToToolbarsManager1
        '
        '_Form2_Toolbars_Dock_Area_Right
        '
        Me._Form2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form2_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._Form2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(906, 162)
        Me._Form2_Toolbars_Dock_Area_Right.Name = "_Form2_Toolbars_Dock_Area_Right"
        Me._Form2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 346)
        Me._Form2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TelnoToToolbarsManager1
        '
        '_Form2_Toolbars_Dock_Area_Top
        '
        Me._Form2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form2_Toolbars_Dock_Area_Top.Name = "_Form2_Toolbars_Dock_Area_Top"
        Me._Form2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(914, 162)
        Me._Form2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TelnoToToolbarsManager1
        '
        '_Form2_Toolbars_Dock_Area_Bottom
        '
        Me._Form2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form2_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._Form2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 508)
        Me._Form2_Toolbars_Dock_Area_Bottom.Name = "_Form2_Toolbars_Dock_Area_Bottom"
        Me._Form2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(914, 8)
        Me._Form2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TelnoToToolbarsManager1
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(914, 516)
        Me.Controls.Add(Me.Form2_Fill_Panel)
        Me.Controls.Add(Me._Form2_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form2_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form2_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Form2_Toolbars_Dock_Area_Top)
        Me.Name = "Form2"
        Me.Text = "Form2"
        Me.Form2_Fill_Panel.ResumeLayout(False)
        CType(Me.TelnoToToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Form2_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents TelnoToToolbarsManager1 As TelnoTo.Framework.UIControls.TelnoToToolbarsManager
    Friend WithEvents _Form2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
