' Extends the Infragistics week-view schedule control with the TelnoTo property set, so code
' working through iTelnoToControlProperty can handle it like other TelnoTo controls.
Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinSchedule

''' <summary>
''' Week-view scheduler that carries the common TelnoTo properties required by
''' iTelnoToControlProperty.
''' </summary>
Public Class TelnoToWeekView
    Inherits UltraWeekView
    Implements iTelnoToControlProperty

#Region "TelnoTo Default Property"
    ''' <summary>
    ''' These auto-implemented properties hold plain values and start at 0, which is NONE in each of
    ''' these enums.
    ''' </summary>
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA
    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER
#End Region

    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

End Class
