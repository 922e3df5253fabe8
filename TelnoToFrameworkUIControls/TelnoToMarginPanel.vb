Imports System.ComponentModel

Public Class TelnoToMarginPanel
    Inherits Panel
    Implements iTelnoToControlProperty

#Region "Margin 속성 설정"
    ''' <summary>
    ''' Starts at 5 on every side from the constructor, but the panel's Padding only takes this
    ''' value once TelnoToPanelMargin is assigned.
    ''' </summary>
    Dim moPadding As Padding
    Private Const CST_MARGIN As Integer = 5
    <Browsable(True), Description("Panel에 Padding 설정"), Category("TelnoTo Design")>
    Public Property TelnoToPanelMargin() As Padding
        Get
            Return moPadding
        End Get
        Set(ByVal Value As Padding)
            ' Keeps the stored value and Padding in step. Setting Padding directly is not seen by
            ' the getter.
            moPadding = Value
            Me.Padding = moPadding
            Me.Invalidate()
        End Set
    End Property
#End Region

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE


    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE


    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE


    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA


    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL


    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

    Public Sub New()
        Me.moPadding.Left = CST_MARGIN
        Me.moPadding.Top = CST_MARGIN
        Me.moPadding.Right = CST_MARGIN
        Me.moPadding.Bottom = CST_MARGIN


    End Sub

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) _
   Implements iTelnoToControlProperty.TelnoToSetFontStyle
        '//2021.02 Grid의 폰트는 넓은 화면에서의 해상도와는 달리
        '//    쓸모없는 여백이 넓어보이기 때문에 개발 적용하지 않도록 한다.

    End Sub
End Class
