''' <summary>
''' Extends the Infragistics day view with one designer switch that applies a fixed light colour
''' scheme to the background, border and time slots. The other interface properties are plain stored
''' values, and the font-style method leaves the control unchanged.
''' </summary>
Public Class TelnoToDayView
    Inherits Infragistics.Win.UltraWinSchedule.UltraDayView
    Implements iTelnoToControlProperty

    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            ' Only TRUE applies the colours; switching back to FALSE or NONE keeps whatever
            ' colours were last applied.
            If (meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE) Then
                TelnoToSetTelnoToStyle()
            End If


        End Set
    End Property
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA
    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

    Private Sub TelnoToSetTelnoToStyle()
        If (meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE) Then
            ' Colours are written only in design mode, so setting the switch at run time has no
            ' visible effect.
            If Me.DesignMode Then
                Me.Appearance.BackColor = Color.White
                Me.Appearance.BorderColor = Color.FromArgb(224, 224, 224)
                Me.NonWorkingHourTimeSlotAppearance.BackColor = Color.White
                Me.SelectedTimeSlotAppearance.BackColor = Color.FromArgb(212, 235, 243)
                Me.WorkingHourTimeSlotAppearance.BackColor = Color.White

            End If
        End If
    End Sub


End Class
