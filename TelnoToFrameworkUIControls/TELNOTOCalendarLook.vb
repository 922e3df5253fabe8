' Adds the shared TelnoTo property set to the calendar-look component, with two TRUE/FALSE/NONE
' flags that apply preset appearance. The font flag sets the day-header font, and the style flag
' recolours day cells, the today header, weekday headers and Sunday text. Both setters store the
' value and apply it at once. Values other than TRUE leave earlier changes in place rather than
' undoing them. The remaining properties are only stored.
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win
Imports System.Drawing


Public Class TelnoToCalendarLook
    Inherits UltraCalendarLook
    Implements iTelnoToControlProperty


#Region " Class Member Declarations "

    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    ''' <summary>
    ''' Starts at NONE, so the day-header font stays at the base class setting until
    ''' TelnoToUseFontStyle is set to TRUE.
    ''' </summary>
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

#End Region

#Region " Class Property Declarations "

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = value
            ' Runs on every assignment, but only TRUE changes anything.
            TelnoToSetFontStyle(meUseFontStyle)
        End Set
    End Property
    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                TelnoToSetTelnoToStyle()
            End If
        End Set
    End Property

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

#End Region

#Region " Class Method Declarations "

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.DayHeaderAppearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            ' The point size is the literal 10 here, not PropertyListBAS.TELNOTO_FONTSIZE, so it
            ' does not follow that shared setting.
            Me.DayHeaderAppearance.FontData.SizeInPoints = 10
            Me.DayHeaderAppearance.FontData.Bold = DefaultableBoolean.True
        End If
    End Sub

    Private Sub TelnoToSetTelnoToStyle()
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            '일자 색 변경
            Me.DayAppearance.BackColor = Color.White
            ' BackColor and BackColor2 are both white, so day cells show a flat colour whatever
            ' gradient the base look uses.
            Me.DayAppearance.BackColor2 = Color.White
            Me.DayAppearance.BorderColor = Color.Silver
            '일자 색 변경

            '현재일 색 변경
            Me.TodayHeaderAppearance.BackColor = Color.FromArgb(&HE0, &HE0, &HE0)
            ' The today header's BackColor is assigned more than once in this block, and the last
            ' assignment wins, so it ends as Silver.
            Me.TodayHeaderAppearance.BackColor = Color.Silver
            Me.TodayHeaderAppearance.BackGradientStyle = GradientStyle.Vertical
            Me.TodayHeaderAppearance.BorderColor = Color.Silver
            '현재일 색 변경

            '요일 색 변경
            Me.DayOfWeekHeaderAppearance.BackColor = Color.FromArgb(&HEB, &HEB, &HEB)
            Me.DayOfWeekHeaderAppearance.ForeColor = Color.FromArgb(&H41, &H41, &H41)
            ' The day-header text colour set here is independent of the day-header font set by
            ' TelnoToSetFontStyle. Enabling both flags gives bold 10-point text in this grey.
            Me.DayHeaderAppearance.ForeColor = Color.FromArgb(&H41, &H41, &H41)
            '주말 색 변경
            Me.DaysOfWeekLook(DayOfWeekEnum.Sunday).Appearance.ForeColor = Color.Red
            '오늘 색 변경
            Me.TodayHeaderAppearance.BackColor = Color.Silver

        End If
    End Sub
#End Region


End Class
