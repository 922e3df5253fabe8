' Extends the Infragistics status bar with an opt-in house style and font. Setting
' TelnoToUseTelnoToStyle to TRUE builds four named panels (user, work date, progress and message)
' and then applies fixed colours, borders and a 28-pixel height. BeginInit and EndInit bracket
' designer initialization: while the flag is raised the style setter only records the value, and
' EndInit applies it once the other properties are loaded. The font setter applies the shared font
' name and size at once.
Option Explicit On
Option Strict On

Imports Infragistics.Win

Public Class TelnoToStatusBar : Inherits Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Implements iTelnoToControlProperty

#Region " Common Local Variable "

    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    ''' <summary>
    ''' True between BeginInit and EndInit; it postpones panel creation until every property
    ''' restored by the form's initialization code has been set.
    ''' </summary>
    Private mbIsInitializing As Boolean = False

#End Region


#Region " Font Property "

    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = Value
            ' Only TRUE changes the font; setting FALSE or NONE later leaves a previously applied
            ' font in place.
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
            ' Setting the style to FALSE does nothing here, so panels that were already added
            ' stay.
            If mbIsInitializing = False Then
                If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                    TelnoToSetStatusStyle()
                End If
            End If
            Me.Invalidate()
        End Set
    End Property

#End Region

#Region " DB Binding Property "

    ''' <summary>
    ''' These are stored and returned as set; nothing in this class reads them.
    ''' </summary>
    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER
    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

#End Region

#Region " Binding Property "

    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA


#End Region


#Region " Form BeginInit, EndInit Define "

    ''' <summary>
    ''' Raises the flag that makes the style setter defer its work until EndInit.
    ''' </summary>
    Public Overloads Sub BeginInit()
        mbIsInitializing = True
    End Sub

    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            With MyBase.Appearance.FontData
                .Name = PropertyListBAS.TELNOTO_FONTNAME
                .SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
            End With
        End If
    End Sub

    ''' <summary>
    ''' The flag is cleared first, and a TRUE value recorded during initialization is then applied
    ''' once.
    ''' </summary>
    Public Overloads Sub EndInit()
        mbIsInitializing = False
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            TelnoToSetStatusStyle()
        End If
    End Sub

#End Region


#Region " Status Bar Set Style "
    Private Sub TelnoToSetStatusStyle()
        ' Panels are only added in design mode, so that they become part of the form's
        ' designer code, and only once. At run time this method adds nothing and applies no design.
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE AndAlso Me.DesignMode AndAlso Not Me.Panels.Exists("TelnoToUser") Then
            Dim loSpPanel As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = Me.Panels.Add("TelnoToUser", Infragistics.Win.UltraWinStatusBar.PanelStyle.Text)
            loSpPanel.Text = "TelnoToUser"
            loSpPanel.Width = 150
            loSpPanel.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring

            loSpPanel = Me.Panels.Add("TelnoToWorkDate", Infragistics.Win.UltraWinStatusBar.PanelStyle.Text)
            loSpPanel.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
            loSpPanel.Width = 120
            loSpPanel.Text = "TelnoToWorkDate"

            loSpPanel = Me.Panels.Add("TelnoToProgress", Infragistics.Win.UltraWinStatusBar.PanelStyle.Progress)
            loSpPanel.Width = 150
            loSpPanel.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
            With loSpPanel.ProgressBarInfo
                .Appearance.BackColor = Color.Transparent
                .Appearance.BackColor2 = Color.Transparent
                .Appearance.ImageBackground = My.Resources.progress_bg

                .FillAppearance.BackColor = Color.Transparent
                .FillAppearance.BackColor2 = Color.Transparent
                .FillAppearance.ImageBackground = My.Resources.progress_bar

                ' With a 0 to 100 range, the panel's value reads as a percentage; the label is
                ' hidden so only the two background images show.
                .Minimum = 0
                .Maximum = 100

                .ShowLabel = False
                .Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Default
            End With

            loSpPanel = Me.Panels.Add("TelnoToMessage", Infragistics.Win.UltraWinStatusBar.PanelStyle.Text)
            loSpPanel.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
            loSpPanel.Text = "TelnoToMessage"

            ' The design is applied only together with panel creation, so a bar whose panels
            ' already exist keeps the appearance it already has.
            TelnoToSetStatusDesign()
        End If
    End Sub

    Private Sub TelnoToSetStatusDesign()
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(225, 225, 225)
        Me.Appearance.BackColor2 = System.Drawing.Color.FromArgb(194, 194, 194)
        Me.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Appearance.BorderColor = System.Drawing.Color.FromArgb(194, 194, 194)

        Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.Etched

        ' Keeps the current width and fixes only the height, at 28 pixels.
        Me.Size = New System.Drawing.Size(Me.Size.Width, 28)
    End Sub

#End Region

End Class
