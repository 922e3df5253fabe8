Imports TelnoTo.Framework.UIControls

Public Class TransparentControlTests
    ''' <summary>
    ''' Subclass that exposes the protected paint handlers, so the test can render the control
    ''' straight onto a bitmap's Graphics without a window.
    ''' </summary>
    Private Class Probe
        Inherits TelnoToTransparentControl
        Public Sub PaintOn(g As Graphics)
            ' Background is painted before the foreground, the same order a form uses.
            OnPaintBackground(New PaintEventArgs(g, ClientRectangle))
            OnPaint(New PaintEventArgs(g, ClientRectangle))
        End Sub
    End Class

    ''' <summary>
    ''' Yellow and red both have brightness exactly 0.5, so only darker pixels such as the black
    ''' text count; the rectangle's right and bottom edges are exclusive.
    ''' </summary>
    Private Shared Function Inked(bmp As Bitmap, area As Rectangle) As Boolean
        For x As Integer = area.Left To area.Right - 1
            For y As Integer = area.Top To area.Bottom - 1
                If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub TextAndImageAreDrawnByTheAlignmentOverWhatIsBehind()
        Using c As New Probe() With {.Size = New Size(200, 100), .Text = "WWW", .ForeColor = Color.Black, .TelnoToTextAlign = ContentAlignment.BottomRight},
              image As New Bitmap(8, 8), bmp As New Bitmap(200, 100), g As Graphics = Graphics.FromImage(bmp)
            Using gi As Graphics = Graphics.FromImage(image)
                gi.Clear(Color.Red)
            End Using
            c.TelnoToImage = image
            g.Clear(Color.Yellow)
            c.PaintOn(g)
            Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(2, 2).ToArgb())
            ' The band x 100–183, y 60–99 is where bottom-right aligned text must appear.
            Assert.True(Inked(bmp, New Rectangle(100, 60, 84, 40)))
            Assert.False(Inked(bmp, New Rectangle(0, 20, 100, 40)))
            ' Yellow surviving here shows the control left what was behind it unpainted.
            Assert.Equal(Color.Yellow.ToArgb(), bmp.GetPixel(190, 10).ToArgb())
        End Using
    End Sub
End Class
