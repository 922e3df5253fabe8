Option Strict On
Imports System.Drawing.Drawing2D

''' <summary>
''' Builds clipping regions with rounded corners for the TelnoTo buttons.
''' </summary>
Public Class RoundControlCLS

    ''' <summary>
    ''' The corners left square. None rounds all four.
    ''' </summary>
    Public Enum Corner
        None = 0
    End Enum

    ''' <summary>
    ''' A region of rect whose corners are quarter circles of the given radius.
    ''' </summary>
    Public Shared Function RoundedRegion(ByVal rect As Rectangle, ByVal radius As Integer, ByVal corner As Corner) As Region
        Dim liDiameter As Integer = radius * 2
        Using loPath As New GraphicsPath()
            loPath.AddArc(rect.X, rect.Y, liDiameter, liDiameter, 180, 90)
            loPath.AddArc(rect.Right - liDiameter, rect.Y, liDiameter, liDiameter, 270, 90)
            loPath.AddArc(rect.Right - liDiameter, rect.Bottom - liDiameter, liDiameter, liDiameter, 0, 90)
            loPath.AddArc(rect.X, rect.Bottom - liDiameter, liDiameter, liDiameter, 90, 90)
            loPath.CloseFigure()
            Return New Region(loPath)
        End Using
    End Function

End Class
