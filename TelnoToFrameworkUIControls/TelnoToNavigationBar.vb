' Extends the navigation bar with the shared control-property interface. Its six style, protection
' and binding settings are plain auto-properties that nothing here reads, so setting them leaves
' the bar unchanged.
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinListBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports Infragistics.Win.Misc
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabControl

Imports System.Design

Public Class TelnoToNavigationBar
    Inherits UltraNavigationBar

    Implements iTelnoToControlProperty

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE


    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER


    ''' <summary>
    ''' The interface method has an empty body, so calling it leaves the bar's font as it is.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

End Class
