' Wraps the Infragistics print preview control in the iTelnoToControlProperty contract, with an
' empty font-style hook and settings kept as auto-implemented values that nothing in the class
' reads.
Imports TelnoTo.Framework.UIControl

''' <summary>
''' Print preview that carries the shared iTelnoToControlProperty settings and adds no behaviour.
''' </summary>
Public Class TelnoToPrintPreviewControl : Inherits Infragistics.Win.Printing.UltraPrintPreviewControl : Implements iTelnoToControlProperty

#Region " Constructor "

    Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " Properties overrided  "

    ''' <summary>
    ''' Calling this has no effect: the argument is ignored, so the preview keeps the font of the
    ''' base control.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

#End Region

#Region " iTelnoToControlProperty "

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

#End Region

End Class
