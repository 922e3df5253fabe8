' Adds the shared TelnoTo property set to the schedule calendar-info component. Its only behaviour
' is that setting the style flag to TRUE turns off all-day events; the other properties are only
' stored.
Imports Infragistics.Win.UltraWinSchedule


Public Class TelnoToCalendarInfo
    Inherits UltraCalendarInfo
    Implements iTelnoToControlProperty


#Region " Class Member Declarations "

    ''' <summary>
    ''' The flag starts at NONE, so all-day events keep the base class setting until the setter
    ''' receives TRUE.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
#End Region

#Region " Class Property Declarations "
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            ' Only TRUE acts, and the change is one-way: setting FALSE or NONE afterwards leaves
            ' AllowAllDayEvents at False.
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
    ''' <summary>
    ''' Does nothing here. It exists to satisfy iTelnoToControlProperty.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
    End Sub

    Private Sub TelnoToSetTelnoToStyle()
        ' This repeats the setter's test, so a call made while the flag isn't TRUE changes
        ' nothing.
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.AllowAllDayEvents = False
        End If
    End Sub
#End Region


End Class
