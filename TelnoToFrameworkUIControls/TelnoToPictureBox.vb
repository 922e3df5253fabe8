Imports Infragistics.Win.UltraWinEditors
Imports TelnoTo.Framework.UIControl

''' <summary>
''' Picture box that carries the shared iTelnoToControlProperty settings and adds no behaviour of
''' its own.
''' </summary>
Public Class TelnoToPictureBox : Inherits Infragistics.Win.UltraWinEditors.UltraPictureBox : Implements iTelnoToControlProperty

#Region " Constructor "

    Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " Properties overrided  "

    ''' <summary>
    ''' The body is empty, so calling this leaves the font unchanged.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

#End Region

#Region " iTelnoToControlProperty "

    ''' <summary>
    ''' These are plain stored values; setting TelnoToUseTelnoToStyle here restyles nothing.
    ''' </summary>
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

#End Region

End Class ' must inherit from UltraPictureBox
