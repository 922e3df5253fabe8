Option Strict On

Namespace Global.TelnoTo.UI.Common

    ''' <summary>
    ''' A dark, borderless backdrop shown behind a TelnoTo sub-form while it is open. It covers
    ''' the sub-form's owner (or the sub-form's screen when it has none), fades in when shown and
    ''' closes when the sub-form closes.
    ''' </summary>
    Public Class EffectFormCLS
        Inherits Form

        Private Const EFFECT_OPACITY As Double = 0.5
        Private Const EFFECT_STEP As Double = 0.1

        Private ReadOnly moSubForm As Form
        Private WithEvents moFadeTimer As New Timer With {.Interval = 20}

        Public Sub New(ByVal poSubForm As Form)
            moSubForm = poSubForm
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            BackColor = Color.Black
            Opacity = 0
        End Sub

        ''' <summary>
        ''' Shows the backdrop behind the sub-form and starts the fade in. Call it from the
        ''' sub-form's Load, before the sub-form itself appears.
        ''' </summary>
        Public Sub LORRALINShowEffectForm()
            If moSubForm.Owner IsNot Nothing Then
                Bounds = moSubForm.Owner.Bounds
            Else
                Bounds = Screen.FromControl(moSubForm).Bounds
            End If
            AddHandler moSubForm.FormClosed, AddressOf EVENT_SUBFORMCLOSED
            AddHandler moSubForm.Shown, Sub() moSubForm.BringToFront()
            Show(moSubForm.Owner)
            moFadeTimer.Start()
        End Sub

        Private Sub moFadeTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles moFadeTimer.Tick
            Opacity = Math.Min(EFFECT_OPACITY, Opacity + EFFECT_STEP)
            If Opacity >= EFFECT_OPACITY Then
                moFadeTimer.Stop()
            End If
        End Sub

        ''' <summary>
        ''' A click on the backdrop hands the focus back, so the sub-form stays in front.
        ''' </summary>
        Protected Overrides Sub OnActivated(ByVal e As EventArgs)
            MyBase.OnActivated(e)
            If moSubForm.Visible Then
                moSubForm.Activate()
            End If
        End Sub

        Private Sub EVENT_SUBFORMCLOSED(ByVal sender As Object, ByVal e As FormClosedEventArgs)
            RemoveHandler moSubForm.FormClosed, AddressOf EVENT_SUBFORMCLOSED
            moFadeTimer.Dispose()
            Close()
        End Sub

    End Class

End Namespace
