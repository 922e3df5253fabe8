' Extends the Infragistics explorer bar so that two tri-state properties apply the shared font and
' visual style. Setting the font property stores the value and passes it to TelnoToSetFontStyle,
' and setting the style property to TRUE applies fixed colors and a rounded border. Both setters
' then invalidate the control so it repaints. The other four properties are only stored.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports TelnoTo.UI.Common

Public Class TelnoToExplorerBar
    Inherits UltraExplorerBar
    Implements iTelnoToControlProperty

#Region " Declarations "
    ''' <summary>
    ''' NONE is the starting state, and neither setter applies any styling for it.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE 'TelnoTo Style 사용 여부
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

#End Region

#Region " Properties "

    'TelnoTo Font Style 사용 여부
    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return Me.meUseFontStyle
        End Get
        Set(ByVal value As PropertyListBAS.ENUM_TRUEFALSE)
            Me.meUseFontStyle = value

            Me.TelnoToSetFontStyle(Me.meUseFontStyle)

            Me.Invalidate()
        End Set
    End Property

    'TelnoTo Style 사용 여부
    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value

            ' Only TRUE applies styling; FALSE or NONE leaves the current colors and border as
            ' they are.
            If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                TelnoToSetTelnoToStyle()
            End If
            Me.Invalidate()
        End Set
    End Property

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
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        ' TRUE sets the shared font name and size, FALSE clears the style library, font name and
        ' size, and NONE changes nothing.
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
        ElseIf peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            Me.Appearance.StyleLibraryName = Nothing
            Me.Appearance.FontData.Name = Nothing
            Me.Appearance.FontData.SizeInPoints = 0
        End If
    End Sub

    Private Sub TelnoToSetTelnoToStyle()
        ' With OS themes off, the explicit colors and rounded border below are used for drawing.
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Appearance.BorderColor = PropertyListBAS.TELNOTO_BORDERCOLOR
        Me.BorderStyle = UIElementBorderStyle.Rounded1
    End Sub
#End Region

End Class
