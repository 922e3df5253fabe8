Imports System.Windows.Forms
Imports testForm

''' <summary>The forms of testForm, opened as the program opens them.</summary>
Public Class FormTests
    Private Shared Function Open(Of T As {Form, New})() As T
        Dim f As New T()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub Form1ShowsItsControlsWithTheUnplacedOnesInDockedPanes()
        Using f As Form1 = Open(Of Form1)()
            Dim hosted As Control() = {f.TelnoToListView1, f.TelnoToTree1, f.TelnoToCheckEditor1, f.TelnoToCheckEditor2, f.TelnoToCheckEditor3,
                f.TelnoToCheckEditor4, f.TelnoToCheckEditor5, f.TelnoToCheckEditor6, f.TelnoToCheckEditor7, f.TelnoToDateTimeEditor1,
                f.TelnoToDateTimeEditor2, f.TelnoToDateTimeEditor5, f.TelnoToDateTimeEditor6, f.TelnoToDateTimeEditor7,
                f.TelnoToDateTimeEditor8, f.TelnoToDateTimeEditor9, f.TelnoToDateTimeEditor10}
            Dim area As Infragistics.Win.UltraWinDock.DockAreaPane = f.TelnoToDockManager1.DockAreas(0)
            Assert.Equal(4, area.Panes.Count)
            For Each c As Control In hosted
                Assert.Same(f, c.FindForm())
                Assert.Contains(area.Panes, Function(p) p.Control Is c.Parent)
            Next
            Assert.True(f.TelnoToStatusBar1.Visible)
            Assert.True(f.TelnoToMaskedEdit1.Visible)
            Assert.True(area.Control.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Form2ShowsTheFourTabsOfItsRibbon()
        Using f As Form2 = Open(Of Form2)()
            Dim tabs As TabControl = f._Form2_Toolbars_Dock_Area_Top.Controls.OfType(Of TabControl)().Single()
            Assert.Equal({"ribbon1", "ribbon2", "ribbon3", "ribbon4"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text).ToArray())
            Assert.True(tabs.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Form5ShowsItsLabelAndPanelUnderItsFormManager()
        Using f As Form5 = Open(Of Form5)()
            Assert.Same(f, f.TelnoToFormManager1.Form)
            Assert.True(f.TelnoToLabel1.Visible)
            Assert.True(f.TelnoToPanel1.Visible)
            Assert.Same(f.Form5_Fill_Panel.ClientArea, f.TelnoToLabel1.Parent)
        End Using
    End Sub
End Class
