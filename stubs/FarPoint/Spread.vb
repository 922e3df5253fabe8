' Stand-in for the commercial spreadsheet grid (namespaces FarPoint.Win and FarPoint.Win.Spread): only the
' types and members that the TelnoTo library and testForm use. The grid inherits Control and draws its
' active sheet plainly (headers, values, grid lines, the active cell); sheets keep their cell values and settings so they read back, and the grid acts on keys through its input maps.

Namespace FarPoint.Win
    ''' <summary>The grid's vertical scroll bar: a Windows Forms scroll bar that keeps the grid's bar settings.</summary>
    Public Class FpVScrollBar
        Inherits VScrollBar
        Public Property Buttons As Spread.FpScrollBarButtonCollection
        ''' <summary>No renderer is applied here; the bar draws as the Windows Forms one.</summary>
        Public Property Renderer As Object
    End Class

    ''' <summary>The grid's horizontal scroll bar.</summary>
    Public Class FpHScrollBar
        Inherits HScrollBar
        Public Property Buttons As Spread.FpScrollBarButtonCollection
        Public Property Renderer As Object
    End Class
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum InputMapMode
        WhenFocused
        WhenAncestorOfFocused
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded
        Always
        Never
    End Enum

    Public Enum GridLineType
        None
        Flat
    End Enum

    Public Enum SelectionStyles
        None
        SelectionColors
        SelectionRenderer
        Both
    End Enum

    Public Enum VerticalPosition
        Top
        Center
        Bottom
        Nearest
    End Enum

    Public Enum HorizontalPosition
        Left
        Center
        Right
        Nearest
    End Enum

    ''' <summary>Action keys that input maps hold. The grid acts on MoveToNextRow and MoveToPreviousRow;
    ''' None means the grid takes no action of its own, so the key goes on as it would without the grid.</summary>
    Public NotInheritable Class SpreadActions
        Public Const None As String = "None"
        Public Const MoveToNextRow As String = "MoveToNextRow"
        Public Const MoveToPreviousRow As String = "MoveToPreviousRow"
    End Class

    ''' <summary>A key with its modifiers.</summary>
    Public Class Keystroke
        Public Sub New(keyCode As System.Windows.Forms.Keys, modifiers As System.Windows.Forms.Keys)
            Me.KeyCode = keyCode
            Me.Modifiers = modifiers
        End Sub
        Public ReadOnly Property KeyCode As System.Windows.Forms.Keys
        Public ReadOnly Property Modifiers As System.Windows.Forms.Keys
        Public Overrides Function Equals(obj As Object) As Boolean
            Dim other As Keystroke = TryCast(obj, Keystroke)
            Return other IsNot Nothing AndAlso other.KeyCode = KeyCode AndAlso other.Modifiers = Modifiers
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return CInt(KeyCode) Xor CInt(Modifiers)
        End Function
    End Class

    ''' <summary>Keystrokes mapped to action keys.</summary>
    Public Class InputMap
        Private ReadOnly moMap As New Dictionary(Of Keystroke, Object)
        Public Sub Put(keystroke As Keystroke, actionMapKey As Object)
            moMap(keystroke) = actionMapKey
        End Sub
        ''' <summary>The action key for the keystroke, or Nothing when it has none.</summary>
        Public Function [Get](keystroke As Keystroke) As Object
            Dim action As Object = Nothing
            moMap.TryGetValue(keystroke, action)
            Return action
        End Function
        Public Sub Remove(keystroke As Keystroke)
            moMap.Remove(keystroke)
        End Sub
        Public ReadOnly Property Keys As Keystroke()
            Get
                Return moMap.Keys.ToArray()
            End Get
        End Property
    End Class

    ''' <summary>Names of the scroll bar's buttons, from a comma-separated list.</summary>
    Public Class FpScrollBarButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of String)
        Public Sub New(buttons As String)
            For Each name As String In buttons.Split(","c)
                Add(name.Trim())
            Next
        End Sub
    End Class

    ''' <summary>Settings of the grid's scroll bars and other interface parts.</summary>
    Public Class EnhancedInterfaceRenderer
        Public Property ScrollBoxBackgroundColor As Color
    End Class

    ''' <summary>Look settings of a part of a sheet (cells, headers, corner).</summary>
    Public Class StyleInfo
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property NoteIndicatorColor As Color
        ''' <summary>Name of the style this one is based on.</summary>
        Public Property Parent As String
        Public Property Renderer As CellType.EnhancedHeaderRenderer
    End Class

    ''' <summary>The grid's look settings outside the sheets.</summary>
    Public Class SpreadSkin
        Public ReadOnly Property CornerDefaultStyle As New StyleInfo
    End Class

    ''' <summary>A grid line setting of a sheet.</summary>
    Public Class GridLine
        Public Sub New(type As GridLineType)
            Me.Type = type
        End Sub
        Public ReadOnly Property Type As GridLineType
    End Class

    ''' <summary>A row of a sheet or of its column header.</summary>
    Public Class Row
        Public Property Height As Single = FpSpread.DefaultRowHeight
    End Class

    ''' <summary>A column of a sheet.</summary>
    Public Class Column
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>The rows of a column header.</summary>
    Public Class RowCollection
        Private ReadOnly moRows As New List(Of Row)
        Friend Sub New(count As Integer)
            For i As Integer = 1 To count
                moRows.Add(New Row)
            Next
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return moRows.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return moRows(index)
            End Get
        End Property
        Public Function [Get](index As Integer) As Row
            Return moRows(index)
        End Function
        Friend ReadOnly Property TotalHeight As Integer
            Get
                Return CInt(moRows.Sum(Function(r) r.Height))
            End Get
        End Property
    End Class

    ''' <summary>The columns of a sheet, as many as its ColumnCount.</summary>
    Public Class ColumnCollection
        Private ReadOnly moSheet As SheetView
        Private ReadOnly moColumns As New Dictionary(Of Integer, Column)
        Friend Sub New(sheet As SheetView)
            moSheet = sheet
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return moSheet.ColumnCount
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                If index < 0 OrElse index >= moSheet.ColumnCount Then Throw New ArgumentOutOfRangeException(NameOf(index))
                If Not moColumns.ContainsKey(index) Then moColumns(index) = New Column
                Return moColumns(index)
            End Get
        End Property
    End Class

    ''' <summary>The row header or column header of a sheet.</summary>
    Public Class SheetHeader
        Public Property Visible As Boolean = True
        Public ReadOnly Property DefaultStyle As New StyleInfo
    End Class

    ''' <summary>The column header of a sheet, with its header rows (one to start with).</summary>
    Public Class SheetColumnHeader
        Inherits SheetHeader
        Public ReadOnly Property Rows As New RowCollection(1)
    End Class

    ''' <summary>The back colour of one of the alternating row kinds.</summary>
    Public Class AlternatingRow
        Public Property BackColor As Color
    End Class

    ''' <summary>The alternating row kinds of a sheet: even rows (0) and odd rows (1).</summary>
    Public Class AlternatingRowCollection
        Private ReadOnly moRows As AlternatingRow() = {New AlternatingRow, New AlternatingRow}
        Public ReadOnly Property Count As Integer
            Get
                Return moRows.Length
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As AlternatingRow
            Get
                Return moRows(index)
            End Get
        End Property
        Public Function [Get](index As Integer) As AlternatingRow
            Return moRows(index)
        End Function
    End Class

    ''' <summary>A sheet: cell values, active cell, selections, headers and look settings.</summary>
    Public Class SheetView
        Implements ISupportInitialize

        Public Const DefaultRowCount As Integer = 500
        Public Const DefaultColumnCount As Integer = 26

        Private ReadOnly moValues As New Dictionary(Of Point, Object)
        Private ReadOnly moSelections As New List(Of Model.CellRange)
        Private miRowCount As Integer
        Private miColumnCount As Integer
        Friend Owner As FpSpread

        Public Sub New()
            Reset()
        End Sub

        ''' <summary>Clears the values and selections and puts every setting back to its start.</summary>
        Public Sub Reset()
            moValues.Clear()
            moSelections.Clear()
            miRowCount = DefaultRowCount
            miColumnCount = DefaultColumnCount
            ActiveRowIndex = 0
            ActiveColumnIndex = 0
            Columns = New ColumnCollection(Me)
            ColumnHeader = New SheetColumnHeader
            RowHeader = New SheetHeader
            AlternatingRows = New AlternatingRowCollection
            VerticalGridLine = New GridLine(GridLineType.Flat)
            HorizontalGridLine = New GridLine(GridLineType.Flat)
            GrayAreaBackColor = SystemColors.ControlDark
            SelectionStyle = SelectionStyles.Both
            SelectionBackColor = SystemColors.Highlight
            ReferenceStyle = Model.ReferenceStyle.A1
            LayoutOwner()
        End Sub

        Public Property SheetName As String
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property Columns As ColumnCollection
        Public Property ColumnHeader As SheetColumnHeader
        Public Property RowHeader As SheetHeader
        Public Property AlternatingRows As AlternatingRowCollection
        Public Property VerticalGridLine As GridLine
        Public Property HorizontalGridLine As GridLine
        Public Property GrayAreaBackColor As Color
        Public Property SelectionStyle As SelectionStyles
        Public Property SelectionBackColor As Color
        Private miActiveRow As Integer
        Public Property ActiveRowIndex As Integer
            Get
                Return miActiveRow
            End Get
            Set(value As Integer)
                miActiveRow = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Private miActiveColumn As Integer
        Public Property ActiveColumnIndex As Integer
            Get
                Return miActiveColumn
            End Get
            Set(value As Integer)
                miActiveColumn = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property RowCount As Integer
            Get
                Return miRowCount
            End Get
            Set(value As Integer)
                miRowCount = value
                LayoutOwner()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return miColumnCount
            End Get
            Set(value As Integer)
                miColumnCount = value
                LayoutOwner()
            End Set
        End Property

        Public Function GetValue(row As Integer, column As Integer) As Object
            Dim value As Object = Nothing
            moValues.TryGetValue(New Point(column, row), value)
            Return value
        End Function

        Public Sub SetValue(row As Integer, column As Integer, value As Object)
            If row < 0 OrElse row >= RowCount Then Throw New ArgumentOutOfRangeException(NameOf(row))
            If column < 0 OrElse column >= ColumnCount Then Throw New ArgumentOutOfRangeException(NameOf(column))
            moValues(New Point(column, row)) = value
        End Sub

        Public Sub SetActiveCell(row As Integer, column As Integer)
            ActiveRowIndex = row
            ActiveColumnIndex = column
        End Sub

        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            moSelections.Add(New Model.CellRange(row, column, rowCount, columnCount))
        End Sub

        Public Function GetSelections() As Model.CellRange()
            Return moSelections.ToArray()
        End Function

        Private Sub LayoutOwner()
            If Owner IsNot Nothing Then Owner.PerformLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            LayoutOwner()
        End Sub
    End Class

    ''' <summary>The sheets of a grid.</summary>
    Public Class SheetViewCollection
        Inherits System.Collections.ObjectModel.Collection(Of SheetView)
        Private ReadOnly moOwner As FpSpread
        Friend Sub New(owner As FpSpread)
            moOwner = owner
        End Sub
        Public Sub AddRange(sheets As SheetView())
            For Each sheet As SheetView In sheets
                Add(sheet)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As SheetView)
            MyBase.InsertItem(index, item)
            item.Owner = moOwner
            moOwner.PerformLayout()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            moOwner.PerformLayout()
        End Sub
    End Class

    ''' <summary>
    ''' The grid control. It acts on a key through its input maps: WhenFocused while it has focus itself,
    ''' WhenAncestorOfFocused while one of its child controls has focus.
    ''' </summary>
    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Friend Const DefaultRowHeight As Integer = 20
        Friend Const DefaultColumnWidth As Integer = 60
        Friend Const RowHeaderWidth As Integer = 40

        Private ReadOnly moFocusedMap As New InputMap
        Private ReadOnly moAncestorMap As New InputMap

        Public Sub New()
            SetStyle(ControlStyles.Selectable, True)
            Sheets = New SheetViewCollection(Me)
            moFocusedMap.Put(New Keystroke(Keys.Down, Keys.None), SpreadActions.MoveToNextRow)
            moFocusedMap.Put(New Keystroke(Keys.Up, Keys.None), SpreadActions.MoveToPreviousRow)
            VerticalScrollBar.Visible = False
            HorizontalScrollBar.Visible = False
            Controls.Add(VerticalScrollBar)
            Controls.Add(HorizontalScrollBar)
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            AddHandler VerticalScrollBar.ValueChanged, Sub() Invalidate()
        End Sub

        ''' <summary>Draws the active sheet plainly: headers, the cells' values from the scroll bar's top row, grid lines and the active cell.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Return
            Dim top As Integer = If(sheet.ColumnHeader.Visible, sheet.ColumnHeader.Rows.TotalHeight, 0)
            Dim left As Integer = If(sheet.RowHeader.Visible, RowHeaderWidth, 0)
            Dim x As Integer = left
            For c As Integer = 0 To sheet.ColumnCount - 1
                If Not sheet.Columns(c).Visible Then Continue For
                If top > 0 Then
                    e.Graphics.FillRectangle(SystemBrushes.Control, x, 0, DefaultColumnWidth, top)
                    TextRenderer.DrawText(e.Graphics, ChrW(AscW("A"c) + c Mod 26), Font, New Rectangle(x, 0, DefaultColumnWidth, top), ForeColor)
                End If
                For r As Integer = VerticalScrollBar.Value To sheet.RowCount - 1
                    Dim cell As New Rectangle(x, top + (r - VerticalScrollBar.Value) * DefaultRowHeight, DefaultColumnWidth, DefaultRowHeight)
                    If cell.Top > ClientSize.Height Then Exit For
                    If r = sheet.ActiveRowIndex AndAlso c = sheet.ActiveColumnIndex Then e.Graphics.FillRectangle(SystemBrushes.Highlight, cell)
                    TextRenderer.DrawText(e.Graphics, Convert.ToString(sheet.GetValue(r, c)), Font, cell, ForeColor, TextFormatFlags.VerticalCenter)
                    If sheet.HorizontalGridLine.Type <> GridLineType.None Then e.Graphics.DrawLine(SystemPens.ControlDark, cell.Left, cell.Bottom - 1, cell.Right, cell.Bottom - 1)
                    If sheet.VerticalGridLine.Type <> GridLineType.None Then e.Graphics.DrawLine(SystemPens.ControlDark, cell.Right - 1, cell.Top, cell.Right - 1, cell.Bottom)
                Next
                x += DefaultColumnWidth
            Next
            If left > 0 Then
                For r As Integer = VerticalScrollBar.Value To sheet.RowCount - 1
                    Dim cell As New Rectangle(0, top + (r - VerticalScrollBar.Value) * DefaultRowHeight, left, DefaultRowHeight)
                    If cell.Top > ClientSize.Height Then Exit For
                    e.Graphics.FillRectangle(SystemBrushes.Control, cell)
                    TextRenderer.DrawText(e.Graphics, CStr(r + 1), Font, cell, ForeColor)
                Next
            End If
        End Sub

        Public ReadOnly Property Sheets As SheetViewCollection
        Public ReadOnly Property VerticalScrollBar As New FpVScrollBar
        Public ReadOnly Property HorizontalScrollBar As New FpHScrollBar
        Public ReadOnly Property Skin As New SpreadSkin
        Public Property InterfaceRenderer As EnhancedInterfaceRenderer
        Public Property BorderStyle As BorderStyle

        Private meVerticalPolicy As ScrollBarPolicy
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return meVerticalPolicy
            End Get
            Set(value As ScrollBarPolicy)
                meVerticalPolicy = value
                PerformLayout()
            End Set
        End Property

        ''' <summary>The first sheet, or Nothing while there are no sheets.</summary>
        Public ReadOnly Property ActiveSheet As SheetView
            Get
                Return If(Sheets.Count > 0, Sheets(0), Nothing)
            End Get
        End Property

        ''' <summary>The live input map for the mode: changes to it act at once.</summary>
        Public Function GetInputMap(mode As InputMapMode) As InputMap
            Return If(mode = InputMapMode.WhenFocused, moFocusedMap, moAncestorMap)
        End Function

        ''' <summary>This stand-in has one row viewport and one column viewport.</summary>
        Public Function GetActiveRowViewportIndex() As Integer
            Return 0
        End Function
        Public Function GetActiveColumnViewportIndex() As Integer
            Return 0
        End Function

        ''' <summary>The area of the active sheet's column header (empty when it is hidden or there is no sheet).</summary>
        Public Function GetColumnHeaderRectangle(columnViewportIndex As Integer) As Rectangle
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing OrElse Not sheet.ColumnHeader.Visible Then Return Rectangle.Empty
            Dim left As Integer = If(sheet.RowHeader.Visible, RowHeaderWidth, 0)
            Dim right As Integer = If(mbVerticalShown, VerticalScrollBar.Left, ClientSize.Width)
            Return New Rectangle(left, 0, Math.Max(0, right - left), sheet.ColumnHeader.Rows.TotalHeight)
        End Function

        ''' <summary>Scrolls the vertical bar so that the row is in view (the bar's value is the top row).</summary>
        Public Sub ShowCell(rowViewportIndex As Integer, columnViewportIndex As Integer, row As Integer, column As Integer, verticalPosition As VerticalPosition, horizontalPosition As HorizontalPosition)
            Dim visibleRows As Integer = Math.Max(1, VisibleRowCount())
            Dim top As Integer = VerticalScrollBar.Value
            Select Case verticalPosition
                Case VerticalPosition.Top : top = row
                Case VerticalPosition.Center : top = row - visibleRows \ 2
                Case VerticalPosition.Bottom : top = row - visibleRows + 1
                Case Else
                    If row < top Then top = row
                    If row >= top + visibleRows Then top = row - visibleRows + 1
            End Select
            VerticalScrollBar.Value = Math.Max(VerticalScrollBar.Minimum, Math.Min(top, VerticalScrollBar.Maximum))
        End Sub

        Private Function VisibleRowCount() As Integer
            Dim sheet As SheetView = ActiveSheet
            Dim header As Integer = If(sheet IsNot Nothing AndAlso sheet.ColumnHeader.Visible, sheet.ColumnHeader.Rows.TotalHeight, 0)
            Dim height As Integer = ClientSize.Height - header - If(mbHorizontalShown, HorizontalScrollBar.Height, 0)
            Return height \ DefaultRowHeight
        End Function

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            LayoutScrollBars()
        End Sub

        ''' <summary>Also on a resize while layout is suspended (as the form's scaling does).</summary>
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutScrollBars()
        End Sub

        ' Kept here: a child's Visible reads False while the form is not shown yet.
        Private mbVerticalShown As Boolean
        Private mbHorizontalShown As Boolean

        ''' <summary>Shows the scroll bars that the policy and the active sheet's size call for, at the right and bottom edges.</summary>
        Private Sub LayoutScrollBars()
            Dim sheet As SheetView = ActiveSheet
            Dim rows As Integer = If(sheet Is Nothing, 0, sheet.RowCount)
            Dim columns As Integer = If(sheet Is Nothing, 0, sheet.ColumnCount)
            Dim contentWidth As Integer = columns * DefaultColumnWidth + If(sheet IsNot Nothing AndAlso sheet.RowHeader.Visible, RowHeaderWidth, 0)
            mbHorizontalShown = contentWidth > ClientSize.Width
            HorizontalScrollBar.Visible = mbHorizontalShown
            HorizontalScrollBar.Bounds = If(mbHorizontalShown, New Rectangle(0, ClientSize.Height - SystemInformation.HorizontalScrollBarHeight, ClientSize.Width, SystemInformation.HorizontalScrollBarHeight), Rectangle.Empty)
            Dim visibleRows As Integer = VisibleRowCount()
            mbVerticalShown = meVerticalPolicy = ScrollBarPolicy.Always OrElse (meVerticalPolicy = ScrollBarPolicy.AsNeeded AndAlso rows > visibleRows)
            VerticalScrollBar.Visible = mbVerticalShown
            VerticalScrollBar.Bounds = If(mbVerticalShown, New Rectangle(ClientSize.Width - SystemInformation.VerticalScrollBarWidth, 0, SystemInformation.VerticalScrollBarWidth, ClientSize.Height - HorizontalScrollBar.Height), Rectangle.Empty)
            If mbHorizontalShown AndAlso mbVerticalShown Then HorizontalScrollBar.Width = VerticalScrollBar.Left
            VerticalScrollBar.Maximum = Math.Max(0, rows - 1)
            VerticalScrollBar.LargeChange = Math.Max(1, visibleRows)
            HorizontalScrollBar.Maximum = Math.Max(0, columns - 1)
        End Sub

        ''' <summary>Runs the action that the input map of the current focus holds for the key.</summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim map As InputMap = Nothing
            If Focused Then
                map = moFocusedMap
            ElseIf ContainsFocus Then
                map = moAncestorMap
            End If
            If map IsNot Nothing AndAlso ActiveSheet IsNot Nothing Then
                Dim action As Object = map.Get(New Keystroke(keyData And Keys.KeyCode, keyData And Keys.Modifiers))
                Dim sheet As SheetView = ActiveSheet
                Select Case If(action Is Nothing, "", action.ToString())
                    Case SpreadActions.MoveToNextRow
                        If sheet.ActiveRowIndex < sheet.RowCount - 1 Then sheet.ActiveRowIndex += 1
                        Return True
                    Case SpreadActions.MoveToPreviousRow
                        If sheet.ActiveRowIndex > 0 Then sheet.ActiveRowIndex -= 1
                        Return True
                End Select
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class
End Namespace
