Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports TelnoTo.Framework.UIControls
Imports TelnoTo.UI.Common

''' <summary>Jobs of the Misc-area controls: buttons, labels, panels, group boxes, splitter.</summary>
Public Class MiscTests

#Region " Panels "
    <Fact>
    Public Sub PanelTitleShowsItsTextInABarOnTop()
        ' The panel sits on a shown form, so the title checks run against a created control. The
        ' title text is set before the type, which shows that the stored text is applied when the
        ' TITLE bar is built.
        Using f As New Form(), p As New TelnoToPanel() With {.Size = New Size(200, 100)}
            f.Controls.Add(p)
            f.Show()
            p.TelnoToPanelTitle = "Title"
            p.TelnoToPanelType = PropertyListBAS.ENUM_PANEL.TITLE
            ' Once the type is TITLE, the title bar is expected to be the first control of
            ' ClientArea: a label docked to the top, 25 pixels high, with the title flag reading
            ' True.
            Dim title As UltraLabel = CType(p.ClientArea.Controls(0), UltraLabel)
            Assert.Equal("Title", title.Text)
            Assert.Equal(DockStyle.Top, title.Dock)
            Assert.Equal(25, title.Height)
            Assert.True(p.TelnoToPanelTitleVisible)

            ' Title and visibility changes made after the bar exists must reach the same label
            ' instance captured above. The test therefore keeps that reference instead of querying
            ' ClientArea again.
            p.TelnoToPanelTitle = "Other"
            p.TelnoToPanelTitleVisible = False
            Assert.Equal("Other", title.Text)
            Assert.False(title.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PanelTopAndBottomTypesDropTheTitleAndFixTheHeight()
        Using p As New TelnoToPanel() With {.Size = New Size(200, 100)}
            ' Going from TITLE to TOP is expected to remove the title label. A later title
            ' assignment must not bring the label back while the type is not TITLE.
            p.TelnoToPanelType = PropertyListBAS.ENUM_PANEL.TITLE
            p.TelnoToPanelType = PropertyListBAS.ENUM_PANEL.TOP
            ' Only the height is fixed by the type, and the 200-pixel width is kept. TOP gives
            ' 200×40 and BOTTOM gives 200×34.
            Assert.Equal(New Size(200, 40), p.Size)
            Assert.Empty(p.ClientArea.Controls)
            p.TelnoToPanelTitle = "kept"
            Assert.Empty(p.ClientArea.Controls)

            p.TelnoToPanelType = PropertyListBAS.ENUM_PANEL.BOTTOM
            Assert.Equal(New Size(200, 34), p.Size)
            ' BOTTOM also sets a light grey back colour. It is the same RGB 230,230,230 that the
            ' house style below uses as its border colour.
            Assert.Equal(Color.FromArgb(230, 230, 230), p.Appearance.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub PanelStyleTrueSetsTheHouseLookAndFalseOnlyDropsTheBorder()
        Using p As New TelnoToPanel()
            ' TRUE gives a white body, a light grey border colour and a dotted border style.
            p.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Color.White, p.Appearance.BackColor)
            Assert.Equal(Color.FromArgb(230, 230, 230), p.Appearance.BorderColor)
            Assert.Equal(UIElementBorderStyle.Dotted, p.BorderStyle)
            ' FALSE is expected to reset only the border style to None. The white back colour set
            ' by TRUE stays, so switching off is not a full restore of the old look.
            p.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Equal(UIElementBorderStyle.None, p.BorderStyle)
            Assert.Equal(Color.White, p.Appearance.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub MarginPanelTakesItsMarginAsPadding()
        Using p As New TelnoToMarginPanel()
            ' The margin value is copied into the control's own Padding, side for side.
            p.TelnoToPanelMargin = New Padding(1, 2, 3, 4)
            Assert.Equal(New Padding(1, 2, 3, 4), p.Padding)
        End Using
    End Sub

    <Fact>
    Public Sub MarginSummaryListsLeftTopRightBottom()
        ' A fresh MarginCLS reports 2 on every side. ToString joins left, top, right and bottom
        ' with comma and space. After left 5, top 1 and bottom 7 are set, right keeps its 2, so
        ' the text becomes "5, 1, 2, 7".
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
            ' Both switches are turned on together. The test expects a white body, a bold header
            ' in RGB 20,148,184 and the house font at 10 points, where the plain button uses 9.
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
            ' The expandable group box is held to the same expectations as the plain one, so the
            ' two classes stay in step on the TRUE path.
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
            ' Unlike the plain group box, FALSE clears the look here. Back and header colours go
            ' to Color.Empty and Bold goes to Default. Even the header font name and size set by
            ' hand after TRUE (Arial, 12) are reset, to Nothing and 0.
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
            ' The house style sets a thickness of 6 across the dock side. The Left-docked splitter
            ' gets width 6 and the Top-docked one gets height 6.
            left.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            top.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(6, left.Width)
            Assert.Equal(6, top.Height)
        End Using
    End Sub
#End Region

#Region " Buttons "
    <Fact>
    Public Sub ButtonTypeSetsItsLook()
        ' The palette instance is fetched with False. Its colour properties serve as expected
        ' values, so the tests do not repeat RGB numbers.
        Dim palette As UIControlCommonCLS = UIControlCommonCLS.TelnoToGetInstance(False)
        Using b As New TelnoToButton()
            ' SAVE and REMOVE colours: OwnTests. POPUP shares SAVE's set and flat bold gradient look.
            b.TelnoToButtonType = PropertyListBAS.ENUM_BUTTONTYPE.POPUP_BTN
            Assert.Equal(palette.TelnoToSaveButtonBackColor, b.Appearance.BackColor)
            Assert.Equal(GradientStyle.Vertical, b.Appearance.BackGradientStyle)
            Assert.Equal(GradientStyle.Vertical, b.HotTrackAppearance.BackGradientStyle)
            Assert.Equal(DefaultableBoolean.True, b.Appearance.FontData.Bold)
            Assert.Equal(DefaultableBoolean.True, b.UseHotTracking)
            Assert.Equal(DefaultableBoolean.False, b.UseOsThemes)
            Assert.Equal(UIElementButtonStyle.Flat, b.ButtonStyle)
            ' With no site attached, a styled POPUP button is expected to carry a Region, meaning
            ' it is clipped to a shape.
            Assert.NotNull(b.Region)
        End Using
        Using b As New TelnoToButton()
            ' SIMPLE takes the Remove border colour but, unlike POPUP, gets no Region and no style
            ' library. Switching to NONE then sets StyleLibraryName to the literal "None".
            b.TelnoToButtonType = PropertyListBAS.ENUM_BUTTONTYPE.SIMPLE
            Assert.Equal(DefaultableBoolean.False, b.UseOsThemes)
            Assert.Equal(palette.TelnoToRemoveButtonBorderColor, b.Appearance.BorderColor)
            Assert.Equal(UIElementButtonStyle.Flat, b.ButtonStyle)
            Assert.Null(b.StyleLibraryName)
            Assert.Null(b.Region)
            b.TelnoToButtonType = PropertyListBAS.ENUM_BUTTONTYPE.NONE
            Assert.Equal("None", b.StyleLibraryName)
        End Using
    End Sub

    <Fact>
    Public Sub ButtonSizesToItsCaptionAndItsRegionFollows()
        Using b As New TelnoToButton()
            ' Auto-size is on by default, so setting Text resizes the button. The width is the
            ' measured caption width plus 11, and the height is fixed at 28.
            b.TelnoToButtonType = PropertyListBAS.ENUM_BUTTONTYPE.SAVE
            b.Text = "A much longer caption than before"
            Dim width As Integer
            Using g As Graphics = b.CreateGraphics()
                ' CInt rounds, so a measured width of 180.4 gives 191.4 and then 191. The region
                ' is rebuilt to the new size, so its bounds are 191 wide as well.
                width = CInt(g.MeasureString(b.Text, b.Font).Width + 11)
            End Using
            Assert.Equal(New Size(width, 28), b.Size)
            Using g As Graphics = b.CreateGraphics()
                Assert.Equal(CSng(width), b.Region.GetBounds(g).Width)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ButtonKeepsItsSizeWhileAutoSizeIsOff()
        Using b As New TelnoToButton() With {.Size = New Size(50, 20)}
            ' With TelnoToButtonAutoSize set to FALSE, the 50×20 size from the initializer
            ' survives a longer caption.
            b.TelnoToButtonAutoSize = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            b.Text = "A much longer caption than before"
            Assert.Equal(New Size(50, 20), b.Size)
        End Using
    End Sub

    <Fact>
    Public Sub ButtonFontTrueSetsTheHouseFontAndFalseClearsIt()
        Using b As New TelnoToButton()
            ' TRUE sets the house font at 9 points. FALSE clears the name to Nothing and the size
            ' to 0, and also clears a StyleLibraryName that was set on Appearance by hand in
            ' between.
            b.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal("맑은 고딕", b.Appearance.FontData.Name)
            Assert.Equal(9.0F, b.Appearance.FontData.SizeInPoints)
            b.Appearance.StyleLibraryName = "lib"
            b.TelnoToUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE
            Assert.Null(b.Appearance.FontData.Name)
            Assert.Equal(0.0F, b.Appearance.FontData.SizeInPoints)
            Assert.Null(b.Appearance.StyleLibraryName)
        End Using
    End Sub

    <Fact>
    Public Sub ButtonGetsNoRoundedRegionAtDesignTime()
        Using b As New TelnoToButton()
            ' A site is attached before the type is chosen. The test then expects the vertical
            ' gradient to be applied but no rounded Region to be created.
            b.Site = New DesignSite(b, Nothing)
            b.TelnoToButtonType = PropertyListBAS.ENUM_BUTTONTYPE.SAVE
            Assert.Null(b.Region)
            Assert.Equal(GradientStyle.Vertical, b.Appearance.BackGradientStyle)
        End Using
    End Sub

    <Fact>
    Public Sub DropDownButtonStyleAndFont()
        Using b As New TelnoToDropDownButton()
            ' TRUE gives a white, silver-bordered, flat, drop-down-only button without OS themes,
            ' and at run time a Region.
            b.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Equal(Color.White, b.Appearance.BackColor)
            Assert.Equal(Color.Silver, b.Appearance.BorderColor)
            Assert.Equal(UIElementButtonStyle.Flat, b.ButtonStyle)
            Assert.Equal(SplitButtonDisplayStyle.DropDownButtonOnly, b.Style)
            Assert.Equal(DefaultableBoolean.False, b.UseOsThemes)
            Assert.NotNull(b.Region)
            ' The font switch is called through the iTelnoToControlProperty interface rather than
            ' through a property. It sets the house font at 10 points.
            CType(b, iTelnoToControlProperty).TelnoToSetFontStyle(PropertyListBAS.ENUM_TRUEFALSE.TRUE)
            Assert.Equal("맑은 고딕", b.Appearance.FontData.Name)
            Assert.Equal(10.0F, b.Appearance.FontData.SizeInPoints)
        End Using
    End Sub

    <Fact>
    Public Sub DropDownButtonGetsNoRoundedRegionAtDesignTime()
        Using b As New TelnoToDropDownButton()
            b.Site = New DesignSite(b, Nothing)
            ' With a site attached, the colours still apply but no Region is made, just as for
            ' TelnoToButton.
            b.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            Assert.Null(b.Region)
            Assert.Equal(Color.White, b.Appearance.BackColor)
        End Using
    End Sub
#End Region

#Region " Labels "
    <Fact>
    Public Sub LabelTypeSetsAlignmentAndColours()
        Using l As New TelnoToLabel()
            ' TITLE_LEFT gives left-aligned, vertically centred, bold text in dark grey RGB
            ' 60,60,60. VALUE_RIGHT then gives right-aligned, black, non-bold text. Setting a type
            ' replaces colour and weight as well as alignment.
            l.TelnoToLabelType = PropertyListBAS.ENUM_LABELTYPE.TITLE_LEFT
            Assert.Equal(HAlign.Left, l.Appearance.TextHAlign)
            Assert.Equal(VAlign.Middle, l.Appearance.TextVAlign)
            Assert.Equal(Color.FromArgb(60, 60, 60), l.Appearance.ForeColor)
            Assert.Equal(DefaultableBoolean.True, l.Appearance.FontData.Bold)
            l.TelnoToLabelType = PropertyListBAS.ENUM_LABELTYPE.VALUE_RIGHT
            Assert.Equal(HAlign.Right, l.Appearance.TextHAlign)
            Assert.Equal(Color.Black, l.Appearance.ForeColor)
            Assert.Equal(DefaultableBoolean.False, l.Appearance.FontData.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub ScrollingLabelTypeSetsOnlyTheVerticalAlignment()
        Using l As New TelnoToLabel()
            ' The style is MOVELABEL before the type is set. While the text scrolls, only
            ' TextVAlign is applied and TextHAlign stays Default.
            l.TelnoToLabelStyle = PropertyListBAS.ENUM_LABELSTYLE.MOVELABEL
            l.TelnoToLabelType = PropertyListBAS.ENUM_LABELTYPE.TITLE_MIDDLE
            Assert.Equal(VAlign.Middle, l.Appearance.TextVAlign)
            Assert.Equal(HAlign.Default, l.Appearance.TextHAlign)
            ' Back to LABEL, the stored type is applied.
            l.TelnoToLabelStyle = PropertyListBAS.ENUM_LABELSTYLE.LABEL
            Assert.Equal(HAlign.Center, l.Appearance.TextHAlign)
            ' Returning to LABEL applies the stored TITLE_MIDDLE alignment in full and removes the
            ' scrolling draw filter.
            Assert.Null(l.DrawFilter)
        End Using
    End Sub

    <Fact>
    Public Sub HelpColourMakesASwatch()
        Dim palette As UIControlCommonCLS = UIControlCommonCLS.TelnoToGetInstance(False)
        Using l As New TelnoToLabel() With {.Size = New Size(100, 30)}
            ' FONTAUTOSIZE is set first to show that choosing a help colour turns auto-size back
            ' to NONE. The label shrinks to a 10×10 swatch with a Rounded4 outer border and a
            ' vertical gradient, and its border colour is the GUB back colour from the palette.
            l.TelnoToUseAutoSize = PropertyListBAS.ENUM_LABELAUTOSIZE.FONTAUTOSIZE
            ' The colour pairs themselves: OwnTests.
            l.TelnoToHelpColor = PropertyListBAS.ENUM_COMMONCOLOR.GUB
            Assert.Equal(New Size(10, 10), l.Size)
            Assert.Equal(PropertyListBAS.ENUM_LABELAUTOSIZE.NONE, l.TelnoToUseAutoSize)
            Assert.Equal(UIElementBorderStyle.Rounded4, l.BorderStyleOuter)
            Assert.Equal(GradientStyle.Vertical, l.Appearance.BackGradientStyle)
            Assert.Equal(palette.TelnoToGubBackColor, l.Appearance.BorderColor)
        End Using
    End Sub

    <Fact>
    Public Sub ScrollingLabelMovesItsTextOnEachPaint()
        Using l As New TelnoToLabel() With {.Size = New Size(120, 30), .Text = "Moving text"}
            ' MOVELABEL forces a height of 16 and installs a TelnoToLabelDrawFilter.
            l.TelnoToLabelStyle = PropertyListBAS.ENUM_LABELSTYLE.MOVELABEL
            Assert.Equal(16, l.Height)
            Assert.IsType(Of TelnoToLabelDrawFilter)(l.DrawFilter)
            ' Two snapshots taken one after another differ, because each paint moves the text.
            ' Once the filter is removed, repeated snapshots are identical, which ties the motion
            ' to the filter.
            Dim first As String = Snapshot(l), second As String = Snapshot(l)
            Assert.NotEqual(first, second)
            l.DrawFilter = Nothing
            Assert.Equal(Snapshot(l), Snapshot(l))
        End Using
    End Sub

    <Fact>
    Public Sub ScrollingStopsWhileHoveredAndGoesOnAfter()
        Using l As New HoverLabel() With {.Text = "Moving text"}
            l.TelnoToLabelStyle = PropertyListBAS.ENUM_LABELSTYLE.MOVELABEL
            ' Hovering removes the filter so the text stops. Leaving must restore the very same
            ' filter instance (Assert.Same), not a newly made one.
            Dim filter As IUIElementDrawFilter = l.DrawFilter
            l.Hover()
            Assert.Null(l.DrawFilter)
            l.Unhover()
            Assert.Same(filter, l.DrawFilter)
        End Using
    End Sub

    <Fact>
    Public Sub LabelAutoSizeModes()
        Using l As New TelnoToLabel() With {.Text = "Fitted text here"}
            ' AUTOSIZE maps straight onto the control's AutoSize. FONTAUTOSIZE turns AutoSize off
            ' and instead scales the font to the control's size.
            l.TelnoToUseAutoSize = PropertyListBAS.ENUM_LABELAUTOSIZE.AUTOSIZE
            Assert.True(l.AutoSize)
            l.TelnoToUseAutoSize = PropertyListBAS.ENUM_LABELAUTOSIZE.FONTAUTOSIZE
            Assert.False(l.AutoSize)
            Dim start As Single = l.Font.Size
            ' Shrinking to 60×20 must give a smaller font than at the start, and growing to
            ' 400×120 a larger one. The measured text must then fit inside 390×110, which is 10
            ' pixels less each way.
            l.Size = New Size(60, 20)
            Assert.True(l.Font.Size < start)
            l.Size = New Size(400, 120)
            Assert.True(l.Font.Size > start)
            Using g As Graphics = l.CreateGraphics()
                Dim fitted As SizeF = g.MeasureString(l.Text, l.Font)
                Assert.True(fitted.Width <= 390 AndAlso fitted.Height <= 110)
            End Using
            ' With empty text there is nothing to fit, and the width of 100 that was set is kept.
            l.Text = ""
            l.Size = New Size(100, 40)
            Assert.Equal(100, l.Width)
        End Using
    End Sub

    <Fact>
    Public Sub DrawFilterDrawsOnlyTextElementsWithTheirAlignment()
        Using l As New UltraLabel() With {.Text = "ab"}, bmp As New Bitmap(100, 20), g As Graphics = Graphics.FromImage(bmp),
              brush As New SolidBrush(Color.Black)
            ' A plain UltraLabel and a 100×20 bitmap are used with no form. The filter is driven
            ' by hand through its draw-filter methods.
            Dim filter As New TelnoToLabelDrawFilter(l)
            Dim p As New UIElementDrawParams() With {.Element = New UIElement(Nothing, New Rectangle(0, 0, 100, 20)),
                .Graphics = g, .Font = SystemFonts.DefaultFont, .TextBrush = brush, .AppearanceData = New Infragistics.Win.Appearance()}
            ' A bare UIElement asks for no phases, while a TextUIElementBase asks only for
            ' BeforeDrawForeground.
            Assert.Equal(DrawPhase.None, filter.GetPhasesToFilter(p))
            p.Element = New TextUIElementBase() With {.Rect = New Rectangle(0, 0, 100, 20)}
            Assert.Equal(DrawPhase.BeforeDrawForeground, filter.GetPhasesToFilter(p))
            ' With right alignment the two letters land at the right end. After a white clear, the
            ' left 50 pixels of row 10 must keep red at 255. DrawElement returning True tells the
            ' caller that the filter did the drawing.
            p.AppearanceData.TextHAlign = HAlign.Right
            g.Clear(Color.White)
            Assert.True(filter.DrawElement(DrawPhase.BeforeDrawForeground, p))
            Assert.True(Enumerable.Range(0, 50).All(Function(x) bmp.GetPixel(x, 10).R = 255))
        End Using
    End Sub
#End Region

    ''' <summary>
    ''' Renders the control into a bitmap of its own size and appends each pixel's ARGB value row by
    ''' row into one string. Two renderings compare equal only when every pixel matches. Each call
    ''' paints once, which is what moves the scrolling text forward.
    ''' </summary>
    Private Shared Function Snapshot(c As Control) As String
        Using bmp As New Bitmap(c.Width, c.Height)
            c.DrawToBitmap(bmp, New Rectangle(Point.Empty, c.Size))
            Dim sb As New System.Text.StringBuilder()
            For y As Integer = 0 To bmp.Height - 1
                For x As Integer = 0 To bmp.Width - 1
                    sb.Append(bmp.GetPixel(x, y).ToArgb())
                Next
            Next
            Return sb.ToString()
        End Using
    End Function

    ''' <summary>
    ''' Exposes the protected OnMouseHover and OnMouseLeave, so a test can trigger hover and leave
    ''' without a real mouse.
    ''' </summary>
    Private Class HoverLabel
        Inherits TelnoToLabel
        Public Sub Hover()
            OnMouseHover(EventArgs.Empty)
        End Sub
        Public Sub Unhover()
            OnMouseLeave(EventArgs.Empty)
        End Sub
    End Class


End Class
