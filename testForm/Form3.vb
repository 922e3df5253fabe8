' Form that hosts a TelnoTo grid, a text box and two buttons, and sets how keys and Escape behave.
' Load rebinds Enter, Down, Up and Escape in the grid's input maps. KeyDown records an Escape
' press in mbKeyDownEscape. FormClosing reads that flag to end the grid's search mode instead of
' closing.
Option Strict On
Option Explicit On

Imports TelnoTo
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Public Class Form3
    ''' <summary>
    ''' Set by Form3_KeyDown and cleared only by Form3_FormClosing when it cancels a close. If the
    ''' close goes ahead, the flag stays True.
    ''' </summary>
    Private mbKeyDownEscape As Boolean = False
    Private Sub Form3_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Escape closes the form because TelnoToUseESCCloseForm is on. While the grid is in search
        ' mode, cancel that close and end search mode instead, then clear the flag so the next
        ' Escape closes.
        If mbKeyDownEscape = True AndAlso Me.TelnoToSpread2.TelnoToGetSearchMode = True Then
            e.Cancel = True
            Me.TelnoToSpread2.TelnoToStopSearchMode()
            mbKeyDownEscape = False
        End If
    End Sub

    Private Sub Form3_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            mbKeyDownEscape = True
        End If
    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles Me.Load
        '        This sets the active style Library.

        ' Loaded only where this machine has the file, so the form opens without it.
        Dim lsStyleFile As String = "E:\TelnoTo3.0_Project\TelnoTo3.0\Exe\style\TelnoTo.isl"
        If IO.File.Exists(lsStyleFile) Then Infragistics.Win.AppStyling.StyleManager.Load(lsStyleFile)

        '      Enter Key NextRow
        Dim im As InputMap = Me.TelnoToSpread2.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        ' Enter is put in both the WhenAncestorOfFocused and WhenFocused maps, so it moves to the
        ' next row whether the grid or one of its child controls has focus.
        im.Put(New Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextRow)

        im = Me.TelnoToSpread2.GetInputMap(InputMapMode.WhenFocused)
        im.Put(New Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextRow)

        im = Me.TelnoToSpread2.GetInputMap(InputMapMode.WhenFocused)
        ' Down and Up are mapped only in the WhenFocused map, unlike Enter.
        im.Put(New Keystroke(Keys.Down, Keys.None), SpreadActions.MoveToNextRow)

        im = Me.TelnoToSpread2.GetInputMap(InputMapMode.WhenFocused)
        im.Put(New Keystroke(Keys.Up, Keys.None), SpreadActions.MoveToPreviousRow)

        '      Esc키 사용금지
        im = Me.TelnoToSpread2.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        ' Escape is mapped to no action in both maps, so the grid does nothing with it and the
        ' form handles closing.
        im.Put(New Keystroke(Keys.Escape, Keys.None), SpreadActions.None)

        im = Me.TelnoToSpread2.GetInputMap(InputMapMode.WhenFocused)
        im.Put(New Keystroke(Keys.Escape, Keys.None), SpreadActions.None)

        '      <Form3>의 ESC로 종료시 설정
        Me.CancelButton = Nothing
    End Sub

    Private Sub Form3_Fill_Panel_PaintClient(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Form3_Fill_Panel.PaintClient

    End Sub

    Private Sub TelnoToButton1_Click(sender As System.Object, e As System.EventArgs) Handles TelnoToButton1.Click
        ' Close raises FormClosing, so with the Escape flag still set and the grid in search mode,
        ' this click ends search mode instead of closing.
        Me.Close()
    End Sub


    Private Sub TelnoToTextBox1_Leave(sender As System.Object, e As System.EventArgs) Handles TelnoToTextBox1.Leave
        ' A message box appears each time focus leaves the text box, including after
        ' TelnoToButton2 has focused it.
        MsgBox("Leave")
    End Sub

    Private Sub TelnoToTextBox1_LostFocus(sender As System.Object, e As System.EventArgs) Handles TelnoToTextBox1.LostFocus

    End Sub

    Private Sub TelnoToButton2_Click(sender As System.Object, e As System.EventArgs) Handles TelnoToButton2.Click
        TelnoToTextBox1.Focus()
    End Sub

    Private Sub TelnoToTextBox1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TelnoToTextBox1.ValueChanged

    End Sub
End Class
