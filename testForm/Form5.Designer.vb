<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form5))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TelnoToLabel1 = New TelnoTo.Framework.UIControls.TelnoToLabel()
        Me.TelnoToFormManager1 = New TelnoTo.Framework.UIControls.TelnoToFormManager(Me.components)
        Me.Form5_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._Form5_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form5_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form5_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form5_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.TelnoToPanel1 = New TelnoTo.Framework.UIControls.TelnoToPanel()
        CType(Me.TelnoToFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Form5_Fill_Panel.ClientArea.SuspendLayout()
        Me.Form5_Fill_Panel.SuspendLayout()
        Me.TelnoToPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TelnoToLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(8, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(38, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(8, Byte), Integer))
        Appearance1.FontData.Name = "맑은 고딕"
        Appearance1.FontData.SizeInPoints = 9.0!
        Me.TelnoToLabel1.Appearance = Appearance1
        Me.TelnoToLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Appearance2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TelnoToLabel1.HotTrackAppearance = Appearance2
        Me.TelnoToLabel1.Location = New System.Drawing.Point(108, 81)
        Me.TelnoToLabel1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToLabel1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToLabel1.TelnoToHelpColor = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_COMMONCOLOR.LightSkyBlue
        Me.TelnoToLabel1.TelnoToLabelStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_LABELSTYLE.LABEL
        Me.TelnoToLabel1.TelnoToLabelType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_LABELTYPE.NONE
        Me.TelnoToLabel1.TelnoToUseAutoSize = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_LABELAUTOSIZE.NONE
        Me.TelnoToLabel1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToLabel1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.NONE
        Me.TelnoToLabel1.Name = "TelnoToLabel1"
        Me.TelnoToLabel1.Size = New System.Drawing.Size(69, 30)
        Me.TelnoToLabel1.TabIndex = 0
        Me.TelnoToLabel1.Text = "TelnoToLabel1"
        '
        'TelnoToFormManager1
        '
        Me.TelnoToFormManager1.Form = Me
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Appearance3.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "맑은 고딕"
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.TelnoToFormManager1.FormStyleSettings.CaptionAreaActiveAppearance = Appearance3
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.TelnoToFormManager1.FormStyleSettings.CaptionButtonsAppearances.CloseButtonAppearances.Appearance = Appearance4
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.TelnoToFormManager1.FormStyleSettings.CaptionButtonsAppearances.MaximizeButtonAppearances.Appearance = Appearance5
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.TelnoToFormManager1.FormStyleSettings.CaptionButtonsAppearances.MinimizeButtonAppearances.Appearance = Appearance6
        Me.TelnoToFormManager1.FormStyleSettings.Style = CType(9, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.TelnoToFormManager1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.NONE
        Me.TelnoToFormManager1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToFormManager1.TelnoToUseEffectForm = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_USEEFFECT.FALSE
        Me.TelnoToFormManager1.TelnoToUseESCCloseForm = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToFormManager1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.NONE
        Me.TelnoToFormManager1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        '
        'Form5_Fill_Panel
        '
        '
        'Form5_Fill_Panel.ClientArea
        '
        Me.Form5_Fill_Panel.ClientArea.Controls.Add(Me.TelnoToPanel1)
        Me.Form5_Fill_Panel.ClientArea.Controls.Add(Me.TelnoToLabel1)
        Me.Form5_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Form5_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form5_Fill_Panel.Location = New System.Drawing.Point(1, 31)
        Me.Form5_Fill_Panel.Name = "Form5_Fill_Panel"
        Me.Form5_Fill_Panel.Size = New System.Drawing.Size(708, 267)
        Me.Form5_Fill_Panel.TabIndex = 0
        '
        '_Form5_UltraFormManager_Dock_Area_Left
        '
        Me._Form5_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form5_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._Form5_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form5_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form5_UltraFormManager_Dock_Area_Left.FormManager = Me.TelnoToFormManager1
        Me._Form5_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 1
        Me._Form5_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._Form5_UltraFormManager_Dock_Area_Left.Name = "_Form5_UltraFormManager_Dock_Area_Left"
        Me._Form5_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(1, 267)
        '
        '_Form5_UltraFormManager_Dock_Area_Right
        '
        Me._Form5_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form5_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._Form5_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form5_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form5_UltraFormManager_Dock_Area_Right.FormManager = Me.TelnoToFormManager1
        Me._Form5_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 1
        Me._Form5_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(709, 31)
        Me._Form5_UltraFormManager_Dock_Area_Right.Name = "_Form5_UltraFormManager_Dock_Area_Right"
        Me._Form5_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(1, 267)
        '
        '_Form5_UltraFormManager_Dock_Area_Top
        '
        Me._Form5_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form5_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._Form5_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form5_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form5_UltraFormManager_Dock_Area_Top.FormManager = Me.TelnoToFormManager1
        Me._Form5_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form5_UltraFormManager_Dock_Area_Top.Name = "_Form5_UltraFormManager_Dock_Area_Top"
        Me._Form5_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(710, 31)
        '
        '_Form5_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form5_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form5_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._Form5_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form5_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form5_UltraFormManager_Dock_Area_Bottom.FormManager = Me.TelnoToFormManager1
        Me._Form5_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 1
        Me._Form5_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 298)
        Me._Form5_UltraFormManager_Dock_Area_Bottom.Name = "_Form5_UltraFormManager_Dock_Area_Bottom"
        Me._Form5_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(710, 1)
        '
        'TelnoToPanel1
        '
        Me.TelnoToPanel1.Location = New System.Drawing.Point(305, 81)
        Me.TelnoToPanel1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.NONE
        Me.TelnoToPanel1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToPanel1.TelnoToPanelTitle = ""
        Me.TelnoToPanel1.TelnoToPanelType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PANEL.NONE
        Me.TelnoToPanel1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.NONE
        Me.TelnoToPanel1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.NONE
        Me.TelnoToPanel1.Name = "TelnoToPanel1"
        Me.TelnoToPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TelnoToPanel1.TabIndex = 1
        '
        'Form5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 299)
        Me.Controls.Add(Me.Form5_Fill_Panel)
        Me.Controls.Add(Me._Form5_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form5_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form5_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form5_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "Form5"
        Me.Text = "Form5"
        CType(Me.TelnoToFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Form5_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Form5_Fill_Panel.ResumeLayout(False)
        Me.TelnoToPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TelnoToLabel1 As TelnoTo.Framework.UIControls.TelnoToLabel
    Friend WithEvents TelnoToFormManager1 As TelnoTo.Framework.UIControls.TelnoToFormManager
    Friend WithEvents Form5_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents TelnoToPanel1 As TelnoTo.Framework.UIControls.TelnoToPanel
    Friend WithEvents _Form5_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form5_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form5_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form5_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
End Class
