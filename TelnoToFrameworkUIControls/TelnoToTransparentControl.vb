' Draws a text label and an optional image on a control that paints no background of its own.
' Changes to the text, image, alignment, font or fore colour raise Event_PropertyChanged. Its
' handler rebuilds the window handle when asked, which reruns CreateParams, and then invalidates
' so OnPaint redraws. OnPaint draws the text into a rectangle placed by TelnoToGetTextRectangle,
' then draws the image over it at the top-left corner.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.Design
Imports System.Runtime.InteropServices

''' <summary>
''' The Designer attribute links the control to TelnoToTransparentControlDesigner, which hides the
''' background and tab properties this painting ignores.
''' </summary>
<ComVisible(False), ClassInterface(ClassInterfaceType.AutoDispatch), DefaultProperty("Text"), DefaultEvent("Click"), Designer(GetType(TelnoToTransparentControlDesigner))>
Public Class TelnoToTransparentControl
    Inherits Control
    Implements iTelnoToControlProperty

    ''' <summary>
    ''' Text starts centred both ways until TelnoToTextAlign is set.
    ''' </summary>
    Dim moTextAlign As ContentAlignment = ContentAlignment.MiddleCenter
    Private moImage As Image

    <System.ComponentModel.Category("TelnoTo Design"), System.ComponentModel.Browsable(True), System.ComponentModel.Description("Gets or sets the specified image / logo for the control.")>
    Property TelnoToImage() As Image
        Get
            Return moImage
        End Get
        Set(ByVal value As Image)
            moImage = value
            ' Passing True rebuilds the handle as well as repainting, so CreateParams is applied
            ' again.
            RaiseEvent Event_PropertyChanged(True)
        End Set
    End Property
    <System.ComponentModel.Browsable(True), System.ComponentModel.Description("Gets or sets the text inside the control")>
    Overloads Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            RaiseEvent Event_PropertyChanged(True)
        End Set
    End Property

    <System.ComponentModel.Category("TelnoTo Design"),
   System.ComponentModel.Description("Gets or sets the alignment of text inside the control"), System.ComponentModel.Browsable(True)>
    Public Property TelnoToTextAlign() As ContentAlignment
        Get
            Return moTextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            moTextAlign = value
            RaiseEvent Event_PropertyChanged(True)
        End Set
    End Property

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adds extended style bit 32 to whatever the base class supplies. Property changes
            ' call RecreateHandle, so this getter is read again and the bit is set on each new
            ' handle.
            cp.ExStyle = cp.ExStyle Or 32
            Return cp
        End Get
    End Property
#Region "TelnoToPROPERTIES"

    ''' <summary>
    ''' These settings are only stored; no code in this class reads them.
    ''' </summary>
    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER


#End Region
    ''' <summary>
    ''' The flag tells OnPropertyChanged whether to rebuild the window handle before invalidating;
    ''' False only invalidates.
    ''' </summary>
    Protected Event Event_PropertyChanged(ByVal pRecreateHandle As Boolean)
    Public Sub New()

        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.Opaque, False)
        ' Double buffering stays off, so painting goes straight to the window instead of a freshly
        ' cleared buffer.
        SetStyle(ControlStyles.OptimizedDoubleBuffer, False)
        AddHandler Event_PropertyChanged, AddressOf OnPropertyChanged
        ' Each mouse hover also rebuilds the handle and repaints.
        AddHandler Me.MouseHover, AddressOf OnRefreshed
        ' The first raise passes False, so construction only schedules a repaint and does not
        ' recreate a handle.
        RaiseEvent Event_PropertyChanged(False)
    End Sub
    


    Private Sub OnPropertyChanged(pRecreateHandle As Boolean)
        If Me.Parent IsNot Nothing Then
        End If

        If pRecreateHandle = True Then
            Me.RecreateHandle()
        End If
        Me.Invalidate()
    End Sub
    Private Sub OnRefreshed(ByVal sender As Object, ByVal e As System.EventArgs)
        OnPropertyChanged(True)
    End Sub

    ''' <summary>
    ''' Left empty so nothing is erased or filled behind the control. BackColor and BackgroundImage
    ''' therefore have no visible effect.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub
    Protected Overrides Sub OnFontChanged(ByVal e As System.EventArgs)
        MyBase.OnFontChanged(e)
        RaiseEvent Event_PropertyChanged(True)
    End Sub
    Protected Overrides Sub OnForeColorChanged(ByVal e As System.EventArgs)
        MyBase.OnForeColorChanged(e)
        RaiseEvent Event_PropertyChanged(True)
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.CompositingMode = CompositingMode.SourceOver

        e.Graphics.CompositingQuality = CompositingQuality.GammaCorrected
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias

        TelnoToDrawControlText(e.Graphics, Me.ClientRectangle)
        ' The image is drawn after the text, so where the two overlap the image is on top.
        TelnoToDrawControlImage(e.Graphics, Me.ClientRectangle)
    End Sub
    Protected Sub TelnoToDrawControlText(ByRef g As Graphics, pClientRect As Rectangle)
        If Not IsNothing(moImage) Then
            ' When an image is set, the text area loses 16 px on the left, where the image is
            ' drawn, whatever the image size.
            pClientRect.X = pClientRect.X + 16
            pClientRect.Width = pClientRect.Width - 16
        End If

        Dim textRect As Rectangle = TelnoToGetTextRectangle(Me.Text, Me.Font, g, pClientRect, Me.TelnoToTextAlign)

        Using loBrush As New SolidBrush(Me.ForeColor)
            g.DrawString(Me.Text, Me.Font, loBrush, textRect)
        End Using
    End Sub
    Protected Sub TelnoToDrawControlImage(ByRef g As Graphics, pClientRect As Rectangle)
        If Not IsNothing(moImage) Then
            ' The image is drawn at its own size from the unshifted corner. It fits the 16 px
            ' strip kept free for it only if it is at most 16 px wide.
            Dim loImageLocation As New Point(pClientRect.Left, pClientRect.Top)
            g.DrawImage(moImage, loImageLocation)
        End If
    End Sub

    Protected Function TelnoToGetTextRectangle(pText As String, pFont As Font, ByRef g As Graphics, pClientRect As Rectangle, pTextAlign As ContentAlignment) As Rectangle

        Dim sz As SizeF = g.MeasureString(pText, pFont)
        ' Adds 4 px of slack to the measured width before placing the rectangle.
        sz.Width = sz.Width + 4
        Dim x As Integer
        Select Case pTextAlign
            Case ContentAlignment.TopLeft
                ' Top-left returns the whole client rectangle, so the text wraps and clips to it
                ' rather than to its measured size.
                Return pClientRect
            Case ContentAlignment.TopCenter
                ' Example: width 200 and measured width 50.3 give a padded 54.3, truncated to 54.
                ' Then x = 100 - 27 = 73, relative to Left.
                x = (pClientRect.Width / 2) - CInt(Fix(sz.Width)) / 2
                Return New Rectangle(pClientRect.Left + x, pClientRect.Top, Fix(sz.Width), Fix(sz.Height))

            Case ContentAlignment.TopRight
                ' The result is a Double, rounded on assignment to the Integer. Example: 200 -
                ' 54.3 = 145.7, so x becomes 146.
                x = (pClientRect.Width - sz.Width)

                Return New Rectangle(pClientRect.Left + x, pClientRect.Top, Fix(sz.Width), Fix(sz.Height))

            Case ContentAlignment.MiddleLeft
                ' The vertical centre uses only Height, not Top. Example: height 30 and text
                ' height 15.2 give 15 - 7 = 8.
                Return New Rectangle(pClientRect.Left, Fix(pClientRect.Height / 2) - Fix(sz.Height / 2), Fix(sz.Width), Fix(sz.Height))

            Case ContentAlignment.MiddleCenter
                x = (pClientRect.Width / 2) - CInt(Fix(sz.Width)) / 2
                Return New Rectangle(pClientRect.Left + x, Fix(pClientRect.Height / 2) - Fix(sz.Height / 2), Fix(sz.Width), Fix(sz.Height))
            Case ContentAlignment.MiddleRight

                x = (pClientRect.Width - sz.Width)
                Return New Rectangle(pClientRect.Left + x, Fix(pClientRect.Height / 2) - Fix(sz.Height / 2), Fix(sz.Width), Fix(sz.Height))

            Case ContentAlignment.BottomLeft
                ' Bottom cases place the text so it ends at the rectangle's Bottom.
                Return New Rectangle(pClientRect.Left, Fix(pClientRect.Bottom - sz.Height), Fix(sz.Width), Fix(sz.Height))
            Case ContentAlignment.BottomCenter
                x = ((pClientRect.Width / 2) - CInt(Fix(sz.Width)) / 2)

                Return New Rectangle(pClientRect.Left + x, Fix(pClientRect.Bottom - sz.Height), Fix(sz.Width), Fix(sz.Height))
            Case ContentAlignment.BottomRight
                x = (pClientRect.Width - sz.Width)

                Return New Rectangle(pClientRect.Left + x, Fix(pClientRect.Bottom - sz.Height), Fix(sz.Width), Fix(sz.Height))

            Case Else

        End Select
    End Function

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

End Class
