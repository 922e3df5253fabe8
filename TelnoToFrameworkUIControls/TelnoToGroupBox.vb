' Applies visual styling to a group box when either of two flag properties is set. Setting
' TelnoToUseTelnoToStyle stores the flag, then TelnoToSetGroupBoxStyle reads it and applies a
' white background with a bold, colored header. Setting TelnoToUseFontStyle applies the shared
' font through TelnoToSetFontStyle. Both setters repaint the control afterward.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars

Imports TelnoTo.Framework.BAS
Imports TelnoTo.Framework.PropertyListBAS

Public Class TelnoToGroupBox
    Inherits UltraGroupBox
    Implements iTelnoToControlProperty

    ''' <summary>
    ''' Both flags start at NONE, so neither styling step takes effect until a setter receives TRUE.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

#Region " 속성 "
    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            ' Store the value first because TelnoToSetGroupBoxStyle reads the field, not the
            ' incoming value.
            meUseTelnoToStyle = Value

            Me.TelnoToSetGroupBoxStyle()

            ' Invalidate repaints the control so the new appearance shows without waiting for
            ' another paint.
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(ByVal value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = value

            TelnoToSetFontStyle(meUseFontStyle)

            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' These four are plain auto-properties; setting them changes nothing about this control here.
    ''' </summary>
    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

#End Region

#Region " Private Function "
    Private Sub TelnoToSetGroupBoxStyle()
        ' Only TRUE acts. FALSE or NONE skip the block, so any colors applied earlier stay in
        ' place.
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            With Me
                .Appearance.BackColor = Color.White
                .HeaderAppearance.FontData.Bold = DefaultableBoolean.True
                .HeaderAppearance.ForeColor = Color.FromArgb(20, 148, 184)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Callers can run this directly through the interface, applying the font without changing the
    ''' stored flag.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            With Me.Appearance.FontData
                .Name = PropertyListBAS.TELNOTO_FONTNAME
                .SizeInPoints = PropertyListBAS.TELNOTO_GROUPBOX_FONTSIZE
            End With
        End If


    End Sub
#End Region
End Class
