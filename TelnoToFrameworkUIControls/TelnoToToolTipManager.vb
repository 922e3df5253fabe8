' Tooltip manager whose two TelnoTo switches restyle its Appearance as soon as they are set. The
' font switch applies the framework font name and size, and the style switch applies a vertical
' gradient, a border colour and the Office2007 display style. Each acts only on TRUE, so a later
' FALSE or NONE leaves earlier styling in place. The data-protect, data-type and bind properties
' are only stored.
Imports Infragistics.Win.UltraWinToolTip
Imports Infragistics.Win
Imports System.Drawing
Public Class TelnoToToolTipManager
    Inherits UltraToolTipManager
    Implements iTelnoToControlProperty

    ''' <summary>
    ''' Both switches start at NONE, and field initializers bypass the setters, so nothing is
    ''' restyled at construction.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return (meUseFontStyle)
        End Get
        Set(Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = Value
            ' The new value is passed on, so FALSE or NONE still reaches TelnoToSetFontStyle but
            ' falls through without touching the font.
            TelnoToSetFontStyle(meUseFontStyle)
        End Set
    End Property

    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return (meUseTelnoToStyle)
        End Get
        Set(Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            TelnoToSetToolTipStyle()
        End Set
    End Property

    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
        End If

    End Sub

    Private Sub TelnoToSetToolTipStyle()

        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.BackColor = Color.FromArgb(189, 226, 244)
            ' BackColor and BackColor2 are the two ends of the vertical gradient set below, and
            ' the border reuses the BackColor2 values.
            Me.Appearance.BackColor2 = Color.FromArgb(179, 216, 234)

            Me.Appearance.BackGradientStyle = GradientStyle.Vertical
            Me.Appearance.BorderColor = Color.FromArgb(179, 216, 234)
            Me.DisplayStyle = ToolTipDisplayStyle.Office2007

        End If

    End Sub

End Class
