' Holds the vertical and horizontal grid-line choices for one FpSpread and pushes each choice onto
' every sheet of that spread as soon as it is set. The type converter attribute and the ToString
' override let a property grid show it as an expandable node whose collapsed text reads, for
' example, "V : GRID, H : NONE". Each setter stores the value, maps it to a FarPoint GridLine
' through TelnoToSetGridLine and then repaints the spread.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports FarPoint.Win.Spread

<TypeConverter(GetType(ExpandableObjectConverter))> _
<Description("TelnoToSpreadGridLine")> _
Public Class TelnoToSpreadGridLineCLS : Inherits ExpandableObjectConverter

    Private meVerticalGridLine As PropertyListBAS.ENUM_SPDGRIDLINE = PropertyListBAS.ENUM_SPDGRIDLINE.DEFAULT
    Private meHorizontalGridLine As PropertyListBAS.ENUM_SPDGRIDLINE = PropertyListBAS.ENUM_SPDGRIDLINE.DEFAULT
    ''' <summary>
    ''' Set once by the constructor and used by every setter, so it must not be Nothing when either
    ''' property is assigned.
    ''' </summary>
    Private moSpread As FpSpread

    Public Sub New(ByVal poSpread As FpSpread)
        moSpread = poSpread
    End Sub

    <Description("Spread Vertical GridLine")> _
    Public Property TelnoToVerticalGridLine() As PropertyListBAS.ENUM_SPDGRIDLINE
        Get
            Return meVerticalGridLine
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_SPDGRIDLINE)
            meVerticalGridLine = Value
            TelnoToSetGridLine(meVerticalGridLine, True)
            moSpread.Invalidate()
        End Set
    End Property

    <Description("Spread Horizontal GridLine")> _
    Public Property TelnoToHorizontalGridLine() As PropertyListBAS.ENUM_SPDGRIDLINE
        Get
            Return meHorizontalGridLine
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_SPDGRIDLINE)
            meHorizontalGridLine = Value
            TelnoToSetGridLine(meHorizontalGridLine, False)
            moSpread.Invalidate()
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return ("V : " & TelnoToVerticalGridLine.ToString & ", H : " & TelnoToHorizontalGridLine.ToString)
    End Function

    ''' <summary>
    ''' Applies the choice only to the sheets that exist at call time, so sheets added later keep
    ''' their own lines until a property is set again. GRID becomes a flat line and NONE removes the
    ''' line; any other value, including the DEFAULT each field starts with, leaves the sheet's
    ''' current line untouched.
    ''' </summary>
    Private Sub TelnoToSetGridLine(ByVal peGridLine As PropertyListBAS.ENUM_SPDGRIDLINE, ByVal pbIsVertical As Boolean)
        Dim loSheet As SheetView
        For Each loSheet In moSpread.Sheets
            Select Case peGridLine
                Case PropertyListBAS.ENUM_SPDGRIDLINE.GRID
                    If pbIsVertical Then
                        loSheet.VerticalGridLine = New GridLine(GridLineType.Flat)
                    Else
                        loSheet.HorizontalGridLine = New GridLine(GridLineType.Flat)
                    End If
                Case PropertyListBAS.ENUM_SPDGRIDLINE.NONE
                    If pbIsVertical Then
                        loSheet.VerticalGridLine = New GridLine(GridLineType.None)
                    Else
                        loSheet.HorizontalGridLine = New GridLine(GridLineType.None)
                    End If
            End Select
        Next
    End Sub

End Class
