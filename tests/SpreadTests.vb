Imports FarPoint.Win.Spread
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports TelnoTo.Framework.UIControls

Public Class SpreadTests
    ''' <summary>
    ''' Exposes OnMouseMove with no button and no clicks, so tests can move the pointer over a grid
    ''' point and only hover handling runs.
    ''' </summary>
    Private Class Probe
        Inherits TelnoToSpread
        Public Sub Hover(p As Point)
            OnMouseMove(New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y, 0))
        End Sub
    End Class

    ''' <summary>A shown form holding the grid with one 4×3 sheet and its search button on.</summary>
    Private Shared Function Host(g As TelnoToSpread) As Form
        Dim f As New Form With {.Size = New Size(600, 400)}
        g.Size = New Size(400, 200)
        g.Sheets.Add(New SheetView With {.RowCount = 4, .ColumnCount = 3})
        g.TelnoToUseSearchButton = PropertyListBAS.ENUM_TRUEFALSE.TRUE
        f.Controls.Add(g)
        f.Show()
        ' Lets the messages produced by Show be handled before the test starts working with the
        ' grid.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>A key press as the message loop handles one: command keys first (the grid's input maps), then the
    ''' key messages, posted to Mono's queue (which hands posted messages straight to the window).</summary>
    Friend Shared Sub Press(target As Control, key As Keys)
        ' XplatUI and Msg are internal types of the Windows Forms assembly. Both are found by
        ' name, and PostMessage is bound by reflection through its four-parameter signature.
        Dim xplat As Type = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim msgType As Type = GetType(Control).Assembly.GetType("System.Windows.Forms.Msg")
        Dim post = xplat.GetMethod("PostMessage", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {GetType(IntPtr), msgType, GetType(IntPtr), GetType(IntPtr)}, Nothing)
        ' &H100 and &H101 are the standard key-down and key-up message codes. The key down first
        ' goes through PreProcessMessage; if command-key handling consumes it, nothing is posted,
        ' as in a real loop where a handled command key never reaches the window.
        Dim down As Message = Message.Create(target.Handle, &H100, New IntPtr(CInt(key)), IntPtr.Zero)
        If target.PreProcessMessage(down) Then Return
        ' Down, then up, is posted with the key code as wParam. DoEvents then drains the queue so
        ' the target has handled both before Press returns.
        For Each m As Integer In {&H100, &H101}
            post.Invoke(Nothing, {target.Handle, [Enum].ToObject(msgType, m), New IntPtr(CInt(key)), IntPtr.Zero})
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Hovers the column header and clicks the search button, as a user opens the search; returns its text box.</summary>
    Private Shared Function OpenSearch(g As Probe) As UltraTextEditor
        ' Point (100,5) lies in the column header row and makes the search button appear.
        ' PerformClick then opens the search panel. Each Single() also asserts that there is
        ' exactly one button, one panel and one editor.
        g.Hover(New Point(100, 5))
        g.Controls.OfType(Of UltraButton)().Single().PerformClick()
        Application.DoEvents()
        Return g.Controls.OfType(Of UltraPanel)().Single().ClientArea.Controls.OfType(Of UltraTextEditor)().Single()
    End Function

    Private Shared Function Active(g As TelnoToSpread) As Point
        ' Returns the column as X and the row as Y, so New Point(2, 1) means column 2, row 1.
        Return New Point(g.ActiveSheet.ActiveColumnIndex, g.ActiveSheet.ActiveRowIndex)
    End Function

    <Fact>
    Public Sub HouseStyleIsAppliedToEverySheetOnlyForTrue()
        Using g As New TelnoToSpread
            g.Sheets.AddRange({New SheetView, New SheetView})
            ' FALSE leaves the second sheet's header renderer Nothing. TRUE then styles every
            ' sheet, as the loop checks for both, and also sets the grid-wide scroll box colour
            ' and removes the border.
            g.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Null(g.Sheets(1).ColumnHeader.DefaultStyle.Renderer)
            g.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            For Each s As SheetView In g.Sheets
                Assert.Equal(25.0!, s.ColumnHeader.Rows(0).Height)
                Assert.Equal(Color.FromArgb(235, 235, 235), s.RowHeader.DefaultStyle.BackColor)
                Assert.Equal(Color.FromArgb(122, 122, 122), s.ColumnHeader.DefaultStyle.ForeColor)
                Assert.Equal(Color.FromArgb(210, 210, 210), s.ColumnHeader.DefaultStyle.Renderer.SelectedBackgroundColor)
                Assert.Equal(Color.FromArgb(212, 235, 243), s.SelectionBackColor)
                Assert.Equal(Color.White, s.AlternatingRows(1).BackColor)
            Next
            Assert.Equal(Color.FromArgb(221, 221, 221), g.InterfaceRenderer.ScrollBoxBackgroundColor)
            Assert.Equal(BorderStyle.None, g.BorderStyle)
        End Using
    End Sub

    <Fact>
    Public Sub HeadersOfTheFirstSheetShowOnlyForTrue()
        Using g As New TelnoToSpread
            g.Sheets.AddRange({New SheetView, New SheetView})
            ' NONE hides the row header just as FALSE would; only TRUE shows a header. Only
            ' Sheets(0) is affected, and sheet 1's column header stays visible throughout.
            g.TelnoToRowHeaderVisible = PropertyListBAS.ENUM_TRUEFALSE.NONE
            g.TelnoToColumnHeaderVisible = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.False(g.Sheets(0).RowHeader.Visible)
            Assert.False(g.Sheets(0).ColumnHeader.Visible)
            Assert.True(g.Sheets(1).ColumnHeader.Visible)
            g.TelnoToColumnHeaderVisible = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.True(g.Sheets(0).ColumnHeader.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub GridLinesFollowGridAndNoneAndReadAsText()
        Using g As New TelnoToSpread
            g.Sheets.AddRange({New SheetView, New SheetView})
            g.TelnoToGridLine.TelnoToVerticalGridLine = PropertyListBAS.ENUM_SPDGRIDLINE.NONE
            ' DEFAULT coming after NONE leaves the lines at None. GRID maps to Flat and NONE to
            ' None on every sheet. ToString lists vertical then horizontal as "V : x, H : y".
            g.TelnoToGridLine.TelnoToVerticalGridLine = PropertyListBAS.ENUM_SPDGRIDLINE.DEFAULT
            Assert.Equal(GridLineType.None, g.Sheets(1).VerticalGridLine.Type)
            g.TelnoToGridLine.TelnoToVerticalGridLine = PropertyListBAS.ENUM_SPDGRIDLINE.GRID
            g.TelnoToGridLine.TelnoToHorizontalGridLine = PropertyListBAS.ENUM_SPDGRIDLINE.NONE
            For Each s As SheetView In g.Sheets
                Assert.Equal(GridLineType.Flat, s.VerticalGridLine.Type)
                Assert.Equal(GridLineType.None, s.HorizontalGridLine.Type)
            Next
            Assert.Equal("V : GRID, H : NONE", g.TelnoToGridLine.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub FontStyleCalledThroughTheInterfaceWithTrueSetsFonts()
        Using g As New TelnoToSpread
            g.Sheets.Add(New SheetView)
            CType(g, iTelnoToControlProperty).TelnoToSetFontStyle(PropertyListBAS.ENUM_TRUEFALSE.TRUE)
            Assert.Equal(9.0!, g.Font.Size)
            Assert.True(g.Sheets(0).ColumnHeader.DefaultStyle.Font.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub SearchPanelFindsEachHitInTurnAndWraps()
        Dim g As New Probe
        Using f As Form = Host(g)
            ' SetValue takes row then column. The search for "APPLE" matches "apple" and "
            ' Pineapple " regardless of case and as a substring. Enter finds (2,1) first, F3 moves
            ' on to (0,3), and the next Enter wraps back to (2,1).
            g.Sheets(0).SetValue(1, 2, "apple")
            g.Sheets(0).SetValue(3, 0, " Pineapple ")
            Dim box As UltraTextEditor = OpenSearch(g)
            Assert.True(g.TelnoToGetSearchMode)
            box.Text = "APPLE"
            Press(box, Keys.Enter)
            Assert.Equal(New Point(2, 1), Active(g))
            Press(box, Keys.F3)
            Assert.Equal(New Point(0, 3), Active(g))
            Press(box, Keys.Enter)
            Assert.Equal(New Point(2, 1), Active(g))
        End Using
    End Sub

    <Fact>
    Public Sub EscapeEndsSearchAndGivesTheKeysTheirActionsBack()
        Dim g As New Probe
        Using f As Form = Host(g)
            Dim map As InputMap = g.GetInputMap(InputMapMode.WhenAncestorOfFocused)
            ' Enter is bound to MoveToNextRow. While search is on, Enter must not move the row,
            ' which stays at 0. Escape must end the search, hide the box, focus the grid and leave
            ' the map entry as it was.
            map.Put(New Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextRow)
            Dim box As UltraTextEditor = OpenSearch(g)
            Press(box, Keys.Enter)
            Assert.Equal(0, g.ActiveSheet.ActiveRowIndex)
            Press(box, Keys.Escape)
            Assert.False(g.TelnoToGetSearchMode)
            Assert.False(box.Visible)
            Assert.True(g.Focused)
            Assert.Equal(SpreadActions.MoveToNextRow, map.Get(New Keystroke(Keys.Enter, Keys.None)))
        End Using
    End Sub

    <Fact>
    Public Sub LeavingTheSearchBoxEndsSearch()
        Dim g As New Probe
        Using f As Form = Host(g)
            Dim box As UltraTextEditor = OpenSearch(g)
            ' Moving focus back to the grid and pumping messages is enough to end search mode and
            ' hide the whole panel.
            g.Focus()
            Application.DoEvents()
            Assert.False(g.TelnoToGetSearchMode)
            Assert.False(g.Controls.OfType(Of UltraPanel)().Single().Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SearchSkipsHiddenColumnsRestartsForANewWordAndKeepsTheCellOnAMiss()
        Dim g As New Probe
        Using f As Form = Host(g)
            Dim s As SheetView = g.Sheets(0)
            ' Row 0 has kiwi in hidden column 1 and again in column 2, row 1 has plum in column 0,
            ' and row 2 has kiwi in column 2. After plum leaves row 1 active, a new word restarts
            ' from the top. Kiwi therefore lands on column 2, row 0, skipping the hidden column,
            ' not on row 2.
            s.SetValue(0, 1, "kiwi")
            s.Columns(1).Visible = False
            s.SetValue(0, 2, "kiwi")
            s.SetValue(1, 0, "plum")
            s.SetValue(2, 2, "kiwi")
            Dim box As UltraTextEditor = OpenSearch(g)
            box.Text = "plum"
            Press(box, Keys.Enter)
            box.Text = "kiwi"
            Press(box, Keys.Enter)
            Assert.Equal(New Point(2, 0), Active(g))
            box.Text = "fig"
            ' A word with no hit leaves the active cell where it was.
            Press(box, Keys.Enter)
            Assert.Equal(New Point(2, 0), Active(g))
        End Using
    End Sub

    <Fact>
    Public Sub SearchButtonShowsOverTheColumnHeaderLeftOfTheScrollBar()
        Dim g As New Probe
        Using f As Form = Host(g)
            ' 100 rows bring up a vertical scroll bar. The button's Left is the client width minus
            ' 30 minus the bar width; a 398-pixel client with a 17-pixel bar gives 351. Hovering
            ' at y 100, below the header, hides the button again.
            g.Sheets(0).RowCount = 100
            g.Hover(New Point(100, 5))
            Dim button As UltraButton = g.Controls.OfType(Of UltraButton)().Single()
            Assert.True(button.Visible)
            Assert.Equal(g.ClientRectangle.Width - 30 - SystemInformation.VerticalScrollBarWidth, button.Left)
            g.Hover(New Point(100, 100))
            Assert.False(button.Visible)
        End Using
    End Sub
End Class
