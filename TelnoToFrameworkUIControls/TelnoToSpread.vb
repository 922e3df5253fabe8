' Extends the FarPoint Spread grid with styling switches and a Ctrl+F text search. Each styling
' property stores its value, then calls a helper that restyles the sheets and repaints; most
' helpers act only on TRUE. The search UI is a button, plus a panel holding a text editor. All
' three are built once, when TelnoToUseSearchButton becomes TRUE at run time; the mouse, key and
' focus handlers then show and hide them around the shared flag mbIsShowSearchPanel. Enter or F3
' in the editor scans the active sheet for a case-insensitive substring, resuming after the last
' match and wrapping to the top. While the panel is open, the grid's own Return, Escape and F3
' actions are switched off and restored afterwards.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports Infragistics.Win.UltraWinEditors

Public Class TelnoToSpread
    Inherits Spread.FpSpread
    Implements iTelnoToControlProperty
#Region "Declare"
    ''' <summary>
    ''' Built in the constructor with a reference to this grid; the property setter swaps the object
    ''' without restyling or repainting.
    ''' </summary>
    Dim moGridLine As TelnoToSpreadGridLineCLS
    ''' <summary>
    ''' Gates every search handler: only the value TRUE makes them act, so clearing it later leaves
    ''' the built controls in place but silent.
    ''' </summary>
    Dim meUseSearch As PropertyListBAS.ENUM_TRUEFALSE

    ''' <summary>
    ''' True between TelnoToShowSearchPanel and TelnoToHideSearchPanel; every exception handler also
    ''' forces it False along with hiding the controls, so the flag and control visibility stay in
    ''' step.
    ''' </summary>
    Dim mbIsShowSearchPanel As Boolean

    ''' <summary>
    ''' These three controls are Nothing until TelnoToSetSearchButton runs, and are created together
    ''' there.
    ''' </summary>
    Dim moSearchButton As Infragistics.Win.Misc.UltraButton
    Dim moSearchPanel As Infragistics.Win.Misc.UltraPanel
    Dim moSearchText As UltraTextEditor

    Dim miFixedColumnIndex As Integer

#End Region


#Region " Implements iTelnoToControlProperty "
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA
    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER
#End Region

#Region "Validation 설정"
    ''' <summary>
    ''' All four start as NONE in the constructor, so no styling is applied until a setter is
    ''' assigned.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
    Private meRowHeaderVisible As PropertyListBAS.ENUM_TRUEFALSE
    Private meColumnHeaderVisible As PropertyListBAS.ENUM_TRUEFALSE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE

    Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = Value
            ' TelnoToSetFontStyle acts only on TRUE, so assigning NONE or FALSE afterwards leaves
            ' the earlier font in place.
            TelnoToSetFontStyle(meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property

    Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            ' As with the font, only TRUE restyles; other values do not undo a style already
            ' applied.
            TelnoToSetSpreadStyle(meUseTelnoToStyle)
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("TelnoTo Design"), _
     System.ComponentModel.Browsable(True), _
     System.ComponentModel.Description("Spread Row header visible")> _
    Property TelnoToRowHeaderVisible() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meRowHeaderVisible
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meRowHeaderVisible = Value
            ' Any value other than TRUE, including NONE, hides the row header, and only the first
            ' sheet is affected.
            TelnoToSetRowHeaderVisible(meRowHeaderVisible)
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("TelnoTo Design"), _
     System.ComponentModel.Browsable(True), _
     System.ComponentModel.Description("Spread Column header visible")> _
    Property TelnoToColumnHeaderVisible() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meColumnHeaderVisible
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meColumnHeaderVisible = Value
            ' Same rule as the row header: anything but TRUE hides it, on the first sheet only.
            TelnoToSetColumnHeaderVisible(meColumnHeaderVisible)
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("TelnoTo Design"), _
   System.ComponentModel.Description("Spread Horizontal GridLine"), _
   System.ComponentModel.Browsable(True)> _
 Property TelnoToGridLine() As TelnoToSpreadGridLineCLS
        Get
            Return moGridLine
        End Get
        Set(ByVal Value As TelnoToSpreadGridLineCLS)
            moGridLine = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.Description("Spread 검색 기능 버튼 사용"), System.ComponentModel.Category("TelnoTo Design")> _
    Public Property TelnoToUseSearchButton() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseSearch
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseSearch = Value
            ' Only TRUE builds the controls; the helper returns early in design mode or when the
            ' button already exists, so repeated assignments build nothing new.
            If meUseSearch = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                TelnoToSetSearchButton()
            End If
        End Set
    End Property

    <System.ComponentModel.Browsable(True), _
        System.ComponentModel.Category("TelnoTo Design"), _
        System.ComponentModel.Description("Spread 고정 컬럼 index.   -1 인 경우 사용안함.  (ex. 3을 설정하면 왼쪽 0~3컬럼이 spread config 시 고정되고 수정 불가능함.)")> _
    Public Property TelnoToFixedColumnIndex() As Integer
        Get
            Return miFixedColumnIndex
        End Get
        Set(ByVal value As Integer)
            miFixedColumnIndex = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), _
        System.ComponentModel.Category("TelnoTo Design"), _
        System.ComponentModel.Description("숨김 속성")> _
    Public ReadOnly Property TelnoToGetSearchMode() As Boolean
        Get
            ' The inner AndAlso keeps Focused from being read while the editor is Nothing, so this
            ' is False before the search controls exist.
            Return mbIsShowSearchPanel And (Not moSearchText Is Nothing AndAlso moSearchText.Focused)
        End Get
    End Property
#End Region

    Public Sub New()
        MyBase.New()
        meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.NONE
        meRowHeaderVisible = PropertyListBAS.ENUM_TRUEFALSE.NONE
        meColumnHeaderVisible = PropertyListBAS.ENUM_TRUEFALSE.NONE
        meUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.NONE
        ' The grid-line settings object receives this grid when it is created.
        moGridLine = New TelnoToSpreadGridLineCLS(Me)

        meUseSearch = PropertyListBAS.ENUM_TRUEFALSE.NONE
        mbIsShowSearchPanel = False

        ' -1 is the "not used" value named in the property description.
        miFixedColumnIndex = -1
    End Sub
#Region "Property"
    Private Sub TelnoToSetSpreadStyle(ByVal peUseTelnotoStyle As PropertyListBAS.ENUM_TRUEFALSE)
        ' One renderer of each kind is created per call and shared by every sheet in the loop
        ' below.
        Dim loRenderer As EnhancedInterfaceRenderer = New EnhancedInterfaceRenderer
        Dim loCellTypeColHeaderRenderer As CellType.EnhancedColumnHeaderRenderer = New CellType.EnhancedColumnHeaderRenderer()
        Dim loCellTypeRowHeaderRenderer As CellType.EnhancedRowHeaderRenderer = New CellType.EnhancedRowHeaderRenderer()

        If peUseTelnotoStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then

            For Each loSheet As SheetView In Me.Sheets
                With loSheet

                    ' Skips the height change for a sheet whose column header has no rows, so
                    ' Rows(0) is never indexed on an empty collection.
                    If .ColumnHeader.Rows.Count > 0 Then
                        .ColumnHeader.Rows(0).Height = 25
                    End If


                    .ColumnHeader.DefaultStyle.BackColor = Color.FromArgb(235, 235, 235)
                    .ColumnHeader.DefaultStyle.ForeColor = Color.FromArgb(122, 122, 122)



                    .RowHeader.DefaultStyle.BackColor = Color.FromArgb(235, 235, 235)
                    .RowHeader.DefaultStyle.ForeColor = Color.FromArgb(122, 122, 122)


                    ' Scroll bars, InterfaceRenderer, the skin corner and BorderStyle belong to
                    ' the control rather than the sheet, so each loop pass assigns them again with
                    ' the same values.
                    Me.VerticalScrollBar.Renderer = Nothing
                    Me.HorizontalScrollBar.Renderer = Nothing

                    loRenderer.ScrollBoxBackgroundColor = Color.FromArgb(221, 221, 221)
                    Me.InterfaceRenderer = loRenderer

                    loCellTypeColHeaderRenderer.SelectedBackgroundColor = Color.FromArgb(210, 210, 210)
                    loCellTypeColHeaderRenderer.SelectedGridLineColor = Color.FromArgb(210, 210, 210)

                    loCellTypeColHeaderRenderer.SelectedActiveBackgroundColor = Color.FromArgb(210, 210, 210)
                    loCellTypeColHeaderRenderer.SelectedBackgroundColor = Color.FromArgb(210, 210, 210)
                    loCellTypeColHeaderRenderer.SelectedGridLineColor = Color.FromArgb(210, 210, 210)

                    .ColumnHeader.DefaultStyle.Renderer = loCellTypeColHeaderRenderer

                    loCellTypeRowHeaderRenderer.SelectedBackgroundColor = Color.FromArgb(210, 210, 210)
                    loCellTypeRowHeaderRenderer.SelectedGridLineColor = Color.FromArgb(210, 210, 210)

                    .RowHeader.DefaultStyle.Renderer = loCellTypeRowHeaderRenderer

                    Skin.CornerDefaultStyle.BackColor = Color.FromArgb(235, 235, 235)

                    ' Both alternating row styles are set to white, so rows show no banding.
                    .AlternatingRows(0).BackColor = Color.White
                    .AlternatingRows(1).BackColor = Color.White

                    .RowHeader.DefaultStyle.BackColor = Color.FromArgb(235, 235, 235)

                    .GrayAreaBackColor = Color.White

                    ' SelectionColors makes the selection use the SelectionBackColor set on the
                    ' next line.
                    .SelectionStyle = FarPoint.Win.Spread.SelectionStyles.SelectionColors
                    .SelectionBackColor = Color.FromArgb(212, 235, 243)

                    Me.BorderStyle = System.Windows.Forms.BorderStyle.None

                End With
            Next

            ' The control's own back colour is set once, after the loop, and only in the TRUE
            ' case.
            Me.BackColor = Color.White
        End If

    End Sub
    Private Sub TelnoToSetRowHeaderVisible(ByVal peRowHeaderVisible As PropertyListBAS.ENUM_TRUEFALSE)
        If peRowHeaderVisible = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            ' The Count check means a grid with no sheets is left unchanged instead of failing on
            ' Sheets(0).
            If Me.Sheets.Count > 0 Then
                Me.Sheets(0).RowHeader.Visible = True
            End If

        Else
            If Me.Sheets.Count > 0 Then
                Me.Sheets(0).RowHeader.Visible = False
            End If
        End If
    End Sub

    Private Sub TelnoToSetColumnHeaderVisible(ByVal peColumnHeaderVisible As PropertyListBAS.ENUM_TRUEFALSE)
        If peColumnHeaderVisible = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            If Me.Sheets.Count > 0 Then
                Me.Sheets(0).ColumnHeader.Visible = True
            End If

        Else
            If Me.Sheets.Count > 0 Then
                Me.Sheets(0).ColumnHeader.Visible = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Acts only when given TRUE: sets the control font and a bold variant for
    ''' the column headers of every sheet.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        ' Every TRUE call creates new Font objects: one regular font for the control and one bold
        ' font per sheet.
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Font = New Drawing.Font(PropertyListBAS.TELNOTO_FONTNAME, PropertyListBAS.TELNOTO_FONTSIZE, FontStyle.Regular)

            For Each loSheet As SheetView In Me.Sheets
                With loSheet
                    .ColumnHeader.DefaultStyle.Font = New Drawing.Font(PropertyListBAS.TELNOTO_FONTNAME, PropertyListBAS.TELNOTO_FONTSIZE, FontStyle.Bold)
                End With
            Next

        End If
    End Sub
#End Region

#Region "Search Function"
    Private Sub TelnoToSetSearchButton()
        ' Builds nothing at design time, so the designer never serialises these child controls;
        ' the existing-button check makes later calls do nothing.
        If Me.DesignMode OrElse moSearchButton IsNot Nothing Then Exit Sub

        moSearchButton = New Infragistics.Win.Misc.UltraButton

        ' The button is 30 by 30 and the panel below is 160 by 30, so the panel lines up with the
        ' button's height when placed beside it.
        moSearchButton.Size = New Size(30, 30)
        moSearchButton.Appearance.Image = My.Resources.SpdSearch
        moSearchButton.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        moSearchButton.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center

        moSearchButton.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        moSearchButton.UseFlatMode = Infragistics.Win.DefaultableBoolean.True

        moSearchButton.Appearance.BorderColor = Color.Silver

        moSearchButton.StyleLibraryName = "none"

        moSearchButton.BringToFront()
        moSearchButton.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        ' Starts hidden; Ctrl+F or moving the pointer over the column header area shows it.
        moSearchButton.Visible = False

        AddHandler moSearchButton.Click, AddressOf EVENT_CLICK_SEARCHBUTTON
        AddHandler moSearchButton.MouseLeave, AddressOf EVENT_MOUSELEAVE_SEARCHBUTTON

        Me.Controls.Add(moSearchButton)

        moSearchPanel = New Infragistics.Win.Misc.UltraPanel
        moSearchText = New Infragistics.Win.UltraWinEditors.UltraTextEditor

        moSearchPanel.Appearance.BorderColor = Color.Silver
        moSearchPanel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset

        moSearchPanel.UseOsThemes = Infragistics.Win.DefaultableBoolean.False

        moSearchPanel.Size = New Size(160, 30)
        moSearchText.Size = New Size(150, 25)
        ' The 150-wide editor sits 4 pixels in and 2 down inside the panel's client area.
        moSearchText.Location = New Point(4, 2)

        moSearchPanel.Visible = False
        moSearchText.Visible = False

        ' KeyDown runs the search and handles Escape; Leave closes the panel when focus moves off
        ' the editor.
        AddHandler moSearchText.KeyDown, AddressOf EVENT_KEYDOWN_SEARCHTEXTBOX
        AddHandler moSearchText.Leave, AddressOf EVENT_SEARCHTEXTBOX_LEAVE

        moSearchPanel.ClientArea.Controls.Add(moSearchText)

        Me.Controls.Add(moSearchPanel)

    End Sub

    Private Sub TelnoToSpreadSearch(ByVal psSearchStr As String)


        ' Static locals in an instance method are kept per grid instance, so repeated Enter or F3
        ' presses continue from where the previous match left off.
        Static lsSearchWord As String
        Static liSearchColumIndex As Integer
        Static liSearchRowIndex As Integer

        Dim liResultColumIndex As Integer
        Dim liResultRowIndex As Integer

        Dim bFound As Boolean = False



        ' A blank search does nothing and keeps the saved position.
        If psSearchStr.Trim = "" Then Exit Sub

        ' A new word restarts at row 0, column 0; the first call compares against Nothing, which
        ' VB treats as an empty string and so always differs from trimmed, non-blank input.
        If lsSearchWord <> psSearchStr.Trim Then
            lsSearchWord = psSearchStr.Trim
            liSearchColumIndex = 0
            liSearchRowIndex = 0
        End If

        ' The start positions go ByRef but TelnoToSearchText does not change them; the block below
        ' advances them.
        Call TelnoToSearchText(Me, lsSearchWord, liSearchColumIndex, liSearchRowIndex, liResultColumIndex, liResultRowIndex, bFound)

        If bFound Then
            With Me
                .ActiveSheet.SetActiveCell(liResultRowIndex, liResultColumIndex)
                .ActiveSheet.AddSelection(liResultRowIndex, liResultColumIndex, 1, 1)

                ' Advances the start one cell past the match. In a 5-column, 3-row sheet, a match
                ' at row 2, column 4 gives column 5 > 4, so the start becomes column 0, row 3,
                ' which is past row 2 and wraps to row 0. A match at row 2, column 1 simply
                ' resumes at row 2, column 2.
                liSearchColumIndex = liResultColumIndex + 1

                ' Bounds come from the active sheet, the sheet TelnoToSearchText scans.
                If liSearchColumIndex > .ActiveSheet.ColumnCount - 1 Then
                    liSearchColumIndex = 0
                    liSearchRowIndex = liResultRowIndex + 1

                    If liSearchRowIndex > .ActiveSheet.RowCount - 1 Then
                        liSearchRowIndex = 0
                    End If
                Else
                    liSearchRowIndex = liResultRowIndex
                End If

                .ActiveSheet.ActiveRowIndex = liResultRowIndex

                ' Scrolls so the matched row is in view with column 0 at the left edge of the
                ' current viewport.
                .ShowCell(.GetActiveRowViewportIndex, .GetActiveColumnViewportIndex, liResultRowIndex, 0, FarPoint.Win.Spread.VerticalPosition.Nearest, FarPoint.Win.Spread.HorizontalPosition.Left)
                .ActiveSheet.AddSelection(liResultRowIndex, liResultColumIndex, 1, 1)

            End With
        Else
            '결과 없음
        End If
    End Sub

    ''' <summary>
    ''' Searches the active sheet of the given grid. The ByRef start positions are read but not changed
    ''' here; the caller advances them.
    ''' </summary>
    Private Sub TelnoToSearchText(ByVal oPrmSpd As FarPoint.Win.Spread.FpSpread, ByVal sPrmSearchStr As String, ByRef iPrmStrXPos As Integer, ByRef iPrmStrYPos As Integer, ByRef iPrmResultXPos As Integer, ByRef iPrmResultYPos As Integer, ByRef bPrmFound As Boolean)

        ' True when the start is not (0,0), meaning the first pass missed the cells before the
        ' start and a wrap-around pass is needed.
        Dim lbNextLoop As Boolean = False
        Dim x As Integer

        ' Both the search word and each cell text are upper-cased, and cell text is trimmed, so a
        ' cell holding " xABy " matches "ab".
        sPrmSearchStr = sPrmSearchStr.ToUpper

        ' An empty active sheet reports not found without scanning.
        If oPrmSpd.ActiveSheet.RowCount <= 0 Then
            bPrmFound = False
            Exit Sub
        End If

        If iPrmStrXPos = 0 AndAlso iPrmStrYPos = 0 Then lbNextLoop = False Else lbNextLoop = True


        With oPrmSpd.ActiveSheet

            ' The first pass runs in row-major order from the start cell to the last cell; x
            ' begins at the start column for the first row only and is reset to 0 for every later
            ' row.
            x = iPrmStrXPos
            For y As Integer = iPrmStrYPos To .RowCount - 1
                Do While x <= .ColumnCount - 1

                    ' Skips hidden columns and cells whose value is Nothing; InStr is 1-based, so
                    ' any result above 0 means the word occurs in the cell.
                    If .Columns(x).Visible AndAlso .GetValue(y, x) IsNot Nothing AndAlso InStr(.GetValue(y, x).ToString.Trim.ToUpper, sPrmSearchStr.ToUpper) > 0 Then
                        'Found !!
                        iPrmResultXPos = x
                        ' Writes the match position and returns at once, so the first match in
                        ' scan order wins.
                        iPrmResultYPos = y

                        bPrmFound = True

                        Exit Sub
                    End If

                    x += 1
                Loop

                x = 0

            Next


            ' The wrap pass covers full rows above the start row, then the start row up to and
            ' including the start column. For a start at row 3, column 2, it scans rows 0 to 2 in
            ' full, then columns 0 to 2 of row 3.
            If lbNextLoop Then
                x = 0
                For y As Integer = 0 To iPrmStrYPos
                    Do While (y < iPrmStrYPos AndAlso x <= .ColumnCount - 1) OrElse (y = iPrmStrYPos AndAlso x <= iPrmStrXPos)

                        If .Columns(x).Visible AndAlso .GetValue(y, x) IsNot Nothing AndAlso InStr(.GetValue(y, x).ToString.Trim.ToUpper, sPrmSearchStr.ToUpper) > 0 Then
                            'Found !!
                            iPrmResultXPos = x
                            iPrmResultYPos = y

                            bPrmFound = True

                            Exit Sub
                        End If

                        x += 1
                    Loop

                    x = 0

                Next
            End If

        End With




        ' Reached only when neither pass found a match; the caller then leaves the selection and
        ' the saved position unchanged.
        bPrmFound = False

    End Sub

    ''' <summary>
    ''' Closes search mode exactly as an Escape press does. Requires the search controls to exist,
    ''' which happens only after TelnoToUseSearchButton was set TRUE outside design mode; otherwise
    ''' the handler dereferences Nothing.
    ''' </summary>
    Public Sub TelnoToStopSearchMode()
        ' Sends a synthetic Escape to the editor's key handler, so the button is hidden, the panel
        ' is closed, key actions are restored and focus returns to the grid.
        EVENT_KEYDOWN_SEARCHTEXTBOX(moSearchText, New KeyEventArgs(Keys.Escape))
    End Sub


#Region "이벤트"
    Private Sub TelnoToSpread_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        '//Ctrl+F 누르면 Search창 나오게
        If Me.meUseSearch = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then

            ' Reads the live modifier state, so Ctrl must be held when F is pressed.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control And e.KeyCode = Keys.F Then
                If Not moSearchButton.Visible Then

                    ' Pins the button to the top-right of the client area and moves it left by the
                    ' system scroll bar width when a vertical bar is shown. For a 500-wide client
                    ' and a 30-wide button that gives X = 470, or 453 with a 17-pixel bar.
                    If Me.VerticalScrollBar.Right = 0 OrElse Me.VerticalScrollBarPolicy = ScrollBarPolicy.Never Then
                        moSearchButton.Location = New Point(Me.ClientRectangle.Width - moSearchButton.Size.Width, Me.ClientRectangle.Top)
                    Else
                        moSearchButton.Location = New Point(Me.ClientRectangle.Width - moSearchButton.Size.Width - System.Windows.Forms.SystemInformation.VerticalScrollBarWidth, Me.ClientRectangle.Top)
                    End If

                    moSearchButton.Visible = True
                End If

                ' The first Ctrl+F opens the panel; a later one only moves focus back into the
                ' already open editor.
                If Not mbIsShowSearchPanel Then
                    TelnoToShowSearchPanel()
                Else
                    moSearchText.Focus()
                End If
            End If
        End If
    End Sub


    Private Sub TelnoToSpread_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave

        Try

            If Me.meUseSearch = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                ' MouseLeave also fires when the pointer moves onto a child control such as the
                ' button, so the button is hidden only when the pointer is truly outside the
                ' client area and the panel is closed.
                If Not mbIsShowSearchPanel AndAlso Not Me.ClientRectangle.Contains(Me.PointToClient(System.Windows.Forms.Control.MousePosition)) Then
                    moSearchButton.Visible = False
                End If
            End If

        Catch ex As Exception
            ' Any failure resets the search UI to fully hidden with the flag cleared, so control
            ' visibility and mbIsShowSearchPanel stay in agreement.
            moSearchButton.Visible = False
            moSearchPanel.Visible = False
            moSearchText.Visible = False

            mbIsShowSearchPanel = False
        End Try

    End Sub

    Private Sub TelnoToSpread_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        '//마우스 Move 할때  ColHeader에 없으면 forcus 죽이기. 
        Dim loColheaderRect As Rectangle

        Try
            If Me.meUseSearch = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then

                ' Only the rectangle returned by GetColumnHeaderRectangle(0) shows the button;
                ' moving anywhere else hides it unless the panel is open.
                loColheaderRect = Me.GetColumnHeaderRectangle(0)

                If loColheaderRect.Contains(New Point(e.X, e.Y)) Then
                    If Not moSearchButton.Visible Then

                        ' Same placement rule as the Ctrl+F handler, so the button appears in the
                        ' same spot either way.
                        If Me.VerticalScrollBar.Right = 0 OrElse Me.VerticalScrollBarPolicy = ScrollBarPolicy.Never Then
                            moSearchButton.Location = New Point(Me.ClientRectangle.Width - moSearchButton.Size.Width, Me.ClientRectangle.Top)
                        Else
                            moSearchButton.Location = New Point(Me.ClientRectangle.Width - moSearchButton.Size.Width - System.Windows.Forms.SystemInformation.VerticalScrollBarWidth, Me.ClientRectangle.Top)
                        End If

                        moSearchButton.Visible = True
                    End If
                Else
                    If Not mbIsShowSearchPanel Then
                        moSearchButton.Visible = False
                    End If
                End If
            End If
        Catch ex As Exception
            moSearchButton.Visible = False
            moSearchPanel.Visible = False
            moSearchText.Visible = False

            mbIsShowSearchPanel = False
        End Try
    End Sub

    Private Sub EVENT_CLICK_SEARCHBUTTON(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try


            ' Clicking the button toggles the panel, with the shared flag deciding which way.
            If mbIsShowSearchPanel Then
                TelnoToHideSearchPanel()
            Else
                TelnoToShowSearchPanel()
            End If
        Catch ex As Exception
            moSearchButton.Visible = False
            moSearchPanel.Visible = False
            moSearchText.Visible = False

            mbIsShowSearchPanel = False
        End Try
    End Sub

    Private Sub TelnoToShowSearchPanel()
        If Me.meUseSearch = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then

            If Not mbIsShowSearchPanel Then
                ' Places the panel directly left of the button at the same height: a button at X =
                ' 470 puts the 160-wide panel at X = 310.
                moSearchPanel.Location = New Point(moSearchButton.Location.X - moSearchPanel.Size.Width, moSearchButton.Location.Y)
                moSearchPanel.Visible = True
                moSearchText.Visible = True
                moSearchText.Focus()

                moSearchPanel.BringToFront()
                ' The flag is set and key actions are saved only on the change from closed to
                ' open; a second save would record the already disabled actions as the originals.
                mbIsShowSearchPanel = True

                TelnoToSetInputMap(True)
            End If
        End If
    End Sub


    Private Sub TelnoToHideSearchPanel()
        If Me.meUseSearch = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then

            ' Does not check the flag, so a repeated hide is harmless. Restoring key actions is a
            ' no-op until something has been saved. The caller decides whether the button stays
            ' visible.
            moSearchPanel.Visible = False
            moSearchText.Visible = False

            mbIsShowSearchPanel = False

            TelnoToSetInputMap(False)
        End If
    End Sub

    Private Sub EVENT_KEYDOWN_SEARCHTEXTBOX(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Keys.Enter and Keys.Return are the same value; F3 repeats the search, which moves on to
        ' the next match through the saved position.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.F3 Then
            TelnoToSpreadSearch(moSearchText.Text.Trim)
        ElseIf e.KeyCode = Keys.Escape Then

            ' TelnoToHideSearchPanel clears the flag before Me.Focus(), so the Leave handler that
            ' fires when focus moves back to the grid finds the panel already closed and does
            ' nothing.
            moSearchButton.Visible = False
            ' TelnoToHideSearchPanel clears the flag before Me.Focus() runs, so the Leave handler
            ' raised by the focus change finds the panel already closed and does nothing.
            TelnoToHideSearchPanel()
            Me.Focus()

        End If
    End Sub

    Private Sub EVENT_MOUSELEAVE_SEARCHBUTTON(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Me.meUseSearch = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                ' Leaving the button hides it unless the panel is open, so the button stays as an
                ' anchor beside an open panel.
                If Not mbIsShowSearchPanel Then
                    moSearchButton.Visible = False
                End If
            End If

        Catch ex As Exception
            moSearchButton.Visible = False
            moSearchPanel.Visible = False
            moSearchText.Visible = False

            mbIsShowSearchPanel = False
        End Try

    End Sub

    Private Sub EVENT_SEARCHTEXTBOX_LEAVE(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.meUseSearch = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            ' Clicking back into the grid or anywhere else closes the panel and hides the button,
            ' which also restores the grid's key actions.
            If mbIsShowSearchPanel Then
                moSearchButton.Visible = False
                TelnoToHideSearchPanel()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Saved when search mode starts; the restore branch reads only the WhenAncestorOfFocused copy.
    ''' </summary>
    Private moOrgInputMapFocused As FarPoint.Win.Spread.InputMap
    Private moOrgInputMapAncestor As FarPoint.Win.Spread.InputMap
    Private Sub TelnoToSetInputMap(ByVal pbSearchMode As Boolean)
        'Enter,ESC,F3 가 Seach중에 이동으로 동작하는 것 막기위해
        If pbSearchMode Then
            moOrgInputMapFocused = Me.GetInputMap(InputMapMode.WhenFocused)
            ' Keep a copy of the actions as they are now: the live map gets None below.
            moOrgInputMapAncestor = New FarPoint.Win.Spread.InputMap
            For Each loKey As FarPoint.Win.Spread.Keystroke In Me.GetInputMap(InputMapMode.WhenAncestorOfFocused).Keys
                moOrgInputMapAncestor.Put(loKey, Me.GetInputMap(InputMapMode.WhenAncestorOfFocused).Get(loKey))
            Next

            Dim loInputMap As FarPoint.Win.Spread.InputMap
            loInputMap = Me.GetInputMap(InputMapMode.WhenAncestorOfFocused)
            ' Binds unmodified Return, Escape and F3 to no action in the map the grid uses while a
            ' child control has focus, so these keys in the editor neither move the active cell
            ' nor cancel anything in the grid.
            loInputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Return, Keys.None), FarPoint.Win.Spread.SpreadActions.None)

            loInputMap = Me.GetInputMap(InputMapMode.WhenAncestorOfFocused)
            loInputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Escape, Keys.None), FarPoint.Win.Spread.SpreadActions.None)

            loInputMap = Me.GetInputMap(InputMapMode.WhenAncestorOfFocused)
            loInputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.F3, Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        Else

            ' Nothing until the first time search mode opens, so a hide before any show leaves the
            ' map untouched.
            If moOrgInputMapAncestor IsNot Nothing Then

                Dim loKeystrokes As FarPoint.Win.Spread.Keystroke()
                loKeystrokes = moOrgInputMapAncestor.Keys

                ' Goes through the saved keystrokes and acts only on those with key code Return,
                ' Escape or F3, whatever their modifiers. The unmodified binding is removed and
                ' the saved action is put back under the keystroke's original modifiers; all other
                ' keys keep their current bindings.
                For liList = 0 To loKeystrokes.Length - 1
                    Dim loKeystroke As FarPoint.Win.Spread.Keystroke
                    loKeystroke = loKeystrokes(liList)
                    Dim leKeyCode As Keys
                    leKeyCode = loKeystroke.KeyCode

                    If leKeyCode = Keys.Return Then
                        Dim loAction = moOrgInputMapAncestor.Get(loKeystroke)

                        Dim loInputMap As FarPoint.Win.Spread.InputMap
                        loInputMap = Me.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                        loInputMap.Remove(New FarPoint.Win.Spread.Keystroke(Keys.Return, Keys.None))

                        loInputMap.Put(New FarPoint.Win.Spread.Keystroke(loKeystroke.KeyCode, loKeystroke.Modifiers), loAction.ToString)

                    ElseIf leKeyCode = Keys.Escape Then
                        Dim loAction = moOrgInputMapAncestor.Get(loKeystroke)

                        Dim loInputMap As FarPoint.Win.Spread.InputMap
                        loInputMap = Me.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                        loInputMap.Remove(New FarPoint.Win.Spread.Keystroke(Keys.Escape, Keys.None))

                        loInputMap.Put(New FarPoint.Win.Spread.Keystroke(loKeystroke.KeyCode, loKeystroke.Modifiers), loAction.ToString)
                    ElseIf leKeyCode = Keys.F3 Then
                        Dim loAction = moOrgInputMapAncestor.Get(loKeystroke)

                        Dim loInputMap As FarPoint.Win.Spread.InputMap
                        loInputMap = Me.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                        loInputMap.Remove(New FarPoint.Win.Spread.Keystroke(Keys.F3, Keys.None))

                        loInputMap.Put(New FarPoint.Win.Spread.Keystroke(loKeystroke.KeyCode, loKeystroke.Modifiers), loAction.ToString)
                    End If

                Next


            End If

        End If
    End Sub
#End Region

#End Region

End Class
