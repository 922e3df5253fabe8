' Stand-in for the commercial WinForms control suite (namespace Infragistics.Win.UltraWinDock): only the
' types and members that the TelnoTo library and testForm use. The dock manager hosts controls in
' panes of dock areas docked on the sides of its HostControl, built from plain Windows Forms panels,
' splitters and tab controls; its settings are kept so they read back.

Imports System.Runtime.Serialization

Namespace Infragistics.Win.UltraWinDock
    Public Enum DockAreaLayoutStyle
        Standard = 0
        FillContainer = 1
    End Enum

    Public Enum Location
        [Default] = 0
        Top = 1
        Bottom = 2
    End Enum

    Public Enum WindowStyle
        [Default] = 0
    End Enum

    Public Enum AnimationSpeed
        [Default] = 0
    End Enum

    Public Enum DockedLocation
        DockedLeft
        DockedRight
        DockedTop
        DockedBottom
    End Enum

    ''' <summary>How a dock area lays out its panes: stacked, side by side, or as tabs.</summary>
    Public Enum ChildPaneStyle
        HorizontalSplit
        VerticalSplit
        TabGroup
    End Enum

    ''' <summary>The settings that the panes of a dock manager share.</summary>
    Public Class PaneSettings
        Public Property PaddingBottom As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property ShowCaption As DefaultableBoolean
        Public Property BorderStyleCaption As UIElementBorderStyle
        Public Property Appearance As New Appearance()
        Public Property ActiveCaptionAppearance As New Appearance()
        Public Property CaptionAppearance As New Appearance()
        Public Property HorizontalCaptionGrabHandleAppearance As New Appearance()
        Public Property VerticalCaptionGrabHandleAppearance As New Appearance()
    End Class

    ''' <summary>The settings that the tab groups of a dock manager share.</summary>
    Public Class GroupSettings
        Public Property TabLocation As Location
        Public Property TabStyle As UltraWinTabs.TabStyle
    End Class

    ''' <summary>A pane that shows one control.</summary>
    Public Class DockableControlPane
        Public Sub New(control As Control)
            Me.New(control.Name, If(String.IsNullOrEmpty(control.Text), control.Name, control.Text), control)
        End Sub

        Public Sub New(key As String, text As String, control As Control)
            Me.Key = key
            Me.Text = text
            Me.Control = control
        End Sub

        Public Property Key As String
        Public Property Text As String
        Public ReadOnly Property Control As Control
        Public Property DockAreaPane As DockAreaPane
    End Class

    ''' <summary>The panes of a dock area; adding or removing one lays the area out again.</summary>
    Public Class DockablePanesCollection
        Inherits System.Collections.ObjectModel.Collection(Of DockableControlPane)

        Private ReadOnly moArea As DockAreaPane

        Friend Sub New(area As DockAreaPane)
            moArea = area
        End Sub

        Default Public Overloads ReadOnly Property Item(key As String) As DockableControlPane
            Get
                Return Me.FirstOrDefault(Function(p) p.Key = key)
            End Get
        End Property

        Public Function Exists(key As String) As Boolean
            Return Item(key) IsNot Nothing
        End Function

        Public Sub AddRange(panes As DockableControlPane())
            For Each pane As DockableControlPane In panes
                Add(pane)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, pane As DockableControlPane)
            MyBase.InsertItem(index, pane)
            pane.DockAreaPane = moArea
            moArea.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).DockAreaPane = Nothing
            MyBase.RemoveItem(index)
            moArea.Changed()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, pane As DockableControlPane)
            Me(index).DockAreaPane = Nothing
            MyBase.SetItem(index, pane)
            pane.DockAreaPane = moArea
            moArea.Changed()
        End Sub
    End Class

    ''' <summary>An area docked on one side of the host control, holding panes.</summary>
    Public Class DockAreaPane
        Public Sub New(dockedLocation As DockedLocation)
            Me.New(dockedLocation, Guid.NewGuid().ToString())
        End Sub

        Public Sub New(dockedLocation As DockedLocation, key As String)
            Me.DockedLocation = dockedLocation
            Me.Key = key
            Panes = New DockablePanesCollection(Me)
        End Sub

        Public Property Key As String
        Public ReadOnly Property DockedLocation As DockedLocation
        Public ReadOnly Property Panes As DockablePanesCollection
        Public Property Size As New Size(200, 150)

        Private meChildPaneStyle As ChildPaneStyle
        Public Property ChildPaneStyle As ChildPaneStyle
            Get
                Return meChildPaneStyle
            End Get
            Set(value As ChildPaneStyle)
                meChildPaneStyle = value
                Changed()
            End Set
        End Property

        ''' <summary>The manager that shows the area, once it is in the manager's DockAreas.</summary>
        Public Property Manager As UltraDockManager

        ''' <summary>The panel that shows the area on the host control, while it is shown.</summary>
        Public Property Control As Panel

        Friend Sub Changed()
            If Manager IsNot Nothing Then Manager.ShowArea(Me)
        End Sub
    End Class

    ''' <summary>The dock areas of a manager; each one added is shown on the host control.</summary>
    Public Class DockAreasCollection
        Inherits System.Collections.ObjectModel.Collection(Of DockAreaPane)

        Private ReadOnly moManager As UltraDockManager

        Friend Sub New(manager As UltraDockManager)
            moManager = manager
        End Sub

        Default Public Overloads ReadOnly Property Item(key As String) As DockAreaPane
            Get
                Return Me.FirstOrDefault(Function(a) a.Key = key)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, area As DockAreaPane)
            MyBase.InsertItem(index, area)
            area.Manager = moManager
            moManager.ShowArea(area)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim area As DockAreaPane = Me(index)
            MyBase.RemoveItem(index)
            moManager.HideArea(area)
            area.Manager = Nothing
        End Sub

        Protected Overrides Sub SetItem(index As Integer, area As DockAreaPane)
            RemoveItem(index)
            InsertItem(index, area)
        End Sub

        Protected Overrides Sub ClearItems()
            While Count > 0
                RemoveItem(Count - 1)
            End While
        End Sub
    End Class

    ''' <summary>Hosts controls in panes of dock areas on the sides of its HostControl.</summary>
    <Serializable()>
    Partial Public Class UltraDockManager
        Inherits Component
        Implements ISupportInitialize, ISerializable

        Public Sub New()
            DockAreas = New DockAreasCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            Me.New()
            SettingsKey = info.GetString("SettingsKey")
            LayoutStyle = CType(info.GetInt32("LayoutStyle"), DockAreaLayoutStyle)
            SplitterBarWidth = info.GetInt32("SplitterBarWidth")
        End Sub

        Public Overridable Sub GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
            info.AddValue("SettingsKey", SettingsKey)
            info.AddValue("LayoutStyle", CInt(LayoutStyle))
            info.AddValue("SplitterBarWidth", SplitterBarWidth)
        End Sub

        Public ReadOnly Property DockAreas As DockAreasCollection
        Public ReadOnly Property DefaultPaneSettings As New PaneSettings()
        Public ReadOnly Property DefaultGroupSettings As New GroupSettings()
        Public Property LayoutStyle As DockAreaLayoutStyle
        Public Property CreationFilter As IUIElementCreationFilter
        Public Property SplitterBarWidth As Integer = 4
        Public Property SplitterBarAppearance As New Appearance()
        Public Property UnpinnedTabStyle As UltraWinTabs.TabStyle
        Public Property WindowStyle As WindowStyle
        Public Property ImageSizeCaption As Size
        Public Property AutoHideDelay As Integer
        Public Property AnimationSpeed As AnimationSpeed
        Public Property CompressUnpinnedTabs As Boolean = True
        Public Property SettingsKey As String

        Private moHost As Control
        ''' <summary>The control on whose sides the dock areas are docked.</summary>
        Public Property HostControl As Control
            Get
                Return moHost
            End Get
            Set(value As Control)
                For Each area As DockAreaPane In DockAreas
                    HideArea(area)
                Next
                moHost = value
                For Each area As DockAreaPane In DockAreas
                    ShowArea(area)
                Next
            End Set
        End Property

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

#Region "Showing the areas"
        Friend Sub HideArea(area As DockAreaPane)
            Dim panel As Panel = area.Control
            If panel Is Nothing Then Return
            area.Control = Nothing
            For Each pane As DockableControlPane In area.Panes
                If pane.Control.Parent IsNot Nothing AndAlso IsInside(pane.Control.Parent, panel) Then pane.Control.Parent.Controls.Remove(pane.Control)
            Next
            Dim splitter As Control = TryCast(panel.Tag, Control)
            If panel.Parent IsNot Nothing Then panel.Parent.Controls.Remove(panel)
            If splitter IsNot Nothing AndAlso splitter.Parent IsNot Nothing Then splitter.Parent.Controls.Remove(splitter)
            panel.Dispose()
            If splitter IsNot Nothing Then splitter.Dispose()
        End Sub

        Private Shared Function IsInside(control As Control, ancestor As Control) As Boolean
            While control IsNot Nothing
                If control Is ancestor Then Return True
                control = control.Parent
            End While
            Return False
        End Function

        ''' <summary>Builds the area's panel (and its splitter) on the host control, again if it was shown.</summary>
        Friend Sub ShowArea(area As DockAreaPane)
            Dim old As Panel = area.Control
            Dim oldIndex As Integer = -1
            If old IsNot Nothing AndAlso old.Parent Is moHost Then oldIndex = moHost.Controls.GetChildIndex(old)
            If moHost Is Nothing Then Return

            Dim side As DockStyle = CType([Enum].Parse(GetType(DockStyle), area.DockedLocation.ToString().Substring(6)), DockStyle)
            Dim panel As New Panel() With {.Dock = side, .Size = area.Size, .Name = area.Key}
            Dim splitter As New Splitter() With {.Dock = side}
            If side = DockStyle.Left OrElse side = DockStyle.Right Then splitter.Width = SplitterBarWidth Else splitter.Height = SplitterBarWidth
            If Not SplitterBarAppearance.BackColor.IsEmpty Then splitter.BackColor = SplitterBarAppearance.BackColor
            panel.Tag = splitter

            If area.ChildPaneStyle = ChildPaneStyle.TabGroup Then
                BuildTabGroup(area, panel)
            Else
                BuildSplit(area, panel)
            End If

            HideArea(area)
            area.Control = panel
            moHost.Controls.Add(panel)
            moHost.Controls.Add(splitter)
            If oldIndex >= 0 Then moHost.Controls.SetChildIndex(panel, oldIndex)
            moHost.Controls.SetChildIndex(splitter, moHost.Controls.GetChildIndex(panel))
        End Sub

        Private Function NewCaption(text As String) As Label
            Dim caption As New Label() With {.Dock = DockStyle.Top, .Height = 20, .Text = text, .TextAlign = ContentAlignment.MiddleLeft}
            caption.Visible = (DefaultPaneSettings.ShowCaption <> DefaultableBoolean.False)
            If Not DefaultPaneSettings.CaptionAppearance.BackColor.IsEmpty Then caption.BackColor = DefaultPaneSettings.CaptionAppearance.BackColor
            If Not DefaultPaneSettings.CaptionAppearance.ForeColor.IsEmpty Then caption.ForeColor = DefaultPaneSettings.CaptionAppearance.ForeColor
            Return caption
        End Function

        Private Sub StylePane(host As Control)
            host.Padding = New Padding(DefaultPaneSettings.PaddingLeft, DefaultPaneSettings.PaddingTop, DefaultPaneSettings.PaddingRight, DefaultPaneSettings.PaddingBottom)
            If Not DefaultPaneSettings.Appearance.BackColor.IsEmpty Then host.BackColor = DefaultPaneSettings.Appearance.BackColor
        End Sub

        ''' <summary>Panes stacked (horizontal split) or side by side (vertical split), each with its caption.</summary>
        Private Sub BuildSplit(area As DockAreaPane, panel As Panel)
            Dim vertical As Boolean = (area.ChildPaneStyle = ChildPaneStyle.VerticalSplit)
            Dim table As New TableLayoutPanel() With {.Dock = DockStyle.Fill}
            Dim n As Integer = Math.Max(area.Panes.Count, 1)
            If vertical Then table.ColumnCount = n : table.RowCount = 1 Else table.ColumnCount = 1 : table.RowCount = n
            For i As Integer = 0 To n - 1
                If vertical Then table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F / n)) Else table.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / n))
            Next
            For i As Integer = 0 To area.Panes.Count - 1
                Dim pane As DockableControlPane = area.Panes(i)
                Dim host As New Panel() With {.Dock = DockStyle.Fill, .Margin = Padding.Empty}
                StylePane(host)
                pane.Control.Dock = DockStyle.Fill
                host.Controls.Add(pane.Control)
                host.Controls.Add(NewCaption(pane.Text))
                If vertical Then table.Controls.Add(host, i, 0) Else table.Controls.Add(host, 0, i)
            Next
            panel.Controls.Add(table)
        End Sub

        ''' <summary>
        ''' Panes as the tabs of a tab group under the caption of the selected pane. The group is
        ''' placed where its TabGroupUIElement ends up after the CreationFilter has seen it.
        ''' </summary>
        Private Sub BuildTabGroup(area As DockAreaPane, panel As Panel)
            Dim tabs As New TabControl()
            tabs.Alignment = If(DefaultGroupSettings.TabLocation = Location.Top, TabAlignment.Top, TabAlignment.Bottom)
            For Each pane As DockableControlPane In area.Panes
                Dim page As New TabPage(pane.Text) With {.Name = pane.Key}
                StylePane(page)
                pane.Control.Dock = DockStyle.Fill
                page.Controls.Add(pane.Control)
                tabs.TabPages.Add(page)
            Next
            Dim caption As Label = NewCaption(If(area.Panes.Count > 0, area.Panes(0).Text, ""))
            AddHandler tabs.SelectedIndexChanged, Sub() caption.Text = If(tabs.SelectedTab Is Nothing, "", tabs.SelectedTab.Text)
            panel.Controls.Add(tabs)
            panel.Controls.Add(caption)
            Dim captionHeight As Integer = If(DefaultPaneSettings.ShowCaption <> DefaultableBoolean.False, caption.Height, 0)
            AddHandler panel.Layout, Sub() PlaceTabGroup(panel, captionHeight, tabs)
            PlaceTabGroup(panel, captionHeight, tabs)
        End Sub

        Private Sub PlaceTabGroup(panel As Panel, captionHeight As Integer, tabs As TabControl)
            Dim rect As Rectangle = panel.DisplayRectangle
            rect.Y += captionHeight
            rect.Height = Math.Max(rect.Height - captionHeight, 0)
            Dim element As New UltraWinTabs.TabGroupUIElement(Nothing, rect)
            If CreationFilter IsNot Nothing AndAlso Not CreationFilter.BeforeCreateChildElements(element) Then
                CreationFilter.AfterCreateChildElements(element)
            End If
            tabs.Bounds = element.Rect
        End Sub
#End Region
    End Class

    Partial Public Class AutoHideControl
        Inherits Control
        Public Property Owner As UltraDockManager
    End Class

    Partial Public Class UnpinnedTabArea
        Inherits Control
        Public Property Owner As UltraDockManager
    End Class
End Namespace
