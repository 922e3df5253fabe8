' A draw filter that scrolls an UltraLabel's text like a marquee. It keeps its own copy of the
' text, draws that copy in place of the label's text, and rotates it by one character after each
' draw. A 200 ms timer refreshes the label to drive the drawing. Hovering detaches the filter and
' stops the timer, so the plain text shows, and leaving the label reattaches the filter and
' restarts the timer.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree

Public Class TelnoToLabelDrawFilter
    Implements IUIElementDrawFilter
    Implements iTelnoToControlProperty
    Private oTelnotoLabel As UltraLabel
    ''' <summary>
    ''' The rotated copy that is drawn; TelnoToUpdateText changes it in place and TextChanged
    ''' replaces it.
    ''' </summary>
    Private oTelnotoText As System.Text.StringBuilder
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so the refresh and the rotation run there.
    ''' </summary>
    Private oTimer As New System.Windows.Forms.Timer

    ''' <summary>
    ''' These properties are stored only; nothing in this class reads them.
    ''' </summary>
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

    ''' <summary>
    ''' The timer starts here, so scrolling begins as soon as the label style sets this filter.
    ''' </summary>
    Public Sub New(ByVal pLabel As UltraLabel)
        oTelnotoLabel = pLabel
        Me.oTelnotoText = New System.Text.StringBuilder(pLabel.Text)

        Me.oTimer.Interval = 200
        AddHandler Me.oTimer.Tick, AddressOf timer_Tick
        oTelnotoLabel.UseHotTracking = DefaultableBoolean.True
        Me.oTimer.Start()
        AddHandler oTelnotoLabel.TextChanged, AddressOf TelnotoLabel_TextChanged
        AddHandler oTelnotoLabel.MouseHover, AddressOf TelnotoLabel_MouseOver
        AddHandler oTelnotoLabel.MouseLeave, AddressOf TelnotoLabel_MouseLeave
        ' The timer goes with the label, so no tick outlives it.
        AddHandler oTelnotoLabel.Disposed, Sub() Me.oTimer.Dispose()

    End Sub

    ''' <summary>
    ''' HAlign values other than Left, Center and Right leave the StringFormat default, which is
    ''' Near. The text is drawn in the area inside the borders, then rotated for the next draw.
    ''' Returning True skips Infragistics' own text drawing for this phase. For example, "ABC" is
    ''' drawn and becomes "BCA", so the next draw shows "BCA".
    ''' </summary>
    Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean _
                Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
        Dim leTextHAlign As Infragistics.Win.HAlign = drawParams.AppearanceData.TextHAlign
        Dim loStringFormat As New Drawing.StringFormat
        If leTextHAlign = HAlign.Left Then
            loStringFormat.Alignment = Drawing.StringAlignment.Near
        ElseIf leTextHAlign = HAlign.Center Then
            loStringFormat.Alignment = Drawing.StringAlignment.Center
        ElseIf leTextHAlign = HAlign.Right Then
            loStringFormat.Alignment = Drawing.StringAlignment.Far
        End If
        Dim loTextRect As Drawing.RectangleF = New Drawing.RectangleF(drawParams.Element.RectInsideBorders.Left _
                                                                     , drawParams.Element.RectInsideBorders.Top _
                                                                     , drawParams.Element.RectInsideBorders.Width _
                                                                     , drawParams.Element.RectInsideBorders.Height)
        drawParams.Graphics.DrawString(Me.oTelnotoText.ToString(), drawParams.Font, drawParams.TextBrush, loTextRect, loStringFormat)
        loStringFormat.Dispose()
        ' The rotation happens on every draw, not on every tick, so any extra repaint moves the
        ' text one more step.
        Me.TelnoToUpdateText()

        Return True
    End Function

    Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase _
                Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter

        ' Only text elements are filtered, so the border and background still draw normally.
        If TypeOf drawParams.Element Is TextUIElementBase Then
            Return DrawPhase.BeforeDrawForeground
        Else
            Return DrawPhase.None
        End If
    End Function

    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

    Private Sub TelnoToUpdateText()
        Dim lcFirstChar As Char
        ' Empty text has nothing to rotate.
        If Me.oTelnotoText.Length = 0 Then
            Return
        End If
        lcFirstChar = Me.oTelnotoText(0)
        Me.oTelnotoText.Remove(0, 1)
        Me.oTelnotoText.Append(lcFirstChar)
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        oTelnotoLabel.Refresh()
    End Sub

    Private Sub TelnotoLabel_TextChanged(sender As Object, e As EventArgs)
        ' New text restarts the scrolling from its first character.
        Me.oTelnotoText = New System.Text.StringBuilder(oTelnotoLabel.Text)
    End Sub


    Private Sub TelnotoLabel_MouseOver(sender As Object, e As EventArgs)
        ' With the filter removed the label draws its own text, and the stopped timer keeps the
        ' rotation from advancing.
        oTelnotoLabel.DrawFilter = Nothing
        Me.oTimer.Stop()
    End Sub

    Private Sub TelnotoLabel_MouseLeave(sender As Object, e As EventArgs)

        ' The StringBuilder is kept while hovering, so scrolling resumes from the position where
        ' it stopped.
        oTelnotoLabel.DrawFilter = Me
        Me.oTimer.Start()
    End Sub
End Class
