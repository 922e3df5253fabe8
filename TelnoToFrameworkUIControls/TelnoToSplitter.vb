Option Explicit On

Imports Infragistics.Win.Misc


Public Class TelnoToSplitter
    Inherits UltraSplitter
    Implements iTelnoToControlProperty

#Region " Class Variable(s) "
    ''' <summary>
    ''' Starts as NONE, so the fixed splitter thickness applies only once this is set to TRUE.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    ''' <summary>
    ''' The thickness in pixels along the axis the splitter drags across, whichever edge it docks
    ''' to.
    ''' </summary>
    Private Const miSplitterSize As Integer = 6 'Pixels
#End Region

#Region " Properties "
    ''' <summary>
    ''' Setting TRUE applies the fixed thickness at once, but setting any other value leaves the
    ''' current size as it is and only repaints.
    ''' </summary>
    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            TelnoToUseTelnoToStyle = meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value

            If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                ' AutoSize is cleared before the explicit size is assigned, so that size is kept.
                Me.AutoSize = False
                Me.Size = TelnoToSetSplitterSize()
            End If
            Me.Invalidate()
        End Set
    End Property 'TelnoToUseTelnoToStyle
    ''' <summary>
    ''' Gives the styled thickness only while the flag is TRUE, otherwise the base default.
    ''' </summary>
    Protected Overrides ReadOnly Property DefaultSize() As System.Drawing.Size
        Get
            If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                Return TelnoToSetSplitterSize()
            Else
                Return MyBase.DefaultSize
            End If
        End Get
    End Property 'DefaultSize
    ''' <summary>
    ''' Auto-implemented properties with no logic of their own; they only store what callers assign.
    ''' </summary>
    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA
    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER
#End Region

#Region " Class Sub(s) "
    ''' <summary>
    ''' The argument is ignored, so font style has no effect on this control.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle 'Required by Interface
    End Sub 'TelnoToSetFontStyle
#End Region

#Region " Class Function(s) "
    ''' <summary>
    ''' For example, docked Left with height 200 gives 6 by 200, docked Top with width 300 gives 300
    ''' by 6, and Fill or None returns the current size unchanged.
    ''' </summary>
    Private Function TelnoToSetSplitterSize() As System.Drawing.Size

        Select Case Me.Dock
            Case Windows.Forms.DockStyle.Left, Windows.Forms.DockStyle.Right
                Return New System.Drawing.Size(miSplitterSize, Me.Size.Height)
            Case Windows.Forms.DockStyle.Top, Windows.Forms.DockStyle.Bottom
                Return New System.Drawing.Size(Me.Size.Width, miSplitterSize)
            Case Else
                Return Me.Size
        End Select
    End Function 'TelnoToSetSplitterSize
#End Region

#Region " Class Event(s) "
    Private Sub TelnoToSplitter_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
        Else
        End If
    End Sub
#End Region

End Class
