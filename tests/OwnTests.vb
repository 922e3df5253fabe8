Imports System.Resources
Imports TelnoTo.Framework.UIControls

Public Class OwnTests

    <Fact>
    Public Sub LibraryResourcesReadBackAsImages()
        Dim rm As New ResourceManager("TelnoTo.Framework.UIControls.Resources", GetType(TelnoToTransparentControl).Assembly)
        For Each name As String In "basis checkbox_off checkbox_on CLOSE Help MAX MIN print progress_bar progress_bg Restore search search_textbox setting SpdSearch switch_off switch_on".Split(" "c)
            Assert.IsType(Of Bitmap)(rm.GetObject(name))
        Next
    End Sub

    <Fact>
    Public Sub FormResourcesReadBackAsImages()
        Dim asm As Reflection.Assembly = Reflection.Assembly.Load("testForm")
        For Each key As String In {"Form1:Appearance11.Image", "Form1:Appearance38.ImageBackground", "Form1:Appearance61.Image", "Form3:Appearance9.Image", "Form5:Appearance4.Image"}
            Dim parts As String() = key.Split(":"c)
            Assert.IsAssignableFrom(Of Image)(New ResourceManager("testForm." & parts(0), asm).GetObject(parts(1)))
        Next
    End Sub

End Class
