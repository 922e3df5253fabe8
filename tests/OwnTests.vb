Imports System.Resources
Imports TelnoTo.Framework.UIControls
Imports TelnoTo.UI.Common

Public Class OwnTests

    <Fact>
    Public Sub SaveAndRemoveButtonsTakeTheirColourSetsFromThePalette()
        ' Each Save and Remove colour is compared with the palette property of the same role,
        ' covering base, second gradient, pressed and hot-track appearances. The final NotEqual
        ' keeps the two colour sets from being the same.
        Dim palette As UIControlCommonCLS = UIControlCommonCLS.TelnoToGetInstance(False)
        Using save As New TelnoToButton(), remove As New TelnoToButton()
            save.TelnoToButtonType = PropertyListBAS.ENUM_BUTTONTYPE.SAVE
            remove.TelnoToButtonType = PropertyListBAS.ENUM_BUTTONTYPE.REMOVE
            Assert.Equal(palette.TelnoToSaveButtonBackColor, save.Appearance.BackColor)
            Assert.Equal(palette.TelnoToSaveButtonBackColor2, save.Appearance.BackColor2)
            Assert.Equal(palette.TelnoToSaveButtonForeColor, save.Appearance.ForeColor)
            Assert.Equal(palette.TelnoToSaveButtonPressedBackColor, save.PressedAppearance.BackColor)
            Assert.Equal(palette.TelnoToSaveButtonHotTrackBackColor2, save.HotTrackAppearance.BackColor2)
            Assert.Equal(palette.TelnoToRemoveButtonBackColor, remove.Appearance.BackColor)
            Assert.Equal(palette.TelnoToRemoveButtonBorderColor, remove.Appearance.BorderColor)
            Assert.Equal(palette.TelnoToRemoveButtonPressedBackColor2, remove.PressedAppearance.BackColor2)
            Assert.NotEqual(save.Appearance.BackColor, remove.Appearance.BackColor)
            ' At run time both are clipped to the rounded region of their client area.
            Using g As Graphics = save.CreateGraphics()
                ' Rectangle.Round of the region bounds must equal ClientRectangle, so the rounded
                ' shape spans the whole client area and cuts nothing but the corners.
                Assert.Equal(save.ClientRectangle, Rectangle.Round(save.Region.GetBounds(g)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RoundedRegionCutsTheCorners()
        ' An 80×28 rectangle is given radius 5. The four outermost corner pixels (0,0), (79,0),
        ' (0,27) and (79,27) must fall outside the region. (5,5), just inside the radius, and
        ' (40,0), midway along the top edge, must fall inside, so the straight edges stay whole.
        Dim rect As New Rectangle(0, 0, 80, 28)
        Dim region As Region = RoundControlCLS.RoundedRegion(rect, 5, RoundControlCLS.Corner.None)
        For Each corner As Point In {New Point(0, 0), New Point(79, 0), New Point(0, 27), New Point(79, 27)}
            Assert.False(region.IsVisible(corner))
        Next
        Assert.True(region.IsVisible(New Point(5, 5)))
        Assert.True(region.IsVisible(New Point(40, 0)))
    End Sub

    <Fact>
    Public Sub LabelHelpColourTakesThatColoursPair()
        Dim palette As UIControlCommonCLS = UIControlCommonCLS.TelnoToGetInstance(False)
        Using outPatient As New TelnoToLabel(), icd As New TelnoToLabel()
            ' Two different help colours are set so each label's BackColor and BackColor2 can be
            ' matched to its own palette pair, and the two pairs must differ.
            outPatient.TelnoToHelpColor = PropertyListBAS.ENUM_COMMONCOLOR.OUTPATIENT
            icd.TelnoToHelpColor = PropertyListBAS.ENUM_COMMONCOLOR.ICD
            Assert.Equal(palette.TelnoToOutPatientBackColor, outPatient.Appearance.BackColor)
            Assert.Equal(palette.TelnoToOutPatientBackColor2, outPatient.Appearance.BackColor2)
            Assert.Equal(palette.TelnoToICDBackColor, icd.Appearance.BackColor)
            Assert.Equal(palette.TelnoToICDBackColor2, icd.Appearance.BackColor2)
            Assert.NotEqual(outPatient.Appearance.BackColor, icd.Appearance.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub FormManagerShowsTheEffectBehindItsFormUntilItCloses()
        Using container As New System.ComponentModel.Container(), f As New Form()
            ' Every setting is made before EndInit, which is called last. The close button's image
            ' is expected to be a Bitmap once EndInit has run.
            Dim manager As New TelnoToFormManager(container)
            manager.Form = f
            manager.TelnoToUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE
            manager.TelnoToUseEffectForm = PropertyListBAS.ENUM_USEEFFECT.TRUE
            manager.EndInit()
            Assert.IsType(Of Bitmap)(manager.FormStyleSettings.CaptionButtonsAppearances.CloseButtonAppearances.Appearance.Image)
            f.Show()
            ' Showing the form opens exactly one EffectFormCLS covering the whole screen the form
            ' is on.
            Dim effect As EffectFormCLS = Application.OpenForms.OfType(Of EffectFormCLS)().Single()
            Assert.True(effect.Visible)
            Assert.Equal(Screen.FromControl(f).Bounds, effect.Bounds)
            Dim watch As Stopwatch = Stopwatch.StartNew()
            ' The effect's opacity rises over time. The loop pumps messages until the opacity
            ' reaches 0.5 or 3 seconds pass, and the assert then checks 0.5 to three decimal
            ' places. Closing the form must also close the effect.
            While effect.Opacity < 0.5 AndAlso watch.ElapsedMilliseconds < 3000
                Application.DoEvents()
            End While
            Assert.Equal(0.5, effect.Opacity, 3)
            f.Close()
            Assert.Empty(Application.OpenForms.OfType(Of EffectFormCLS)())
        End Using
    End Sub

    <Fact>
    Public Sub LibraryResourcesReadBackAsImages()
        ' The resource set is named TelnoTo.Framework.UIControls.Resources and is looked up in the
        ' assembly of TelnoToTransparentControl. Every name in the space-separated list must come
        ' back as a Bitmap.
        Dim rm As New ResourceManager("TelnoTo.Framework.UIControls.Resources", GetType(TelnoToTransparentControl).Assembly)
        For Each name As String In "basis checkbox_off checkbox_on CLOSE Help MAX MIN print progress_bar progress_bg Restore search search_textbox setting SpdSearch switch_off switch_on".Split(" "c)
            Assert.IsType(Of Bitmap)(rm.GetObject(name))
        Next
    End Sub

    <Fact>
    Public Sub FormResourcesReadBackAsImages()
        Dim asm As Reflection.Assembly = Reflection.Assembly.Load("testForm")
        For Each key As String In {"Form1:Appearance11.Image", "Form1:Appearance38.ImageBackground", "Form1:Appearance61.Image", "Form3:Appearance9.Image", "Form5:Appearance4.Image"}
            ' Each key is a form name and a resource name joined by a colon. The form part selects
            ' the resource set testForm.<form> in the loaded assembly, and the value only needs to
            ' be some Image.
            Dim parts As String() = key.Split(":"c)
            Assert.IsAssignableFrom(Of Image)(New ResourceManager("testForm." & parts(0), asm).GetObject(parts(1)))
        Next
    End Sub

End Class
