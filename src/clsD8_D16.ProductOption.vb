Option Strict Off
Option Explicit On

Partial Friend Class clsD8_D16
    Implements ILorroTix

    ''' <summary>
    ''' Every member takes an implicit value, starting at 0 for the first and rising by one per
    ''' line. Inserting, removing or reordering a member shifts the value of every member after it.
    ''' Any code that stores these numbers or indexes by them then reads a different option. The
    ''' list is grouped by field, not by unit. The same setting for consecutive users, zones or
    ''' readers sits in one contiguous run, so one unit's settings are spread across many runs.
    ''' The aliases that the shared-option routers name equal the member just above them and
    ''' shift nothing.
    ''' </summary>
    Enum ProductOption As Integer
        ''' <summary>
        ''' AccessUseReaderAddresses is value 0, the lowest in the list.
        ''' </summary>
        AccessUseReaderAddresses
        ''' <summary>
        ''' The first nine access members, 0 to 8, are single options that belong to no reader or
        ''' door. AccessArmSingleReadPushbutton here is 2. AccessSingleReadPushbutton further down
        ''' is an alias of 56, so the two similar names always refer to different slots.
        ''' </summary>
        AccessArmDoubleRead
        AccessArmSingleReadPushbutton
        AccessDisarm
        AccessLatchOrZoneFollow
        AccessDoorOutputExpanderZone
        ''' <summary>
        ''' AccessDoorDOTLTimerToMinutes is 6 and AccessDoorDOTLTimerToHours is 7, so the smaller
        ''' unit comes first. The auto-timer Minutes and Hours pair and the RTC fields later in the
        ''' list use the same order.
        ''' </summary>
        AccessDoorDOTLTimerToMinutes
        AccessDoorDOTLTimerToHours
        AccessDoorFlashKeypad
        ''' <summary>
        ''' AccessReaderNOutputAuxM = 9 + 8 × (N - 1) + (M - 1) for readers 1 to 3 and outputs 1 to
        ''' 8. For example, Reader2OutputAux3 = 9 + 8 + 2 = 19, and Reader3OutputAux8 = 32.
        ''' </summary>
        AccessReader1OutputAux1
        ''' <summary>
        ''' Within one reader the outputs step by 1, and between readers they step by 8.
        ''' AccessReader1OutputAux2 is 10, one above Aux1 at 9. A single counter walking up from 9
        ''' visits reader 1's eight outputs, then reader 2's, then reader 3's.
        ''' </summary>
        AccessReader1OutputAux2
        AccessReader1OutputAux3
        AccessReader1OutputAux4
        AccessReader1OutputAux5
        AccessReader1OutputAux6
        AccessReader1OutputAux7
        AccessReader1OutputAux8
        ''' <summary>
        ''' AccessReader2OutputAux1 is 17 = 9 + 8 × 1 + 0, the start of reader 2's eight outputs. A
        ''' ninth output added to reader 1 would push this to 18 and shift every later value by one.
        ''' </summary>
        AccessReader2OutputAux1
        AccessReader2OutputAux2
        AccessReader2OutputAux3
        AccessReader2OutputAux4
        AccessReader2OutputAux5
        AccessReader2OutputAux6
        AccessReader2OutputAux7
        AccessReader2OutputAux8
        ''' <summary>
        ''' Reader 3's block starts at 25 = 9 + 8 × 2. It ends at AccessReader3OutputAux8 = 32, and
        ''' the next value, 33, is a single strobe switch, not the start of a fourth reader.
        ''' </summary>
        AccessReader3OutputAux1
        AccessReader3OutputAux2
        AccessReader3OutputAux3
        AccessReader3OutputAux4
        AccessReader3OutputAux5
        AccessReader3OutputAux6
        AccessReader3OutputAux7
        AccessReader3OutputAux8
        ''' <summary>
        ''' AccessReaderEnableStrobe is 33. It separates the 24 reader-output members (9 to 32) from
        ''' the door zones, so those two runs are not adjacent.
        ''' </summary>
        AccessReaderEnableStrobe
        ''' <summary>
        ''' AccessDoorZoneN = 33 + N, so AccessDoorZone1 is 34 and AccessDoorZone16 is 49.
        ''' </summary>
        AccessDoorZone1
        ''' <summary>
        ''' AccessDoorZone2 is 35. Zone N here is AccessDoorZone1 + (N - 1). The zone runs near the
        ''' end of the list start at 1216 and have their own bases, so a door-zone value cannot
        ''' index them.
        ''' </summary>
        AccessDoorZone2
        AccessDoorZone3
        AccessDoorZone4
        AccessDoorZone5
        AccessDoorZone6
        AccessDoorZone7
        AccessDoorZone8
        AccessDoorZone9
        AccessDoorZone10
        AccessDoorZone11
        AccessDoorZone12
        AccessDoorZone13
        AccessDoorZone14
        AccessDoorZone15
        AccessDoorZone16
        ''' <summary>
        ''' AccessDoorLeftOpenTime is 50 = AccessDoorZone1 + 16. Because this single member follows
        ''' the door zones, AccessReader1OutputTimer is AccessDoorZone1 + 17, not + 16.
        ''' </summary>
        AccessDoorLeftOpenTime
        ''' <summary>
        ''' The three reader output timers are 51 to 53 and the three request-to-exit members are 54
        ''' to 56. Reader N is the base + (N - 1) in each run.
        ''' </summary>
        AccessReader1OutputTimer
        AccessReader2OutputTimer
        AccessReader3OutputTimer
        ''' <summary>
        ''' AccessReader1RequestToExit is 54. The two aliases after it are set explicitly to 54. The
        ''' next implicit member takes the value of the member just above it plus one, so
        ''' AccessReader2RequestToExit is 55, not 57.
        ''' </summary>
        AccessReader1RequestToExit
        ''' <summary>
        ''' AccessDisarmWithAlarmOnly and AccessLowSecurityPushbutton share 54 with reader 1's
        ''' request-to-exit. Writing through either alias writes that same slot, and the enum cannot
        ''' hold separate settings for them. Enum.ToString on 54 gives one of the three names, not
        ''' necessarily the one the caller used.
        ''' </summary>
        AccessDisarmWithAlarmOnly = AccessReader1RequestToExit
        AccessLowSecurityPushbutton = AccessReader1RequestToExit
        ''' <summary>
        ''' AccessReader2RequestToExit is 55, and its aliases AccessDisarmWithOutputOn and
        ''' AccessDisarmX2Pushbutton are 55 too. The fourth named member since 54 still takes only
        ''' the next value, because aliases do not advance the count.
        ''' </summary>
        AccessReader2RequestToExit
        AccessDisarmWithOutputOn = AccessReader2RequestToExit
        AccessDisarmX2Pushbutton = AccessReader2RequestToExit
        ''' <summary>
        ''' AccessReader3RequestToExit is 56, and it is the last access member. Its aliases
        ''' AccessSingleReadPushbutton and AccessAutoDisarmPushbutton are 56. Swapping
        ''' AccessSingleReadPushbutton with AccessArmSingleReadPushbutton (2) would read a different
        ''' option.
        ''' </summary>
        AccessReader3RequestToExit
        AccessSingleReadPushbutton = AccessReader3RequestToExit
        AccessAutoDisarmPushbutton = AccessReader3RequestToExit
        ''' <summary>
        ''' AlarmEntryDelayTime1 is 57, the first of the alarm options.
        ''' </summary>
        AlarmEntryDelayTime1
        ''' <summary>
        ''' AlarmEntryDelayTime2 is 58. The alarm timing values from 57 to 63 are single members,
        ''' with no per-area run. There are two entry delays but one exit delay, AlarmAreaExitDelay
        ''' at 59.
        ''' </summary>
        AlarmEntryDelayTime2
        AlarmAreaExitDelay
        AlarmResetTime
        AlarmSupervisoryTime
        AlarmSupervisoryRate
        AlarmEntryBeeps
        ''' <summary>
        ''' AlarmKeyswitchMonitorDisarm is 64 and carries the aliases MainOptionsPartialArm and
        ''' FA50Hz on the next two lines. FA50Hz is therefore 64, while Alarm50Hz further down is
        ''' 86. The similar names point to different slots.
        ''' </summary>
        AlarmKeyswitchMonitorDisarm
        MainOptionsPartialArm = AlarmKeyswitchMonitorDisarm
        FA50Hz = AlarmKeyswitchMonitorDisarm
        ''' <summary>
        ''' AlarmKeyswitchArmDisarm is 65, because the aliases at 64 do not advance the counter. Its
        ''' aliases MainOptionsSensitivity and LineFaultPanicDetection are also 65.
        ''' AlarmTamperLockout after them continues at 66.
        ''' </summary>
        AlarmKeyswitchArmDisarm
        MainOptionsSensitivity = AlarmKeyswitchArmDisarm
        LineFaultPanicDetection = AlarmKeyswitchArmDisarm
        AlarmTamperLockout
        AlarmDuressReset
        AlarmAutoExclude
        AlarmDisableDisplay
        AlarmSetExitWait
        ''' <summary>
        ''' The eight AlarmShortcut members run from ViewMemory at 71 to Medical at 78.
        ''' AlarmShortcutMonitor (73) and AlarmShortcutPanic (74) are single switches. They are not
        ''' the Monitor and Panic output groups, which start at 115 and 127.
        ''' </summary>
        AlarmShortcutViewMemory
        AlarmShortcutZoneExclude
        AlarmShortcutMonitor
        AlarmShortcutPanic
        AlarmShortcutArea1Arm
        AlarmShortcutArea2Arm
        AlarmShortcutFire
        AlarmShortcutMedical
        AlarmSirenAutoExclude
        AlarmStrobeFlashOnHomeArming
        AlarmExitDelayFactor
        AlarmMonitor2Second
        AlarmDay2Second
        AlarmPreMonitor
        AlarmArmDisarmChirp
        ''' <summary>
        ''' Alarm50Hz is 86 and AlarmDoubleKeyPanic is 87. KeypadDoubleKeyPanic, further down, is
        ''' 145, so the alarm and keypad double-key panic options occupy separate slots.
        ''' </summary>
        Alarm50Hz
        AlarmDoubleKeyPanic
        AlarmZoneSplit
        AlarmDisableMainsFail
        ''' <summary>
        ''' Alarm3k3Resistor is 90. OptionsEOLResistor is a separate member at 144, and neither is
        ''' an alias of the other.
        ''' </summary>
        Alarm3k3Resistor
        AlarmAutoReArm
        AlarmRadioBitCheck
        AlarmReadyDisplayOption
        AlarmArmUnsealWarning
        Alarm24HourZoneFireSiren
        AlarmRadioAuxTogglesAux1
        AlarmSingleShotArmStrobe
        AlarmQuietChirps
        ''' <summary>
        ''' AlarmPulseArea1Output is 99 and AlarmPulseArea2Output is 101.
        ''' AlarmStrobeFlashOnMedicalAlert (100) sits between them, so the area 2 member is not the
        ''' area 1 member + 1.
        ''' </summary>
        AlarmPulseArea1Output
        AlarmStrobeFlashOnMedicalAlert
        AlarmPulseArea2Output
        AlarmQuietMonitorSiren
        AlarmArm6Beeps
        AlarmRadioKeyMonitor
        AlarmDoublePressRadioPanic
        AlarmBeepsDuringExitDelay
        AlarmBeepsDuringMonitorExitDelay
        AlarmOutputExpansion
        AlarmAlternateFormat
        AlarmDayXpander
        AlarmExcludeXpander
        AlarmExpanderFormat2
        AlarmUserCodes13To16OutputPulse
        ''' <summary>
        ''' AlarmPassword is 114, the last of the single alarm switches that start at 66. That run
        ''' has no internal stride, so each member must be named rather than computed.
        ''' </summary>
        AlarmPassword
        ''' <summary>
        ''' Monitor, Day, Tamper, Panic and Supervision each take four members in the order Reset,
        ''' Strobe, Sonalert, Siren. The groups start at 115, 119, 123, 127 and 131. For example,
        ''' AlarmPanicSiren = 127 + 3 = 130.
        ''' </summary>
        AlarmMonitorReset
        ''' <summary>
        ''' AlarmMonitorStrobe is 116, at offset 1 in the Monitor group. A group member is its base
        ''' plus 0 for Reset, 1 for Strobe, 2 for Sonalert and 3 for Siren, and each base is 4 above
        ''' the one before.
        ''' </summary>
        AlarmMonitorStrobe
        AlarmMonitorSonalert
        AlarmMonitorSiren
        ''' <summary>
        ''' AlarmDayReset is 119 = 115 + 4, the start of the second four-member group.
        ''' </summary>
        AlarmDayReset
        AlarmDayStrobe
        AlarmDaySonalert
        AlarmDaySiren
        AlarmTamperReset
        AlarmTamperStrobe
        AlarmTamperSonalert
        AlarmTamperSiren
        AlarmPanicReset
        AlarmPanicStrobe
        AlarmPanicSonalert
        AlarmPanicSiren
        ''' <summary>
        ''' AlarmSupervisionReset at 131 starts the last group, and AlarmSupervisionSiren at 134
        ''' closes it. No member after 134 follows the four-step pattern.
        ''' </summary>
        AlarmSupervisionReset
        AlarmSupervisionStrobe
        AlarmSupervisionSonalert
        AlarmSupervisionSiren
        ''' <summary>
        ''' AlarmSupervisionWiredZoneInputs is 135. It comes directly after the Supervision group
        ''' but is not part of it, so a group index of 5 from 115 reaches this single switch. From
        ''' here to 150 the single options mix alarm, keypad and resistor settings with no stride.
        ''' </summary>
        AlarmSupervisionWiredZoneInputs
        AlarmKeyswitchLatched
        AlarmMonitorArmChirps
        AlarmMonitor4ButtonKey
        AlarmKeyswitchDisarmOnly
        AlarmKeyswitchArmOnly
        AlarmSmartBeep
        ''' <summary>
        ''' AlarmSlowEntryTimer1 is 142 and has no Timer2 member beside it.
        ''' AlarmKeyswitchArea2DisarmAllowed follows at 143.
        ''' </summary>
        AlarmSlowEntryTimer1
        AlarmKeyswitchArea2DisarmAllowed
        OptionsEOLResistor
        ''' <summary>
        ''' The three KeypadDoubleKey members are Panic 145, Fire 146 and Medical 147. They share no
        ''' value with AlarmDoubleKeyPanic (87) or with AlarmShortcutPanic, AlarmShortcutFire and
        ''' AlarmShortcutMedical (74, 77, 78).
        ''' </summary>
        KeypadDoubleKeyPanic
        KeypadDoubleKeyFire
        KeypadDoubleKeyMedical
        ''' <summary>
        ''' KeypadChimeEntryDayMode is 148 and KeypadChimeEntryMonitorMode is 149.
        ''' KeypadDisableOneDigitDisplay at 150 is the last single option before the siren levels.
        ''' </summary>
        KeypadChimeEntryDayMode
        KeypadChimeEntryMonitorMode
        KeypadDisableOneDigitDisplay
        ''' <summary>
        ''' The three siren level members are 151 to 153 and VoiceLocation is 154.
        ''' </summary>
        AlarmSirenLevel
        ''' <summary>
        ''' FireSirenLevel is 152 and ChirpSirenLevel is 153. VoiceLocation at 154 follows them but
        ''' is not a fourth level.
        ''' </summary>
        FireSirenLevel
        ChirpSirenLevel
        VoiceLocation
        ''' <summary>
        ''' The six AsciiBus include flags are 155 to 160.
        ''' </summary>
        AsciiBusIncludeAccessEvents
        ''' <summary>
        ''' AsciiBusIncludeAddress is 156. AsciiBusIncludeSealUnseal is last at 160 even though it
        ''' sorts before TimeStamp and Warnings, so the flags cannot be located by sorting their
        ''' names.
        ''' </summary>
        AsciiBusIncludeAddress
        AsciiBusIncludeAlarms
        AsciiBusIncludeTimeStamp
        AsciiBusIncludeWarnings
        AsciiBusIncludeSealUnseal
        ''' <summary>
        ''' Each auto-timer owns a run of 25 members in the same order. Timer N's field = 161 + 25 ×
        ''' (N - 1) + offset, where the offset is the field's position in this block (Minutes 0,
        ''' Hours 1, Sunday 2 … Aux2Pulse 24). For example, AutoTime3Area1Arm = 161 + 50 + 9 = 220.
        ''' </summary>
        AutoTime1Minutes
        ''' <summary>
        ''' Hours comes after Minutes here, so the hour is at offset 1 and the minute at offset 0.
        ''' </summary>
        AutoTime1Hours
        ''' <summary>
        ''' The seven day flags run from Sunday to Saturday at offsets 2 to 8, so timer 1's Sunday
        ''' is 163 and its Saturday is 169. With d counted from 0 for Sunday, timer N's day flag is
        ''' 161 + 25 × (N - 1) + 2 + d. For example, AutoTime4Friday = 161 + 75 + 2 + 5 = 243.
        ''' </summary>
        AutoTime1Sunday
        AutoTime1Monday
        AutoTime1Tuesday
        AutoTime1Wednesday
        AutoTime1Thursday
        AutoTime1Friday
        AutoTime1Saturday
        ''' <summary>
        ''' AutoTime1Area1Arm is 170, Area2Arm 171 and MonitorArm 172, at offsets 9 to 11. The
        ''' matching disarm members are at offsets 17 to 19 (178 to 180 for timer 1), so within any
        ''' block disarm = arm + 8.
        ''' </summary>
        AutoTime1Area1Arm
        AutoTime1Area2Arm
        AutoTime1MonitorArm
        ''' <summary>
        ''' CodeEnable and CodeDisable are offsets 12 and 13, which is 173 and 174 for timer 1. They
        ''' are separate slots, not one member with two states.
        ''' </summary>
        AutoTime1CodeEnable
        AutoTime1CodeDisable
        AutoTime1KeypadBeeps
        AutoTime1ResetOutputBeeps
        ''' <summary>
        ''' AutoTime1ExtendAutoTime is 177, at offset 16. It sits between the beep options and the
        ''' disarm members in every block.
        ''' </summary>
        AutoTime1ExtendAutoTime
        AutoTime1Area1Disarm
        AutoTime1Area2Disarm
        AutoTime1MonitorDisarm
        ''' <summary>
        ''' Offset 20 is named UsesAux56 in timers 1 to 4 but UsesAux78 in timers 5 to 8. Both names
        ''' occupy the same slot in their blocks. For example, AutoTime5UsesAux78 = 161 + 100 + 20 =
        ''' 281.
        ''' </summary>
        AutoTime1UsesAux56
        ''' <summary>
        ''' Aux1Toggle, Aux1Pulse, Aux2Toggle and Aux2Pulse close the block at offsets 21 to 24 (182
        ''' to 185). Aux2Pulse is the last member of each timer block, and the member after it is
        ''' the next timer's Minutes.
        ''' </summary>
        AutoTime1Aux1Toggle
        AutoTime1Aux1Pulse
        AutoTime1Aux2Toggle
        AutoTime1Aux2Pulse
        ''' <summary>
        ''' AutoTime2Minutes is 186 = 161 + 25. Adding a field to just one timer block would break
        ''' the stride of 25 for every timer after it.
        ''' </summary>
        AutoTime2Minutes
        AutoTime2Hours
        AutoTime2Sunday
        AutoTime2Monday
        AutoTime2Tuesday
        AutoTime2Wednesday
        AutoTime2Thursday
        AutoTime2Friday
        AutoTime2Saturday
        AutoTime2Area1Arm
        AutoTime2Area2Arm
        AutoTime2MonitorArm
        AutoTime2CodeEnable
        AutoTime2CodeDisable
        AutoTime2KeypadBeeps
        AutoTime2ResetOutputBeeps
        AutoTime2ExtendAutoTime
        AutoTime2Area1Disarm
        AutoTime2Area2Disarm
        AutoTime2MonitorDisarm
        AutoTime2UsesAux56
        AutoTime2Aux1Toggle
        AutoTime2Aux1Pulse
        AutoTime2Aux2Toggle
        AutoTime2Aux2Pulse
        ''' <summary>
        ''' AutoTime3Minutes is 211 = 161 + 25 × 2, and AutoTime3Hours is 212.
        ''' </summary>
        AutoTime3Minutes
        AutoTime3Hours
        AutoTime3Sunday
        AutoTime3Monday
        AutoTime3Tuesday
        AutoTime3Wednesday
        AutoTime3Thursday
        AutoTime3Friday
        AutoTime3Saturday
        AutoTime3Area1Arm
        AutoTime3Area2Arm
        AutoTime3MonitorArm
        AutoTime3CodeEnable
        AutoTime3CodeDisable
        AutoTime3KeypadBeeps
        AutoTime3ResetOutputBeeps
        AutoTime3ExtendAutoTime
        AutoTime3Area1Disarm
        AutoTime3Area2Disarm
        AutoTime3MonitorDisarm
        AutoTime3UsesAux56
        AutoTime3Aux1Toggle
        AutoTime3Aux1Pulse
        AutoTime3Aux2Toggle
        AutoTime3Aux2Pulse
        ''' <summary>
        ''' AutoTime4Minutes is 236 = 161 + 25 × 3.
        ''' </summary>
        AutoTime4Minutes
        AutoTime4Hours
        AutoTime4Sunday
        AutoTime4Monday
        AutoTime4Tuesday
        AutoTime4Wednesday
        AutoTime4Thursday
        AutoTime4Friday
        AutoTime4Saturday
        AutoTime4Area1Arm
        AutoTime4Area2Arm
        AutoTime4MonitorArm
        AutoTime4CodeEnable
        AutoTime4CodeDisable
        AutoTime4KeypadBeeps
        AutoTime4ResetOutputBeeps
        AutoTime4ExtendAutoTime
        AutoTime4Area1Disarm
        AutoTime4Area2Disarm
        AutoTime4MonitorDisarm
        ''' <summary>
        ''' AutoTime4UsesAux56 is 256, the last member named UsesAux56. Offset 20 in the next block
        ''' is UsesAux78.
        ''' </summary>
        AutoTime4UsesAux56
        AutoTime4Aux1Toggle
        AutoTime4Aux1Pulse
        AutoTime4Aux2Toggle
        AutoTime4Aux2Pulse
        ''' <summary>
        ''' AutoTime5Minutes is 261 = 161 + 25 × 4. It is the first of the four blocks that name
        ''' offset 20 UsesAux78.
        ''' </summary>
        AutoTime5Minutes
        AutoTime5Hours
        AutoTime5Sunday
        AutoTime5Monday
        AutoTime5Tuesday
        AutoTime5Wednesday
        AutoTime5Thursday
        AutoTime5Friday
        AutoTime5Saturday
        AutoTime5Area1Arm
        AutoTime5Area2Arm
        AutoTime5MonitorArm
        AutoTime5CodeEnable
        AutoTime5CodeDisable
        AutoTime5KeypadBeeps
        AutoTime5ResetOutputBeeps
        AutoTime5ExtendAutoTime
        AutoTime5Area1Disarm
        AutoTime5Area2Disarm
        AutoTime5MonitorDisarm
        AutoTime5UsesAux78
        AutoTime5Aux1Toggle
        AutoTime5Aux1Pulse
        AutoTime5Aux2Toggle
        AutoTime5Aux2Pulse
        ''' <summary>
        ''' AutoTime6Minutes is 286 = 161 + 25 × 5.
        ''' </summary>
        AutoTime6Minutes
        AutoTime6Hours
        AutoTime6Sunday
        AutoTime6Monday
        AutoTime6Tuesday
        AutoTime6Wednesday
        AutoTime6Thursday
        AutoTime6Friday
        AutoTime6Saturday
        AutoTime6Area1Arm
        AutoTime6Area2Arm
        AutoTime6MonitorArm
        AutoTime6CodeEnable
        AutoTime6CodeDisable
        AutoTime6KeypadBeeps
        AutoTime6ResetOutputBeeps
        AutoTime6ExtendAutoTime
        AutoTime6Area1Disarm
        AutoTime6Area2Disarm
        AutoTime6MonitorDisarm
        AutoTime6UsesAux78
        AutoTime6Aux1Toggle
        AutoTime6Aux1Pulse
        AutoTime6Aux2Toggle
        AutoTime6Aux2Pulse
        ''' <summary>
        ''' AutoTime7Minutes is 311 = 161 + 25 × 6.
        ''' </summary>
        AutoTime7Minutes
        AutoTime7Hours
        AutoTime7Sunday
        AutoTime7Monday
        AutoTime7Tuesday
        AutoTime7Wednesday
        AutoTime7Thursday
        AutoTime7Friday
        AutoTime7Saturday
        AutoTime7Area1Arm
        AutoTime7Area2Arm
        AutoTime7MonitorArm
        AutoTime7CodeEnable
        AutoTime7CodeDisable
        AutoTime7KeypadBeeps
        AutoTime7ResetOutputBeeps
        AutoTime7ExtendAutoTime
        AutoTime7Area1Disarm
        AutoTime7Area2Disarm
        AutoTime7MonitorDisarm
        AutoTime7UsesAux78
        AutoTime7Aux1Toggle
        AutoTime7Aux1Pulse
        AutoTime7Aux2Toggle
        AutoTime7Aux2Pulse
        ''' <summary>
        ''' AutoTime8Minutes is 336 = 161 + 25 × 7. The count of timers is fixed by these blocks,
        ''' and a ninth block inserted after this one would move AutoTimeWarningMinutes and
        ''' everything after it up by 25.
        ''' </summary>
        AutoTime8Minutes
        AutoTime8Hours
        AutoTime8Sunday
        AutoTime8Monday
        AutoTime8Tuesday
        AutoTime8Wednesday
        AutoTime8Thursday
        AutoTime8Friday
        AutoTime8Saturday
        AutoTime8Area1Arm
        AutoTime8Area2Arm
        AutoTime8MonitorArm
        AutoTime8CodeEnable
        AutoTime8CodeDisable
        AutoTime8KeypadBeeps
        AutoTime8ResetOutputBeeps
        AutoTime8ExtendAutoTime
        AutoTime8Area1Disarm
        AutoTime8Area2Disarm
        AutoTime8MonitorDisarm
        AutoTime8UsesAux78
        AutoTime8Aux1Toggle
        AutoTime8Aux1Pulse
        AutoTime8Aux2Toggle
        AutoTime8Aux2Pulse
        ''' <summary>
        ''' AutoTimeWarningMinutes is 361, directly after the last timer block, which ends at
        ''' AutoTime8Aux2Pulse = 360.
        ''' </summary>
        AutoTimeWarningMinutes
        ''' <summary>
        ''' This single switch (362) is separate from the per-user UserNAutoTimeEnable run that
        ''' starts at 1160.
        ''' </summary>
        AutoTimeEnableAutoTimeUserCodes
        ''' <summary>
        ''' The first Aux groups have 8, 8, 9 and 9 members, so there is no fixed stride between
        ''' outputs. ZoneAlarm is the first member for Aux1 (363) and Aux2 (371), but the second for
        ''' Aux3 (380) and Aux4 (389).
        ''' </summary>
        Aux1ZoneAlarm
        ''' <summary>
        ''' Aux1Supervision is 364. Aux1 and Aux2 hold ZoneAlarm, Supervision, RemoteControl,
        ''' DoorOpenTooLong and Reader at the same offsets: 0, 1, 5, 6 and 7. At offsets 2 to 4 they
        ''' hold different options, so an Aux1 member + 8 matches in meaning only at those five
        ''' offsets.
        ''' </summary>
        Aux1Supervision
        Aux1RadioPanicButtonToggle
        Aux1RadioPanicButtonPulse
        ''' <summary>
        ''' Aux1P121E5E is 367, at offset 4 of Aux1's first group. Aux2's member at offset 4 is
        ''' Aux2TelephoneLineFail (375).
        ''' </summary>
        Aux1P121E5E
        Aux1RemoteControl
        Aux1DoorOpenTooLong
        ''' <summary>
        ''' Aux1Reader is 370, the last of Aux1's eight members, and Aux2ZoneAlarm follows at 371.
        ''' </summary>
        Aux1Reader
        Aux2ZoneAlarm
        Aux2Supervision
        Aux2RadioAuxButtonToggle
        Aux2RadioAuxButtonPulse
        Aux2TelephoneLineFail
        Aux2RemoteControl
        Aux2DoorOpenTooLong
        Aux2Reader
        ''' <summary>
        ''' Aux3ArmArea1 is 379 and comes before Aux3ZoneAlarm. Aux4 likewise opens with
        ''' Aux4ArmArea2 at 388. These leading members give Aux3 and Aux4 nine members each and move
        ''' ZoneAlarm to offset 1.
        ''' </summary>
        Aux3ArmArea1
        Aux3ZoneAlarm
        ''' <summary>
        ''' Aux3P123E2E is 381 and Aux3P123E5E is 384. The two are three apart, with AutoTimer and
        ''' RadioKeyPanicPulses between them.
        ''' </summary>
        Aux3P123E2E
        Aux3AutoTimer
        Aux3RadioKeyPanicPulses
        Aux3P123E5E
        Aux3RemoteControl
        ''' <summary>
        ''' Aux3RemoteControl is 385 and Aux3RemoteControlPulse is 386. Aux1 and Aux2 have
        ''' RemoteControl but no RemoteControlPulse, so offset-based code cannot treat all four
        ''' outputs alike.
        ''' </summary>
        Aux3RemoteControlPulse
        ''' <summary>
        ''' Aux3Reader is 387 and Aux4Reader is 396, each the last member of its group, while
        ''' Aux1Reader and Aux2Reader are 370 and 378. From one output's Reader to the next the step
        ''' is 8, then 9, then 9.
        ''' </summary>
        Aux3Reader
        Aux4ArmArea2
        Aux4ZoneAlarm
        Aux4ExtensionSonalert
        Aux4AutoTimer
        Aux4RadioKeyAuxButtonPulse
        Aux4DiallerReportFail
        Aux4RemoteControl
        Aux4RemoteControlPulse
        Aux4Reader
        ''' <summary>
        ''' The second Aux groups have 8 members each for outputs 1 to 4, starting at 397, 405, 413
        ''' and 421. Each ends with PulseTime, for example Aux1PulseTime = 404.
        ''' </summary>
        Aux1Area1Armed
        ''' <summary>
        ''' In each of these groups the offsets are Area1Armed 0, Area2Armed 1, MonitorArmed 2,
        ''' KeypadToggle 3, TelephoneRemoteToggle 4, ReverseOutputOnArming 5, PulseOutput 6 and
        ''' PulseTime 7. Aux output N's member is 397 + 8 × (N - 1) + offset for N from 1 to 4. For
        ''' example, Aux3KeypadToggle = 397 + 16 + 3 = 416.
        ''' </summary>
        Aux1Area2Armed
        Aux1MonitorArmed
        Aux1KeypadToggle
        Aux1TelephoneRemoteToggle
        Aux1ReverseOutputOnArming
        Aux1PulseOutput
        Aux1PulseTime
        ''' <summary>
        ''' Aux2Area1Armed is 405 = 397 + 8.
        ''' </summary>
        Aux2Area1Armed
        Aux2Area2Armed
        Aux2MonitorArmed
        Aux2KeypadToggle
        Aux2TelephoneRemoteToggle
        Aux2ReverseOutputOnArming
        Aux2PulseOutput
        Aux2PulseTime
        Aux3Area1Armed
        Aux3Area2Armed
        Aux3MonitorArmed
        Aux3KeypadToggle
        Aux3TelephoneRemoteToggle
        Aux3ReverseOutputOnArming
        Aux3PulseOutput
        Aux3PulseTime
        ''' <summary>
        ''' Aux4Area1Armed is 421. Aux4PulseTime at 428 ends the eight-member stride, and
        ''' Aux5KeypadToggle at 429 begins groups with a different layout.
        ''' </summary>
        Aux4Area1Armed
        Aux4Area2Armed
        Aux4MonitorArmed
        Aux4KeypadToggle
        Aux4TelephoneRemoteToggle
        Aux4ReverseOutputOnArming
        Aux4PulseOutput
        Aux4PulseTime
        ''' <summary>
        ''' Outputs 5 to 8 have only 5 members each, starting at 429, 434, 439 and 444. Their stride
        ''' is 5, not the 8 used for outputs 1 to 4.
        ''' </summary>
        Aux5KeypadToggle
        ''' <summary>
        ''' Outputs 5 to 8 use the offsets KeypadToggle 0, TelephoneRemoteToggle 1, Reader 2,
        ''' PulseOutput 3 and PulseTime 4, so the member is 429 + 5 × (N - 5) + offset. For example,
        ''' Aux7Reader = 429 + 10 + 2 = 441. KeypadToggle is offset 3 for outputs 1 to 4 but offset
        ''' 0 here.
        ''' </summary>
        Aux5TelephoneRemoteToggle
        ''' <summary>
        ''' Aux5Reader is 431. The Reader members of outputs 5 to 8 are in this block, while those
        ''' of outputs 1 to 4 are in the first group block (370, 378, 387, 396). No single base and
        ''' stride reaches all eight.
        ''' </summary>
        Aux5Reader
        Aux5PulseOutput
        Aux5PulseTime
        ''' <summary>
        ''' Aux6KeypadToggle is 434 = 429 + 5.
        ''' </summary>
        Aux6KeypadToggle
        Aux6TelephoneRemoteToggle
        Aux6Reader
        Aux6PulseOutput
        Aux6PulseTime
        Aux7KeypadToggle
        Aux7TelephoneRemoteToggle
        Aux7Reader
        Aux7PulseOutput
        Aux7PulseTime
        Aux8KeypadToggle
        Aux8TelephoneRemoteToggle
        Aux8Reader
        Aux8PulseOutput
        ''' <summary>
        ''' Aux8PulseTime is 448, the last Aux member, and CBusEnable follows at 449.
        ''' </summary>
        Aux8PulseTime
        ''' <summary>
        ''' CBusEnable is 449, so CBusOutputControlN = 449 + N, from 450 to 465.
        ''' </summary>
        CBusEnable
        ''' <summary>
        ''' CBusOutputControl1 is 450. The names count controls from 1, so control N is CBusEnable +
        ''' N. A zero-based index i needs CBusOutputControl1 + i.
        ''' </summary>
        CBusOutputControl1
        CBusOutputControl2
        CBusOutputControl3
        CBusOutputControl4
        CBusOutputControl5
        CBusOutputControl6
        CBusOutputControl7
        CBusOutputControl8
        CBusOutputControl9
        CBusOutputControl10
        CBusOutputControl11
        CBusOutputControl12
        CBusOutputControl13
        CBusOutputControl14
        CBusOutputControl15
        ''' <summary>
        ''' CBusOutputControl16 is 465. The next member, at 466, is the first CBus address and not a
        ''' seventeenth control.
        ''' </summary>
        CBusOutputControl16
        ''' <summary>
        ''' The five CBus address members follow the output controls as 466 to 470.
        ''' </summary>
        CBusARMApplicationAddress
        ''' <summary>
        ''' CBusARMArea1GroupAddress (467) and CBusARMArea2GroupAddress (468) are adjacent. The
        ''' combined CBusARMAreas1_2GroupAddress at 469 is its own slot, and
        ''' CBusMONITOR_ARMGroupAddress at 470 is the last CBus member.
        ''' </summary>
        CBusARMArea1GroupAddress
        CBusARMArea2GroupAddress
        CBusARMAreas1_2GroupAddress
        CBusMONITOR_ARMGroupAddress
        ''' <summary>
        ''' The single-number dialler phone entries start here at 471, with each kind listed
        ''' separately rather than as an indexed run.
        ''' </summary>
        DiallerFollowMePhoneNo
        ''' <summary>
        ''' DiallerPrimaryPhoneNo is 472 and DiallerSecondaryPhoneNo is 473. Each phone entry from
        ''' 471 to 484 stands alone, so a new number of any kind means a new member in the middle
        ''' and a shift of every value after it.
        ''' </summary>
        DiallerPrimaryPhoneNo
        DiallerSecondaryPhoneNo
        DiallerTestCallsPhoneNo
        DiallerCallBackPhoneNo
        ''' <summary>
        ''' DiallerContactIDPhoneNumber1 and 2 are 476 and 477. DiallerContactIDTestCallPhoneNumber
        ''' follows at 478, separate from DiallerTestCallsPhoneNo at 474.
        ''' </summary>
        DiallerContactIDPhoneNumber1
        DiallerContactIDPhoneNumber2
        DiallerContactIDTestCallPhoneNumber
        ''' <summary>
        ''' DiallerAudiblePhoneNumber1 to 3 are 479 to 481. The AlarmsOnly, EmergenciesOnly and
        ''' WarningsOnly numbers at 482 to 484 follow them. An index counted up from 479 reaches
        ''' those three even though they are not numbered 4 to 6 by name.
        ''' </summary>
        DiallerAudiblePhoneNumber1
        DiallerAudiblePhoneNumber2
        DiallerAudiblePhoneNumber3
        DiallerAudiblePhoneNumberAlarmsOnly
        DiallerAudiblePhoneNumberEmergenciesOnly
        DiallerAudiblePhoneNumberWarningsOnly
        ''' <summary>
        ''' DiallerSMSPhoneNumberN = 484 + N, so the ten numbers are 485 to 494.
        ''' </summary>
        DiallerSMSPhoneNumber1
        ''' <summary>
        ''' DiallerSMSPhoneNumber2 is 486. DiallerAccountNumber1 follows number 10 at 495, so an
        ''' index past 10 lands on an account number, not an eleventh phone number.
        ''' </summary>
        DiallerSMSPhoneNumber2
        DiallerSMSPhoneNumber3
        DiallerSMSPhoneNumber4
        DiallerSMSPhoneNumber5
        DiallerSMSPhoneNumber6
        DiallerSMSPhoneNumber7
        DiallerSMSPhoneNumber8
        DiallerSMSPhoneNumber9
        DiallerSMSPhoneNumber10
        ''' <summary>
        ''' The two account numbers are 495 and 496.
        ''' </summary>
        DiallerAccountNumber1
        DiallerAccountNumber2
        ''' <summary>
        ''' The dialler settings from DiallerRequiredRings (497) to DiallerReportingFormat (503) are
        ''' single values. The event lists begin after them at 504.
        ''' </summary>
        DiallerRequiredRings
        DiallerTestCallInterval
        DiallerTimeBeforeNextTestCall
        DiallerIPPollTimeInterval
        DiallerZoneRestoral
        DiallerDiallingMethod
        DiallerReportingFormat
        ''' <summary>
        ''' The alarm list runs from 504 (Duress) to 518 (CBusFail), which is 15 members. The
        ''' restore list that follows has only 14 members and no CBusFail. For each event in both
        ''' lists, the restore value is the alarm value + 15. For example, MainsFail alarm is 517
        ''' and restore is 532.
        ''' </summary>
        DiallerMiscAlarmDuress
        ''' <summary>
        ''' DiallerMiscAlarmMedical is 505. All four event lists use the same order: Duress,
        ''' Medical, Panic, Fire, PanelTamper, ExitTamper, KpadTamper, Install, RadioTamper,
        ''' RadioPanic, RadioBattery, SupervisionFail, PanelBattery, MainsFail. For event position p
        ''' counted from 0, the alarm is 504 + p and the restore is 519 + p.
        ''' </summary>
        DiallerMiscAlarmMedical
        DiallerMiscAlarmPanic
        DiallerMiscAlarmFire
        DiallerMiscAlarmPanelTamper
        DiallerMiscAlarmExitTamper
        DiallerMiscAlarmKpadTamper
        DiallerMiscAlarmInstall
        DiallerMiscAlarmRadioTamper
        DiallerMiscAlarmRadioPanic
        DiallerMiscAlarmRadioBattery
        DiallerMiscAlarmSupervisionFail
        DiallerMiscAlarmPanelBattery
        DiallerMiscAlarmMainsFail
        ''' <summary>
        ''' DiallerMiscAlarmCBusFail is 518, the fifteenth alarm, and it has no restore partner. The
        ''' restore list starts directly after it at 519, so the alarm list's length of 15 sets the
        ''' restore offset.
        ''' </summary>
        DiallerMiscAlarmCBusFail
        DiallerMiscRestoreDuress
        DiallerMiscRestoreMedical
        DiallerMiscRestorePanic
        DiallerMiscRestoreFire
        DiallerMiscRestorePanelTamper
        DiallerMiscRestoreExitTamper
        DiallerMiscRestoreKpadTamper
        DiallerMiscRestoreInstall
        DiallerMiscRestoreRadioTamper
        DiallerMiscRestoreRadioPanic
        DiallerMiscRestoreRadioBattery
        DiallerMiscRestoreSupervisionFail
        DiallerMiscRestorePanelBattery
        ''' <summary>
        ''' DiallerMiscRestoreMainsFail is 532, the last non-SMS restore. The SMS alarm list starts
        ''' at 533 with Duress.
        ''' </summary>
        DiallerMiscRestoreMainsFail
        ''' <summary>
        ''' The SMS alarm list (533 to 546) and SMS restore list (547 to 560) each have 14 members
        ''' and no CBusFail. Here the restore value is the alarm value + 14, not the + 15 used by
        ''' the non-SMS lists above. For example, SMS Duress alarm is 533 and restore is 547.
        ''' </summary>
        DiallerSMSMiscAlarmDuress
        ''' <summary>
        ''' DiallerSMSMiscAlarmMedical is 534. For each event the two lists share, SMS alarm =
        ''' non-SMS alarm + 29 and SMS restore = non-SMS restore + 28. For example, Duress is 504 to
        ''' 533 for the alarm and 519 to 547 for the restore.
        ''' </summary>
        DiallerSMSMiscAlarmMedical
        DiallerSMSMiscAlarmPanic
        DiallerSMSMiscAlarmFire
        DiallerSMSMiscAlarmPanelTamper
        DiallerSMSMiscAlarmExitTamper
        DiallerSMSMiscAlarmKpadTamper
        DiallerSMSMiscAlarmInstall
        DiallerSMSMiscAlarmRadioTamper
        DiallerSMSMiscAlarmRadioPanic
        DiallerSMSMiscAlarmRadioBattery
        DiallerSMSMiscAlarmSupervisionFail
        DiallerSMSMiscAlarmPanelBattery
        ''' <summary>
        ''' DiallerSMSMiscAlarmMainsFail is 546. With no SMS CBusFail, the SMS restore list starts
        ''' at 547 and the SMS restore offset is 14.
        ''' </summary>
        DiallerSMSMiscAlarmMainsFail
        DiallerSMSMiscRestoreDuress
        DiallerSMSMiscRestoreMedical
        DiallerSMSMiscRestorePanic
        DiallerSMSMiscRestoreFire
        DiallerSMSMiscRestorePanelTamper
        DiallerSMSMiscRestoreExitTamper
        DiallerSMSMiscRestoreKpadTamper
        DiallerSMSMiscRestoreInstall
        DiallerSMSMiscRestoreRadioTamper
        DiallerSMSMiscRestoreRadioPanic
        DiallerSMSMiscRestoreRadioBattery
        DiallerSMSMiscRestoreSupervisionFail
        DiallerSMSMiscRestorePanelBattery
        DiallerSMSMiscRestoreMainsFail
        ''' <summary>
        ''' The Area 1 and Area 2 open/close SMS flags are 561 and 562.
        ''' </summary>
        DiallerSendArea1OpenCloseSMSReports
        DiallerSendArea2OpenCloseSMSReports
        ''' <summary>
        ''' DiallerTestCallEnabled is 563. From here to 592 each dialler flag is a single member.
        ''' The area report flags at 579 and 580 are separate from the two SMS open/close flags at
        ''' 561 and 562.
        ''' </summary>
        DiallerTestCallEnabled
        DiallerEnableRemoteUDload
        DiallerEnableAnswer1stCall
        DiallerEnableRemoteArming
        DiallerEnableRemoteDisarming
        DiallerEnableRemoteOutputControl
        DiallerEnableRemoteStatusReporting
        DiallerEnableRemoteEventReporting
        DiallerEnableRemoteCallBack
        DiallerDialAlternativeNumber
        DiallerDialWithDialTone
        DiallerEnableReportingSMS
        DiallerDial4Attempts
        DiallerReduceToneDialling
        DiallerReduceToneSendingMessage
        DiallerReduceToneModem
        DiallerReportArea1OpenClose
        DiallerReportArea2OpenClose
        Dialler2secSirenOnKissoff
        Dialler2secStrobeOnKissoff
        ''' <summary>
        ''' The DiallerReport members from ForcedOpening at 583 to DelayedMainsFail at 587 are five
        ''' adjacent single flags. DiallerReportingFormat (503) and the area open/close report flags
        ''' are not part of this run.
        ''' </summary>
        DiallerReportForcedOpening
        DiallerReportDelayClosing
        DiallerReportManualExclude
        DiallerReportAutoExclude
        DiallerReportDelayedMainsFail
        DiallerListenIn
        DiallerEnableSwingerShutdown
        DiallerEnableLineFaultMonitor
        DiallerEnableLineFailAux2
        ''' <summary>
        ''' DiallerMasterCodeClearsDialAttempts is 592. DiallerTestReportClock at 593 closes the
        ''' dialler options, and RTCMinute follows at 594.
        ''' </summary>
        DiallerMasterCodeClearsDialAttempts
        ''' <summary>
        ''' DiallerTestReportClock is 593, the last dialler option.
        ''' </summary>
        DiallerTestReportClock
        ''' <summary>
        ''' The clock fields run from smallest to largest unit: RTCMinute 594, RTCHour 595, RTCDay
        ''' 596, RTCMonth 597, RTCYear 598.
        ''' </summary>
        RTCMinute
        ''' <summary>
        ''' RTCHour is 595. A loop from RTCMinute up to RTCYear meets minute, hour, day, month and
        ''' year in that order. Reading the year first means counting down from 598.
        ''' </summary>
        RTCHour
        RTCDay
        RTCMonth
        RTCYear
        ''' <summary>
        ''' UserCodeN = 598 + N, so UserCode1 is 599 and UserCode56 is 654.
        ''' </summary>
        UserCode1
        ''' <summary>
        ''' UserCode2 is 600, and user N's code is UserCode1 + (N - 1) for N from 1 to 56. The field
        ''' runs that follow are 57 above the matching code, not 56, because InstallerCode sits
        ''' between them: UserType1 (656) - UserCode1 (599) = 57.
        ''' </summary>
        UserCode2
        UserCode3
        UserCode4
        UserCode5
        UserCode6
        UserCode7
        UserCode8
        UserCode9
        UserCode10
        UserCode11
        UserCode12
        UserCode13
        UserCode14
        UserCode15
        UserCode16
        UserCode17
        UserCode18
        UserCode19
        UserCode20
        UserCode21
        UserCode22
        UserCode23
        UserCode24
        UserCode25
        UserCode26
        UserCode27
        UserCode28
        UserCode29
        UserCode30
        UserCode31
        UserCode32
        UserCode33
        UserCode34
        UserCode35
        UserCode36
        UserCode37
        UserCode38
        UserCode39
        UserCode40
        UserCode41
        UserCode42
        UserCode43
        UserCode44
        UserCode45
        UserCode46
        UserCode47
        UserCode48
        UserCode49
        UserCode50
        UserCode51
        UserCode52
        UserCode53
        UserCode54
        UserCode55
        ''' <summary>
        ''' UserCode56 is 654, the last user code. InstallerCode follows at 655, so a 57th user
        ''' would have to displace it.
        ''' </summary>
        UserCode56
        ''' <summary>
        ''' InstallerCode is 655 and sits between UserCode56 (654) and UserType1 (656). Stepping 56
        ''' from UserCode1 lands here, not on UserType1. A loop over UserCode1 + 0 to 55 stops
        ''' before it, but a loop to 56 includes it.
        ''' </summary>
        InstallerCode
        ''' <summary>
        ''' UserTypeN = 655 + N, from 656 to 711. From here, every per-user run has 56 members and
        ''' starts 56 after the previous one.
        ''' </summary>
        UserType1
        ''' <summary>
        ''' UserType2 is 657, and user N's type is UserType1 + (N - 1). From UserType1 onward, the
        ''' same user's member in the next run is 56 higher: UserType1 656 to User1Area1 712.
        ''' </summary>
        UserType2
        UserType3
        UserType4
        UserType5
        UserType6
        UserType7
        UserType8
        UserType9
        UserType10
        UserType11
        UserType12
        UserType13
        UserType14
        UserType15
        UserType16
        UserType17
        UserType18
        UserType19
        UserType20
        UserType21
        UserType22
        UserType23
        UserType24
        UserType25
        UserType26
        UserType27
        UserType28
        UserType29
        UserType30
        UserType31
        UserType32
        UserType33
        UserType34
        UserType35
        UserType36
        UserType37
        UserType38
        UserType39
        UserType40
        UserType41
        UserType42
        UserType43
        UserType44
        UserType45
        UserType46
        UserType47
        UserType48
        UserType49
        UserType50
        UserType51
        UserType52
        UserType53
        UserType54
        UserType55
        UserType56
        ''' <summary>
        ''' UserNArea1 = 711 + N, and each later per-user run adds 56 to its base. The bases are
        ''' Area2 768, ArmOnly 824, CodeOnlyArm 880, RadioKey 936, Reader1Enable 992, Reader2Enable
        ''' 1048, Reader3Enable 1104 and AutoTimeEnable 1160. For example, User10Reader2Enable =
        ''' 1048 + 9 = 1057.
        ''' </summary>
        User1Area1
        ''' <summary>
        ''' User2Area1 is 713. The runs are grouped by field, so one user's Area1 and Area2 are 56
        ''' apart rather than adjacent. For example, User3Area1 is 714 and User3Area2 is 770.
        ''' </summary>
        User2Area1
        User3Area1
        User4Area1
        User5Area1
        User6Area1
        User7Area1
        User8Area1
        User9Area1
        User10Area1
        User11Area1
        User12Area1
        User13Area1
        User14Area1
        User15Area1
        User16Area1
        User17Area1
        User18Area1
        User19Area1
        User20Area1
        User21Area1
        User22Area1
        User23Area1
        User24Area1
        User25Area1
        User26Area1
        User27Area1
        User28Area1
        User29Area1
        User30Area1
        User31Area1
        User32Area1
        User33Area1
        User34Area1
        User35Area1
        User36Area1
        User37Area1
        User38Area1
        User39Area1
        User40Area1
        User41Area1
        User42Area1
        User43Area1
        User44Area1
        User45Area1
        User46Area1
        User47Area1
        User48Area1
        User49Area1
        User50Area1
        User51Area1
        User52Area1
        User53Area1
        User54Area1
        User55Area1
        ''' <summary>
        ''' User56Area1 is 767, and User1Area2 follows at 768. An index one past user 56 in any
        ''' per-user run reads user 1 of the next run without error.
        ''' </summary>
        User56Area1
        ''' <summary>
        ''' User1Area2 is 768 = User1Area1 + 56.
        ''' </summary>
        User1Area2
        User2Area2
        User3Area2
        User4Area2
        User5Area2
        User6Area2
        User7Area2
        User8Area2
        User9Area2
        User10Area2
        User11Area2
        User12Area2
        User13Area2
        User14Area2
        User15Area2
        User16Area2
        User17Area2
        User18Area2
        User19Area2
        User20Area2
        User21Area2
        User22Area2
        User23Area2
        User24Area2
        User25Area2
        User26Area2
        User27Area2
        User28Area2
        User29Area2
        User30Area2
        User31Area2
        User32Area2
        User33Area2
        User34Area2
        User35Area2
        User36Area2
        User37Area2
        User38Area2
        User39Area2
        User40Area2
        User41Area2
        User42Area2
        User43Area2
        User44Area2
        User45Area2
        User46Area2
        User47Area2
        User48Area2
        User49Area2
        User50Area2
        User51Area2
        User52Area2
        User53Area2
        User54Area2
        User55Area2
        User56Area2
        ''' <summary>
        ''' User1ArmOnly is 824, the third per-user field run.
        ''' </summary>
        User1ArmOnly
        User2ArmOnly
        User3ArmOnly
        User4ArmOnly
        User5ArmOnly
        User6ArmOnly
        User7ArmOnly
        User8ArmOnly
        User9ArmOnly
        User10ArmOnly
        User11ArmOnly
        User12ArmOnly
        User13ArmOnly
        User14ArmOnly
        User15ArmOnly
        User16ArmOnly
        User17ArmOnly
        User18ArmOnly
        User19ArmOnly
        User20ArmOnly
        User21ArmOnly
        User22ArmOnly
        User23ArmOnly
        User24ArmOnly
        User25ArmOnly
        User26ArmOnly
        User27ArmOnly
        User28ArmOnly
        User29ArmOnly
        User30ArmOnly
        User31ArmOnly
        User32ArmOnly
        User33ArmOnly
        User34ArmOnly
        User35ArmOnly
        User36ArmOnly
        User37ArmOnly
        User38ArmOnly
        User39ArmOnly
        User40ArmOnly
        User41ArmOnly
        User42ArmOnly
        User43ArmOnly
        User44ArmOnly
        User45ArmOnly
        User46ArmOnly
        User47ArmOnly
        User48ArmOnly
        User49ArmOnly
        User50ArmOnly
        User51ArmOnly
        User52ArmOnly
        User53ArmOnly
        User54ArmOnly
        User55ArmOnly
        User56ArmOnly
        ''' <summary>
        ''' User1CodeOnlyArm is 880 = 824 + 56.
        ''' </summary>
        User1CodeOnlyArm
        User2CodeOnlyArm
        User3CodeOnlyArm
        User4CodeOnlyArm
        User5CodeOnlyArm
        User6CodeOnlyArm
        User7CodeOnlyArm
        User8CodeOnlyArm
        User9CodeOnlyArm
        User10CodeOnlyArm
        User11CodeOnlyArm
        User12CodeOnlyArm
        User13CodeOnlyArm
        User14CodeOnlyArm
        User15CodeOnlyArm
        User16CodeOnlyArm
        User17CodeOnlyArm
        User18CodeOnlyArm
        User19CodeOnlyArm
        User20CodeOnlyArm
        User21CodeOnlyArm
        User22CodeOnlyArm
        User23CodeOnlyArm
        User24CodeOnlyArm
        User25CodeOnlyArm
        User26CodeOnlyArm
        User27CodeOnlyArm
        User28CodeOnlyArm
        User29CodeOnlyArm
        User30CodeOnlyArm
        User31CodeOnlyArm
        User32CodeOnlyArm
        User33CodeOnlyArm
        User34CodeOnlyArm
        User35CodeOnlyArm
        User36CodeOnlyArm
        User37CodeOnlyArm
        User38CodeOnlyArm
        User39CodeOnlyArm
        User40CodeOnlyArm
        User41CodeOnlyArm
        User42CodeOnlyArm
        User43CodeOnlyArm
        User44CodeOnlyArm
        User45CodeOnlyArm
        User46CodeOnlyArm
        User47CodeOnlyArm
        User48CodeOnlyArm
        User49CodeOnlyArm
        User50CodeOnlyArm
        User51CodeOnlyArm
        User52CodeOnlyArm
        User53CodeOnlyArm
        User54CodeOnlyArm
        User55CodeOnlyArm
        User56CodeOnlyArm
        ''' <summary>
        ''' User1RadioKey is 936 = 880 + 56.
        ''' </summary>
        User1RadioKey
        User2RadioKey
        User3RadioKey
        User4RadioKey
        User5RadioKey
        User6RadioKey
        User7RadioKey
        User8RadioKey
        User9RadioKey
        User10RadioKey
        User11RadioKey
        User12RadioKey
        User13RadioKey
        User14RadioKey
        User15RadioKey
        User16RadioKey
        User17RadioKey
        User18RadioKey
        User19RadioKey
        User20RadioKey
        User21RadioKey
        User22RadioKey
        User23RadioKey
        User24RadioKey
        User25RadioKey
        User26RadioKey
        User27RadioKey
        User28RadioKey
        User29RadioKey
        User30RadioKey
        User31RadioKey
        User32RadioKey
        User33RadioKey
        User34RadioKey
        User35RadioKey
        User36RadioKey
        User37RadioKey
        User38RadioKey
        User39RadioKey
        User40RadioKey
        User41RadioKey
        User42RadioKey
        User43RadioKey
        User44RadioKey
        User45RadioKey
        User46RadioKey
        User47RadioKey
        User48RadioKey
        User49RadioKey
        User50RadioKey
        User51RadioKey
        User52RadioKey
        User53RadioKey
        User54RadioKey
        User55RadioKey
        ''' <summary>
        ''' User56RadioKey is 991, and the reader-enable runs begin at 992.
        ''' </summary>
        User56RadioKey
        ''' <summary>
        ''' ReaderK is (992 + 56 × (K - 1)) + (N - 1) for user N, matching the three readers in the
        ''' access section.
        ''' </summary>
        User1Reader1Enable
        ''' <summary>
        ''' User2Reader1Enable is 993. The reader numbers 1 to 3 here match AccessReader1 to 3 by
        ''' name only. Nothing in the values links 993 to the access reader members at 9 to 56.
        ''' </summary>
        User2Reader1Enable
        User3Reader1Enable
        User4Reader1Enable
        User5Reader1Enable
        User6Reader1Enable
        User7Reader1Enable
        User8Reader1Enable
        User9Reader1Enable
        User10Reader1Enable
        User11Reader1Enable
        User12Reader1Enable
        User13Reader1Enable
        User14Reader1Enable
        User15Reader1Enable
        User16Reader1Enable
        User17Reader1Enable
        User18Reader1Enable
        User19Reader1Enable
        User20Reader1Enable
        User21Reader1Enable
        User22Reader1Enable
        User23Reader1Enable
        User24Reader1Enable
        User25Reader1Enable
        User26Reader1Enable
        User27Reader1Enable
        User28Reader1Enable
        User29Reader1Enable
        User30Reader1Enable
        User31Reader1Enable
        User32Reader1Enable
        User33Reader1Enable
        User34Reader1Enable
        User35Reader1Enable
        User36Reader1Enable
        User37Reader1Enable
        User38Reader1Enable
        User39Reader1Enable
        User40Reader1Enable
        User41Reader1Enable
        User42Reader1Enable
        User43Reader1Enable
        User44Reader1Enable
        User45Reader1Enable
        User46Reader1Enable
        User47Reader1Enable
        User48Reader1Enable
        User49Reader1Enable
        User50Reader1Enable
        User51Reader1Enable
        User52Reader1Enable
        User53Reader1Enable
        User54Reader1Enable
        User55Reader1Enable
        User56Reader1Enable
        ''' <summary>
        ''' User1Reader2Enable is 1048. As a further worked case, User56Reader3Enable = 992 + 56 × 2
        ''' + 55 = 1159.
        ''' </summary>
        User1Reader2Enable
        User2Reader2Enable
        User3Reader2Enable
        User4Reader2Enable
        User5Reader2Enable
        User6Reader2Enable
        User7Reader2Enable
        User8Reader2Enable
        User9Reader2Enable
        User10Reader2Enable
        User11Reader2Enable
        User12Reader2Enable
        User13Reader2Enable
        User14Reader2Enable
        User15Reader2Enable
        User16Reader2Enable
        User17Reader2Enable
        User18Reader2Enable
        User19Reader2Enable
        User20Reader2Enable
        User21Reader2Enable
        User22Reader2Enable
        User23Reader2Enable
        User24Reader2Enable
        User25Reader2Enable
        User26Reader2Enable
        User27Reader2Enable
        User28Reader2Enable
        User29Reader2Enable
        User30Reader2Enable
        User31Reader2Enable
        User32Reader2Enable
        User33Reader2Enable
        User34Reader2Enable
        User35Reader2Enable
        User36Reader2Enable
        User37Reader2Enable
        User38Reader2Enable
        User39Reader2Enable
        User40Reader2Enable
        User41Reader2Enable
        User42Reader2Enable
        User43Reader2Enable
        User44Reader2Enable
        User45Reader2Enable
        User46Reader2Enable
        User47Reader2Enable
        User48Reader2Enable
        User49Reader2Enable
        User50Reader2Enable
        User51Reader2Enable
        User52Reader2Enable
        User53Reader2Enable
        User54Reader2Enable
        User55Reader2Enable
        User56Reader2Enable
        ''' <summary>
        ''' User1Reader3Enable is 1104 = 1048 + 56.
        ''' </summary>
        User1Reader3Enable
        User2Reader3Enable
        User3Reader3Enable
        User4Reader3Enable
        User5Reader3Enable
        User6Reader3Enable
        User7Reader3Enable
        User8Reader3Enable
        User9Reader3Enable
        User10Reader3Enable
        User11Reader3Enable
        User12Reader3Enable
        User13Reader3Enable
        User14Reader3Enable
        User15Reader3Enable
        User16Reader3Enable
        User17Reader3Enable
        User18Reader3Enable
        User19Reader3Enable
        User20Reader3Enable
        User21Reader3Enable
        User22Reader3Enable
        User23Reader3Enable
        User24Reader3Enable
        User25Reader3Enable
        User26Reader3Enable
        User27Reader3Enable
        User28Reader3Enable
        User29Reader3Enable
        User30Reader3Enable
        User31Reader3Enable
        User32Reader3Enable
        User33Reader3Enable
        User34Reader3Enable
        User35Reader3Enable
        User36Reader3Enable
        User37Reader3Enable
        User38Reader3Enable
        User39Reader3Enable
        User40Reader3Enable
        User41Reader3Enable
        User42Reader3Enable
        User43Reader3Enable
        User44Reader3Enable
        User45Reader3Enable
        User46Reader3Enable
        User47Reader3Enable
        User48Reader3Enable
        User49Reader3Enable
        User50Reader3Enable
        User51Reader3Enable
        User52Reader3Enable
        User53Reader3Enable
        User54Reader3Enable
        User55Reader3Enable
        User56Reader3Enable
        ''' <summary>
        ''' UserNAutoTimeEnable = 1159 + N, ending at User56AutoTimeEnable = 1215, the last per-user
        ''' member.
        ''' </summary>
        User1AutoTimeEnable
        ''' <summary>
        ''' User2AutoTimeEnable is 1161. These per-user switches are separate from the per-timer
        ''' members at 161 to 360, and no value here names a timer.
        ''' </summary>
        User2AutoTimeEnable
        User3AutoTimeEnable
        User4AutoTimeEnable
        User5AutoTimeEnable
        User6AutoTimeEnable
        User7AutoTimeEnable
        User8AutoTimeEnable
        User9AutoTimeEnable
        User10AutoTimeEnable
        User11AutoTimeEnable
        User12AutoTimeEnable
        User13AutoTimeEnable
        User14AutoTimeEnable
        User15AutoTimeEnable
        User16AutoTimeEnable
        User17AutoTimeEnable
        User18AutoTimeEnable
        User19AutoTimeEnable
        User20AutoTimeEnable
        User21AutoTimeEnable
        User22AutoTimeEnable
        User23AutoTimeEnable
        User24AutoTimeEnable
        User25AutoTimeEnable
        User26AutoTimeEnable
        User27AutoTimeEnable
        User28AutoTimeEnable
        User29AutoTimeEnable
        User30AutoTimeEnable
        User31AutoTimeEnable
        User32AutoTimeEnable
        User33AutoTimeEnable
        User34AutoTimeEnable
        User35AutoTimeEnable
        User36AutoTimeEnable
        User37AutoTimeEnable
        User38AutoTimeEnable
        User39AutoTimeEnable
        User40AutoTimeEnable
        User41AutoTimeEnable
        User42AutoTimeEnable
        User43AutoTimeEnable
        User44AutoTimeEnable
        User45AutoTimeEnable
        User46AutoTimeEnable
        User47AutoTimeEnable
        User48AutoTimeEnable
        User49AutoTimeEnable
        User50AutoTimeEnable
        User51AutoTimeEnable
        User52AutoTimeEnable
        User53AutoTimeEnable
        User54AutoTimeEnable
        User55AutoTimeEnable
        ''' <summary>
        ''' User56AutoTimeEnable is 1215, and Zone1VibrationSensitivityValue follows at 1216.
        ''' </summary>
        User56AutoTimeEnable
        ''' <summary>
        ''' Zone runs have 16 members and start at 1216. Through NoMemoryWarning, ZoneN&lt;field&gt;
        ''' = 1216 + 16 × k + (N - 1), where k is the run's position. For example, Zone5Lockout =
        ''' 1216 + 48 + 4 = 1268.
        ''' </summary>
        Zone1VibrationSensitivityValue
        ''' <summary>
        ''' Zone2VibrationSensitivityValue is 1217. In any full zone run, zone N is that run's Zone1
        ''' member + (N - 1), counting zones from 1 to 16.
        ''' </summary>
        Zone2VibrationSensitivityValue
        Zone3VibrationSensitivityValue
        Zone4VibrationSensitivityValue
        Zone5VibrationSensitivityValue
        Zone6VibrationSensitivityValue
        Zone7VibrationSensitivityValue
        Zone8VibrationSensitivityValue
        Zone9VibrationSensitivityValue
        Zone10VibrationSensitivityValue
        Zone11VibrationSensitivityValue
        Zone12VibrationSensitivityValue
        Zone13VibrationSensitivityValue
        Zone14VibrationSensitivityValue
        Zone15VibrationSensitivityValue
        Zone16VibrationSensitivityValue
        ''' <summary>
        ''' Zone1TwoTrigger is 1232 = 1216 + 16 × 1, so k is 1 for this run.
        ''' </summary>
        Zone1TwoTrigger
        Zone2TwoTrigger
        Zone3TwoTrigger
        Zone4TwoTrigger
        Zone5TwoTrigger
        Zone6TwoTrigger
        Zone7TwoTrigger
        Zone8TwoTrigger
        Zone9TwoTrigger
        Zone10TwoTrigger
        Zone11TwoTrigger
        Zone12TwoTrigger
        Zone13TwoTrigger
        Zone14TwoTrigger
        Zone15TwoTrigger
        Zone16TwoTrigger
        ''' <summary>
        ''' Zone1EntryDelayType is 1248 = 1216 + 16 × 2.
        ''' </summary>
        Zone1EntryDelayType
        Zone2EntryDelayType
        Zone3EntryDelayType
        Zone4EntryDelayType
        Zone5EntryDelayType
        Zone6EntryDelayType
        Zone7EntryDelayType
        Zone8EntryDelayType
        Zone9EntryDelayType
        Zone10EntryDelayType
        Zone11EntryDelayType
        Zone12EntryDelayType
        Zone13EntryDelayType
        Zone14EntryDelayType
        Zone15EntryDelayType
        Zone16EntryDelayType
        ''' <summary>
        ''' Zone1Lockout is 1264 = 1216 + 16 × 3.
        ''' </summary>
        Zone1Lockout
        Zone2Lockout
        Zone3Lockout
        Zone4Lockout
        Zone5Lockout
        Zone6Lockout
        Zone7Lockout
        Zone8Lockout
        Zone9Lockout
        Zone10Lockout
        Zone11Lockout
        Zone12Lockout
        Zone13Lockout
        Zone14Lockout
        Zone15Lockout
        Zone16Lockout
        ''' <summary>
        ''' Zones are assigned to Area 1, Area 2, Monitor, 24 Hours and Day in five consecutive runs
        ''' starting at 1280, 1296, 1312, 1328 and 1344.
        ''' </summary>
        Zone1OperateArea1
        ''' <summary>
        ''' Zone2OperateArea1 is 1281.
        ''' </summary>
        Zone2OperateArea1
        Zone3OperateArea1
        Zone4OperateArea1
        Zone5OperateArea1
        Zone6OperateArea1
        Zone7OperateArea1
        Zone8OperateArea1
        Zone9OperateArea1
        Zone10OperateArea1
        Zone11OperateArea1
        Zone12OperateArea1
        Zone13OperateArea1
        Zone14OperateArea1
        Zone15OperateArea1
        Zone16OperateArea1
        ''' <summary>
        ''' Zone1OperateArea2 is 1296. One zone's area settings are 16 apart: Zone7OperateArea1 is
        ''' 1286 and Zone7OperateArea2 is 1302.
        ''' </summary>
        Zone1OperateArea2
        Zone2OperateArea2
        Zone3OperateArea2
        Zone4OperateArea2
        Zone5OperateArea2
        Zone6OperateArea2
        Zone7OperateArea2
        Zone8OperateArea2
        Zone9OperateArea2
        Zone10OperateArea2
        Zone11OperateArea2
        Zone12OperateArea2
        Zone13OperateArea2
        Zone14OperateArea2
        Zone15OperateArea2
        Zone16OperateArea2
        Zone1OperateMonitor
        Zone2OperateMonitor
        Zone3OperateMonitor
        Zone4OperateMonitor
        Zone5OperateMonitor
        Zone6OperateMonitor
        Zone7OperateMonitor
        Zone8OperateMonitor
        Zone9OperateMonitor
        Zone10OperateMonitor
        Zone11OperateMonitor
        Zone12OperateMonitor
        Zone13OperateMonitor
        Zone14OperateMonitor
        Zone15OperateMonitor
        Zone16OperateMonitor
        Zone1Operate24Hours
        Zone2Operate24Hours
        Zone3Operate24Hours
        Zone4Operate24Hours
        Zone5Operate24Hours
        Zone6Operate24Hours
        Zone7Operate24Hours
        Zone8Operate24Hours
        Zone9Operate24Hours
        Zone10Operate24Hours
        Zone11Operate24Hours
        Zone12Operate24Hours
        Zone13Operate24Hours
        Zone14Operate24Hours
        Zone15Operate24Hours
        Zone16Operate24Hours
        Zone1OperateDay
        Zone2OperateDay
        Zone3OperateDay
        Zone4OperateDay
        Zone5OperateDay
        Zone6OperateDay
        Zone7OperateDay
        Zone8OperateDay
        Zone9OperateDay
        Zone10OperateDay
        Zone11OperateDay
        Zone12OperateDay
        Zone13OperateDay
        Zone14OperateDay
        Zone15OperateDay
        ''' <summary>
        ''' Zone16OperateDay is 1359, and Zone1OutputReset follows at 1360.
        ''' </summary>
        Zone16OperateDay
        ''' <summary>
        ''' The zone outputs use the same order as the alarm groups above: Reset, Strobe, Sonalert
        ''' and Siren. Here each is a run of 16, at 1360, 1376, 1392 and 1408.
        ''' </summary>
        Zone1OutputReset
        ''' <summary>
        ''' Zone2OutputReset is 1361. The order Reset, Strobe, Sonalert, Siren matches the alarm
        ''' groups, but the strides are swapped. In the alarm groups, kinds step by 1 and groups
        ''' step by 4. Here, kinds step by 16 and zones step by 1.
        ''' </summary>
        Zone2OutputReset
        Zone3OutputReset
        Zone4OutputReset
        Zone5OutputReset
        Zone6OutputReset
        Zone7OutputReset
        Zone8OutputReset
        Zone9OutputReset
        Zone10OutputReset
        Zone11OutputReset
        Zone12OutputReset
        Zone13OutputReset
        Zone14OutputReset
        Zone15OutputReset
        Zone16OutputReset
        Zone1OutputStrobe
        Zone2OutputStrobe
        Zone3OutputStrobe
        Zone4OutputStrobe
        Zone5OutputStrobe
        Zone6OutputStrobe
        Zone7OutputStrobe
        Zone8OutputStrobe
        Zone9OutputStrobe
        Zone10OutputStrobe
        Zone11OutputStrobe
        Zone12OutputStrobe
        Zone13OutputStrobe
        Zone14OutputStrobe
        Zone15OutputStrobe
        Zone16OutputStrobe
        Zone1OutputSonalert
        Zone2OutputSonalert
        Zone3OutputSonalert
        Zone4OutputSonalert
        Zone5OutputSonalert
        Zone6OutputSonalert
        Zone7OutputSonalert
        Zone8OutputSonalert
        Zone9OutputSonalert
        Zone10OutputSonalert
        Zone11OutputSonalert
        Zone12OutputSonalert
        Zone13OutputSonalert
        Zone14OutputSonalert
        Zone15OutputSonalert
        Zone16OutputSonalert
        ''' <summary>
        ''' Zone1OutputSiren is 1408 = 1216 + 16 × 12.
        ''' </summary>
        Zone1OutputSiren
        Zone2OutputSiren
        Zone3OutputSiren
        Zone4OutputSiren
        Zone5OutputSiren
        Zone6OutputSiren
        Zone7OutputSiren
        Zone8OutputSiren
        Zone9OutputSiren
        Zone10OutputSiren
        Zone11OutputSiren
        Zone12OutputSiren
        Zone13OutputSiren
        Zone14OutputSiren
        Zone15OutputSiren
        Zone16OutputSiren
        ''' <summary>
        ''' Auxilary1 and Auxilary2 keep this spelling, and their runs start at 1424 and 1440.
        ''' </summary>
        Zone1OutputAuxilary1
        Zone2OutputAuxilary1
        Zone3OutputAuxilary1
        Zone4OutputAuxilary1
        Zone5OutputAuxilary1
        Zone6OutputAuxilary1
        Zone7OutputAuxilary1
        Zone8OutputAuxilary1
        Zone9OutputAuxilary1
        Zone10OutputAuxilary1
        Zone11OutputAuxilary1
        Zone12OutputAuxilary1
        Zone13OutputAuxilary1
        Zone14OutputAuxilary1
        Zone15OutputAuxilary1
        Zone16OutputAuxilary1
        ''' <summary>
        ''' Zone1OutputAuxilary2 is 1440 = 1216 + 16 × 14. Zones have runs for Auxilary1 and
        ''' Auxilary2 only, even though Aux members for outputs up to 8 exist earlier.
        ''' </summary>
        Zone1OutputAuxilary2
        Zone2OutputAuxilary2
        Zone3OutputAuxilary2
        Zone4OutputAuxilary2
        Zone5OutputAuxilary2
        Zone6OutputAuxilary2
        Zone7OutputAuxilary2
        Zone8OutputAuxilary2
        Zone9OutputAuxilary2
        Zone10OutputAuxilary2
        Zone11OutputAuxilary2
        Zone12OutputAuxilary2
        Zone13OutputAuxilary2
        Zone14OutputAuxilary2
        Zone15OutputAuxilary2
        Zone16OutputAuxilary2
        ''' <summary>
        ''' The zone report runs for Alarm, Restore, Multiple, ToClient2 and Supervisory start at
        ''' 1456, 1472, 1488, 1504 and 1520.
        ''' </summary>
        Zone1ReportAlarm
        ''' <summary>
        ''' Zone2ReportAlarm is 1457.
        ''' </summary>
        Zone2ReportAlarm
        Zone3ReportAlarm
        Zone4ReportAlarm
        Zone5ReportAlarm
        Zone6ReportAlarm
        Zone7ReportAlarm
        Zone8ReportAlarm
        Zone9ReportAlarm
        Zone10ReportAlarm
        Zone11ReportAlarm
        Zone12ReportAlarm
        Zone13ReportAlarm
        Zone14ReportAlarm
        Zone15ReportAlarm
        Zone16ReportAlarm
        ''' <summary>
        ''' Zone1ReportRestore is 1472. For the same zone, ReportRestore = ReportAlarm + 16, unlike
        ''' the dialler lists, where restore is alarm + 15 or + 14.
        ''' </summary>
        Zone1ReportRestore
        Zone2ReportRestore
        Zone3ReportRestore
        Zone4ReportRestore
        Zone5ReportRestore
        Zone6ReportRestore
        Zone7ReportRestore
        Zone8ReportRestore
        Zone9ReportRestore
        Zone10ReportRestore
        Zone11ReportRestore
        Zone12ReportRestore
        Zone13ReportRestore
        Zone14ReportRestore
        Zone15ReportRestore
        Zone16ReportRestore
        Zone1ReportMultiple
        Zone2ReportMultiple
        Zone3ReportMultiple
        Zone4ReportMultiple
        Zone5ReportMultiple
        Zone6ReportMultiple
        Zone7ReportMultiple
        Zone8ReportMultiple
        Zone9ReportMultiple
        Zone10ReportMultiple
        Zone11ReportMultiple
        Zone12ReportMultiple
        Zone13ReportMultiple
        Zone14ReportMultiple
        Zone15ReportMultiple
        Zone16ReportMultiple
        ''' <summary>
        ''' Zone1ReportToClient2 is 1504 = 1216 + 16 × 18.
        ''' </summary>
        Zone1ReportToClient2
        Zone2ReportToClient2
        Zone3ReportToClient2
        Zone4ReportToClient2
        Zone5ReportToClient2
        Zone6ReportToClient2
        Zone7ReportToClient2
        Zone8ReportToClient2
        Zone9ReportToClient2
        Zone10ReportToClient2
        Zone11ReportToClient2
        Zone12ReportToClient2
        Zone13ReportToClient2
        Zone14ReportToClient2
        Zone15ReportToClient2
        Zone16ReportToClient2
        Zone1ReportSupervisory
        Zone2ReportSupervisory
        Zone3ReportSupervisory
        Zone4ReportSupervisory
        Zone5ReportSupervisory
        Zone6ReportSupervisory
        Zone7ReportSupervisory
        Zone8ReportSupervisory
        Zone9ReportSupervisory
        Zone10ReportSupervisory
        Zone11ReportSupervisory
        Zone12ReportSupervisory
        Zone13ReportSupervisory
        Zone14ReportSupervisory
        Zone15ReportSupervisory
        Zone16ReportSupervisory
        ''' <summary>
        ''' ReportAlarmSMS (1536) and ReportRestoreSMS (1552) are separate from the ZoneNSMSReport
        ''' and ZoneNSMSReportRestores runs at the end of the list (1656 and 1672).
        ''' </summary>
        Zone1ReportAlarmSMS
        ''' <summary>
        ''' Zone2ReportAlarmSMS is 1537. For the same zone, ReportAlarmSMS = ReportAlarm + 80, for
        ''' example 1456 to 1536 for zone 1.
        ''' </summary>
        Zone2ReportAlarmSMS
        Zone3ReportAlarmSMS
        Zone4ReportAlarmSMS
        Zone5ReportAlarmSMS
        Zone6ReportAlarmSMS
        Zone7ReportAlarmSMS
        Zone8ReportAlarmSMS
        Zone9ReportAlarmSMS
        Zone10ReportAlarmSMS
        Zone11ReportAlarmSMS
        Zone12ReportAlarmSMS
        Zone13ReportAlarmSMS
        Zone14ReportAlarmSMS
        Zone15ReportAlarmSMS
        Zone16ReportAlarmSMS
        ''' <summary>
        ''' Zone1ReportRestoreSMS is 1552 = Zone1ReportAlarmSMS + 16.
        ''' </summary>
        Zone1ReportRestoreSMS
        Zone2ReportRestoreSMS
        Zone3ReportRestoreSMS
        Zone4ReportRestoreSMS
        Zone5ReportRestoreSMS
        Zone6ReportRestoreSMS
        Zone7ReportRestoreSMS
        Zone8ReportRestoreSMS
        Zone9ReportRestoreSMS
        Zone10ReportRestoreSMS
        Zone11ReportRestoreSMS
        Zone12ReportRestoreSMS
        Zone13ReportRestoreSMS
        Zone14ReportRestoreSMS
        Zone15ReportRestoreSMS
        Zone16ReportRestoreSMS
        ''' <summary>
        ''' XpandFollower starts at 1568 and XpandLatch at 1584.
        ''' </summary>
        Zone1XpandFollower
        Zone2XpandFollower
        Zone3XpandFollower
        Zone4XpandFollower
        Zone5XpandFollower
        Zone6XpandFollower
        Zone7XpandFollower
        Zone8XpandFollower
        Zone9XpandFollower
        Zone10XpandFollower
        Zone11XpandFollower
        Zone12XpandFollower
        Zone13XpandFollower
        Zone14XpandFollower
        Zone15XpandFollower
        Zone16XpandFollower
        ''' <summary>
        ''' Zone1XpandLatch is 1584 = Zone1XpandFollower + 16.
        ''' </summary>
        Zone1XpandLatch
        Zone2XpandLatch
        Zone3XpandLatch
        Zone4XpandLatch
        Zone5XpandLatch
        Zone6XpandLatch
        Zone7XpandLatch
        Zone8XpandLatch
        Zone9XpandLatch
        Zone10XpandLatch
        Zone11XpandLatch
        Zone12XpandLatch
        Zone13XpandLatch
        Zone14XpandLatch
        Zone15XpandLatch
        Zone16XpandLatch
        ''' <summary>
        ''' InputEnable starts at 1600 and is the last run that follows the 16-step rule from 1216.
        ''' </summary>
        Zone1InputEnable
        ''' <summary>
        ''' Zone2InputEnable is 1601.
        ''' </summary>
        Zone2InputEnable
        Zone3InputEnable
        Zone4InputEnable
        Zone5InputEnable
        Zone6InputEnable
        Zone7InputEnable
        Zone8InputEnable
        Zone9InputEnable
        Zone10InputEnable
        Zone11InputEnable
        Zone12InputEnable
        Zone13InputEnable
        Zone14InputEnable
        Zone15InputEnable
        ''' <summary>
        ''' Zone16InputEnable is 1615. The next member, Zone1NoMemoryWarning, is 1616 = 1216 + 16 ×
        ''' 25.
        ''' </summary>
        Zone16InputEnable
        ''' <summary>
        ''' Only zones 1 to 8 have this option, so this block has 8 members where every other zone
        ''' block has 16. Zone1NoMemoryWarning is 1616 and Zone8NoMemoryWarning is 1623. Every zone
        ''' block after this one therefore starts 8 lower than a 16-step from 1216 predicts. For
        ''' example, 1216 + 16 × 26 = 1632 is Zone9Type, not Zone1Type.
        ''' </summary>
        Zone1NoMemoryWarning
        ''' <summary>
        ''' Zone2NoMemoryWarning is 1617. Zone1NoMemoryWarning + 8 is 1624, which is Zone1Type, so
        ''' an index of 9 to 16 into this run reads a type member.
        ''' </summary>
        Zone2NoMemoryWarning
        Zone3NoMemoryWarning
        Zone4NoMemoryWarning
        Zone5NoMemoryWarning
        Zone6NoMemoryWarning
        Zone7NoMemoryWarning
        ''' <summary>
        ''' Zone8NoMemoryWarning is 1623, and Zone1Type follows at 1624.
        ''' </summary>
        Zone8NoMemoryWarning
        ''' <summary>
        ''' ZoneNType = 1623 + N, so Zone1Type is 1624. Because the block above is short, this base
        ''' has to be read from the list and cannot be computed with the 16-step rule.
        ''' </summary>
        Zone1Type
        ''' <summary>
        ''' Zone2Type is 1625. The base is 1624 = 1216 + 16 × 25 + 8, where the + 8 is the short
        ''' block.
        ''' </summary>
        Zone2Type
        Zone3Type
        Zone4Type
        Zone5Type
        Zone6Type
        Zone7Type
        Zone8Type
        Zone9Type
        Zone10Type
        Zone11Type
        Zone12Type
        Zone13Type
        Zone14Type
        Zone15Type
        Zone16Type
        ''' <summary>
        ''' ZoneNIdCode = 1639 + N, from 1640 to 1655.
        ''' </summary>
        Zone1IdCode
        ''' <summary>
        ''' Zone2IdCode is 1641. For the same zone, IdCode = Type + 16.
        ''' </summary>
        Zone2IdCode
        Zone3IdCode
        Zone4IdCode
        Zone5IdCode
        Zone6IdCode
        Zone7IdCode
        Zone8IdCode
        Zone9IdCode
        Zone10IdCode
        Zone11IdCode
        Zone12IdCode
        Zone13IdCode
        Zone14IdCode
        Zone15IdCode
        Zone16IdCode
        ''' <summary>
        ''' ZoneNSMSReport = 1655 + N, and ZoneNSMSReportRestores = 1671 + N. The last zone member,
        ''' Zone16SMSReportRestores, is 1687.
        ''' </summary>
        Zone1SMSReport
        ''' <summary>
        ''' Zone2SMSReport is 1657. For zone 1, ZoneNSMSReport (1656) is 120 above
        ''' ZoneNReportAlarmSMS (1536), and the two are distinct slots.
        ''' </summary>
        Zone2SMSReport
        Zone3SMSReport
        Zone4SMSReport
        Zone5SMSReport
        Zone6SMSReport
        Zone7SMSReport
        Zone8SMSReport
        Zone9SMSReport
        Zone10SMSReport
        Zone11SMSReport
        Zone12SMSReport
        Zone13SMSReport
        Zone14SMSReport
        Zone15SMSReport
        Zone16SMSReport
        ''' <summary>
        ''' Zone1SMSReportRestores is 1672 = Zone1SMSReport + 16. Enum.GetNames returns 1699 names:
        ''' the 1688 options, the 10 aliases and NumberOfItems. That count is larger than
        ''' NumberOfItems.
        ''' </summary>
        Zone1SMSReportRestores
        Zone2SMSReportRestores
        Zone3SMSReportRestores
        Zone4SMSReportRestores
        Zone5SMSReportRestores
        Zone6SMSReportRestores
        Zone7SMSReportRestores
        Zone8SMSReportRestores
        Zone9SMSReportRestores
        Zone10SMSReportRestores
        Zone11SMSReportRestores
        Zone12SMSReportRestores
        Zone13SMSReportRestores
        Zone14SMSReportRestores
        Zone15SMSReportRestores
        ''' <summary>
        ''' Zone16SMSReportRestores is 1687, the highest option value. Under Option Strict Off an
        ''' Integer converts to ProductOption without a cast, and the variable accepts any Integer.
        ''' A value of 1688 or above therefore raises no error by itself.
        ''' </summary>
        Zone16SMSReportRestores
        ''' <summary>
        ''' NumberOfItems is 1688, the count of options before it, because it is last and no member
        ''' but an alias has an explicit value. Looping from 0 to NumberOfItems - 1 visits every option once.
        ''' Anything added after this line is not counted.
        ''' </summary>
        NumberOfItems
    End Enum

End Class
