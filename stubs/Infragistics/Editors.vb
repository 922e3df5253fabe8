' Stand-in for the commercial WinForms control suite (namespace Infragistics.Win.UltraWinEditors and .UltraWinMaskedEdit): only the types and
' members that the TelnoTo library and testForm use. Controls draw as the Windows Forms control
' they inherit; settings are kept so they read back.

Namespace Infragistics.Win.UltraWinEditors
    Partial Public Class UltraTextEditor
        Inherits TextBox
    End Class
    Partial Public Class UltraCheckEditor
        Inherits CheckBox
    End Class
    Partial Public Class UltraComboEditor
        Inherits ComboBox
    End Class
    Partial Public Class UltraOptionSet
        Inherits Panel
    End Class
    Partial Public Class UltraDateTimeEditor
        Inherits MaskedTextBox
    End Class
    Partial Public Class UltraPictureBox
        Inherits PictureBox
    End Class
    Partial Public Class UltraColorPicker
        Inherits ComboBox
    End Class
    Partial Public Class UltraTrackBar
        Inherits TrackBar
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinMaskedEdit
    Partial Public Class UltraMaskedEdit
        Inherits MaskedTextBox
    End Class
End Namespace
