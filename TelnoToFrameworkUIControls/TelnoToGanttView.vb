Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGanttView
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Imports TelnoTo.Framework
Imports TelnoTo.Framework.BAS
Imports TelnoTo.Framework.PropertyListBAS

''' <summary>
''' Gantt view carrying the shared iTelnoToControlProperty settings. The properties are plain
''' auto-properties, so setting them changes neither appearance nor binding in this class.
''' </summary>
Public Class TelnoToGanttView
    Inherits UltraGanttView
    Implements iTelnoToControlProperty


#Region " 멤버변수 선언 "
#End Region

#Region " 속성 "
    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

#End Region

#Region " Public Function "

    ''' <summary>
    ''' Fulfils the interface member with an empty body, so peFontStyle is accepted and the
    ''' view's font stays as it is.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

#End Region

End Class
