' Stand-in for the commercial WinForms control suite (namespace Infragistics.Win.UltraWinToolbars, Infragistics.Shared and Infragistics.Shared.Serialization): only the types and
' members that the TelnoTo library and testForm use. Controls draw as the Windows Forms control
' they inherit; settings are kept so they read back.

Namespace Infragistics.Shared
    Partial Public Class SubObjectBase
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinToolbars
    Partial Public Class UltraToolbarsManager
        Inherits Component
    End Class
    Partial Public Class ToolBase
        Inherits Infragistics.Shared.SubObjectBase
    End Class
    Partial Public Class ButtonTool
        Inherits ToolBase
    End Class
    Partial Public Class StateButtonTool
        Inherits ToolBase
    End Class
    Partial Public Class TextBoxTool
        Inherits ToolBase
    End Class
    Partial Public Class LabelTool
        Inherits ToolBase
    End Class
    Partial Public Class ListTool
        Inherits ToolBase
    End Class
    Partial Public Class MdiWindowListTool
        Inherits ToolBase
    End Class
    Partial Public Class PopupMenuTool
        Inherits ToolBase
    End Class
    Partial Public Class PopupControlContainerTool
        Inherits ToolBase
    End Class
    Partial Public Class ControlContainerTool
        Inherits ToolBase
    End Class
    Partial Public Class ComboBoxTool
        Inherits ToolBase
    End Class
    Partial Public Class FontListTool
        Inherits ComboBoxTool
    End Class
    Partial Public Class RibbonTab
    End Class
    Partial Public Class RibbonGroup
    End Class
    Partial Public Class UltraToolbarsDockArea
        Inherits Control
    End Class
End Namespace
