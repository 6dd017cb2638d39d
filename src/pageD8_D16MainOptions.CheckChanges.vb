' Colours red the text of each option control whose setting is flagged as changed. The flags come
' as one Boolean array from CheckData.OptionsChanged, indexed by option number, and each control
' is tied to a fixed index. For several controls, which index is read depends on the customer's
' Version and on whether the ProductModel is D16xCBus. That choice can also skip a control
' entirely, so the same control can follow different flags on different units.
Partial Public Class pageD8_D16MainOptions
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only ever sets ForeColor to Red. Nothing here restores a colour, so a control that is
    ''' already red stays red even when its flag is now False.
    ''' </summary>
    Private Sub CheckChanges()
        Dim bChanged() As Boolean

        ' The array is read once and reused for every test. The unconditional tests reach index
        ' 154, so the array needs at least 155 elements. On a non-D16xCBus unit below Version 50
        ' the tests reach index 374, so it needs 375 elements or an IndexOutOfRangeException is
        ' thrown.
        bChanged = CheckData.OptionsChanged
        If bChanged(57) Then lblAlarmEntryDelayTime1.ForeColor = Color.Red
        If bChanged(58) Then lblAlarmEntryDelayTime2.ForeColor = Color.Red
        If bChanged(59) Then lblAlarmAreaExitDelay.ForeColor = Color.Red
        If bChanged(60) Then lblAlarmResetTime.ForeColor = Color.Red
        If bChanged(151) Then lblAlarmSirenLevel.ForeColor = Color.Red
        If bChanged(152) Then lblFireSirenLevel.ForeColor = Color.Red
        If bChanged(153) Then lblChirpSirenLevel.ForeColor = Color.Red
        If bChanged(63) Then chkAlarmEntryBeeps.ForeColor = Color.Red
        If bChanged(64) Then chkAlarmKeyswitchMonitorDisarm.ForeColor = Color.Red
        If bChanged(65) Then chkAlarmKeyswitchArmDisarm.ForeColor = Color.Red
        If bChanged(66) Then chkAlarmTamperLockout.ForeColor = Color.Red
        If bChanged(67) Then chkAlarmDuressReset.ForeColor = Color.Red
        If bChanged(68) Then chkAlarmAutoExclude.ForeColor = Color.Red
        If bChanged(69) Then chkAlarmDisableDisplay.ForeColor = Color.Red
        If bChanged(70) Then chkAlarmSetExitWait.ForeColor = Color.Red
        If bChanged(71) Then chkAlarmShortcutViewMemory.ForeColor = Color.Red
        If bChanged(72) Then chkAlarmShortcutZoneExclude.ForeColor = Color.Red
        If bChanged(73) Then chkAlarmShortcutMonitor.ForeColor = Color.Red
        If bChanged(74) Then chkAlarmShortcutKeypadPanic.ForeColor = Color.Red
        If bChanged(75) Then chkAlarmShortcutArea1Arm.ForeColor = Color.Red
        If bChanged(76) Then chkAlarmShortcutArea2Arm.ForeColor = Color.Red
        If bChanged(77) Then chkAlarmShortcutFire.ForeColor = Color.Red
        If bChanged(78) Then chkAlarmShortcutMedical.ForeColor = Color.Red
        If bChanged(79) Then chkAlarmSirenAutoExclude.ForeColor = Color.Red
        If bChanged(81) Then chkAlarmExitDelayFactor.ForeColor = Color.Red
        If bChanged(82) Then chkAlarmMonitor2Second.ForeColor = Color.Red
        If bChanged(83) Then chkAlarmDay2Second.ForeColor = Color.Red
        If bChanged(84) Then chkAlarmPreMonitor.ForeColor = Color.Red
        If bChanged(85) Then chkAlarmArmDisarmChirp.ForeColor = Color.Red
        If bChanged(86) Then chkAlarm50Hz.ForeColor = Color.Red
        If bChanged(123) Then chkTamperReset.ForeColor = Color.Red
        If bChanged(124) Then chkTamperStrobe.ForeColor = Color.Red
        If bChanged(125) Then chkTamperSonalert.ForeColor = Color.Red
        If bChanged(126) Then chkTamperSiren.ForeColor = Color.Red
        If bChanged(127) Then chkPanicReset.ForeColor = Color.Red
        If bChanged(128) Then chkPanicStrobe.ForeColor = Color.Red
        If bChanged(129) Then chkPanicSonalert.ForeColor = Color.Red
        If bChanged(130) Then chkPanicSiren.ForeColor = Color.Red
        If bChanged(115) Then chkMonitorReset.ForeColor = Color.Red
        If bChanged(116) Then chkMonitorStrobe.ForeColor = Color.Red
        If bChanged(117) Then chkMonitorSonalert.ForeColor = Color.Red
        If bChanged(118) Then chkMonitorSiren.ForeColor = Color.Red
        If bChanged(119) Then chkDayReset.ForeColor = Color.Red
        If bChanged(120) Then chkDayStrobe.ForeColor = Color.Red
        If bChanged(121) Then chkDaySonalert.ForeColor = Color.Red
        If bChanged(122) Then chkDaySiren.ForeColor = Color.Red
        If bChanged(61) Then lblAlarmSupervisoryTime.ForeColor = Color.Red
        If bChanged(62) Then lblAlarmSupervisoryRate.ForeColor = Color.Red
        If bChanged(94) Then chkAlarmArmUnsealWarning.ForeColor = Color.Red
        If bChanged(95) Then chkAlarm24HourZoneFireSiren.ForeColor = Color.Red
        If bChanged(98) Then chkAlarmQuietChirps.ForeColor = Color.Red
        If bChanged(102) Then chkAlarmQuietMonitorSiren.ForeColor = Color.Red
        If bChanged(103) Then chkAlarmArm6Beeps.ForeColor = Color.Red
        If bChanged(104) Then chkAlarmRadioKeyMonitor.ForeColor = Color.Red
        If bChanged(89) Then chkAlarmDisableMainsFail.ForeColor = Color.Red
        If bChanged(108) Then chkAlarmOutputExpansion.ForeColor = Color.Red
        If bChanged(109) Then chkAlarmAlternateFormat.ForeColor = Color.Red
        If bChanged(110) Then chkAlarmDayXpander.ForeColor = Color.Red
        If bChanged(111) Then chkAlarmExcludeXpander.ForeColor = Color.Red
        If bChanged(112) Then chkExpanderFormat2.ForeColor = Color.Red
        If bChanged(113) Then chkUserCodes13To15OutputPulse.ForeColor = Color.Red

        If bChanged(131) Then chkAlarmSupervisionReset.ForeColor = Color.Red
        If bChanged(132) Then chkAlarmSupervisionStrobe.ForeColor = Color.Red
        If bChanged(133) Then chkAlarmSupervisionSonalert.ForeColor = Color.Red
        If bChanged(134) Then chkAlarmSupervisionSiren.ForeColor = Color.Red

        If bChanged(154) Then lblVoiceLocation.ForeColor = Color.Red
        ' chkP69E1E has three outcomes. A non-D16xCBus unit at Version 74 or later reads flag 100.
        ' Any unit at Version 59 or lower reads flag 99 and also tests chkAlarmPulseArea2Output
        ' with flag 101. Anything else, such as Version 65 or a D16xCBus at Version 80, tests
        ' neither control.
        If Globals.cCustomer.Version >= 74 AndAlso Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            If bChanged(100) Then chkP69E1E.ForeColor = Color.Red
        Else
            If Globals.cCustomer.Version <= 59 Then
                If bChanged(99) Then chkP69E1E.ForeColor = Color.Red
                If bChanged(101) Then chkAlarmPulseArea2Output.ForeColor = Color.Red
            End If
        End If

        ' Non-D16xCBus units below Version 50 keep these options at indices 364 to 374. Every
        ' other unit takes the Else branch, where some of the same controls reappear under lower
        ' numbers. For example, chkP69E7E reads 373 here but 106 there.
        If Globals.cCustomer.Version < 50 AndAlso Not Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            If bChanged(365) Then chkAlarmRadioP68E3E.ForeColor = Color.Red
            If bChanged(366) Then chkP68E4E.ForeColor = Color.Red
            If bChanged(373) Then chkP69E7E.ForeColor = Color.Red
            If bChanged(374) Then chkP69E8E.ForeColor = Color.Red
            If bChanged(364) Then chkAlarmSupervisionP66E5E.ForeColor = Color.Red
            If bChanged(372) Then chkAlarmSupervisionAux2.ForeColor = Color.Red
        Else
            If bChanged(136) Then chkAlarmKeyswitchLatched.ForeColor = Color.Red
            If bChanged(137) Then chkAlarmMonitorArmChirps.ForeColor = Color.Red
            If bChanged(138) Then chkAlarmMonitor4ButtonKey.ForeColor = Color.Red
            If bChanged(139) Then chkAlarmKeyswitchDisarmOnly.ForeColor = Color.Red
            If bChanged(140) Then chkAlarmKeyswitchArmOnly.ForeColor = Color.Red
            If bChanged(141) Then chkAlarmSmartBeep.ForeColor = Color.Red
            If bChanged(92) Then chkAlarmRadioP68E3E.ForeColor = Color.Red
            If bChanged(106) Then chkP69E7E.ForeColor = Color.Red
            If bChanged(107) Then chkP69E8E.ForeColor = Color.Red
        End If

        ' chkAlarmSupervisionP66E5E reads flag 364 in the older branch above and flag 135 here. A
        ' non-D16xCBus unit at Version 50 or 51 meets neither condition, so this control is never
        ' marked on it.
        If Globals.cCustomer.Version >= 52 OrElse Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            If bChanged(135) Then chkAlarmSupervisionP66E5E.ForeColor = Color.Red
        End If
        ' Flag 150 is tested only on non-D16xCBus units at Version 70 or later.
        If Globals.cCustomer.Version >= 70 AndAlso Not Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            If bChanged(150) Then chkP126E8E.ForeColor = Color.Red
        End If

        ' A non-D16xCBus unit at Version 60 or later maps chkP68E1E, chkP68E2E, chkP68E4E and
        ' chkP68E7E to flags 105, 91, 93 and 97. Otherwise chkP68E1E and chkP68E2E move to flags
        ' 88 and 90. chkP68E4E is then tested only by flag 366 in the older branch, so on a
        ' Version 55 unit it is not marked at all.
        If Globals.cCustomer.Version >= 60 AndAlso Not Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            If bChanged(105) Then chkP68E1E.ForeColor = Color.Red '(V4 now V6 - LED change)
            If bChanged(91) Then chkP68E2E.ForeColor = Color.Red
            If bChanged(93) Then chkP68E4E.ForeColor = Color.Red
            If bChanged(97) Then chkP68E7E.ForeColor = Color.Red
            If bChanged(145) Then chkKeypadDoubleKeyPanic.ForeColor = Color.Red
            If bChanged(146) Then chkKeypadDoubleKeyFire.ForeColor = Color.Red
            If bChanged(147) Then chkKeypadDoubleKeyMedical.ForeColor = Color.Red
            If bChanged(148) Then chkKeypadChimeEntryDayMode.ForeColor = Color.Red
            If bChanged(149) Then chkKeypadChimeEntryMonitorMode.ForeColor = Color.Red

        Else
            If bChanged(88) Then chkP68E1E.ForeColor = Color.Red
            If bChanged(90) Then chkP68E2E.ForeColor = Color.Red
            ' This repeats the older-unit condition, so chkP68E7E reads flag 96 only on a
            ' non-D16xCBus unit below Version 50. A D16xCBus unit of any version skips it, as does
            ' a non-D16xCBus unit at Version 50 to 59.
            If Globals.cCustomer.Version < 50 AndAlso Not Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                If bChanged(96) Then chkP68E7E.ForeColor = Color.Red
            End If

        End If

        ' A non-D16xCBus unit at Version 62 or later reads flag 80, and any unit below Version 60
        ' reads flag 87. No flag is tested for chkP64E6E on a non-D16xCBus unit at Version 60 or
        ' 61, or on a D16xCBus at Version 60 or later.
        If Globals.cCustomer.Version >= 62 AndAlso Not Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            If bChanged(80) Then chkP64E6E.ForeColor = Color.Red
        ElseIf Globals.cCustomer.Version < 60 Then
            If bChanged(87) Then chkP64E6E.ForeColor = Color.Red
        End If
        ' These last three flags are tested on every unit, whatever its version or model.
        If bChanged(142) Then chkAlarmSlowEntryTimer1.ForeColor = Color.Red
        If bChanged(143) Then chkAlarmKeyswitchArea2DisarmAllowed.ForeColor = Color.Red
        If bChanged(144) Then lblOptionsEOLResistor.ForeColor = Color.Red
    End Sub
End Class
