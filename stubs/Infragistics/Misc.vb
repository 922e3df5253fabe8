' Stand-in for the commercial WinForms control suite (namespace Infragistics.Win.Misc): only the types and
' members that the TelnoTo library and testForm use. Controls draw as the Windows Forms control
' they inherit; settings are kept so they read back.

Namespace Infragistics.Win.Misc

    ''' <summary>How a drop-down button shows its parts.</summary>
    Public Enum SplitButtonDisplayStyle
        Normal = 0
        DropDownButtonOnly = 1
    End Enum

    Partial Public Class UltraButton
        Inherits Button
        Private moAppearance As New Infragistics.Win.Appearance()

        Public Property Appearance As Infragistics.Win.Appearance
            Get
                Return moAppearance
            End Get
            Set(value As Infragistics.Win.Appearance)
                moAppearance = If(value, New Infragistics.Win.Appearance())
                Invalidate()
            End Set
        End Property
        Public Property PressedAppearance As New Infragistics.Win.Appearance()
        Public Property HotTrackAppearance As New Infragistics.Win.Appearance()
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property StyleLibraryName As String
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseHotTracking As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
    End Class

    ''' <summary>
    ''' A label. With a DrawFilter set, each paint offers the filter the label's element and its
    ''' text element; a filter that draws the text in BeforeDrawForeground replaces the label's own.
    ''' </summary>
    Partial Public Class UltraLabel
        Inherits Label
        Private moAppearance As New Infragistics.Win.Appearance()
        Private moDrawFilter As IUIElementDrawFilter

        Public Property Appearance As Infragistics.Win.Appearance
            Get
                Return moAppearance
            End Get
            Set(value As Infragistics.Win.Appearance)
                moAppearance = If(value, New Infragistics.Win.Appearance())
                Invalidate()
            End Set
        End Property
        Public Property HotTrackAppearance As New Infragistics.Win.Appearance()
        Public Property BorderStyleOuter As UIElementBorderStyle
        Public Property UseHotTracking As DefaultableBoolean

        Public Property DrawFilter As IUIElementDrawFilter
            Get
                Return moDrawFilter
            End Get
            Set(value As IUIElementDrawFilter)
                moDrawFilter = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim filter As IUIElementDrawFilter = moDrawFilter
            If filter Is Nothing Then
                MyBase.OnPaint(e)
                Return
            End If
            Dim labelElement As New UIElement(Nothing, ClientRectangle)
            Dim textElement As New TextUIElementBase() With {.Parent = labelElement, .Rect = ClientRectangle}
            Dim textColor As Color = If(moAppearance.ForeColor.IsEmpty, ForeColor, moAppearance.ForeColor)
            Using brush As New SolidBrush(textColor)
                Dim labelParams As New UIElementDrawParams() With {.Element = labelElement, .Graphics = e.Graphics,
                    .Font = Font, .TextBrush = brush, .AppearanceData = moAppearance}
                Dim textParams As UIElementDrawParams = labelParams
                textParams.Element = textElement
                ' Only the two foreground phases are ever offered to a filter in this stub, each
                ' to the label and to its text element. The suite's own drawing also asks a filter
                ' about its other phases, such as drawing the back color and the borders.
                Dim labelPhases As DrawPhase = filter.GetPhasesToFilter(labelParams)
                Dim textPhases As DrawPhase = filter.GetPhasesToFilter(textParams)
                If (labelPhases And DrawPhase.BeforeDrawForeground) <> 0 Then filter.DrawElement(DrawPhase.BeforeDrawForeground, labelParams)
                Dim textDrawn As Boolean = False
                If (textPhases And DrawPhase.BeforeDrawForeground) <> 0 Then
                    textDrawn = filter.DrawElement(DrawPhase.BeforeDrawForeground, textParams)
                End If
                If Not textDrawn Then MyBase.OnPaint(e)
                If (textPhases And DrawPhase.AfterDrawForeground) <> 0 Then filter.DrawElement(DrawPhase.AfterDrawForeground, textParams)
                If (labelPhases And DrawPhase.AfterDrawForeground) <> 0 Then filter.DrawElement(DrawPhase.AfterDrawForeground, labelParams)
            End Using
        End Sub
    End Class

    ''' <summary>A panel whose child controls go in ClientArea, a panel filling it.</summary>
    Partial Public Class UltraPanel
        Inherits Panel
        Private moAppearance As New Infragistics.Win.Appearance()
        Private ReadOnly moClientArea As New Panel() With {.Dock = DockStyle.Fill}

        ''' <summary>Raised when the client area paints.</summary>
        Public Event PaintClient As PaintEventHandler

        Public Sub New()
            Controls.Add(moClientArea)
            AddHandler moClientArea.Paint, Sub(sender As Object, e As PaintEventArgs) RaiseEvent PaintClient(Me, e)
        End Sub

        Public ReadOnly Property ClientArea As Panel
            Get
                Return moClientArea
            End Get
        End Property
        Public Property Appearance As Infragistics.Win.Appearance
            Get
                Return moAppearance
            End Get
            Set(value As Infragistics.Win.Appearance)
                moAppearance = If(value, New Infragistics.Win.Appearance())
                Invalidate()
            End Set
        End Property
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property UseOsThemes As DefaultableBoolean
    End Class

    ''' <summary>A group box; the designer brackets its settings with BeginInit and EndInit.</summary>
    Partial Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public Property Appearance As New Infragistics.Win.Appearance()
        Public Property HeaderAppearance As New Infragistics.Win.Appearance()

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

    Partial Public Class UltraExpandableGroupBox
        Inherits GroupBox
        Public Property Appearance As New Infragistics.Win.Appearance()
        Public Property HeaderAppearance As New Infragistics.Win.Appearance()
    End Class

    Partial Public Class UltraDropDownButton
        Inherits Button
        Private moAppearance As New Infragistics.Win.Appearance()

        Public Property Appearance As Infragistics.Win.Appearance
            Get
                Return moAppearance
            End Get
            Set(value As Infragistics.Win.Appearance)
                moAppearance = If(value, New Infragistics.Win.Appearance())
                Invalidate()
            End Set
        End Property
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property StyleLibraryName As String
        Public Property Style As SplitButtonDisplayStyle
        Public Property UseOsThemes As DefaultableBoolean
    End Class

    Partial Public Class UltraTilePanel
        Inherits Panel
    End Class
    Partial Public Class UltraGridBagLayoutPanel
        Inherits Panel
    End Class
    Partial Public Class UltraFlowLayoutManager
        Inherits Component
    End Class
    Partial Public Class UltraGridBagLayoutManager
        Inherits Component
    End Class
    Partial Public Class UltraNavigationBar
        Inherits Control
    End Class
    Partial Public Class UltraSplitter
        Inherits Splitter
    End Class
End Namespace
