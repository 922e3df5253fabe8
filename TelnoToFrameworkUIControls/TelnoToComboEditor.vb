' Wraps the Infragistics combo editor so that enum switches set in the designer drive its
' behaviour. The drop-down-list switch maps onto DropDownStyle. The font switch goes through
' TelnoToSetFontStyle, the iTelnoToControlProperty member, to apply the shared font name and size
' from PropertyListBAS. The master and detail binding values are only stored here and trigger a
' repaint, and nothing in this class reads them. Each setter ends with Invalidate so the control
' redraws after a change.
Imports System.ComponentModel

Public Class TelnoToComboEditor
    Inherits Infragistics.Win.UltraWinEditors.UltraComboEditor
    Implements iTelnoToControlProperty

    ''' <summary>
    ''' Defaults to TRUE, but DropDownStyle is only changed when the setter runs, so the base
    ''' control's own style holds until the property is assigned.
    ''' </summary>
    Private meDropDownList As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.TRUE
    Private meBindMasterData As PropertyListBAS.ENUM_BINDMASTER = PropertyListBAS.ENUM_BINDMASTER.NONE
    Private meBindDTLData As PropertyListBAS.ENUM_BINDDETAIL = PropertyListBAS.ENUM_BINDDETAIL.NONE
    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseFontStyle
        End Get
        Set(Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseFontStyle = Value
            TelnoToSetFontStyle(meUseFontStyle)
            Me.Invalidate()
        End Set
    End Property

    <Category("TelnoTo Design")>
    <Browsable(True)>
    <Description("DropDownList 사용여부")>
    Public Property TelnoToUseDropDownList As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meDropDownList
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meDropDownList = value

            ' Any value other than TRUE, including NONE, gives the editable DropDown style.
            If (value = PropertyListBAS.ENUM_TRUEFALSE.TRUE) Then
                Me.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
            Else
                Me.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
            End If
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER
        Get
            Return meBindMasterData
        End Get
        Set(Value As PropertyListBAS.ENUM_BINDMASTER)
            meBindMasterData = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
        Get
            Return meBindDTLData
        End Get
        Set(Value As PropertyListBAS.ENUM_BINDDETAIL)
            meBindDTLData = Value
            Me.Invalidate()
        End Set
    End Property


    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

        ' FALSE clears the font name and assigns Nothing to the size, which converts to the
        ' property type's default value. NONE matches neither branch and leaves the current font
        ' alone.
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
        ElseIf peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
            Me.Appearance.FontData.Name = Nothing
            Me.Appearance.FontData.SizeInPoints = Nothing
        End If

    End Sub

End Class
