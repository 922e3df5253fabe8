' Supplies three controls that wrap an Infragistics check editor, a Windows Forms checked list box
' and an Infragistics color picker, each exposing six shared "TelnoTo Design" properties and the
' iTelnoToControlProperty font hook. In the check editor, setting TelnoToCheckBoxType stores the
' type in a field and, only while in the designer, clears the earlier styling and applies the
' chosen look. At run time the CheckStateChanged handler reads that same field to swap images and
' boldness as the state changes. Setting TelnoToUseFontStyle on the editor or list box passes the
' value to TelnoToSetFontStyle, and the list box also sets a border through
' TelnoToUseTelnoToStyle. The binding and data properties are plain stored values with no
' behaviour in these classes.
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win
Imports Infragistics.Win.UltraMessageBox
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinToolTip
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGanttView
Imports Infragistics.Win.Misc
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Design

''' <summary>
''' Check editor with two looks chosen by TelnoToCheckBoxType. CHECKBOX shows checkbox_on/off
''' images and BUTTON shows a grey gradient button with switch_on/off images. NONE leaves the
''' Infragistics defaults untouched.
''' </summary>
Public Class TelnoToCheckEditor
       Inherits UltraCheckEditor
       Implements TelnoTo.Framework.UIControls.iTelnoToControlProperty

       ''' <summary>
       ''' Both fields start as NONE and no setter runs here, so a new editor keeps the Infragistics
       ''' font and look until one of the properties is set.
       ''' </summary>
       Public Sub New()
           MyBase.New()
           meUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.NONE
           meCheckBoxType = PropertyListBAS.ENUM_CHECKTYPE.NONE
       End Sub

       ''' <summary>
       ''' Holds the last TelnoToUseFontStyle value; it is only returned by the getter and passed on
       ''' by the setter, and no other method reads it.
       ''' </summary>
       Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
       ''' <summary>
       ''' Shared state between the designer path (TelnoToSetCheckBoxType and TelnoToClearCheckBox)
       ''' and the run-time CheckStateChanged handler, which chooses its branch from this field on
       ''' every change.
       ''' </summary>
       Private meCheckBoxType As PropertyListBAS.ENUM_CHECKTYPE

       <System.ComponentModel.Category("TelnoTo Design"), System.ComponentModel.Description("CheckBox type 선택"), System.ComponentModel.Browsable(True)> _
       Public Overloads Property TelnoToCheckBoxType() As PropertyListBAS.ENUM_CHECKTYPE
           Get
               Return meCheckBoxType
           End Get
           Set(ByVal Value As PropertyListBAS.ENUM_CHECKTYPE)
               ' The field must be stored before TelnoToSetCheckBoxType runs, because that
               ' method and TelnoToClearCheckBox read meCheckBoxType rather than a parameter.
               meCheckBoxType = Value
               ' Outside the designer TelnoToSetCheckBoxType does nothing, so setting this in code
               ' at run time applies no styling by itself; the new type only takes effect through
               ' the CheckStateChanged handler on the next state change.
               TelnoToSetCheckBoxType()
               ' Invalidate marks the control for repainting, so the new look is drawn without
               ' waiting for another change.
               Me.Invalidate()
           End Set
       End Property

       ''' <summary>
       ''' 콘트롤 Font(맑은 고딕, size 9)사용 여부 'Contorl에서 사용자 정의 가능함.
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design"), System.ComponentModel.Description("사용 여부")> _
       Public Overloads Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE
           Get
               Return meUseFontStyle
           End Get
           Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
               meUseFontStyle = Value
               ' ENUM_TRUEFALSE.NONE reaches TelnoToSetFontStyle too, but it matches neither
               ' branch there, so the current font is kept.
               TelnoToSetFontStyle(meUseFontStyle)
               Me.Invalidate()
           End Set
       End Property

       ''' <summary>
       ''' TelnoToStyle 사용 여부
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Overloads Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE

       ''' <summary>
       ''' 데이터 참조 유무
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Overloads Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

       ''' <summary>
       ''' 데이터 type 선택
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Overloads Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

       ''' <summary>
       ''' 바인딩 컬럼
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Overloads Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

       ''' <summary>
       ''' 바인딩 마스터
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Overloads Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

       ''' <summary>
       ''' Applies one of the two looks, but only while DesignMode is True. Each branch first calls
       ''' TelnoToClearCheckBox to reset alignment, colours, gradient, boldness and image left by
       ''' the other branch, and then writes its own settings. NONE matches no case, so switching to
       ''' NONE keeps whatever look was last applied.
       ''' </summary>
       Private Sub TelnoToSetCheckBoxType()
           If DesignMode = True Then
               Select Case meCheckBoxType
                   Case PropertyListBAS.ENUM_CHECKTYPE.CHECKBOX
                       TelnoToClearCheckBox()
                       Me.UseOsThemes = DefaultableBoolean.False
                       Me.Style = EditCheckStyle.CheckBox
                       Me.Appearance.TextHAlign = HAlign.Left
                       Me.Appearance.TextVAlign = VAlign.Middle
                       Me.ButtonStyle = UIElementButtonStyle.Button3D
                       Me.Appearance.BorderColor = Color.White
                       Me.Appearance.BackColor = Color.White
                       Me.Appearance.BackColor2 = Color.White

                       ' An Indeterminate state matches neither test, so the image stays Nothing
                       ' as TelnoToClearCheckBox left it.
                       If Me.CheckState = CheckState.Unchecked Then
                           Me.Appearance.Image = My.Resources.checkbox_off
                       ElseIf Me.CheckState = CheckState.Checked Then
                           Me.Appearance.Image = My.Resources.checkbox_on
                       End If
                   Case PropertyListBAS.ENUM_CHECKTYPE.BUTTON
                       TelnoToClearCheckBox()
                       Me.UseOsThemes = DefaultableBoolean.False
                       Me.Style = EditCheckStyle.CheckBox
                       ' Bold is written three times in this branch; the value that remains is the
                       ' one chosen from the check state at the end of the branch.
                       Me.Appearance.FontData.Bold = DefaultableBoolean.True
                       Me.Appearance.TextHAlign = HAlign.Center
                       Me.Appearance.TextVAlign = VAlign.Middle
                       Me.ButtonStyle = UIElementButtonStyle.Button3D
                       Me.Appearance.BackColor = Color.FromArgb(239, 239, 239)
                       Me.Appearance.BackColor2 = Color.FromArgb(216, 216, 216)
                       Me.Appearance.BackGradientStyle = GradientStyle.Vertical
                       Me.Appearance.BorderColor = Color.Silver
                       Me.Appearance.ForeColor = Color.FromArgb(50, 50, 50)
                       Me.Appearance.FontData.Bold = DefaultableBoolean.False
                       Me.CheckedAppearance.BackColor = Color.FromArgb(239, 239, 239)
                       Me.CheckedAppearance.BackColor2 = Color.FromArgb(216, 216, 216)
                       Me.CheckedAppearance.BackGradientStyle = GradientStyle.Vertical
                       Me.CheckedAppearance.BorderColor = Color.Silver
                       ' The Else covers both Checked and Indeterminate, so an indeterminate
                       ' button shows switch_on in bold.
                       If Me.CheckState = CheckState.Unchecked Then
                           Me.Appearance.Image = My.Resources.switch_off
                           Me.Appearance.FontData.Bold = DefaultableBoolean.False
                       Else
                           Me.Appearance.Image = My.Resources.switch_on
                           Me.Appearance.FontData.Bold = DefaultableBoolean.True
                       End If
               End Select
           End If
       End Sub

       ''' <summary>
       ''' Run-time counterpart of the BUTTON look, called on each check state change while the type
       ''' is BUTTON. It re-writes the same grey gradient, border and fore colour to both Appearance
       ''' and CheckedAppearance, so the colours stay alike whether checked or not, and only
       ''' boldness and the switch image follow the state.
       ''' </summary>
       Private Sub TelnoToClickedButton(ByVal sender As Object, ByVal e As System.EventArgs)
           ' The handler only forwards this control's own CheckStateChanged sender. CType throws
           ' for a sender of any other type rather than returning Nothing, so the test below only
           ' stops a Nothing sender.
           Dim UCB As UltraCheckEditor = CType(sender, UltraCheckEditor)
           If UCB Is Nothing = False Then
               UCB.StyleLibraryName = "None"
               If UCB.CheckState = CheckState.Checked Then
                   UCB.Appearance.BackColor = Color.FromArgb(239, 239, 239)
                   UCB.Appearance.BackColor2 = Color.FromArgb(216, 216, 216)
                   UCB.Appearance.BackGradientStyle = GradientStyle.Vertical
                   UCB.Appearance.BorderColor = Color.Silver
                   UCB.Appearance.ForeColor = Color.FromArgb(50, 50, 50)
                   UCB.Appearance.FontData.Bold = DefaultableBoolean.True
                   UCB.ButtonStyle = UIElementButtonStyle.Button3D
                   UCB.CheckedAppearance.BackColor = Color.FromArgb(239, 239, 239)
                   UCB.CheckedAppearance.BackColor2 = Color.FromArgb(216, 216, 216)
                   UCB.CheckedAppearance.BackGradientStyle = GradientStyle.Vertical
                   UCB.CheckedAppearance.BorderColor = Color.Silver
                   UCB.CheckedAppearance.ForeColor = Color.FromArgb(50, 50, 50)
                   ' The image is only swapped while Appearance has no StyleResourceName; with a
                   ' style resource name set, the image is left as it was.
                   If UCB.Appearance.StyleResourceName Is Nothing = True Then
                       UCB.Appearance.Image = My.Resources.switch_on    '테마 사용시 이미지 null
                   End If
               Else
                   UCB.Appearance.BackColor = Color.FromArgb(239, 239, 239)
                   UCB.Appearance.BackColor2 = Color.FromArgb(216, 216, 216)
                   UCB.Appearance.BackGradientStyle = GradientStyle.Vertical
                   UCB.Appearance.BorderColor = Color.Silver
                   UCB.Appearance.ForeColor = Color.FromArgb(50, 50, 50)
                   UCB.Appearance.FontData.Bold = DefaultableBoolean.False
                   UCB.ButtonStyle = UIElementButtonStyle.Button3D
                   UCB.CheckedAppearance.BackColor = Color.FromArgb(239, 239, 239)
                   UCB.CheckedAppearance.BackColor2 = Color.FromArgb(216, 216, 216)
                   UCB.CheckedAppearance.BackGradientStyle = GradientStyle.Vertical
                   UCB.CheckedAppearance.BorderColor = Color.Silver
                   If UCB.Appearance.StyleResourceName Is Nothing = True Then
                       UCB.Appearance.Image = My.Resources.switch_off    '테마 사용시 이미지 null
                   End If
               End If
           End If
       End Sub

       ''' <summary>
       ''' Run-time counterpart of the CHECKBOX look. It changes only the image and boldness:
       ''' Checked gives checkbox_on in bold, and both Unchecked and Indeterminate give checkbox_off
       ''' unbolded. The image is kept whenever a StyleResourceName is set.
       ''' </summary>
       Private Sub TelnoToClickedCheckBox(ByVal sender As Object, ByVal e As System.EventArgs)
           Dim UCB As UltraCheckEditor = CType(sender, UltraCheckEditor)
           If UCB Is Nothing = False Then
               UCB.StyleLibraryName = "None"
               If UCB.CheckState = CheckState.Checked Then
                   If UCB.Appearance.StyleResourceName Is Nothing = True Then
                       UCB.Appearance.Image = My.Resources.checkbox_on
                   End If
                   UCB.Appearance.FontData.Bold = DefaultableBoolean.True
               Else
                   If UCB.Appearance.StyleResourceName Is Nothing = True Then
                       UCB.Appearance.Image = My.Resources.checkbox_off
                   End If
                   UCB.Appearance.FontData.Bold = DefaultableBoolean.False
               End If
           End If
       End Sub

       ''' <summary>
       ''' Resets what either look writes, so that switching between CHECKBOX and BUTTON does not
       ''' carry over alignment, colours, gradient, button style or image. Assigning Nothing to a
       ''' Color property stores Color.Empty, the structure's default value.
       ''' </summary>
       Private Sub TelnoToClearCheckBox()
           Me.Appearance.TextHAlign = HAlign.Default
           Me.Appearance.TextVAlign = VAlign.Default
           Me.Appearance.BackColor = Nothing
           Me.Appearance.BackColor2 = Nothing
           Me.Appearance.BackGradientStyle = GradientStyle.Default
           Me.Appearance.BorderColor = Nothing
           Me.Appearance.FontData.Bold = DefaultableBoolean.Default
           Me.ButtonStyle = UIElementButtonStyle.Default
           Me.CheckedAppearance.BackColor = Nothing
           Me.CheckedAppearance.BackColor2 = Nothing
           Me.CheckedAppearance.BackGradientStyle = GradientStyle.Default
           Me.CheckedAppearance.BorderColor = Nothing
           ' This tests the type already stored by the setter. Fore colours, which only BUTTON sets,
           ' are cleared when the new type is not BUTTON; the BUTTON branch sets its own.
           If meCheckBoxType <> PropertyListBAS.ENUM_CHECKTYPE.BUTTON Then
               Me.Appearance.ForeColor = Nothing
               Me.CheckedAppearance.ForeColor = Nothing
           End If
           Me.Appearance.Image = Nothing
       End Sub

       ''' <summary>
       ''' TRUE writes the shared font name and size from PropertyListBAS into the appearance's
       ''' FontData. FALSE writes vbNullString and 0 instead. NONE matches neither branch and leaves
       ''' FontData as it is. The method is public through the interface, so callers can apply a
       ''' style without changing the stored property.
       ''' </summary>
       Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements TelnoTo.Framework.UIControls.iTelnoToControlProperty.TelnoToSetFontStyle
           If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
               Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
               Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
           ElseIf peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
               Me.Appearance.FontData.Name = vbNullString
               Me.Appearance.FontData.SizeInPoints = 0
           End If
       End Sub

       ''' <summary>
       ''' Runs on every check state change, with no DesignMode test. NONE matches no case, so an
       ''' editor left at NONE keeps the default Infragistics drawing when toggled.
       ''' </summary>
       Private Sub TelnoToCheckEditor_CheckStateChanged(sender As Object, e As EventArgs) Handles MyBase.CheckStateChanged
           Select Case meCheckBoxType
               Case PropertyListBAS.ENUM_CHECKTYPE.CHECKBOX
                   TelnoToClickedCheckBox(sender, e)
               Case PropertyListBAS.ENUM_CHECKTYPE.BUTTON
                   TelnoToClickedButton(sender, e)
           End Select
       End Sub
   End Class 'TelnoToCheckEditor

   ''' <summary>
   ''' Checked list box carrying the shared TelnoTo properties. Only TelnoToUseFontStyle and
   ''' TelnoToUseTelnoToStyle have an effect, and each acts only on TRUE.
   ''' </summary>
   Public Class TelnoToCheckedListBox
       Inherits CheckedListBox
       Implements TelnoTo.Framework.UIControls.iTelnoToControlProperty

       ''' <summary>
       ''' Starting both fields at NONE means neither the font nor the border changes until one of
       ''' the properties is set.
       ''' </summary>
       Public Sub New()
           MyBase.New()
           meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.NONE
           meUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.NONE
       End Sub

       Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
       Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
       ''' <summary>
       ''' TelnoToStyle 사용 여부
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Shadows Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
           Get
               Return meUseTelnoToStyle
           End Get
           Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
               ' The field is stored first because TelnoToSetTelnoToStyle reads meUseTelnoToStyle
               ' rather than taking a parameter.
               meUseTelnoToStyle = Value
               TelnoToSetTelnoToStyle()
               Me.Invalidate()
           End Set
       End Property

       ''' <summary>
       ''' 콘트롤 Font(맑은 고딕, size 9)사용 여부 'Contorl에서 사용자 정의 가능함.
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Shadows Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE
           Get
               Return meUseFontStyle
           End Get
           Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
               meUseFontStyle = Value
               ' The value is handed to TelnoToSetFontStyle, which acts only on TRUE; FALSE or
               ' NONE keep the current font.
               TelnoToSetFontStyle(meUseFontStyle)
               Me.Invalidate()
           End Set
       End Property

       ''' <summary>
       ''' 바인딩 컬럼!!!
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Shadows Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

       ''' <summary>
       ''' 바인딩 마스터!!!
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Shadows Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

       ''' <summary>
       ''' 데이터 참조 유무
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Shadows Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

       ''' <summary>
       ''' 데이터 type 선택
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Shadows Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

       ''' <summary>
       ''' Only TRUE acts, and it replaces Font with a new Font built from the shared name and size.
       ''' FALSE and NONE leave the current font, so turning the option off later does not bring
       ''' back an earlier font.
       ''' </summary>
       Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements TelnoTo.Framework.UIControls.iTelnoToControlProperty.TelnoToSetFontStyle
           If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
               Me.Font = New System.Drawing.Font(PropertyListBAS.TELNOTO_FONTNAME, PropertyListBAS.TELNOTO_FONTSIZE)
           End If
       End Sub

       ''' <summary>
       ''' Sets a FixedSingle border when the stored style is TRUE. FALSE or NONE leave the border
       ''' as it is, so a border set earlier stays. With no DesignMode test, this acts at run time
       ''' as well as in the designer.
       ''' </summary>
       Private Sub TelnoToSetTelnoToStyle()
           If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
               Me.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
           End If
       End Sub

   End Class 'TelnoToCheckedListBox


   ''' <summary>
   ''' Color picker that carries the shared TelnoTo properties only as plain stored values. Setting
   ''' them does not change the picker's appearance, since no setter here calls any styling method.
   ''' </summary>
   Public Class TelnoToColorPicker
       Inherits Infragistics.Win.UltraWinEditors.UltraColorPicker
       Implements TelnoTo.Framework.UIControls.iTelnoToControlProperty

       ''' <summary>
       ''' 콘트롤 Font(맑은 고딕, size 9)사용 여부 'Contorl에서 사용자 정의 가능함.
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Overloads Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE

       ''' <summary>
       ''' TelnoToStyle 사용 여부
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Overloads Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE

       ''' <summary>
       ''' 데이터 참조 유무
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Overloads Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

       ''' <summary>
       ''' 데이터 type 선택
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Overloads Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

       ''' <summary>
       ''' 바인딩 컬럼
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Overloads Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

       ''' <summary>
       ''' 바인딩 마스터
       ''' </summary>
       <System.ComponentModel.Category("TelnoTo Design")> _
       Public Overloads Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

       ''' <summary>
       ''' This exists only to satisfy iTelnoToControlProperty. It does nothing, so any font style
       ''' value leaves the picker's font unchanged.
       ''' </summary>
       Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements TelnoTo.Framework.UIControls.iTelnoToControlProperty.TelnoToSetFontStyle
       End Sub
   End Class 'TelnoToColorPicker
