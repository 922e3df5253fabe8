Imports TelnoTo.Framework.UIControls

Public Class TransparentControlTests
    Private Class Probe
        Inherits TelnoToTransparentControl
        Public Function Place(g As Graphics, client As Rectangle, align As ContentAlignment) As Rectangle
            Return TelnoToGetTextRectangle("abc", SystemFonts.DefaultFont, g, client, align)
        End Function
    End Class

    <Fact>
    Public Sub TextIsPlacedByItsAlignment()
        Using c As New Probe(), bmp As New Bitmap(10, 10), g As Graphics = Graphics.FromImage(bmp)
            Dim client As New Rectangle(0, 0, 200, 100)
            Assert.Equal(client, c.Place(g, client, ContentAlignment.TopLeft))
            Dim r As Rectangle = c.Place(g, client, ContentAlignment.BottomRight)
            Assert.InRange(client.Right - r.Right, 0, 1)
            Assert.InRange(client.Bottom - r.Bottom, 0, 1)
        End Using
    End Sub
End Class
