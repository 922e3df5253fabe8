' Extends the Infragistics masked editor with designer properties that pick an input mask and
' width, a read-only or editable look with text alignment, a font, and a silver colour for empty
' values. Each property setter stores its value in a backing field, calls a private routine that
' applies it to the control, then invalidates to repaint. The empty-value flag meUseNullType is
' shared state read by the mask routine, the text-box-type routine and the ValueChanged handler.
' Several routines write Appearance.ForeColor, so the colour shown is whichever ran last, and the
' order in which properties are assigned matters.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinMaskedEdit

Public Class TelnoToMaskedEdit
    Inherits UltraMaskedEdit
    Implements iTelnoToControlProperty

    ''' <summary>
    ''' These defaults are only recorded here; each reaches the control only when its property
    ''' setter runs and calls the matching apply routine.
    ''' </summary>
    Dim meTextBoxType As PropertyListBAS.ENUM_TEXTBOXTYPE = PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_LEFT
    Dim meMaskFormat As PropertyListBAS.ENUM_MASKFORMAT = PropertyListBAS.ENUM_MASKFORMAT.NONE
    Dim meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Dim meUseNullType As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = value
            ' Applies the font at once; NONE passes through TelnoToSetFontStyle without changing
            ' anything.
            TelnoToSetFontStyle(meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property

    <Browsable(True), Category("TelnoTo Design"),
        Description("MaskEditor Format 설정")>
    Public Property TelnoToMaskFormat() As PropertyListBAS.ENUM_MASKFORMAT
        Get
            Return meMaskFormat
        End Get
        Set(value As PropertyListBAS.ENUM_MASKFORMAT)
            meMaskFormat = value
            TelnoToSetMaskFormatType()
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE


    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE


    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA


    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL


    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

    <Browsable(True), Category("TelnoTo Design"),
        Description("TextBox 정렬및 읽기/쓰기용 선택")>
    Public Property TelnoToTextBoxType() As PropertyListBAS.ENUM_TEXTBOXTYPE
        Get
            Return meTextBoxType
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TEXTBOXTYPE)
            meTextBoxType = Value
            TelnoToSetTextBoxType()
            Me.Invalidate()
        End Set
    End Property

    <Browsable(True), Category("TelnoTo Design"),
        Description("DateTime 현재 시간 설정")>
    Public Property TelnoToUseNullType As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseNullType
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseNullType = value
            TelnoToSetNullType(meUseNullType)
            Me.Invalidate()
        End Set
    End Property

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.NonAutoSizeHeight = 21
        Me.ResumeLayout(False)

    End Sub


    ''' <summary>
    ''' Sets the mask and a fixed pixel width for each format while keeping the current height, so
    ''' DATETIME gives a box 130 wide. NONE or any unlisted value falls to Case Else and leaves mask
    ''' and size as they were.
    ''' </summary>
    Private Sub TelnoToSetMaskFormatType()

        '기본사이즈
        Const GRID_INPUTMASK_CHAR = 110
        Const GRID_INPUTMASK_CHAR_DATE = 95
        Const GRID_INPUTMASK_CHAR_DATETIME = 130
        Const GRID_INPUTMASK_CHAR_DATETIME_LONG = 140
        Const GRID_INPUTMASK_CHAR_TIME = 70
        Const GRID_INPUTMASK_CHAR_TIME_SHORT = 50

        Select Case meMaskFormat
            Case PropertyListBAS.ENUM_MASKFORMAT.REGISTERNUMBER
                Me.InputMask = "######-#######"        '//주민번호
                ' The resident-number mask uses the date width of 95.
                Me.Size = New Size(GRID_INPUTMASK_CHAR_DATE, Me.Size.Height)

            Case PropertyListBAS.ENUM_MASKFORMAT.DATE
                Me.InputMask = "{LOC}yyyy/mm/dd"        '//년월일
                Me.Size = New Size(GRID_INPUTMASK_CHAR_DATE, Me.Size.Height)

            Case PropertyListBAS.ENUM_MASKFORMAT.DATETIME
                Me.InputMask = "{LOC}yyyy/mm/dd hh:mm"  '//년월일 시분
                Me.Size = New Size(GRID_INPUTMASK_CHAR_DATETIME, Me.Size.Height)

            Case PropertyListBAS.ENUM_MASKFORMAT.DATETIMESEC
                Me.InputMask = "{LOC}yyyy/mm/dd hh:mm:ss"  '//년월일 시분초
                Me.Size = New Size(GRID_INPUTMASK_CHAR_DATETIME_LONG, Me.Size.Height)

            ' TIME takes the 50 width and TIMESEC the 70 width.
            Case PropertyListBAS.ENUM_MASKFORMAT.TIME
                Me.InputMask = "{LOC}hh:mm"
                Me.Size = New Size(GRID_INPUTMASK_CHAR_TIME_SHORT, Me.Size.Height)

            Case PropertyListBAS.ENUM_MASKFORMAT.TIMESEC
                Me.InputMask = "{LOC}hh:mm:ss"
                Me.Size = New Size(GRID_INPUTMASK_CHAR_TIME, Me.Size.Height)

            Case Else

        End Select

        ' Reapplies the empty-value colour after every format change, so a silver or black
        ' ForeColor follows the current flag.
        TelnoToSetNullType(meUseNullType)

    End Sub

    ''' <summary>
    ''' TRUE gives silver and FALSE black, while NONE leaves ForeColor untouched. Because it writes
    ''' ForeColor directly, running it after TelnoToSetTextBoxType replaces the grey of a read type.
    ''' </summary>
    Private Sub TelnoToSetNullType(peUseNullType As PropertyListBAS.ENUM_TRUEFALSE)

        If peUseNullType = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.ForeColor = Color.Silver
        ElseIf peUseNullType = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            Me.Appearance.ForeColor = Color.Black
        End If


    End Sub


    ''' <summary>
    ''' First chooses a read-only or editable look, then, in a second pass, the horizontal alignment
    ''' from the LEFT, MIDDLE or RIGHT part of the same value.
    ''' </summary>
    Private Sub TelnoToSetTextBoxType()
        Select Case meTextBoxType
            Case PropertyListBAS.ENUM_TEXTBOXTYPE.READ_LEFT,
                    PropertyListBAS.ENUM_TEXTBOXTYPE.READ_MIDDLE,
                    PropertyListBAS.ENUM_TEXTBOXTYPE.READ_RIGHT
                ' Read types drop the style library, OS theme and border so that the fixed grey
                ' text on a light grey background is shown instead of themed colours.
                Me.ReadOnly = True
                Me.StyleLibraryName = "None" '스타일 변경
                Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False '비주얼 스타일 변경
                Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                Me.Appearance.ForeColor = Color.FromArgb(100, 100, 100)
                Me.Appearance.BackColor = Color.FromArgb(235, 237, 238)

            Case PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_LEFT,
                    PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_MIDDLE,
                    PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_RIGHT
                Me.ReadOnly = False
                ' Editable types stay silver when the empty-value style is on; otherwise
                ' Color.Empty lets the colour fall back to the appearance default.
                If meUseNullType = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                    Me.Appearance.ForeColor = Color.Silver
                Else
                    Me.Appearance.ForeColor = Color.Empty
                End If
                Me.Appearance.BackColor = Color.Empty '스타일 변경
                Me.StyleLibraryName = ""
        End Select

        Select Case meTextBoxType
            Case PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_LEFT,
                    PropertyListBAS.ENUM_TEXTBOXTYPE.READ_LEFT
                Appearance.TextHAlign = Infragistics.Win.HAlign.Left '//텍스트 정렬
            Case PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_MIDDLE,
                    PropertyListBAS.ENUM_TEXTBOXTYPE.READ_MIDDLE
                Appearance.TextHAlign = Infragistics.Win.HAlign.Center '//텍스트 정렬
            Case PropertyListBAS.ENUM_TEXTBOXTYPE.WRITE_RIGHT,
                    PropertyListBAS.ENUM_TEXTBOXTYPE.READ_RIGHT
                Appearance.TextHAlign = Infragistics.Win.HAlign.Right '//텍스트 정렬
        End Select

        Me.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        ' NONE matches no case in either Select, so for it only the display style is reset and the
        ' style library name cleared.
        If meTextBoxType = PropertyListBAS.ENUM_TEXTBOXTYPE.NONE Then Me.StyleLibraryName = Nothing

    End Sub

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) _
        Implements iTelnoToControlProperty.TelnoToSetFontStyle
        '-----------------------
        '//Font 적용 설정 True/False.
        '//1.True->적용
        '//2.False->미적용
        '-----------------------

        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            ' Uses the shared framework font name with the point size kept for masked editors.
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_MASKEDIT_FONTSIZE


        ElseIf peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            ' FALSE clears name and size so the editor falls back to its default font; NONE skips
            ' both branches and leaves the font as it is.
            Me.Appearance.FontData.Name = Nothing
            Me.Appearance.FontData.SizeInPoints = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Runs on every value change. With the empty-value style on, text is silver when it becomes
    ''' empty after removing hyphens or after removing colons. Example: "------" gives "" and turns
    ''' silver. Otherwise the text is black, unless a read type keeps it grey.
    ''' </summary>
    Private Sub TelnoToMaskedEdit_ValueChanged(sender As Object, e As EventArgs) Handles Me.ValueChanged

        If meUseNullType = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            ' Each Replace tests the text separately, so a mixed text such as "-:" passes neither
            ' test and turns black.
            If Me.Text.Replace("-", "") = "" OrElse Me.Text.Replace(":", "") = "" Then

                Me.Appearance.ForeColor = Color.Silver
            Else
                Me.Appearance.ForeColor = Color.Black


            End If

        ElseIf Not Me.ReadOnly Then
            ' Without the empty-value style this sets black, except on read types, which keep
            ' their grey.
            Me.Appearance.ForeColor = Color.Black
        End If

    End Sub

End Class
