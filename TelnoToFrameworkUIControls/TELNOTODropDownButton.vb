' Extends the Infragistics drop-down button with two designer-visible switches, one for a fixed
' flat house look and one for the house font. Each setter stores its value and, only when that
' value is TRUE, writes straight into the base button's appearance; the control is then
' invalidated so the change repaints. Neither path undoes earlier changes, so setting a switch
' back to FALSE or NONE keeps whatever TRUE applied. The two switches write separate settings, so
' the order in which a designer assigns them does not matter.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Public Class TelnoToDropDownButton
    Inherits Infragistics.Win.Misc.UltraDropDownButton
    Implements iTelnoToControlProperty

    ''' <summary>
    ''' Only TRUE sets the house font at 10 points; other values leave the font as it is.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Appearance.FontData.SizeInPoints = 10
        End If
    End Sub

#Region "Property Declare"
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

#End Region

#Region "PropertyCreate"
    <Browsable(True), Category("TelnoTo Design"), Description("TelnoTo Style 적용 여부 설정")> _
    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = value
            ' Only TRUE triggers a restyle and repaint; FALSE or NONE is stored, but nothing
            ' already applied is reverted.
            If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                TelnoToSetTelnoToStyle()
                Me.Invalidate()
            End If

        End Set
    End Property

    <Browsable(True), Category("TelnoTo Design"), Description("Font Style 적용 여부 설정")> _
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = value
            TelnoToSetFontStyle(meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

#End Region

#Region "Method"
    Private Sub TelnoToSetTelnoToStyle()
        ' The clipping region is skipped in the designer and is computed from ClientRectangle at
        ' the moment of assignment, so it matches the control's size when the style was switched
        ' on.
        If Me.DesignMode = False Then
            Me.Region = RoundControlCLS.RoundedRegion(Me.ClientRectangle, 1, RoundControlCLS.Corner.None)
        End If
        Me.StyleLibraryName = "none"
        Me.Appearance.BackColor = Color.White
        Me.Appearance.BorderColor = Color.Silver
        Me.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
    End Sub
#End Region

End Class
