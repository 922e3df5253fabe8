' Extends the Infragistics text editor with design-time TelnoTo properties that restyle the
' control when they are assigned. Each styling property setter stores the value in its backing
' field, calls a private apply routine that reads that field, then invalidates the control to
' repaint. The image type decides whether edit-mode enter and exit events show or clear a help or
' search image. Mouse hover and leave reuse the same show and clear routines.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports TelnoTo.Framework

''' <summary>
''' TelnoTo TextBox 속성제공,Domino데이타 바인드 제외 속성
''' </summary>
Public Class TelnoToTextBox
    Inherits UltraTextEditor
    Implements iTelnoToControlProperty

    ''' <summary>
    ''' Initial values are only stored; no apply routine runs until a property setter is called, so
    ''' a new control keeps the base editor's look even though the type reads WRITE_LEFT.
    ''' </summary>
    Private meTextBoxType As PropertyListBAS.ENUM_TEXTBOXTYPE = PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_LEFT
    Private meDataType As PropertyListBAS.ENUM_PROTECTDATA = PropertyListBAS.ENUM_PROTECTDATA.NONE
    Private meDataProtect As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meTextBoxImageType As PropertyListBAS.ENUM_IMAGETYPE = PropertyListBAS.ENUM_IMAGETYPE.NONE
    ''' <summary>
    ''' TelnoToUseFontStyle
    ''' </summary>
    ''' <value>PropertyListBAS.ENUM_TRUEFALSE</value>
    ''' <returns>PropertyListBAS.ENUM_TRUEFALSE</returns>
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            ' Returns the stored flag as last assigned, even if the font later changed by other
            ' means.
            Return meUseFontStyle
        End Get
        Set(Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = Value
            ' The field is passed explicitly because this routine is also public through the
            ' interface and can be called with any value.
            TelnoToSetFontStyle(meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' TelnoToUseTelnoToStyle
    ''' </summary>
    ''' <value>PropertyListBAS.ENUM_TRUEFALSE</value>
    ''' <returns>PropertyListBAS.ENUM_TRUEFALSE</returns>
    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            ' The apply routine reads the field just assigned, so the assignment must come first.
            TelnoToSetTelnoToStyle()
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' TelnoToTextBoxType
    ''' </summary>
    ''' <value>PropertyListBAS.ENUM_TEXTBOXTYPE</value>
    ''' <returns>PropertyListBAS.ENUM_TEXTBOXTYPE</returns>
    <Category("TelnoTo Design"), Description("TextBox 정렬및 읽기/쓰기용 선택"), Browsable(True)> _
    Public Property TelnoToTextBoxType As PropertyListBAS.ENUM_TEXTBOXTYPE
        Get
            Return meTextBoxType
        End Get
        Set(value As PropertyListBAS.ENUM_TEXTBOXTYPE)
            meTextBoxType = value
            ' Applies read/write styling and text alignment from the field set on the line above.
            TelnoToSetTextBoxType()
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' TelnoToImageType
    ''' </summary>
    ''' <value>PropertyListBAS.ENUM_IMAGETYPE</value>
    ''' <returns>PropertyListBAS.ENUM_IMAGETYPE</returns>
    <Category("TelnoTo Design"), Description("TextBox 이미지 타입 Help, Search 선택"), Browsable(True)> _
    Public Property TelnoToImageType As PropertyListBAS.ENUM_IMAGETYPE
        Get
            Return meTextBoxImageType
        End Get
        Set(value As PropertyListBAS.ENUM_IMAGETYPE)
            meTextBoxImageType = value
            ' Adds or removes the edit-mode image handlers from the new value.
            TelnoToSetTextBoxImage()
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' TelnoToDataType
    ''' </summary>
    ''' <value>PropertyListBAS.ENUM_PROTECTDATA</value>
    ''' <returns>PropertyListBAS.ENUM_PROTECTDATA</returns>
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA
        Get
            Return meDataType
        End Get
        Set(Value As PropertyListBAS.ENUM_PROTECTDATA)
            ' Only stored and repainted; nothing in this class reads it back.
            meDataType = Value
            Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' TelnoToDataProtect
    ''' </summary>
    ''' <value>PropertyListBAS.ENUM_TRUEFALSE</value>
    ''' <returns>PropertyListBAS.ENUM_TRUEFALSE</returns>
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meDataProtect
        End Get
        Set(Value As PropertyListBAS.ENUM_TRUEFALSE)
            meDataProtect = Value
            Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' TelnoToBindDTL
    ''' </summary>
    ''' <value>PropertyListBAS.ENUM_BINDDETAIL</value>
    ''' <returns>PropertyListBAS.ENUM_BINDDETAIL</returns>
    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
    ''' <summary>
    ''' TelnoToBindMaster
    ''' </summary>
    ''' <value>PropertyListBAS.ENUM_BINDMASTER</value>
    ''' <returns>PropertyListBAS.ENUM_BINDMASTER</returns>
    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER
    ''' <summary>
    ''' TextBox Style설정(이미지 속성 포함)
    ''' </summary>
    Private Sub TelnoToSetTextBoxType()
        ' The first Select chooses read-only or editable styling, and the second sets alignment. A
        ' value such as READ_MIDDLE matches one case in each, giving a grey read-only box with
        ' centred text. NONE matches neither, so both styling and alignment keep their previous
        ' values.
        Select Case meTextBoxType
            Case PropertyListBAS.ENUM_TEXTBOXTYPE.READ_LEFT, PropertyListBAS.ENUM_TEXTBOXTYPE.READ_MIDDLE, PropertyListBAS.ENUM_TEXTBOXTYPE.READ_RIGHT
                Me.ReadOnly = True
                ' "None" here differs from the empty string and Nothing that the other branches
                ' assign.
                Me.StyleLibraryName = "None"
                Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
                Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
                Me.Appearance.ForeColor = Color.FromArgb(100, 100, 100)
                Me.Appearance.BackColor = Color.FromArgb(235, 237, 238)
            Case PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_LEFT, PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_MIDDLE, PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_RIGHT
                Me.ReadOnly = False
                ' Nothing clears the colours the read-only branch set, so a box switched from read
                ' to write loses the grey text and background.
                Me.Appearance.ForeColor = Nothing
                Me.Appearance.BackColor = Nothing
                StyleLibraryName = ""
        End Select
        Select Case meTextBoxType
            Case PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_LEFT, PropertyListBAS.ENUM_TEXTBOXTYPE.READ_LEFT
                Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            Case PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_MIDDLE, PropertyListBAS.ENUM_TEXTBOXTYPE.READ_MIDDLE
                Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            Case PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_RIGHT, PropertyListBAS.ENUM_TEXTBOXTYPE.READ_RIGHT
                Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        End Select
        ' Runs for every type, including NONE.
        Me.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        ' Only NONE reaches this, because none of the cases above match it.
        If meTextBoxType = PropertyListBAS.ENUM_TEXTBOXTYPE.NONE Then StyleLibraryName = Nothing
    End Sub

    ''' <summary>
    ''' TextBox Image 속성
    ''' </summary>
    Private Sub TelnoToSetTextBoxImage()
        ' HELP and SEARCH wire the edit-mode handlers. Any other value detaches them, so the image
        ' no longer appears when editing starts.
        Select Case meTextBoxImageType
            Case PropertyListBAS.ENUM_IMAGETYPE.HELP, PropertyListBAS.ENUM_IMAGETYPE.SEARCH
                AddHandler Me.AfterEnterEditMode, AddressOf TelnoToTextBoxFocusIn
                AddHandler Me.AfterExitEditMode, AddressOf TelnoToTextBoxFocusOut
            Case Else
                RemoveHandler Me.AfterEnterEditMode, AddressOf TelnoToTextBoxFocusIn
                RemoveHandler Me.AfterExitEditMode, AddressOf TelnoToTextBoxFocusOut
        End Select
    End Sub
    ''' <summary>
    ''' TextBox GotFocus 이벤트 추가 이미지 변경
    ''' </summary>
    Private Sub TelnoToTextBoxFocusIn(ByVal sender As Object, ByVal e As EventArgs)
        ' The current field is checked again, so a call after the image type changes shows the
        ' image for the new type or none.
        If meTextBoxImageType = PropertyListBAS.ENUM_IMAGETYPE.HELP Then
            ' Auto sizing is turned off before the image is set.
            Me.AutoSize = False
            Appearance.Image = My.Resources.Help
            Appearance.ImageHAlign = HAlign.Center
        ElseIf meTextBoxImageType = PropertyListBAS.ENUM_IMAGETYPE.SEARCH Then
            Me.AutoSize = False
            Appearance.Image = My.Resources.search_textbox
            Appearance.ImageHAlign = HAlign.Center
        End If
    End Sub
    ''' <summary>
    ''' TextBox LostFocus Event 이미지 제거
    ''' </summary>
    Private Sub TelnoToTextBoxFocusOut(ByVal sender As Object, ByVal e As EventArgs)
        ' For any type other than HELP or SEARCH, the image is left unchanged.
        If meTextBoxImageType = PropertyListBAS.ENUM_IMAGETYPE.HELP OrElse meTextBoxImageType = PropertyListBAS.ENUM_IMAGETYPE.SEARCH Then
            Me.AutoSize = False
            Appearance.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' TextBox FonStyle 속성설정
    ''' </summary>
    ''' <param name="peFontStyle">PropertyListBAS.ENUM_TRUEFALSE</param>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
        ' Three-way on the flag. TRUE applies the shared font name and size, FALSE clears both so
        ' the appearance falls back to its defaults, and NONE or any other value leaves the font
        ' untouched.
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
        ElseIf peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            Appearance.FontData.Name = Nothing
            Appearance.FontData.SizeInPoints = Nothing
        End If
    End Sub
    ''' <summary>
    ''' TextBox 스타일적용
    ''' </summary>
    Private Sub TelnoToSetTelnoToStyle()
        ' Only TRUE applies the rounded, non-themed look. Setting FALSE or NONE afterwards does
        ' not undo these settings.
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
            DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
            UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' Hover shows the image whether or not the edit-mode handlers are attached; the image type
    ''' check inside still limits it to HELP and SEARCH.
    ''' </summary>
    Private Sub TelnoToTextBox_MouseHover(sender As Object, e As EventArgs) Handles MyBase.MouseHover
        TelnoToTextBoxFocusIn(sender, e)
    End Sub
    Private Sub TelnoToTextBox_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave
        ' While the control has focus the image stays, so leaving with the mouse during editing
        ' does not clear it.
        If Not Me.Focused Then
            TelnoToTextBoxFocusOut(sender, e)
        End If
    End Sub

End Class
