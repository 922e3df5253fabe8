' Track bar that carries the common TelnoTo property set as plain stored values, and none of them
' changes the control.
Imports Infragistics.Win.UltraWinEditors

Public Class TelnoToTrackBar
    Inherits UltraTrackBar
    Implements iTelnoToControlProperty

    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

    ''' <summary>
    ''' The empty body satisfies iTelnoToControlProperty, and no font is applied.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
    End Sub

End Class
