' Stand-in for the commercial WinForms control suite (namespace Infragistics.Win.Misc): the members of
' UltraButton and UltraPanel that TelnoToSpread's search panel uses, kept so they read back. Temporary:
' the lead removes any that the suite's own stand-in files (stubs/Infragistics) also declare.

Namespace Infragistics.Win.Misc
    Partial Public Class UltraButton
        Public ReadOnly Property Appearance As New Infragistics.Win.Appearance
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property StyleLibraryName As String
    End Class

    Partial Public Class UltraPanel
        Public ReadOnly Property Appearance As New Infragistics.Win.Appearance
        Public Property UseOsThemes As DefaultableBoolean
        Public Shadows Property BorderStyle As UIElementBorderStyle

        Private moClientArea As Panel
        ''' <summary>The inner panel that holds the panel's child controls.</summary>
        Public ReadOnly Property ClientArea As Panel
            Get
                If moClientArea Is Nothing Then
                    moClientArea = New Panel With {.Dock = DockStyle.Fill}
                    Controls.Add(moClientArea)
                End If
                Return moClientArea
            End Get
        End Property
    End Class
End Namespace
