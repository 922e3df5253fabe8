Imports Infragistics.Win.UltraWinDock

''' <summary>
''' Hosts the controls that InitializeComponent creates outside any container in docked panes of
''' TelnoToDockManager1, one pane a group, as tabs of one area on the right of the form.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim area As New DockAreaPane(DockedLocation.DockedRight) With {.ChildPaneStyle = ChildPaneStyle.TabGroup, .Size = New Size(400, Me.ClientSize.Height)}
        area.Panes.Add(NewPane("ListView", TelnoToListView1, TelnoToCheckEditor1, TelnoToCheckEditor2))
        area.Panes.Add(NewPane("CheckEditor", TelnoToCheckEditor3, TelnoToCheckEditor4, TelnoToCheckEditor5, TelnoToCheckEditor6))
        area.Panes.Add(NewPane("DateTimeEditor", TelnoToDateTimeEditor8, TelnoToDateTimeEditor6, TelnoToDateTimeEditor7))
        area.Panes.Add(NewPane("Tree", TelnoToDateTimeEditor5, TelnoToDateTimeEditor9, TelnoToDateTimeEditor10, TelnoToDateTimeEditor1, TelnoToCheckEditor7, TelnoToDateTimeEditor2, TelnoToTree1))
        ' The area takes room on the right, so the form grows by its width and keeps its own controls in view.
        Me.Width += area.Size.Width
        TelnoToDockManager1.DockAreas.Add(area)
    End Sub

    Private Function NewPane(ByVal name As String, ByVal ParamArray controls() As Control) As DockableControlPane
        Dim group As New Panel() With {.Name = name, .AutoScroll = True}
        group.Controls.AddRange(controls)
        Return New DockableControlPane(name, name, group)
    End Function
End Class
