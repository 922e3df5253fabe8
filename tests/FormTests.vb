Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports testForm

''' <summary>The forms of testForm, opened as the program opens them.</summary>
Public Class FormTests
    ''' <summary>
    ''' Each test gets a shown form. DoEvents lets the window messages queued by Show run before the
    ''' test inspects the controls.
    ''' </summary>
    Private Shared Function Open(Of T As {Form, New})() As T
        Dim f As New T()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub Form1ShowsItsControlsWithTheUnplacedOnesInDockedPanes()
        Using f As Form1 = Open(Of Form1)()
            ' Each listed control must still belong to Form1 and must sit directly inside one of
            ' the panes of the first dock area.
            Dim hosted As Control() = {f.TelnoToListView1, f.TelnoToTree1, f.TelnoToCheckEditor1, f.TelnoToCheckEditor2, f.TelnoToCheckEditor3,
                f.TelnoToCheckEditor4, f.TelnoToCheckEditor5, f.TelnoToCheckEditor6, f.TelnoToCheckEditor7, f.TelnoToDateTimeEditor1,
                f.TelnoToDateTimeEditor2, f.TelnoToDateTimeEditor5, f.TelnoToDateTimeEditor6, f.TelnoToDateTimeEditor7,
                f.TelnoToDateTimeEditor8, f.TelnoToDateTimeEditor9, f.TelnoToDateTimeEditor10}
            Dim area As Infragistics.Win.UltraWinDock.DockAreaPane = f.TelnoToDockManager1.DockAreas(0)
            ' The first dock area must hold exactly four panes, and the check below requires each
            ' listed control's Parent to be one pane's control.
            Assert.Equal(4, area.Panes.Count)
            For Each c As Control In hosted
                Assert.Same(f, c.FindForm())
                Assert.Contains(area.Panes, Function(p) p.Control Is c.Parent)
            Next
            Assert.True(f.TelnoToStatusBar1.Visible)
            Assert.True(f.TelnoToMaskedEdit1.Visible)
            Assert.True(area.Control.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Form2ShowsTheFourTabsOfItsRibbon()
        Using f As Form2 = Open(Of Form2)()
            ' Single fails if the top toolbar dock area holds no TabControl or more than one, and
            ' the tab captions must match in order.
            Dim tabs As TabControl = f._Form2_Toolbars_Dock_Area_Top.Controls.OfType(Of TabControl)().Single()
            Assert.Equal({"ribbon1", "ribbon2", "ribbon3", "ribbon4"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text).ToArray())
            Assert.True(tabs.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Form5ShowsItsLabelAndPanelUnderItsFormManager()
        Using f As Form5 = Open(Of Form5)()
            Assert.Same(f, f.TelnoToFormManager1.Form)
            Assert.True(f.TelnoToLabel1.Visible)
            Assert.True(f.TelnoToPanel1.Visible)
            ' The label sits in the client area of the fill panel rather than directly on the
            ' form.
            Assert.Same(f.Form5_Fill_Panel.ClientArea, f.TelnoToLabel1.Parent)
        End Using
    End Sub

    <Fact>
    Public Sub Form3EnterAndDownGoToTheNextRowUpToThePreviousAndEscapeCloses()
        ' No Using is needed, because Escape on the spread disposes the form and IsDisposed is
        ' what the test asserts.
        Dim f As Form3 = Open(Of Form3)()
        Dim g As TelnoTo.Framework.UIControls.TelnoToSpread = f.TelnoToSpread2
        g.Focus()
        SpreadTests.Press(g, Keys.Down)
        SpreadTests.Press(g, Keys.Enter)
        ' From the first row, Down and then Enter each move one row, reaching index 2, and Up
        ' moves back to 1.
        Assert.Equal(2, g.ActiveSheet.ActiveRowIndex)
        SpreadTests.Press(g, Keys.Up)
        Assert.Equal(1, g.ActiveSheet.ActiveRowIndex)
        SpreadTests.Press(g, Keys.Escape)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Form3EscapeInSearchModeEndsTheSearchAndKeepsTheForm()
        Dim f As Form3 = Open(Of Form3)()
        Dim g As TelnoTo.Framework.UIControls.TelnoToSpread = f.TelnoToSpread2
        ' A user hovers the column header and clicks the search button.
        GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New MouseEventArgs(MouseButtons.None, 0, 100, 5, 0)})
        g.Controls.OfType(Of UltraButton)().Single().PerformClick()
        Application.DoEvents()
        ' Single fails unless the search opens exactly one panel holding exactly one text editor.
        Dim box As UltraTextEditor = g.Controls.OfType(Of UltraPanel)().Single().ClientArea.Controls.OfType(Of UltraTextEditor)().Single()
        Assert.True(g.TelnoToGetSearchMode())
        ' Escape in the search box ends search mode but keeps the form open. The later Enter moves
        ' the row from 0 to 1, and only the second Escape, pressed on the spread, disposes the
        ' form.
        SpreadTests.Press(box, Keys.Escape)
        Assert.False(f.IsDisposed)
        Assert.False(g.TelnoToGetSearchMode())
        g.Focus()
        SpreadTests.Press(g, Keys.Enter)
        Assert.Equal(1, g.ActiveSheet.ActiveRowIndex)
        SpreadTests.Press(g, Keys.Escape)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Form3FocusButtonFocusesTheTextBoxAndCloseButtonCloses()
        Dim f As Form3 = Open(Of Form3)()
        f.TelnoToButton2.PerformClick()
        Application.DoEvents()
        Assert.True(f.TelnoToTextBox1.Focused)
        ' Leaving the text box shows a message box (left to a run by hand), so the test lets go of that handler first.
        GetType(Control).GetEvent("Leave").RemoveEventHandler(f.TelnoToTextBox1, [Delegate].CreateDelegate(GetType(EventHandler), f, "TelnoToTextBox1_Leave"))
        f.TelnoToButton1.PerformClick()
        ' The close button disposes the form, so this test also needs no Using.
        Assert.True(f.IsDisposed)
    End Sub
End Class
