Imports System.Windows.Forms
Imports System.Drawing.Design
Imports Infragistics.Win
Imports Infragistics.Win.Misc

''' <summary>
''' Flow layout manager carrying the shared interface properties. They are plain stored values
''' and do not affect layout.
''' </summary>
Public Class TelnoToFlowLayoutManager
    Inherits UltraFlowLayoutManager
    Implements iTelnoToControlProperty

#Region " Declarations "
    'TelnoTo Font Style 사용 여부
    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE

    'TelnoTo Style 사용 여부
    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE

    'TelnoTo Input 데이터 보호 여부
    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

    'TelnoTo Input 데이터 제한 Type
    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

    'TelnoTo Bind 상세 Code 정보
    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

    'TelnoTo Bind Code 정보
    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

#End Region

#Region " Method "

    ''' <summary>
    ''' Left empty to satisfy the interface, so the font setting has no effect on this
    ''' component.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

#End Region

End Class
