' Stand-in for the commercial WinForms control suite (namespace Infragistics.Win.Misc): only the types and
' members that the TelnoTo library and testForm use. Controls draw as the Windows Forms control
' they inherit; settings are kept so they read back.

Namespace Infragistics.Win.Misc
    Partial Public Class UltraButton
        Inherits Button
    End Class
    Partial Public Class UltraLabel
        Inherits Label
    End Class
    Partial Public Class UltraPanel
        Inherits Panel
    End Class
    Partial Public Class UltraGroupBox
        Inherits GroupBox
    End Class
    Partial Public Class UltraExpandableGroupBox
        Inherits GroupBox
    End Class
    Partial Public Class UltraDropDownButton
        Inherits Button
    End Class
    Partial Public Class UltraTilePanel
        Inherits Panel
    End Class
    Partial Public Class UltraGridBagLayoutPanel
        Inherits Panel
    End Class
    Partial Public Class UltraFlowLayoutManager
        Inherits Component
    End Class
    Partial Public Class UltraGridBagLayoutManager
        Inherits Component
    End Class
    Partial Public Class UltraNavigationBar
        Inherits Control
    End Class
    Partial Public Class UltraSplitter
        Inherits Splitter
    End Class
End Namespace
