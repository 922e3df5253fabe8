' A WinForms label built on the Infragistics UltraLabel whose design-time properties apply
' presets: each setter stores an enum value, applies the matching appearance change and
' invalidates the control. Style MOVELABEL attaches a TelnoToLabelDrawFilter that scrolls the
' text, and any other style removes it and reapplies the label-type preset. A help colour turns
' the label into a small rounded gradient swatch, coloured from the UIControlCommonCLS instance
' obtained in the constructor. With font auto-size selected, every size change refits the font to
' the label's size less a 10-pixel margin. The setters affect one another: font auto-size forces
' font style FALSE, and a help colour resets auto-size to NONE.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports TelnoTo.UI.Common

Public Class TelnoToLabel
   Inherits UltraLabel
    Implements iTelnoToControlProperty
    ''' <summary>
    ''' NONE and FALSE leave the font alone; only TRUE makes TelnoToSetFontStyle apply the shared
    ''' font preset.
    ''' </summary>
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meLabelStyle As PropertyListBAS.ENUM_LABELSTYLE = PropertyListBAS.ENUM_LABELSTYLE.LABEL
    ''' <summary>
    ''' A new filter is created every time the MOVELABEL style is applied, and the reference is
    ''' cleared for any other style.
    ''' </summary>
    Private moMoveLabelDrawFilter As TelnoToLabelDrawFilter
    Private meLabelType As PropertyListBAS.ENUM_LABELTYPE = PropertyListBAS.ENUM_LABELTYPE.NONE
    Private meDataType As PropertyListBAS.ENUM_PROTECTDATA = PropertyListBAS.ENUM_PROTECTDATA.NONE
    Private meDataProtect As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    ''' <summary>
    ''' Only FONTAUTOSIZE makes OnSizeChanged refit the font; AUTOSIZE and NONE leave the font size
    ''' alone.
    ''' </summary>
    Private meAutoFontSize As PropertyListBAS.ENUM_LABELAUTOSIZE = PropertyListBAS.ENUM_LABELAUTOSIZE.NONE
    Private meLabelHelpColor As PropertyListBAS.ENUM_COMMONCOLOR = PropertyListBAS.ENUM_COMMONCOLOR.NONE
    ''' <summary>
    ''' Assigned once in the constructor and read by TelnoToSetHelpColor for every colour it
    ''' applies.
    ''' </summary>
    Private moUIControlsCommon As UIControlCommonCLS

    <Category("TelnoTo Design")> _
    <Description("Common Help Color 설정")> _
    <Browsable(True)> _
    Public Property TelnoToHelpColor As PropertyListBAS.ENUM_COMMONCOLOR
        Get
            Return Me.meLabelHelpColor
        End Get
        Set(value As PropertyListBAS.ENUM_COMMONCOLOR)
            Me.meLabelHelpColor = value
            ' The swatch shape and colours are applied at once, so changing this in the designer
            ' shows the result immediately.
            Me.TelnoToSetHelpColor(Me.meLabelHelpColor)
            Me.Invalidate()
        End Set
    End Property

    <Category("TelnoTo Design")> _
    <Description("Label크기에 따른 자동 font size 설정")> _
    <Browsable(True)> _
    Public Property TelnoToUseAutoSize As PropertyListBAS.ENUM_LABELAUTOSIZE
        Get
            Return Me.meAutoFontSize
        End Get
        Set(value As PropertyListBAS.ENUM_LABELAUTOSIZE)
            Me.meAutoFontSize = value
            ' FONTAUTOSIZE turns AutoSize off so the label keeps its size and the font is fitted
            ' to it, rather than the label being fitted to the font. Setting the font style to
            ' FALSE stops the fixed preset font from being applied. NONE changes neither setting,
            ' so moving from AUTOSIZE to NONE leaves AutoSize True.
            If Me.meAutoFontSize = PropertyListBAS.ENUM_LABELAUTOSIZE.FONTAUTOSIZE Then
                Me.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
                Me.AutoSize = False
            ElseIf Me.meAutoFontSize = PropertyListBAS.ENUM_LABELAUTOSIZE.AUTOSIZE Then
                Me.AutoSize = True
            End If
            Me.Invalidate()
        End Set
    End Property

    <Category("TelnoTo Design")> _
    <Description("Label Type 및 정렬 선택")> _
    <Browsable(True)> _
    Public Property TelnoToLabelType As PropertyListBAS.ENUM_LABELTYPE
        Get
            Return Me.meLabelType
        End Get
        Set(value As PropertyListBAS.ENUM_LABELTYPE)
            Me.meLabelType = value
            ' Has an effect only while TelnoToLabelStyle is LABEL.
            Me.TelnoToSetLabelType(Me.meLabelType)
            Me.Invalidate()
        End Set
    End Property

    <Description("기본Label or 움직이는 Label 선택")> _
    <Category("TelnoTo Design")> _
    <Browsable(True)> _
    Public Property TelnoToLabelStyle As PropertyListBAS.ENUM_LABELSTYLE
        Get
            Return Me.meLabelStyle
        End Get
        Set(value As PropertyListBAS.ENUM_LABELSTYLE)
            Me.meLabelStyle = value
            ' The style field must be stored before this call, because TelnotoSetLabelStyle and
            ' TelnoToSetLabelType both read the field and not a parameter.
            Me.TelnotoSetLabelStyle()
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' TRUE applies the shared font name and size. FALSE and NONE restore nothing, so a font
    ''' applied earlier stays in place.
    ''' </summary>
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return Me.meUseFontStyle
        End Get
        Set(Value As PropertyListBAS.ENUM_TRUEFALSE)
            Me.meUseFontStyle = Value
            Me.TelnoToSetFontStyle(Me.meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Stored only; apart from its getter, nothing in this class reads this value.
    ''' </summary>
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA
        Get
            Return Me.meDataType
        End Get
        Set(Value As PropertyListBAS.ENUM_PROTECTDATA)
            Me.meDataType = Value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Stored only; apart from its getter, nothing in this class reads this value.
    ''' </summary>
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return Me.meDataProtect
        End Get
        Set(Value As PropertyListBAS.ENUM_TRUEFALSE)
            Me.meDataProtect = Value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' These three auto-properties are stored only and change no appearance here.
    ''' </summary>
    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

    ''' <summary>
    ''' LicenseManager.UsageMode reports Designtime while the designer is constructing the control.
    ''' The shared instance is requested with that flag, so design-time and run-time instances can
    ''' differ.
    ''' </summary>
    Public Sub New()
        Dim lbDesignMode As Boolean
        lbDesignMode = (System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Designtime)
        Me.moUIControlsCommon = UIControlCommonCLS.TelnoToGetInstance(lbDesignMode)
    End Sub

    Private Property meUseAutoFontSizeChange As PropertyListBAS.ENUM_TRUEFALSE

    ''' <summary>
    ''' MOVELABEL shows a hand cursor and blue hot-track text, fixes the height at 16 pixels and
    ''' hands text drawing to a scrolling draw filter. Every other style clears these settings and
    ''' reapplies the alignment and colour preset of the stored label type.
    ''' </summary>
    Private Sub TelnotoSetLabelStyle()
        Select Case Me.meLabelStyle
            Case PropertyListBAS.ENUM_LABELSTYLE.MOVELABEL
                Me.HotTrackAppearance.Cursor = Cursors.Hand
                Me.HotTrackAppearance.ForeColor = Color.Blue
                ' The width is kept and only the height changes, so a scrolling label is always
                ' one line of 16 pixels.
                Me.Size = New System.Drawing.Size(Me.Width, 16)
                Me.moMoveLabelDrawFilter = New TelnoToLabelDrawFilter(Me)
                Me.DrawFilter = moMoveLabelDrawFilter
            Case Else
                Me.HotTrackAppearance.Cursor = Cursors.Default
                ' Color is a structure, so Nothing becomes Color.Empty, which removes the
                ' hot-track text colour.
                Me.HotTrackAppearance.ForeColor = Nothing
                Me.moMoveLabelDrawFilter = Nothing
                Me.DrawFilter = Nothing
                ' Reapplies the alignment preset, which TelnoToSetLabelType skips unless the
                ' style is LABEL.
                Me.TelnoToSetLabelType(meLabelType)
        End Select
    End Sub


    ''' <summary>
    ''' NONE leaves the appearance untouched. Any other type centres the text vertically, even for a
    ''' moving label. Horizontal alignment and colour follow only for LABEL style. The Select
    ''' statements read meLabelType and not the parameter, so a caller must store the field first,
    ''' as both callers do.
    ''' </summary>
    Private Sub TelnoToSetLabelType(ByVal peLabelType As PropertyListBAS.ENUM_LABELTYPE)
        If peLabelType <> PropertyListBAS.ENUM_LABELTYPE.NONE Then
            Me.Appearance.TextVAlign = VAlign.Middle
            If Me.meLabelStyle = PropertyListBAS.ENUM_LABELSTYLE.LABEL Then
                Select Case Me.meLabelType
                    Case PropertyListBAS.ENUM_LABELTYPE.TITLE_LEFT, PropertyListBAS.ENUM_LABELTYPE.VALUE_LEFT
                        Me.Appearance.TextHAlign = HAlign.Left
                    Case PropertyListBAS.ENUM_LABELTYPE.TITLE_MIDDLE, PropertyListBAS.ENUM_LABELTYPE.VALUE_MIDDLE
                        Me.Appearance.TextHAlign = HAlign.Center
                    Case PropertyListBAS.ENUM_LABELTYPE.TITLE_RIGHT, PropertyListBAS.ENUM_LABELTYPE.VALUE_RIGHT
                        Me.Appearance.TextHAlign = HAlign.Right
                End Select
                Select Case Me.meLabelType
                    ' TITLE_* types are bold dark grey (60,60,60). VALUE_* and any other type are
                    ' plain black.
                    Case PropertyListBAS.ENUM_LABELTYPE.TITLE_LEFT, PropertyListBAS.ENUM_LABELTYPE.TITLE_MIDDLE, PropertyListBAS.ENUM_LABELTYPE.TITLE_RIGHT
                        Me.Appearance.ForeColor = Color.FromArgb(60, 60, 60)
                        Me.Appearance.FontData.Bold = DefaultableBoolean.True
                    Case Else
                        Me.Appearance.ForeColor = Color.Black
                        Me.Appearance.FontData.Bold = DefaultableBoolean.False
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' The font comes from the shared PropertyListBAS constants, so every control using TRUE gets
    ''' the same face and point size.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
        End If
    End Sub

    ''' <summary>
    ''' Any value other than NONE first reshapes the label into a 10 by 10 rounded swatch with a
    ''' vertical gradient. BackColor and BackColor2 are the two gradient ends, and the border
    ''' repeats the first end so the rounded edge blends into the fill. NONE skips the reshaping and
    ''' matches none of the cases, so the appearance stays as it was.
    ''' </summary>
    Private Sub TelnoToSetHelpColor(ByVal peLabelHelpColor As PropertyListBAS.ENUM_COMMONCOLOR)
        If peLabelHelpColor <> PropertyListBAS.ENUM_COMMONCOLOR.NONE Then
            ' Auto-size is set to NONE before the resize below, so OnSizeChanged does not refit
            ' the font for the tiny swatch.
            TelnoToUseAutoSize = PropertyListBAS.ENUM_LABELAUTOSIZE.NONE
            Appearance.BackGradientStyle = GradientStyle.Vertical
            BorderStyleOuter = UIElementBorderStyle.Rounded4
            Size = New Drawing.Size(10, 10)
        End If
        ' The shared colours are refreshed before they are read, so the swatch picks up the
        ' current values.
        Me.moUIControlsCommon.TelnoToSetCommonColor()
        Select Case peLabelHelpColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.OUTPATIENT
                Appearance.BackColor = moUIControlsCommon.TelnoToOutPatientBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToOutPatientBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToOutPatientBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.INPATIENT
                Appearance.BackColor = moUIControlsCommon.TelnoToInPatientBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToInPatientBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToInPatientBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.DEREGISTER
                Appearance.BackColor = moUIControlsCommon.TelnoToDeregisterBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToDeregisterBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToDeregisterBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.RESERVATION
                Appearance.BackColor = moUIControlsCommon.TelnoToReservationBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToReservationBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToReservationBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.SECOND_INSURANCE
                Appearance.BackColor = moUIControlsCommon.TelnoToSecondInsuranceBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToSecondInsuranceBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToSecondInsuranceBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.THIRD_INSURANCE
                Appearance.BackColor = moUIControlsCommon.TelnoToThirdInsuranceBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToThirdInsuranceBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToThirdInsuranceBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.DISCHARGE_ORDER
                Appearance.BackColor = moUIControlsCommon.TelnoToDischargeOrderBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToDischargeOrderBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToDischargeOrderBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.DISCHARGE_SIMSA_REQ
                Appearance.BackColor = moUIControlsCommon.TelnoToDischargeSIMSAOrderBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToDischargeSIMSAOrderBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToDischargeSIMSAOrderBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.DISCHARGE_SIMSA_END
                Appearance.BackColor = moUIControlsCommon.TelnoToDischargeSIMSACompleteBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToDischargeSIMSACompleteBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToDischargeSIMSACompleteBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.DISCHARGE
                Appearance.BackColor = moUIControlsCommon.TelnoToDischargeBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToDischargeBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToDischargeBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.FAKE_DISCHARGE
                Appearance.BackColor = moUIControlsCommon.TelnoToFakeDischargeBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToFakeDischargeBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToFakeDischargeBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.FAKE_DISCHARGE_SIMSA_END
                Appearance.BackColor = moUIControlsCommon.TelnoToFakeDischargeSIMSACompleteBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToFakeDischargeSIMSACompleteBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToFakeDischargeSIMSACompleteBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.GROUP
                Appearance.BackColor = moUIControlsCommon.TelnoToGroupCodeBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToGroupCodeBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToGroupCodeBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.EXPIRATION
                Appearance.BackColor = moUIControlsCommon.TelnoToExpirationBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToExpirationBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToExpirationBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.INSURANCE_HUNDRED
                Appearance.BackColor = moUIControlsCommon.TelnoToInsuranceHundredBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToInsuranceHundredBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToInsuranceHundredBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.NOGUB
                Appearance.BackColor = moUIControlsCommon.TelnoToNoGubBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToNoGubBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToNoGubBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.HUNDRED_HUNDRED
                Appearance.BackColor = moUIControlsCommon.TelnoToHundredHundredBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToHundredHundredBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToHundredHundredBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.ICD
                Appearance.BackColor = moUIControlsCommon.TelnoToICDBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToICDBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToICDBackColor
            Case PropertyListBAS.ENUM_COMMONCOLOR.GUB
                Appearance.BackColor = moUIControlsCommon.TelnoToGubBackColor
                Appearance.BackColor2 = moUIControlsCommon.TelnoToGubBackColor2
                Appearance.BorderColor = moUIControlsCommon.TelnoToGubBackColor
        End Select

    End Sub

    ''' <summary>
    ''' Runs only with FONTAUTOSIZE. Text wider or taller than the label less 10 pixels shrinks one
    ''' point per step until it fits strictly, with 4 points as the floor. For example, a 100 by 30
    ''' label holding 9-point text that measures 120 wide starts outside the 90-pixel limit. If 8
    ''' points then measures 107, 7 measures 93 and 6 measures 80, the font becomes 6 points. The
    ''' base handler runs last, after the font has changed.
    ''' </summary>
    Protected Overrides Sub OnSizeChanged(e As System.EventArgs)
        Dim g As Graphics
        Dim f As Font
        Dim s As String
        Dim textSize As SizeF
        Dim fitSize As Single
        Dim trialSize As Single
        If meAutoFontSize = PropertyListBAS.ENUM_LABELAUTOSIZE.FONTAUTOSIZE Then
            s = Me.Text
            ' The Graphics object is needed only for MeasureString and is disposed in the Finally
            ' block.
            g = Me.CreateGraphics
            ' The two-argument Font constructor takes only the family and size, so this copy has a
            ' regular style.
            f = New Font(Me.Font.FontFamily, Me.Font.Size)
            ' With FALSE, TelnoToSetFontStyle changes nothing, so the fitted size stands.
            Me.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Try
                textSize = g.MeasureString(s, Me.Font)
                trialSize = Me.Font.Size
                fitSize = 0
                ' The margin of 10 pixels is subtracted from the whole width and the whole height,
                ' not from each side.
                If textSize.Width > (Me.Width - 10) Or textSize.Height > (Me.Height - 10) Then
                    While 1 = 1
                        ' Because the limit is checked before the decrement, a 9-point start tries
                        ' 8, 7, 6, 5 and 4, then settles on 4 even if the text still overflows.
                        If trialSize < 5 Then
                            fitSize = trialSize
                            Exit While
                        End If
                        trialSize = trialSize - 1
                        Using nf As New Font(Me.Font.FontFamily, trialSize)
                            Dim trialTextSize As SizeF = g.MeasureString(s, nf)
                            ' This test is strict (<), while the overflow test above is >, so text
                            ' exactly at the margin is shrunk once more.
                            If trialTextSize.Width < (Width - 10) AndAlso trialTextSize.Height < (Height - 10) Then
                                fitSize = nf.Size
                                Exit While
                            End If
                        End Using
                    End While
                Else
                    ' Measured with the copy, which has the same family and size as the current
                    ' font, so the result matches the measurement above apart from the style.
                    Dim copyTextSize As SizeF = g.MeasureString(s, f)
                    ' Text that fits strictly grows one point per step, and the loop takes the
                    ' last size before the one whose measurement exceeds the margin. Text exactly
                    ' as wide or tall as the margin neither grows nor shrinks, nor does empty text.
                    If copyTextSize.Width < (Me.Width - 10) And copyTextSize.Height < (Me.Height - 10) And s <> "" Then
                        While 1 = 1
                            ' For example, 9-point text with room to spare tries 10, 11 and 12. If
                            ' 12 is the first size to exceed the margin, the font becomes 11.
                            trialSize = trialSize + 1
                            Using nf As New Font(Me.Font.FontFamily, trialSize)
                                Dim trialTextSize As SizeF = g.MeasureString(s, nf)
                                If trialTextSize.Width > (Me.Width - 10) Or trialTextSize.Height > (Me.Height - 10) Then
                                    fitSize = nf.Size - 1
                                    Exit While
                                End If
                            End Using
                        End While
                    End If
                End If

                ' fitSize stays 0 when no size was chosen, and the label then gets the same-size copy.
                If Not fitSize = 0 Then
                    ' The new font carries only the family and the fitted size. The unused copy is
                    ' disposed because it is not assigned.
                    Me.Font = New Font(Me.Font.FontFamily, fitSize)
                    f.Dispose()
                Else
                    Me.Font = f
                End If
            Finally
                If Not g Is Nothing Then
                    g.Dispose()
                End If
            End Try
        End If
        ' Called in every mode, so the base sizing behaviour still runs when auto-size is off.
        MyBase.OnSizeChanged(e)
    End Sub


End Class
