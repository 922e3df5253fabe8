Imports System.ComponentModel
Imports Infragistics.Win
Imports TelnoTo.Framework.UIControls

''' <summary>Containers, managers, lists and schedule controls of the library.</summary>
Public Class ContainersTests
    ''' <summary>
    ''' xUnit tests for TelnoTo container, list, schedule and manager components. Each test builds a
    ''' component, sets TelnoToUseTelnoToStyle, TelnoToUseFontStyle or a similar
    ''' PropertyListBAS.ENUM_TRUEFALSE switch, and asserts the Infragistics settings the switch
    ''' leaves behind. Several tests set TRUE and then FALSE or NONE to check which settings are
    ''' undone and which are kept. Components added to a DesignContainer count as being in the
    ''' designer, and the day view, status bar and Escape tests compare that case with an unsited
    ''' one. HOUSE_FONT is the font name the font-style tests compare with.
    ''' </summary>
    Private Const HOUSE_FONT As String = "맑은 고딕"

#Region "Schedule"
    <Fact>
    Public Sub CalendarInfoStyleTurnsOffAllDayEvents()
        Using info As New TelnoToCalendarInfo()
            info.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            ' With FALSE the calendar info keeps all-day events allowed, and only TRUE is expected
            ' to switch them off.
            Assert.True(info.AllowAllDayEvents)
            info.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.False(info.AllowAllDayEvents)
        End Using
    End Sub

    <Fact>
    Public Sub CalendarLookStyleAndDayHeaderFont()
        Using look As New TelnoToCalendarLook()
            look.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Color.White, look.DayAppearance.BackColor)
            Assert.Equal(Color.Silver, look.DayAppearance.BorderColor)
            Assert.Equal(Color.Silver, look.TodayHeaderAppearance.BackColor)
            Assert.Equal(Color.FromArgb(&HEB, &HEB, &HEB), look.DayOfWeekHeaderAppearance.BackColor)
            ' Only Sunday gets a fore colour: Saturday staying Color.Empty shows the style leaves
            ' the other days alone.
            Assert.Equal(Color.Red, look.DaysOfWeekLook(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Sunday).Appearance.ForeColor)
            Assert.Equal(Color.Empty, look.DaysOfWeekLook(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Saturday).Appearance.ForeColor)

            ' The day header font is expected at 10 points and bold, unlike the 9-point body fonts
            ' of the tab control, tree and status bar below.
            look.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(HOUSE_FONT, look.DayHeaderAppearance.FontData.Name)
            Assert.Equal(10.0F, look.DayHeaderAppearance.FontData.SizeInPoints)
            Assert.Equal(DefaultableBoolean.True, look.DayHeaderAppearance.FontData.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub DayViewColoursAreSetOnlyInTheDesigner()
        ' designed is sited through container.Add, so the library treats it as being in the
        ' designer. running has no site, so the same TRUE leaves its appearance at Color.Empty, as
        ' the last assert checks.
        Using container As New DesignContainer(), designed As New TelnoToDayView(), running As New TelnoToDayView()
            container.Add(designed)
            designed.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Color.FromArgb(212, 235, 243), designed.SelectedTimeSlotAppearance.BackColor)
            Assert.Equal(Color.White, designed.WorkingHourTimeSlotAppearance.BackColor)
            Assert.Equal(Color.FromArgb(224, 224, 224), designed.Appearance.BorderColor)

            running.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Color.Empty, running.SelectedTimeSlotAppearance.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub MonthViewStyleAndFont()
        Using view As New TelnoToMonthViewSingle()
            view.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            view.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            ' Style and font are both switched on before the asserts, so this test does not
            ' separate which switch sets the border, weekend and day header settings.
            Assert.Equal(UIElementBorderStyle.Solid, view.BorderStyle)
            Assert.Equal(Infragistics.Win.UltraWinSchedule.WeekendDisplayStyleEnum.Compressed, view.WeekendDisplayStyle)
            Assert.Equal(Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum.SingleLetter, view.DayOfWeekHeaderDisplayStyle)
            Assert.Equal(HOUSE_FONT, view.Appearance.FontData.Name)
            Assert.Equal(DefaultableBoolean.True, view.Appearance.FontData.Bold)
        End Using
    End Sub
#End Region

#Region "Tabs, explorer bar, tree, tooltips"
    <Fact>
    Public Sub TabControlStyleAndFont()
        Using tabs As New TelnoToTabControl()
            tabs.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            tabs.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2012, tabs.Style)
            ' Tab spacing 2 belongs to the TRUE style. The next test shows FALSE puts it back to
            ' 0.
            Assert.Equal(2, tabs.InterTabSpacing)
            Assert.Equal(HOUSE_FONT, tabs.Appearance.FontData.Name)
            Assert.Equal(9.0F, tabs.Appearance.FontData.SizeInPoints)
        End Using
    End Sub

    <Fact>
    Public Sub TabControlFalseRevertsToOffice2003AndNoneKeepsTheStyle()
        Using tabs As New TelnoToTabControl()
            tabs.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            ' NONE leaves the VisualStudio2012 style that TRUE set. Only FALSE resets it, to
            ' Office2003 with spacing 0.
            tabs.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.NONE
            Assert.Equal(Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2012, tabs.Style)
            tabs.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Equal(Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003, tabs.Style)
            Assert.Equal(0, tabs.InterTabSpacing)
        End Using
    End Sub

    <Fact>
    Public Sub TabbedMdiManagerStyleAndFont()
        Using manager As New TelnoToTabbedMdiManager()
            manager.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2010, manager.TabGroupSettings.TabStyle)
            Assert.Equal(2, manager.TabGroupSettings.InterTabSpacing)
            Assert.Equal(DefaultableBoolean.True, manager.TabSettings.HotTrack)
            Assert.Equal(Color.FromArgb(214, 214, 214), manager.TabSettings.TabAppearance.BackColor)
            Assert.Equal(Color.White, manager.TabSettings.SelectedTabAppearance.BackColor2)
            Assert.Equal(Color.White, manager.Appearance.BackColor)

            ' The font switch also sets the active and selected tab fore colours and bold, not
            ' only the font name on Appearance.
            manager.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(HOUSE_FONT, manager.Appearance.FontData.Name)
            Assert.Equal(DefaultableBoolean.True, manager.TabSettings.ActiveTabAppearance.FontData.Bold)
            Assert.Equal(Color.FromArgb(50, 50, 50), manager.TabSettings.ActiveTabAppearance.ForeColor)
            Assert.Equal(Color.FromArgb(122, 122, 122), manager.TabSettings.SelectedTabAppearance.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub ExplorerBarStyleAndFont()
        Using bar As New TelnoToExplorerBar()
            bar.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Color.White, bar.Appearance.BackColor)
            Assert.Equal(PropertyListBAS.TELNOTO_BORDERCOLOR, bar.Appearance.BorderColor)
            Assert.Equal(UIElementBorderStyle.Rounded1, bar.BorderStyle)
            Assert.Equal(DefaultableBoolean.False, bar.UseOsThemes)

            bar.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(HOUSE_FONT, bar.Appearance.FontData.Name)
            ' FALSE clears the font instead of keeping it: the name goes back to Nothing and the
            ' size to 0.
            bar.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Null(bar.Appearance.FontData.Name)
            Assert.Equal(0.0F, bar.Appearance.FontData.SizeInPoints)
        End Using
    End Sub

    <Fact>
    Public Sub TreeBorderFollowsTheStyleAndFontIsTheHouseFont()
        Using tree As New TelnoToTree()
            tree.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            ' TRUE removes the tree border, and FALSE restores Default rather than keeping None.
            Assert.Equal(UIElementBorderStyle.None, tree.BorderStyle)
            tree.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Equal(UIElementBorderStyle.Default, tree.BorderStyle)

            tree.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(HOUSE_FONT, tree.Appearance.FontData.Name)
            Assert.Equal(9.0F, tree.Appearance.FontData.SizeInPoints)
        End Using
    End Sub

    <Fact>
    Public Sub ToolTipManagerStyleAndFont()
        Using manager As New TelnoToToolTipManager()
            manager.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            manager.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            ' The tooltip gradient runs vertically from 189,226,244 to 179,216,234, so each
            ' channel drops by 10.
            Assert.Equal(Color.FromArgb(189, 226, 244), manager.Appearance.BackColor)
            Assert.Equal(Color.FromArgb(179, 216, 234), manager.Appearance.BackColor2)
            Assert.Equal(GradientStyle.Vertical, manager.Appearance.BackGradientStyle)
            Assert.Equal(ToolTipDisplayStyle.Office2007, manager.DisplayStyle)
            Assert.Equal(HOUSE_FONT, manager.Appearance.FontData.Name)
        End Using
    End Sub
#End Region

#Region "Status bar"
    <Fact>
    Public Sub StatusBarGetsItsFourPanelsAndLookInTheDesigner()
        Using container As New DesignContainer(), bar As New TelnoToStatusBar()
            container.Add(bar)
            ' The style is first set between BeginInit and EndInit, as designer code does, and the
            ' panels must still be empty there.
            bar.BeginInit()
            bar.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Empty(bar.Panels)
            bar.EndInit()
            ' The panels are checked only after EndInit and a second TRUE. The expected keys are
            ' also checked in this order.
            bar.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal({"TelnoToUser", "TelnoToWorkDate", "TelnoToProgress", "TelnoToMessage"}, bar.Panels.Select(Function(p) p.Key).ToArray())
            Dim progress = bar.Panels("TelnoToProgress")
            Assert.Equal(Infragistics.Win.UltraWinStatusBar.PanelStyle.Progress, progress.Style)
            ' The progress panel runs 0 to 100 with no label, and its fill draws a background
            ' image.
            Assert.Equal(100, progress.ProgressBarInfo.Maximum)
            Assert.False(progress.ProgressBarInfo.ShowLabel)
            Assert.NotNull(progress.ProgressBarInfo.FillAppearance.ImageBackground)
            Assert.Equal(Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic, bar.Panels("TelnoToMessage").SizingMode)
            Assert.Equal(Color.FromArgb(225, 225, 225), bar.Appearance.BackColor)
            Assert.Equal(Color.FromArgb(194, 194, 194), bar.Appearance.BackColor2)
            Assert.Equal(UIElementBorderStyle.Etched, bar.BorderStylePanel)
            ' In the designer the style also fixes the bar height at 28.
            Assert.Equal(28, bar.Height)
        End Using
    End Sub

    <Fact>
    Public Sub StatusBarAddsNoPanelsAtRunTime()
        Using bar As New TelnoToStatusBar()
            ' An unsited bar counts as running, so TRUE adds no panels and leaves the back colour
            ' empty.
            bar.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Empty(bar.Panels)
            Assert.Equal(Color.Empty, bar.Appearance.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub StatusBarFontIsTheHouseFont()
        Using bar As New TelnoToStatusBar()
            bar.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(HOUSE_FONT, bar.Appearance.FontData.Name)
            Assert.Equal(9.0F, bar.Appearance.FontData.SizeInPoints)
        End Using
    End Sub
#End Region

#Region "Dock manager"
    <Fact>
    Public Sub DockManagerStyleIsAppliedForTrueAndUndoneForFalse()
        Using manager As New TelnoToDockManager()
            manager.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            ' TRUE installs a CreatingUIElementCLS creation filter together with the padding, tab
            ' location, font, caption image size and splitter colour checked next.
            Assert.IsType(Of CreatingUIElementCLS)(manager.CreationFilter)
            Assert.Equal(1, manager.DefaultPaneSettings.PaddingTop)
            ' The tab location is compared as the raw enum value 1, cast from an integer.
            Assert.Equal(CType(1, Infragistics.Win.UltraWinDock.Location), manager.DefaultGroupSettings.TabLocation)
            Assert.Equal(HOUSE_FONT, manager.DefaultPaneSettings.Appearance.FontData.Name)
            Assert.Equal(New Size(25, 25), manager.ImageSizeCaption)
            Assert.Equal(Color.White, manager.SplitterBarAppearance.BackColor)

            ' FALSE puts padding, tab location, font name and caption image size back to their
            ' defaults. The caption border is White and the creation filter is still a
            ' CreatingUIElementCLS, so FALSE does not undo every setting.
            manager.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Equal(0, manager.DefaultPaneSettings.PaddingTop)
            Assert.Equal(Infragistics.Win.UltraWinDock.Location.Default, manager.DefaultGroupSettings.TabLocation)
            Assert.Null(manager.DefaultPaneSettings.Appearance.FontData.Name)
            Assert.Equal(Size.Empty, manager.ImageSizeCaption)
            Assert.Equal(Color.White, manager.DefaultPaneSettings.CaptionAppearance.BorderColor)
            Assert.IsType(Of CreatingUIElementCLS)(manager.CreationFilter)
        End Using
    End Sub

    <Fact>
    Public Sub DockLayoutStyleReachesTheBaseAsZeroOrOne()
        Using manager As New TelnoToDockManager()
            manager.TelnoToDockLayoutStyle = CType(3, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
            ' The layout style is passed to the base as 0 or 1. Setting 3 gives LayoutStyle 1,
            ' while TelnoToDockLayoutStyle still reads back 3. Setting 0 reaches the base as 0.
            Assert.Equal(CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle), manager.LayoutStyle)
            Assert.Equal(CType(3, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle), manager.TelnoToDockLayoutStyle)
            manager.TelnoToDockLayoutStyle = CType(0, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
            Assert.Equal(CType(0, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle), manager.LayoutStyle)
        End Using
    End Sub

    ''' <summary>
    ''' Builds one DockAreaPane at the given location and style, with one DockableControlPane for
    ''' each control in order, and adds it to the manager. The tests then find the docked controls
    ''' through their Parent chain.
    ''' </summary>
    Private Shared Sub Dock(manager As TelnoToDockManager, location As Infragistics.Win.UltraWinDock.DockedLocation, style As Infragistics.Win.UltraWinDock.ChildPaneStyle, ParamArray controls() As Control)
        Dim area As New Infragistics.Win.UltraWinDock.DockAreaPane(location) With {.ChildPaneStyle = style}
        For Each c As Control In controls
            area.Panes.Add(New Infragistics.Win.UltraWinDock.DockableControlPane(c))
        Next
        manager.DockAreas.Add(area)
    End Sub

    <Fact>
    Public Sub DockCaptionsHideOnlyForFalse()
        Using form As New Form(), manager As New TelnoToDockManager(), list As New ListBox() With {.Name = "list"}
            ' HostControl is set before docking, so the panes are placed in the form. The caption
            ' is then read through list.Parent.
            manager.HostControl = form
            manager.TelnoToShowCaption = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Equal(DefaultableBoolean.False, manager.DefaultPaneSettings.ShowCaption)
            Dock(manager, Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit, list)
            ' Single fails unless the pane holding the list has exactly one Label, the caption
            ' that ShowCaption False must hide.
            Dim caption As Label = list.Parent.Controls.OfType(Of Label)().Single()
            Assert.False(caption.Visible)

            ' NONE keeps ShowCaption False from the earlier FALSE. Only TRUE returns it to
            ' Default.
            manager.TelnoToShowCaption = PropertyListBAS.ENUM_TRUEFALSE.NONE
            Assert.Equal(DefaultableBoolean.False, manager.DefaultPaneSettings.ShowCaption)
            manager.TelnoToShowCaption = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(DefaultableBoolean.Default, manager.DefaultPaneSettings.ShowCaption)
        End Using
    End Sub

    <Fact>
    Public Sub DockStyleMovesThePanesTabGroupDownByThree()
        Using form As New Form(), styled As New TelnoToDockManager(), plain As New TelnoToDockManager()
            Dim tops As New List(Of Integer)
            ' plain runs first and styled second, so tops(0) is the plain tab group and tops(1)
            ' the styled one.
            For Each manager As TelnoToDockManager In {plain, styled}
                Dim a As New ListBox() With {.Name = "a"}, b As New ListBox() With {.Name = "b"}
                manager.HostControl = form
                If manager Is styled Then manager.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
                Dock(manager, Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup, a, b)
                ' Both list boxes must sit in pages of the same TabControl, because TabGroup puts
                ' all panes of the area in one tab group.
                Dim tabs As TabControl = CType(a.Parent.Parent, TabControl)
                Assert.Same(tabs, b.Parent.Parent)
                tops.Add(tabs.Top)
            Next
            ' The styled tab group must sit exactly 3 pixels lower: a plain top of 20 requires a
            ' styled top of 23.
            Assert.Equal(tops(0) + 3, tops(1))
        End Using
    End Sub
#End Region

#Region "Form manager"
    ''' <summary>A form whose manager is set up as the designer does; it takes a key as its KeyDown would.</summary>
    Private Class ManagedForm
        Inherits Form
        ''' <summary>
        ''' Owns the manager when no container is passed. Passing a DesignContainer instead sites
        ''' the manager as in the designer.
        ''' </summary>
        Public ReadOnly Components As New Container()
        Public ReadOnly Manager As TelnoToFormManager
        Public Sub New(useEffect As PropertyListBAS.ENUM_USEEFFECT, Optional escClose As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.TRUE, Optional container As IContainer = Nothing)
            ' A Nothing container falls back to Components, which this form's Dispose releases.
            Manager = New TelnoToFormManager(If(container, Components))
            ' The settings are made between BeginInit and EndInit, in the order designer code
            ' uses, with Form set before the switches.
            CType(Manager, ISupportInitialize).BeginInit()
            Manager.Form = Me
            Manager.TelnoToUseEffectForm = useEffect
            Manager.TelnoToUseESCCloseForm = escClose
            Manager.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            CType(Manager, ISupportInitialize).EndInit()
            ShowInTaskbar = False
        End Sub
        ''' <summary>
        ''' Calls OnKeyDown directly, so the key reaches the form's KeyDown handling without a real
        ''' key message or focus.
        ''' </summary>
        Public Sub Press(key As Keys)
            OnKeyDown(New KeyEventArgs(key))
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Components.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' Counts the open EffectFormCLS forms, the sign that the manager showed its effect form.
    ''' </summary>
    Private Shared Function EffectForms() As Integer
        Return Application.OpenForms.OfType(Of TelnoTo.UI.Common.EffectFormCLS)().Count()
    End Function

    <Fact>
    Public Sub FormManagerCaptionStyle()
        Using manager As New TelnoToFormManager(New Container())
            manager.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            ' settings is read once, before FALSE, so the asserts after FALSE show that FALSE
            ' resets this same object.
            Dim settings = manager.FormStyleSettings
            Assert.Equal(Color.FromArgb(240, 240, 240), settings.CaptionAreaActiveAppearance.BackColor)
            Assert.Equal(Color.FromArgb(5, 74, 101), settings.CaptionAreaActiveAppearance.ForeColor)
            Assert.Equal(DefaultableBoolean.True, settings.CaptionAreaActiveAppearance.FontData.Bold)
            Assert.Equal(Infragistics.Win.UltraWinForm.UltraFormStyle.Office2010, settings.Style)
            Assert.NotNull(settings.CaptionButtonsAppearances.CloseButtonAppearances.Appearance.Image)

            manager.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Equal(Color.Empty, settings.CaptionAreaActiveAppearance.BackColor)
            Assert.Equal(DefaultableBoolean.Default, settings.CaptionAreaActiveAppearance.FontData.Bold)
            Assert.Equal(Infragistics.Win.UltraWinForm.UltraFormStyle.Default, settings.Style)
            Assert.Null(settings.CaptionButtonsAppearances.CloseButtonAppearances.Appearance.Image)
        End Using
    End Sub

    <Fact>
    Public Sub EscapeClosesTheFormUnlessFormClosingCancels()
        Using form As New ManagedForm(PropertyListBAS.ENUM_USEEFFECT.FALSE)
            ' The manager turns on KeyPreview, so the form sees keys before its controls do.
            Assert.True(form.KeyPreview)
            form.Show()
            form.Press(Keys.Enter)
            Assert.True(form.Visible)
            Dim cancel As Boolean = True
            ' A FormClosing handler that cancels while cancel is True proves that Escape goes
            ' through the normal close path and respects cancellation.
            AddHandler form.FormClosing, Sub(s, e) e.Cancel = cancel
            form.Press(Keys.Escape)
            Assert.True(form.Visible)
            cancel = False
            form.Press(Keys.Escape)
            ' Closing a form shown with Show disposes it, so either disposed or hidden counts as
            ' closed.
            Assert.True(form.IsDisposed OrElse Not form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub EscapeDoesNotCloseWhenTurnedOffOrInTheDesigner()
        Using off As New ManagedForm(PropertyListBAS.ENUM_USEEFFECT.FALSE, PropertyListBAS.ENUM_TRUEFALSE.FALSE),
              designContainer As New DesignContainer(),
              designed As New ManagedForm(PropertyListBAS.ENUM_USEEFFECT.FALSE, container:=designContainer)
            ' In the designer the manager leaves KeyPreview off.
            Assert.False(designed.KeyPreview)
            For Each form As ManagedForm In {off, designed}
                form.Show()
                form.Press(Keys.Escape)
                Assert.True(form.Visible)
                ' Each form is closed so its window does not stay open after its check.
                form.Close()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EffectFormForDefaultOnlyWhenModalNeverForFalse()
        ' Shown modelessly, neither DEFAULT nor FALSE may open an effect form.
        For Each useEffect As PropertyListBAS.ENUM_USEEFFECT In {PropertyListBAS.ENUM_USEEFFECT.DEFAULT, PropertyListBAS.ENUM_USEEFFECT.FALSE}
            Using form As New ManagedForm(useEffect)
                form.Show()
                Assert.Equal(0, EffectForms())
                form.Close()
            End Using
        Next
        Using form As New ManagedForm(PropertyListBAS.ENUM_USEEFFECT.DEFAULT)
            ' seen starts at -1, so the assert fails if the Shown handler never runs.
            Dim seen As Integer = -1
            ' ShowDialog blocks until the form closes, so the count is taken inside Shown while
            ' the dialog is open. Closing it there ends ShowDialog.
            AddHandler form.Shown, Sub()
                                       seen = EffectForms()
                                       form.Close()
                                   End Sub
            form.ShowDialog()
            Assert.Equal(1, seen)
        End Using
        Using form As New ManagedForm(PropertyListBAS.ENUM_USEEFFECT.TRUE, PropertyListBAS.ENUM_TRUEFALSE.FALSE)
            form.Show()
            ' TRUE opens an effect form even for a modeless Show.
            Assert.Equal(1, EffectForms())
            form.Close()
        End Using
    End Sub
#End Region

#Region "Progress bar"
    <Fact>
    Public Sub ProgressBarSkinForTrueClearedForFalse()
        Using bar As New TelnoToProgressBar()
            bar.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.NotNull(bar.Appearance.ImageBackground)
            Assert.NotNull(bar.FillAppearance.ImageBackground)
            Assert.Equal(Color.Transparent, bar.FillAppearance.BackColor)
            Assert.Equal(UIElementBorderStyle.None, bar.BorderStyle)
            ' FALSE removes the skin images, resets the fill colour to Color.Empty and puts the
            ' border back to Default.
            bar.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Null(bar.Appearance.ImageBackground)
            Assert.Equal(Color.Empty, bar.FillAppearance.BackColor)
            Assert.Equal(UIElementBorderStyle.Default, bar.BorderStyle)
        End Using
    End Sub

    <Fact>
    Public Sub ProgressBarValueTextShowsOnlyForTrue()
        Using bar As New TelnoToProgressBar()
            ' The text shows by default. NONE hides it like FALSE, so only TRUE shows the value.
            Assert.True(bar.TextVisible)
            bar.TelnoToTextValueVisible = PropertyListBAS.ENUM_TRUEFALSE.NONE
            Assert.False(bar.TextVisible)
            bar.TelnoToTextValueVisible = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.True(bar.TextVisible)
            bar.TelnoToTextValueVisible = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.False(bar.TextVisible)
        End Using
    End Sub
#End Region

#Region "Lists"
    <Fact>
    Public Sub ListBarStyleAndFont()
        Using bar As New TelnoToListBar()
            bar.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Color.FromArgb(93, 126, 145), bar.HeaderAppearance.BackColor)
            Assert.Equal(GradientStyle.Horizontal, bar.HeaderAppearance.BackGradientStyle)
            Assert.Equal(DefaultableBoolean.True, bar.HeaderAppearance.FontData.Bold)
            Assert.Equal(UIElementBorderStyle.Solid, bar.BorderStyle)
            Assert.Equal(DefaultableBoolean.True, bar.UseFlatMode)

            bar.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(HOUSE_FONT, bar.Appearance.FontData.Name)
            ' A style library name is set by hand to show that the FALSE font switch also clears
            ' StyleLibraryName, not just the font name.
            bar.Appearance.StyleLibraryName = "lib"
            bar.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Null(bar.Appearance.FontData.Name)
            Assert.Null(bar.Appearance.StyleLibraryName)
        End Using
    End Sub

    <Fact>
    Public Sub ListBoxFontIsTheHouseFontAtNinePoints()
        Using box As New TelnoToListBox()
            box.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(9.0F, box.Font.SizeInPoints)
            ' The expected name comes from a Font built the same way. If the house font is not
            ' installed, Font falls back to another family, and the box reports that same family.
            Using expected As New Font(HOUSE_FONT, 9)
                Assert.Equal(expected.Name, box.Font.Name)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CheckedListBoxBorderAndFont()
        Using box As New TelnoToCheckedListBox()
            Dim before As BorderStyle = box.BorderStyle
            ' FALSE leaves the border as it was, while TRUE sets FixedSingle.
            box.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Equal(before, box.BorderStyle)
            box.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(BorderStyle.FixedSingle, box.BorderStyle)

            box.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(9.0F, box.Font.SizeInPoints)
        End Using
    End Sub

    <Fact>
    Public Sub ListViewStyleAndFont()
        Using view As New TelnoToListView()
            view.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            ' FALSE gives Default, and TRUE gives a Solid border in TELNOTO_BORDERCOLOR.
            Assert.Equal(UIElementBorderStyle.Default, view.BorderStyle)
            view.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(UIElementBorderStyle.Solid, view.BorderStyle)
            Assert.Equal(PropertyListBAS.TELNOTO_BORDERCOLOR, view.Appearance.BorderColor)

            view.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(HOUSE_FONT, view.Appearance.FontData.Name)
        End Using
    End Sub
#End Region
End Class
