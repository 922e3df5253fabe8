' Stand-in for the commercial spreadsheet grid (namespace FarPoint.Win.Spread.Model): only the types that
' the TelnoTo library and testForm use.

Namespace FarPoint.Win.Spread.Model
    ''' <summary>How formulas name cells.</summary>
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

    ''' <summary>A block of cells: first row and column and how many of each.</summary>
    Public Class CellRange
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row
            Me.Column = column
            Me.RowCount = rowCount
            Me.ColumnCount = columnCount
        End Sub
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer
    End Class
End Namespace
