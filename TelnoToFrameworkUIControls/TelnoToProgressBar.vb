' Extends the Infragistics progress bar with two settings that change its look.
' TelnoToUseTelnoToStyle switches between resource-image styling and the control's defaults, and
' TelnoToTextValueVisible toggles the text drawn on the bar. Each setter stores its field first
' and then goes through PropertyChanged, which recreates the window handle when asked and always
' invalidates. The constructor attaches PropertyChanged to a protected event and raises it once.
' The remaining interface members are plain stored values with no effect on drawing.
Option Explicit On
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinProgressBar
Imports TelnoTo.Framework.UIControl

Public Class TelnoToProgressBar : Inherits UltraProgressBar : Implements iTelnoToControlProperty

#Region " Declarations "

    ''' <summary>
    ''' NONE is the starting value, so TelnoToSetProgressbarStyle leaves the appearance untouched
    ''' until the property is set to TRUE or FALSE.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    ''' <summary>
    ''' Starts at TRUE, but the constructor does not copy it into TextVisible, so the base control's
    ''' own default applies until the setter runs.
    ''' </summary>
    Private meTextValueVisible As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.TRUE


    ''' <summary>
    ''' The only handler is PropertyChanged, attached in the constructor, so raising this does the
    ''' same as calling that method directly.
    ''' </summary>
    Protected Event Event_PropertyChanged(pRecreateHandle As Boolean)

#End Region

#Region " Constructor "

    Sub New()
        MyBase.New()

        AddHandler Me.Event_PropertyChanged, AddressOf PropertyChanged

        ' Passes False, so construction only invalidates and never recreates the handle.
        RaiseEvent Event_PropertyChanged(False)
    End Sub

#End Region

#Region " Inheritable method for this class "

#End Region


#Region " Properties overrided  "

    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            ' The field is stored first because TelnoToSetProgressbarStyle reads it.
            meUseTelnoToStyle = Value
            TelnoToSetProgressbarStyle()
            RaiseEvent Event_PropertyChanged(True)
        End Set
    End Property

    <System.ComponentModel.Category("TelnoTo Design"),
    System.ComponentModel.Browsable(True),
    System.ComponentModel.Description("progressbar value visible true/false")>
    Public Property TelnoToTextValueVisible As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meTextValueVisible
        End Get
        Set(ByVal value As PropertyListBAS.ENUM_TRUEFALSE)
            meTextValueVisible = value
            If meTextValueVisible = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                Me.TextVisible = True
            Else
                Me.TextVisible = False
            End If
            PropertyChanged(True)
        End Set
    End Property

#End Region

#Region " PrivateMethod for this class "

    Private Sub TelnoToSetProgressbarStyle()
        ' Only TRUE and FALSE change anything; NONE falls through both branches and keeps the
        ' current appearance.
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.BackColor = Color.Transparent
            Me.Appearance.BackColor2 = Color.Transparent
            Me.Appearance.ImageBackground = My.Resources.progress_bg

            Me.FillAppearance.BackColor = Color.Transparent
            Me.FillAppearance.BackColor2 = Color.Transparent
            Me.FillAppearance.ImageBackground = My.Resources.progress_bar

            Me.BorderStyle = UIElementBorderStyle.None

            '' untuk style yang dibuat sendiri buang theme office
            Me.UseOsThemes = DefaultableBoolean.False

        ElseIf meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            ''' clear
            Me.Appearance.BackColor = Nothing
            ' Assigning Nothing to a Color gives Color.Empty, and images become unset, so FALSE
            ' undoes what TRUE applied.
            Me.Appearance.BackColor2 = Nothing
            Me.Appearance.ImageBackground = Nothing

            Me.FillAppearance.BackColor = Nothing
            Me.FillAppearance.BackColor2 = Nothing
            Me.FillAppearance.ImageBackground = Nothing

            Me.BorderStyle = UIElementBorderStyle.Default
            Me.UseOsThemes = DefaultableBoolean.Default

        End If

    End Sub

    ''' <summary>
    ''' Recreating the handle rebuilds the native window; Invalidate requests a repaint either way.
    ''' </summary>
    Private Sub PropertyChanged(ByVal pRecreateHandle As Boolean)
        If (pRecreateHandle) Then
            Me.RecreateHandle()
        End If
        Me.Invalidate()
    End Sub

#End Region

#Region " iTelnoToControlProperty "

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA
    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

    End Sub

#End Region

End Class ' must inherit from UltraProgressBar
