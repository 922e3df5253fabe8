' Stand-in for the commercial WinForms control suite (namespace Infragistics.Win.UltraWinEditors and .UltraWinMaskedEdit): only the types and
' members that the TelnoTo library and testForm use. Controls draw as the Windows Forms control
' they inherit; settings are kept so they read back.

Namespace Infragistics.Win.UltraWinEditors
    ''' <summary>A text editor: a TextBox with the suite's look settings and edit-mode events.</summary>
    Partial Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Private meBorderStyle As UIElementBorderStyle

        Public Property Appearance As Appearance = New Appearance()
        Public Property StyleLibraryName As String
        Public Property UseOsThemes As DefaultableBoolean
        Public Property DisplayStyle As EmbeddableElementDisplayStyle

        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return meBorderStyle
            End Get
            Set(value As UIElementBorderStyle)
                meBorderStyle = value
                MyBase.BorderStyle = EditorLook.ToBorderStyle(value)
            End Set
        End Property

        ''' <summary>Raised when the text changes.</summary>
        Public Event ValueChanged As EventHandler
        ''' <summary>Raised when the editor takes the focus and starts editing.</summary>
        Public Event AfterEnterEditMode As EventHandler
        ''' <summary>Raised when the editor loses the focus and stops editing.</summary>
        Public Event AfterExitEditMode As EventHandler

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            RaiseEvent AfterEnterEditMode(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            OnBeginInit()
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnEndInit()
        End Sub
        Protected Overridable Sub OnBeginInit()
        End Sub
        Protected Overridable Sub OnEndInit()
        End Sub
    End Class

    ''' <summary>A check box whose Style picks the check or the push-button look.</summary>
    Partial Public Class UltraCheckEditor
        Inherits CheckBox
        Implements ISupportInitialize

        Private meStyle As EditCheckStyle
        Private meToldState As CheckState

        Public Shadows Property Appearance As Appearance = New Appearance()
        Public Property CheckedAppearance As Appearance = New Appearance()
        Public Property StyleLibraryName As String
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property BackColorInternal As Color

        Public Property Style As EditCheckStyle
            Get
                Return meStyle
            End Get
            Set(value As EditCheckStyle)
                meStyle = value
                MyBase.Appearance = If(value = EditCheckStyle.Button, System.Windows.Forms.Appearance.Button, System.Windows.Forms.Appearance.Normal)
            End Set
        End Property

        ''' <summary>
        ''' CheckStateChanged comes with every change of the check state, also when Checked is set
        ''' (Mono's CheckBox then raises only CheckedChanged); each change is told once.
        ''' </summary>
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            If CheckState <> meToldState Then OnCheckStateChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnCheckStateChanged(e As EventArgs)
            If CheckState = meToldState Then Return
            meToldState = CheckState
            MyBase.OnCheckStateChanged(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            OnBeginInit()
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnEndInit()
        End Sub
        Protected Overridable Sub OnBeginInit()
        End Sub
        Protected Overridable Sub OnEndInit()
        End Sub
    End Class

    ''' <summary>A combo box whose DropDownStyle is the suite's.</summary>
    Partial Public Class UltraComboEditor
        Inherits ComboBox

        Public Property Appearance As Appearance = New Appearance()

        Public Shadows Property DropDownStyle As DropDownStyle
            Get
                Return If(MyBase.DropDownStyle = ComboBoxStyle.DropDownList, DropDownStyle.DropDownList, DropDownStyle.DropDown)
            End Get
            Set(value As DropDownStyle)
                MyBase.DropDownStyle = If(value = DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
    End Class

    ''' <summary>A group of options: one radio button for each of its items.</summary>
    Partial Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize

        Private meBorderStyle As UIElementBorderStyle
        Private ReadOnly moItems As OptionItems

        Public Sub New()
            moItems = New OptionItems(Me)
        End Sub

        Public Property Appearance As Appearance = New Appearance()
        Public Property StyleLibraryName As String

        Public ReadOnly Property Items As ValueListItemsCollection
            Get
                Return moItems
            End Get
        End Property

        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return meBorderStyle
            End Get
            Set(value As UIElementBorderStyle)
                meBorderStyle = value
                MyBase.BorderStyle = If(value = UIElementBorderStyle.None OrElse value = UIElementBorderStyle.Default, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        ''' <summary>Lays a radio button out for each item, top to bottom, then in the next column.</summary>
        Private Sub ShowItems()
            Controls.Clear()
            Dim x As Integer = 2, y As Integer = 2, widest As Integer = 0
            For Each item As ValueListItem In moItems
                Dim radio As New RadioButton() With {.Text = item.ToString(), .Tag = item, .AutoSize = True,
                    .Checked = (item.CheckState = CheckState.Checked)}
                Controls.Add(radio)
                If y > 2 AndAlso y + radio.Height > ClientSize.Height Then
                    x += widest + 6 : y = 2 : widest = 0
                End If
                radio.Location = New Point(x, y)
                y += radio.Height
                widest = Math.Max(widest, radio.Width)
                AddHandler radio.CheckedChanged, AddressOf OptionCheckedChanged
            Next
        End Sub

        Private Sub OptionCheckedChanged(sender As Object, e As EventArgs)
            Dim radio As RadioButton = CType(sender, RadioButton)
            CType(radio.Tag, ValueListItem).CheckState = If(radio.Checked, CheckState.Checked, CheckState.Unchecked)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            OnBeginInit()
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnEndInit()
        End Sub
        Protected Overridable Sub OnBeginInit()
        End Sub
        Protected Overridable Sub OnEndInit()
        End Sub

        ''' <summary>The items of an radio set: every change lays the radio buttons out again.</summary>
        Private Class OptionItems
            Inherits ValueListItemsCollection
            Private ReadOnly moOwner As UltraOptionSet
            Public Sub New(owner As UltraOptionSet)
                moOwner = owner
            End Sub
            Protected Overrides Sub InsertItem(index As Integer, item As ValueListItem)
                MyBase.InsertItem(index, item)
                moOwner.ShowItems()
            End Sub
            Protected Overrides Sub SetItem(index As Integer, item As ValueListItem)
                MyBase.SetItem(index, item)
                moOwner.ShowItems()
            End Sub
            Protected Overrides Sub RemoveItem(index As Integer)
                MyBase.RemoveItem(index)
                moOwner.ShowItems()
            End Sub
            Protected Overrides Sub ClearItems()
                MyBase.ClearItems()
                moOwner.ShowItems()
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' A date editor: a MaskedTextBox over MaskInput whose Value is a Date, or Nothing while the
    ''' editor is empty. A typed date becomes the Value once every digit of the mask is given; an
    ''' emptied editor makes it Nothing when Nullable, and leaving the editor shows the Value again.
    ''' </summary>
    Partial Public Class UltraDateTimeEditor
        Inherits MaskedTextBox
        Implements ISupportInitialize

        Private msMaskInput As String
        Private moValue As Object
        Private mbShowing As Boolean

        Public Sub New()
            MaskInput = "{LOC}yyyy/mm/dd"
        End Sub

        Public Property Appearance As Appearance = New Appearance()
        Public Property Nullable As Boolean = True
        Public Property NullText As String
        Public Property FormatString As String

        ''' <summary>Raised when Value changes, by code or by typing.</summary>
        Public Event ValueChanged As EventHandler

        Public Property MaskInput As String
            Get
                Return msMaskInput
            End Get
            Set(value As String)
                msMaskInput = value
                Mask = EditorLook.ToMask(value)
                ShowValue()
            End Set
        End Property

        Public Property Value As Object
            Get
                Return moValue
            End Get
            Set(value As Object)
                SetValue(If(value Is Nothing, Nothing, CObj(CDate(value))), True)
            End Set
        End Property

        ''' <summary>The Value as a Date; Date.MinValue while the editor is empty.</summary>
        Public Property DateTime As Date
            Get
                Return If(moValue Is Nothing, Date.MinValue, CDate(moValue))
            End Get
            Set(value As Date)
                Me.Value = value
            End Set
        End Property

        Private Sub SetValue(value As Object, show As Boolean)
            If Object.Equals(moValue, value) Then Return
            moValue = value
            If show Then ShowValue()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ShowValue()
            mbShowing = True
            Text = If(moValue Is Nothing, "", EditorLook.DateDigits(msMaskInput, CDate(moValue)))
            mbShowing = False
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If mbShowing Then Return
            Dim typed As String = MaskedTextProvider.ToString(True, False)
            If typed.Trim(PromptChar) = "" Then
                If Nullable Then SetValue(Nothing, False)
            ElseIf typed.IndexOf(PromptChar) < 0 Then
                Dim typedDate As Object = EditorLook.ParseDate(msMaskInput, typed)
                If typedDate IsNot Nothing Then SetValue(typedDate, False)
            End If
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            ShowValue()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            OnBeginInit()
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnEndInit()
        End Sub
        Protected Overridable Sub OnBeginInit()
        End Sub
        Protected Overridable Sub OnEndInit()
        End Sub
    End Class

    Partial Public Class UltraPictureBox
        Inherits PictureBox
    End Class
    Partial Public Class UltraColorPicker
        Inherits ComboBox
    End Class
    Partial Public Class UltraTrackBar
        Inherits TrackBar
    End Class

    ''' <summary>What the editors share: border mapping and the suite's input masks.</summary>
    Friend Module EditorLook
        Friend Function ToBorderStyle(value As UIElementBorderStyle) As BorderStyle
            Select Case value
                Case UIElementBorderStyle.None : Return BorderStyle.None
                Case UIElementBorderStyle.Default, UIElementBorderStyle.Inset : Return BorderStyle.Fixed3D
                Case Else : Return BorderStyle.FixedSingle
            End Select
        End Function

        ''' <summary>
        ''' The MaskedTextBox mask for an input mask: a digit where it has #, y, m, d, h or s, the
        ''' rest literal; after "{LOC}" a / or : is the culture's date or time separator.
        ''' </summary>
        Friend Function ToMask(inputMask As String) As String
            If String.IsNullOrEmpty(inputMask) Then Return ""
            Dim localized As Boolean = inputMask.StartsWith("{LOC}")
            Dim mask As New System.Text.StringBuilder()
            For Each c As Char In If(localized, inputMask.Substring(5), inputMask)
                If "#ymdhs".IndexOf(c) >= 0 Then
                    mask.Append("0"c)
                ElseIf localized AndAlso (c = "/"c OrElse c = ":"c) Then
                    mask.Append(c)
                Else
                    mask.Append("\"c).Append(c)
                End If
            Next
            Return mask.ToString()
        End Function

        ''' <summary>The date part of each digit of a date mask: m before any h is the month, after it the minute.</summary>
        Private Function DateParts(inputMask As String) As String
            Dim parts As New System.Text.StringBuilder()
            For Each c As Char In If(inputMask, "")
                Select Case c
                    Case "h"c : parts.Append("H"c)
                    Case "m"c : parts.Append(If(parts.ToString().Contains("H"), "n"c, "M"c))
                    Case "y"c, "d"c, "s"c : parts.Append(c)
                End Select
            Next
            Return parts.ToString()
        End Function

        Private Function PartValue(d As Date, part As Char) As Integer
            Select Case part
                Case "y"c : Return d.Year
                Case "M"c : Return d.Month
                Case "d"c : Return d.Day
                Case "H"c : Return d.Hour
                Case "n"c : Return d.Minute
                Case Else : Return d.Second
            End Select
        End Function

        ''' <summary>The digits that show a date in a date mask, one for each of its digit places.</summary>
        Friend Function DateDigits(inputMask As String, d As Date) As String
            Dim parts As String = DateParts(inputMask)
            Dim digits As New System.Text.StringBuilder()
            Dim i As Integer = 0
            While i < parts.Length
                Dim n As Integer = 1
                While i + n < parts.Length AndAlso parts(i + n) = parts(i)
                    n += 1
                End While
                Dim text As String = PartValue(d, parts(i)).ToString().PadLeft(n, "0"c)
                digits.Append(text.Substring(text.Length - n))
                i += n
            End While
            Return digits.ToString()
        End Function

        ''' <summary>The date that the typed digits give in a date mask, or Nothing when they are no date.</summary>
        Friend Function ParseDate(inputMask As String, digits As String) As Object
            Dim parts As String = DateParts(inputMask)
            Dim values As New Dictionary(Of Char, String)
            For i As Integer = 0 To Math.Min(parts.Length, digits.Length) - 1
                values(parts(i)) = If(values.ContainsKey(parts(i)), values(parts(i)), "") & digits(i)
            Next
            Dim read = Function(part As Char, none As Integer) If(values.ContainsKey(part), CInt(values(part)), none)
            Dim year As Integer = read("y"c, 1)
            If values.ContainsKey("y"c) AndAlso values("y"c).Length = 2 Then year += 2000
            Try
                Return New Date(year, read("M"c, 1), read("d"c, 1), read("H"c, 0), read("n"c, 0), read("s"c, 0))
            Catch ex As ArgumentOutOfRangeException
                Return Nothing
            End Try
        End Function
    End Module
End Namespace

Namespace Infragistics.Win.UltraWinMaskedEdit
    ''' <summary>How a masked editor takes its value.</summary>
    Public Enum EditAsType
        [String] = 1
    End Enum

    ''' <summary>A masked editor: a MaskedTextBox over InputMask.</summary>
    Partial Public Class UltraMaskedEdit
        Inherits MaskedTextBox

        Private msInputMask As String
        Private meBorderStyle As UIElementBorderStyle

        Public Property Appearance As Appearance = New Appearance()
        Public Property StyleLibraryName As String
        Public Property UseOsThemes As DefaultableBoolean
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property EditAs As EditAsType
        Public Property NonAutoSizeHeight As Integer
        Public Property NullText As String

        ''' <summary>Raised when the text changes.</summary>
        Public Event ValueChanged As EventHandler

        Public Property InputMask As String
            Get
                Return msInputMask
            End Get
            Set(value As String)
                msInputMask = value
                Mask = UltraWinEditors.EditorLook.ToMask(value)
            End Set
        End Property

        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return meBorderStyle
            End Get
            Set(value As UIElementBorderStyle)
                meBorderStyle = value
                MyBase.BorderStyle = UltraWinEditors.EditorLook.ToBorderStyle(value)
            End Set
        End Property

        ''' <summary>The literals and the typed characters of the mask; places not yet typed are left out.</summary>
        Public Overrides Property Text As String
            Get
                Dim provider As MaskedTextProvider = MaskedTextProvider
                If provider Is Nothing OrElse provider.MaskFull Then Return MyBase.Text
                Dim held As New System.Text.StringBuilder()
                For i As Integer = 0 To provider.Length - 1
                    If Not provider.IsAvailablePosition(i) Then held.Append(provider(i))
                Next
                Return held.ToString()
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win
    Partial Public Class ValueListItem
        Public Property Appearance As Appearance = New Appearance()
        Public Property CheckState As CheckState
    End Class
End Namespace
