Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports TelnoTo.Framework.UIControls

''' <summary>Jobs of the Misc-area controls: buttons, labels, panels, group boxes, splitter.</summary>
Public Class MiscTests

#Region " Panels "
    <Fact>
    Public Sub PanelTitleShowsItsTextInABarOnTop()
        Using f As New Form(), p As New TelnoToPanel() With {.Size = New Size(200, 100)}
            f.Controls.Add(p)
            f.Show()
            p.TelnoToPanelTitle = "Title"
            p.TelnoToPanelType = PropertyListBAS.ENUM_PANEL.TITLE
            Dim title As UltraLabel = CType(p.ClientArea.Controls(0), UltraLabel)
            Assert.Equal("Title", title.Text)
            Assert.Equal(DockStyle.Top, title.Dock)
            Assert.Equal(25, title.Height)
            Assert.True(p.TelnoToPanelTitleVisible)

            p.TelnoToPanelTitle = "Other"
            p.TelnoToPanelTitleVisible = False
            Assert.Equal("Other", title.Text)
            Assert.False(title.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PanelTopAndBottomTypesDropTheTitleAndFixTheHeight()
        Using p As New TelnoToPanel() With {.Size = New Size(200, 100)}
            p.TelnoToPanelType = PropertyListBAS.ENUM_PANEL.TITLE
            p.TelnoToPanelType = PropertyListBAS.ENUM_PANEL.TOP
            Assert.Equal(New Size(200, 40), p.Size)
            Assert.Empty(p.ClientArea.Controls)
            p.TelnoToPanelTitle = "kept"
            Assert.Empty(p.ClientArea.Controls)

            p.TelnoToPanelType = PropertyListBAS.ENUM_PANEL.BOTTOM
            Assert.Equal(New Size(200, 34), p.Size)
            Assert.Equal(Color.FromArgb(230, 230, 230), p.Appearance.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub PanelStyleTrueSetsTheHouseLookAndFalseOnlyDropsTheBorder()
        Using p As New TelnoToPanel()
            p.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Color.White, p.Appearance.BackColor)
            Assert.Equal(Color.FromArgb(230, 230, 230), p.Appearance.BorderColor)
            Assert.Equal(UIElementBorderStyle.Dotted, p.BorderStyle)
            p.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Equal(UIElementBorderStyle.None, p.BorderStyle)
            Assert.Equal(Color.White, p.Appearance.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub MarginPanelTakesItsMarginAsPadding()
        Using p As New TelnoToMarginPanel()
            p.TelnoToPanelMargin = New Padding(1, 2, 3, 4)
            Assert.Equal(New Padding(1, 2, 3, 4), p.Padding)
        End Using
    End Sub

    <Fact>
    Public Sub MarginSummaryListsLeftTopRightBottom()
        Dim m As New MarginCLS()
        Assert.Equal("2, 2, 2, 2", m.ToString())
        m.TelnoToPaddingLeft = 5
        m.TelnoToPaddingTop = 1
        m.TelnoToPaddingBottom = 7
        Assert.Equal("5, 1, 2, 7", m.ToString())
    End Sub
#End Region

#Region " Group boxes and splitter "
    <Fact>
    Public Sub GroupBoxStyleAndFont()
        Using g As New TelnoToGroupBox()
            g.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            g.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Color.White, g.Appearance.BackColor)
            Assert.Equal(DefaultableBoolean.True, g.HeaderAppearance.FontData.Bold)
            Assert.Equal(Color.FromArgb(20, 148, 184), g.HeaderAppearance.ForeColor)
            Assert.Equal("맑은 고딕", g.Appearance.FontData.Name)
            Assert.Equal(10.0F, g.Appearance.FontData.SizeInPoints)
            ' FALSE restores nothing.
            g.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Equal(Color.White, g.Appearance.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub ExpandableGroupBoxStyleAndFont()
        Using g As New TelnoToExpandableGroupBox()
            g.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            g.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Color.White, g.Appearance.BackColor)
            Assert.Equal(DefaultableBoolean.True, g.HeaderAppearance.FontData.Bold)
            Assert.Equal(Color.FromArgb(20, 148, 184), g.HeaderAppearance.ForeColor)
            Assert.Equal("맑은 고딕", g.Appearance.FontData.Name)
            Assert.Equal(10.0F, g.Appearance.FontData.SizeInPoints)
        End Using
    End Sub

    <Fact>
    Public Sub ExpandableGroupBoxStyleFalseClearsTheHeaderLook()
        Using g As New TelnoToExpandableGroupBox()
            g.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            g.HeaderAppearance.FontData.Name = "Arial"
            g.HeaderAppearance.FontData.SizeInPoints = 12
            g.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Equal(Color.Empty, g.Appearance.BackColor)
            Assert.Equal(DefaultableBoolean.Default, g.HeaderAppearance.FontData.Bold)
            Assert.Equal(Color.Empty, g.HeaderAppearance.ForeColor)
            Assert.Null(g.HeaderAppearance.FontData.Name)
            Assert.Equal(0.0F, g.HeaderAppearance.FontData.SizeInPoints)
        End Using
    End Sub

    <Fact>
    Public Sub SplitterStyleSetsItsThicknessAcrossTheDockSide()
        Using f As New Form() With {.Size = New Size(500, 500)},
              left As New TelnoToSplitter() With {.Dock = DockStyle.Left},
              top As New TelnoToSplitter() With {.Dock = DockStyle.Top}
            f.Controls.Add(left)
            f.Controls.Add(top)
            left.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            top.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(6, left.Width)
            Assert.Equal(6, top.Height)
        End Using
    End Sub
#End Region

End Class
