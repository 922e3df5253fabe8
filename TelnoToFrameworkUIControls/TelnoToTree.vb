''' <summary>
''' Extends the UltraTree control with two style switches whose setters apply their effect at once
''' and then invalidate. TelnoToUseTelnoToStyle sets the border, and TelnoToUseFontStyle sets the
''' appearance font. The remaining Telno properties are only stored.
''' </summary>
Public Class TelnoToTree
    Inherits Infragistics.Win.UltraWinTree.UltraTree
    Implements iTelnoToControlProperty

    ''' <summary>
    ''' NONE is the default, so no styling is applied until a setter runs.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    ''' <summary>
    ''' Defines if border style of control will follow to control standards
    ''' </summary>
    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            TelnoToSetTreeStyle()
            Me.Invalidate()
        End Set
    End Property
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    ''' <summary>
    ''' defines if fonts are used with same styles
    ''' </summary>
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = Value
            TelnoToSetFontStyle(meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' These four values are kept for other code; this class never reads them.
    ''' </summary>
    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA
    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

    Private Sub TelnoToSetTreeStyle()
        ' TRUE removes the border and FALSE restores the default. NONE leaves the current border
        ' untouched.
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ElseIf meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.Default
        End If
    End Sub


    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        ' Only TRUE changes the font. FALSE and NONE do not reset a font that was applied earlier.
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
        End If
    End Sub

End Class
