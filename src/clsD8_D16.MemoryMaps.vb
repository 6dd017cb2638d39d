Partial Class clsD8_D16
    Implements ILorroTix
#Region "Memory Maps"
    ' What version is what Blue.. most of the config facility is identical between the versions.. the difference is in 
    ' memory module size for version 6.0 so the panels configured with 1K module are mapped hex format...
    ' version 8 panels use the 5k modules... but are still mapped according to system decimal format as they do not suffer
    ' the addressing and wasted space problem that the 1K modules do..

#Region "Zenritro Memory Map Version 6"
    ''' <summary>
    ''' Byte offsets into the configuration memory of version 6 panels. The names match
    ''' MemoryMapV80, so a setting can be found by the same name in either map, but from the device
    ''' codes onward the values differ by &amp;H10. The map ends at LastAddress &amp;H213, so a full
    ''' image is &amp;H214 = 532 bytes.
    ''' </summary>
    Public Enum MemoryMapV60
        ''' <summary>
        ''' Offsets 0 to 30 are one address each. 31 and 32 carry no name, and neither do 40 and 41
        ''' after the radio keys.
        ''' </summary>
        P60E = 0
        P61E = 1
        P62E = 2
        P63E = 3
        P64E = 4
        P82EZoneRestoreReporting = 5
        P85EDiallingMethod = 6
        P86EReportingFormat = 7
        P87EDialOption = 8
        P88EOpenCloseReports = 9
        P89EMiscDiallerOptions = 10
        P90ERemoteOptions = 11
        P66ESupervision = 12
        P68E = 13
        P69E = 14
        P117EOutputExpander = 15
        P120E = 16
        P301EAccessControl = 17
        P305EDoorOpen = 18
        P318EReader1Output = 19
        P328EReader2Output = 20
        P338EReader3Output = 21
        P121EAux1Output = 22
        P122EAux2Output = 23
        P123EAux3Output = 24
        P124EAux4Output = 25
        P141EAux1Output = 26
        P142EAux2Output = 27
        P143EAux3Output = 28
        P144EAux4Output = 29
        P126KepadButtonOptions = 30


        ' sectors for radio modules..
        ' repeat for each of 9 to 15 each device has own sector (ie 378 to 384) ( one block of 7 bit identifies devie type)
        ' which belongs to 1 of 16 (10 bits) zones..

        P281EEnableRadioKey = 33
        P282EEnableRadioKey = 34
        P283EEnableRadioKey = 35
        P284EEnableRadioKey = 36
        P285EEnableRadioKey = 37
        P286EEnableRadioKey = 38
        P287EEnableRadioKey = 39

        ' now sectors for main zenritro functionality..

        ' only 2 bytes allocated per sector for times.. the 0 value is immediate 
        P26EAlarmEntryDelayTime1 = 42
        P27EAlarmEntryDelayTime2 = 43
        P28EExitTime = 44
        P29EAlarmResetTime = 45

        ' each zone has a 3 byte sector except the first one which is only one byte.. 
        ' zone1..Z1 will be at P16E but isnt used as only 3 bytes are needed
        ' then we have to decide where to put the 3 bytes for all other zones..
        P30ENormalSensitivityZones9To16 = &H2E
        ''' <summary>
        ''' Every two-byte zone field keeps the same order: the 9To16 byte at the even address, then
        ''' the 1To8 byte at the next address. &amp;H30 to &amp;H3F carry no name between P30E and
        ''' P39E.
        ''' </summary>
        P30ENormalSensitivityZones1To8 = &H2F
        P39ETwoTriggerZones9To16 = &H40
        P39ETwoTriggerZones1To8 = &H41
        P40EInstantZones9To16 = &H42
        P40EInstantZones1To8 = &H43
        P41EEntry1Zones9To16 = &H44
        P41EEntry1Zones1To8 = &H45
        P42EHandoverZones9To16 = &H46
        P42EHandoverZones1To8 = &H47
        P43EEntry2Zones9To16 = &H48
        P43EEntry2Zones1To8 = &H49
        P44ECondLockoutZones9To16 = &H4A
        P44ECondLockoutZones1To8 = &H4B
        P45EArea1Zones9To16 = &H4C
        P45EArea1Zones1To8 = &H4D
        P46EArea2Zones9To16 = &H4E
        P46EArea2Zones1To8 = &H4F

        ' now allocate area to area, zone to zone.
        ' 7 blocks for each area ( each 2 bytes wide ) zones 1 to 7 area 1 goes at P50E most sig byte gives 
        ' whether zone block 1 belongs LSB gives same for zone block 2 ( restarts 1 to 3 ) so can also give area 2
        ' simply appoint 16 zones as area 1 and 16 as area 3.
        P261EArea1Codes = &H50
        ''' <summary>
        ''' Area 1 codes take seven consecutive addresses, &amp;H50-&amp;H56. Area 2 takes the next
        ''' seven, &amp;H57-&amp;H5D.
        ''' </summary>
        P262EArea1Codes = &H51
        P263EArea1Codes = &H52
        P264EArea1Codes = &H53
        P265EArea1Codes = &H54
        P266EArea1Codes = &H55
        P267EArea1Codes = &H56
        P271EArea2Codes = &H57
        P272EArea2Codes = &H58
        P273EArea2Codes = &H59
        P274EArea2Codes = &H5A
        P275EArea2Codes = &H5B
        P276EArea2Codes = &H5C
        P277EArea2Codes = &H5D

        'so there are 29 (remember can store 2 x 3 bit addresses in each address!!!!!) addresses for zone to area asignment..
        ' they shall go .. P50E .. P51E .. etc until all 16 zones are done. leaving one fragment address..

        ' now we come to the 2 bytes magic bit dedication approach.. also uses 2 to 7 as analog areas 1 to .. depends on zones..
        P51EMonitorZones9To16 = &H5E
        P51EMonitorZones1To8 = &H5F
        P52E24HourZones9To16 = &H60
        P52E24HourZones1To8 = &H61
        P53EDayZones9To16 = &H62
        P53EDayZones1To8 = &H63
        P54EResetZones9To16 = &H64
        P54EResetZones1To8 = &H65
        P55EStrobeZones9To16 = &H66
        P55EStrobeZones1To8 = &H67
        P56ESonalertZones9To16 = &H68
        P56ESonalertZones1To8 = &H69
        P57ESirenZones9To16 = &H6A
        P57ESirenZones1To8 = &H6B
        P58EOutput1Zones9To16 = &H6C
        P58EOutput1Zones1To8 = &H6D
        P59EOutput2Zones9To16 = &H6E
        P59EOutput2Zones1To8 = &H6F

        ' now the number dialling..
        P70EPrimaryPhoneNumberLength = &H70
        ''' <summary>
        ''' Each phone number slot is 16 bytes: a length byte at the base, then digits from base +
        ''' 1. That leaves at most 15 digit bytes (&amp;H80 - &amp;H71) before the next slot's
        ''' length byte. The slots start at &amp;H70, &amp;H80, &amp;H90, &amp;HA0 and &amp;HB0, and
        ''' the last one ends at &amp;HBF, just below P72EClientAccount1.
        ''' </summary>
        P70EPrimaryPhoneNumber = P70EPrimaryPhoneNumberLength + 1

        P71ESecondaryPhoneNumberLength = &H80
        P71ESecondaryPhoneNumber = P71ESecondaryPhoneNumberLength + 1

        P80ETestCallPhoneNumberLength = &H90
        P80ETestCallPhoneNumber = P80ETestCallPhoneNumberLength + 1

        P81ECallBackPhoneNumberLength = &HA0
        P81ECallBackPhoneNumber = P81ECallBackPhoneNumberLength + 1

        P00EFollowMePhoneNumberLength = &HB0
        P00EFollowMePhoneNumber = P00EFollowMePhoneNumberLength + 1

        ' client account numbers.. 16 bits each..
        P72EClientAccount1 = &HC0
        ''' <summary>
        ''' Each account takes two addresses, &amp;HC0-&amp;HC1 and &amp;HC2-&amp;HC3. The reporting
        ''' codes start directly after, at &amp;HC4.
        ''' </summary>
        P73EClientAccount2 = &HC2

        ' Reporting Codes for communications over 4.7 Kb channel
        P74EZoneAlarmsReports9To16 = &HC4
        P74EZoneAlarmsReports1To8 = &HC5
        P75EMiscAlarmReports9To16 = &HC6
        P75EMiscAlarmReports1To8 = &HC7
        P76EZoneRestores9To16 = &HC8
        P76EZoneRestores1To8 = &HC9
        P77EMiscRestores9To16 = &HCA
        P77EMiscRestores1To8 = &HCB

        P78EZoneMultipleReport9To16 = &HCC
        P78EZoneMultipleReport1To8 = &HCD
        P79EZoneReportToClientCode29To16 = &HCE
        P79EZoneReportToClientCode21To8 = &HCF

        P83ETestCallTime = &HD0

        P91ERemoteRings = &HD1
        ''' <summary>
        ''' The installer code spans &amp;HD2 to &amp;HD4, three addresses before
        ''' P65ESupervisedRadioZones9To16 at &amp;HD5.
        ''' </summary>
        P99EInstallerCode = &HD2

        P65ESupervisedRadioZones9To16 = &HD5
        P65ESupervisedRadioZones1To8 = &HD6
        P67ESupervisoryTime = &HD7

        P118EExpanderFollowerZones9To16 = &HD8
        P118EExpanderFollowerZones1To8 = &HD9
        P119EExpanderLatchZones9To16 = &HDA
        P119EExpanderLatchZones1To8 = &HDB
        ''' <summary>
        ''' This field has only a 1To8 byte, with no 9To16 partner. The next address, &amp;HDD,
        ''' starts reader 1.
        ''' </summary>
        P94ENoMemoryWarningZones1To8 = &HDC

        ' So now we start with the Access .. suffice to say
        ' that each option has 8 sectors .. each sector is 7 bits..??? 
        ' each zone is set up according to type..
        P311EReader1Enable = &HDD
        ''' <summary>
        ''' Each reader gets eight addresses: seven enable bytes, then its output timer. Reader n
        ''' starts at &amp;HDD + 8*(n-1), so reader 3 starts at &amp;HED and its timer is at
        ''' &amp;HF4.
        ''' </summary>
        P312EReader1Enable = &HDE
        P313EReader1Enable = &HDF

        ' sector holds 2 zone codes.. codes start at 1 and end at 16 inclusive..
        ' 15 combinations for each of two codes.. thus 8 bits
        P314EReader1Enable = &HE0
        P315EReader1Enable = &HE1
        P316EReader1Enable = &HE2
        P317EReader1Enable = &HE3

        P319EReader1OutputTimer = &HE4
        P321EReader2Enable = &HE5
        P322EReader2Enable = &HE6
        P323EReader2Enable = &HE7
        P324EReader2Enable = &HE8
        P325EReader2Enable = &HE9
        P326EReader2Enable = &HEA
        P327EReader2Enable = &HEB
        P329EReader2OutputTimer = &HEC
        P331EReader3Enable = &HED
        P332EReader3Enable = &HEE
        P333EReader3Enable = &HEF
        P334EReader3Enable = &HF0
        P335EReader3Enable = &HF1
        P336EReader3Enable = &HF2
        P337EReader3Enable = &HF3
        P339EReader3OutputTimer = &HF4

        ' So now the Zone Open Times..

        P303EDoorLeftOpenZones9To16 = &HF5
        P303EDoorLeftOpenZones1To8 = &HF6

        P304EDoorLeftOpenTime = &HF7

        ' So now the EOL zones..
        P125EZoneInputEnable9To16 = &HF8
        P125EZoneInputEnable1To8 = &HF9
        P129EEOLResistor = &HFA

        ' So now the 8 auxiliary outputs.. why do we start with 141?
        P145EAux1PulseTime = &HFB
        P146EAux2PulseTime = &HFC
        P147EAux3PulseTime = &HFD
        P148EAux4PulseTime = &HFE 'bug???

        ' now the Autotimers..

        P350EAutoTime1Minutes = &HFF
        ''' <summary>
        ''' Each autotimer takes five addresses in a fixed order: minutes, hours, days of week,
        ''' options 1, options 2. Timer n starts at &amp;HFF + 5*(n-1), so timer 3 starts at
        ''' &amp;H109. The eight timers fill &amp;HFF to &amp;H126.
        ''' </summary>
        P351EAutoTime1Hours = &H100
        P352EAutoTime1DaysOfWeek = &H101
        P353EAutoTime1Options1 = &H102
        P354EAutoTime1Options2 = &H103
        P355EAutoTime2Minutes = &H104
        P356EAutoTime2Hours = &H105
        P357EAutoTime2DaysOfWeek = &H106
        P358EAutoTime2Options1 = &H107
        P359EAutoTime2Options2 = &H108
        P360EAutoTime3Minutes = &H109
        P361EAutoTime3Hours = &H10A
        P362EAutoTime3DaysOfWeek = &H10B
        P363EAutoTime3Options1 = &H10C
        P364EAutoTime3Options2 = &H10D
        P365EAutoTime4Minutes = &H10E
        P366EAutoTime4Hours = &H10F
        P367EAutoTime4DaysOfWeek = &H110
        P368EAutoTime4Options1 = &H111
        P369EAutoTime4Options2 = &H112
        P370EAutoTime5Minutes = &H113
        P371EAutoTime5Hours = &H114
        P372EAutoTime5DaysOfWeek = &H115
        P373EAutoTime5Options1 = &H116
        P374EAutoTime5Options2 = &H117
        P375EAutoTime6Minutes = &H118
        P376EAutoTime6Hours = &H119
        P377EAutoTime6DaysOfWeek = &H11A
        P378EAutoTime6Options1 = &H11B
        P379EAutoTime6Options2 = &H11C
        P380EAutoTime7Minutes = &H11D
        P381EAutoTime7Hours = &H11E
        P382EAutoTime7DaysOfWeek = &H11F
        P383EAutoTime7Options1 = &H120
        P384EAutoTime7Options2 = &H121
        P385EAutoTime8Minutes = &H122
        P386EAutoTime8Hours = &H123
        P387EAutoTime8DaysOfWeek = &H124
        P388EAutoTime8Options1 = &H125
        P389EAutoTime8Options2 = &H126
        P390EAutoTimeWarningMinutes = &H127
        ''' <summary>
        ''' &amp;H128 and &amp;H12A carry no name in this map.
        ''' </summary>
        P199EASCIIBus = &H129

        ' then module code.
        P101EDeviceCode1 = &H12B
        ''' <summary>
        ''' Each device code takes two addresses. Code n starts at &amp;H12B + 2*(n-1), so code 16
        ''' is at &amp;H149 and its second byte &amp;H14A is the last before user code 1.
        ''' </summary>
        P102EDeviceCode2 = &H12D
        P103EDeviceCode3 = &H12F
        P104EDeviceCode4 = &H131
        P105EDeviceCode5 = &H133
        P106EDeviceCode6 = &H135
        P107EDeviceCode7 = &H137
        P108EDeviceCode8 = &H139
        P109EDeviceCode9 = &H13B
        P110EDeviceCode10 = &H13D
        P111EDeviceCode11 = &H13F
        P112EDeviceCode12 = &H141
        P113EDeviceCode13 = &H143
        P114EDeviceCode14 = &H145
        P115EDeviceCode15 = &H147
        P116EDeviceCode16 = &H149

        ' then user codes... got to start somewhere.. who wants 3E anyway.. IE fairly useless for all but RF switches..
        ' so its important to identify the 3E users as they cannot be involved in multiple codes. they have to read their own so
        ' out it goes to another sector.. put the A and B at same place with the 56 through also..
        P201EUserCode1 = &H14B
        ''' <summary>
        ''' Each user code takes three addresses. User n starts at &amp;H14B + 3*(n-1), so user 10
        ''' is &amp;H14B + 27 = &amp;H166. 56 users use 168 = &amp;HA8 bytes, ending at &amp;H1F2,
        ''' and DeviceRestoreZones9To16 follows directly at &amp;H1F3. Widening a code or adding a
        ''' user moves every later entry.
        ''' </summary>
        P202EUserCode2 = &H14E
        P203EUserCode3 = &H151
        P204EUserCode4 = &H154
        P205EUserCode5 = &H157
        P206EUserCode6 = &H15A
        P207EUserCode7 = &H15D
        P208EUserCode8 = &H160
        P209EUserCode9 = &H163
        P210EUserCode10 = &H166
        P211EUserCode11 = &H169
        P212EUserCode12 = &H16C
        P213EUserCode13 = &H16F
        P214EUserCode14 = &H172
        P215EUserCode15 = &H175
        P216EUserCode16 = &H178
        P217EUserCode17 = &H17B
        P218EUserCode18 = &H17E
        P219EUserCode19 = &H181
        P220EUserCode20 = &H184
        P221EUserCode21 = &H187
        P222EUserCode22 = &H18A
        P223EUserCode23 = &H18D
        P224EUserCode24 = &H190
        P225EUserCode25 = &H193
        P226EUserCode26 = &H196
        P227EUserCode27 = &H199
        P228EUserCode28 = &H19C
        P229EUserCode29 = &H19F
        P230EUserCode30 = &H1A2
        P231EUserCode31 = &H1A5
        P232EUserCode32 = &H1A8
        P233EUserCode33 = &H1AB
        P234EUserCode34 = &H1AE
        P235EUserCode35 = &H1B1
        P236EUserCode36 = &H1B4
        P237EUserCode37 = &H1B7
        P238EUserCode38 = &H1BA
        P239EUserCode39 = &H1BD
        P240EUserCode40 = &H1C0
        P241EUserCode41 = &H1C3
        P242EUserCode42 = &H1C6
        P243EUserCode43 = &H1C9
        P244EUserCode44 = &H1CC
        P245EUserCode45 = &H1CF
        P246EUserCode46 = &H1D2
        P247EUserCode47 = &H1D5
        P248EUserCode48 = &H1D8
        P249EUserCode49 = &H1DB
        P250EUserCode50 = &H1DE
        P251EUserCode51 = &H1E1
        P252EUserCode52 = &H1E4
        P253EUserCode53 = &H1E7
        P254EUserCode54 = &H1EA
        P255EUserCode55 = &H1ED
        P256EUserCode56 = &H1F0

        DeviceRestoreZones9To16 = &H1F3
        DeviceRestoreZones1To8 = &H1F4

        ' So now usercode arm only..
        P202EToP208E3EArmOnly = &H1F5
        ''' <summary>
        ''' Each of the three user tables spans seven addresses. One unnamed address follows each
        ''' table: &amp;H1FC, &amp;H204 and &amp;H20C.
        ''' </summary>
        P209EToP216E3EArmOnly = &H1F6
        P217EToP224E3EArmOnly = &H1F7
        P225EToP232E3EArmOnly = &H1F8
        P233EToP240E3EArmOnly = &H1F9
        P241EToP248E3EArmOnly = &H1FA
        P249EToP256E3EArmOnly = &H1FB

        P201EToP208E4ECodeOnlyArm = &H1FD
        P209EToP216E4ECodeOnlyArm = &H1FE
        P217EToP224E4ECodeOnlyArm = &H1FF
        P225EToP232E4ECodeOnlyArm = &H200
        P233EToP240E4ECodeOnlyArm = &H201
        P241EToP248E4ECodeOnlyArm = &H202
        P249EToP256E4ECodeOnlyArm = &H203

        P201EToP208E9EAutoTimeEnable = &H205
        P209EToP216E9EAutoTimeEnable = &H206
        P217EToP224E9EAutoTimeEnable = &H207
        P225EToP232E9EAutoTimeEnable = &H208
        P233EToP240E9EAutoTimeEnable = &H209
        P241EToP248E9EAutoTimeEnable = &H20A
        P249EToP256E9EAutoTimeEnable = &H20B

        P84ETimeTillNextTextCall = &H20D 'track this up.
        ''' <summary>
        ''' LastDownloadOption has the same value as P84ETimeTillNextTextCall (&amp;H20D). Equality
        ''' tests cannot tell them apart, and Enum.ToString or Enum.GetName on &amp;H20D may return
        ''' either name, so never pick a field by converting the value back to a name.
        ''' </summary>
        LastDownloadOption = &H20D

        ' Alarm Log Memory Structure
        ' 16 events..
        P340ERTCMinute = &H20E
        ''' <summary>
        ''' The clock fields are six consecutive addresses, minute &amp;H20E through day of week
        ''' &amp;H213, and they are the last bytes of the map.
        ''' </summary>
        P341ERTCHour = &H20F
        P342ERTCDay = &H210
        P343ERTCMonth = &H211
        P344ERTCYear = &H212
        P345ERTCDayOfWeek = &H213
        ''' <summary>
        ''' LastAddress is the offset of the final byte, not a count. A buffer for the whole map
        ''' needs LastAddress + 1 bytes.
        ''' </summary>
        LastAddress = &H213
    End Enum
    ' So not even code up to no.120 memory map
#End Region
#Region "Zenritro Memory Map Version 8"
    ''' <summary>
    ''' Byte offsets into the configuration memory of version 8 panels. The names match
    ''' MemoryMapV60, and every value is the same up to P199EASCIIBus at &amp;H129. From the device
    ''' codes on, each entry sits &amp;H10 higher than in version 6. Example: user code 1 is
    ''' &amp;H15B here against &amp;H14B there. Reading a version 6 image with these values past
    ''' &amp;H12A lands on the wrong fields. The map ends at LastAddress &amp;H223, so a full image
    ''' is &amp;H224 = 548 bytes.
    ''' </summary>
    Public Enum MemoryMapV80
        ''' <summary>
        ''' Offsets 0 to 30 are one address each. 31, 32, 40 and 41 carry no name.
        ''' </summary>
        P60E = 0
        P61E = 1
        P62E = 2
        P63E = 3
        P64E = 4
        P82EZoneRestoreReporting = 5
        P85EDiallingMethod = 6
        P86EReportingFormat = 7
        P87EDialOption = 8
        P88EOpenCloseReports = 9
        P89EMiscDiallerOptions = 10
        P90ERemoteOptions = 11
        P66ESupervision = 12
        P68E = 13
        P69E = 14
        P117EOutputExpander = 15
        P120E = 16
        P301EAccessControl = 17
        P305EDoorOpen = 18
        P318EReader1Output = 19
        P328EReader2Output = 20
        P338EReader3Output = 21
        P121EAux1Output = 22
        P122EAux2Output = 23
        P123EAux3Output = 24
        P124EAux4Output = 25
        P141EAux1Output = 26
        P142EAux2Output = 27
        P143EAux3Output = 28
        P144EAux4Output = 29
        P126KepadButtonOptions = 30


        ' sectors for radio modules..
        ' repeat for each of 9 to 15 each device has own sector (ie 378 to 384) ( one block of 7 bit identifies devie type)
        ' which belongs to 1 of 16 (10 bits) zones..

        P281EEnableRadioKey = 33
        P282EEnableRadioKey = 34
        P283EEnableRadioKey = 35
        P284EEnableRadioKey = 36
        P285EEnableRadioKey = 37
        P286EEnableRadioKey = 38
        P287EEnableRadioKey = 39

        ' now sectors for main zenritro functionality..

        ' only 2 bytes allocated per sector for times.. the 0 value is immediate 
        P26EAlarmEntryDelayTime1 = 42
        P27EAlarmEntryDelayTime2 = 43
        P28EExitTime = 44
        P29EAlarmResetTime = 45

        ' each zone has a 3 byte sector except the first one which is only one byte.. 
        ' zone1..Z1 will be at P16E but isnt used as only 3 bytes are needed
        ' then we have to decide where to put the 3 bytes for all other zones..
        P30ENormalSensitivityZones9To16 = &H2E
        P30ENormalSensitivityZones1To8 = &H2F
        P39ETwoTriggerZones9To16 = &H40
        P39ETwoTriggerZones1To8 = &H41
        P40EInstantZones9To16 = &H42
        P40EInstantZones1To8 = &H43
        P41EEntry1Zones9To16 = &H44
        P41EEntry1Zones1To8 = &H45
        P42EHandoverZones9To16 = &H46
        P42EHandoverZones1To8 = &H47
        P43EEntry2Zones9To16 = &H48
        P43EEntry2Zones1To8 = &H49
        P44ECondLockoutZones9To16 = &H4A
        P44ECondLockoutZones1To8 = &H4B
        P45EArea1Zones9To16 = &H4C
        P45EArea1Zones1To8 = &H4D
        P46EArea2Zones9To16 = &H4E
        P46EArea2Zones1To8 = &H4F

        ' now allocate area to area, zone to zone.
        ' 7 blocks for each area ( each 2 bytes wide ) zones 1 to 7 area 1 goes at P50E most sig byte gives 
        ' whether zone block 1 belongs LSB gives same for zone block 2 ( restarts 1 to 3 ) so can also give area 2
        ' simply appoint 16 zones as area 1 and 16 as area 3.

        ' so there are 29 (remember can store 2 x 3 bit addresses in each address!!!!!) addresses for zone to area asignment..
        ' they shall go .. P50E .. P51E .. etc until all 16 zones are done. leaving one fragment address..
        P261EArea1Codes = &H50
        P262EArea1Codes = &H51
        P263EArea1Codes = &H52
        P264EArea1Codes = &H53
        P265EArea1Codes = &H54
        P266EArea1Codes = &H55
        P267EArea1Codes = &H56
        P271EArea2Codes = &H57
        P272EArea2Codes = &H58
        P273EArea2Codes = &H59
        P274EArea2Codes = &H5A
        P275EArea2Codes = &H5B
        P276EArea2Codes = &H5C
        P277EArea2Codes = &H5D

        ' now we come to the 2 bytes magic bit dedication approach.. also uses 2 to 7 as analog areas 1 to .. depends on zones..
        P51EMonitorZones9To16 = &H5E
        P51EMonitorZones1To8 = &H5F
        P52E24HourZones9To16 = &H60
        P52E24HourZones1To8 = &H61
        P53EDayZones9To16 = &H62
        P53EDayZones1To8 = &H63
        P54EResetZones9To16 = &H64
        P54EResetZones1To8 = &H65
        P55EStrobeZones9To16 = &H66
        P55EStrobeZones1To8 = &H67
        P56ESonalertZones9To16 = &H68
        P56ESonalertZones1To8 = &H69
        P57ESirenZones9To16 = &H6A
        P57ESirenZones1To8 = &H6B
        P58EOutput1Zones9To16 = &H6C
        P58EOutput1Zones1To8 = &H6D
        P59EOutput2Zones9To16 = &H6E
        P59EOutput2Zones1To8 = &H6F

        ' number of chars then data, characters are actually stored as one lower than dec..
        P70EPrimaryPhoneNumberLength = &H70
        ''' <summary>
        ''' The phone slots are laid out as in version 6: a 16-byte slot per number, with the length
        ''' byte first and at most 15 digit bytes after it.
        ''' </summary>
        P70EPrimaryPhoneNumber = P70EPrimaryPhoneNumberLength + 1

        P71ESecondaryPhoneNumberLength = &H80
        P71ESecondaryPhoneNumber = P71ESecondaryPhoneNumberLength + 1

        P80ETestCallPhoneNumberLength = &H90
        P80ETestCallPhoneNumber = P80ETestCallPhoneNumberLength + 1

        P81ECallBackPhoneNumberLength = &HA0
        P81ECallBackPhoneNumber = P81ECallBackPhoneNumberLength + 1

        P00EFollowMePhoneNumberLength = &HB0
        P00EFollowMePhoneNumber = P00EFollowMePhoneNumberLength + 1

        ' client account numbers.. 16 bits each..
        P72EClientAccount1 = &HC0
        P73EClientAccount2 = &HC2

        ' Reporting Codes for communications over 4.7 Kb channel
        P74EZoneAlarmsReports9To16 = &HC4
        P74EZoneAlarmsReports1To8 = &HC5
        P75EMiscAlarmReports9To16 = &HC6
        P75EMiscAlarmReports1To8 = &HC7
        P76EZoneRestores9To16 = &HC8
        P76EZoneRestores1To8 = &HC9
        P77EMiscRestores9To16 = &HCA
        P77EMiscRestores1To8 = &HCB

        P78EZoneMultipleReport9To16 = &HCC
        P78EZoneMultipleReport1To8 = &HCD
        P79EZoneReportToClientCode29To16 = &HCE
        P79EZoneReportToClientCode21To8 = &HCF

        P83ETestCallTime = &HD0

        P91ERemoteRings = &HD1
        P99EInstallerCode = &HD2

        P65ESupervisedRadioZones9To16 = &HD5
        P65ESupervisedRadioZones1To8 = &HD6
        P67ESupervisoryTime = &HD7

        P118EExpanderFollowerZones9To16 = &HD8
        P118EExpanderFollowerZones1To8 = &HD9
        P119EExpanderLatchZones9To16 = &HDA
        P119EExpanderLatchZones1To8 = &HDB
        P94ENoMemoryWarningZones1To8 = &HDC

        ' So now we start with the Access .. suffice to say
        ' that each option has 8 sectors .. each sector is 7 bits..??? 
        ' each zone is set up according to type..
        P311EReader1Enable = &HDD
        ''' <summary>
        ''' The reader layout is the same as in version 6: eight addresses per reader starting at
        ''' &amp;HDD, with the output timer last.
        ''' </summary>
        P312EReader1Enable = &HDE
        P313EReader1Enable = &HDF

        ' sector holds 2 zone codes.. codes start at 1 and end at 16 inclusive..
        ' 15 combinations for each of two codes.. thus 8 bits
        P314EReader1Enable = &HE0
        P315EReader1Enable = &HE1
        P316EReader1Enable = &HE2
        P317EReader1Enable = &HE3

        P319EReader1OutputTimer = &HE4
        P321EReader2Enable = &HE5
        P322EReader2Enable = &HE6
        P323EReader2Enable = &HE7
        P324EReader2Enable = &HE8
        P325EReader2Enable = &HE9
        P326EReader2Enable = &HEA
        P327EReader2Enable = &HEB
        P329EReader2OutputTimer = &HEC
        P331EReader3Enable = &HED
        P332EReader3Enable = &HEE
        P333EReader3Enable = &HEF
        P334EReader3Enable = &HF0
        P335EReader3Enable = &HF1
        P336EReader3Enable = &HF2
        P337EReader3Enable = &HF3
        P339EReader3OutputTimer = &HF4

        ' So now the Zone Open Times..
        P303EDoorLeftOpenZones9To16 = &HF5
        P303EDoorLeftOpenZones1To8 = &HF6

        P304EDoorLeftOpenTime = &HF7

        ' So now the EOL zones..
        P125EZoneInputEnable9To16 = &HF8
        P125EZoneInputEnable1To8 = &HF9
        P129EEOLResistor = &HFA

        ' So now the 8 auxiliary outputs.. why do we start with 141?
        P145EAux1PulseTime = &HFB
        P146EAux2PulseTime = &HFC
        P147EAux3PulseTime = &HFD
        P148EAux4PulseTime = &HFE 'bug???

        ' now the Autotimers..
        P350EAutoTime1Minutes = &HFF
        P351EAutoTime1Hours = &H100
        P352EAutoTime1DaysOfWeek = &H101
        P353EAutoTime1Options1 = &H102
        P354EAutoTime1Options2 = &H103
        P355EAutoTime2Minutes = &H104
        P356EAutoTime2Hours = &H105
        P357EAutoTime2DaysOfWeek = &H106
        P358EAutoTime2Options1 = &H107
        P359EAutoTime2Options2 = &H108
        P360EAutoTime3Minutes = &H109
        P361EAutoTime3Hours = &H10A
        P362EAutoTime3DaysOfWeek = &H10B
        P363EAutoTime3Options1 = &H10C
        P364EAutoTime3Options2 = &H10D
        P365EAutoTime4Minutes = &H10E
        P366EAutoTime4Hours = &H10F
        P367EAutoTime4DaysOfWeek = &H110
        P368EAutoTime4Options1 = &H111
        P369EAutoTime4Options2 = &H112
        P370EAutoTime5Minutes = &H113
        P371EAutoTime5Hours = &H114
        P372EAutoTime5DaysOfWeek = &H115
        P373EAutoTime5Options1 = &H116
        P374EAutoTime5Options2 = &H117
        P375EAutoTime6Minutes = &H118
        P376EAutoTime6Hours = &H119
        P377EAutoTime6DaysOfWeek = &H11A
        P378EAutoTime6Options1 = &H11B
        P379EAutoTime6Options2 = &H11C
        P380EAutoTime7Minutes = &H11D
        P381EAutoTime7Hours = &H11E
        P382EAutoTime7DaysOfWeek = &H11F
        P383EAutoTime7Options1 = &H120
        P384EAutoTime7Options2 = &H121
        P385EAutoTime8Minutes = &H122
        P386EAutoTime8Hours = &H123
        P387EAutoTime8DaysOfWeek = &H124
        P388EAutoTime8Options1 = &H125
        P389EAutoTime8Options2 = &H126
        P390EAutoTimeWarningMinutes = &H127
        ''' <summary>
        ''' This name exists only in version 8. Version 6 leaves &amp;H128 unnamed.
        ''' </summary>
        P198EAlarmLocation = &H128

        ' hmmm. The location is different too.. gee whiz!
        P199EASCIIBus = &H129

        ' which is followed by the output alarm a third set for aux. ugly...
        P151EAux5Output = &H12B
        ''' <summary>
        ''' In version 6 these addresses hold device codes 1 to 4. Here they hold the outputs for
        ''' aux 5 to 8 at &amp;H12B-&amp;H12E, and each pulse time sits four addresses after its
        ''' output. Example: aux 5 output &amp;H12B, aux 5 pulse &amp;H12F.
        ''' </summary>
        P152EAux6Output = &H12C
        P153EAux7Output = &H12D
        P154EAux8Output = &H12E
        P155EAux5PulseTime = &H12F
        P156EAux6PulseTime = &H130
        P157EAux7PulseTime = &H131
        P158EAux8PulseTime = &H132
        ' preceeded by & followed by..
        P160EAlarmSirenLevel = &H133
        ''' <summary>
        ''' The siren levels take &amp;H133-&amp;H135. &amp;H136 to &amp;H13A carry no name, so the
        ''' device codes start at &amp;H13B.
        ''' </summary>
        P161EFireSirenLevel = &H134
        P162EChirpSirenLevel = &H135

        ' then module code.
        P101EDeviceCode1 = &H13B
        ''' <summary>
        ''' Device code n starts at &amp;H13B + 2*(n-1), which puts code 16 at &amp;H159 and its
        ''' second byte at &amp;H15A, just before user code 1. In version 6 the same block starts at
        ''' &amp;H12B.
        ''' </summary>
        P102EDeviceCode2 = &H13D
        P103EDeviceCode3 = &H13F
        P104EDeviceCode4 = &H141
        P105EDeviceCode5 = &H143
        P106EDeviceCode6 = &H145
        P107EDeviceCode7 = &H147
        P108EDeviceCode8 = &H149
        P109EDeviceCode9 = &H14B
        P110EDeviceCode10 = &H14D
        P111EDeviceCode11 = &H14F
        P112EDeviceCode12 = &H151
        P113EDeviceCode13 = &H153
        P114EDeviceCode14 = &H155
        P115EDeviceCode15 = &H157
        P116EDeviceCode16 = &H159

        ' then user codes... got to start somewhere.. who wants 3E anyway.. IE fairly useless for all but RF switches..
        ' so its important to identify the 3E users as they cannot be involved in multiple codes. they have to read their own so
        ' out it goes to another sector.. put the A and B at same place with the 56 through also..

        P201EUserCode1 = &H15B
        ''' <summary>
        ''' Each user code takes three addresses. User n starts at &amp;H15B + 3*(n-1), so user 10
        ''' is &amp;H176. 56 users end at &amp;H202, directly before DeviceRestoreZones9To16 at
        ''' &amp;H203.
        ''' </summary>
        P202EUserCode2 = &H15E
        P203EUserCode3 = &H161
        P204EUserCode4 = &H164
        P205EUserCode5 = &H167
        P206EUserCode6 = &H16A
        P207EUserCode7 = &H16D
        P208EUserCode8 = &H170
        P209EUserCode9 = &H173
        P210EUserCode10 = &H176
        P211EUserCode11 = &H179
        P212EUserCode12 = &H17C
        P213EUserCode13 = &H17F
        P214EUserCode14 = &H182
        P215EUserCode15 = &H185
        P216EUserCode16 = &H188
        P217EUserCode17 = &H18B
        P218EUserCode18 = &H18E
        P219EUserCode19 = &H191
        P220EUserCode20 = &H194
        P221EUserCode21 = &H197
        P222EUserCode22 = &H19A
        P223EUserCode23 = &H19D
        P224EUserCode24 = &H1A0
        P225EUserCode25 = &H1A3
        P226EUserCode26 = &H1A6
        P227EUserCode27 = &H1A9
        P228EUserCode28 = &H1AC
        P229EUserCode29 = &H1AF
        P230EUserCode30 = &H1B2
        P231EUserCode31 = &H1B5
        P232EUserCode32 = &H1B8
        P233EUserCode33 = &H1BB
        P234EUserCode34 = &H1BE
        P235EUserCode35 = &H1C1
        P236EUserCode36 = &H1C4
        P237EUserCode37 = &H1C7
        P238EUserCode38 = &H1CA
        P239EUserCode39 = &H1CD
        P240EUserCode40 = &H1D0
        P241EUserCode41 = &H1D3
        P242EUserCode42 = &H1D6
        P243EUserCode43 = &H1D9
        P244EUserCode44 = &H1DC
        P245EUserCode45 = &H1DF
        P246EUserCode46 = &H1E2
        P247EUserCode47 = &H1E5
        P248EUserCode48 = &H1E8
        P249EUserCode49 = &H1EB
        P250EUserCode50 = &H1EE
        P251EUserCode51 = &H1F1
        P252EUserCode52 = &H1F4
        P253EUserCode53 = &H1F7
        P254EUserCode54 = &H1FA
        P255EUserCode55 = &H1FD
        P256EUserCode56 = &H200


        DeviceRestoreZones9To16 = &H203
        DeviceRestoreZones1To8 = &H204

        ' So now usercode arm only..
        P202EToP208E3EArmOnly = &H205
        ''' <summary>
        ''' The three user tables are &amp;H205-&amp;H20B, &amp;H20D-&amp;H213 and
        ''' &amp;H215-&amp;H21B. &amp;H20C, &amp;H214 and &amp;H21C carry no name.
        ''' </summary>
        P209EToP216E3EArmOnly = &H206
        P217EToP224E3EArmOnly = &H207
        P225EToP232E3EArmOnly = &H208
        P233EToP240E3EArmOnly = &H209
        P241EToP248E3EArmOnly = &H20A
        P249EToP256E3EArmOnly = &H20B

        P201EToP208E4ECodeOnlyArm = &H20D
        P209EToP216E4ECodeOnlyArm = &H20E
        P217EToP224E4ECodeOnlyArm = &H20F
        P225EToP232E4ECodeOnlyArm = &H210
        P233EToP240E4ECodeOnlyArm = &H211
        P241EToP248E4ECodeOnlyArm = &H212
        P249EToP256E4ECodeOnlyArm = &H213

        P201EToP208E9EAutoTimeEnable = &H215
        P209EToP216E9EAutoTimeEnable = &H216
        P217EToP224E9EAutoTimeEnable = &H217
        P225EToP232E9EAutoTimeEnable = &H218
        P233EToP240E9EAutoTimeEnable = &H219
        P241EToP248E9EAutoTimeEnable = &H21A
        P249EToP256E9EAutoTimeEnable = &H21B

        P84ETimeTillNextTextCall = &H21D 'track this up.
        ''' <summary>
        ''' LastDownloadOption has the same value as P84ETimeTillNextTextCall (&amp;H21D). Equality
        ''' cannot tell them apart, and converting &amp;H21D to a name may yield either one.
        ''' </summary>
        LastDownloadOption = &H21D

        ' Alarm Log Memory Structure
        ' 16 events..
        P340ERTCMinute = &H21E
        ''' <summary>
        ''' The clock fields run from minute at &amp;H21E through day of week at &amp;H223, the last
        ''' bytes of the map.
        ''' </summary>
        P341ERTCHour = &H21F
        P342ERTCDay = &H220
        P343ERTCMonth = &H221
        P344ERTCYear = &H222
        P345ERTCDayOfWeek = &H223
        ''' <summary>
        ''' LastAddress is the offset of the final byte, so the whole map needs LastAddress + 1 =
        ''' 548 bytes.
        ''' </summary>
        LastAddress = &H223
    End Enum
    ' So not even code up to no.120 memory map
#End Region
#End Region


End Class
