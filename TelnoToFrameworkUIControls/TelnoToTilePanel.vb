' Tile panel that carries the same TelnoTo property set as the other controls so it satisfies the
' shared interface.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.Misc.UltraTilePanel
Imports Infragistics.Win

Public Class TelnoToTilePanel
    Inherits UltraTilePanel
    Implements iTelnoToControlProperty

    ''' <summary>
    ''' These are plain stored values; setting them triggers no restyling or repaint here.
    ''' </summary>
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA
    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub
End Class
