' Stand-in for the commercial WinForms control suite (namespace Infragistics.Win.UltraWinDock, .UltraWinForm, .UltraWinStatusBar, .UltraWinProgressBar, .UltraWinTabControl, .UltraWinTabs, .UltraWinTabbedMdi, .UltraWinTree, .UltraWinListView, .UltraWinListBar, .UltraWinLiveTileView, .UltraWinExplorerBar, .UltraWinSchedule, .UltraWinGanttView, .UltraWinToolTip, .Printing): only the types and
' members that the TelnoTo library and testForm use. Controls draw as the Windows Forms control
' they inherit; settings are kept so they read back. The dock manager is in ContainersDock.vb.

Namespace Infragistics.Win
    Partial Public Class FontData
        ''' <summary>Bold as its name ("True", "False" or "Default"), as the designers write it.</summary>
        Public Property BoldAsString As String
            Get
                Return Bold.ToString()
            End Get
            Set(value As String)
                Bold = CType([Enum].Parse(GetType(DefaultableBoolean), value, True), DefaultableBoolean)
            End Set
        End Property
    End Class

    ''' <summary>How the stand-in controls show an element border style with a Windows Forms border.</summary>
    Friend Module ContainerBorders
        ''' <summary>
        ''' Windows Forms has only three border styles, so in this stub Etched, Inset and Raised all
        ''' become Fixed3D and every other non-default style becomes a single line, while
        ''' Infragistics draws each element border style on its own.
        ''' </summary>
        Function ToWinForms(style As UIElementBorderStyle, defaultStyle As BorderStyle) As BorderStyle
            Select Case style
                Case UIElementBorderStyle.Default
                    Return defaultStyle
                Case UIElementBorderStyle.None
                    Return BorderStyle.None
                Case UIElementBorderStyle.Etched, UIElementBorderStyle.Inset, UIElementBorderStyle.Raised
                    Return BorderStyle.Fixed3D
                Case Else
                    Return BorderStyle.FixedSingle
            End Select
        End Function
    End Module
End Namespace

Namespace Infragistics.Win.UltraWinForm
    Public Enum UltraFormStyle
        [Default] = 0
        Format1 = 1
        Office2010 = 9
    End Enum

    Public Enum DockedPosition
        Left
        Right
        Top
        Bottom
    End Enum

    ''' <summary>The appearance of one caption button.</summary>
    Public Class CaptionButtonAppearances
        Public Property Appearance As New Appearance()
    End Class

    ''' <summary>The appearances of the caption buttons.</summary>
    Public Class CaptionButtonsAppearances
        Public ReadOnly Property CloseButtonAppearances As New CaptionButtonAppearances()
        Public ReadOnly Property MaximizeButtonAppearances As New CaptionButtonAppearances()
        Public ReadOnly Property MinimizeButtonAppearances As New CaptionButtonAppearances()
        Public ReadOnly Property RestoreButtonAppearances As New CaptionButtonAppearances()
    End Class

    ''' <summary>The look of a managed form's caption area.</summary>
    Public Class FormStyleSettings
        Public Property Style As UltraFormStyle
        Public Property CaptionAreaActiveAppearance As New Appearance()
        Public ReadOnly Property CaptionButtonsAppearances As New CaptionButtonsAppearances()
        Public ReadOnly Property DefaultCaptionButtonsAppearances As New CaptionButtonsAppearances()
    End Class

    ''' <summary>Keeps the caption style of the form it manages.</summary>
    Partial Public Class UltraFormManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Form is only stored here, so the managed form keeps its ordinary Windows caption and
        ''' borders and FormStyleSettings has no visible effect, unlike Infragistics, whose form
        ''' manager draws the managed form's caption area and caption buttons itself.
        ''' </summary>
        Public Property Form As Form
        Public ReadOnly Property FormStyleSettings As New FormStyleSettings()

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

    ''' <summary>A border area of a managed form, docked on the side its position names.</summary>
    Partial Public Class UltraFormDockArea
        Inherits Control

        Private meDockedPosition As DockedPosition
        Public Property DockedPosition As DockedPosition
            Get
                Return meDockedPosition
            End Get
            Set(value As DockedPosition)
                meDockedPosition = value
                Dock = CType([Enum].Parse(GetType(DockStyle), value.ToString()), DockStyle)
            End Set
        End Property

        Public Property FormManager As UltraFormManager
        Public Property InitialResizeAreaExtent As Integer
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinProgressBar
    Public Enum ProgressBarStyle
        [Default] = 0
    End Enum

    Partial Public Class UltraProgressBar
        Inherits ProgressBar

        Public Property Appearance As New Appearance()
        Public Property FillAppearance As New Appearance()
        Public Property BorderStyle As UIElementBorderStyle
        Public Property UseOsThemes As DefaultableBoolean
        Public Property TextVisible As Boolean = True
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinStatusBar
    Public Enum PanelStyle
        Text = 0
        Progress = 9
    End Enum

    Public Enum PanelSizingMode
        [Default] = 0
        Spring = 2
        Automatic = 3
    End Enum

    ''' <summary>The progress settings of a progress panel.</summary>
    Public Class ProgressBarInfo
        Friend Owner As UltraStatusPanel
        Public Property Appearance As New Appearance()
        Public Property FillAppearance As New Appearance()
        ''' <summary>
        ''' Only Minimum and Maximum reach the ToolStripProgressBar in Sync. ShowLabel, Style and
        ''' both appearances are kept but never drawn, unlike Infragistics, which shows the progress
        ''' panel's label and fill appearance.
        ''' </summary>
        Public Property ShowLabel As Boolean = True
        Public Property Style As UltraWinProgressBar.ProgressBarStyle

        Private miMinimum As Integer = 0
        Public Property Minimum As Integer
            Get
                Return miMinimum
            End Get
            Set(value As Integer)
                miMinimum = value
                Owner?.Sync()
            End Set
        End Property

        Private miMaximum As Integer = 100
        Public Property Maximum As Integer
            Get
                Return miMaximum
            End Get
            Set(value As Integer)
                miMaximum = value
                Owner?.Sync()
            End Set
        End Property
    End Class

    ''' <summary>A panel of the status bar, shown as a status label or a progress bar item.</summary>
    Partial Public Class UltraStatusPanel
        Friend Item As ToolStripItem
        Friend Bar As UltraStatusBar

        Public Sub New()
            ProgressBarInfo.Owner = Me
        End Sub

        Public Property Key As String
        Public ReadOnly Property ProgressBarInfo As New ProgressBarInfo()

        Private msText As String = ""
        Public Property Text As String
            Get
                Return msText
            End Get
            Set(value As String)
                msText = value
                Sync()
            End Set
        End Property

        Private miWidth As Integer = 100
        Public Property Width As Integer
            Get
                Return miWidth
            End Get
            Set(value As Integer)
                miWidth = value
                Sync()
            End Set
        End Property

        Private meSizingMode As PanelSizingMode
        Public Property SizingMode As PanelSizingMode
            Get
                Return meSizingMode
            End Get
            Set(value As PanelSizingMode)
                meSizingMode = value
                Sync()
            End Set
        End Property

        Private meStyle As PanelStyle
        Public Property Style As PanelStyle
            Get
                Return meStyle
            End Get
            Set(value As PanelStyle)
                meStyle = value
                If Bar IsNot Nothing Then Bar.Panels.ShowPanel(Me)
            End Set
        End Property

        ''' <summary>Makes the item that shows this panel, for its style.</summary>
        Friend Function MakeItem() As ToolStripItem
            If meStyle = PanelStyle.Progress Then
                Item = New ToolStripProgressBar()
            Else
                Item = New ToolStripStatusLabel() With {.TextAlign = ContentAlignment.MiddleLeft}
            End If
            Sync()
            Return Item
        End Function

        Friend Sub Sync()
            If Item Is Nothing Then Return
            Item.Name = Key
            Item.AutoSize = (meSizingMode = PanelSizingMode.Automatic)
            Item.Width = miWidth
            Dim label As ToolStripStatusLabel = TryCast(Item, ToolStripStatusLabel)
            If label IsNot Nothing Then
                label.Text = msText
                label.Spring = (meSizingMode = PanelSizingMode.Spring)
            Else
                Dim progress As ToolStripProgressBar = CType(Item, ToolStripProgressBar)
                progress.Minimum = ProgressBarInfo.Minimum
                progress.Maximum = ProgressBarInfo.Maximum
            End If
        End Sub
    End Class

    ''' <summary>The panels of a status bar; each one added shows as an item of the strip.</summary>
    Public Class UltraStatusPanelsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraStatusPanel)

        Private ReadOnly moBar As UltraStatusBar

        Friend Sub New(bar As UltraStatusBar)
            moBar = bar
        End Sub

        Public Overloads Function Add(key As String, style As PanelStyle) As UltraStatusPanel
            Dim panel As New UltraStatusPanel() With {.Key = key, .Style = style}
            Add(panel)
            Return panel
        End Function

        Public Sub AddRange(panels As UltraStatusPanel())
            For Each panel As UltraStatusPanel In panels
                Add(panel)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(key As String) As UltraStatusPanel
            Get
                Return Me.FirstOrDefault(Function(p) p.Key = key)
            End Get
        End Property

        Public Function Exists(key As String) As Boolean
            Return Item(key) IsNot Nothing
        End Function

        Protected Overrides Sub InsertItem(index As Integer, panel As UltraStatusPanel)
            MyBase.InsertItem(index, panel)
            panel.Bar = moBar
            moBar.Items.Insert(index, panel.MakeItem())
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim panel As UltraStatusPanel = Me(index)
            MyBase.RemoveItem(index)
            moBar.Items.Remove(panel.Item)
            panel.Bar = Nothing
            panel.Item = Nothing
        End Sub

        Protected Overrides Sub SetItem(index As Integer, panel As UltraStatusPanel)
            RemoveItem(index)
            InsertItem(index, panel)
        End Sub

        Protected Overrides Sub ClearItems()
            While Count > 0
                RemoveItem(Count - 1)
            End While
        End Sub

        ''' <summary>Shows a panel again after its style changed.</summary>
        Friend Sub ShowPanel(panel As UltraStatusPanel)
            Dim index As Integer = moBar.Items.IndexOf(panel.Item)
            moBar.Items.Remove(panel.Item)
            moBar.Items.Insert(Math.Max(index, 0), panel.MakeItem())
        End Sub
    End Class

    Partial Public Class UltraStatusBar
        Inherits StatusStrip
        Implements ISupportInitialize

        Public Sub New()
            Panels = New UltraStatusPanelsCollection(Me)
        End Sub

        Public ReadOnly Property Panels As UltraStatusPanelsCollection
        Public Property Appearance As New Appearance()
        Public Property BorderStylePanel As UIElementBorderStyle
        Public Property UseOsThemes As DefaultableBoolean

        Public Property BorderStyle As UIElementBorderStyle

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
End Namespace

Namespace Infragistics.Win.UltraWinTabs
    Public Enum TabStyle
        [Default] = 0
        VisualStudio2010 = 1
    End Enum

    ''' <summary>The part of a tabbed area that holds its tabs; creation filters may move it.</summary>
    Partial Public Class TabGroupUIElement
        Inherits Infragistics.Win.UIElement

        Public Sub New()
        End Sub

        Public Sub New(parent As UIElement, rect As Rectangle)
            MyBase.New(parent, rect)
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTabControl
    Public Enum UltraTabControlStyle
        [Default] = 0
        Office2003
        VisualStudio2012
    End Enum

    Partial Public Class UltraTabControl
        Inherits TabControl

        Public Shadows Property Appearance As New Appearance()
        Public Property Style As UltraTabControlStyle

        Private miInterTabSpacing As Integer
        ''' <summary>The space between tabs, kept as the horizontal padding of the tabs.</summary>
        Public Property InterTabSpacing As Integer
            Get
                Return miInterTabSpacing
            End Get
            Set(value As Integer)
                miInterTabSpacing = value
                ' The spacing is added to the Windows Forms default tab padding of 6, so each tab
                ' gets wider instead of a gap opening between tabs as in Infragistics. For
                ' example, a value of 4 gives Padding.X = 6 + 4 = 10.
                Padding = New Point(6 + value, Padding.Y)
            End Set
        End Property
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTabbedMdi
    Public Class TabSettings
        Public Property HotTrack As DefaultableBoolean
        Public Property ActiveTabAppearance As New Appearance()
        Public Property HotTrackTabAppearance As New Appearance()
        Public Property SelectedTabAppearance As New Appearance()
        Public Property TabAppearance As New Appearance()
    End Class

    Public Class TabGroupSettings
        Public Property InterTabSpacing As Integer
        Public Property TabStyle As UltraWinTabs.TabStyle
    End Class

    Partial Public Class UltraTabbedMdiManager
        Inherits Component

        ''' <summary>
        ''' Neither constructor ties the manager to an MDI parent, so MDI child forms stay ordinary
        ''' windows and the tab settings only read back, unlike Infragistics, whose tabbed MDI
        ''' manager shows those children as tabs.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Appearance As New Appearance()
        Public ReadOnly Property TabSettings As New TabSettings()
        Public ReadOnly Property TabGroupSettings As New TabGroupSettings()
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTree
    Partial Public Class UltraTree
        Inherits TreeView
        Implements ISupportInitialize

        Public Property Appearance As New Appearance()

        Private meBorderStyle As UIElementBorderStyle
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return meBorderStyle
            End Get
            Set(value As UIElementBorderStyle)
                meBorderStyle = value
                MyBase.BorderStyle = ToWinForms(value, System.Windows.Forms.BorderStyle.Fixed3D)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinListView
    Partial Public Class UltraListView
        Inherits ListView
        Implements ISupportInitialize

        Public Property Appearance As New Appearance()
        Public Property UseOsThemes As DefaultableBoolean

        Private meBorderStyle As UIElementBorderStyle
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return meBorderStyle
            End Get
            Set(value As UIElementBorderStyle)
                meBorderStyle = value
                MyBase.BorderStyle = ToWinForms(value, System.Windows.Forms.BorderStyle.Fixed3D)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinListBar
    Partial Public Class UltraListBar
        Inherits Panel

        Public Property Appearance As New Appearance()
        Public Property HeaderAppearance As New Appearance()
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean

        Private meBorderStyle As UIElementBorderStyle
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return meBorderStyle
            End Get
            Set(value As UIElementBorderStyle)
                meBorderStyle = value
                MyBase.BorderStyle = ToWinForms(value, System.Windows.Forms.BorderStyle.None)
            End Set
        End Property
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinLiveTileView
    Partial Public Class UltraLiveTileView
        Inherits Panel
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinExplorerBar
    Partial Public Class UltraExplorerBar
        Inherits Panel

        Public Property Appearance As New Appearance()
        Public Property UseOsThemes As DefaultableBoolean

        Private meBorderStyle As UIElementBorderStyle
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return meBorderStyle
            End Get
            Set(value As UIElementBorderStyle)
                meBorderStyle = value
                MyBase.BorderStyle = ToWinForms(value, System.Windows.Forms.BorderStyle.None)
            End Set
        End Property
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinSchedule
    Public Enum DayOfWeekEnum
        Sunday = 0
        Saturday = 6
    End Enum

    Public Enum DayDisplayStyleEnum
        [Default] = 0
        SingleLetter = 2
    End Enum

    Public Enum WeekendDisplayStyleEnum
        Full = 0
        Compressed = 1
    End Enum

    ''' <summary>Where a data binding of the calendar takes its binding context.</summary>
    Public Class CalendarDataBindings
        Public Property BindingContextControl As Control
    End Class

    Partial Public Class UltraCalendarInfo
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AllowAllDayEvents As Boolean = True
        Public ReadOnly Property DataBindingsForAppointments As New CalendarDataBindings()
        Public ReadOnly Property DataBindingsForOwners As New CalendarDataBindings()
    End Class

    ''' <summary>The look of one day of the week.</summary>
    Public Class DayOfWeekLook
        Public Sub New(day As DayOfWeek)
            Me.Day = CType(day, DayOfWeekEnum)
        End Sub

        Public ReadOnly Property Day As DayOfWeekEnum
        Public Property Appearance As New Appearance()
    End Class

    ''' <summary>The looks of the days of the week, one a day; asking for a day not held adds it.</summary>
    Public Class DaysOfWeekLookCollection
        Inherits System.Collections.ObjectModel.Collection(Of DayOfWeekLook)

        Default Public Overloads ReadOnly Property Item(day As DayOfWeekEnum) As DayOfWeekLook
            Get
                Dim look As DayOfWeekLook = Me.FirstOrDefault(Function(l) l.Day = day)
                If look Is Nothing Then
                    look = New DayOfWeekLook(CType(day, DayOfWeek))
                    Add(look)
                End If
                Return look
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, look As DayOfWeekLook)
            Dim old As DayOfWeekLook = Me.FirstOrDefault(Function(l) l.Day = look.Day)
            If old IsNot Nothing Then
                index = Math.Min(index, Count - 1)
                Remove(old)
            End If
            MyBase.InsertItem(index, look)
        End Sub
    End Class

    Partial Public Class UltraCalendarLook
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property DayAppearance As New Appearance()
        Public Property DayHeaderAppearance As New Appearance()
        Public Property DayOfWeekHeaderAppearance As New Appearance()
        Public Property TodayHeaderAppearance As New Appearance()
        Public ReadOnly Property DaysOfWeekLook As New DaysOfWeekLookCollection()
    End Class

    Partial Public Class UltraDayView
        Inherits Control
        Implements ISupportInitialize

        Public Property Appearance As New Appearance()
        Public Property CalendarInfo As UltraCalendarInfo
        Public Property CalendarLook As UltraCalendarLook
        Public Property NonWorkingHourTimeSlotAppearance As New Appearance()
        Public Property SelectedTimeSlotAppearance As New Appearance()
        Public Property WorkingHourTimeSlotAppearance As New Appearance()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class UltraWeekView
        Inherits Control
    End Class

    Partial Public Class UltraMonthViewSingle
        Inherits MonthCalendar
        Implements ISupportInitialize

        Public Property Appearance As New Appearance()
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CalendarLook As UltraCalendarLook
        Public Property DayOfWeekHeaderDisplayStyle As DayDisplayStyleEnum
        Public Property WeekendDisplayStyle As WeekendDisplayStyleEnum

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGanttView
    Partial Public Class UltraGanttView
        Inherits Control
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinToolTip
    Partial Public Class UltraToolTipManager
        Inherits Component

        ''' <summary>
        ''' No tooltip is ever shown by this stub, since ContainingControl and DisplayStyle are only
        ''' stored, unlike Infragistics, whose tooltip manager shows tooltips for the controls of
        ''' its containing control.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Appearance As New Appearance()
        Public Property ContainingControl As ContainerControl
        Public Property DisplayStyle As ToolTipDisplayStyle
    End Class
End Namespace

Namespace Infragistics.Win.Printing
    Partial Public Class UltraPrintPreviewControl
        Inherits PrintPreviewControl
    End Class
End Namespace
