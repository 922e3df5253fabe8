' Stand-in for the commercial WinForms control suite (namespace Infragistics.Win.UltraWinDock, .UltraWinForm, .UltraWinStatusBar, .UltraWinProgressBar, .UltraWinTabControl, .UltraWinTabs, .UltraWinTabbedMdi, .UltraWinTree, .UltraWinListView, .UltraWinListBar, .UltraWinLiveTileView, .UltraWinExplorerBar, .UltraWinSchedule, .UltraWinGanttView, .UltraWinToolTip, .Printing): only the types and
' members that the TelnoTo library and testForm use. Controls draw as the Windows Forms control
' they inherit; settings are kept so they read back.

Namespace Infragistics.Win.UltraWinDock
    Partial Public Class UltraDockManager
        Inherits Component
    End Class
    Partial Public Class AutoHideControl
        Inherits Control
    End Class
    Partial Public Class UnpinnedTabArea
        Inherits Control
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinForm
    Partial Public Class UltraFormManager
        Inherits Component
    End Class
    Partial Public Class UltraFormDockArea
        Inherits Control
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinStatusBar
    Partial Public Class UltraStatusBar
        Inherits StatusStrip
    End Class
    Partial Public Class UltraStatusPanel
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinProgressBar
    Partial Public Class UltraProgressBar
        Inherits ProgressBar
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTabControl
    Partial Public Class UltraTabControl
        Inherits TabControl
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTabs
    Partial Public Class TabGroupUIElement
        Inherits Infragistics.Win.UIElement
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTabbedMdi
    Partial Public Class UltraTabbedMdiManager
        Inherits Component
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTree
    Partial Public Class UltraTree
        Inherits TreeView
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinListView
    Partial Public Class UltraListView
        Inherits ListView
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinListBar
    Partial Public Class UltraListBar
        Inherits Panel
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinLiveTileView
    Partial Public Class UltraLiveTileView
        Inherits Panel
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinExplorerBar
    Partial Public Class UltraExplorerBar
        Inherits Panel
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinSchedule
    Partial Public Class UltraCalendarInfo
        Inherits Component
    End Class
    Partial Public Class UltraCalendarLook
        Inherits Component
    End Class
    Partial Public Class UltraDayView
        Inherits Control
    End Class
    Partial Public Class UltraWeekView
        Inherits Control
    End Class
    Partial Public Class UltraMonthViewSingle
        Inherits MonthCalendar
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGanttView
    Partial Public Class UltraGanttView
        Inherits Control
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinToolTip
    Partial Public Class UltraToolTipManager
        Inherits Component
    End Class
End Namespace

Namespace Infragistics.Win.Printing
    Partial Public Class UltraPrintPreviewControl
        Inherits PrintPreviewControl
    End Class
End Namespace
