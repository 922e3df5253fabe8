' Wraps an Infragistics list bar, list view and live tile view, plus the standard WinForms
' ListBox, so that each implements iTelnoToControlProperty and can switch on a house font and look
' through enum-valued properties. Setting a style property stores the value in a private field (or
' an auto-property) and then calls the class's styling method at once. That method reads font and
' border constants from PropertyListBAS, and `Invalidate` usually follows so the change is
' repainted. The data-protect, data-type and binding properties only hold values here; no styling
' code in these classes reads them.
#Region "Imports"


Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListBar
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinLiveTileView

#End Region

#Region "TelnoToListBar"
''' <summary>
''' List bar whose font and look are set through TelnoToUseFontStyle and TelnoToUseTelnoToStyle
''' rather than by editing Appearance directly.
''' </summary>
Public Class TelnoToListBar
    Inherits UltraListBar        '틀 설정
    Implements iTelnoToControlProperty

#Region "Member변수,개체 선언"
    ''' <summary>
    ''' Both fields start at NONE, so the control keeps its designer appearance until one of the
    ''' style properties is assigned.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

#End Region
#Region "iTelnoToControlProperty 인터페이스 구현"

    '#########################################################
    ' TelnoToFont 스타일적용
    ' TelnoToStyle 스타일적용
    ' Tag속성에 컨트롤명을 작성해서 DataProtect/디폴트값/DataType 설정
    '#########################################################

    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(ByVal value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = value
            ' The setter applies the value immediately. Assigning NONE stores it but changes
            ' nothing, because TelnoToSetFontStyle only acts on TRUE or FALSE.
            Me.TelnoToSetFontStyle(meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value

            ' Only TRUE applies the style. Assigning FALSE afterwards stores the value but leaves
            ' the header colours and border already set in place.
            If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                Me.TelnoToSetTelnoToStyle()
            End If
        End Set
    End Property

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

#End Region
#Region "TelnoToFont적용"
    ''' <summary>
    ''' TRUE sets the shared font name and size. FALSE clears the style library name and font name
    ''' and assigns Nothing to the size, which is zero for a numeric property. NONE does nothing.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE

        ElseIf peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            Me.Appearance.StyleLibraryName = Nothing
            Me.Appearance.FontData.Name = Nothing
            Me.Appearance.FontData.SizeInPoints = Nothing
        End If
    End Sub


    Private Sub TelnoToSetTelnoToStyle()
        ' OS themes are turned off before any colour is set, so the explicit colours and flat mode
        ' below are used instead of the themed look.
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False


        '기본속성값
        Me.Appearance.BackColor = Color.White
        Me.Appearance.BorderColor = PropertyListBAS.TELNOTO_BORDERCOLOR
        Me.BorderStyle = UIElementBorderStyle.Solid
        Me.UseFlatMode = Infragistics.Win.DefaultableBoolean.True

        Me.HeaderAppearance.BackColor = Color.FromArgb(93, 126, 145)
        Me.HeaderAppearance.BackColor2 = Color.FromArgb(137, 157, 168)
        Me.HeaderAppearance.BorderColor = Color.White
        Me.HeaderAppearance.BackGradientStyle = GradientStyle.Horizontal

        Me.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Me.HeaderAppearance.ForeColor = Color.FromArgb(251, 255, 255)
    End Sub

#End Region
End Class

#End Region '-TelnoToListBar

#Region "TelnoToListBox"
''' <summary>
''' Plain WinForms ListBox, so its font is set through the Font property and a System.Drawing.Font,
''' not through an Infragistics Appearance.
''' </summary>
Public Class TelnoToListBox
    Inherits  ListBox
    Implements iTelnoToControlProperty

#Region "Member변수,개체 선언"

    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

#End Region
#Region "iTelnoToControlProperty 인터페이스 구현"

    '#########################################################
    ' TelnoToFont 스타일적용
    ' TelnoToStyle 스타일적용
    ' Tag속성에 컨트롤명을 작성해서 DataProtect/디폴트값/DataType 설정
    '#########################################################

    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(ByVal value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = value
            Me.TelnoToSetFontStyle(meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Auto-property with no setter logic: assigning it stores the value only and never changes how
    ''' the list box looks.
    ''' </summary>
    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

#End Region
#Region "TelnoToFont적용"
    ''' <summary>
    ''' Only TRUE has an effect. Unlike the list bar, FALSE does not reset anything, so a font
    ''' applied earlier stays.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            ' A new Font object is built on each call, always with the Regular style, so any bold
            ' or italic set before is replaced.
            Me.Font = New System.Drawing.Font(PropertyListBAS.TELNOTO_FONTNAME, PropertyListBAS.TELNOTO_FONTSIZE, FontStyle.Regular)
        End If
    End Sub

#End Region
End Class
#End Region '-TelnoToListBox

#Region "TelnoToListView"
''' <summary>
''' List view whose binding, font and style values live in private fields. Each setter repaints the
''' control after storing the value.
''' </summary>
Public Class TelnoToListView
    Inherits  UltraListView        '틀 설정
    Implements iTelnoToControlProperty
#Region "Member변수,개체 선언"
    ''' <summary>
    ''' These binding fields back TelnoToBindMaster and TelnoToBindDTL. Setting them triggers a
    ''' repaint but changes no appearance or data.
    ''' </summary>
    Private meBindMasterData As PropertyListBAS.ENUM_BINDMASTER = PropertyListBAS.ENUM_BINDMASTER.NONE
    Private meBindDTLData As PropertyListBAS.ENUM_BINDDETAIL = PropertyListBAS.ENUM_BINDDETAIL.NONE
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

#End Region
#Region "iTelnoToControlProperty 인터페이스 구현"

    '#########################################################
    ' TelnoToFont 스타일적용
    ' TelnoToStyle 스타일적용
    ' Tag속성에 컨트롤명을 작성해서 DataProtect/디폴트값/DataType 설정
    '#########################################################

    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER
        Get
            Return meBindMasterData
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_BINDMASTER)
            meBindMasterData = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL
        Get
            Return meBindDTLData
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_BINDDETAIL)
            meBindDTLData = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = Value
            Me.TelnoToSetFontStyle(meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            ' The value is passed on, so the style method acts on what was just assigned. Every
            ' assignment repaints, even when the value is not TRUE.
            Me.TelnoToSetListViewStyle(meUseTelnoToStyle)
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

#End Region
#Region "TelnoToStyle적용"

    ''' <summary>
    ''' Inside this method the name meUseTelnoToStyle is the parameter, not the class field of
    ''' the same name, so the style follows the value passed in.
    ''' </summary>
    Private Sub TelnoToSetListViewStyle(ByVal meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE)
        ' Only the border is styled here, with no header colours as in the list bar. A value other
        ' than TRUE leaves any border set earlier unchanged.
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
            Me.Appearance.BorderColor = PropertyListBAS.TELNOTO_BORDERCOLOR
            Me.BorderStyle = UIElementBorderStyle.Solid
        End If
    End Sub

#End Region
#Region "TelnoToFont적용"
    ''' <summary>
    ''' Like the ListBox version, only TRUE has an effect, so assigning FALSE keeps the font already
    ''' applied.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
        End If

    End Sub

#End Region
End Class
#End Region '-TelnoToListView

#Region "TelnoToLiveTileView"
''' <summary>
''' Live tile view in which all six interface properties are auto-properties with no setter logic,
''' so assigning them only stores values and triggers no styling or repaint.
''' </summary>
Public Class TelnoToLiveTileView
    Inherits  UltraLiveTileView        '틀 설정
    Implements iTelnoToControlProperty
#Region "Member변수,개체 선언"
#End Region
#Region "iTelnoToControlProperty 인터페이스 구현"

    '#########################################################
    ' TelnoToFont 스타일적용
    ' TelnoToStyle 스타일적용
    ' Tag속성에 컨트롤명을 작성해서 DataProtect/디폴트값/DataType 설정
    '#########################################################
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA
    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

#End Region
#Region "TelnoToFont적용"
    ''' <summary>
    ''' Empty body: setting TelnoToUseFontStyle on this control never changes its font.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

#End Region
End Class
#End Region
