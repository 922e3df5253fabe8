' Stand-in for the commercial WinForms control suite (namespace Infragistics.Win and its shared
' types): only the types and members that the TelnoTo library and testForm use. Settings are kept
' so they read back; nothing here draws beyond what the inherited Windows Forms control draws.

Namespace Infragistics.Win

    ''' <summary>
    ''' Imitates shared Infragistics.Win types: enums, Appearance with FontData, UI elements, the
    ''' filter interfaces and value list items. Appearance and FontData only hold values, so a look
    ''' set on them reads back unchanged and nothing resolves or draws it.
    ''' </summary>
    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum UIElementButtonStyle
        [Default] = 0
        Button3D = 2
        Flat
    End Enum

    Public Enum UIElementBorderStyle
        [Default] = 0
        None
        Solid
        Dotted
        Etched = 5
        Inset
        Raised
        Rounded1
        Rounded4
    End Enum

    Public Enum HAlign
        [Default] = 0
        Left
        Center
        Right
    End Enum

    Public Enum VAlign
        [Default] = 0
        Middle = 2
    End Enum

    Public Enum GradientStyle
        [Default] = 0
        None
        Vertical
        Horizontal
    End Enum

    Public Enum EditCheckStyle
        [Default] = 0
        CheckBox
        Button
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0
        Standard
    End Enum

    Public Enum DropDownStyle
        [Default] = 0
        DropDown
        DropDownList
    End Enum

    <Flags()> Public Enum DrawPhase
        None = 0
        BeforeDrawForeground = 2
        AfterDrawForeground = 4
    End Enum

    Public Enum ToolTipDisplayStyle
        [Default] = 0
        Office2007 = 2
    End Enum

    ''' <summary>Font settings of an Appearance.</summary>
    Partial Public Class FontData
        Public Property Bold As DefaultableBoolean
        Public Property Name As String
        Public Property SizeInPoints As Single
    End Class

    ''' <summary>A set of look settings that controls and their parts share.</summary>
    Partial Public Class Appearance
        Implements ICloneable

        Public Sub New()
        End Sub

        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property Cursor As Cursor
        Public Property ForeColor As Color
        Public Property ForeColorDisabled As Color
        Public Property Image As Object
        Public Property ImageBackground As Image
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property TextHAlign As HAlign
        Public Property TextVAlign As VAlign
        Public Property StyleLibraryName As String
        Public Property StyleResourceName As String

        Private ReadOnly moFontData As New FontData()
        Public ReadOnly Property FontData As FontData
            Get
                Return moFontData
            End Get
        End Property

        Public Property TextHAlignAsString As String
            Get
                Return TextHAlign.ToString()
            End Get
            Set(value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value), HAlign)
            End Set
        End Property

        Public Property TextVAlignAsString As String
            Get
                Return TextVAlign.ToString()
            End Get
            Set(value As String)
                TextVAlign = CType([Enum].Parse(GetType(VAlign), value), VAlign)
            End Set
        End Property

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim copy As Appearance = CType(MemberwiseClone(), Appearance)
            Return copy
        End Function
    End Class

    ''' <summary>A visual part of a control, as creation and draw filters see it.</summary>
    Partial Public Class UIElement
        Public Property Rect As Rectangle
        Public Property Parent As UIElement

        Public Sub New()
        End Sub

        Public Sub New(parent As UIElement, rect As Rectangle)
            Me.Parent = parent
            Me.Rect = rect
        End Sub

        ''' <summary>
        ''' This stub returns the whole Rect, while the library's element leaves out the border
        ''' width.
        ''' </summary>
        Public ReadOnly Property RectInsideBorders As Rectangle
            Get
                Return Rect
            End Get
        End Property

        Public Sub Offset(x As Integer, y As Integer)
            Dim r As Rectangle = Rect
            r.Offset(x, y)
            Rect = r
        End Sub
    End Class

    ''' <summary>An element that shows text.</summary>
    Partial Public Class TextUIElementBase
        Inherits UIElement
    End Class

    Public Interface IUIElementCreationFilter
        Sub AfterCreateChildElements(parent As UIElement)
        Function BeforeCreateChildElements(parent As UIElement) As Boolean
    End Interface

    Public Interface IUIElementDrawFilter
        Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase
        Function DrawElement(drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean
    End Interface

    ''' <summary>What a draw filter gets to draw an element.</summary>
    Public Structure UIElementDrawParams
        Public Property Element As UIElement
        Public Property Graphics As Graphics
        Public Property Font As Font
        Public Property TextBrush As Brush
        Public Property AppearanceData As Appearance
    End Structure

    ''' <summary>Raised when a setting of a component changes.</summary>
    Public Class PropertyChangedEventArgs
        Inherits EventArgs
        Public Sub New(propId As Object)
            Me.PropId = propId
        End Sub
        Public ReadOnly Property PropId As Object
    End Class

    ''' <summary>An item of a value list (combo and option set items).</summary>
    Partial Public Class ValueListItem
        Public Sub New()
        End Sub
        Public Sub New(dataValue As Object, displayText As String)
            Me.DataValue = dataValue
            Me.DisplayText = displayText
        End Sub
        Public Property DataValue As Object
        Public Property DisplayText As String
        Public Overrides Function ToString() As String
            Return If(DisplayText, If(DataValue Is Nothing, "", DataValue.ToString()))
        End Function
    End Class

    ''' <summary>The items of a value list.</summary>
    Partial Public Class ValueListItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueListItem)
        Public Sub AddRange(items As ValueListItem())
            For Each item As ValueListItem In items
                Add(item)
            Next
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.AppStyling
    ''' <summary>Loads an application style library: here it checks that the file is there and loads nothing.</summary>
    Public NotInheritable Class StyleManager
        Public Shared Sub Load(fileName As String)
            If Not IO.File.Exists(fileName) Then Throw New IO.FileNotFoundException("Style library not found.", fileName)
        End Sub
    End Class
End Namespace
