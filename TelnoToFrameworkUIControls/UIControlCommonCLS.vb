Option Strict On

Namespace Global.TelnoTo.UI.Common

    ''' <summary>
    ''' The house colour palette shared by the TelnoTo controls: the Save and Remove button sets
    ''' and the BackColor / BackColor2 pair of each status colour. One instance serves them all.
    ''' </summary>
    Public Class UIControlCommonCLS

        ''' <summary>
        ''' Holds the one palette object. It stays Nothing until the first call to
        ''' TelnoToGetInstance and is never replaced after that.
        ''' </summary>
        Private Shared moInstance As UIControlCommonCLS

        ''' <summary>
        ''' The palette is the same at design time and at run time.
        ''' </summary>
        Public Shared Function TelnoToGetInstance(ByVal pbDesignMode As Boolean) As UIControlCommonCLS
            ' The object is created on the first call only, and the pbDesignMode flag is not
            ' consulted. Every caller gets the same object, so a colour one caller changes is seen
            ' by all the others.
            If moInstance Is Nothing Then
                ' The constructor is private, so this line is the only place a palette is created.
                moInstance = New UIControlCommonCLS()
            End If
            Return moInstance
        End Function

        ''' <summary>
        ''' Both sets are filled here, so a caller can read them before it calls either setter.
        ''' </summary>
        Private Sub New()
            ' The two setters assign separate groups of properties, so their order here does not
            ' matter. Calling either one again later restores that group's values and overwrites
            ' any caller changes on the shared object.
            TelnoToSetButtonColor()
            TelnoToSetCommonColor()
        End Sub

#Region " Button colours "
        ''' <summary>
        ''' Until a setter runs, a Color property holds Color.Empty. The constructor fills every
        ''' property here, so a caller never reads Color.Empty from a fresh instance.
        ''' </summary>
        Public Property TelnoToSaveButtonBackColor As Color
        Public Property TelnoToSaveButtonBackColor2 As Color
        Public Property TelnoToSaveButtonBorderColor As Color
        Public Property TelnoToSaveButtonForeColor As Color
        Public Property TelnoToSaveButtonPressedBackColor As Color
        Public Property TelnoToSaveButtonPressedBackColor2 As Color
        Public Property TelnoToSaveButtonHotTrackBackColor As Color
        Public Property TelnoToSaveButtonHotTrackBackColor2 As Color

        Public Property TelnoToRemoveButtonBackColor As Color
        Public Property TelnoToRemoveButtonBackColor2 As Color
        Public Property TelnoToRemoveButtonBorderColor As Color
        Public Property TelnoToRemoveButtonForeColor As Color
        Public Property TelnoToRemoveButtonPressedBackColor As Color
        Public Property TelnoToRemoveButtonPressedBackColor2 As Color
        Public Property TelnoToRemoveButtonHotTrackBackColor As Color
        Public Property TelnoToRemoveButtonHotTrackBackColor2 As Color

        ''' <summary>
        ''' Save is blue and Remove is red; each is a vertical gradient, darker when pressed and
        ''' lighter while hovered.
        ''' </summary>
        Public Sub TelnoToSetButtonColor()
            ' The three-argument FromArgb makes an opaque colour (alpha 255). Each state moves the
            ' gradient one step. Normal runs 66,139,202 to 40,96,170. Pressed starts at the normal
            ' bottom 40,96,170 and ends at 25,70,130. Hover ends at the normal top 66,139,202.
            ' Changing one stop can therefore break the match between neighbouring states.
            TelnoToSaveButtonBackColor = Color.FromArgb(66, 139, 202)
            TelnoToSaveButtonBackColor2 = Color.FromArgb(40, 96, 170)
            ' The border 31,78,140 is darker than both normal stops, so the edge still shows
            ' against the gradient's bottom.
            TelnoToSaveButtonBorderColor = Color.FromArgb(31, 78, 140)
            ' White text is kept for every state, because all three gradients stay in the
            ' mid-to-dark blue range.
            TelnoToSaveButtonForeColor = Color.White
            TelnoToSaveButtonPressedBackColor = Color.FromArgb(40, 96, 170)
            TelnoToSaveButtonPressedBackColor2 = Color.FromArgb(25, 70, 130)
            TelnoToSaveButtonHotTrackBackColor = Color.FromArgb(100, 165, 225)
            TelnoToSaveButtonHotTrackBackColor2 = Color.FromArgb(66, 139, 202)

            ' Remove follows the same stepping as Save. Its pressed bottom 150,35,32 equals its
            ' border colour, so the edge blends into the lower part of a pressed button.
            TelnoToRemoveButtonBackColor = Color.FromArgb(217, 83, 79)
            TelnoToRemoveButtonBackColor2 = Color.FromArgb(185, 50, 46)
            TelnoToRemoveButtonBorderColor = Color.FromArgb(150, 35, 32)
            TelnoToRemoveButtonForeColor = Color.White
            TelnoToRemoveButtonPressedBackColor = Color.FromArgb(185, 50, 46)
            TelnoToRemoveButtonPressedBackColor2 = Color.FromArgb(150, 35, 32)
            TelnoToRemoveButtonHotTrackBackColor = Color.FromArgb(235, 120, 116)
            ' The hover bottom repeats the normal top 217,83,79, the same way Save does at 63.
            TelnoToRemoveButtonHotTrackBackColor2 = Color.FromArgb(217, 83, 79)
        End Sub
#End Region

#Region " Status colours "
        ''' <summary>
        ''' Each status is a pair: the first property is the top stop and the one ending in 2 is the
        ''' bottom stop.
        ''' </summary>
        Public Property TelnoToOutPatientBackColor As Color
        Public Property TelnoToOutPatientBackColor2 As Color
        Public Property TelnoToInPatientBackColor As Color
        Public Property TelnoToInPatientBackColor2 As Color
        Public Property TelnoToDeregisterBackColor As Color
        Public Property TelnoToDeregisterBackColor2 As Color
        Public Property TelnoToReservationBackColor As Color
        Public Property TelnoToReservationBackColor2 As Color
        Public Property TelnoToSecondInsuranceBackColor As Color
        Public Property TelnoToSecondInsuranceBackColor2 As Color
        Public Property TelnoToThirdInsuranceBackColor As Color
        Public Property TelnoToThirdInsuranceBackColor2 As Color
        Public Property TelnoToDischargeOrderBackColor As Color
        Public Property TelnoToDischargeOrderBackColor2 As Color
        Public Property TelnoToDischargeSIMSAOrderBackColor As Color
        Public Property TelnoToDischargeSIMSAOrderBackColor2 As Color
        Public Property TelnoToDischargeSIMSACompleteBackColor As Color
        Public Property TelnoToDischargeSIMSACompleteBackColor2 As Color
        Public Property TelnoToDischargeBackColor As Color
        Public Property TelnoToDischargeBackColor2 As Color
        Public Property TelnoToFakeDischargeBackColor As Color
        Public Property TelnoToFakeDischargeBackColor2 As Color
        Public Property TelnoToFakeDischargeSIMSACompleteBackColor As Color
        Public Property TelnoToFakeDischargeSIMSACompleteBackColor2 As Color
        Public Property TelnoToGroupCodeBackColor As Color
        Public Property TelnoToGroupCodeBackColor2 As Color
        Public Property TelnoToExpirationBackColor As Color
        Public Property TelnoToExpirationBackColor2 As Color
        Public Property TelnoToInsuranceHundredBackColor As Color
        Public Property TelnoToInsuranceHundredBackColor2 As Color
        Public Property TelnoToNoGubBackColor As Color
        Public Property TelnoToNoGubBackColor2 As Color
        Public Property TelnoToHundredHundredBackColor As Color
        Public Property TelnoToHundredHundredBackColor2 As Color
        Public Property TelnoToICDBackColor As Color
        Public Property TelnoToICDBackColor2 As Color
        Public Property TelnoToGubBackColor As Color
        Public Property TelnoToGubBackColor2 As Color

        ''' <summary>
        ''' Each status has its own hue: BackColor is the light top of the swatch and BackColor2
        ''' the deeper bottom.
        ''' </summary>
        Public Sub TelnoToSetCommonColor()
            ' In every pair below, each channel of the second colour is lower than the first. For
            ' example, OutPatient goes from 160,210,255 to 60,140,230. The two stops must keep
            ' that order for the swatch to shade from light to deep.
            TelnoToOutPatientBackColor = Color.FromArgb(160, 210, 255)
            TelnoToOutPatientBackColor2 = Color.FromArgb(60, 140, 230)
            TelnoToInPatientBackColor = Color.FromArgb(170, 230, 170)
            TelnoToInPatientBackColor2 = Color.FromArgb(60, 160, 60)
            ' Deregister and Expiration are the only two grey pairs, with equal channels. They are
            ' kept apart by depth: 210 to 130 here, against 120 to 40 at 147.
            TelnoToDeregisterBackColor = Color.FromArgb(210, 210, 210)
            TelnoToDeregisterBackColor2 = Color.FromArgb(130, 130, 130)
            TelnoToReservationBackColor = Color.FromArgb(255, 235, 150)
            TelnoToReservationBackColor2 = Color.FromArgb(230, 180, 30)
            TelnoToSecondInsuranceBackColor = Color.FromArgb(200, 180, 240)
            TelnoToSecondInsuranceBackColor2 = Color.FromArgb(120, 90, 200)
            TelnoToThirdInsuranceBackColor = Color.FromArgb(240, 180, 230)
            TelnoToThirdInsuranceBackColor2 = Color.FromArgb(190, 80, 170)
            ' The discharge-related statuses share warm orange-to-brown hues but differ in depth.
            ' DischargeOrder is 255,200,150 to 240,130,40, while the SIMSA order pair at 135 is
            ' paler at the bottom (210,140,90).
            TelnoToDischargeOrderBackColor = Color.FromArgb(255, 200, 150)
            TelnoToDischargeOrderBackColor2 = Color.FromArgb(240, 130, 40)
            TelnoToDischargeSIMSAOrderBackColor = Color.FromArgb(255, 220, 190)
            TelnoToDischargeSIMSAOrderBackColor2 = Color.FromArgb(210, 140, 90)
            TelnoToDischargeSIMSACompleteBackColor = Color.FromArgb(230, 200, 170)
            TelnoToDischargeSIMSACompleteBackColor2 = Color.FromArgb(160, 110, 70)
            TelnoToDischargeBackColor = Color.FromArgb(255, 170, 170)
            TelnoToDischargeBackColor2 = Color.FromArgb(210, 50, 50)
            ' The two FakeDischarge pairs use cyan and teal, which sets them apart from the warm
            ' hues of the real discharge statuses above.
            TelnoToFakeDischargeBackColor = Color.FromArgb(180, 240, 240)
            TelnoToFakeDischargeBackColor2 = Color.FromArgb(40, 170, 170)
            TelnoToFakeDischargeSIMSACompleteBackColor = Color.FromArgb(170, 220, 210)
            TelnoToFakeDischargeSIMSACompleteBackColor2 = Color.FromArgb(40, 130, 115)
            TelnoToGroupCodeBackColor = Color.FromArgb(220, 240, 160)
            TelnoToGroupCodeBackColor2 = Color.FromArgb(140, 180, 30)
            ' This is the darkest top stop in the palette at 120,120,120. No other status starts
            ' below 150 in any channel.
            TelnoToExpirationBackColor = Color.FromArgb(120, 120, 120)
            TelnoToExpirationBackColor2 = Color.FromArgb(40, 40, 40)
            TelnoToInsuranceHundredBackColor = Color.FromArgb(190, 200, 255)
            TelnoToInsuranceHundredBackColor2 = Color.FromArgb(70, 80, 200)
            ' NoGub is a pale yellow pair and Gub at 157 a muted green pair, so the two read as
            ' different states.
            TelnoToNoGubBackColor = Color.FromArgb(255, 255, 200)
            TelnoToNoGubBackColor2 = Color.FromArgb(200, 200, 80)
            ' HundredHundred is a deeper blue than InsuranceHundred at 149, since each of its
            ' channels is lower at both stops.
            TelnoToHundredHundredBackColor = Color.FromArgb(150, 160, 230)
            TelnoToHundredHundredBackColor2 = Color.FromArgb(30, 40, 140)
            ' ICD uses pink (255,190,220 to 220,60,130), a hue that no other status in this
            ' palette uses.
            TelnoToICDBackColor = Color.FromArgb(255, 190, 220)
            TelnoToICDBackColor2 = Color.FromArgb(220, 60, 130)
            TelnoToGubBackColor = Color.FromArgb(200, 230, 200)
            TelnoToGubBackColor2 = Color.FromArgb(100, 150, 100)
        End Sub
#End Region

    End Class

End Namespace
