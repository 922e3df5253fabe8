' Extends the option-set editor so that its two style switches take effect as soon as they are
' assigned. Each setter writes its backing field, runs the matching helper and then invalidates
' the control so it repaints. The helpers read a three-state value: TRUE applies the house style,
' FALSE clears it where a clearing branch exists, and NONE leaves the control alone. The
' protection and binding settings are only stored.
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinListBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports Infragistics.Win.Misc
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabControl

Imports System.Drawing
Imports System.Design

Public Class TelnoToOptionSet
    Inherits Infragistics.Win.UltraWinEditors.UltraOptionSet

    Implements iTelnoToControlProperty


    ''' <summary>
    ''' Starting at NONE means neither helper alters the control until a setter assigns TRUE or
    ''' FALSE.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE


    Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE

    Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

#Region "Property Set"
    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            TelnoToSetOptionStyle()

            Me.Invalidate()
        End Set
    End Property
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
#End Region


#Region "Private Method"

    Private Sub TelnoToSetOptionStyle()

        ' Only TRUE has an effect, so changing back to FALSE keeps the solid border.
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        End If
    End Sub

#End Region

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
        ElseIf peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            ' Assigning Nothing clears the font name and resets the size to its type's default
            ' value, which undoes the TRUE branch.
            Me.Appearance.FontData.Name = Nothing
            Me.Appearance.FontData.SizeInPoints = Nothing
        End If
    End Sub
End Class
