' Extends a panel with preset layouts chosen by a panel type, plus an optional title label.
' Assigning TelnoToPanelType runs TelnoToSetPanelType. For TITLE it rebuilds a gradient label
' docked in ClientArea; for TOP or BOTTOM it discards the label and fixes the height. The title
' text and visibility properties reach the label only while it exists. TelnoToUseTelnoToStyle
' writes the same border and background values, so whichever setter runs last decides them.
Imports Infragistics.Win.Misc
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel

Public Class TelnoToPanel
    Inherits UltraPanel

    Implements iTelnoToControlProperty


    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private mePanelType As PropertyListBAS.ENUM_PANEL = PropertyListBAS.ENUM_PANEL.NONE

    ''' <summary>
    ''' The text is kept apart from the label so it survives label removal. Each label that
    ''' TelnoToSetPanelType builds copies it, even when the text was set before the type.
    ''' </summary>
    Private msTitleText As String = ""
    ''' <summary>
    ''' Holds a label only while the panel type is TITLE. The title properties check for Nothing
    ''' before they touch it.
    ''' </summary>
    Private moTitleLabel As UltraLabel


#Region "Property Set"

    <Category("TelnoTo Design")> _
    <Browsable(True)> _
    <Description("TelnoTo Panel에 Style 설정")> _
    Public Property TelnoToPanelType As PropertyListBAS.ENUM_PANEL
        Get
            Return mePanelType
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_PANEL)
            mePanelType = Value
            TelnoToSetPanelType()

            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            TelnoToSetTelnoToStyle()

            Me.Invalidate()
        End Set
    End Property

    <Browsable(True)> _
    <Category("TelnoTo Design")> _
    <Description("TelnoToUseTitle 사용 시 Title Text 값")> _
    Public Property TelnoToPanelTitle As String
        Get
            Return msTitleText
        End Get
        Set(ByVal value As String)
            msTitleText = value

            If moTitleLabel IsNot Nothing Then
                moTitleLabel.Text = msTitleText
            End If

            Me.Invalidate()
        End Set
    End Property

    <Browsable(False)> _
    <Category("TelnoTo Design")> _
    <Description("TelnoToUseTitle 사용 시 Title Visible 여부")> _
    Public Property TelnoToPanelTitleVisible As Boolean
        Get
            ' Without a label the getter reports False and the setter drops the value, so a
            ' visibility set before the type becomes TITLE is lost. A newly built label starts
            ' visible.
            If moTitleLabel IsNot Nothing Then
                Return moTitleLabel.Visible
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If moTitleLabel IsNot Nothing Then
                moTitleLabel.Visible = value
            End If

            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER


#End Region

    Private Sub TelnoToSetPanelType()

        ' Each time TITLE is set, the old label is removed and a new one is built and added to
        ' ClientArea. It is docked to the top, 25 pixels high and as wide as the panel.
        If mePanelType = PropertyListBAS.ENUM_PANEL.TITLE Then
            ' Removing the previous label first keeps repeated TITLE assignments from stacking
            ' labels in ClientArea.
            Me.ClientArea.Controls.Remove(moTitleLabel)
            moTitleLabel = New UltraLabel
            moTitleLabel.Text = msTitleText


            moTitleLabel.Dock = DockStyle.Top
            moTitleLabel.Location = New System.Drawing.Point(0, 0)
            moTitleLabel.Name = "ifgLabelTitle"
            moTitleLabel.Size = New System.Drawing.Size(Me.Size.Width, 25)
            moTitleLabel.TabIndex = 0

            moTitleLabel.Appearance.BackColor = Color.AliceBlue
            moTitleLabel.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            moTitleLabel.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

            moTitleLabel.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted

            ' These colours replace the AliceBlue set above. With the vertical gradient they shade
            ' the label from the first colour at the top to the second at the bottom.
            moTitleLabel.Appearance.BackColor = Color.FromArgb(93, 126, 145)
            moTitleLabel.Appearance.BackColor2 = Color.FromArgb(137, 157, 168)
            moTitleLabel.Appearance.BorderColor = Color.White
            moTitleLabel.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

            moTitleLabel.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            moTitleLabel.Appearance.ForeColor = Color.FromArgb(251, 255, 255)

            Me.Appearance.BackColor = Color.White
            Me.Appearance.BorderColor = Color.FromArgb(230, 230, 230)
            Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted

            Me.ClientArea.Controls.Add(moTitleLabel)

        ElseIf mePanelType = PropertyListBAS.ENUM_PANEL.TOP Then
            ' TOP keeps the current width and forces the height to 40, so a 300 by 120 panel
            ' becomes 300 by 40. Clearing the field lets the title properties see that there is no
            ' label.
            Me.ClientArea.Controls.Remove(moTitleLabel)
            moTitleLabel = Nothing
            Me.Size = New System.Drawing.Size(Me.Size.Width, 40)

        ElseIf mePanelType = PropertyListBAS.ENUM_PANEL.BOTTOM Then
            ' BOTTOM works the same way with a height of 34 and adds a light grey background. Any
            ' other type, such as NONE, changes nothing, including an existing label.
            Me.ClientArea.Controls.Remove(moTitleLabel)
            moTitleLabel = Nothing
            Me.Size = New System.Drawing.Size(Me.Size.Width, 34)

            Me.Appearance.BackColor = Color.FromArgb(230, 230, 230)

        End If


    End Sub

    Private Sub TelnoToSetTelnoToStyle()

        ' TRUE applies the same white background and grey dotted border as the TITLE layout. FALSE
        ' only removes the border and keeps the colours, and NONE does nothing.
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.BackColor = Color.White

            Me.Appearance.BorderColor = Color.FromArgb(230, 230, 230)
            Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted

        ElseIf meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        End If
    End Sub

    ''' <summary>
    ''' The body is empty, so TelnoToUseFontStyle, a plain auto-property here, has no effect on the
    ''' panel.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub
End Class
