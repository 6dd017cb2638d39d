' A settings page that lets the user pick one numeric event code, from a fixed list of 126
' choices, for each of 24 zones and for 4 tamper, 10 system and 6 power events, stored per
' customer in tblD24ContactIDMapping. Load fills every combobox in the four frames with the same
' option array, selects the items that match the current customer's row, and then turns labels red
' where CheckData.OptionsChanged flags a difference. Any selection the user commits sets
' blnDataChanged, and SaveFormData writes all 44 values back in one UPDATE only while that flag is
' set. RefreshFormData does nothing until Load has set blnFormLoaded, so the combos always have
' items before any selection is attempted.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Public Class pageD24ContactIDMapping
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Set True by any user-committed combobox selection and cleared after a refresh and after a
    ''' save; UpdateDatabase runs only while it is True, so an untouched page issues no UPDATE.
    ''' </summary>
    Private blnDataChanged As Boolean   'Used to flag if data changed
    ''' <summary>
    ''' Set only in the Load handler. RefreshFormData checks it, so a call made before Load performs
    ''' no query, because the combos would have no items to select yet.
    ''' </summary>
    Private blnFormLoaded As Boolean    'Used to flag if the form has been loaded

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The order matters here: the flag first, then the items, then the selections. FindComboItem
    ''' can only select an item that FillComboBoxes has already added.
    ''' </summary>
    Private Sub pageD24ContactIDMapping_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Set before RefreshFormData, which returns at once while this is False.
        blnFormLoaded = True

        'Fill options in comboboxes
        FillComboBoxes()

        'Fill data into form
        RefreshFormData()
        ' Runs only here, so the highlighting is worked out once when the page loads and is not
        ' redone by later calls to RefreshFormData.
        CheckChanges()

    End Sub
    
    ''' <summary>
    ''' Reads the flag array once and colours a label red where its flag is True; it never resets a
    ''' colour, so a label that is not flagged keeps its designer colour. The array needs an upper
    ''' bound of at least 661, or indexing throws IndexOutOfRangeException.
    ''' </summary>
    Private Sub CheckChanges()
        Dim blnChanged() As Boolean
        blnChanged = CheckData.OptionsChanged
        ' Zone labels use consecutive indices: zone n reads 617 + n, so zone 1 reads 618 and zone
        ' 10 reads 627, up to zone 24 at 641.
        If blnChanged(618) = True Then
            lblContactIDZone1.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(619) = True Then
            lblContactIDZone2.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(620) = True Then
            lblContactIDZone3.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(621) = True Then
            lblContactIDZone4.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(622) = True Then
            lblContactIDZone5.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(623) = True Then
            lblContactIDZone6.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(624) = True Then
            lblContactIDZone7.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(625) = True Then
            lblContactIDZone8.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(626) = True Then
            lblContactIDZone9.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(627) = True Then
            lblContactIDZone10.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(628) = True Then
            lblContactIDZone11.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(629) = True Then
            lblContactIDZone12.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(630) = True Then
            lblContactIDZone13.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(631) = True Then
            lblContactIDZone14.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(632) = True Then
            lblContactIDZone15.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(633) = True Then
            lblContactIDZone16.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(634) = True Then
            lblContactIDZone17.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(635) = True Then
            lblContactIDZone18.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(636) = True Then
            lblContactIDZone19.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(637) = True Then
            lblContactIDZone20.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(638) = True Then
            lblContactIDZone21.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(639) = True Then
            lblContactIDZone22.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(640) = True Then
            lblContactIDZone23.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(641) = True Then
            lblContactIDZone24.ForeColor = System.Drawing.Color.Red
        End If
        ' The 20 indices 642 to 661 each go to one tamper, system or power label, but they are
        ' interleaved rather than grouped (642 keyswitch, 643 external tamper, 644 DC supply, 645
        ' zone supply). Reordering these blocks is harmless, but changing a number moves the
        ' highlight to a different label.
        If blnChanged(643) = True Then
            lblContactIDTamperExternal.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(646) = True Then
            lblContactIDTamperPanel.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(658) = True Then
            lblContactIDTamperRadio.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(659) = True Then
            lblContactIDTamperZone.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(655) = True Then
            lblContactIDSystemAccessCodeAlarm.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(650) = True Then
            lblContactIDSystemBusFail.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(652) = True Then
            lblContactIDSystemDuressAlarm.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(642) = True Then
            lblContactIDSystemKeyswitch.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(649) = True Then
            lblContactIDSystemLineFail.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(654) = True Then
            lblContactIDSystemMedicalAlarm.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(651) = True Then
            lblContactIDSystemPanelFault.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(653) = True Then
            lblContactIDSystemPanicAlarm.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(660) = True Then
            lblContactIDSystemRadioAux.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(661) = True Then
            lblContactIDSystemSupervisionFail.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(648) = True Then
            lblContactIDPowerBatteryFail.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(644) = True Then
            lblContactIDPowerDCSupplyFail.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(647) = True Then
            lblContactIDPowerMainsFail.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(656) = True Then
            lblContactIDPowerRadioDeviceLowBattery.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(657) = True Then
            lblContactIDPowerRadioKeyLowBattery.ForeColor = System.Drawing.Color.Red
        End If
        If blnChanged(645) = True Then
            lblContactIDPowerZoneSupplyFail.ForeColor = System.Drawing.Color.Red
        End If
    End Sub
    
    ''' <summary>
    ''' Builds the option list once and appends the same array to every combobox found directly
    ''' inside the four frames. Every combo therefore offers identical choices in the same order,
    ''' which UpdateDatabase and the selection lookup rely on.
    ''' </summary>
    Private Sub FillComboBoxes()

        ' A bound of 125 gives 126 slots, indexes 0 to 125. When adding an option, raise the bound
        ' to match the last index used, or the extra assignment throws.
        Dim lstOptions(125) As Object    'Define options list based on Event
        ' Each item's Value is the three-digit number that starts its text, and that number is
        ' what gets stored and looked up. Several texts repeat, for example 141 and 331 are both
        ' "Polling loop open", but every Value is distinct.
        lstOptions(0) = New ListItemNumeric("100 Medical", 100)
        lstOptions(1) = New ListItemNumeric("101 Pendant transmitter", 101)
        lstOptions(2) = New ListItemNumeric("102 Fail to report in", 102)
        lstOptions(3) = New ListItemNumeric("110 Fire alarm", 110)
        lstOptions(4) = New ListItemNumeric("111 Smoke", 111)
        lstOptions(5) = New ListItemNumeric("112 Combustion", 112)
        lstOptions(6) = New ListItemNumeric("113 Water flow", 113)
        lstOptions(7) = New ListItemNumeric("114 Heat", 114)
        lstOptions(8) = New ListItemNumeric("115 Pull station", 115)
        lstOptions(9) = New ListItemNumeric("116 Duct", 116)
        lstOptions(10) = New ListItemNumeric("117 Flame", 117)
        lstOptions(11) = New ListItemNumeric("118 Near alarm", 118)
        lstOptions(12) = New ListItemNumeric("120 Panic alarm", 120)
        lstOptions(13) = New ListItemNumeric("121 Duress", 121)
        lstOptions(14) = New ListItemNumeric("122 Silent", 122)
        lstOptions(15) = New ListItemNumeric("123 Audible", 123)
        lstOptions(16) = New ListItemNumeric("130 Burglary", 130)
        lstOptions(17) = New ListItemNumeric("131 Perimeter", 131)
        lstOptions(18) = New ListItemNumeric("132 Interior", 132)
        lstOptions(19) = New ListItemNumeric("133 24 Hour", 133)
        lstOptions(20) = New ListItemNumeric("134 Entry/Exit", 134)
        lstOptions(21) = New ListItemNumeric("135 Day/Night", 135)
        lstOptions(22) = New ListItemNumeric("136 Outdoor", 136)
        lstOptions(23) = New ListItemNumeric("137 Tamper", 137)
        lstOptions(24) = New ListItemNumeric("138 Near alarm", 138)
        lstOptions(25) = New ListItemNumeric("140 General", 140)
        lstOptions(26) = New ListItemNumeric("141 Polling loop open", 141)
        lstOptions(27) = New ListItemNumeric("142 Polling loop short", 142)
        lstOptions(28) = New ListItemNumeric("143 Expansion module failure", 143)
        lstOptions(29) = New ListItemNumeric("144 Sensor tamper", 144)
        lstOptions(30) = New ListItemNumeric("145 Expansion module tamper", 145)
        lstOptions(31) = New ListItemNumeric("150 24 Hour Non-Burg", 150)
        lstOptions(32) = New ListItemNumeric("151 Gas detected", 151)
        lstOptions(33) = New ListItemNumeric("152 Refrigeration", 152)
        lstOptions(34) = New ListItemNumeric("153 Loss of heat", 153)
        lstOptions(35) = New ListItemNumeric("154 Water leakage", 154)
        lstOptions(36) = New ListItemNumeric("155 Foil break", 155)
        lstOptions(37) = New ListItemNumeric("156 Day trouble", 156)
        lstOptions(38) = New ListItemNumeric("157 Low bottled", 157)
        lstOptions(39) = New ListItemNumeric("158 High temp", 158)
        lstOptions(40) = New ListItemNumeric("159 Low temp", 159)
        lstOptions(41) = New ListItemNumeric("161 Loss of air flow", 161)
        lstOptions(42) = New ListItemNumeric("200 Fire supervisory", 200)
        lstOptions(43) = New ListItemNumeric("201 Low water pressure", 201)
        lstOptions(44) = New ListItemNumeric("202 Low CO2", 202)
        lstOptions(45) = New ListItemNumeric("203 Gate valve sensor", 203)
        lstOptions(46) = New ListItemNumeric("204 Low water level", 204)
        lstOptions(47) = New ListItemNumeric("205 Pump activated", 205)
        lstOptions(48) = New ListItemNumeric("206 Pump failure", 206)
        lstOptions(49) = New ListItemNumeric("300 System trouble", 300)
        lstOptions(50) = New ListItemNumeric("301 AC loss", 301)
        lstOptions(51) = New ListItemNumeric("302 Low system battery", 302)
        lstOptions(52) = New ListItemNumeric("303 RAM checksum bad", 303)
        lstOptions(53) = New ListItemNumeric("304 ROM checksum bad", 304)
        lstOptions(54) = New ListItemNumeric("305 System reset", 305)
        lstOptions(55) = New ListItemNumeric("306 Panel program changed", 306)
        lstOptions(56) = New ListItemNumeric("307 Self-test failure", 307)
        lstOptions(57) = New ListItemNumeric("308 System shutdown", 308)
        lstOptions(58) = New ListItemNumeric("309 Battery test failure", 309)
        lstOptions(59) = New ListItemNumeric("310 Ground fault", 310)
        lstOptions(60) = New ListItemNumeric("320 Sound/Relay", 320)
        lstOptions(61) = New ListItemNumeric("321 Bell 1", 321)
        lstOptions(62) = New ListItemNumeric("322 Bell 2", 322)
        lstOptions(63) = New ListItemNumeric("323 Alarm relay", 323)
        lstOptions(64) = New ListItemNumeric("324 Trouble relay", 324)
        lstOptions(65) = New ListItemNumeric("325 Reversing", 325)
        lstOptions(66) = New ListItemNumeric("330 System peripheral", 330)
        lstOptions(67) = New ListItemNumeric("331 Polling loop open", 331)
        lstOptions(68) = New ListItemNumeric("332 Polling loop short", 332)
        lstOptions(69) = New ListItemNumeric("333 Exp. Module failure", 333)
        lstOptions(70) = New ListItemNumeric("334 Repeater failure", 334)
        lstOptions(71) = New ListItemNumeric("335 Local printer paper out", 335)
        lstOptions(72) = New ListItemNumeric("336 Local printer failure", 336)
        lstOptions(73) = New ListItemNumeric("350 Communication", 350)
        lstOptions(74) = New ListItemNumeric("351 Telco 1 fault", 351)
        lstOptions(75) = New ListItemNumeric("352 Telco 2 fault", 352)
        lstOptions(76) = New ListItemNumeric("353 Long range radio xmitter fault", 353)
        lstOptions(77) = New ListItemNumeric("354 Fail to commwondermiss", 354)
        lstOptions(78) = New ListItemNumeric("355 Loss of radio super.", 355)
        lstOptions(79) = New ListItemNumeric("356 Loss of central polling", 356)
        lstOptions(80) = New ListItemNumeric("370 Protection loop", 370)
        lstOptions(81) = New ListItemNumeric("371 Protection loop open", 371)
        lstOptions(82) = New ListItemNumeric("372 Protection loop short", 372)
        lstOptions(83) = New ListItemNumeric("373 Fire trouble", 373)
        lstOptions(84) = New ListItemNumeric("380 Sensor trouble", 380)
        lstOptions(85) = New ListItemNumeric("381 Loss of super. - RF", 381)
        lstOptions(86) = New ListItemNumeric("382 Loss of super. - RPM", 382)
        lstOptions(87) = New ListItemNumeric("383 Sensor tamper", 383)
        lstOptions(88) = New ListItemNumeric("384 RF xmtr low battery", 384)
        ' The list has no item with value 400, which is why a stored 400 has to be remapped before
        ' lookup.
        lstOptions(89) = New ListItemNumeric("402 Group O / C", 402)
        lstOptions(90) = New ListItemNumeric("406 Cancel", 406)
        lstOptions(91) = New ListItemNumeric("500 System Disables", 500)
        lstOptions(92) = New ListItemNumeric("501 Access Reader Disable", 501)
        lstOptions(93) = New ListItemNumeric("502 System Disables", 502)
        lstOptions(94) = New ListItemNumeric("503 System Disables", 503)
        lstOptions(95) = New ListItemNumeric("504 System Disables", 504)
        lstOptions(96) = New ListItemNumeric("505 System Disables", 505)
        lstOptions(97) = New ListItemNumeric("506 System Disables", 506)
        lstOptions(98) = New ListItemNumeric("507 System Disables", 507)
        lstOptions(99) = New ListItemNumeric("508 System Disables", 508)
        lstOptions(100) = New ListItemNumeric("509 System Disables", 509)
        lstOptions(101) = New ListItemNumeric("510 System Disables", 510)
        lstOptions(102) = New ListItemNumeric("520 Sounder/Replay disable", 520)
        lstOptions(103) = New ListItemNumeric("521 Bell 1 disable", 521)
        lstOptions(104) = New ListItemNumeric("522 Bell 2 disable", 522)
        lstOptions(105) = New ListItemNumeric("523 Alarm relay disable", 523)
        lstOptions(106) = New ListItemNumeric("524 Trouble relay disable", 524)
        lstOptions(107) = New ListItemNumeric("525 Reversing relay disable", 525)
        lstOptions(108) = New ListItemNumeric("530 System Peripheral Disables", 530)
        lstOptions(109) = New ListItemNumeric("531 Module Added", 531)
        lstOptions(110) = New ListItemNumeric("532 Module Removed", 532)
        lstOptions(111) = New ListItemNumeric("533 System Peripheral Disables", 533)
        lstOptions(112) = New ListItemNumeric("534 System Peripheral Disables", 534)
        lstOptions(113) = New ListItemNumeric("535 System Peripheral Disables", 535)
        lstOptions(114) = New ListItemNumeric("536 System Peripheral Disables", 536)
        lstOptions(115) = New ListItemNumeric("570 Zone bypass", 570)
        lstOptions(116) = New ListItemNumeric("571 Fire bypass", 571)
        lstOptions(117) = New ListItemNumeric("572 24 Hour zone bypass", 572)
        lstOptions(118) = New ListItemNumeric("573 Burg. Bypass", 573)
        lstOptions(119) = New ListItemNumeric("574 Group bypass", 574)
        lstOptions(120) = New ListItemNumeric("601 Manual trigger test", 601)
        lstOptions(121) = New ListItemNumeric("602 Periodic test report", 602)
        lstOptions(122) = New ListItemNumeric("603 Periodic RF Xmission", 603)
        lstOptions(123) = New ListItemNumeric("604 Fire test", 604)
        lstOptions(124) = New ListItemNumeric("606 Status report to follow", 606)
        lstOptions(125) = New ListItemNumeric("607 Walk test mode", 607)

        ' One loop variable is reused by all four frame loops.
        Dim ctl As Control
        ' Only the frame's direct children are visited, and the TypeOf test skips labels and any
        ' other non-combobox control. A combobox nested in another container inside the frame
        ' would get no items.
        For Each ctl In fraZones.Controls  'loop through all frame controls
            If TypeOf ctl Is System.Windows.Forms.ComboBox Then
                ' AddRange appends to the existing items, so a second call would list every option
                ' twice; only the Load handler calls this method.
                CType(ctl, System.Windows.Forms.ComboBox).Items.AddRange(lstOptions) 'load list into combobox
            End If
        Next

        ' A combobox placed outside these four frames would stay empty, and UpdateDatabase would
        ' then fail when it reads that combo's SelectedItem.
        For Each ctl In fraTamper.Controls  'loop through all frame controls
            If TypeOf ctl Is System.Windows.Forms.ComboBox Then
                CType(ctl, System.Windows.Forms.ComboBox).Items.AddRange(lstOptions) 'load list into combobox
            End If
        Next

        For Each ctl In fraSystem.Controls  'loop through all frame controls
            If TypeOf ctl Is System.Windows.Forms.ComboBox Then
                CType(ctl, System.Windows.Forms.ComboBox).Items.AddRange(lstOptions) 'load list into combobox
            End If
        Next

        For Each ctl In fraPower.Controls  'loop through all frame controls
            If TypeOf ctl Is System.Windows.Forms.ComboBox Then
                CType(ctl, System.Windows.Forms.ComboBox).Items.AddRange(lstOptions) 'load list into combobox
            End If
        Next

    End Sub
    ''' <summary>
    ''' Selects each combo's item from the single row stored for cCustomer.CustomerID. When no row
    ''' exists, the combos keep whatever selection they already had, which is none on first load. In
    ''' both cases blnDataChanged ends up False.
    ''' </summary>
    Friend Sub RefreshFormData()
        'Purpose : Fill controls with data from the database

        'Fill data into form from DB
        Dim myConnectString As String       'Database connection string
        Dim mySQLCmd As OleDbCommand = Nothing        'SQL Command
        Dim mySQLReader As OleDbDataReader = Nothing  'Data returned from SQL

        If blnFormLoaded = True Then    'Only load once form has loaded

            ' A new connection is opened for each call and closed on the success path and again in
            ' Finally.
            myConnectString = clsDatabase.ConnectStringBuild()      'Build connection string

            Try

                mySQLCmd = New OleDbCommand
                mySQLCmd.Connection = New OleDbConnection(myConnectString)
                mySQLCmd.Connection.Open()

                'Set the mySQLCoommand to return the DB information
                With mySQLCmd
                    ' OleDb binds "?" placeholders by position, not by name, so the name given in
                    ' AddWithValue below is only a label and the parameter order is what counts.
                    .CommandText = "SELECT * from tblD24ContactIDMapping WHERE CustomerID = ?"
                    .Parameters.AddWithValue("CustomerID", cCustomer.CustomerID)
                    mySQLReader = .ExecuteReader
                End With

                ' Only the first matching row is read; any further rows for the same CustomerID
                ' are ignored.
                If mySQLReader.Read Then        'Populate controls if record found

                    ' Item returns an Object that VB converts to the Integer parameter implicitly.
                    ' A DBNull column makes that conversion throw InvalidCastException, which the
                    ' general Catch reports, and every combo after the failing one keeps its old
                    ' selection.
                    FindComboItem(cboZone1, mySQLReader.Item("Zone1Number"))
                    FindComboItem(cboZone2, mySQLReader.Item("Zone2Number"))
                    FindComboItem(cboZone3, mySQLReader.Item("Zone3Number"))
                    FindComboItem(cboZone4, mySQLReader.Item("Zone4Number"))
                    FindComboItem(cboZone5, mySQLReader.Item("Zone5Number"))
                    FindComboItem(cboZone6, mySQLReader.Item("Zone6Number"))
                    FindComboItem(cboZone7, mySQLReader.Item("Zone7Number"))
                    FindComboItem(cboZone8, mySQLReader.Item("Zone8Number"))
                    FindComboItem(cboZone9, mySQLReader.Item("Zone9Number"))
                    FindComboItem(cboZone10, mySQLReader.Item("Zone10Number"))
                    FindComboItem(cboZone11, mySQLReader.Item("Zone11Number"))
                    FindComboItem(cboZone12, mySQLReader.Item("Zone12Number"))
                    FindComboItem(cboZone13, mySQLReader.Item("Zone13Number"))
                    FindComboItem(cboZone14, mySQLReader.Item("Zone14Number"))
                    FindComboItem(cboZone15, mySQLReader.Item("Zone15Number"))
                    FindComboItem(cboZone16, mySQLReader.Item("Zone16Number"))
                    FindComboItem(cboZone17, mySQLReader.Item("Zone17Number"))
                    FindComboItem(cboZone18, mySQLReader.Item("Zone18Number"))
                    FindComboItem(cboZone19, mySQLReader.Item("Zone19Number"))
                    FindComboItem(cboZone20, mySQLReader.Item("Zone20Number"))
                    FindComboItem(cboZone21, mySQLReader.Item("Zone21Number"))
                    FindComboItem(cboZone22, mySQLReader.Item("Zone22Number"))
                    FindComboItem(cboZone23, mySQLReader.Item("Zone23Number"))
                    FindComboItem(cboZone24, mySQLReader.Item("Zone24Number"))

                    ' Column names are the combo name without "cbo" plus "Number", and
                    ' UpdateDatabase writes the same 44 columns.
                    FindComboItem(cboTamperExternal, mySQLReader.Item("TamperExternalNumber"))
                    FindComboItem(cboTamperPanel, mySQLReader.Item("TamperPanelNumber"))
                    FindComboItem(cboTamperRadio, mySQLReader.Item("TamperRadioNumber"))
                    FindComboItem(cboTamperZone, mySQLReader.Item("TamperZoneNumber"))

                    FindComboItem(cboSystemAccessCodeAlarm, mySQLReader.Item("SystemAccessCodeAlarmNumber"))
                    FindComboItem(cboSystemBusFail, mySQLReader.Item("SystemBusFailNumber"))
                    FindComboItem(cboSystemDuressAlarm, mySQLReader.Item("SystemDuressAlarmNumber"))
                    FindComboItem(cboSystemKeyswitch, mySQLReader.Item("SystemKeyswitchNumber"))
                    FindComboItem(cboSystemLineFail, mySQLReader.Item("SystemLineFailNumber"))
                    FindComboItem(cboSystemMedicalAlarm, mySQLReader.Item("SystemMedicalAlarmNumber"))
                    FindComboItem(cboSystemPanelFault, mySQLReader.Item("SystemPanelFaultNumber"))
                    FindComboItem(cboSystemPanicAlarm, mySQLReader.Item("SystemPanicAlarmNumber"))
                    FindComboItem(cboSystemRadioAux, mySQLReader.Item("SystemRadioAuxNumber"))
                    FindComboItem(cboSystemSupervisionFail, mySQLReader.Item("SystemSupervisionFailNumber"))

                    FindComboItem(cboPowerBatteryFail, mySQLReader.Item("PowerBatteryFailNumber"))
                    FindComboItem(cboPowerDCSupplyFail, mySQLReader.Item("PowerDCSupplyFailNumber"))
                    FindComboItem(cboPowerMainsFail, mySQLReader.Item("PowerMainsFailNumber"))
                    FindComboItem(cboPowerRadioDeviceLowBattery, mySQLReader.Item("PowerRadioDeviceLowBatteryNumber"))
                    FindComboItem(cboPowerRadioKeyLowBattery, mySQLReader.Item("PowerRadioKeyLowBatteryNumber"))
                    FindComboItem(cboPowerZoneSupplyFail, mySQLReader.Item("PowerZoneSupplyFailNumber"))

                End If

                ' Selections made by code above do not raise SelectionChangeCommitted, so they
                ' never set the flag. Clearing it here also discards any user edit that was
                ' pending before this refresh.
                blnDataChanged = False    'Clear database has changed flag
                ' The reader is closed before its connection. Finally closes both again, and a
                ' second Close on an already closed reader or connection has no effect.
                mySQLReader.Close()     'Close recordset (MUST BE DONE)
                mySQLCmd.Connection.Close() 'Close connection
            Catch ex As OleDbException
                ' Errors are shown and then swallowed, so the caller gets no signal that the load
                ' failed. If the failure comes before the flag is cleared, the flag keeps its
                ' previous value.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Finally
                ' Finally runs on every path, including one where the connection failed to open
                ' and the reader is still Nothing.
                If mySQLReader IsNot Nothing Then mySQLReader.Close()
                If mySQLCmd IsNot Nothing AndAlso mySQLCmd.Connection IsNot Nothing Then mySQLCmd.Connection.Close()
            End Try

        End If

    End Sub
    ''' <summary>
    ''' A stored 400 (the stored default, and what this page saved for "402 Group O / C" before)
    ''' selects the 402 item.
    ''' </summary>
    Private Sub FindComboItem(ByVal cboCombo As ComboBox, ByVal intID As Integer)
        If intID = 400 Then intID = 402
        ' The module name is written out because, inside this class, an unqualified FindComboItem
        ' resolves to this wrapper, and the call would recurse forever.
        mdlMain.FindComboItem(cboCombo, intID)
    End Sub
    ''' <summary>
    ''' Sends one UPDATE with the 44 selected values placed in the SQL text and CustomerID bound as
    ''' its only parameter. It only changes an existing row and never inserts one. If no row
    ''' matches, zero rows are affected and the user sees "Update Failed."
    ''' </summary>
    Private Sub UpdateDatabase()
        'Purpose : Update customer changes into database

        Dim myConnectString As String       'Database connection string
        ' Each combo must have a selected item. The SQL string is built inside the Try, so an
        ' empty combo makes the CType(...).Value call throw, and the Catch blocks below report
        ' it.
        Dim strSQL As String    'used for SQL statement

        'Build connection string
        myConnectString = clsDatabase.ConnectStringBuild()
        ' Created outside the Try so Finally can reach it; this reference is never Nothing.
        Dim mySQLCommand As New OleDbCommand

        ' Each Value is written as its plain ToString text. For example, choosing "402 Group O /
        ' C" for zone 3 produces "Zone3Number = 402, ".
        Try
        'Create strings to avoid VB line splitter errors
        strSQL = "UPDATE tblD24ContactIDMapping SET " & _
                "Zone1Number = " & CType(cboZone1.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone2Number = " & CType(cboZone2.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone3Number = " & CType(cboZone3.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone4Number = " & CType(cboZone4.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone5Number = " & CType(cboZone5.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone6Number = " & CType(cboZone6.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone7Number = " & CType(cboZone7.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone8Number = " & CType(cboZone8.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone9Number = " & CType(cboZone9.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone10Number = " & CType(cboZone10.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone11Number = " & CType(cboZone11.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone12Number = " & CType(cboZone12.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone13Number = " & CType(cboZone13.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone14Number = " & CType(cboZone14.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone15Number = " & CType(cboZone15.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone16Number = " & CType(cboZone16.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone17Number = " & CType(cboZone17.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone18Number = " & CType(cboZone18.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone19Number = " & CType(cboZone19.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone20Number = " & CType(cboZone20.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone21Number = " & CType(cboZone21.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone22Number = " & CType(cboZone22.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone23Number = " & CType(cboZone23.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "Zone24Number = " & CType(cboZone24.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "TamperExternalNumber = " & CType(cboTamperExternal.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "TamperPanelNumber = " & CType(cboTamperPanel.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "TamperRadioNumber = " & CType(cboTamperRadio.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "TamperZoneNumber = " & CType(cboTamperZone.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "SystemAccessCodeAlarmNumber = " & CType(cboSystemAccessCodeAlarm.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "SystemBusFailNumber = " & CType(cboSystemBusFail.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "SystemDuressAlarmNumber = " & CType(cboSystemDuressAlarm.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "SystemKeyswitchNumber = " & CType(cboSystemKeyswitch.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "SystemLineFailNumber = " & CType(cboSystemLineFail.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "SystemMedicalAlarmNumber = " & CType(cboSystemMedicalAlarm.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "SystemPanelFaultNumber = " & CType(cboSystemPanelFault.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "SystemPanicAlarmNumber = " & CType(cboSystemPanicAlarm.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "SystemRadioAuxNumber = " & CType(cboSystemRadioAux.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "SystemSupervisionFailNumber = " & CType(cboSystemSupervisionFail.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "PowerBatteryFailNumber = " & CType(cboPowerBatteryFail.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "PowerDCSupplyFailNumber = " & CType(cboPowerDCSupplyFail.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "PowerMainsFailNumber = " & CType(cboPowerMainsFail.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "PowerRadioDeviceLowBatteryNumber = " & CType(cboPowerRadioDeviceLowBattery.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "PowerRadioKeyLowBatteryNumber = " & CType(cboPowerRadioKeyLowBattery.SelectedItem, ListItemNumeric).Value.ToString & ", " & _
                "PowerZoneSupplyFailNumber = " & CType(cboPowerZoneSupplyFail.SelectedItem, ListItemNumeric).Value.ToString & " " & _
                "WHERE CustomerID = ?"

            ' The connection opens only after the SQL text is built. If a combo has no selection,
            ' the method fails before any connection exists, and Connection is still Nothing when
            ' Finally runs.
            mySQLCommand.Connection = New OleDbConnection(myConnectString)
            mySQLCommand.Connection.Open()

            'Update Record
            mySQLCommand.CommandText = strSQL   'Set command
            ' This supplies the single "?" in the WHERE clause; adding a second placeholder would
            ' need a second parameter in the same order.
            mySQLCommand.Parameters.AddWithValue("CustomerID", cCustomer.CustomerID)

            ' ExecuteNonQuery returns the number of rows affected, and exactly one is expected.
            ' With zero rows nothing was saved; with more than one, every matching row has already
            ' been changed when the message appears.
            If mySQLCommand.ExecuteNonQuery <> 1 Then
                MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
            End If

            mySQLCommand.Connection.Close()     'Close connection
        Catch exSQL As OleDbException
            ' Errors are reported and not rethrown, so SaveFormData cannot tell that the save
            ' failed and clears blnDataChanged anyway.
            MsgBox(exSQL.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' The Nothing check covers the case where the failure happened while the SQL text was
            ' being built, before any connection was assigned.
            If mySQLCommand.Connection IsNot Nothing Then mySQLCommand.Connection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all 44 combos. SelectionChangeCommitted fires only for changes the user
    ''' makes, not for selections set by code, so loading data never marks the page as changed.
    ''' </summary>
    Private Sub cbo_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cboZone1.SelectionChangeCommitted, cboZone2.SelectionChangeCommitted, cboZone3.SelectionChangeCommitted, cboZone4.SelectionChangeCommitted, cboZone5.SelectionChangeCommitted, cboZone6.SelectionChangeCommitted, cboZone7.SelectionChangeCommitted, cboZone8.SelectionChangeCommitted, cboZone9.SelectionChangeCommitted, cboZone10.SelectionChangeCommitted, cboZone11.SelectionChangeCommitted, cboZone12.SelectionChangeCommitted, cboZone13.SelectionChangeCommitted, cboZone14.SelectionChangeCommitted, cboZone15.SelectionChangeCommitted, cboZone16.SelectionChangeCommitted, cboZone17.SelectionChangeCommitted, cboZone18.SelectionChangeCommitted, cboZone19.SelectionChangeCommitted, cboZone20.SelectionChangeCommitted, cboZone21.SelectionChangeCommitted, cboZone22.SelectionChangeCommitted, cboZone23.SelectionChangeCommitted, cboZone24.SelectionChangeCommitted, cboTamperExternal.SelectionChangeCommitted, cboTamperPanel.SelectionChangeCommitted, cboTamperRadio.SelectionChangeCommitted, cboTamperZone.SelectionChangeCommitted, cboSystemAccessCodeAlarm.SelectionChangeCommitted, cboSystemBusFail.SelectionChangeCommitted, cboSystemDuressAlarm.SelectionChangeCommitted, cboSystemKeyswitch.SelectionChangeCommitted, cboSystemLineFail.SelectionChangeCommitted, cboSystemMedicalAlarm.SelectionChangeCommitted, cboSystemPanelFault.SelectionChangeCommitted, cboSystemPanicAlarm.SelectionChangeCommitted, cboSystemRadioAux.SelectionChangeCommitted, cboSystemSupervisionFail.SelectionChangeCommitted, cboPowerBatteryFail.SelectionChangeCommitted, cboPowerDCSupplyFail.SelectionChangeCommitted, cboPowerMainsFail.SelectionChangeCommitted, cboPowerRadioDeviceLowBattery.SelectionChangeCommitted, cboPowerRadioKeyLowBattery.SelectionChangeCommitted, cboPowerZoneSupplyFail.SelectionChangeCommitted
        ' Marks the page as changed so that SaveFormData will run UpdateDatabase.
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' EnsureValidate runs first so that a change still held by the focused control is committed
    ''' before the flag is tested. The flag is then cleared whether or not UpdateDatabase succeeded.
    ''' </summary>
    Friend Sub SaveFormData()

        ' Save (store) data back into database
        EnsureValidate()    'Validate data

        'If DB data changed then update changes back into database
        If blnDataChanged = True Then UpdateDatabase()

        ' Clearing here means a second save with no new edits sends no UPDATE.
        blnDataChanged = False  'Clear database changed flag

    End Sub
    
        ''' <summary>
        ''' Forces whichever control has focus to lose it, so its validation and change events fire
        ''' before the data is saved. Focus goes to cboZone2 and then to cboZone1, so focus moves
        ''' even when cboZone1 or cboZone2 was the active control, and it always ends on cboZone1.
        ''' Nothing happens when no control on this page is active.
        ''' </summary>
        Private Sub EnsureValidate()
            ' Make sure that the last formatted field is validated.
            If Not Me.ActiveControl Is Nothing Then
                Me.cboZone2.Focus() 'Move to next control to raise change
                'Move back so that the first control has focus
                Me.cboZone1.Focus()
            End If

        End Sub


End Class
