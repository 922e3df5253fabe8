' Extends the Infragistics date-time editor with designer switches for a date format and an
' empty-value placeholder. Setting the format picks an input mask, a display format and a width,
' then reapplies the null setting so the placeholder matches that format. Setting the null switch
' rebuilds the placeholder for the current format, so either assignment order ends with a matching
' pair. Both helpers act only in design mode, so at run time the setters just store values. The
' ValueChanged handler always keeps the text grey for an empty nullable value and black otherwise.
Imports System.ComponentModel

Public Class TelnoToDateTimeEditor
    Inherits Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Implements iTelnoToControlProperty

    Private meUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meDateTimeType As PropertyListBAS.ENUM_DATETYPE = PropertyListBAS.ENUM_DATETYPE.NONE
    Private meUseNullType As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE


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

    <System.ComponentModel.Category("TelnoTo Design")>
    <System.ComponentModel.Browsable(True)>
    <Description("DateTime Format 설정")>
    Public Property TelnoToDateFormatType As PropertyListBAS.ENUM_DATETYPE
        Get
            Return meDateTimeType
        End Get
        Set(value As PropertyListBAS.ENUM_DATETYPE)
            meDateTimeType = value

            ' NONE only records the value, and the mask, format and width set by an earlier choice
            ' stay in place.
            If Not (meDateTimeType = PropertyListBAS.ENUM_DATETYPE.NONE) Then
                TelnoToSetDateType()
            End If

            Me.Invalidate()

        End Set
    End Property

    <Category("TelnoTo Design")>
    <Description("DateTime 현재 시간 설정")>
    <Browsable(True)>
    Public Property TelnoToUseNullType As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseNullType
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseNullType = value
            TelnoToSetNullType(meUseNullType)
            Me.Invalidate()
        End Set
    End Property

    Public Property TelnoToUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA
    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL
    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle

        ' Only TRUE changes the font; FALSE and NONE leave the current font as it is.
        If peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.Appearance.FontData.Name = PropertyListBAS.TELNOTO_FONTNAME
            Me.Appearance.FontData.SizeInPoints = PropertyListBAS.TELNOTO_FONTSIZE
        ElseIf peFontStyle = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then

        End If

    End Sub

    Private Sub TelnoToSetDateType()
        ' All changes happen only while DesignMode is true, and at run time this method leaves the
        ' control unchanged.
        If (Me.DesignMode) Then
            Dim lstrMaskInput As String = Nothing
            Dim liWidth1 As Integer = 80
            Dim liWidth2 As Integer = 100
            Dim liWidth3 As Integer = 135
            Dim liWidth4 As Integer = 150
            Dim liWidth5 As Integer = 170

            ' Each format sets a mask and a fixed width while keeping the current height. For
            ' example, DATE gives the mask {LOC}yyyy/mm/dd and a width of 100, then the null text
            ' ____-__-__ if the null switch is on.
            Select Case meDateTimeType
                Case Is = PropertyListBAS.ENUM_DATETYPE.MONTH
                    lstrMaskInput = "{LOC}yyyy/mm"
                    Me.FormatString = Nothing
                    Me.Size = New Size(liWidth1, Me.Size.Height)
                Case Is = PropertyListBAS.ENUM_DATETYPE.DATE
                    lstrMaskInput = "{LOC}yyyy/mm/dd"
                    Me.FormatString = Nothing
                    Me.Size = New Size(liWidth2, Me.Size.Height)
                Case Is = PropertyListBAS.ENUM_DATETYPE.DATETIME
                    lstrMaskInput = "{LOC}yyyy/mm/dd hh:mm"
                    Me.FormatString = Nothing
                    Me.Size = New Size(liWidth3, Me.Size.Height)
                Case Is = PropertyListBAS.ENUM_DATETYPE.DATETIMESEC
                    lstrMaskInput = "{LOC}yyyy/mm/dd hh:mm:ss"
                    Me.FormatString = Nothing
                    Me.Size = New Size(liWidth4, Me.Size.Height)
                ' This is the only case that sets a display FormatString, which adds the weekday
                ' name; the other cases clear it to Nothing.
                Case Is = PropertyListBAS.ENUM_DATETYPE.DATEWEEKDAY
                    lstrMaskInput = "yyyy년mm월dd일"
                    Me.FormatString = "yyyy년 MM월 dd일 dddd"
                    Me.Size = New Size(liWidth5, Me.Size.Height)
            End Select

            Me.MaskInput = lstrMaskInput
            ' Reapplied after the mask so the placeholder text is chosen for the format just set.
            TelnoToSetNullType(meUseNullType)

        End If
    End Sub

    Private Sub TelnoToSetNullType(peUseNullType As PropertyListBAS.ENUM_TRUEFALSE)

        If (Me.DesignMode) Then
            Dim lstrNullText As String = ""

            ' TRUE makes the editor nullable and shows it empty in silver, with a placeholder
            ' shaped like the mask. FALSE makes it non-nullable in black, and NONE changes
            ' nothing.
            If peUseNullType = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                Me.Nullable = True
                Me.Appearance.ForeColor = Color.Silver
                ' DATEWEEKDAY has no case, so its placeholder stays an empty string.
                Select Case meDateTimeType
                    Case Is = PropertyListBAS.ENUM_DATETYPE.MONTH
                        lstrNullText = "____-__"
                    Case Is = PropertyListBAS.ENUM_DATETYPE.DATE
                        lstrNullText = "____-__-__"
                    Case Is = PropertyListBAS.ENUM_DATETYPE.DATETIME
                        lstrNullText = "____-__-__ __:__"
                    Case Is = PropertyListBAS.ENUM_DATETYPE.DATETIMESEC
                        lstrNullText = "____-__-__ __:__:__"
                End Select

                Me.NullText = lstrNullText
                ' Clearing the value lets the placeholder show at once.
                Me.Value = Nothing

            ElseIf peUseNullType = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
                Me.Nullable = False
                Me.Appearance.ForeColor = Color.Black

            End If
        End If

    End Sub


    ''' <summary>
    ''' Runs in every mode and keeps the text colour in step with emptiness after each value change,
    ''' which the design-time-only helpers cannot do at run time.
    ''' </summary>
    Private Sub TelnoToDateTimeEditor_ValueChanged(sender As Object, e As EventArgs) Handles Me.ValueChanged

        If Me.meUseNullType = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            If (Me.Value = Nothing) Then
                Me.Appearance.ForeColor = Color.Silver
            Else
                Me.Appearance.ForeColor = Color.Black
            End If
        Else
            Me.Appearance.ForeColor = Color.Black
        End If

    End Sub

End Class
