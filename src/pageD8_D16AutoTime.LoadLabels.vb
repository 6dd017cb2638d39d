' Runs once when the control loads: it marks the form as loaded, then sets the captions and
' enabled state of the eight auto-timer checkbox groups by the customer version, and finally calls
' RefreshFormData and CheckChanges. Two version thresholds act independently. Version 80 decides
' the Aux wording and whether the UsesAux boxes can be used. Version 62 decides which resource
' strings label the timer 7 and 8 monitor arm and disarm boxes. No captions are read back here;
' the method only writes Text and Enabled.
Partial Public Class pageD8_D16AutoTime
    Inherits System.Windows.Forms.UserControl

    Private Sub pageD8_D16AutoTime_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting the flag first means it is already True while RefreshFormData and CheckChanges
        ' run at the end of this handler.
        blnFormLoaded = True
        ' The label text depends on the version, and the UsesAux checkboxes are enabled only from 80.
        ' Each timer's prefix is 5 above the previous one, from 354 for timer 1 to 389 for timer
        ' 8. Timers 1 to 4 pair with AUX5 and AUX6, and timers 5 to 8 pair with AUX7 and AUX8.
        If (cCustomer.Version >= 80) Then
            ' Version 80 takes this branch and version 79 takes the Else. Within one timer, the
            ' E4E suffix is the UsesAux box and E5E to E8E are the two Aux outputs, each with a
            ' toggle and a pulse box. Timer 1 therefore runs from P354E4E to P354E8E. The captions
            ' name both Aux numbers because the timer's UsesAux box is live in this branch.
            chkAutoTime1UsesAux56.Text = "P354E4E: Auto Timer 1 uses AUX5, AUX6"
            chkAutoTime1UsesAux56.Enabled = True
            chkAutoTime1Aux1Toggle.Text = "P354E5E: Aux 1 (or Aux 5) Toggle"
            chkAutoTime1Aux1Pulse.Text = "P354E6E: Aux 1 (or Aux 5) Pulse"
            chkAutoTime1Aux2Toggle.Text = "P354E7E: Aux 2 (or Aux 6) Toggle"
            chkAutoTime1Aux2Pulse.Text = "P354E8E: Aux 2 (or Aux 6) Pulse"
            chkAutoTime2UsesAux56.Text = "P359E4E: Auto Timer 2 uses AUX5, AUX6"
            chkAutoTime2UsesAux56.Enabled = True
            chkAutoTime2Aux1Toggle.Text = "P359E5E: Aux 1 (or Aux 5) Toggle"
            chkAutoTime2Aux1Pulse.Text = "P359E6E: Aux 1 (or Aux 5) Pulse"
            chkAutoTime2Aux2Toggle.Text = "P359E7E: Aux 2 (or Aux 6) Toggle"
            chkAutoTime2Aux2Pulse.Text = "P359E8E: Aux 2 (or Aux 6) Pulse"
            chkAutoTime3UsesAux56.Text = "P364E4E: Auto Timer 3 uses AUX5, AUX6"
            chkAutoTime3UsesAux56.Enabled = True
            chkAutoTime3Aux1Toggle.Text = "P364E5E: Aux 1 (or Aux 5) Toggle"
            chkAutoTime3Aux1Pulse.Text = "P364E6E: Aux 1 (or Aux 5) Pulse"
            chkAutoTime3Aux2Toggle.Text = "P364E7E: Aux 2 (or Aux 6) Toggle"
            chkAutoTime3Aux2Pulse.Text = "P364E8E: Aux 2 (or Aux 6) Pulse"
            chkAutoTime4UsesAux56.Text = "P369E4E: Auto Timer 4 uses AUX5, AUX6"
            chkAutoTime4UsesAux56.Enabled = True
            chkAutoTime4Aux1Toggle.Text = "P369E5E: Aux 1 (or Aux 5) Toggle"
            chkAutoTime4Aux1Pulse.Text = "P369E6E: Aux 1 (or Aux 5) Pulse"
            chkAutoTime4Aux2Toggle.Text = "P369E7E: Aux 2 (or Aux 6) Toggle"
            chkAutoTime4Aux2Pulse.Text = "P369E8E: Aux 2 (or Aux 6) Pulse"
            ' From timer 5 on, the controls are still named Aux1 and Aux2, but their captions say
            ' Aux 3 and Aux 4, or Aux 7 and Aux 8. The UsesAux control name also changes from 56
            ' to 78. Anyone editing these lines should match them by caption prefix, not by
            ' control name.
            chkAutoTime5UsesAux78.Text = "P374E4E: Auto Timer 5 uses AUX7, AUX8"
            chkAutoTime5UsesAux78.Enabled = True
            chkAutoTime5Aux1Toggle.Text = "P374E5E: Aux 3 (or Aux 7) Toggle"
            chkAutoTime5Aux1Pulse.Text = "P374E6E: Aux 3 (or Aux 7) Pulse"
            chkAutoTime5Aux2Toggle.Text = "P374E7E: Aux 4 (or Aux 8) Toggle"
            chkAutoTime5Aux2Pulse.Text = "P374E8E: Aux 4 (or Aux 8) Pulse"
            chkAutoTime6UsesAux78.Text = "P379E4E: Auto Timer 6 uses AUX7, AUX8"
            chkAutoTime6UsesAux78.Enabled = True
            chkAutoTime6Aux1Toggle.Text = "P379E5E: Aux 3 (or Aux 7) Toggle"
            chkAutoTime6Aux1Pulse.Text = "P379E6E: Aux 3 (or Aux 7) Pulse"
            chkAutoTime6Aux2Toggle.Text = "P379E7E: Aux 4 (or Aux 8) Toggle"
            chkAutoTime6Aux2Pulse.Text = "P379E8E: Aux 4 (or Aux 8) Pulse"
            chkAutoTime7UsesAux78.Text = "P384E4E: Auto Timer 7 uses AUX7, AUX8"
            chkAutoTime7UsesAux78.Enabled = True
            chkAutoTime7Aux1Toggle.Text = "P384E5E: Aux 3 (or Aux 7) Toggle"
            chkAutoTime7Aux1Pulse.Text = "P384E6E: Aux 3 (or Aux 7) Pulse"
            chkAutoTime7Aux2Toggle.Text = "P384E7E: Aux 4 (or Aux 8) Toggle"
            chkAutoTime7Aux2Pulse.Text = "P384E8E: Aux 4 (or Aux 8) Pulse"
            chkAutoTime8UsesAux78.Text = "P389E4E: Auto Timer 8 uses AUX7, AUX8"
            chkAutoTime8UsesAux78.Enabled = True
            chkAutoTime8Aux1Toggle.Text = "P389E5E: Aux 3 (or Aux 7) Toggle"
            chkAutoTime8Aux1Pulse.Text = "P389E6E: Aux 3 (or Aux 7) Pulse"
            chkAutoTime8Aux2Toggle.Text = "P389E7E: Aux 4 (or Aux 8) Toggle"
            chkAutoTime8Aux2Pulse.Text = "P389E8E: Aux 4 (or Aux 8) Pulse"

        Else
            ' Below version 80 the UsesAux checkboxes keep only their bare prefix with no text
            ' after the colon, and they are disabled.
            chkAutoTime1UsesAux56.Text = "P354E4E:"
            ' Only Enabled is changed, not Checked, so a UsesAux box keeps whatever checked state
            ' it has while the user cannot change it.
            chkAutoTime1UsesAux56.Enabled = False
            ' The pre-80 captions drop the "(or Aux 5)" alternative, which matches the disabled
            ' UsesAux box above.
            chkAutoTime1Aux1Toggle.Text = "P354E5E: Aux 1 Toggle"
            chkAutoTime1Aux1Pulse.Text = "P354E6E: Aux 1 Pulse"
            chkAutoTime1Aux2Toggle.Text = "P354E7E: Aux 2 Toggle"
            chkAutoTime1Aux2Pulse.Text = "P354E8E: Aux 2 Pulse"
            chkAutoTime2UsesAux56.Text = "P359E4E:"
            chkAutoTime2UsesAux56.Enabled = False
            chkAutoTime2Aux1Toggle.Text = "P359E5E: Aux 1 Toggle"
            chkAutoTime2Aux1Pulse.Text = "P359E6E: Aux 1 Pulse"
            chkAutoTime2Aux2Toggle.Text = "P359E7E: Aux 2 Toggle"
            chkAutoTime2Aux2Pulse.Text = "P359E8E: Aux 2 Pulse"
            chkAutoTime3UsesAux56.Text = "P364E4E:"
            chkAutoTime3UsesAux56.Enabled = False
            chkAutoTime3Aux1Toggle.Text = "P364E5E: Aux 1 Toggle"
            chkAutoTime3Aux1Pulse.Text = "P364E6E: Aux 1 Pulse"
            chkAutoTime3Aux2Toggle.Text = "P364E7E: Aux 2 Toggle"
            chkAutoTime3Aux2Pulse.Text = "P364E8E: Aux 2 Pulse"
            chkAutoTime4UsesAux56.Text = "P369E4E:"
            chkAutoTime4UsesAux56.Enabled = False
            chkAutoTime4Aux1Toggle.Text = "P369E5E: Aux 1 Toggle"
            chkAutoTime4Aux1Pulse.Text = "P369E6E: Aux 1 Pulse"
            chkAutoTime4Aux2Toggle.Text = "P369E7E: Aux 2 Toggle"
            chkAutoTime4Aux2Pulse.Text = "P369E8E: Aux 2 Pulse"
            chkAutoTime5UsesAux78.Text = "P374E4E:"
            chkAutoTime5UsesAux78.Enabled = False
            ' As in the other branch, timers 5 to 8 label their Aux1 and Aux2 controls as Aux 3
            ' and Aux 4.
            chkAutoTime5Aux1Toggle.Text = "P374E5E: Aux 3 Toggle"
            chkAutoTime5Aux1Pulse.Text = "P374E6E: Aux 3 Pulse"
            chkAutoTime5Aux2Toggle.Text = "P374E7E: Aux 4 Toggle"
            chkAutoTime5Aux2Pulse.Text = "P374E8E: Aux 4 Pulse"
            chkAutoTime6UsesAux78.Text = "P379E4E:"
            chkAutoTime6UsesAux78.Enabled = False
            chkAutoTime6Aux1Toggle.Text = "P379E5E: Aux 3 Toggle"
            chkAutoTime6Aux1Pulse.Text = "P379E6E: Aux 3 Pulse"
            chkAutoTime6Aux2Toggle.Text = "P379E7E: Aux 4 Toggle"
            chkAutoTime6Aux2Pulse.Text = "P379E8E: Aux 4 Pulse"
            chkAutoTime7UsesAux78.Text = "P384E4E:"
            chkAutoTime7UsesAux78.Enabled = False
            chkAutoTime7Aux1Toggle.Text = "P384E5E: Aux 3 Toggle"
            chkAutoTime7Aux1Pulse.Text = "P384E6E: Aux 3 Pulse"
            chkAutoTime7Aux2Toggle.Text = "P384E7E: Aux 4 Toggle"
            chkAutoTime7Aux2Pulse.Text = "P384E8E: Aux 4 Pulse"
            chkAutoTime8UsesAux78.Text = "P389E4E:"
            chkAutoTime8UsesAux78.Enabled = False
            chkAutoTime8Aux1Toggle.Text = "P389E5E: Aux 3 Toggle"
            chkAutoTime8Aux1Pulse.Text = "P389E6E: Aux 3 Pulse"
            chkAutoTime8Aux2Toggle.Text = "P389E7E: Aux 4 Toggle"
            chkAutoTime8Aux2Pulse.Text = "P389E8E: Aux 4 Pulse"
        End If


        ' This threshold is separate from the one above. A version of 70, for example, gets the
        ' pre-80 Aux captions and disabled UsesAux boxes, yet still gets the brief-day-mode
        ' monitor captions here.
        If (cCustomer.Version >= 62) Then
            ' Only timers 7 and 8 have monitor arm and disarm captions set in this method. Their
            ' text comes from the pageD8_D16AutoTimeText resources rather than from literals, so
            ' the wording is changed in the resource file.
            chkAutoTime7MonitorArm.Text = My.Resources.pageD8_D16AutoTimeText.P383E3EBriefDayModeArm
            chkAutoTime7MonitorDisarm.Text = My.Resources.pageD8_D16AutoTimeText.P384E3EBriefDayModeDisarm
            chkAutoTime8MonitorArm.Text = My.Resources.pageD8_D16AutoTimeText.P388E3EBriefDayModeArm
            chkAutoTime8MonitorDisarm.Text = My.Resources.pageD8_D16AutoTimeText.P389E3EBriefDayModeDisarm
        Else
            ' Versions below 62 get the home-mode resource strings for the same four checkboxes.
            chkAutoTime7MonitorArm.Text = My.Resources.pageD8_D16AutoTimeText.P383E3EHomeModeArm
            chkAutoTime7MonitorDisarm.Text = My.Resources.pageD8_D16AutoTimeText.P384E3EHomeModeDisarm
            chkAutoTime8MonitorArm.Text = My.Resources.pageD8_D16AutoTimeText.P388E3EHomeModeArm
            chkAutoTime8MonitorDisarm.Text = My.Resources.pageD8_D16AutoTimeText.P389E3EHomeModeDisarm
        End If
        ' Both calls run on every load, whatever the version, and only after every caption and
        ' Enabled state above has been assigned.
        RefreshFormData()
        Call CheckChanges()
    End Sub

End Class
