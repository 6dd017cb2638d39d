Partial Class pageD8_D16AutoTime
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Colours red every timer control whose flag is set in CheckData.OptionsChanged. A false flag
    ''' leaves that control's colour as it already is, so this method never turns a control back
    ''' from red. It reads only indices 161 through 361 and does not touch any other part of the
    ''' array.
    ''' </summary>
    Private Sub CheckChanges()

        ' The array must hold at least 362 elements, so that index 361 exists. If it is shorter,
        ' an IndexOutOfRangeException is raised at the first missing index, and the controls
        ' handled before that point stay recoloured. If the array is Nothing, the first read
        ' raises a NullReferenceException.
        Dim b As Boolean() = CheckData.OptionsChanged

        ' Each of the eight timers owns a block of 25 consecutive flags, starting at 161 + 25 *
        ' (timer - 1). Within a block the order is: minutes, hours, Sunday to Saturday, the arm
        ' and option flags, the disarm flags, the aux-pair flag, then the four aux toggle and
        ' pulse flags. For example, timer 5 Saturday is 161 + 4 * 25 + 8 = 269. Adding, removing
        ' or reordering a control inside a block shifts every later index on this page.
        If b(161) = True Then lblAutoTime1Minutes.ForeColor = Color.Red
        ' Offset 1 of each block is the hours flag, right after minutes. The minutes and hours
        ' flags colour lbl-named controls. Every other flag in the block colours a chk-named
        ' control, so a changed time value shows on an lbl-named control rather than on a check
        ' box.
        If b(162) = True Then lblAutoTime1Hours.ForeColor = Color.Red
        ' Offsets 2 to 8 hold the seven days with Sunday first, so a day's index is the block
        ' start + 2 + its position, counting Sunday as 0. For timer 3 Wednesday that is 211 + 2 +
        ' 3 = 216, which matches the test in the timer 3 block.
        If b(163) = True Then chkAutoTime1Sunday.ForeColor = Color.Red
        If b(164) = True Then chkAutoTime1Monday.ForeColor = Color.Red
        If b(165) = True Then chkAutoTime1Tuesday.ForeColor = Color.Red
        If b(166) = True Then chkAutoTime1Wednesday.ForeColor = Color.Red
        If b(167) = True Then chkAutoTime1Thursday.ForeColor = Color.Red
        If b(168) = True Then chkAutoTime1Friday.ForeColor = Color.Red
        If b(169) = True Then chkAutoTime1Saturday.ForeColor = Color.Red
        ' Offsets 9 to 11 are the arm flags in the order area 1, area 2, monitor. The disarm flags
        ' at offsets 17 to 19 repeat that order, so the arm and disarm flags for the same target
        ' are 8 apart in every block, for example 170 and 178 here.
        If b(170) = True Then chkAutoTime1Area1Arm.ForeColor = Color.Red
        If b(171) = True Then chkAutoTime1Area2Arm.ForeColor = Color.Red
        If b(172) = True Then chkAutoTime1MonitorArm.ForeColor = Color.Red
        ' CodeEnable and CodeDisable take offsets 12 and 13. They are separate flags with separate
        ' tests, so both controls turn red together when both flags are set, and neither test
        ' excludes the other.
        If b(173) = True Then chkAutoTime1CodeEnable.ForeColor = Color.Red
        If b(174) = True Then chkAutoTime1CodeDisable.ForeColor = Color.Red
        ' Offsets 14 to 16 are keypad beeps, reset output beeps and extend auto time. These are
        ' the last of the option flags before the disarm group starts at offset 17.
        If b(175) = True Then chkAutoTime1KeypadBeeps.ForeColor = Color.Red
        If b(176) = True Then chkAutoTime1ResetOutputBeeps.ForeColor = Color.Red
        If b(177) = True Then chkAutoTime1ExtendAutoTime.ForeColor = Color.Red
        If b(178) = True Then chkAutoTime1Area1Disarm.ForeColor = Color.Red
        If b(179) = True Then chkAutoTime1Area2Disarm.ForeColor = Color.Red
        If b(180) = True Then chkAutoTime1MonitorDisarm.ForeColor = Color.Red
        ' The aux-pair flag always sits at offset 20 in its block. Timers 1 to 4 use the UsesAux56
        ' check box here, and timers 5 to 8 use UsesAux78.
        If b(181) = True Then chkAutoTime1UsesAux56.ForeColor = Color.Red
        ' Offsets 21 to 24 hold the aux flags: toggle then pulse for aux 1, then toggle then pulse
        ' for aux 2. These controls keep the names Aux1 and Aux2 in every timer, whichever aux
        ' pair the check box at offset 20 names.
        If b(182) = True Then chkAutoTime1Aux1Toggle.ForeColor = Color.Red
        If b(183) = True Then chkAutoTime1Aux1Pulse.ForeColor = Color.Red
        If b(184) = True Then chkAutoTime1Aux2Toggle.ForeColor = Color.Red
        ' Aux 2 pulse at offset 24 ends timer 1, since 161 + 24 = 185, so the next index, 186, is
        ' offset 0 of timer 2.
        If b(185) = True Then chkAutoTime1Aux2Pulse.ForeColor = Color.Red
        ' Timer 2 block covers 186 to 210, which is 161 + 25.
        If b(186) = True Then lblAutoTime2Minutes.ForeColor = Color.Red
        ' The same order repeats here, so the timer 2 hours flag is 186 + 1 = 187. Each test
        ' stands alone with no ElseIf, so any mix of flags in a block is applied, and a block with
        ' every flag set turns all 25 of its controls red.
        If b(187) = True Then lblAutoTime2Hours.ForeColor = Color.Red
        If b(188) = True Then chkAutoTime2Sunday.ForeColor = Color.Red
        If b(189) = True Then chkAutoTime2Monday.ForeColor = Color.Red
        If b(190) = True Then chkAutoTime2Tuesday.ForeColor = Color.Red
        If b(191) = True Then chkAutoTime2Wednesday.ForeColor = Color.Red
        If b(192) = True Then chkAutoTime2Thursday.ForeColor = Color.Red
        If b(193) = True Then chkAutoTime2Friday.ForeColor = Color.Red
        If b(194) = True Then chkAutoTime2Saturday.ForeColor = Color.Red
        ' Area 1 arm sits at offset 9, giving 186 + 9 = 195 for timer 2. That is eight below the
        ' timer 2 area 1 disarm flag at 203.
        If b(195) = True Then chkAutoTime2Area1Arm.ForeColor = Color.Red
        If b(196) = True Then chkAutoTime2Area2Arm.ForeColor = Color.Red
        If b(197) = True Then chkAutoTime2MonitorArm.ForeColor = Color.Red
        ' CodeEnable at offset 12 gives 186 + 12 = 198 for timer 2.
        If b(198) = True Then chkAutoTime2CodeEnable.ForeColor = Color.Red
        If b(199) = True Then chkAutoTime2CodeDisable.ForeColor = Color.Red
        If b(200) = True Then chkAutoTime2KeypadBeeps.ForeColor = Color.Red
        If b(201) = True Then chkAutoTime2ResetOutputBeeps.ForeColor = Color.Red
        If b(202) = True Then chkAutoTime2ExtendAutoTime.ForeColor = Color.Red
        If b(203) = True Then chkAutoTime2Area1Disarm.ForeColor = Color.Red
        If b(204) = True Then chkAutoTime2Area2Disarm.ForeColor = Color.Red
        If b(205) = True Then chkAutoTime2MonitorDisarm.ForeColor = Color.Red
        ' Timer 2 still uses the UsesAux56 check box at offset 20, found at 186 + 20 = 206.
        If b(206) = True Then chkAutoTime2UsesAux56.ForeColor = Color.Red
        If b(207) = True Then chkAutoTime2Aux1Toggle.ForeColor = Color.Red
        If b(208) = True Then chkAutoTime2Aux1Pulse.ForeColor = Color.Red
        If b(209) = True Then chkAutoTime2Aux2Toggle.ForeColor = Color.Red
        If b(210) = True Then chkAutoTime2Aux2Pulse.ForeColor = Color.Red
        ' Timer 3 block covers 211 to 235.
        If b(211) = True Then lblAutoTime3Minutes.ForeColor = Color.Red
        ' Timer 3 starts at 161 + 2 * 25 = 211, so its hours flag is 212.
        If b(212) = True Then lblAutoTime3Hours.ForeColor = Color.Red
        If b(213) = True Then chkAutoTime3Sunday.ForeColor = Color.Red
        If b(214) = True Then chkAutoTime3Monday.ForeColor = Color.Red
        If b(215) = True Then chkAutoTime3Tuesday.ForeColor = Color.Red
        If b(216) = True Then chkAutoTime3Wednesday.ForeColor = Color.Red
        If b(217) = True Then chkAutoTime3Thursday.ForeColor = Color.Red
        If b(218) = True Then chkAutoTime3Friday.ForeColor = Color.Red
        If b(219) = True Then chkAutoTime3Saturday.ForeColor = Color.Red
        If b(220) = True Then chkAutoTime3Area1Arm.ForeColor = Color.Red
        If b(221) = True Then chkAutoTime3Area2Arm.ForeColor = Color.Red
        If b(222) = True Then chkAutoTime3MonitorArm.ForeColor = Color.Red
        If b(223) = True Then chkAutoTime3CodeEnable.ForeColor = Color.Red
        If b(224) = True Then chkAutoTime3CodeDisable.ForeColor = Color.Red
        If b(225) = True Then chkAutoTime3KeypadBeeps.ForeColor = Color.Red
        If b(226) = True Then chkAutoTime3ResetOutputBeeps.ForeColor = Color.Red
        If b(227) = True Then chkAutoTime3ExtendAutoTime.ForeColor = Color.Red
        If b(228) = True Then chkAutoTime3Area1Disarm.ForeColor = Color.Red
        If b(229) = True Then chkAutoTime3Area2Disarm.ForeColor = Color.Red
        If b(230) = True Then chkAutoTime3MonitorDisarm.ForeColor = Color.Red
        ' The timer 3 UsesAux56 flag is at 211 + 20 = 231.
        If b(231) = True Then chkAutoTime3UsesAux56.ForeColor = Color.Red
        If b(232) = True Then chkAutoTime3Aux1Toggle.ForeColor = Color.Red
        If b(233) = True Then chkAutoTime3Aux1Pulse.ForeColor = Color.Red
        If b(234) = True Then chkAutoTime3Aux2Toggle.ForeColor = Color.Red
        If b(235) = True Then chkAutoTime3Aux2Pulse.ForeColor = Color.Red
        ' Timer 4 block covers 236 to 260, the last timer with UsesAux56 at offset 20.
        If b(236) = True Then lblAutoTime4Minutes.ForeColor = Color.Red
        ' Timer 4 starts at 161 + 3 * 25 = 236, so its hours flag is 237.
        If b(237) = True Then lblAutoTime4Hours.ForeColor = Color.Red
        If b(238) = True Then chkAutoTime4Sunday.ForeColor = Color.Red
        If b(239) = True Then chkAutoTime4Monday.ForeColor = Color.Red
        If b(240) = True Then chkAutoTime4Tuesday.ForeColor = Color.Red
        If b(241) = True Then chkAutoTime4Wednesday.ForeColor = Color.Red
        If b(242) = True Then chkAutoTime4Thursday.ForeColor = Color.Red
        If b(243) = True Then chkAutoTime4Friday.ForeColor = Color.Red
        If b(244) = True Then chkAutoTime4Saturday.ForeColor = Color.Red
        If b(245) = True Then chkAutoTime4Area1Arm.ForeColor = Color.Red
        If b(246) = True Then chkAutoTime4Area2Arm.ForeColor = Color.Red
        If b(247) = True Then chkAutoTime4MonitorArm.ForeColor = Color.Red
        If b(248) = True Then chkAutoTime4CodeEnable.ForeColor = Color.Red
        If b(249) = True Then chkAutoTime4CodeDisable.ForeColor = Color.Red
        If b(250) = True Then chkAutoTime4KeypadBeeps.ForeColor = Color.Red
        If b(251) = True Then chkAutoTime4ResetOutputBeeps.ForeColor = Color.Red
        If b(252) = True Then chkAutoTime4ExtendAutoTime.ForeColor = Color.Red
        If b(253) = True Then chkAutoTime4Area1Disarm.ForeColor = Color.Red
        If b(254) = True Then chkAutoTime4Area2Disarm.ForeColor = Color.Red
        If b(255) = True Then chkAutoTime4MonitorDisarm.ForeColor = Color.Red
        ' Offset 20 in timer 4 gives 256. This is the last index at which the UsesAux56 control is
        ' tested, and every later block names UsesAux78 at this offset.
        If b(256) = True Then chkAutoTime4UsesAux56.ForeColor = Color.Red
        If b(257) = True Then chkAutoTime4Aux1Toggle.ForeColor = Color.Red
        If b(258) = True Then chkAutoTime4Aux1Pulse.ForeColor = Color.Red
        If b(259) = True Then chkAutoTime4Aux2Toggle.ForeColor = Color.Red
        ' Index 260 is offset 24, the final flag of the fourth block. It is the last index before
        ' the blocks that use the UsesAux78 controls.
        If b(260) = True Then chkAutoTime4Aux2Pulse.ForeColor = Color.Red
        ' Timer 5 block covers 261 to 285, the first timer whose offset 20 is UsesAux78.
        If b(261) = True Then lblAutoTime5Minutes.ForeColor = Color.Red
        ' Timer 5 starts at 161 + 4 * 25 = 261, so its hours flag is 262. Apart from the control
        ' at offset 20, its 25 tests use the same offsets as timers 1 to 4.
        If b(262) = True Then lblAutoTime5Hours.ForeColor = Color.Red
        If b(263) = True Then chkAutoTime5Sunday.ForeColor = Color.Red
        If b(264) = True Then chkAutoTime5Monday.ForeColor = Color.Red
        If b(265) = True Then chkAutoTime5Tuesday.ForeColor = Color.Red
        If b(266) = True Then chkAutoTime5Wednesday.ForeColor = Color.Red
        If b(267) = True Then chkAutoTime5Thursday.ForeColor = Color.Red
        If b(268) = True Then chkAutoTime5Friday.ForeColor = Color.Red
        If b(269) = True Then chkAutoTime5Saturday.ForeColor = Color.Red
        If b(270) = True Then chkAutoTime5Area1Arm.ForeColor = Color.Red
        If b(271) = True Then chkAutoTime5Area2Arm.ForeColor = Color.Red
        If b(272) = True Then chkAutoTime5MonitorArm.ForeColor = Color.Red
        If b(273) = True Then chkAutoTime5CodeEnable.ForeColor = Color.Red
        If b(274) = True Then chkAutoTime5CodeDisable.ForeColor = Color.Red
        If b(275) = True Then chkAutoTime5KeypadBeeps.ForeColor = Color.Red
        If b(276) = True Then chkAutoTime5ResetOutputBeeps.ForeColor = Color.Red
        ' ExtendAutoTime at offset 16 gives 261 + 16 = 277 for timer 5.
        If b(277) = True Then chkAutoTime5ExtendAutoTime.ForeColor = Color.Red
        If b(278) = True Then chkAutoTime5Area1Disarm.ForeColor = Color.Red
        If b(279) = True Then chkAutoTime5Area2Disarm.ForeColor = Color.Red
        If b(280) = True Then chkAutoTime5MonitorDisarm.ForeColor = Color.Red
        ' Same offset 20 as UsesAux56 in timers 1 to 4, so index 281 equals 261 + 20.
        If b(281) = True Then chkAutoTime5UsesAux78.ForeColor = Color.Red
        ' Timer 5 aux flags run from 261 + 21 = 282 to 261 + 24 = 285, in the same toggle and
        ' pulse order as the earlier timers.
        If b(282) = True Then chkAutoTime5Aux1Toggle.ForeColor = Color.Red
        If b(283) = True Then chkAutoTime5Aux1Pulse.ForeColor = Color.Red
        If b(284) = True Then chkAutoTime5Aux2Toggle.ForeColor = Color.Red
        If b(285) = True Then chkAutoTime5Aux2Pulse.ForeColor = Color.Red
        ' Timer 6 block covers 286 to 310.
        If b(286) = True Then lblAutoTime6Minutes.ForeColor = Color.Red
        ' Timer 6 begins at 161 + 5 * 25 = 286, so its hours flag is 287.
        If b(287) = True Then lblAutoTime6Hours.ForeColor = Color.Red
        If b(288) = True Then chkAutoTime6Sunday.ForeColor = Color.Red
        If b(289) = True Then chkAutoTime6Monday.ForeColor = Color.Red
        If b(290) = True Then chkAutoTime6Tuesday.ForeColor = Color.Red
        If b(291) = True Then chkAutoTime6Wednesday.ForeColor = Color.Red
        If b(292) = True Then chkAutoTime6Thursday.ForeColor = Color.Red
        If b(293) = True Then chkAutoTime6Friday.ForeColor = Color.Red
        If b(294) = True Then chkAutoTime6Saturday.ForeColor = Color.Red
        If b(295) = True Then chkAutoTime6Area1Arm.ForeColor = Color.Red
        If b(296) = True Then chkAutoTime6Area2Arm.ForeColor = Color.Red
        If b(297) = True Then chkAutoTime6MonitorArm.ForeColor = Color.Red
        If b(298) = True Then chkAutoTime6CodeEnable.ForeColor = Color.Red
        If b(299) = True Then chkAutoTime6CodeDisable.ForeColor = Color.Red
        If b(300) = True Then chkAutoTime6KeypadBeeps.ForeColor = Color.Red
        If b(301) = True Then chkAutoTime6ResetOutputBeeps.ForeColor = Color.Red
        If b(302) = True Then chkAutoTime6ExtendAutoTime.ForeColor = Color.Red
        If b(303) = True Then chkAutoTime6Area1Disarm.ForeColor = Color.Red
        If b(304) = True Then chkAutoTime6Area2Disarm.ForeColor = Color.Red
        If b(305) = True Then chkAutoTime6MonitorDisarm.ForeColor = Color.Red
        ' The timer 6 UsesAux78 check box is at 286 + 20 = 306.
        If b(306) = True Then chkAutoTime6UsesAux78.ForeColor = Color.Red
        If b(307) = True Then chkAutoTime6Aux1Toggle.ForeColor = Color.Red
        If b(308) = True Then chkAutoTime6Aux1Pulse.ForeColor = Color.Red
        If b(309) = True Then chkAutoTime6Aux2Toggle.ForeColor = Color.Red
        If b(310) = True Then chkAutoTime6Aux2Pulse.ForeColor = Color.Red
        ' Timer 7 block covers 311 to 335.
        If b(311) = True Then lblAutoTime7Minutes.ForeColor = Color.Red
        ' Timer 7 begins at 161 + 6 * 25 = 311, so its hours flag is 312 and its Sunday flag is
        ' 313.
        If b(312) = True Then lblAutoTime7Hours.ForeColor = Color.Red
        If b(313) = True Then chkAutoTime7Sunday.ForeColor = Color.Red
        If b(314) = True Then chkAutoTime7Monday.ForeColor = Color.Red
        If b(315) = True Then chkAutoTime7Tuesday.ForeColor = Color.Red
        If b(316) = True Then chkAutoTime7Wednesday.ForeColor = Color.Red
        If b(317) = True Then chkAutoTime7Thursday.ForeColor = Color.Red
        If b(318) = True Then chkAutoTime7Friday.ForeColor = Color.Red
        If b(319) = True Then chkAutoTime7Saturday.ForeColor = Color.Red
        ' Area 1 arm for timer 7 is at 311 + 9 = 320, and its disarm partner is at 328.
        If b(320) = True Then chkAutoTime7Area1Arm.ForeColor = Color.Red
        If b(321) = True Then chkAutoTime7Area2Arm.ForeColor = Color.Red
        If b(322) = True Then chkAutoTime7MonitorArm.ForeColor = Color.Red
        If b(323) = True Then chkAutoTime7CodeEnable.ForeColor = Color.Red
        If b(324) = True Then chkAutoTime7CodeDisable.ForeColor = Color.Red
        If b(325) = True Then chkAutoTime7KeypadBeeps.ForeColor = Color.Red
        If b(326) = True Then chkAutoTime7ResetOutputBeeps.ForeColor = Color.Red
        If b(327) = True Then chkAutoTime7ExtendAutoTime.ForeColor = Color.Red
        If b(328) = True Then chkAutoTime7Area1Disarm.ForeColor = Color.Red
        If b(329) = True Then chkAutoTime7Area2Disarm.ForeColor = Color.Red
        If b(330) = True Then chkAutoTime7MonitorDisarm.ForeColor = Color.Red
        ' The timer 7 UsesAux78 check box is at 311 + 20 = 331.
        If b(331) = True Then chkAutoTime7UsesAux78.ForeColor = Color.Red
        If b(332) = True Then chkAutoTime7Aux1Toggle.ForeColor = Color.Red
        If b(333) = True Then chkAutoTime7Aux1Pulse.ForeColor = Color.Red
        If b(334) = True Then chkAutoTime7Aux2Toggle.ForeColor = Color.Red
        If b(335) = True Then chkAutoTime7Aux2Pulse.ForeColor = Color.Red
        ' Timer 8 block covers 336 to 360, which is 161 + 7 * 25. It is the last 25-flag block.
        If b(336) = True Then lblAutoTime8Minutes.ForeColor = Color.Red
        ' The timer 8 hours flag is 336 + 1 = 337.
        If b(337) = True Then lblAutoTime8Hours.ForeColor = Color.Red
        If b(338) = True Then chkAutoTime8Sunday.ForeColor = Color.Red
        If b(339) = True Then chkAutoTime8Monday.ForeColor = Color.Red
        If b(340) = True Then chkAutoTime8Tuesday.ForeColor = Color.Red
        If b(341) = True Then chkAutoTime8Wednesday.ForeColor = Color.Red
        If b(342) = True Then chkAutoTime8Thursday.ForeColor = Color.Red
        If b(343) = True Then chkAutoTime8Friday.ForeColor = Color.Red
        If b(344) = True Then chkAutoTime8Saturday.ForeColor = Color.Red
        If b(345) = True Then chkAutoTime8Area1Arm.ForeColor = Color.Red
        If b(346) = True Then chkAutoTime8Area2Arm.ForeColor = Color.Red
        ' Monitor arm at offset 11 gives 336 + 11 = 347 for timer 8, and its disarm partner is 8
        ' higher at 355.
        If b(347) = True Then chkAutoTime8MonitorArm.ForeColor = Color.Red
        If b(348) = True Then chkAutoTime8CodeEnable.ForeColor = Color.Red
        If b(349) = True Then chkAutoTime8CodeDisable.ForeColor = Color.Red
        If b(350) = True Then chkAutoTime8KeypadBeeps.ForeColor = Color.Red
        If b(351) = True Then chkAutoTime8ResetOutputBeeps.ForeColor = Color.Red
        If b(352) = True Then chkAutoTime8ExtendAutoTime.ForeColor = Color.Red
        If b(353) = True Then chkAutoTime8Area1Disarm.ForeColor = Color.Red
        If b(354) = True Then chkAutoTime8Area2Disarm.ForeColor = Color.Red
        If b(355) = True Then chkAutoTime8MonitorDisarm.ForeColor = Color.Red
        ' 336 + 20 = 356 is the last aux-pair flag on the page.
        If b(356) = True Then chkAutoTime8UsesAux78.ForeColor = Color.Red
        If b(357) = True Then chkAutoTime8Aux1Toggle.ForeColor = Color.Red
        If b(358) = True Then chkAutoTime8Aux1Pulse.ForeColor = Color.Red
        If b(359) = True Then chkAutoTime8Aux2Toggle.ForeColor = Color.Red
        ' Index 360 is 161 + 8 * 25 - 1, the final flag of the eighth block. The next index, 361,
        ' lies just past all the timer blocks.
        If b(360) = True Then chkAutoTime8Aux2Pulse.ForeColor = Color.Red
        ' The warning minutes setting has a single flag that follows straight after the eighth
        ' block and belongs to no timer. It is the highest index read, so it sets the minimum
        ' array length of 362.
        If b(361) = True Then lblAutoTimeWarningMinutes.ForeColor = Color.Red

    End Sub

End Class
