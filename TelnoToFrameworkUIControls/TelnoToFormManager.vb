' Extends the Infragistics form manager to style the host form's caption, close the form on Escape
' and show an effect when the form loads. Setting TelnoToUseTelnoToStyle captures the host form
' into moMainForm and restyles the caption area. OnEndInit then uses that captured form to turn on
' key preview and attach the Load and KeyDown handlers. For this reason the style property must be
' set before initialization ends. The Escape and effect options are read only when those handlers
' are attached or run, not when the options are set.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinForm
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Design
Imports TelnoTo.UI.Common


''' <summary> 폼 매니져 </summary>
Public Class TelnoToFormManager
    Inherits UltraFormManager
    Implements iTelnoToControlProperty

#Region "Declarations"
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE 'TelnoTo Style 사용 여부
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE 'TelnoTo Font Style 사용 여부
    ''' <summary>
    ''' This is assigned only in the TelnoToUseTelnoToStyle setter; OnEndInit, EVENT_KEYDOWN and
    ''' EVENT_LOADFORM all read it.
    ''' </summary>
    Private moMainForm As Form          '폼 매니저를 사용하는 Form
    ''' <summary>
    ''' DEFAULT shows the effect only when the form is shown modally; see EVENT_LOADFORM.
    ''' </summary>
    Private meUseEffect As PropertyListBAS.ENUM_USEEFFECT = PropertyListBAS.ENUM_USEEFFECT.FALSE     '폼 로드 시에 페이드 인 효과 사용 여부
    Private moUseESCCloseForm As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.TRUE       'Form을 ESC Key로 닫을 수 있는 지 여부

    Public Event EVENT_FORMMANAGER_CLOSE_CLICK()
#End Region
#Region "Properties"

    ''' <summary>
    ''' This is only stored; TelnoToSetFontStyle does nothing here.
    ''' </summary>
    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE

    <System.ComponentModel.Browsable(True), _
    System.ComponentModel.Category("TelnoTo Design"), _
    System.ComponentModel.Description("ESC Key로 Form을 닫을 지 여부")> _
    Public Property TelnoToUseESCCloseForm() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return Me.moUseESCCloseForm
        End Get
        Set(ByVal value As PropertyListBAS.ENUM_TRUEFALSE)
            ' This is only stored; OnEndInit reads it once, so a change made after initialization
            ' does not add or remove the Escape handler.
            Me.moUseESCCloseForm = value
        End Set
    End Property

    ''' <summary> TelnoTo Style 사용 여부</summary>
    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value

            ' The host form is captured each time the style is set, because the handlers in
            ' OnEndInit depend on it.
            moMainForm = Me.Form

            Me.TelnoToSetFormDesign()

        End Set
    End Property

    ''' <summary> TelnoTo SubForm 뒤에 Effect 효과 사용 여부 </summary>
    <System.ComponentModel.Browsable(True), _
    System.ComponentModel.Category("TelnoTo Design"), _
    System.ComponentModel.Description("TelnoTo SubForm 뒤에 Effect 효과 사용 여부 설정")> _
    Public Property TelnoToUseEffectForm() As PropertyListBAS.ENUM_USEEFFECT
        Get
            Return meUseEffect
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_USEEFFECT)
            ' This is evaluated at the form's Load event, so it can still change until the form
            ' loads.
            meUseEffect = Value
        End Set
    End Property


    'TelnoTo Input 데이터 보호 여부
    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

    'TelnoTo Input 데이터 제한 Type
    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

    'TelnoTo Bind 상세 Code 정보
    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

    'TelnoTo Bind Code 정보
    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

#End Region

    ''' <summary>
    ''' The defaults are no style, no font style, effect off and Escape closing the form, the same
    ''' values as the field initializers.
    ''' </summary>
    Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
        meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.NONE
        meUseFontStyle = PropertyListBAS.ENUM_TRUEFALSE.NONE
        meUseEffect = PropertyListBAS.ENUM_USEEFFECT.FALSE
        moUseESCCloseForm = PropertyListBAS.ENUM_TRUEFALSE.TRUE
    End Sub

    Protected Overrides Sub OnEndInit()

        ' At design time no runtime handlers are attached to the form being designed.
        If Me.DesignMode Then
            Exit Sub
        End If

        ' Key preview makes the form receive KeyDown before its focused child control, so Escape
        ' works wherever focus is.
        moMainForm.KeyPreview = True
        ' The Load handler that shows the effect is attached whether or not Escape closes.
        AddHandler moMainForm.Load, AddressOf EVENT_LOADFORM
        If moUseESCCloseForm = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            AddHandler moMainForm.KeyDown, AddressOf EVENT_KEYDOWN
        Else
            ' Removing a handler that was never attached has no effect, so this branch is harmless
            ' when Escape closing is off.
            RemoveHandler moMainForm.KeyDown, AddressOf EVENT_KEYDOWN
        End If

        MyBase.OnEndInit()

    End Sub

    ''' <summary> Form Style을 수정합니다. </summary>
    Private Sub TelnoToSetFormDesign()
        ' Only TRUE and FALSE change the caption; NONE leaves it as the designer set it.
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then

            Me.FormStyleSettings.CaptionAreaActiveAppearance.BackColor = Color.FromArgb(240, 240, 240)
            Me.FormStyleSettings.CaptionAreaActiveAppearance.BackColor2 = Color.FromArgb(240, 240, 240)
            Me.FormStyleSettings.CaptionAreaActiveAppearance.ForeColor = Color.FromArgb(5, 74, 101)
            Me.FormStyleSettings.CaptionAreaActiveAppearance.BorderColor = Color.FromArgb(230, 230, 230)
            Me.FormStyleSettings.CaptionAreaActiveAppearance.BorderColor2 = Color.FromArgb(230, 230, 230)
            Me.FormStyleSettings.CaptionAreaActiveAppearance.FontData.Bold = DefaultableBoolean.True
            Me.FormStyleSettings.CaptionAreaActiveAppearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            ' The caption font size is 10 points in both branches.
            Me.FormStyleSettings.CaptionAreaActiveAppearance.FontData.SizeInPoints = 10
            Me.FormStyleSettings.Style = UltraFormStyle.Office2010
            ' The caption button images come from the project's resources.
            Me.FormStyleSettings.CaptionButtonsAppearances.CloseButtonAppearances.Appearance.Image = My.Resources.CLOSE
            Me.FormStyleSettings.CaptionButtonsAppearances.MaximizeButtonAppearances.Appearance.Image = My.Resources.MAX
            Me.FormStyleSettings.CaptionButtonsAppearances.MinimizeButtonAppearances.Appearance.Image = My.Resources.MIN
            Me.FormStyleSettings.CaptionButtonsAppearances.RestoreButtonAppearances.Appearance.Image = My.Resources.Restore

        ElseIf meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then

            ' Color.Empty leaves each caption color unset rather than black.
            Me.FormStyleSettings.CaptionAreaActiveAppearance.BackColor = Color.Empty
            Me.FormStyleSettings.CaptionAreaActiveAppearance.BackColor2 = Color.Empty
            Me.FormStyleSettings.CaptionAreaActiveAppearance.ForeColor = Color.Empty
            Me.FormStyleSettings.CaptionAreaActiveAppearance.BorderColor = Color.Empty
            Me.FormStyleSettings.CaptionAreaActiveAppearance.BorderColor2 = Color.Empty
            ' The FALSE branch resets colors, bold, style and images but does not reset the font
            ' name set in the TRUE branch.
            Me.FormStyleSettings.CaptionAreaActiveAppearance.FontData.Bold = DefaultableBoolean.Default
            Me.FormStyleSettings.CaptionAreaActiveAppearance.FontData.SizeInPoints = 10
            Me.FormStyleSettings.Style = UltraFormStyle.Default
            Me.FormStyleSettings.CaptionButtonsAppearances.CloseButtonAppearances.Appearance.Image = Nothing
            Me.FormStyleSettings.CaptionButtonsAppearances.MaximizeButtonAppearances.Appearance.Image = Nothing
            Me.FormStyleSettings.CaptionButtonsAppearances.MinimizeButtonAppearances.Appearance.Image = Nothing
            Me.FormStyleSettings.CaptionButtonsAppearances.RestoreButtonAppearances.Appearance.Image = Nothing

        End If
    End Sub

    ''' <summary>ESC 키가 눌려지면 폼을 종료한다.</summary>
    Private Sub EVENT_KEYDOWN(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Only Escape closes the form; every other key passes on unchanged.
        If e.KeyCode = Keys.Escape Then
            moMainForm.Close()
        End If
    End Sub

    ''' <summary> Form의 Load 시 Effect 적용 </summary>
    Private Sub EVENT_LOADFORM(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim bUseEffect As Boolean = False

        ' For example, with DEFAULT a form opened by ShowDialog has Modal True and gets the
        ' effect, while one opened by Show does not; FALSE or any other value never shows it.
        If meUseEffect = PropertyListBAS.ENUM_USEEFFECT.TRUE Then
            bUseEffect = True
        ElseIf meUseEffect = PropertyListBAS.ENUM_USEEFFECT.DEFAULT Then
            If moMainForm.Modal = True Then
                bUseEffect = True
            Else
                bUseEffect = False
            End If
        Else
            bUseEffect = False
        End If

        If bUseEffect = True Then
            ' A new effect object is created for Me.Form on every Load of the host form.
            Dim oEffectForm As New EffectFormCLS(Me.Form)
            oEffectForm.LORRALINShowEffectForm()
        End If

    End Sub

    ''' <summary>
    ''' Left empty, so TelnoToUseFontStyle has no visible effect on the form manager.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
    End Sub

End Class
