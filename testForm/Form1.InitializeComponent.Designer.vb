Partial Class Form1
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer7 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer7 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer8 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer8 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer9 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer9 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook1 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(DayOfWeek.Sunday)
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraStatusPanel4 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me._Form1AutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.TelnoToDockManager1 = New TelnoTo.Framework.UIControls.TelnoToDockManager(Me.components)
        Me._Form1UnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Form1UnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Form1UnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Form1UnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me.TelnoToMaskedEdit8 = New TelnoTo.Framework.UIControls.TelnoToMaskedEdit()
        Me.TelnoToMaskedEdit7 = New TelnoTo.Framework.UIControls.TelnoToMaskedEdit()
        Me.TelnoToOptionSet3 = New TelnoTo.Framework.UIControls.TelnoToOptionSet()
        Me.TelnoToCheckEditor12 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToDateTimeEditor4 = New TelnoTo.Framework.UIControls.TelnoToDateTimeEditor()
        Me.TelnoToDateTimeEditor3 = New TelnoTo.Framework.UIControls.TelnoToDateTimeEditor()
        Me.TelnoToButton1 = New TelnoTo.Framework.UIControls.TelnoToButton()
        Me.TelnoToMaskedEdit6 = New TelnoTo.Framework.UIControls.TelnoToMaskedEdit()
        Me.TelnoToMaskedEdit5 = New TelnoTo.Framework.UIControls.TelnoToMaskedEdit()
        Me.TelnoToMaskedEdit4 = New TelnoTo.Framework.UIControls.TelnoToMaskedEdit()
        Me.TelnoToMaskedEdit3 = New TelnoTo.Framework.UIControls.TelnoToMaskedEdit()
        Me.TelnoToMaskedEdit2 = New TelnoTo.Framework.UIControls.TelnoToMaskedEdit()
        Me.TelnoToMaskedEdit1 = New TelnoTo.Framework.UIControls.TelnoToMaskedEdit()
        Me.TelnoToDayView1 = New TelnoTo.Framework.UIControls.TelnoToDayView()
        Me.TelnoToCalendarInfo1 = New TelnoTo.Framework.UIControls.TelnoToCalendarInfo()
        Me.TelnoToCalendarLook1 = New TelnoTo.Framework.UIControls.TelnoToCalendarLook()
        Me.TelnoToMonthViewSingle1 = New TelnoTo.Framework.UIControls.TelnoToMonthViewSingle()
        Me.TelnoToOptionSet1 = New TelnoTo.Framework.UIControls.TelnoToOptionSet()
        Me.TelnoToCheckEditor11 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToCheckEditor9 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToCheckEditor8 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToCheckEditor10 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToStatusBar1 = New TelnoTo.Framework.UIControls.TelnoToStatusBar()
        Me.TelnoToTree1 = New TelnoTo.Framework.UIControls.TelnoToTree()
        Me.TelnoToDateTimeEditor2 = New TelnoTo.Framework.UIControls.TelnoToDateTimeEditor()
        Me.TelnoToCheckEditor7 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToDateTimeEditor1 = New TelnoTo.Framework.UIControls.TelnoToDateTimeEditor()
        Me.TelnoToDateTimeEditor10 = New TelnoTo.Framework.UIControls.TelnoToDateTimeEditor()
        Me.TelnoToDateTimeEditor9 = New TelnoTo.Framework.UIControls.TelnoToDateTimeEditor()
        Me.TelnoToDateTimeEditor5 = New TelnoTo.Framework.UIControls.TelnoToDateTimeEditor()
        Me.TelnoToCheckEditor2 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToListView1 = New TelnoTo.Framework.UIControls.TelnoToListView()
        Me.TelnoToCheckEditor1 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToDateTimeEditor8 = New TelnoTo.Framework.UIControls.TelnoToDateTimeEditor()
        Me.TelnoToDateTimeEditor7 = New TelnoTo.Framework.UIControls.TelnoToDateTimeEditor()
        Me.TelnoToDateTimeEditor6 = New TelnoTo.Framework.UIControls.TelnoToDateTimeEditor()
        Me.TelnoToCheckEditor6 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToCheckEditor5 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToCheckEditor4 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToCheckEditor3 = New TelnoTo.Framework.UIControls.TelnoToCheckEditor()
        Me.TelnoToToolTipManager1 = New TelnoTo.Framework.UIControls.TelnoToToolTipManager()
        CType(Me.TelnoToDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToOptionSet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToDateTimeEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToDateTimeEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToMonthViewSingle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToDateTimeEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToDateTimeEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToDateTimeEditor10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToDateTimeEditor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToDateTimeEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToListView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToDateTimeEditor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToDateTimeEditor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToDateTimeEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelnoToCheckEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnhancedColumnHeaderRenderer1
        '
        EnhancedColumnHeaderRenderer1.Name = "EnhancedColumnHeaderRenderer1"
        EnhancedColumnHeaderRenderer1.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer1.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer1.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer1.TextRotationAngle = 0R
        '
        'EnhancedRowHeaderRenderer1
        '
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer1.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        '
        'EnhancedColumnHeaderRenderer2
        '
        EnhancedColumnHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedColumnHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer2.Name = "EnhancedColumnHeaderRenderer2"
        EnhancedColumnHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedColumnHeaderRenderer2.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer2.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer2.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer2.TextRotationAngle = 0R
        '
        'EnhancedRowHeaderRenderer2
        '
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer2.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer2.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        '
        'EnhancedColumnHeaderRenderer3
        '
        EnhancedColumnHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedColumnHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer3.Name = "EnhancedColumnHeaderRenderer3"
        EnhancedColumnHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedColumnHeaderRenderer3.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer3.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer3.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer3.TextRotationAngle = 0R
        '
        'EnhancedRowHeaderRenderer3
        '
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer3.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer3.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        '
        'EnhancedColumnHeaderRenderer4
        '
        EnhancedColumnHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedColumnHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer4.Name = "EnhancedColumnHeaderRenderer4"
        EnhancedColumnHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedColumnHeaderRenderer4.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer4.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer4.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer4.TextRotationAngle = 0R
        '
        'EnhancedRowHeaderRenderer4
        '
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer4"
        EnhancedRowHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer4.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer4.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        '
        'EnhancedColumnHeaderRenderer5
        '
        EnhancedColumnHeaderRenderer5.Name = "EnhancedColumnHeaderRenderer5"
        EnhancedColumnHeaderRenderer5.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer5.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer5.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer5.TextRotationAngle = 0R
        '
        'EnhancedRowHeaderRenderer5
        '
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer5.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer5.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0R
        '
        'EnhancedColumnHeaderRenderer6
        '
        EnhancedColumnHeaderRenderer6.Name = "EnhancedColumnHeaderRenderer6"
        EnhancedColumnHeaderRenderer6.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer6.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer6.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer6.TextRotationAngle = 0R
        '
        'EnhancedRowHeaderRenderer6
        '
        EnhancedRowHeaderRenderer6.Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer6.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer6.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer6.TextRotationAngle = 0R
        '
        'EnhancedColumnHeaderRenderer7
        '
        EnhancedColumnHeaderRenderer7.Name = "EnhancedColumnHeaderRenderer7"
        EnhancedColumnHeaderRenderer7.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer7.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer7.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer7.TextRotationAngle = 0R
        '
        'EnhancedRowHeaderRenderer7
        '
        EnhancedRowHeaderRenderer7.Name = "EnhancedRowHeaderRenderer7"
        EnhancedRowHeaderRenderer7.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer7.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer7.TextRotationAngle = 0R
        '
        'EnhancedColumnHeaderRenderer8
        '
        EnhancedColumnHeaderRenderer8.Name = "EnhancedColumnHeaderRenderer8"
        EnhancedColumnHeaderRenderer8.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer8.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer8.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer8.TextRotationAngle = 0R
        '
        'EnhancedRowHeaderRenderer8
        '
        EnhancedRowHeaderRenderer8.Name = "EnhancedRowHeaderRenderer8"
        EnhancedRowHeaderRenderer8.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer8.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer8.TextRotationAngle = 0R
        '
        'EnhancedColumnHeaderRenderer9
        '
        EnhancedColumnHeaderRenderer9.Name = "EnhancedColumnHeaderRenderer9"
        EnhancedColumnHeaderRenderer9.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer9.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer9.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedColumnHeaderRenderer9.TextRotationAngle = 0R
        '
        'EnhancedRowHeaderRenderer9
        '
        EnhancedRowHeaderRenderer9.Name = "EnhancedRowHeaderRenderer9"
        EnhancedRowHeaderRenderer9.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer9.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        EnhancedRowHeaderRenderer9.TextRotationAngle = 0R
        '
        '_Form1AutoHideControl
        '
        Me._Form1AutoHideControl.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Form1AutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._Form1AutoHideControl.Name = "_Form1AutoHideControl"
        Me._Form1AutoHideControl.Owner = Me.TelnoToDockManager1
        Me._Form1AutoHideControl.Size = New System.Drawing.Size(0, 514)
        Me._Form1AutoHideControl.TabIndex = 8
        '
        'TelnoToDockManager1
        '
        Me.TelnoToDockManager1.AnimationSpeed = CType(7, Infragistics.Win.UltraWinDock.AnimationSpeed)
        Me.TelnoToDockManager1.AutoHideDelay = 1
        Me.TelnoToDockManager1.CompressUnpinnedTabs = False
        Me.TelnoToDockManager1.DefaultGroupSettings.TabLocation = CType(1, Infragistics.Win.UltraWinDock.Location)
        Me.TelnoToDockManager1.DefaultGroupSettings.TabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        Appearance1.BorderColor = System.Drawing.Color.White
        Me.TelnoToDockManager1.DefaultPaneSettings.ActiveCaptionAppearance = Appearance1
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.FontData.Name = "맑은 고딕"
        Me.TelnoToDockManager1.DefaultPaneSettings.Appearance = Appearance2
        Me.TelnoToDockManager1.DefaultPaneSettings.BorderStyleCaption = Infragistics.Win.UIElementBorderStyle.Rounded1
        Appearance3.BorderColor = System.Drawing.Color.White
        Appearance3.BorderColor2 = System.Drawing.Color.White
        Me.TelnoToDockManager1.DefaultPaneSettings.CaptionAppearance = Appearance3
        Appearance4.BorderColor = System.Drawing.Color.White
        Me.TelnoToDockManager1.DefaultPaneSettings.HorizontalCaptionGrabHandleAppearance = Appearance4
        Me.TelnoToDockManager1.DefaultPaneSettings.PaddingBottom = 1
        Me.TelnoToDockManager1.DefaultPaneSettings.PaddingLeft = 1
        Me.TelnoToDockManager1.DefaultPaneSettings.PaddingRight = 1
        Me.TelnoToDockManager1.DefaultPaneSettings.PaddingTop = 1
        Appearance5.BorderColor = System.Drawing.Color.White
        Me.TelnoToDockManager1.DefaultPaneSettings.VerticalCaptionGrabHandleAppearance = Appearance5
        Me.TelnoToDockManager1.HostControl = Me
        Me.TelnoToDockManager1.ImageSizeCaption = New System.Drawing.Size(25, 25)
        Me.TelnoToDockManager1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDockManager1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDockManager1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDockManager1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDockManager1.TelnoToDockLayoutStyle = CType(0, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
        Me.TelnoToDockManager1.TelnoToShowCaption = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDockManager1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDockManager1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDockManager1.SettingsKey = "Form1.TelnoToDockManager1"
        Appearance40.BackColor = System.Drawing.Color.White
        Me.TelnoToDockManager1.SplitterBarAppearance = Appearance40
        Me.TelnoToDockManager1.SplitterBarWidth = 1
        Me.TelnoToDockManager1.UnpinnedTabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        '
        '_Form1UnpinnedTabAreaLeft
        '
        Me._Form1UnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._Form1UnpinnedTabAreaLeft.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Form1UnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._Form1UnpinnedTabAreaLeft.Name = "_Form1UnpinnedTabAreaLeft"
        Me._Form1UnpinnedTabAreaLeft.Owner = Me.TelnoToDockManager1
        Me._Form1UnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 457)
        Me._Form1UnpinnedTabAreaLeft.TabIndex = 4
        '
        '_Form1UnpinnedTabAreaRight
        '
        Me._Form1UnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._Form1UnpinnedTabAreaRight.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Form1UnpinnedTabAreaRight.Location = New System.Drawing.Point(1198, 0)
        Me._Form1UnpinnedTabAreaRight.Name = "_Form1UnpinnedTabAreaRight"
        Me._Form1UnpinnedTabAreaRight.Owner = Me.TelnoToDockManager1
        Me._Form1UnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 457)
        Me._Form1UnpinnedTabAreaRight.TabIndex = 5
        '
        '_Form1UnpinnedTabAreaTop
        '
        Me._Form1UnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._Form1UnpinnedTabAreaTop.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Form1UnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._Form1UnpinnedTabAreaTop.Name = "_Form1UnpinnedTabAreaTop"
        Me._Form1UnpinnedTabAreaTop.Owner = Me.TelnoToDockManager1
        Me._Form1UnpinnedTabAreaTop.Size = New System.Drawing.Size(1198, 0)
        Me._Form1UnpinnedTabAreaTop.TabIndex = 6
        '
        '_Form1UnpinnedTabAreaBottom
        '
        Me._Form1UnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._Form1UnpinnedTabAreaBottom.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Form1UnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 457)
        Me._Form1UnpinnedTabAreaBottom.Name = "_Form1UnpinnedTabAreaBottom"
        Me._Form1UnpinnedTabAreaBottom.Owner = Me.TelnoToDockManager1
        Me._Form1UnpinnedTabAreaBottom.Size = New System.Drawing.Size(1198, 0)
        Me._Form1UnpinnedTabAreaBottom.TabIndex = 7
        '
        'TelnoToMaskedEdit8
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.TelnoToMaskedEdit8.Appearance = Appearance6
        Me.TelnoToMaskedEdit8.EditAs = CType(1, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.TelnoToMaskedEdit8.InputMask = "{LOC}yyyy/mm/dd"
        Me.TelnoToMaskedEdit8.Location = New System.Drawing.Point(1075, 316)
        Me.TelnoToMaskedEdit8.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToMaskedEdit8.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToMaskedEdit8.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit8.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToMaskedEdit8.TelnoToMaskFormat = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_MASKFORMAT.None
        Me.TelnoToMaskedEdit8.TelnoToTextBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TEXTBOXTYPE.Modify
        Me.TelnoToMaskedEdit8.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit8.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit8.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit8.Name = "TelnoToMaskedEdit8"
        Me.TelnoToMaskedEdit8.NonAutoSizeHeight = 21
        Me.TelnoToMaskedEdit8.Size = New System.Drawing.Size(100, 21)
        Me.TelnoToMaskedEdit8.TabIndex = 81
        Me.TelnoToMaskedEdit8.Text = "--"
        '
        'TelnoToMaskedEdit7
        '
        Appearance7.FontData.Name = "맑은 고딕"
        Appearance7.FontData.SizeInPoints = 10.0!
        Appearance7.ForeColor = System.Drawing.Color.Silver
        Appearance7.TextHAlignAsString = "Left"
        Me.TelnoToMaskedEdit7.Appearance = Appearance7
        Me.TelnoToMaskedEdit7.EditAs = CType(1, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.TelnoToMaskedEdit7.InputMask = "{LOC}yyyy/mm/dd"
        Me.TelnoToMaskedEdit7.Location = New System.Drawing.Point(1075, 284)
        Me.TelnoToMaskedEdit7.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToMaskedEdit7.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToMaskedEdit7.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit7.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToMaskedEdit7.TelnoToMaskFormat = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_MASKFORMAT.LogEndDay
        Me.TelnoToMaskedEdit7.TelnoToTextBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TEXTBOXTYPE.Modify
        Me.TelnoToMaskedEdit7.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMaskedEdit7.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit7.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMaskedEdit7.Name = "TelnoToMaskedEdit7"
        Me.TelnoToMaskedEdit7.NonAutoSizeHeight = 21
        Me.TelnoToMaskedEdit7.Size = New System.Drawing.Size(95, 25)
        Me.TelnoToMaskedEdit7.TabIndex = 80
        Me.TelnoToMaskedEdit7.Text = "--"
        '
        'TelnoToOptionSet3
        '
        Appearance8.FontData.Name = "맑은 고딕"
        Appearance8.FontData.SizeInPoints = 9.0!
        Me.TelnoToOptionSet3.Appearance = Appearance8
        Me.TelnoToOptionSet3.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance9.FontData.BoldAsString = "True"
        ValueListItem2.Appearance = Appearance9
        ValueListItem2.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem2.DataValue = "Default Item"
        ValueListItem2.DisplayText = "Default Item"
        Appearance10.FontData.BoldAsString = "False"
        ValueListItem3.Appearance = Appearance10
        ValueListItem3.DataValue = "ValueListItem1"
        Me.TelnoToOptionSet3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem2, ValueListItem3})
        Me.TelnoToOptionSet3.Location = New System.Drawing.Point(745, 156)
        Me.TelnoToOptionSet3.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToOptionSet3.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToOptionSet3.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToOptionSet3.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToOptionSet3.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToOptionSet3.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToOptionSet3.Name = "TelnoToOptionSet3"
        Me.TelnoToOptionSet3.Size = New System.Drawing.Size(258, 32)
        Me.TelnoToOptionSet3.StyleLibraryName = "dd"
        Me.TelnoToOptionSet3.TabIndex = 79
        '
        'TelnoToCheckEditor12
        '
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BorderColor = System.Drawing.Color.White
        Appearance11.FontData.Name = "맑은 고딕"
        Appearance11.FontData.SizeInPoints = 9.0!
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor12.Appearance = Appearance11
        Me.TelnoToCheckEditor12.BackColor = System.Drawing.Color.White
        Me.TelnoToCheckEditor12.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor12.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.TelnoToCheckEditor12.Location = New System.Drawing.Point(762, 284)
        Me.TelnoToCheckEditor12.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor12.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor12.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.RadioBox
        Me.TelnoToCheckEditor12.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor12.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor12.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCheckEditor12.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor12.Name = "TelnoToCheckEditor12"
        Me.TelnoToCheckEditor12.Size = New System.Drawing.Size(120, 20)
        Me.TelnoToCheckEditor12.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor12.TabIndex = 78
        Me.TelnoToCheckEditor12.Text = "TelnoToCheckEditor12"
        Me.TelnoToCheckEditor12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToDateTimeEditor4
        '
        Appearance12.FontData.Name = "맑은 고딕"
        Appearance12.FontData.SizeInPoints = 9.0!
        Appearance12.ForeColor = System.Drawing.Color.Silver
        Me.TelnoToDateTimeEditor4.Appearance = Appearance12
        Me.TelnoToDateTimeEditor4.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TelnoToDateTimeEditor4.Location = New System.Drawing.Point(903, 209)
        Me.TelnoToDateTimeEditor4.MaskInput = "{LOC}yyyy/mm/dd"
        Me.TelnoToDateTimeEditor4.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDateTimeEditor4.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDateTimeEditor4.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor4.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDateTimeEditor4.TelnoToDateFormatType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_DATETYPE.LogEndDay
        Me.TelnoToDateTimeEditor4.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDateTimeEditor4.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor4.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDateTimeEditor4.Name = "TelnoToDateTimeEditor4"
        Me.TelnoToDateTimeEditor4.NullText = "____-__-__"
        Me.TelnoToDateTimeEditor4.Size = New System.Drawing.Size(100, 25)
        Me.TelnoToDateTimeEditor4.TabIndex = 76
        Me.TelnoToDateTimeEditor4.Value = Nothing
        '
        'TelnoToDateTimeEditor3
        '
        Appearance13.FontData.Name = "맑은 고딕"
        Appearance13.FontData.SizeInPoints = 9.0!
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.TelnoToDateTimeEditor3.Appearance = Appearance13
        Me.TelnoToDateTimeEditor3.DateTime = New Date(2015, 9, 2, 0, 0, 0, 0)
        Me.TelnoToDateTimeEditor3.Location = New System.Drawing.Point(797, 209)
        Me.TelnoToDateTimeEditor3.MaskInput = "{LOC}yyyy/mm/dd"
        Me.TelnoToDateTimeEditor3.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDateTimeEditor3.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDateTimeEditor3.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor3.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDateTimeEditor3.TelnoToDateFormatType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_DATETYPE.LogEndDay
        Me.TelnoToDateTimeEditor3.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDateTimeEditor3.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor3.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor3.Name = "TelnoToDateTimeEditor3"
        Me.TelnoToDateTimeEditor3.Size = New System.Drawing.Size(100, 25)
        Me.TelnoToDateTimeEditor3.TabIndex = 75
        Me.TelnoToDateTimeEditor3.Value = New Date(2015, 9, 2, 0, 0, 0, 0)
        '
        'TelnoToButton1
        '
        Me.TelnoToButton1.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.TelnoToButton1.Location = New System.Drawing.Point(631, 93)
        Me.TelnoToButton1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToButton1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToButton1.TelnoToButtonAutoSize = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToButton1.TelnoToButtonType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BUTTONTYPE.SAVE
        Me.TelnoToButton1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToButton1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToButton1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToButton1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToButton1.Name = "TelnoToButton1"
        Me.TelnoToButton1.Size = New System.Drawing.Size(87, 28)
        Me.TelnoToButton1.TabIndex = 74
        Me.TelnoToButton1.Text = "TelnoToButton1"
        Me.TelnoToButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToMaskedEdit6
        '
        Appearance14.FontData.Name = "맑은 고딕"
        Appearance14.FontData.SizeInPoints = 10.0!
        Appearance14.TextHAlignAsString = "Left"
        Me.TelnoToMaskedEdit6.Appearance = Appearance14
        Me.TelnoToMaskedEdit6.EditAs = CType(1, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.TelnoToMaskedEdit6.InputMask = "{LOC}hh:mm:ss"
        Me.TelnoToMaskedEdit6.Location = New System.Drawing.Point(956, 435)
        Me.TelnoToMaskedEdit6.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToMaskedEdit6.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToMaskedEdit6.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit6.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToMaskedEdit6.TelnoToMaskFormat = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_MASKFORMAT.LogEndTime
        Me.TelnoToMaskedEdit6.TelnoToTextBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TEXTBOXTYPE.Modify
        Me.TelnoToMaskedEdit6.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMaskedEdit6.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit6.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit6.Name = "TelnoToMaskedEdit6"
        Me.TelnoToMaskedEdit6.NonAutoSizeHeight = 21
        Me.TelnoToMaskedEdit6.Size = New System.Drawing.Size(70, 25)
        Me.TelnoToMaskedEdit6.TabIndex = 73
        Me.TelnoToMaskedEdit6.Text = "-- :"
        '
        'TelnoToMaskedEdit5
        '
        Appearance15.FontData.Name = "맑은 고딕"
        Appearance15.FontData.SizeInPoints = 10.0!
        Appearance15.ForeColor = System.Drawing.Color.Silver
        Appearance15.TextHAlignAsString = "Left"
        Me.TelnoToMaskedEdit5.Appearance = Appearance15
        Me.TelnoToMaskedEdit5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.TelnoToMaskedEdit5.EditAs = CType(1, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.TelnoToMaskedEdit5.InputMask = "{LOC}hh:mm:ss"
        Me.TelnoToMaskedEdit5.Location = New System.Drawing.Point(956, 311)
        Me.TelnoToMaskedEdit5.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToMaskedEdit5.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToMaskedEdit5.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit5.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToMaskedEdit5.TelnoToMaskFormat = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_MASKFORMAT.LogEndTime
        Me.TelnoToMaskedEdit5.TelnoToTextBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TEXTBOXTYPE.Modify
        Me.TelnoToMaskedEdit5.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMaskedEdit5.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit5.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMaskedEdit5.Name = "TelnoToMaskedEdit5"
        Me.TelnoToMaskedEdit5.NonAutoSizeHeight = 21
        Me.TelnoToMaskedEdit5.NullText = ""
        Me.TelnoToMaskedEdit5.Size = New System.Drawing.Size(70, 25)
        Me.TelnoToMaskedEdit5.TabIndex = 72
        Me.TelnoToMaskedEdit5.Text = "______-_______"
        Me.TelnoToMaskedEdit5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToMaskedEdit4
        '
        Appearance16.FontData.Name = "맑은 고딕"
        Appearance16.FontData.SizeInPoints = 10.0!
        Appearance16.ForeColor = System.Drawing.Color.Silver
        Appearance16.TextHAlignAsString = "Left"
        Me.TelnoToMaskedEdit4.Appearance = Appearance16
        Me.TelnoToMaskedEdit4.EditAs = CType(1, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.TelnoToMaskedEdit4.InputMask = "{LOC}hh:mm"
        Me.TelnoToMaskedEdit4.Location = New System.Drawing.Point(956, 280)
        Me.TelnoToMaskedEdit4.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToMaskedEdit4.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToMaskedEdit4.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit4.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToMaskedEdit4.TelnoToMaskFormat = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_MASKFORMAT.LogStartTime
        Me.TelnoToMaskedEdit4.TelnoToTextBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TEXTBOXTYPE.Modify
        Me.TelnoToMaskedEdit4.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMaskedEdit4.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit4.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMaskedEdit4.Name = "TelnoToMaskedEdit4"
        Me.TelnoToMaskedEdit4.NonAutoSizeHeight = 21
        Me.TelnoToMaskedEdit4.NullText = "__:__"
        Me.TelnoToMaskedEdit4.Size = New System.Drawing.Size(50, 25)
        Me.TelnoToMaskedEdit4.TabIndex = 71
        Me.TelnoToMaskedEdit4.Text = ":"
        '
        'TelnoToMaskedEdit3
        '
        Appearance17.FontData.Name = "맑은 고딕"
        Appearance17.FontData.SizeInPoints = 10.0!
        Appearance17.TextHAlignAsString = "Left"
        Me.TelnoToMaskedEdit3.Appearance = Appearance17
        Me.TelnoToMaskedEdit3.EditAs = CType(1, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.TelnoToMaskedEdit3.InputMask = "{LOC}yyyy/mm/dd hh:mm:ss"
        Me.TelnoToMaskedEdit3.Location = New System.Drawing.Point(956, 404)
        Me.TelnoToMaskedEdit3.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToMaskedEdit3.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToMaskedEdit3.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit3.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToMaskedEdit3.TelnoToMaskFormat = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_MASKFORMAT.LogCreateTime
        Me.TelnoToMaskedEdit3.TelnoToTextBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TEXTBOXTYPE.Modify
        Me.TelnoToMaskedEdit3.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMaskedEdit3.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit3.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit3.Name = "TelnoToMaskedEdit3"
        Me.TelnoToMaskedEdit3.NonAutoSizeHeight = 21
        Me.TelnoToMaskedEdit3.Size = New System.Drawing.Size(140, 25)
        Me.TelnoToMaskedEdit3.TabIndex = 70
        Me.TelnoToMaskedEdit3.Text = "-- :"
        '
        'TelnoToMaskedEdit2
        '
        Appearance18.FontData.Name = "맑은 고딕"
        Appearance18.FontData.SizeInPoints = 10.0!
        Appearance18.ForeColor = System.Drawing.Color.Silver
        Appearance18.TextHAlignAsString = "Left"
        Me.TelnoToMaskedEdit2.Appearance = Appearance18
        Me.TelnoToMaskedEdit2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.TelnoToMaskedEdit2.EditAs = CType(1, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.TelnoToMaskedEdit2.InputMask = "{LOC}yyyy/mm/dd"
        Me.TelnoToMaskedEdit2.Location = New System.Drawing.Point(956, 342)
        Me.TelnoToMaskedEdit2.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToMaskedEdit2.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToMaskedEdit2.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit2.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToMaskedEdit2.TelnoToMaskFormat = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_MASKFORMAT.LogEndDay
        Me.TelnoToMaskedEdit2.TelnoToTextBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TEXTBOXTYPE.Modify
        Me.TelnoToMaskedEdit2.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMaskedEdit2.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit2.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMaskedEdit2.Name = "TelnoToMaskedEdit2"
        Me.TelnoToMaskedEdit2.NonAutoSizeHeight = 21
        Me.TelnoToMaskedEdit2.Size = New System.Drawing.Size(95, 25)
        Me.TelnoToMaskedEdit2.TabIndex = 69
        Me.TelnoToMaskedEdit2.Text = "-- :"
        Me.TelnoToMaskedEdit2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToMaskedEdit1
        '
        Appearance19.FontData.Name = "맑은 고딕"
        Appearance19.FontData.SizeInPoints = 10.0!
        Appearance19.TextHAlignAsString = "Left"
        Me.TelnoToMaskedEdit1.Appearance = Appearance19
        Me.TelnoToMaskedEdit1.EditAs = CType(1, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.TelnoToMaskedEdit1.InputMask = "{LOC}yyyy/mm/dd hh:mm"
        Me.TelnoToMaskedEdit1.Location = New System.Drawing.Point(956, 373)
        Me.TelnoToMaskedEdit1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToMaskedEdit1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToMaskedEdit1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToMaskedEdit1.TelnoToMaskFormat = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_MASKFORMAT.LogCreateDay
        Me.TelnoToMaskedEdit1.TelnoToTextBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TEXTBOXTYPE.Modify
        Me.TelnoToMaskedEdit1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMaskedEdit1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit1.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMaskedEdit1.Name = "TelnoToMaskedEdit1"
        Me.TelnoToMaskedEdit1.NonAutoSizeHeight = 21
        Me.TelnoToMaskedEdit1.Size = New System.Drawing.Size(130, 25)
        Me.TelnoToMaskedEdit1.TabIndex = 68
        Me.TelnoToMaskedEdit1.Text = "-- :"
        '
        'TelnoToDayView1
        '
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TelnoToDayView1.Appearance = Appearance20
        Me.TelnoToDayView1.CalendarInfo = Me.TelnoToCalendarInfo1
        Me.TelnoToDayView1.CalendarLook = Me.TelnoToCalendarLook1
        Me.TelnoToDayView1.Location = New System.Drawing.Point(353, 209)
        Me.TelnoToDayView1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDayView1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDayView1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDayView1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDayView1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDayView1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDayView1.Name = "TelnoToDayView1"
        Appearance26.BackColor = System.Drawing.Color.White
        Me.TelnoToDayView1.NonWorkingHourTimeSlotAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TelnoToDayView1.SelectedTimeSlotAppearance = Appearance27
        Me.TelnoToDayView1.Size = New System.Drawing.Size(343, 226)
        Me.TelnoToDayView1.TabIndex = 66
        Me.TelnoToDayView1.Text = "TelnoToDayView1"
        Appearance28.BackColor = System.Drawing.Color.White
        Me.TelnoToDayView1.WorkingHourTimeSlotAppearance = Appearance28
        '
        'TelnoToCalendarInfo1
        '
        Me.TelnoToCalendarInfo1.AllowAllDayEvents = False
        Me.TelnoToCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.TelnoToCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        Me.TelnoToCalendarInfo1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCalendarInfo1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCalendarInfo1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCalendarInfo1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCalendarInfo1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCalendarInfo1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        '
        'TelnoToCalendarLook1
        '
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.White
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.TelnoToCalendarLook1.DayAppearance = Appearance21
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.Name = "맑은 고딕"
        Appearance22.FontData.SizeInPoints = 10.0!
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.TelnoToCalendarLook1.DayHeaderAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.TelnoToCalendarLook1.DayOfWeekHeaderAppearance = Appearance23
        Appearance24.ForeColor = System.Drawing.Color.Red
        DayOfWeekLook1.Appearance = Appearance24
        Me.TelnoToCalendarLook1.DaysOfWeekLook.Add(DayOfWeekLook1)
        Me.TelnoToCalendarLook1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCalendarLook1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCalendarLook1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCalendarLook1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCalendarLook1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCalendarLook1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Appearance25.BackColor = System.Drawing.Color.Silver
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.TelnoToCalendarLook1.TodayHeaderAppearance = Appearance25
        '
        'TelnoToMonthViewSingle1
        '
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.Name = "맑은 고딕"
        Appearance29.FontData.SizeInPoints = 9.0!
        Me.TelnoToMonthViewSingle1.Appearance = Appearance29
        Me.TelnoToMonthViewSingle1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TelnoToMonthViewSingle1.CalendarLook = Me.TelnoToCalendarLook1
        Me.TelnoToMonthViewSingle1.DayOfWeekHeaderDisplayStyle = CType(2, Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum)
        Me.TelnoToMonthViewSingle1.Location = New System.Drawing.Point(12, 206)
        Me.TelnoToMonthViewSingle1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToMonthViewSingle1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToMonthViewSingle1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToMonthViewSingle1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToMonthViewSingle1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMonthViewSingle1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToMonthViewSingle1.Name = "TelnoToMonthViewSingle1"
        Me.TelnoToMonthViewSingle1.Size = New System.Drawing.Size(322, 229)
        Me.TelnoToMonthViewSingle1.TabIndex = 65
        Me.TelnoToMonthViewSingle1.WeekendDisplayStyle = CType(1, Infragistics.Win.UltraWinSchedule.WeekendDisplayStyleEnum)
        '
        'TelnoToOptionSet1
        '
        Appearance30.FontData.Name = "맑은 고딕"
        Appearance30.FontData.SizeInPoints = 9.0!
        Me.TelnoToOptionSet1.Appearance = Appearance30
        Me.TelnoToOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem13.DataValue = "Default Item"
        ValueListItem13.DisplayText = "Default Item"
        ValueListItem14.DataValue = "ValueListItem1"
        ValueListItem15.DataValue = "ValueListItem2"
        ValueListItem16.DataValue = "ValueListItem3"
        ValueListItem17.DataValue = "ValueListItem4"
        ValueListItem4.DataValue = "ValueListItem5"
        Me.TelnoToOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem4})
        Me.TelnoToOptionSet1.Location = New System.Drawing.Point(78, 63)
        Me.TelnoToOptionSet1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToOptionSet1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToOptionSet1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToOptionSet1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToOptionSet1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToOptionSet1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToOptionSet1.Name = "TelnoToOptionSet1"
        Me.TelnoToOptionSet1.Size = New System.Drawing.Size(125, 119)
        Me.TelnoToOptionSet1.TabIndex = 64
        '
        'TelnoToCheckEditor11
        '
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.FontData.BoldAsString = "False"
        Appearance31.FontData.Name = "맑은 고딕"
        Appearance31.FontData.SizeInPoints = 9.0!
        Appearance31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Appearance31.TextHAlignAsString = "Center"
        Appearance31.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor11.Appearance = Appearance31
        Me.TelnoToCheckEditor11.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TelnoToCheckEditor11.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor11.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.TelnoToCheckEditor11.CheckedAppearance = Appearance32
        Me.TelnoToCheckEditor11.Location = New System.Drawing.Point(315, 155)
        Me.TelnoToCheckEditor11.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor11.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor11.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.BUTTON
        Me.TelnoToCheckEditor11.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor11.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor11.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCheckEditor11.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor11.Name = "TelnoToCheckEditor11"
        Me.TelnoToCheckEditor11.Size = New System.Drawing.Size(120, 20)
        Me.TelnoToCheckEditor11.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor11.StyleLibraryName = "None"
        Me.TelnoToCheckEditor11.TabIndex = 56
        Me.TelnoToCheckEditor11.Text = "TelnoToCheckEditor11"
        Me.TelnoToCheckEditor11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToCheckEditor9
        '
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.FontData.Name = "맑은 고딕"
        Appearance33.FontData.SizeInPoints = 9.0!
        Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance33.TextHAlignAsString = "Center"
        Appearance33.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor9.Appearance = Appearance33
        Me.TelnoToCheckEditor9.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TelnoToCheckEditor9.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor9.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.TelnoToCheckEditor9.Checked = True
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.TelnoToCheckEditor9.CheckedAppearance = Appearance34
        Me.TelnoToCheckEditor9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TelnoToCheckEditor9.Location = New System.Drawing.Point(316, 129)
        Me.TelnoToCheckEditor9.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor9.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor9.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.BUTTON
        Me.TelnoToCheckEditor9.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor9.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor9.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCheckEditor9.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor9.Name = "TelnoToCheckEditor9"
        Me.TelnoToCheckEditor9.Size = New System.Drawing.Size(120, 20)
        Me.TelnoToCheckEditor9.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor9.StyleLibraryName = "None"
        Me.TelnoToCheckEditor9.TabIndex = 55
        Me.TelnoToCheckEditor9.Text = "TelnoToCheckEditor9"
        Me.TelnoToCheckEditor9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToCheckEditor8
        '
        Appearance35.BackColor = System.Drawing.Color.White
        Appearance35.BackColor2 = System.Drawing.Color.White
        Appearance35.BorderColor = System.Drawing.Color.White
        Appearance35.FontData.Name = "맑은 고딕"
        Appearance35.FontData.SizeInPoints = 9.0!
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Appearance35.TextHAlignAsString = "Left"
        Appearance35.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor8.Appearance = Appearance35
        Me.TelnoToCheckEditor8.BackColor = System.Drawing.Color.White
        Me.TelnoToCheckEditor8.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor8.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.TelnoToCheckEditor8.Location = New System.Drawing.Point(316, 102)
        Me.TelnoToCheckEditor8.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor8.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor8.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.RadioBox
        Me.TelnoToCheckEditor8.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor8.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor8.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCheckEditor8.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor8.Name = "TelnoToCheckEditor8"
        Me.TelnoToCheckEditor8.Size = New System.Drawing.Size(120, 20)
        Me.TelnoToCheckEditor8.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor8.StyleLibraryName = "None"
        Me.TelnoToCheckEditor8.TabIndex = 54
        Me.TelnoToCheckEditor8.Text = "TelnoToCheckEditor8"
        Me.TelnoToCheckEditor8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToCheckEditor10
        '
        Appearance36.BackColor = System.Drawing.Color.White
        Appearance36.BackColor2 = System.Drawing.Color.White
        Appearance36.BorderColor = System.Drawing.Color.White
        Appearance36.FontData.Name = "맑은 고딕"
        Appearance36.FontData.SizeInPoints = 9.0!
        Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor10.Appearance = Appearance36
        Me.TelnoToCheckEditor10.BackColor = System.Drawing.Color.White
        Me.TelnoToCheckEditor10.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor10.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.TelnoToCheckEditor10.Checked = True
        Me.TelnoToCheckEditor10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TelnoToCheckEditor10.Location = New System.Drawing.Point(315, 76)
        Me.TelnoToCheckEditor10.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor10.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor10.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.RadioBox
        Me.TelnoToCheckEditor10.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor10.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor10.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCheckEditor10.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor10.Name = "TelnoToCheckEditor10"
        Me.TelnoToCheckEditor10.Size = New System.Drawing.Size(120, 20)
        Me.TelnoToCheckEditor10.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor10.StyleLibraryName = "None"
        Me.TelnoToCheckEditor10.TabIndex = 48
        Me.TelnoToCheckEditor10.Text = "TelnoToCheckEditor10"
        Me.TelnoToCheckEditor10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToStatusBar1
        '
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance37.FontData.Name = "맑은 고딕"
        Appearance37.FontData.SizeInPoints = 9.0!
        Me.TelnoToStatusBar1.Appearance = Appearance37
        Me.TelnoToStatusBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TelnoToStatusBar1.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.TelnoToStatusBar1.Location = New System.Drawing.Point(0, 457)
        Me.TelnoToStatusBar1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToStatusBar1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToStatusBar1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToStatusBar1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToStatusBar1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToStatusBar1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToStatusBar1.Name = "TelnoToStatusBar1"
        UltraStatusPanel1.Key = "TelnoToUser"
        UltraStatusPanel1.SizingMode = CType(2, Infragistics.Win.UltraWinStatusBar.PanelSizingMode)
        UltraStatusPanel1.Text = "TelnoToUser"
        UltraStatusPanel1.Width = 150
        UltraStatusPanel2.Key = "TelnoToWorkDate"
        UltraStatusPanel2.SizingMode = CType(2, Infragistics.Win.UltraWinStatusBar.PanelSizingMode)
        UltraStatusPanel2.Text = "TelnoToWorkDate"
        UltraStatusPanel2.Width = 120
        UltraStatusPanel3.Key = "TelnoToProgress"
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Appearance38.BackColor2 = System.Drawing.Color.Transparent
        Appearance38.ImageBackground = CType(resources.GetObject("Appearance38.ImageBackground"), System.Drawing.Image)
        UltraStatusPanel3.ProgressBarInfo.Appearance = Appearance38
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Appearance39.BackColor2 = System.Drawing.Color.Transparent
        Appearance39.ImageBackground = CType(resources.GetObject("Appearance39.ImageBackground"), System.Drawing.Image)
        UltraStatusPanel3.ProgressBarInfo.FillAppearance = Appearance39
        UltraStatusPanel3.ProgressBarInfo.ShowLabel = False
        UltraStatusPanel3.ProgressBarInfo.Style = CType(0, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        UltraStatusPanel3.SizingMode = CType(2, Infragistics.Win.UltraWinStatusBar.PanelSizingMode)
        UltraStatusPanel3.Style = CType(9, Infragistics.Win.UltraWinStatusBar.PanelStyle)
        UltraStatusPanel3.Width = 150
        UltraStatusPanel4.Key = "TelnoToMessage"
        UltraStatusPanel4.SizingMode = CType(3, Infragistics.Win.UltraWinStatusBar.PanelSizingMode)
        UltraStatusPanel4.Text = "TelnoToMessage"
        Me.TelnoToStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3, UltraStatusPanel4})
        Me.TelnoToStatusBar1.Size = New System.Drawing.Size(1198, 28)
        Me.TelnoToStatusBar1.TabIndex = 59
        Me.TelnoToStatusBar1.Text = "TelnoToStatusBar1"
        Me.TelnoToStatusBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToTree1
        '
        Appearance41.FontData.Name = "맑은 고딕"
        Appearance41.FontData.SizeInPoints = 9.0!
        Me.TelnoToTree1.Appearance = Appearance41
        Me.TelnoToTree1.Location = New System.Drawing.Point(174, 378)
        Me.TelnoToTree1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToTree1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToTree1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToTree1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToTree1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToTree1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToTree1.Name = "TelnoToTree1"
        Me.TelnoToTree1.Size = New System.Drawing.Size(121, 97)
        Me.TelnoToTree1.TabIndex = 11
        '
        'TelnoToDateTimeEditor2
        '
        Appearance42.ForeColor = System.Drawing.Color.Black
        Me.TelnoToDateTimeEditor2.Appearance = Appearance42
        Me.TelnoToDateTimeEditor2.DateTime = New Date(2015, 7, 16, 0, 0, 0, 0)
        Me.TelnoToDateTimeEditor2.Location = New System.Drawing.Point(34, 358)
        Me.TelnoToDateTimeEditor2.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDateTimeEditor2.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDateTimeEditor2.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor2.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDateTimeEditor2.TelnoToDateFormatType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_DATETYPE.LogCreateDay
        Me.TelnoToDateTimeEditor2.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor2.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor2.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor2.Name = "TelnoToDateTimeEditor2"
        Me.TelnoToDateTimeEditor2.Size = New System.Drawing.Size(144, 21)
        Me.TelnoToDateTimeEditor2.TabIndex = 9
        Me.TelnoToDateTimeEditor2.Value = New Date(2015, 7, 16, 0, 0, 0, 0)
        '
        'TelnoToCheckEditor7
        '
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.BorderColor = System.Drawing.Color.White
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.FontData.Name = "맑은 고딕"
        Appearance43.FontData.SizeInPoints = 9.0!
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        Appearance43.TextHAlignAsString = "Left"
        Appearance43.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor7.Appearance = Appearance43
        Me.TelnoToCheckEditor7.BackColor = System.Drawing.Color.White
        Me.TelnoToCheckEditor7.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor7.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.TelnoToCheckEditor7.Location = New System.Drawing.Point(34, 174)
        Me.TelnoToCheckEditor7.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor7.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor7.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.CheckBox
        Me.TelnoToCheckEditor7.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor7.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor7.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCheckEditor7.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor7.Name = "TelnoToCheckEditor7"
        Me.TelnoToCheckEditor7.Size = New System.Drawing.Size(120, 20)
        Me.TelnoToCheckEditor7.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor7.StyleLibraryName = "None"
        Me.TelnoToCheckEditor7.TabIndex = 8
        Me.TelnoToCheckEditor7.Text = "TelnoToCheckEditor7"
        Me.TelnoToCheckEditor7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToDateTimeEditor1
        '
        Appearance44.FontData.Name = "맑은 고딕"
        Appearance44.FontData.SizeInPoints = 9.0!
        Appearance44.ForeColor = System.Drawing.Color.Silver
        Me.TelnoToDateTimeEditor1.Appearance = Appearance44
        Me.TelnoToDateTimeEditor1.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TelnoToDateTimeEditor1.Location = New System.Drawing.Point(117, 169)
        Me.TelnoToDateTimeEditor1.MaskInput = "{LOC}yyyy/mm/dd hh:mm"
        Me.TelnoToDateTimeEditor1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDateTimeEditor1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDateTimeEditor1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDateTimeEditor1.TelnoToDateFormatType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_DATETYPE.LogCreateTime
        Me.TelnoToDateTimeEditor1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDateTimeEditor1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor1.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDateTimeEditor1.Name = "TelnoToDateTimeEditor1"
        Me.TelnoToDateTimeEditor1.NullText = "____-__-__ __:__"
        Me.TelnoToDateTimeEditor1.Size = New System.Drawing.Size(135, 25)
        Me.TelnoToDateTimeEditor1.TabIndex = 7
        Me.TelnoToDateTimeEditor1.Value = Nothing
        '
        'TelnoToDateTimeEditor10
        '
        Appearance45.FontData.Name = "맑은 고딕"
        Appearance45.FontData.SizeInPoints = 9.0!
        Appearance45.ForeColor = System.Drawing.Color.Silver
        Me.TelnoToDateTimeEditor10.Appearance = Appearance45
        Me.TelnoToDateTimeEditor10.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TelnoToDateTimeEditor10.FormatString = "yyyy년 MM월 dd일 dddd"
        Me.TelnoToDateTimeEditor10.Location = New System.Drawing.Point(34, 314)
        Me.TelnoToDateTimeEditor10.MaskInput = "{LOC}yyyy/mm/dd"
        Me.TelnoToDateTimeEditor10.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDateTimeEditor10.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDateTimeEditor10.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor10.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDateTimeEditor10.TelnoToDateFormatType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_DATETYPE.LogCreateDay
        Me.TelnoToDateTimeEditor10.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDateTimeEditor10.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor10.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDateTimeEditor10.Name = "TelnoToDateTimeEditor10"
        Me.TelnoToDateTimeEditor10.NullText = "____-__-__"
        Me.TelnoToDateTimeEditor10.Size = New System.Drawing.Size(100, 25)
        Me.TelnoToDateTimeEditor10.TabIndex = 6
        Me.TelnoToDateTimeEditor10.Value = Nothing
        '
        'TelnoToDateTimeEditor9
        '
        Appearance46.FontData.Name = "맑은 고딕"
        Appearance46.FontData.SizeInPoints = 9.0!
        Appearance46.ForeColor = System.Drawing.Color.Black
        Me.TelnoToDateTimeEditor9.Appearance = Appearance46
        Me.TelnoToDateTimeEditor9.DateTime = New Date(2015, 7, 16, 0, 0, 0, 0)
        Me.TelnoToDateTimeEditor9.Location = New System.Drawing.Point(34, 282)
        Me.TelnoToDateTimeEditor9.MaskInput = "{LOC}yyyy/mm/dd hh:mm"
        Me.TelnoToDateTimeEditor9.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDateTimeEditor9.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDateTimeEditor9.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor9.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDateTimeEditor9.TelnoToDateFormatType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_DATETYPE.LogCreateTime
        Me.TelnoToDateTimeEditor9.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDateTimeEditor9.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor9.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.None
        Me.TelnoToDateTimeEditor9.Name = "TelnoToDateTimeEditor9"
        Me.TelnoToDateTimeEditor9.Nullable = False
        Me.TelnoToDateTimeEditor9.NullText = "____-__-__"
        Me.TelnoToDateTimeEditor9.Size = New System.Drawing.Size(135, 25)
        Me.TelnoToDateTimeEditor9.TabIndex = 5
        Me.TelnoToDateTimeEditor9.Value = New Date(2015, 7, 16, 0, 0, 0, 0)
        '
        'TelnoToDateTimeEditor5
        '
        Appearance47.ForeColor = System.Drawing.Color.Black
        Me.TelnoToDateTimeEditor5.Appearance = Appearance47
        Me.TelnoToDateTimeEditor5.DateTime = New Date(2015, 7, 16, 0, 0, 0, 0)
        Me.TelnoToDateTimeEditor5.Location = New System.Drawing.Point(34, 250)
        Me.TelnoToDateTimeEditor5.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDateTimeEditor5.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDateTimeEditor5.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor5.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDateTimeEditor5.TelnoToDateFormatType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_DATETYPE.LogCreateDay
        Me.TelnoToDateTimeEditor5.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor5.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor5.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.None
        Me.TelnoToDateTimeEditor5.Name = "TelnoToDateTimeEditor5"
        Me.TelnoToDateTimeEditor5.Nullable = False
        Me.TelnoToDateTimeEditor5.NullText = "____-__-__"
        Me.TelnoToDateTimeEditor5.Size = New System.Drawing.Size(144, 21)
        Me.TelnoToDateTimeEditor5.TabIndex = 4
        Me.TelnoToDateTimeEditor5.Value = New Date(2015, 7, 16, 0, 0, 0, 0)
        '
        'TelnoToCheckEditor2
        '
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Appearance48.FontData.BoldAsString = "False"
        Appearance48.FontData.Name = "맑은 고딕"
        Appearance48.FontData.SizeInPoints = 9.0!
        Appearance48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Appearance48.TextHAlignAsString = "Center"
        Appearance48.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor2.Appearance = Appearance48
        Me.TelnoToCheckEditor2.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TelnoToCheckEditor2.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor2.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.TelnoToCheckEditor2.CheckedAppearance = Appearance49
        Me.TelnoToCheckEditor2.Location = New System.Drawing.Point(23, 39)
        Me.TelnoToCheckEditor2.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor2.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor2.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.BUTTON
        Me.TelnoToCheckEditor2.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor2.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor2.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCheckEditor2.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor2.Name = "TelnoToCheckEditor2"
        Me.TelnoToCheckEditor2.Size = New System.Drawing.Size(120, 20)
        Me.TelnoToCheckEditor2.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor2.StyleLibraryName = "None"
        Me.TelnoToCheckEditor2.TabIndex = 2
        Me.TelnoToCheckEditor2.Text = "TelnoToCheckEditor2"
        Me.TelnoToCheckEditor2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToListView1
        '
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Me.TelnoToListView1.Appearance = Appearance50
        Me.TelnoToListView1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.TelnoToListView1.Location = New System.Drawing.Point(4, 97)
        Me.TelnoToListView1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToListView1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToListView1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToListView1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToListView1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToListView1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToListView1.Name = "TelnoToListView1"
        Me.TelnoToListView1.Size = New System.Drawing.Size(121, 97)
        Me.TelnoToListView1.TabIndex = 0
        Me.TelnoToListView1.Text = "TelnoToListView1"
        Me.TelnoToListView1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToCheckEditor1
        '
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance51.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Appearance51.FontData.BoldAsString = "False"
        Appearance51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance51.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        Appearance51.TextHAlignAsString = "Center"
        Appearance51.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor1.Appearance = Appearance51
        Me.TelnoToCheckEditor1.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TelnoToCheckEditor1.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor1.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Me.TelnoToCheckEditor1.CheckedAppearance = Appearance52
        Me.TelnoToCheckEditor1.Location = New System.Drawing.Point(23, 66)
        Me.TelnoToCheckEditor1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor1.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.BUTTON
        Me.TelnoToCheckEditor1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor1.Name = "TelnoToCheckEditor1"
        Me.TelnoToCheckEditor1.Size = New System.Drawing.Size(120, 20)
        Me.TelnoToCheckEditor1.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor1.StyleLibraryName = "None"
        Me.TelnoToCheckEditor1.TabIndex = 1
        Me.TelnoToCheckEditor1.Text = "TelnoToCheckEditor1"
        Me.TelnoToCheckEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToDateTimeEditor8
        '
        Appearance53.FontData.Name = "맑은 고딕"
        Appearance53.FontData.SizeInPoints = 9.0!
        Appearance53.ForeColor = System.Drawing.Color.Black
        Me.TelnoToDateTimeEditor8.Appearance = Appearance53
        Me.TelnoToDateTimeEditor8.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TelnoToDateTimeEditor8.Location = New System.Drawing.Point(4, 90)
        Me.TelnoToDateTimeEditor8.MaskInput = ""
        Me.TelnoToDateTimeEditor8.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDateTimeEditor8.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDateTimeEditor8.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor8.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDateTimeEditor8.TelnoToDateFormatType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_DATETYPE.LogCreateDay
        Me.TelnoToDateTimeEditor8.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDateTimeEditor8.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor8.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor8.Name = "TelnoToDateTimeEditor8"
        Me.TelnoToDateTimeEditor8.NullText = "____-__-__"
        Me.TelnoToDateTimeEditor8.Size = New System.Drawing.Size(122, 25)
        Me.TelnoToDateTimeEditor8.TabIndex = 10
        Me.TelnoToDateTimeEditor8.Value = Nothing
        '
        'TelnoToDateTimeEditor7
        '
        Appearance54.FontData.Name = "맑은 고딕"
        Appearance54.FontData.SizeInPoints = 9.0!
        Appearance54.ForeColor = System.Drawing.Color.Black
        Me.TelnoToDateTimeEditor7.Appearance = Appearance54
        Me.TelnoToDateTimeEditor7.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TelnoToDateTimeEditor7.Location = New System.Drawing.Point(132, 90)
        Me.TelnoToDateTimeEditor7.MaskInput = ""
        Me.TelnoToDateTimeEditor7.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDateTimeEditor7.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDateTimeEditor7.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor7.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDateTimeEditor7.TelnoToDateFormatType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_DATETYPE.LogCreateDay
        Me.TelnoToDateTimeEditor7.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDateTimeEditor7.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor7.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor7.Name = "TelnoToDateTimeEditor7"
        Me.TelnoToDateTimeEditor7.NullText = "____-__-__"
        Me.TelnoToDateTimeEditor7.Size = New System.Drawing.Size(122, 25)
        Me.TelnoToDateTimeEditor7.TabIndex = 9
        Me.TelnoToDateTimeEditor7.Value = Nothing
        '
        'TelnoToDateTimeEditor6
        '
        Appearance55.FontData.Name = "맑은 고딕"
        Appearance55.FontData.SizeInPoints = 9.0!
        Appearance55.ForeColor = System.Drawing.Color.Black
        Me.TelnoToDateTimeEditor6.Appearance = Appearance55
        Me.TelnoToDateTimeEditor6.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TelnoToDateTimeEditor6.Location = New System.Drawing.Point(132, 59)
        Me.TelnoToDateTimeEditor6.MaskInput = ""
        Me.TelnoToDateTimeEditor6.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToDateTimeEditor6.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToDateTimeEditor6.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor6.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToDateTimeEditor6.TelnoToDateFormatType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_DATETYPE.LogCreateDay
        Me.TelnoToDateTimeEditor6.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToDateTimeEditor6.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor6.TelnoToUseNullType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToDateTimeEditor6.Name = "TelnoToDateTimeEditor6"
        Me.TelnoToDateTimeEditor6.NullText = "____-__-__"
        Me.TelnoToDateTimeEditor6.Size = New System.Drawing.Size(122, 25)
        Me.TelnoToDateTimeEditor6.TabIndex = 8
        Me.TelnoToDateTimeEditor6.Value = Nothing
        '
        'TelnoToCheckEditor6
        '
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance56.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Appearance56.FontData.BoldAsString = "False"
        Appearance56.FontData.Name = "맑은 고딕"
        Appearance56.FontData.SizeInPoints = 9.0!
        Appearance56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance56.Image = CType(resources.GetObject("Appearance56.Image"), Object)
        Appearance56.TextHAlignAsString = "Center"
        Appearance56.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor6.Appearance = Appearance56
        Me.TelnoToCheckEditor6.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TelnoToCheckEditor6.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor6.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance57.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.TelnoToCheckEditor6.CheckedAppearance = Appearance57
        Me.TelnoToCheckEditor6.Location = New System.Drawing.Point(236, 185)
        Me.TelnoToCheckEditor6.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor6.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor6.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.BUTTON
        Me.TelnoToCheckEditor6.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor6.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor6.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCheckEditor6.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor6.Name = "TelnoToCheckEditor6"
        Me.TelnoToCheckEditor6.Size = New System.Drawing.Size(145, 20)
        Me.TelnoToCheckEditor6.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor6.TabIndex = 4
        Me.TelnoToCheckEditor6.Text = "TelnoToCheckEditor6"
        Me.TelnoToCheckEditor6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToCheckEditor5
        '
        Appearance58.BackColor = System.Drawing.Color.White
        Appearance58.BorderColor = System.Drawing.Color.White
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.FontData.Name = "맑은 고딕"
        Appearance58.FontData.SizeInPoints = 9.0!
        Appearance58.Image = CType(resources.GetObject("Appearance58.Image"), Object)
        Appearance58.TextHAlignAsString = "Left"
        Appearance58.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor5.Appearance = Appearance58
        Me.TelnoToCheckEditor5.BackColor = System.Drawing.Color.White
        Me.TelnoToCheckEditor5.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor5.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.TelnoToCheckEditor5.Location = New System.Drawing.Point(197, 150)
        Me.TelnoToCheckEditor5.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor5.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor5.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.CheckBox
        Me.TelnoToCheckEditor5.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor5.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor5.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCheckEditor5.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor5.Name = "TelnoToCheckEditor5"
        Me.TelnoToCheckEditor5.Size = New System.Drawing.Size(136, 20)
        Me.TelnoToCheckEditor5.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor5.TabIndex = 3
        Me.TelnoToCheckEditor5.Text = "TelnoToCheckEditor5"
        Me.TelnoToCheckEditor5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToCheckEditor4
        '
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance59.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Appearance59.FontData.BoldAsString = "False"
        Appearance59.FontData.Name = "맑은 고딕"
        Appearance59.FontData.SizeInPoints = 9.0!
        Appearance59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance59.Image = CType(resources.GetObject("Appearance59.Image"), Object)
        Appearance59.TextHAlignAsString = "Center"
        Appearance59.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor4.Appearance = Appearance59
        Me.TelnoToCheckEditor4.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TelnoToCheckEditor4.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor4.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance60.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.TelnoToCheckEditor4.CheckedAppearance = Appearance60
        Me.TelnoToCheckEditor4.Location = New System.Drawing.Point(32, 176)
        Me.TelnoToCheckEditor4.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor4.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor4.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.BUTTON
        Me.TelnoToCheckEditor4.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor4.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor4.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCheckEditor4.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor4.Name = "TelnoToCheckEditor4"
        Me.TelnoToCheckEditor4.Size = New System.Drawing.Size(181, 29)
        Me.TelnoToCheckEditor4.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor4.TabIndex = 2
        Me.TelnoToCheckEditor4.Text = "TelnoToCheckEditor4"
        Me.TelnoToCheckEditor4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToCheckEditor3
        '
        Appearance61.BackColor = System.Drawing.Color.White
        Appearance61.BorderColor = System.Drawing.Color.White
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.FontData.Name = "맑은 고딕"
        Appearance61.FontData.SizeInPoints = 9.0!
        Appearance61.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        Appearance61.TextHAlignAsString = "Left"
        Appearance61.TextVAlignAsString = "Middle"
        Me.TelnoToCheckEditor3.Appearance = Appearance61
        Me.TelnoToCheckEditor3.BackColor = System.Drawing.Color.White
        Me.TelnoToCheckEditor3.BackColorInternal = System.Drawing.Color.White
        Me.TelnoToCheckEditor3.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.TelnoToCheckEditor3.Location = New System.Drawing.Point(32, 150)
        Me.TelnoToCheckEditor3.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToCheckEditor3.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToCheckEditor3.TelnoToCheckBoxType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_CHECKTYPE.CheckBox
        Me.TelnoToCheckEditor3.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor3.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToCheckEditor3.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToCheckEditor3.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToCheckEditor3.Name = "TelnoToCheckEditor3"
        Me.TelnoToCheckEditor3.Size = New System.Drawing.Size(158, 20)
        Me.TelnoToCheckEditor3.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.TelnoToCheckEditor3.TabIndex = 1
        Me.TelnoToCheckEditor3.Text = "TelnoToCheckEditor3"
        Me.TelnoToCheckEditor3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TelnoToToolTipManager1
        '
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(244, Byte), Integer))
        Appearance62.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(234, Byte), Integer))
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(234, Byte), Integer))
        Appearance62.FontData.Name = "맑은 고딕"
        Appearance62.FontData.SizeInPoints = 9.0!
        Me.TelnoToToolTipManager1.Appearance = Appearance62
        Me.TelnoToToolTipManager1.ContainingControl = Me
        Me.TelnoToToolTipManager1.DisplayStyle = CType(2, Infragistics.Win.ToolTipDisplayStyle)
        Me.TelnoToToolTipManager1.TelnoToBindDTL = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDDETAIL.NONE
        Me.TelnoToToolTipManager1.TelnoToBindMaster = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_BINDMASTER.NONE
        Me.TelnoToToolTipManager1.TelnoToDataProtect = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.False
        Me.TelnoToToolTipManager1.TelnoToDataType = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_PROTECTDATA.NONE
        Me.TelnoToToolTipManager1.TelnoToUseFontStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        Me.TelnoToToolTipManager1.TelnoToUseTelnoToStyle = TelnoTo.Framework.UIControls.PropertyListBAS.ENUM_TRUEFALSE.True
        '
        'Form1
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1198, 485)
        Me.Controls.Add(Me._Form1AutoHideControl)
        Me.Controls.Add(Me.TelnoToMaskedEdit8)
        Me.Controls.Add(Me.TelnoToMaskedEdit7)
        Me.Controls.Add(Me.TelnoToOptionSet3)
        Me.Controls.Add(Me.TelnoToCheckEditor12)
        Me.Controls.Add(Me.TelnoToDateTimeEditor4)
        Me.Controls.Add(Me.TelnoToDateTimeEditor3)
        Me.Controls.Add(Me.TelnoToButton1)
        Me.Controls.Add(Me.TelnoToMaskedEdit6)
        Me.Controls.Add(Me.TelnoToMaskedEdit5)
        Me.Controls.Add(Me.TelnoToMaskedEdit4)
        Me.Controls.Add(Me.TelnoToMaskedEdit3)
        Me.Controls.Add(Me.TelnoToMaskedEdit2)
        Me.Controls.Add(Me.TelnoToMaskedEdit1)
        Me.Controls.Add(Me.TelnoToDayView1)
        Me.Controls.Add(Me.TelnoToMonthViewSingle1)
        Me.Controls.Add(Me.TelnoToOptionSet1)
        Me.Controls.Add(Me.TelnoToCheckEditor11)
        Me.Controls.Add(Me.TelnoToCheckEditor9)
        Me.Controls.Add(Me.TelnoToCheckEditor8)
        Me.Controls.Add(Me.TelnoToCheckEditor10)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaTop)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaBottom)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaLeft)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaRight)
        Me.Controls.Add(Me.TelnoToStatusBar1)
        Me.Name = "Form1"
        CType(Me.TelnoToDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToOptionSet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToDateTimeEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToDateTimeEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToDayView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToMonthViewSingle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToDateTimeEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToDateTimeEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToDateTimeEditor10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToDateTimeEditor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToDateTimeEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToListView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToDateTimeEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToDateTimeEditor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToDateTimeEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelnoToCheckEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
