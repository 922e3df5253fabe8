<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Form3_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.TelnoToButton2 = New TelnoTo.Framework.UIControls.TelnoToButton()
        Me.TelnoToTextBox1 = New TelnoTo.Framework.UIControls.TelnoToTextBox()
        Me.TelnoToPanel1 = New TelnoTo.Framework.UIControls.TelnoToPanel()
        Me.TelnoToGroupBox1 = New TelnoTo.Framework.UIControls.TelnoToGroupBox()
        Me.TelnoToSpread2 = New TelnoTo.Framework.UIControls.TelnoToSpread()
        Me.TelnoToSpread2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.UltraDateTimeEditor1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.TelnoToButton1 = New TelnoTo.Framework.UIControls.TelnoToButton()
        Me._Form3_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.TelnoToFormManager1 = New TelnoTo.Framework.UIControls.TelnoToFormManager(Me.components)
        Me._Form3_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form3_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form3_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        CType(Me.Form3_Fill_Panel.ClientArea, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.Form3_Fill_Panel, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.TelnoToTextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToPanel1.ClientArea, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.TelnoToPanel1, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.TelnoToGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToGroupBox1, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.TelnoToSpread2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToSpread2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDateTimeEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Form3_Fill_Panel
        '
        '
        'Form3_Fill_Panel.ClientArea
        '
        Me.Form3_Fill_Panel.ClientArea.Controls.Add(Me.TelnoToButton2)
        Me.Form3_Fill_Panel.ClientArea.Controls.Add(Me.TelnoToTextBox1)
        Me.Form3_Fill_Panel.ClientArea.Controls.Add(Me.TelnoToPanel1)
        Me.Form3_Fill_Panel.ClientArea.Controls.Add(Me.UltraDateTimeEditor1)
        Me.Form3_Fill_Panel.ClientArea.Controls.Add(Me.TelnoToButton1)
        Me.Form3_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Form3_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form3_Fill_Panel.Location = New System.Drawing.Point(1, 31)
        Me.Form3_Fill_Panel.Name = "Form3_Fill_Panel"
        Me.Form3_Fill_Panel.Size = New System.Drawing.Size(474, 259)
        Me.Form3_Fill_Panel.TabIndex = 0
        '
        'TelnoToButton2
        '
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.FontData.Name = "맑은 고딕"
        Appearance1.FontData.SizeInPoints = 9.0!
        Me.TelnoToButton2.Appearance = Appearance1
        Me.TelnoToButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.TelnoToButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TelnoToButton2.Location = New System.Drawing.Point(303, 214)
        Me.TelnoToButton2.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToButton2.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToButton2.TelnoToButtonAutoSize = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToButton2.TelnoToButtonType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BUTTONTYPE.NONE
        Me.TelnoToButton2.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToButton2.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToButton2.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToButton2.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToButton2.Name = "TelnoToButton2"
        Me.TelnoToButton2.Size = New System.Drawing.Size(50, 28)
        Me.TelnoToButton2.StyleLibraryName = "None"
        Me.TelnoToButton2.TabIndex = 69
        Me.TelnoToButton2.Text = "Focus"
        Me.TelnoToButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToTextBox1
        '
        Appearance2.FontData.Name = "맑은 고딕"
        Appearance2.FontData.SizeInPoints = 9.0!
        Appearance2.TextHAlignAsString = "Left"
        Me.TelnoToTextBox1.Appearance = Appearance2
        Me.TelnoToTextBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.TelnoToTextBox1.Location = New System.Drawing.Point(197, 217)
        Me.TelnoToTextBox1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToTextBox1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToTextBox1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToTextBox1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToTextBox1.TelnoToImageType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_IMAGETYPE.NONE
        Me.TelnoToTextBox1.TelnoToTextBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TEXTBOXTYPE.TEXTBOX_TEXT
        Me.TelnoToTextBox1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToTextBox1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToTextBox1.Name = "TelnoToTextBox1"
        Me.TelnoToTextBox1.Size = New System.Drawing.Size(100, 25)
        Me.TelnoToTextBox1.TabIndex = 5
        Me.TelnoToTextBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToPanel1
        '
        '
        'TelnoToPanel1.ClientArea
        '
        Me.TelnoToPanel1.ClientArea.Controls.Add(Me.TelnoToGroupBox1)
        Me.TelnoToPanel1.Location = New System.Drawing.Point(22, 18)
        Me.TelnoToPanel1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToPanel1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToPanel1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToPanel1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToPanel1.TelnoToPanelTitle = ""
        Me.TelnoToPanel1.TelnoToPanelType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PANEL.PANEL
        Me.TelnoToPanel1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToPanel1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToPanel1.Name = "TelnoToPanel1"
        Me.TelnoToPanel1.Size = New System.Drawing.Size(438, 186)
        Me.TelnoToPanel1.TabIndex = 68
        '
        'TelnoToGroupBox1
        '
        Me.TelnoToGroupBox1.Controls.Add(Me.TelnoToSpread2)
        Me.TelnoToGroupBox1.Location = New System.Drawing.Point(15, 9)
        Me.TelnoToGroupBox1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToGroupBox1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToGroupBox1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToGroupBox1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToGroupBox1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToGroupBox1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToGroupBox1.Name = "TelnoToGroupBox1"
        Me.TelnoToGroupBox1.Size = New System.Drawing.Size(408, 174)
        Me.TelnoToGroupBox1.TabIndex = 63
        Me.TelnoToGroupBox1.Text = "TelnoToGroupBox1"
        '
        'TelnoToSpread2
        '
        Me.TelnoToSpread2.AccessibleDescription = ""
        Me.TelnoToSpread2.BackColor = System.Drawing.Color.White
        Me.TelnoToSpread2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TelnoToSpread2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        '
        '
        '
        Me.TelnoToSpread2.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.TelnoToSpread2.HorizontalScrollBar.Name = ""
        Me.TelnoToSpread2.HorizontalScrollBar.Renderer = Nothing
        Me.TelnoToSpread2.HorizontalScrollBar.TabIndex = 2
        Me.TelnoToSpread2.Location = New System.Drawing.Point(6, 21)
        Me.TelnoToSpread2.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToSpread2.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToSpread2.TelnoToColumnHeaderVisible = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToSpread2.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToSpread2.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToSpread2.TelnoToRowHeaderVisible = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToSpread2.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToSpread2.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToSpread2.TelnoToUseSearchButton = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToSpread2.Name = "TelnoToSpread2"
        Me.TelnoToSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.TelnoToSpread2_Sheet1})
        Me.TelnoToSpread2.Size = New System.Drawing.Size(382, 125)
        Me.TelnoToSpread2.TabIndex = 62
        '
        '
        '
        Me.TelnoToSpread2.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.TelnoToSpread2.VerticalScrollBar.Name = ""
        Me.TelnoToSpread2.VerticalScrollBar.Renderer = Nothing
        Me.TelnoToSpread2.VerticalScrollBar.TabIndex = 1
        '
        'TelnoToSpread2_Sheet1
        '
        Me.TelnoToSpread2_Sheet1.Reset()
        Me.TelnoToSpread2_Sheet1.SheetName = "Sheet1"
        Me.TelnoToSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        '
        '
        Me.TelnoToSpread2_Sheet1.AlternatingRows.Get(0).BackColor = System.Drawing.Color.White
        Me.TelnoToSpread2_Sheet1.AlternatingRows.Get(1).BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TelnoToSpread2_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TelnoToSpread2_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TelnoToSpread2_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.TelnoToSpread2_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.TelnoToSpread2_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.TelnoToSpread2_Sheet1.ColumnHeader.Rows.Get(0).Height = 25.0!
        '
        '
        '
        Me.TelnoToSpread2_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TelnoToSpread2_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TelnoToSpread2_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.TelnoToSpread2_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.TelnoToSpread2_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.TelnoToSpread2_Sheet1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TelnoToSpread2_Sheet1.SelectionStyle = FarPoint.Win.Spread.SelectionStyles.SelectionColors
        Me.TelnoToSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'UltraDateTimeEditor1
        '
        Me.UltraDateTimeEditor1.Location = New System.Drawing.Point(37, 217)
        Me.UltraDateTimeEditor1.Name = "UltraDateTimeEditor1"
        Me.UltraDateTimeEditor1.Nullable = False
        Me.UltraDateTimeEditor1.Size = New System.Drawing.Size(144, 21)
        Me.UltraDateTimeEditor1.TabIndex = 1
        '
        'TelnoToButton1
        '
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance3.FontData.Name = "맑은 고딕"
        Appearance3.FontData.SizeInPoints = 9.0!
        Me.TelnoToButton1.Appearance = Appearance3
        Me.TelnoToButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.TelnoToButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TelnoToButton1.Location = New System.Drawing.Point(405, 210)
        Me.TelnoToButton1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToButton1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToButton1.TelnoToButtonAutoSize = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToButton1.TelnoToButtonType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BUTTONTYPE.NONE
        Me.TelnoToButton1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToButton1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToButton1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToButton1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToButton1.Name = "TelnoToButton1"
        Me.TelnoToButton1.Size = New System.Drawing.Size(40, 28)
        Me.TelnoToButton1.StyleLibraryName = "None"
        Me.TelnoToButton1.TabIndex = 0
        Me.TelnoToButton1.Text = "닫기"
        Me.TelnoToButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form3_UltraFormManager_Dock_Area_Left
        '
        Me._Form3_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form3_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._Form3_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form3_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form3_UltraFormManager_Dock_Area_Left.FormManager = Me.TelnoToFormManager1
        Me._Form3_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 1
        Me._Form3_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._Form3_UltraFormManager_Dock_Area_Left.Name = "_Form3_UltraFormManager_Dock_Area_Left"
        Me._Form3_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(1, 259)
        '
        'TelnoToFormManager1
        '
        Me.TelnoToFormManager1.Form = Me
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Appearance4.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "맑은 고딕"
        Appearance4.FontData.SizeInPoints = 10.0!
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.TelnoToFormManager1.FormStyleSettings.CaptionAreaActiveAppearance = Appearance4
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.TelnoToFormManager1.FormStyleSettings.CaptionButtonsAppearances.CloseButtonAppearances.Appearance = Appearance5
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.TelnoToFormManager1.FormStyleSettings.CaptionButtonsAppearances.MaximizeButtonAppearances.Appearance = Appearance6
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.TelnoToFormManager1.FormStyleSettings.CaptionButtonsAppearances.MinimizeButtonAppearances.Appearance = Appearance7
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.TelnoToFormManager1.FormStyleSettings.CaptionButtonsAppearances.RestoreButtonAppearances.Appearance = Appearance8
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.TelnoToFormManager1.FormStyleSettings.DefaultCaptionButtonsAppearances.MaximizeButtonAppearances.Appearance = Appearance9
        Me.TelnoToFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Format1
        Me.TelnoToFormManager1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToFormManager1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToFormManager1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToFormManager1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToFormManager1.TelnoToUseEffectForm = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_USEEFFECT.FALSE
        Me.TelnoToFormManager1.TelnoToUseESCCloseForm = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        Me.TelnoToFormManager1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.FALSE
        Me.TelnoToFormManager1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.TRUE
        '
        '_Form3_UltraFormManager_Dock_Area_Right
        '
        Me._Form3_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form3_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._Form3_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form3_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form3_UltraFormManager_Dock_Area_Right.FormManager = Me.TelnoToFormManager1
        Me._Form3_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 1
        Me._Form3_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(475, 31)
        Me._Form3_UltraFormManager_Dock_Area_Right.Name = "_Form3_UltraFormManager_Dock_Area_Right"
        Me._Form3_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(1, 259)
        '
        '_Form3_UltraFormManager_Dock_Area_Top
        '
        Me._Form3_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form3_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._Form3_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form3_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form3_UltraFormManager_Dock_Area_Top.FormManager = Me.TelnoToFormManager1
        Me._Form3_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form3_UltraFormManager_Dock_Area_Top.Name = "_Form3_UltraFormManager_Dock_Area_Top"
        Me._Form3_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(476, 31)
        '
        '_Form3_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form3_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form3_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._Form3_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form3_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form3_UltraFormManager_Dock_Area_Bottom.FormManager = Me.TelnoToFormManager1
        Me._Form3_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 1
        Me._Form3_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 290)
        Me._Form3_UltraFormManager_Dock_Area_Bottom.Name = "_Form3_UltraFormManager_Dock_Area_Bottom"
        Me._Form3_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(476, 1)
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.TelnoToButton1
        Me.ClientSize = New System.Drawing.Size(476, 291)
        Me.Controls.Add(Me.Form3_Fill_Panel)
        Me.Controls.Add(Me._Form3_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form3_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form3_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form3_UltraFormManager_Dock_Area_Bottom)
        Me.KeyPreview = True
        Me.Name = "Form3"
        Me.Text = "Form3"
        CType(Me.Form3_Fill_Panel.ClientArea, System.Windows.Forms.Control).ResumeLayout(False)
        CType(Me.Form3_Fill_Panel.ClientArea, System.Windows.Forms.Control).PerformLayout()
        CType(Me.Form3_Fill_Panel, System.Windows.Forms.Control).ResumeLayout(False)
        CType(Me.TelnoToTextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToPanel1.ClientArea, System.Windows.Forms.Control).ResumeLayout(False)
        CType(Me.TelnoToPanel1, System.Windows.Forms.Control).ResumeLayout(False)
        CType(Me.TelnoToGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToGroupBox1, System.Windows.Forms.Control).ResumeLayout(False)
        CType(Me.TelnoToSpread2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToSpread2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDateTimeEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TelnoToFormManager1 As TelnoTo.Framework.UIControls.TelnoToFormManager
    Friend WithEvents Form3_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Form3_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form3_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form3_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form3_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents TelnoToButton1 As TelnoTo.Framework.UIControls.TelnoToButton
    Friend WithEvents UltraDateTimeEditor1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TelnoToPanel1 As TelnoTo.Framework.UIControls.TelnoToPanel
    Friend WithEvents TelnoToGroupBox1 As TelnoTo.Framework.UIControls.TelnoToGroupBox
    Friend WithEvents TelnoToSpread2 As TelnoTo.Framework.UIControls.TelnoToSpread
    Friend WithEvents TelnoToSpread2_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents TelnoToTextBox1 As TelnoTo.Framework.UIControls.TelnoToTextBox
    Friend WithEvents TelnoToButton2 As TelnoTo.Framework.UIControls.TelnoToButton
End Class
