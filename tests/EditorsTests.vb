Imports System.ComponentModel
Imports Infragistics.Win
Imports TelnoTo.Framework.UIControls
Imports TelnoTo.Framework.UIControls.PropertyListBAS

Public Class EditorsTests

    ''' <summary>Sites a component in a container that reports DesignMode.</summary>
    Private Shared Function InDesigner(Of T As IComponent)(component As T) As T
        ' The component is returned as the same T instance, so a Using block can wrap the call and
        ' dispose the component it was given.
        Dim container As New DesignContainer()
        container.Add(component)
        Return component
    End Function

    ' ---- TelnoToTextBox ----

    <Fact>
    Public Sub TextBoxReadAndWriteTypes()
        ' Read types make the box read-only, with (100,100,100) text on a (235,237,238) back; the
        ' alignment follows the type's LEFT, MIDDLE or RIGHT part.
        Using box As New TelnoToTextBox()
            box.TelnoToTextBoxType = ENUM_TEXTBOXTYPE.READ_LEFT
            Assert.True(CType(box, TextBox).ReadOnly)
            Assert.Equal(Color.FromArgb(100, 100, 100), box.Appearance.ForeColor)
            Assert.Equal(Color.FromArgb(235, 237, 238), box.Appearance.BackColor)
            Assert.Equal(HAlign.Left, box.Appearance.TextHAlign)
            box.TelnoToTextBoxType = ENUM_TEXTBOXTYPE.WRITE_RIGHT
            Assert.False(CType(box, TextBox).ReadOnly)
            ' A write type resets both colours to Color.Empty instead of setting write colours of
            ' its own, so moving from read to write removes the grey look.
            Assert.Equal(Color.Empty, box.Appearance.ForeColor)
            Assert.Equal(Color.Empty, box.Appearance.BackColor)
            Assert.Equal(HAlign.Right, box.Appearance.TextHAlign)
        End Using
    End Sub

    <Fact>
    Public Sub TextBoxNoneKeepsTheLastTypeAndDropsTheStyleLibrary()
        ' A typed box carries StyleLibraryName "None". Switching to NONE does not undo the
        ' previous type's read-only state or centring; it only clears that name to Nothing.
        Using box As New TelnoToTextBox()
            box.TelnoToTextBoxType = ENUM_TEXTBOXTYPE.READ_MIDDLE
            Assert.Equal(HAlign.Center, box.Appearance.TextHAlign)
            Assert.Equal("None", box.StyleLibraryName)
            box.TelnoToTextBoxType = ENUM_TEXTBOXTYPE.NONE
            Assert.True(box.ReadOnly)
            Assert.Equal(HAlign.Center, box.Appearance.TextHAlign)
            Assert.Null(box.StyleLibraryName)
        End Using
    End Sub

    <Theory>
    <InlineData(ENUM_IMAGETYPE.HELP)>
    <InlineData(ENUM_IMAGETYPE.SEARCH)>
    Public Sub TextBoxImageShowsWhileEditing(imageType As ENUM_IMAGETYPE)
        ' The other TextBox gives focus somewhere to go, so the box can enter and leave editing;
        ' the form is shown because Focus has no effect on controls that are not visible.
        Using form As New Form(), box As New TelnoToTextBox(), other As New TextBox()
            form.Controls.AddRange(New Control() {other, box})
            box.TelnoToImageType = imageType
            form.Show()
            ' Moving focus to the other box first puts the box out of editing, whatever focus Show
            ' gave, so the image starts absent.
            other.Focus()
            Assert.Null(box.Appearance.Image)
            ' Entering the box shows a centred bitmap for either image type, and leaving removes
            ' it. Only the bitmap's type is checked, so HELP and SEARCH are not told apart.
            box.Focus()
            Assert.IsType(Of Bitmap)(box.Appearance.Image)
            Assert.Equal(HAlign.Center, box.Appearance.ImageHAlign)
            other.Focus()
            Assert.Null(box.Appearance.Image)
        End Using
    End Sub

    <Fact>
    Public Sub TextBoxImageTypeNoneShowsNoImage()
        Using form As New Form(), box As New TelnoToTextBox(), other As New TextBox()
            form.Controls.AddRange(New Control() {other, box})
            ' HELP is set before NONE so the test checks that NONE removes an image type already
            ' set, and not just that a new box shows nothing.
            box.TelnoToImageType = ENUM_IMAGETYPE.HELP
            box.TelnoToImageType = ENUM_IMAGETYPE.NONE
            form.Show()
            other.Focus()
            box.Focus()
            Assert.Null(box.Appearance.Image)
        End Using
    End Sub

    ' ---- TelnoToMaskedEdit ----

    <Theory>
    <InlineData(ENUM_MASKFORMAT.REGISTERNUMBER, "######-#######", 95)>
    <InlineData(ENUM_MASKFORMAT.DATE, "{LOC}yyyy/mm/dd", 95)>
    <InlineData(ENUM_MASKFORMAT.DATETIME, "{LOC}yyyy/mm/dd hh:mm", 130)>
    <InlineData(ENUM_MASKFORMAT.DATETIMESEC, "{LOC}yyyy/mm/dd hh:mm:ss", 140)>
    <InlineData(ENUM_MASKFORMAT.TIME, "{LOC}hh:mm", 50)>
    <InlineData(ENUM_MASKFORMAT.TIMESEC, "{LOC}hh:mm:ss", 70)>
    Public Sub MaskFormatSetsMaskAndWidth(format As ENUM_MASKFORMAT, mask As String, width As Integer)
        ' Height is read before the format is set so the test can show that only the width
        ' changes. For example, DATETIME gives "{LOC}yyyy/mm/dd hh:mm" and a width of 130 at the
        ' old height.
        Using edit As New TelnoToMaskedEdit()
            Dim height As Integer = edit.Height
            edit.TelnoToMaskFormat = format
            Assert.Equal(mask, edit.InputMask)
            Assert.Equal(New Size(width, height), edit.Size)
        End Using
    End Sub

    <Fact>
    Public Sub RegisterNumberMaskTakesDigits()
        Using edit As New TelnoToMaskedEdit()
            edit.TelnoToMaskFormat = ENUM_MASKFORMAT.REGISTERNUMBER
            ' The thirteen digits 800101 and 1234567 go in without a separator and come back with
            ' the hyphen after the sixth digit, where the ######-####### mask places it.
            edit.Text = "8001011234567"
            Assert.Equal("800101-1234567", edit.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MaskFormatWithoutCaseKeepsMaskAndWidth()
        Using edit As New TelnoToMaskedEdit()
            ' LogEndTime maps to no mask. Setting it after TIME leaves TIME's "{LOC}hh:mm" and
            ' width of 50 in place, so the edit keeps the last handled format.
            edit.TelnoToMaskFormat = ENUM_MASKFORMAT.TIME
            edit.TelnoToMaskFormat = ENUM_MASKFORMAT.LogEndTime
            Assert.Equal("{LOC}hh:mm", edit.InputMask)
            Assert.Equal(50, edit.Width)
        End Using
    End Sub

    <Fact>
    Public Sub MaskedNullTypeColoursFollowTheText()
        ' With the null type on, the text is Silver while the edit is empty and Black once it
        ' holds text. Entering "0930" under the hh:mm mask flips the colour, and clearing the text
        ' flips it back.
        Using edit As New TelnoToMaskedEdit()
            edit.TelnoToMaskFormat = ENUM_MASKFORMAT.TIME
            edit.TelnoToUseNullType = ENUM_TRUEFALSE.TRUE
            Assert.Equal(Color.Silver, edit.Appearance.ForeColor)
            edit.Text = "0930"
            Assert.Equal(Color.Black, edit.Appearance.ForeColor)
            edit.Text = ""
            Assert.Equal(Color.Silver, edit.Appearance.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub MaskedWithoutNullTypeIsBlackButReadTypesStayGrey()
        ' Without the null type the text is Black, but after a read type is set, entering text
        ' keeps the read grey, so the text-driven colour does not override a read type.
        Using edit As New TelnoToMaskedEdit()
            edit.TelnoToMaskFormat = ENUM_MASKFORMAT.TIME
            edit.TelnoToUseNullType = ENUM_TRUEFALSE.FALSE
            Assert.Equal(Color.Black, edit.Appearance.ForeColor)
            edit.TelnoToTextBoxType = ENUM_TEXTBOXTYPE.READ_LEFT
            edit.Text = "0930"
            Assert.Equal(Color.FromArgb(100, 100, 100), edit.Appearance.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub MaskedReadAndWriteTypes()
        Using edit As New TelnoToMaskedEdit()
            ' The masked edit's read types use the same grey pair as TelnoToTextBox and also
            ' remove the border.
            edit.TelnoToTextBoxType = ENUM_TEXTBOXTYPE.READ_RIGHT
            Assert.True(CType(edit, MaskedTextBox).ReadOnly)
            Assert.Equal(UIElementBorderStyle.None, edit.BorderStyle)
            Assert.Equal(Color.FromArgb(100, 100, 100), edit.Appearance.ForeColor)
            Assert.Equal(Color.FromArgb(235, 237, 238), edit.Appearance.BackColor)
            Assert.Equal(HAlign.Right, edit.Appearance.TextHAlign)
            edit.TelnoToTextBoxType = ENUM_TEXTBOXTYPE.WRITE_MIDDLE
            ' ReadOnly is read through the MaskedTextBox type, as the TextBox test reads it
            ' through TextBox.
            Assert.False(CType(edit, MaskedTextBox).ReadOnly)
            Assert.Equal(Color.Empty, edit.Appearance.ForeColor)
            Assert.Equal(Color.Empty, edit.Appearance.BackColor)
            Assert.Equal(HAlign.Center, edit.Appearance.TextHAlign)
        End Using
    End Sub

    <Fact>
    Public Sub MaskedWriteTypeKeepsTheNullColour()
        Using edit As New TelnoToMaskedEdit()
            ' The null type is set first. The write type then leaves the empty edit Silver, even
            ' though a write type alone resets ForeColor to Color.Empty.
            edit.TelnoToUseNullType = ENUM_TRUEFALSE.TRUE
            edit.TelnoToTextBoxType = ENUM_TEXTBOXTYPE.WRITE_LEFT
            Assert.Equal(Color.Silver, edit.Appearance.ForeColor)
        End Using
    End Sub

    ' ---- TelnoToDateTimeEditor ----

    <Theory>
    <InlineData(ENUM_DATETYPE.MONTH, "{LOC}yyyy/mm", 80, Nothing)>
    <InlineData(ENUM_DATETYPE.DATE, "{LOC}yyyy/mm/dd", 100, Nothing)>
    <InlineData(ENUM_DATETYPE.DATETIME, "{LOC}yyyy/mm/dd hh:mm", 135, Nothing)>
    <InlineData(ENUM_DATETYPE.DATETIMESEC, "{LOC}yyyy/mm/dd hh:mm:ss", 150, Nothing)>
    <InlineData(ENUM_DATETYPE.DATEWEEKDAY, "yyyy년mm월dd일", 170, "yyyy년 MM월 dd일 dddd")>
    Public Sub DateFormatTypeSetsMaskAndWidthInTheDesigner(dateType As ENUM_DATETYPE, mask As String, width As Integer, format As String)
        ' The editor is sited with InDesigner because the format type sets the mask and width only
        ' in design mode. FormatString is preset to "old" to show it is overwritten: Nothing for
        ' every type except DATEWEEKDAY, which gets its own pattern and a mask without {LOC}.
        Using editor As TelnoToDateTimeEditor = InDesigner(New TelnoToDateTimeEditor())
            editor.FormatString = "old"
            editor.TelnoToDateFormatType = dateType
            Assert.Equal(mask, editor.MaskInput)
            ' The widths differ from the masked edit for the same mask. DATE, for example, gives
            ' 100 here but 95 there.
            Assert.Equal(width, editor.Width)
            Assert.Equal(format, editor.FormatString)
        End Using
    End Sub

    <Fact>
    Public Sub DateFormatTypeAtRunTimeOnlyStoresTheType()
        ' Outside a designer the setter stores the type but leaves the mask and width as they
        ' were.
        Using editor As New TelnoToDateTimeEditor()
            Dim mask As String = editor.MaskInput, width As Integer = editor.Width
            editor.TelnoToDateFormatType = ENUM_DATETYPE.DATEWEEKDAY
            Assert.Equal(ENUM_DATETYPE.DATEWEEKDAY, editor.TelnoToDateFormatType)
            Assert.Equal(mask, editor.MaskInput)
            Assert.Equal(width, editor.Width)
        End Using
    End Sub

    <Fact>
    Public Sub DateFormatTypeWithoutCaseClearsTheMaskInTheDesigner()
        ' NONE leaves the earlier DATE mask in place, while LogEndDay, which matches no mask,
        ' clears the mask to Nothing and keeps DATE's width of 100. This differs from the masked
        ' edit, which keeps its mask for an unmatched format.
        Using editor As TelnoToDateTimeEditor = InDesigner(New TelnoToDateTimeEditor())
            editor.TelnoToDateFormatType = ENUM_DATETYPE.DATE
            editor.TelnoToDateFormatType = ENUM_DATETYPE.NONE
            Assert.Equal("{LOC}yyyy/mm/dd", editor.MaskInput)
            editor.TelnoToDateFormatType = ENUM_DATETYPE.LogEndDay
            Assert.Null(editor.MaskInput)
            Assert.Equal(100, editor.Width)
        End Using
    End Sub

    <Fact>
    Public Sub DateNullTypeInTheDesigner()
        Using editor As TelnoToDateTimeEditor = InDesigner(New TelnoToDateTimeEditor())
            editor.TelnoToDateFormatType = ENUM_DATETYPE.DATETIME
            ' The value is set before the null type so the test can show that turning the null
            ' type on clears an existing value.
            editor.Value = New Date(2015, 9, 2)
            editor.TelnoToUseNullType = ENUM_TRUEFALSE.TRUE
            Assert.True(editor.Nullable)
            ' The placeholder follows the DATETIME layout but uses hyphens where the mask has
            ' slashes.
            Assert.Equal("____-__-__ __:__", editor.NullText)
            Assert.Null(editor.Value)
            Assert.Equal(Color.Silver, editor.Appearance.ForeColor)
            ' Turning the null type off ends Nullable and restores Black text. The test does not
            ' check NullText or Value after this.
            editor.TelnoToUseNullType = ENUM_TRUEFALSE.FALSE
            Assert.False(editor.Nullable)
            Assert.Equal(Color.Black, editor.Appearance.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub DateNullTextFollowsTheTypeAndWeekdayHasNone()
        Using editor As TelnoToDateTimeEditor = InDesigner(New TelnoToDateTimeEditor())
            ' The null type is set before the format type, so NullText is recomputed when the type
            ' changes: MONTH gives "____-__", and DATEWEEKDAY gives an empty string rather than
            ' Nothing.
            editor.TelnoToUseNullType = ENUM_TRUEFALSE.TRUE
            editor.TelnoToDateFormatType = ENUM_DATETYPE.MONTH
            Assert.Equal("____-__", editor.NullText)
            editor.TelnoToDateFormatType = ENUM_DATETYPE.DATEWEEKDAY
            Assert.Equal("", editor.NullText)
        End Using
    End Sub

    <Fact>
    Public Sub DateTextColourFollowsTheValueAtRunTime()
        Using editor As New TelnoToDateTimeEditor()
            ' At run time, with no designer, the colour tracks the value. The eight typed digits
            ' parse into a Date and turn the text Black, and clearing Text makes Value Nothing and
            ' the text Silver.
            editor.TelnoToDateFormatType = ENUM_DATETYPE.DATE
            editor.TelnoToUseNullType = ENUM_TRUEFALSE.TRUE
            editor.Text = "20150902"
            Assert.Equal(New Date(2015, 9, 2), editor.Value)
            Assert.Equal(Color.Black, editor.Appearance.ForeColor)
            editor.Text = ""
            Assert.Null(editor.Value)
            Assert.Equal(Color.Silver, editor.Appearance.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub DateWithoutNullTypeIsBlackOnEveryValue()
        Using editor As New TelnoToDateTimeEditor()
            ' Red is set before each value change, so a Black result proves the editor writes the
            ' colour itself, both for a date and for Nothing, when the null type has not been set.
            editor.Appearance.ForeColor = Color.Red
            editor.Value = New Date(2015, 9, 2)
            Assert.Equal(Color.Black, editor.Appearance.ForeColor)
            editor.Appearance.ForeColor = Color.Red
            editor.Value = Nothing
            Assert.Equal(Color.Black, editor.Appearance.ForeColor)
        End Using
    End Sub

    ' ---- TelnoToCheckEditor ----

    <Fact>
    Public Sub CheckBoxAndButtonLooksInTheDesigner()
        ' In the designer, CHECKBOX turns OS themes off and gives a white, left-aligned look with
        ' an image. BUTTON gives a centred grey vertical gradient with dark, non-bold text and
        ' still sets an image.
        Using check As TelnoToCheckEditor = InDesigner(New TelnoToCheckEditor())
            check.TelnoToCheckBoxType = ENUM_CHECKTYPE.CHECKBOX
            Assert.Equal(EditCheckStyle.CheckBox, check.Style)
            Assert.Equal(DefaultableBoolean.False, check.UseOsThemes)
            Assert.Equal(HAlign.Left, check.Appearance.TextHAlign)
            Assert.Equal(Color.White, check.Appearance.BackColor)
            Assert.IsType(Of Bitmap)(check.Appearance.Image)
            check.TelnoToCheckBoxType = ENUM_CHECKTYPE.BUTTON
            Assert.Equal(HAlign.Center, check.Appearance.TextHAlign)
            Assert.Equal(Color.FromArgb(239, 239, 239), check.Appearance.BackColor)
            Assert.Equal(Color.FromArgb(216, 216, 216), check.Appearance.BackColor2)
            Assert.Equal(GradientStyle.Vertical, check.CheckedAppearance.BackGradientStyle)
            Assert.Equal(Color.FromArgb(50, 50, 50), check.Appearance.ForeColor)
            Assert.Equal(DefaultableBoolean.False, check.Appearance.FontData.Bold)
            Assert.IsType(Of Bitmap)(check.Appearance.Image)
        End Using
    End Sub

    <Fact>
    Public Sub CheckTypeChangeClearsTheOtherLook()
        Using check As TelnoToCheckEditor = InDesigner(New TelnoToCheckEditor())
            ' Checking before switching to BUTTON makes the button look start bold. Switching back
            ' to CHECKBOX must reset the gradient, the checked back colour, the bold flag and the
            ' dark text to their defaults.
            check.Checked = True
            check.TelnoToCheckBoxType = ENUM_CHECKTYPE.BUTTON
            Assert.Equal(DefaultableBoolean.True, check.Appearance.FontData.Bold)
            check.TelnoToCheckBoxType = ENUM_CHECKTYPE.CHECKBOX
            Assert.Equal(GradientStyle.Default, check.Appearance.BackGradientStyle)
            Assert.Equal(Color.Empty, check.CheckedAppearance.BackColor)
            Assert.Equal(DefaultableBoolean.Default, check.Appearance.FontData.Bold)
            Assert.Equal(Color.Empty, check.Appearance.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub CheckTypeAtRunTimeAppliesNoLook()
        Using check As New TelnoToCheckEditor()
            ' Outside a designer, setting the type alone applies no image and no back colour; as
            ' the next test shows, the look comes with a change of check state.
            check.TelnoToCheckBoxType = ENUM_CHECKTYPE.BUTTON
            Assert.Null(check.Appearance.Image)
            Assert.Equal(Color.Empty, check.Appearance.BackColor)
        End Using
    End Sub

    <Theory>
    <InlineData(ENUM_CHECKTYPE.CHECKBOX)>
    <InlineData(ENUM_CHECKTYPE.BUTTON)>
    Public Sub CheckImageAndBoldFollowTheCheckState(checkType As ENUM_CHECKTYPE)
        ' Both types make the text bold and set an image on checking, and remove the bold on
        ' unchecking. The image is cleared by hand before unchecking, so the last assertion proves
        ' that unchecking puts a bitmap back.
        Using check As New TelnoToCheckEditor()
            check.TelnoToCheckBoxType = checkType
            check.Checked = True
            Assert.Equal(DefaultableBoolean.True, check.Appearance.FontData.Bold)
            Assert.IsType(Of Bitmap)(check.Appearance.Image)
            Assert.Equal("None", check.StyleLibraryName)
            check.Appearance.Image = Nothing
            check.Checked = False
            Assert.Equal(DefaultableBoolean.False, check.Appearance.FontData.Bold)
            Assert.IsType(Of Bitmap)(check.Appearance.Image)
        End Using
    End Sub

    <Fact>
    Public Sub CheckButtonTurnsTheCheckedLookGrey()
        Using check As New TelnoToCheckEditor()
            check.TelnoToCheckBoxType = ENUM_CHECKTYPE.BUTTON
            ' Setting CheckState instead of Checked also brings the button's checked look: dark
            ' text and a Silver border on CheckedAppearance, and a vertical gradient on
            ' Appearance.
            check.CheckState = CheckState.Checked
            Assert.Equal(Color.FromArgb(50, 50, 50), check.CheckedAppearance.ForeColor)
            Assert.Equal(Color.Silver, check.CheckedAppearance.BorderColor)
            Assert.Equal(GradientStyle.Vertical, check.Appearance.BackGradientStyle)
        End Using
    End Sub

    <Fact>
    Public Sub CheckStyleResourceKeepsItsImage()
        Using check As New TelnoToCheckEditor()
            check.TelnoToCheckBoxType = ENUM_CHECKTYPE.CHECKBOX
            ' When the appearance names a style resource, checking still makes the text bold but
            ' sets no image over it.
            check.Appearance.StyleResourceName = "themed"
            check.Checked = True
            Assert.Null(check.Appearance.Image)
            Assert.Equal(DefaultableBoolean.True, check.Appearance.FontData.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub CheckTypeNoneLeavesTheLookOnCheck()
        Using check As New TelnoToCheckEditor()
            ' With no check type set, checking adds no image and leaves StyleLibraryName Nothing,
            ' unlike the typed editors above, which get "None".
            check.Checked = True
            Assert.Null(check.Appearance.Image)
            Assert.Null(check.StyleLibraryName)
        End Using
    End Sub

    ' ---- TelnoToComboEditor ----

    <Fact>
    Public Sub ComboIsDropDownListOrFreeText()
        Using combo As New TelnoToComboEditor()
            ' TRUE fixes the list as DropDownList. FALSE makes it DropDown, read through the
            ' ComboBox type, and free text set on Text is then kept as typed.
            combo.TelnoToUseDropDownList = ENUM_TRUEFALSE.TRUE
            Assert.Equal(ComboBoxStyle.DropDownList, CType(combo, ComboBox).DropDownStyle)
            combo.TelnoToUseDropDownList = ENUM_TRUEFALSE.FALSE
            Assert.Equal(ComboBoxStyle.DropDown, CType(combo, ComboBox).DropDownStyle)
            combo.Text = "typed"
            Assert.Equal("typed", combo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ComboNoneAlsoTakesFreeText()
        Using combo As New TelnoToComboEditor()
            ' NONE after TRUE also gives DropDown, this time read from the control's own
            ' DropDownStyle property, so NONE acts like FALSE here.
            combo.TelnoToUseDropDownList = ENUM_TRUEFALSE.TRUE
            combo.TelnoToUseDropDownList = ENUM_TRUEFALSE.NONE
            Assert.Equal(DropDownStyle.DropDown, combo.DropDownStyle)
        End Using
    End Sub

    ' ---- TelnoToOptionSet ----

    <Fact>
    Public Sub OptionSetStyleAndFont()
        Using options As New TelnoToOptionSet()
            ' With both flags TRUE the option set gets a solid border and a 9-point font with the
            ' given name.
            options.TelnoToUseTelnoToStyle = ENUM_TRUEFALSE.TRUE
            options.TelnoToUseFontStyle = ENUM_TRUEFALSE.TRUE
            Assert.Equal(UIElementBorderStyle.Solid, options.BorderStyle)
            Assert.Equal("맑은 고딕", options.Appearance.FontData.Name)
            Assert.Equal(9.0F, options.Appearance.FontData.SizeInPoints)
        End Using
    End Sub

    <Fact>
    Public Sub OptionSetFalseClearsTheFontAndKeepsTheBorder()
        Using options As New TelnoToOptionSet()
            options.TelnoToUseTelnoToStyle = ENUM_TRUEFALSE.TRUE
            options.TelnoToUseFontStyle = ENUM_TRUEFALSE.TRUE
            ' NONE leaves the font that TRUE set. FALSE clears the name to Nothing and the size to
            ' 0, and turning the style flag off keeps the solid border.
            options.TelnoToUseFontStyle = ENUM_TRUEFALSE.NONE
            Assert.Equal("맑은 고딕", options.Appearance.FontData.Name)
            options.TelnoToUseFontStyle = ENUM_TRUEFALSE.FALSE
            options.TelnoToUseTelnoToStyle = ENUM_TRUEFALSE.FALSE
            Assert.Null(options.Appearance.FontData.Name)
            Assert.Equal(0.0F, options.Appearance.FontData.SizeInPoints)
            Assert.Equal(UIElementBorderStyle.Solid, options.BorderStyle)
        End Using
    End Sub

End Class
