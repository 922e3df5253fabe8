' Wraps the button so a preset colour scheme and automatic sizing follow from its TelnoTo
' properties. The constructor fetches a helper from UIControlCommonCLS.TelnoToGetInstance, which
' supplies every preset colour, so it must exist before any type is applied. Setting Text, or
' setting auto-size to TRUE, measures the caption, resizes the button and then reapplies the
' button type. Reapplying the type sets appearance for SAVE, REMOVE and POPUP_BTN, rebuilds the
' clipping region, reapplies the font flag and calls TelnoToSetButtonColor on the helper. The font
' flag uses three states: TRUE applies the shared font, FALSE clears it, and NONE leaves it alone.
Option Strict On
Imports Infragistics.Win.Misc
Imports System.Drawing.Design
Imports Infragistics.Win
Imports System.Drawing
Imports System.ComponentModel

''' <summary>
''' Button that applies a preset colour scheme chosen by TelnoToButtonType and, while auto-size is
''' TRUE, fits its width to the caption at a fixed height.
''' </summary>
Public Class TelnoToButton
    Inherits UltraButton
    Implements iTelnoToControlProperty

#Region " Class Member Declarations "

    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    ''' <summary>
    ''' Auto-size defaults to TRUE, so every Text assignment resizes the button unless this is
    ''' switched off first.
    ''' </summary>
    Private meButtonAutoSize As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.TRUE
    ''' <summary>
    ''' DEFALUT matches no Case in TelnoToSetButtonType, so a default button gets no preset colours;
    ''' only base AutoSize is turned off.
    ''' </summary>
    Private meButtonType As PropertyListBAS.ENUM_BUTTONTYPE = PropertyListBAS.ENUM_BUTTONTYPE.DEFALUT
    ''' <summary>
    ''' The height auto-size always applies, whatever the font or caption.
    ''' </summary>
    Private Const BTN_HEIGHT_SIZE As Integer = 28
    Private moUIControlsCommonCLS As TelnoTo.UI.Common.UIControlCommonCLS

#End Region

#Region " Class Property Declarations "

    <Category("TelnoTo Design"), Browsable(True), Description("Button 종류 설정")> _
    Public Property TelnoToButtonType() As PropertyListBAS.ENUM_BUTTONTYPE
        Get
            Return meButtonType
        End Get
        Set(ByVal value As PropertyListBAS.ENUM_BUTTONTYPE)
            meButtonType = value

            TelnoToSetButtonType()
            Invalidate()
        End Set
    End Property
    <Category("TelnoTo Design"), Browsable(True), Description("Text 길이에 따라 button size 자동조절")> _
      Public Property TelnoToButtonAutoSize() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meButtonAutoSize
        End Get
        Set(ByVal value As PropertyListBAS.ENUM_TRUEFALSE)
            meButtonAutoSize = value
            ' Setting FALSE keeps the current size rather than restoring an earlier one.
            If meButtonAutoSize = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                TelnoToSetButtonSize()
            End If
            Invalidate()

        End Set
    End Property


    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            ' The base text is set first so that the measurement in TelnoToSetButtonSize uses the
            ' new caption.
            MyBase.Text = value

            If meButtonAutoSize = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                TelnoToSetButtonSize()
            End If


        End Set
    End Property

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(ByVal value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = value
            ' Reapplied on every assignment, including NONE, which leaves the font unchanged.
            TelnoToSetFontStyle(meUseFontStyle)
            Invalidate()

        End Set
    End Property


    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

#End Region

#Region " Class Method Declarations "
    Public Sub New()
        Dim lbDesignMode As Boolean = (System.ComponentModel.LicenseManager.UsageMode = LicenseUsageMode.Designtime)
        ' Whether the control is in design time is passed to the helper. Later calls use the
        ' returned object for all preset colours and for TelnoToSetButtonColor.
        moUIControlsCommonCLS = UI.Common.UIControlCommonCLS.TelnoToGetInstance(lbDesignMode)
    End Sub

    Private Sub TelnoToSetButtonSize()
        Dim loSize As Size
        Dim loGraphic As Graphics
        Dim loResizeSize As SizeF

        Dim lbChange As Boolean

        ' Starting from the current size means the assignment below keeps the size as it is when
        ' auto-size is off.
        loSize = Me.Size

        lbChange = (meButtonAutoSize = PropertyListBAS.ENUM_TRUEFALSE.TRUE)
        If lbChange = True Then
            loGraphic = Me.CreateGraphics
            Using loGraphic
                loResizeSize = loGraphic.MeasureString(Me.Text, Me.Font)
                ' The width is the measured caption plus 11 px of padding, rounded by CInt. For
                ' example, a caption measuring 52.4 px gives 63.4, which becomes 63 px wide and 28
                ' px high.
                loSize.Width = CInt(loResizeSize.Width + 11)
                loSize.Height = BTN_HEIGHT_SIZE
            End Using
        End If
        Me.Size = loSize
        ' The type is reapplied after resizing so the clipping region for the coloured types is
        ' rebuilt from the new ClientRectangle; a region built from the old size would clip the
        ' resized button.
        TelnoToSetButtonType()
    End Sub

    Private Sub TelnoToSetButtonType()
        ' Base AutoSize is kept off so the size set by TelnoToSetButtonSize is the one that
        ' stays.
        AutoSize = False


        ' The first Select chooses the colour scheme; the second applies settings shared by the
        ' coloured types.
        Select Case meButtonType
            Case PropertyListBAS.ENUM_BUTTONTYPE.SIMPLE
                Me.UseOsThemes = DefaultableBoolean.False
                Me.Appearance.BorderColor = moUIControlsCommonCLS.TelnoToRemoveButtonBorderColor
                ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
                ' SIMPLE clears the style library and goes flat, and it borrows the remove-button
                ' border colour for its border.
                StyleLibraryName = Nothing

            Case PropertyListBAS.ENUM_BUTTONTYPE.NONE
                Me.StyleLibraryName = "None"

            ' SAVE and POPUP_BTN share one scheme; both take every colour from the helper's
            ' save-button values.
            Case PropertyListBAS.ENUM_BUTTONTYPE.SAVE, PropertyListBAS.ENUM_BUTTONTYPE.POPUP_BTN
                Me.StyleLibraryName = "None"
                Me.Appearance.BackColor = moUIControlsCommonCLS.TelnoToSaveButtonBackColor
                Me.Appearance.BackColor2 = moUIControlsCommonCLS.TelnoToSaveButtonBackColor2
                Me.Appearance.BorderColor = moUIControlsCommonCLS.TelnoToSaveButtonBorderColor
                Me.Appearance.ForeColor = moUIControlsCommonCLS.TelnoToSaveButtonForeColor
                Me.PressedAppearance.BackColor = moUIControlsCommonCLS.TelnoToSaveButtonPressedBackColor
                Me.PressedAppearance.BackColor2 = moUIControlsCommonCLS.TelnoToSaveButtonPressedBackColor2
                Me.UseHotTracking = DefaultableBoolean.True
                Me.HotTrackAppearance.BackColor = moUIControlsCommonCLS.TelnoToSaveButtonHotTrackBackColor
                Me.HotTrackAppearance.BackColor2 = moUIControlsCommonCLS.TelnoToSaveButtonHotTrackBackColor2
                Me.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
                Me.Appearance.FontData.Bold = DefaultableBoolean.True

            Case PropertyListBAS.ENUM_BUTTONTYPE.REMOVE
                Me.StyleLibraryName = "None"
                Me.Appearance.BackColor = moUIControlsCommonCLS.TelnoToRemoveButtonBackColor
                Me.Appearance.BackColor2 = moUIControlsCommonCLS.TelnoToRemoveButtonBackColor2
                Me.Appearance.BorderColor = moUIControlsCommonCLS.TelnoToRemoveButtonBorderColor
                Me.Appearance.ForeColor = moUIControlsCommonCLS.TelnoToRemoveButtonForeColor
                Me.PressedAppearance.BackColor = moUIControlsCommonCLS.TelnoToRemoveButtonPressedBackColor
                Me.PressedAppearance.BackColor2 = moUIControlsCommonCLS.TelnoToRemoveButtonPressedBackColor2
                Me.UseHotTracking = DefaultableBoolean.True
                Me.HotTrackAppearance.BackColor = moUIControlsCommonCLS.TelnoToRemoveButtonHotTrackBackColor
                Me.HotTrackAppearance.BackColor2 = moUIControlsCommonCLS.TelnoToRemoveButtonHotTrackBackColor2
                Me.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
                Me.Appearance.FontData.Bold = DefaultableBoolean.True

        End Select

        Select Case meButtonType
            ' Only SAVE, REMOVE and POPUP_BTN get the region, gradients, font reapplication and
            ' helper call.
            Case PropertyListBAS.ENUM_BUTTONTYPE.SAVE, PropertyListBAS.ENUM_BUTTONTYPE.REMOVE, PropertyListBAS.ENUM_BUTTONTYPE.POPUP_BTN
                ' The Region is not set in the designer, so the design surface shows the full
                ' rectangle.
                If Not DesignMode Then
                    Region = RoundControlCLS.RoundedRegion(ClientRectangle, 1, RoundControlCLS.Corner.None)

                End If
                Me.UseOsThemes = DefaultableBoolean.False
                Me.Appearance.BackGradientStyle = GradientStyle.Vertical
                Me.PressedAppearance.BackGradientStyle = GradientStyle.Vertical
                Me.HotTrackAppearance.BackGradientStyle = GradientStyle.Vertical
                ' The font flag is applied again after the scheme, so the preset name and size sit
                ' alongside the Bold set above.
                TelnoToSetFontStyle(meUseFontStyle)
                moUIControlsCommonCLS.TelnoToSetButtonColor()
        End Select


    End Sub


    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        Dim lbNameChange As Boolean
        ' TRUE applies the shared font name and size and returns at once. FALSE clears them, and
        ' NONE falls through both tests and changes nothing.
        lbNameChange = peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE

        If lbNameChange = True Then
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
            Exit Sub
        End If

        lbNameChange = peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE

        If lbNameChange = True Then
            ' FALSE also clears the appearance's style library, along with the font name and size.
            Me.Appearance.StyleLibraryName = Nothing
            Me.Appearance.FontData.Name = Nothing
            Me.Appearance.FontData.SizeInPoints = 0
        End If


    End Sub


#End Region


End Class
