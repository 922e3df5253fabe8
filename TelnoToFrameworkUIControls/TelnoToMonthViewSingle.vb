' Extends the Infragistics single-month calendar with designer properties for a framework font and
' a compact look, each setter storing its value in a backing field, applying it at once and
' repainting. Both apply routines act only on TRUE, so setting FALSE or NONE later leaves the
' earlier changes in place.
Imports Infragistics.Win.UltraWinSchedule

Public Class TelnoToMonthViewSingle
    Inherits UltraMonthViewSingle
    Implements iTelnoToControlProperty

#Region "Property Set 변수 정의"
    ''' <summary>
    ''' Both start at NONE, which the apply routines ignore, so the control keeps its Infragistics
    ''' defaults until a property is set to TRUE.
    ''' </summary>
    Dim meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Dim meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

#End Region

#Region "Property Set"
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = value
            TelnoToSetFontStyle(meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = value
            TelnoToSetTelnoToStyle()
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE


    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA


    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL


    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

#End Region

#Region "속성 결정 함수"

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

        ' There is no FALSE branch here, and besides name and size the font is also made bold.
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then

            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
            Me.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        End If

    End Sub


    Private Sub TelnoToSetTelnoToStyle()
        ' The compact look is a solid border, compressed weekend columns and one-letter
        ' day-of-week headers.
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            Me.WeekendDisplayStyle = WeekendDisplayStyleEnum.Compressed
            Me.DayOfWeekHeaderDisplayStyle = DayDisplayStyleEnum.SingleLetter
        End If
    End Sub


#End Region

End Class
