' Extends the Infragistics tab control with a two-way house style and the shared font. Setting
' TelnoToUseTelnoToStyle to TRUE switches to the VisualStudio2012 look with 2-pixel tab spacing,
' FALSE returns to the Office2003 look, and NONE, the starting value, changes nothing. Each setter
' repaints the control after applying its value.
Option Explicit On
Option Strict On

Imports Infragistics.Win

Public Class TelnoToTabControl : Inherits Infragistics.Win.UltraWinTabControl.UltraTabControl
    Implements iTelnoToControlProperty

#Region " Common Local Variable "

    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

#End Region

#Region " Font Property "

    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = Value
            TelnoToSetFontStyle(meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property

#End Region

#Region " TelnoToStyle Property "

    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            ' Unlike the status bar, the style is applied immediately on every set, with no
            ' BeginInit and EndInit deferral.
            TelnoToSetTabStyle()
            Me.Invalidate()
        End Set
    End Property

#End Region

#Region " DB Binding Property "

    ''' <summary>
    ''' Stored and returned as set; nothing in this class reads these values.
    ''' </summary>
    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

#End Region

#Region " FormBinding Property "

    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

#End Region

#Region " Set TelnoTo Tab STyle "

    Private Sub TelnoToSetTabStyle()
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            MyBase.InterTabSpacing = 2
            MyBase.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2012

        ElseIf meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            MyBase.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
            ' Assigning Nothing gives the property the default value of its type.
            MyBase.InterTabSpacing = Nothing
        End If
    End Sub

    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        ' Only TRUE applies the font; FALSE does not restore an earlier font.
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            With MyBase.Appearance.FontData
                .Name = PropertyListBAS.TELNOTO_FONTNAME
                .SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
            End With
        End If
    End Sub

#End Region

End Class
