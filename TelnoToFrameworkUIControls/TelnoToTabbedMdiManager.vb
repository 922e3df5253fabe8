' Extends the Infragistics tabbed MDI manager with the shared font and a grey gradient tab style,
' each switched by an enum property whose setter applies it at once. The font path also bolds the
' active and selected tabs and gives them dark grey text; the style path sets tab spacing, the
' VisualStudio2010 tab style, hot tracking, gradients for each tab state and a white background.
' Only TRUE does anything in either path, so setting FALSE or NONE afterwards leaves the earlier
' settings in place.
Option Explicit On
Option Strict On

Imports Infragistics.Win

Public Class TelnoToTabbedMdiManager : Inherits Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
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
            ' Unlike the tab control and status bar, neither setter in this class calls
            ' Invalidate.
            TelnoToSetFontStyle(meUseFontStyle)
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
            TelnoToSetTelnoToStyle()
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

#Region " Binding Property "

    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

#End Region

    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            With MyBase.Appearance.FontData
                .Name = PropertyListBAS.TELNOTO_FONTNAME
                .SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
            End With

            ' Both states are bold, but active tab text (50,50,50) is darker than selected tab
            ' text (122,122,122).
            With MyBase.TabSettings.ActiveTabAppearance
                .FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .ForeColor = System.Drawing.Color.FromArgb(50, 50, 50)
            End With
            With MyBase.TabSettings.SelectedTabAppearance
                .FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .ForeColor = System.Drawing.Color.FromArgb(122, 122, 122)
            End With

        End If
    End Sub

#Region " TabbedMDIManager Set TelnoToStyle "

    Private Sub TelnoToSetTelnoToStyle()
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            With MyBase.TabGroupSettings
                .InterTabSpacing = 2
                .TabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2010
            End With

            ' Active, hot-tracked and selected tabs share one gradient from (224,224,224) down to
            ' white, while plain tabs use a darker one from (214,214,214) to (196,196,196), so
            ' only plain tabs differ in shade.
            With MyBase.TabSettings
                .HotTrack = Infragistics.Win.DefaultableBoolean.True

                .ActiveTabAppearance.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
                .ActiveTabAppearance.BackColor2 = System.Drawing.Color.White
                .ActiveTabAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

                .HotTrackTabAppearance.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
                .HotTrackTabAppearance.BackColor2 = System.Drawing.Color.White
                .HotTrackTabAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

                .SelectedTabAppearance.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
                .SelectedTabAppearance.BackColor2 = System.Drawing.Color.White
                .SelectedTabAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

                .TabAppearance.BackColor = System.Drawing.Color.FromArgb(214, 214, 214)
                .TabAppearance.BackColor2 = System.Drawing.Color.FromArgb(196, 196, 196)
                .TabAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            End With
            ' The manager's own background is set to white only on the TRUE path, together with
            ' the tab settings above.
            Me.Appearance.BackColor = System.Drawing.Color.White
        End If
    End Sub

#End Region

End Class
