' Stand-in for the commercial spreadsheet grid (namespace FarPoint.Win.Spread.CellType): only the header
' renderers that the TelnoTo library and testForm use. They keep their settings so they read back; the
' stand-in's grid draws as a plain Control and does not paint with them.

Namespace FarPoint.Win.Spread.CellType
    ''' <summary>Settings shared by the header renderers.</summary>
    Public MustInherit Class EnhancedHeaderRenderer
        Public Property Name As String
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property RightToLeft As RightToLeft
        Public Property SelectedBackgroundColor As Color
        Public Property SelectedGridLineColor As Color
        Public Property TextRotationAngle As Double
    End Class

    Public Class EnhancedColumnHeaderRenderer
        Inherits EnhancedHeaderRenderer
        Public Property SelectedActiveBackgroundColor As Color
    End Class

    Public Class EnhancedRowHeaderRenderer
        Inherits EnhancedHeaderRenderer
    End Class
End Namespace
