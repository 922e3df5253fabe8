' Extends the Infragistics expandable group box with two designer-visible switches: a house style
' for the body and header, and a house font for the body text. Each setter stores the value, calls
' the matching routine, and invalidates so the control repaints. The style routine acts on TRUE
' and FALSE and ignores NONE, while the font routine acts only on TRUE. The style routine writes
' the header appearance and body back colour, and the font routine writes only the body font, so
' neither overrides the other.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Public Class TelnoToExpandableGroupBox
    Inherits Infragistics.Win.Misc.UltraExpandableGroupBox
    Implements iTelnoToControlProperty

#Region "Property Declare"
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
#End Region

#Region "PropertyCreate"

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
    <Browsable(True), Category("TelnoTo Design"), Description("TelnoTo Style 적용 여부 설정")> _
       Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            TelnoToSetExpandableGroupBoxStyle()
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER


#End Region

#Region "Method"
    Private Sub TelnoToSetExpandableGroupBoxStyle()
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.BackColor = Color.White
            Me.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ' Header text gets a fixed opaque RGB colour (20, 148, 184); the FALSE branch clears
            ' it back to Color.Empty.
            Me.HeaderAppearance.ForeColor = Color.FromArgb(20, 148, 184)
        ElseIf meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            Me.Appearance.BackColor = Color.Empty
            Me.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.Default
            ' The header font name and size are cleared here even though TRUE never sets them, so
            ' FALSE also discards any header font chosen elsewhere.
            Me.HeaderAppearance.FontData.Name = Nothing
            Me.HeaderAppearance.ForeColor = Color.Empty
            Me.HeaderAppearance.FontData.SizeInPoints = Nothing
        End If
    End Sub

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            ' Body font size comes from the shared TELNOTO_GROUPBOX_FONTSIZE constant, unlike the
            ' drop-down button's fixed 10 points.
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_GROUPBOX_FONTSIZE
        ElseIf peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then

        End If
    End Sub

#End Region
End Class
