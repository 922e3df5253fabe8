' Extends the Infragistics dock manager with three designer-visible properties that switch a fixed
' house style, the dock-area layout and pane captions. Each setter stores its value in a private
' field and then writes directly to the base manager's default pane, group, splitter and animation
' settings, so the effect is immediate and the last assignment wins. The remaining interface
' members are plain auto-properties that only hold their values.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

<System.Serializable()> _
Public Class TelnoToDockManager
    Inherits Infragistics.Win.UltraWinDock.UltraDockManager
    Implements iTelnoToControlProperty


#Region "Create TelnoTo Properties"
    ''' <summary>
    ''' Each assignment reapplies the house style at once. The default NONE matches neither
    ''' branch of TelnoToSetDockingStyle, so nothing is applied until TRUE or FALSE is set.
    ''' </summary>
    <Browsable(True), Category("TelnoTo Design"), Description("TelnoTo Style 적용 여부 설정")> _
      Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = value
            TelnoToSetDockingStyle()
        End Set
    End Property

    ''' <summary>
    ''' Only two layout values are ever applied: 0 passes through unchanged and any other value is
    ''' applied as 1, while the getter still returns what was stored. Example: assigning the value 3
    ''' stores 3, reads back as 3, and sets LayoutStyle to 1.
    ''' </summary>
    <Browsable(True), Category("TelnoTo Design"), Description("TelnoTo Docking LayoutStyle 설정")> _
    Public Property TelnoToDockLayoutStyle As Infragistics.Win.UltraWinDock.DockAreaLayoutStyle
        Get
            Return meLayoutStyle
        End Get
        Set(value As Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
            meLayoutStyle = value
            If meLayoutStyle = 0 Then
                Me.LayoutStyle = CType(0, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
            Else
                Me.LayoutStyle = CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigning NONE stores it but leaves the pane caption setting unchanged, because
    ''' TelnoToShowDockingCaption reacts only to TRUE and FALSE.
    ''' </summary>
    <Browsable(True), Category("TelnoTo Design"), Description("Docking caption 보기 여부 설정")> _
    Public Property TelnoToShowCaption As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meShowCaption
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meShowCaption = value
            TelnoToShowDockingCaption(meShowCaption)
        End Set
    End Property
#End Region

#Region "constructor"
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    ''' <summary>
    ''' Deserialization constructor that hands the stored state to the base manager; the private
    ''' TelnoTo fields are not read from info here, so they start at their declared defaults.
    ''' </summary>
    Public Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
#End Region

#Region "Variable Declare"
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    ''' <summary>
    ''' Defaults to TRUE, yet the pane caption setting is only written when TelnoToShowCaption is
    ''' assigned, so a new manager keeps the base caption setting until then.
    ''' </summary>
    Private meShowCaption As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.TRUE
    Private meLayoutStyle As Infragistics.Win.UltraWinDock.DockAreaLayoutStyle = CType(0, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
#End Region

#Region "Method"
    Private Sub TelnoToSetDockingStyle()
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            ' The creation filter is installed only on the TRUE path, and each TRUE assignment
            ' replaces it with a new instance.
            Me.CreationFilter = New CreatingUIElementCLS(mLControls.ENUM_CONTROL.DOCKINGMGR)
            Me.DefaultPaneSettings.PaddingBottom = 1
            Me.DefaultPaneSettings.PaddingTop = 1
            Me.DefaultPaneSettings.PaddingLeft = 1
            Me.DefaultPaneSettings.PaddingRight = 1
            Me.DefaultGroupSettings.TabLocation = CType(1, Infragistics.Win.UltraWinDock.Location)
            Me.DefaultGroupSettings.TabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
            Me.DefaultPaneSettings.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.SplitterBarWidth = 1
            Me.SplitterBarAppearance.BackColor = Color.White
            Me.UnpinnedTabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
            Me.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.Default
            Me.ImageSizeCaption = New Size(25, 25)
            Me.DefaultPaneSettings.Appearance.BackColor = Color.White
            Me.DefaultPaneSettings.ActiveCaptionAppearance.BorderColor = Color.White
            Me.DefaultPaneSettings.CaptionAppearance.BorderColor = Color.White
            Me.DefaultPaneSettings.HorizontalCaptionGrabHandleAppearance.BorderColor = Color.White
            Me.DefaultPaneSettings.VerticalCaptionGrabHandleAppearance.BorderColor = Color.White
            Me.DefaultPaneSettings.BorderStyleCaption = CType(10, Infragistics.Win.UIElementBorderStyle)
            Me.AutoHideDelay = 1
            Me.AnimationSpeed = CType(7, Infragistics.Win.UltraWinDock.AnimationSpeed)
        ElseIf meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            ' The FALSE path restores padding, tab location and style, pane font, splitter colour,
            ' caption image size and pane back colour. It leaves the creation filter, caption
            ' border colours, caption border style, auto-hide delay and animation speed exactly as
            ' TRUE wrote them.
            Me.DefaultPaneSettings.PaddingBottom = 0
            Me.DefaultPaneSettings.PaddingTop = 0
            Me.DefaultPaneSettings.PaddingLeft = 0
            Me.DefaultPaneSettings.PaddingRight = 0
            Me.DefaultGroupSettings.TabLocation = Infragistics.Win.UltraWinDock.Location.Default
            Me.DefaultGroupSettings.TabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Default
            Me.DefaultPaneSettings.Appearance.FontData.Name = Nothing
            Me.SplitterBarWidth = 1
            Me.SplitterBarAppearance.BackColor = Color.Empty
            Me.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Default
            Me.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.Default
            Me.ImageSizeCaption = Nothing
            Me.DefaultPaneSettings.Appearance.BackColor = Color.Empty
        End If
    End Sub
    Private Sub TelnoToShowDockingCaption(ByVal peShowCaption As PropertyListBAS.ENUM_TRUEFALSE)
        If peShowCaption = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            ' TRUE maps to Default rather than True, so captions then follow the base manager's
            ' own setting; FALSE hides them explicitly.
            Me.DefaultPaneSettings.ShowCaption = Infragistics.Win.DefaultableBoolean.Default
        ElseIf peShowCaption = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            Me.DefaultPaneSettings.ShowCaption = Infragistics.Win.DefaultableBoolean.False
        End If
    End Sub

#End Region

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA
    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER
End Class
