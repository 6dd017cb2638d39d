' Builds the 574-byte program image for a panel from seven per-customer tables, read in a fixed
' order: general alarm options, auxiliary outputs, users, zones, dialler, access control and C-Bus
' settings. Yes/no columns are packed one bit per option into bytes at fixed offsets. Numeric
' columns are copied straight into single bytes, and codes, phone numbers and strings are written
' through helper routines. Any byte that no step writes stays zero. If a query does not succeed or
' any step throws, the partly built image is dropped and Nothing is returned, so callers must
' treat Nothing as failure; Option Strict Off is what lets column values convert implicitly to
' Boolean and Byte throughout.
Option Strict Off
Option Explicit On

Partial Friend Class clsD16xCBus
	Implements ILorroTix
	
	''' <summary>
	''' Every query filters on the CustomerID taken from the argument. The users and zones sections
	''' look up individual rows by number, while every other section reads only the first row of its
	''' table. The steps must run in order because the dialler section fills bytes 5 to 11, which
	''' the alarm section skips over.
	''' </summary>
	Private Function EncodeProgramDataV13(ByVal CustomerProductDetails As clsCustomer) As Byte()
		
		' One DataTable is shared by all seven queries rather than one table per section.
		Dim tblDevice As DataTable
		Dim rowData As DataRow
		Dim rowMessages As DataRow
		Dim strSql As String
		
		' Holds the current user or zone number, which also decides the bit position within a byte
		' and which byte of a block is used.
		Dim bitNo As Integer
		' Bit value of the current user or zone within its byte, cycling 1, 2, 4 up to 128 every
		' eight numbers.
		Dim BitMask As Integer
		' Accumulator for packed flag bytes; the zones section also reuses it to hold a selector
		' value that picks the target offset.
		Dim byteNo As Byte
		Dim strData As String
		
		' An upper bound of 573 gives 574 bytes, indices 0 to 573. All of them start at zero,
		' which the additive bit setting in the users and zones sections depends on.
		Dim Message(573) As Byte
		Dim intCustomerId As Integer
		Dim strCustomerId As String
		
		intCustomerId = CustomerProductDetails.CustomerID
		strCustomerId = intCustomerId.ToString
		
		Try
			
			tblDevice = New DataTable
			' Alarms
			strSql = "SELECT * from tblD8_D16" & " WHERE CustomerID = " & strCustomerId
			' Only the first row is read. If the table has no rows, Rows(0) throws and the Catch
			' returns Nothing.
			If clsDatabase.FillDataTable(tblDevice, strSql) = True Then
				rowData = tblDevice.Rows(0)
				byteNo = 0
				' &H1S is a Short literal, so Or with the Byte yields a Short that narrows
				' implicitly back to Byte. It always fits, because byteNo starts at 0 and every
				' mask is at most &H80.
				If rowData.Item("AlarmEntryBeeps") Then byteNo = byteNo Or &H1S
				If rowData.Item("AlarmKeyswitchMonitorDisarm") Then byteNo = byteNo Or &H2S
				If rowData.Item("AlarmKeyswitchArmDisarm") Then byteNo = byteNo Or &H4S
				If rowData.Item("AlarmTamperLockout") Then byteNo = byteNo Or &H8S
				If rowData.Item("AlarmDuressReset") Then byteNo = byteNo Or &H10S
				If rowData.Item("AlarmAutoExclude") Then byteNo = byteNo Or &H20S
				If rowData.Item("AlarmDisableDisplay") Then byteNo = byteNo Or &H40S
				If rowData.Item("AlarmSetExitWait") Then byteNo = byteNo Or &H80S
				Message(0) = byteNo
				
				byteNo = 0
				If rowData.Item("AlarmTamperReset") Then byteNo = byteNo Or &H1S
				If rowData.Item("AlarmTamperStrobe") Then byteNo = byteNo Or &H2S
				If rowData.Item("AlarmTamperSonalert") Then byteNo = byteNo Or &H4S
				If rowData.Item("AlarmTamperSiren") Then byteNo = byteNo Or &H8S
				If rowData.Item("AlarmPanicReset") Then byteNo = byteNo Or &H10S
				If rowData.Item("AlarmPanicStrobe") Then byteNo = byteNo Or &H20S
				If rowData.Item("AlarmPanicSonalert") Then byteNo = byteNo Or &H40S
				If rowData.Item("AlarmPanicSiren") Then byteNo = byteNo Or &H80S
				Message(1) = byteNo
				
				byteNo = 0
				If rowData.Item("AlarmShortcutViewMemory") Then byteNo = byteNo Or &H1S
				If rowData.Item("AlarmShortcutZoneExclude") Then byteNo = byteNo Or &H2S
				If rowData.Item("AlarmShortcutMonitor") Then byteNo = byteNo Or &H4S
				If rowData.Item("AlarmShortcutPanic") Then byteNo = byteNo Or &H8S
				If rowData.Item("AlarmShortcutArea1Arm") Then byteNo = byteNo Or &H10S
				If rowData.Item("AlarmShortcutArea2Arm") Then byteNo = byteNo Or &H20S
				If rowData.Item("AlarmSirenAutoExclude") Then byteNo = byteNo Or &H40S
				If rowData.Item("AlarmExitDelayFactor") Then byteNo = byteNo Or &H80S
				Message(2) = byteNo
				
				byteNo = 0
				If rowData.Item("AlarmMonitorReset") Then byteNo = byteNo Or &H1S
				If rowData.Item("AlarmMonitorStrobe") Then byteNo = byteNo Or &H2S
				If rowData.Item("AlarmMonitorSonalert") Then byteNo = byteNo Or &H4S
				If rowData.Item("AlarmMonitorSiren") Then byteNo = byteNo Or &H8S
				If rowData.Item("AlarmDayReset") Then byteNo = byteNo Or &H10S
				If rowData.Item("AlarmDayStrobe") Then byteNo = byteNo Or &H20S
				If rowData.Item("AlarmDaySonalert") Then byteNo = byteNo Or &H40S
				If rowData.Item("AlarmDaySiren") Then byteNo = byteNo Or &H80S
				Message(3) = byteNo
				
				byteNo = 0
				If rowData.Item("AlarmMonitor2Second") Then byteNo = byteNo Or &H1S
				If rowData.Item("AlarmDay2Second") Then byteNo = byteNo Or &H2S
				If rowData.Item("AlarmPreMonitor") Then byteNo = byteNo Or &H4S
				If rowData.Item("AlarmArmDisarmChirp") Then byteNo = byteNo Or &H8S
				If rowData.Item("Alarm50Hz") Then byteNo = byteNo Or &H10S
				If rowData.Item("AlarmDoubleKeyPanic") Then byteNo = byteNo Or &H20S
				If rowData.Item("AlarmShortcutFire") Then byteNo = byteNo Or &H40S
				If rowData.Item("AlarmShortcutMedical") Then byteNo = byteNo Or &H80S
				Message(4) = byteNo
				
				byteNo = 0
				If rowData.Item("AlarmSupervisionReset") Then byteNo = byteNo Or &H1S
				If rowData.Item("AlarmSupervisionStrobe") Then byteNo = byteNo Or &H2S
				If rowData.Item("AlarmSupervisionSonalert") Then byteNo = byteNo Or &H4S
				If rowData.Item("AlarmSupervisionSiren") Then byteNo = byteNo Or &H8S
				If rowData.Item("AlarmSupervisionWiredZoneInputs") Then byteNo = byteNo Or &H10S
				' The rate is added rather than ORed onto the five flag bits, so a rate that
				' shares bits with those flags carries into higher bits. For example, flags &H03
				' plus a rate of &H20 gives &H23. A sum above 255 throws an overflow exception,
				' which the Catch handles.
				byteNo = byteNo + CByte(rowData.Item("AlarmSupervisoryRate"))
				' Bytes 5 to 11 are filled later by the dialler section, so the alarm flags jump
				' from byte 4 to byte 12.
				Message(12) = byteNo
				
				byteNo = 0
				If rowData.Item("AlarmZoneSplit") Then byteNo = byteNo Or &H1S
				If rowData.Item("Alarm3k3Resistor") Then byteNo = byteNo Or &H2S
				If rowData.Item("AlarmArmUnsealWarning") Then byteNo = byteNo Or &H10S
				If rowData.Item("Alarm24HourZoneFireSiren") Then byteNo = byteNo Or &H20S
				If rowData.Item("AlarmQuietChirps") Then byteNo = byteNo Or &H80S
				Message(13) = byteNo
				
				byteNo = 0
				If rowData.Item("AlarmPulseArea1Output") Then byteNo = byteNo Or &H1S
				If rowData.Item("AlarmPulseArea2Output") Then byteNo = byteNo Or &H2S
				If rowData.Item("AlarmQuietMonitorSiren") Then byteNo = byteNo Or &H4S
				If rowData.Item("AlarmArm6Beeps") Then byteNo = byteNo Or &H8S
				If rowData.Item("AlarmRadioKeyMonitor") Then byteNo = byteNo Or &H10S
				If rowData.Item("AlarmDisableMainsFail") Then byteNo = byteNo Or &H20S
				Message(14) = byteNo
				
				byteNo = 0
				If rowData.Item("AlarmOutputExpansion") Then byteNo = byteNo Or &H1S
				If rowData.Item("AlarmAlternateFormat") Then byteNo = byteNo Or &H2S
				If rowData.Item("AlarmDayXpander") Then byteNo = byteNo Or &H4S
				If rowData.Item("AlarmExcludeXpander") Then byteNo = byteNo Or &H8S
				Message(15) = byteNo
				
				byteNo = 0
				If rowData.Item("AlarmKeyswitchLatched") Then byteNo = byteNo Or &H1S
				If rowData.Item("AlarmMonitorArmChirps") Then byteNo = byteNo Or &H2S
				If rowData.Item("AlarmMonitor4ButtonKey") Then byteNo = byteNo Or &H4S
				If rowData.Item("AlarmKeyswitchDisarmOnly") Then byteNo = byteNo Or &H8S
				If rowData.Item("AlarmKeyswitchArmOnly") Then byteNo = byteNo Or &H10S
				If rowData.Item("AlarmSmartBeep") Then byteNo = byteNo Or &H20S
				
				Message(16) = byteNo
				
				' Timing values are copied whole into single bytes. A value outside 0 to 255, or a
				' DBNull, fails the implicit conversion and ends in the Catch.
				Message(40) = rowData.Item("AlarmEntryDelayTime1")
				Message(41) = rowData.Item("AlarmEntryDelayTime2")
				Message(42) = rowData.Item("AlarmAreaExitDelay")
				Message(43) = rowData.Item("AlarmResetTime")
				Message(213) = rowData.Item("AlarmSupervisoryTime")
			Else
				EncodeProgramDataV13 = Nothing
				Exit Function
			End If
			
			' Auxiliary output flags for outputs 1 to 4 go into bytes 22 to 25, one byte per
			' output. Only the first row of the result is used.
			strSql = "SELECT * from tblD8_D16AuxilaryOutputs" & " WHERE CustomerID = " & strCustomerId
			If clsDatabase.FillDataTable(tblDevice, strSql) = True Then
				rowData = tblDevice.Rows(0)
				byteNo = 0
				If rowData.Item("Aux1ZoneAlarm") Then byteNo = byteNo Or &H1S
				If rowData.Item("Aux1Supervision") Then byteNo = byteNo Or &H2S
				If rowData.Item("Aux1RadioPanicButtonToggle") Then byteNo = byteNo Or &H4S
				If rowData.Item("Aux1RadioPanicButtonPulse") Then byteNo = byteNo Or &H8S
				If rowData.Item("Aux1RemoteControl") Then byteNo = byteNo Or &H20S
				If rowData.Item("Aux1DoorOpenTooLong") Then byteNo = byteNo Or &H40S
				If rowData.Item("Aux1Reader") Then byteNo = byteNo Or &H80S
				Message(22) = byteNo
				byteNo = 0
				If rowData.Item("Aux2ZoneAlarm") Then byteNo = byteNo Or &H1S
				If rowData.Item("Aux2Supervision") Then byteNo = byteNo Or &H2S
				If rowData.Item("Aux2RadioAuxButtonToggle") Then byteNo = byteNo Or &H4S
				If rowData.Item("Aux2RadioAuxButtonPulse") Then byteNo = byteNo Or &H8S
				If rowData.Item("Aux2TelephoneLineFail") Then byteNo = byteNo Or &H10S
				If rowData.Item("Aux2RemoteControl") Then byteNo = byteNo Or &H20S
				If rowData.Item("Aux2DoorOpenTooLong") Then byteNo = byteNo Or &H40S
				If rowData.Item("Aux2Reader") Then byteNo = byteNo Or &H80S
				Message(23) = byteNo
				
				byteNo = 0
				If rowData.Item("Aux3ArmArea1") Then byteNo = byteNo Or &H1S
				If rowData.Item("Aux3RemoteControl") Then byteNo = byteNo Or &H20S
				If rowData.Item("Aux3Reader") Then byteNo = byteNo Or &H80S
				Message(24) = byteNo
				
				byteNo = 0
				If rowData.Item("Aux4ArmArea2") Then byteNo = byteNo Or &H1S
				If rowData.Item("Aux4ExtensionSonalert") Then byteNo = byteNo Or &H2S
				If rowData.Item("Aux4DiallerReportFail") Then byteNo = byteNo Or &H10S
				If rowData.Item("Aux4RemoteControl") Then byteNo = byteNo Or &H20S
				If rowData.Item("Aux4Reader") Then byteNo = byteNo Or &H80S
				Message(25) = byteNo
				
			Else
				EncodeProgramDataV13 = Nothing
				Exit Function
			End If
			
			' All user rows for the customer are loaded once, and each user is then found by its
			' UserNumber.
			strSql = "SELECT * from tblD8_D16Users" & " WHERE CustomerID = " & strCustomerId
			If clsDatabase.FillDataTable(tblDevice, strSql) = True Then
				' The loop visits users 1 to 56 and then user 99. At bitNo 57 the counter is
				' forced to 99, so that pass handles user 99, and the next increment to 100 ends
				' the loop.
				For bitNo = 1 To 99
					If bitNo > 56 Then bitNo = 99
					' Select(...)(0) throws when no row has this UserNumber, so every user from 1
					' to 56, plus user 99, must exist in the table.
					rowMessages = tblDevice.Select("UserNumber = " & bitNo.ToString)(0)
					
					' 2 ^ yields a Double that converts implicitly to Integer. For user 10, (9 And
					' 7) = 1 gives BitMask = 2, and (10 - 1) \ 8 = 1 selects the second byte of
					' each 7-byte block.
					BitMask = 2 ^ ((bitNo - 1) And 7)
					If bitNo <= 56 Then
						' Each per-user flag group is a 7-byte block covering users 1 to 56: radio
						' keys at 33 to 39, area 1 at 78 to 84 and area 2 at 85 to 91. Adding
						' BitMask acts as setting the bit, because each user adds one distinct bit
						' to a byte that started at zero.
						If rowMessages.Item("UserRadioKey") Then
							Message(33 + (bitNo - 1) \ 8) = Message(33 + (bitNo - 1) \ 8) + BitMask
						End If
						If rowMessages.Item("UserArea1") Then
							Message(78 + (bitNo - 1) \ 8) = Message(78 + (bitNo - 1) \ 8) + BitMask
						End If
						If rowMessages.Item("UserArea2") Then
							Message(85 + (bitNo - 1) \ 8) = Message(85 + (bitNo - 1) \ 8) + BitMask
						End If
						' Reader enable blocks sit at 219 to 225, 227 to 233 and 235 to 241. Each
						' reader's output timer, written in the access control section, occupies
						' the byte just after its block.
						If rowMessages.Item("UserReader1Enable") Then
							Message(219 + (bitNo - 1) \ 8) = Message(219 + (bitNo - 1) \ 8) + BitMask
						End If
						If rowMessages.Item("UserReader2Enable") Then
							Message(227 + (bitNo - 1) \ 8) = Message(227 + (bitNo - 1) \ 8) + BitMask
						End If
						If rowMessages.Item("UserReader3Enable") Then
							Message(235 + (bitNo - 1) \ 8) = Message(235 + (bitNo - 1) \ 8) + BitMask
						End If
						
						' Six-digit codes take 3 bytes each, so user n's code starts at 281 + 3 ×
						' (n − 1). User 56's code spans 446 to 448, just before the arm-only block
						' at 451.
						PlaceUserCodeInMessage(Message, 281 + (bitNo - 1) * 3, rowMessages.Item("UserCode"), 6)
						
						' Arm-only flags occupy 451 to 457, and code-only-arm flags occupy 459 to
						' 465, using the same block layout as the flags above.
						If rowMessages.Item("UserArmOnly") Then
							Message(451 + (bitNo - 1) \ 8) = Message(451 + (bitNo - 1) \ 8) + BitMask
						End If
						
						If rowMessages.Item("UserCodeOnlyArm") Then
							Message(459 + (bitNo - 1) \ 8) = Message(459 + (bitNo - 1) \ 8) + BitMask
						End If
					Else
						' Only user 99 reaches this branch. Its code goes to the single slot at
						' 208 instead of the 56-user code table.
						PlaceUserCodeInMessage(Message, 208, rowMessages.Item("UserCode"), 6)
					End If
				Next bitNo
			Else
				EncodeProgramDataV13 = Nothing
				Exit Function
			End If
			
			' Zone rows are loaded once, and each of zones 1 to 16 is looked up by ZoneNumber. A
			' missing zone makes Select(...)(0) throw.
			strSql = "SELECT * from tblD8_D16Zones" & " WHERE CustomerID = " & strCustomerId
			If clsDatabase.FillDataTable(tblDevice, strSql) = True Then
				For bitNo = 1 To 16
					rowMessages = tblDevice.Select("ZoneNumber = " & bitNo.ToString)(0)
					
					' Zones 9 to 16 reuse the masks of zones 1 to 8; for example, zone 9 gets 1,
					' like zone 1. The two halves are told apart by paired offsets: each option
					' has two adjacent bytes, the higher one for zones 1 to 8 and the one below it
					' for zones 9 to 16, such as two-trigger at 63 and 62.
					BitMask = 2 ^ ((bitNo - 1) And 7)
					If bitNo <= 8 Then
						' The sensitivity value chooses which byte of a pair receives the zone's
						' bit: 0 lands at 45, 1 at 47 and 2 at 49. CByte throws for values outside
						' 0 to 255.
						byteNo = CByte(rowMessages.Item("ZoneVibrationSensitivityValue"))
						Message(byteNo * 2 + 46 - 1) = Message(byteNo * 2 + 46 - 1) + BitMask
						If rowMessages.Item("ZoneTwoTrigger") Then
							Message(63) = Message(63) + BitMask
						End If
						' The entry delay type chooses the byte in the same way, starting at 65:
						' type 0 goes to 65, type 1 to 67 and type 2 to 69.
						byteNo = rowMessages.Item("ZoneEntryDelayType")
						Message(byteNo * 2 + 65) = Message(byteNo * 2 + 65) + BitMask
						If rowMessages.Item("ZoneLockout") Then
							Message(73) = Message(73) + BitMask
						End If
						If rowMessages.Item("ZoneOperateArea1") Then
							Message(75) = Message(75) + BitMask
						End If
						If rowMessages.Item("ZoneOperateArea2") Then
							Message(77) = Message(77) + BitMask
						End If
						If rowMessages.Item("ZoneOperateMonitor") Then
							Message(93) = Message(93) + BitMask
						End If
						If rowMessages.Item("ZoneOperate24Hours") Then
							Message(95) = Message(95) + BitMask
						End If
						If rowMessages.Item("ZoneOperateDay") Then
							Message(97) = Message(97) + BitMask
						End If
						If rowMessages.Item("ZoneOutputReset") Then
							Message(99) = Message(99) + BitMask
						End If
						If rowMessages.Item("ZoneOutputStrobe") Then
							Message(101) = Message(101) + BitMask
						End If
						If rowMessages.Item("ZoneOutputSonalert") Then
							Message(103) = Message(103) + BitMask
						End If
						If rowMessages.Item("ZoneOutputSiren") Then
							Message(105) = Message(105) + BitMask
						End If
						If rowMessages.Item("ZoneOutputAuxilary1") Then
							Message(107) = Message(107) + BitMask
						End If
						If rowMessages.Item("ZoneOutputAuxilary2") Then
							Message(109) = Message(109) + BitMask
						End If
						If rowMessages.Item("ZoneReportAlarm") Then
							Message(195) = Message(195) + BitMask
						End If
						If rowMessages.Item("ZoneReportRestore") Then
							Message(199) = Message(199) + BitMask
						End If
						If rowMessages.Item("ZoneReportMultiple") Then
							Message(203) = Message(203) + BitMask
						End If
						If rowMessages.Item("ZoneReportToClient2") Then
							Message(205) = Message(205) + BitMask
						End If
						If rowMessages.Item("ZoneReportSupervisory") Then
							Message(212) = Message(212) + BitMask
						End If
						If rowMessages.Item("ZoneXpandFollower") Then
							Message(215) = Message(215) + BitMask
						End If
						If rowMessages.Item("ZoneXpandLatch") Then
							Message(217) = Message(217) + BitMask
						End If
						' The no-memory-warning byte 218 is written only for zones 1 to 8.
						If rowMessages.Item("ZoneNoMemoryWarning") Then
							Message(218) = Message(218) + BitMask
						End If
						If rowMessages.Item("ZoneInputEnable") Then
							Message(247) = Message(247) + BitMask
						End If
						' Only ZoneType 2 sets a bit, at 450 for zones 1 to 8 or at 449 for zones
						' 9 to 16.
						If CByte(rowMessages.Item("ZoneType")) = 2 Then
							Message(450) = Message(450) + BitMask
						End If
					Else
						byteNo = CByte(rowMessages.Item("ZoneVibrationSensitivityValue"))
						' This is the zones 9 to 16 half, where each offset is one lower than its
						' zones 1 to 8 counterpart. For example, sensitivity value 1 for zone 10
						' adds bit 2 to byte 46.
						Message(byteNo * 2 + 44) = Message(byteNo * 2 + 44) + BitMask
						If rowMessages.Item("ZoneTwoTrigger") Then
							Message(62) = Message(62) + BitMask
						End If
						' Entry delay type for zones 9 to 16 starts at 64: type 0 goes to 64 and
						' type 1 to 66.
						byteNo = rowMessages.Item("ZoneEntryDelayType")
						Message(byteNo * 2 + 64) = Message(byteNo * 2 + 64) + BitMask
						If rowMessages.Item("ZoneLockout") Then
							Message(72) = Message(72) + BitMask
						End If
						If rowMessages.Item("ZoneOperateArea1") Then
							Message(74) = Message(74) + BitMask
						End If
						If rowMessages.Item("ZoneOperateArea2") Then
							Message(76) = Message(76) + BitMask
						End If
						If rowMessages.Item("ZoneOperateMonitor") Then
							Message(92) = Message(92) + BitMask
						End If
						If rowMessages.Item("ZoneOperate24Hours") Then
							Message(94) = Message(94) + BitMask
						End If
						If rowMessages.Item("ZoneOperateDay") Then
							Message(96) = Message(96) + BitMask
						End If
						If rowMessages.Item("ZoneOutputReset") Then
							Message(98) = Message(98) + BitMask
						End If
						If rowMessages.Item("ZoneOutputStrobe") Then
							Message(100) = Message(100) + BitMask
						End If
						If rowMessages.Item("ZoneOutputSonalert") Then
							Message(102) = Message(102) + BitMask
						End If
						If rowMessages.Item("ZoneOutputSiren") Then
							Message(104) = Message(104) + BitMask
						End If
						If rowMessages.Item("ZoneOutputAuxilary1") Then
							Message(106) = Message(106) + BitMask
						End If
						If rowMessages.Item("ZoneOutputAuxilary2") Then
							Message(108) = Message(108) + BitMask
						End If
						If rowMessages.Item("ZoneReportAlarm") Then
							Message(194) = Message(194) + BitMask
						End If
						If rowMessages.Item("ZoneReportRestore") Then
							Message(198) = Message(198) + BitMask
						End If
						If rowMessages.Item("ZoneReportMultiple") Then
							Message(202) = Message(202) + BitMask
						End If
						If rowMessages.Item("ZoneReportToClient2") Then
							Message(204) = Message(204) + BitMask
						End If
						If rowMessages.Item("ZoneReportSupervisory") Then
							Message(211) = Message(211) + BitMask
						End If
						If rowMessages.Item("ZoneXpandFollower") Then
							Message(214) = Message(214) + BitMask
						End If
						If rowMessages.Item("ZoneXpandLatch") Then
							Message(216) = Message(216) + BitMask
						End If
						If rowMessages.Item("ZoneInputEnable") Then
							Message(246) = Message(246) + BitMask
						End If
						If CByte(rowMessages.Item("ZoneType")) = 2 Then
							Message(449) = Message(449) + BitMask
						End If
					End If
					' This runs for all 16 zones. Each zone's 4-character id takes 2 bytes
					' starting at 249, so zone 16 ends at 280, just before the first user code at
					' 281.
					DataConversion.PlaceStringInMessage(Message, 249 + (bitNo - 1) * 2, rowMessages.Item("ZoneIdCode"), 4)
				Next bitNo
			Else
				EncodeProgramDataV13 = Nothing
				Exit Function
			End If
			
			' Dialler settings fill bytes 5 to 11, the phone number and account fields from 110 to
			' 193, the report bytes around 196 to 207, and byte 567. Only the first row is used.
			strSql = "SELECT * from tblD8_D16Dialler" & " WHERE CustomerID = " & strCustomerId
			If clsDatabase.FillDataTable(tblDevice, strSql) = True Then
				rowData = tblDevice.Rows(0)
				' Zone restoral, dialling method and reporting format are copied whole, so each
				' must convert to a byte.
				Message(5) = rowData.Item("DiallerZoneRestoral")
				Message(6) = rowData.Item("DiallerDiallingMethod")
				Message(7) = rowData.Item("DiallerReportingFormat")
				byteNo = 0
				If rowData.Item("DiallerDialAlternativeNumber") Then byteNo = byteNo Or &H1S
				If rowData.Item("DiallerDialWithDialTone") Then byteNo = byteNo Or &H2S
				If rowData.Item("DiallerDial4Attempts") Then byteNo = byteNo Or &H8S
				Message(8) = byteNo
				
				byteNo = 0
				If rowData.Item("DiallerReportArea1OpenClose") Then byteNo = byteNo Or &H1S
				If rowData.Item("DiallerReportArea2OpenClose") Then byteNo = byteNo Or &H2S
				If rowData.Item("Dialler2secSirenOnKissoff") Then byteNo = byteNo Or &H4S
				If rowData.Item("Dialler2secStrobeOnKissoff") Then byteNo = byteNo Or &H8S
				If rowData.Item("DiallerReportForcedOpening") Then byteNo = byteNo Or &H10S
				If rowData.Item("DiallerReportDelayClosing") Then byteNo = byteNo Or &H20S
				If rowData.Item("DiallerReportManualExclude") Then byteNo = byteNo Or &H40S
				If rowData.Item("DiallerReportAutoExclude") Then byteNo = byteNo Or &H80S
				Message(9) = byteNo
				
				byteNo = 0
				If rowData.Item("DiallerTestCallEnabled") Then byteNo = byteNo Or &H1S
				If rowData.Item("DiallerReportDelayedMainsFail") Then byteNo = byteNo Or &H2S
				If rowData.Item("DiallerListenIn") Then byteNo = byteNo Or &H4S
				If rowData.Item("DiallerEnableSwingerShutdown") Then byteNo = byteNo Or &H8S
				If rowData.Item("DiallerEnableLineFaultMonitor") Then byteNo = byteNo Or &H10S
				If rowData.Item("DiallerTestReportClock") Then byteNo = byteNo Or &H40S
				Message(10) = byteNo
				
				byteNo = 0
				If rowData.Item("DiallerEnableRemoteUDload") Then byteNo = byteNo Or &H1S
				If rowData.Item("DiallerEnableAnswer1stCall") Then byteNo = byteNo Or &H2S
				If rowData.Item("DiallerEnableRemoteArming") Then byteNo = byteNo Or &H4S
				If rowData.Item("DiallerEnableRemoteDisarming") Then byteNo = byteNo Or &H8S
				If rowData.Item("DiallerEnableRemoteOutputControl") Then byteNo = byteNo Or &H10S
				If rowData.Item("DiallerEnableRemoteStatusReporting") Then byteNo = byteNo Or &H20S
				If rowData.Item("DiallerEnableRemoteEventReporting") Then byteNo = byteNo Or &H40S
				If rowData.Item("DiallerEnableRemoteCallBack") Then byteNo = byteNo Or &H80S
				Message(11) = byteNo
				
				strData = rowData.Item("DiallerPrimaryPhoneNo")
				' Each phone number is a length byte followed by the 15 bytes before the next
				' length byte: 110 then 111 to 125, 126 then 127 to 141, and so on, up to 174 then
				' 175 to 189. Assigning a String from a DBNull column, or a length over 255 to a
				' Byte, throws.
				Message(110) = strData.Length
				DataConversion.PlacePhoneNoInMessage(Message, 111, strData, 30)
				strData = rowData.Item("DiallerSecondaryPhoneNo")
				Message(126) = strData.Length
				DataConversion.PlacePhoneNoInMessage(Message, 127, strData, 30)
				strData = rowData.Item("DiallerTestCallsPhoneNo")
				Message(142) = strData.Length
				DataConversion.PlacePhoneNoInMessage(Message, 143, strData, 30)
				strData = rowData.Item("DiallerCallBackPhoneNo")
				Message(158) = strData.Length
				DataConversion.PlacePhoneNoInMessage(Message, 159, strData, 30)
				
				strData = rowData.Item("DiallerFollowMePhoneNo")
				Message(174) = strData.Length
				DataConversion.PlacePhoneNoInMessage(Message, 175, strData, 30)
				
				' Each account number is 4 characters in 2 bytes, at 190 to 191 and 192 to 193.
				DataConversion.PlaceStringInMessage(Message, 190, rowData.Item("DiallerAccountNumber1"), 4)
				DataConversion.PlaceStringInMessage(Message, 192, rowData.Item("DiallerAccountNumber2"), 4)
				
				byteNo = 0
				If rowData.Item("DiallerMiscAlarmRadioTamper") Then byteNo = byteNo Or &H1S
				If rowData.Item("DiallerMiscAlarmRadioPanic") Then byteNo = byteNo Or &H2S
				If rowData.Item("DiallerMiscAlarmRadioBattery") Then byteNo = byteNo Or &H4S
				If rowData.Item("DiallerMiscAlarmSupervisionFail") Then byteNo = byteNo Or &H8S
				If rowData.Item("DiallerMiscAlarmPanelBattery") Then byteNo = byteNo Or &H10S
				If rowData.Item("DiallerMiscAlarmMainsFail") Then byteNo = byteNo Or &H20S
				If rowData.Item("DiallerMiscAlarmCBusFail") Then byteNo = byteNo Or &H40S
				' Miscellaneous alarm reporting flags fill 196 and 197; the matching restore flags
				' fill 200 and 201.
				Message(196) = byteNo
				
				byteNo = 0
				If rowData.Item("DiallerMiscAlarmDuress") Then byteNo = byteNo Or &H1S
				If rowData.Item("DiallerMiscAlarmMedical") Then byteNo = byteNo Or &H2S
				If rowData.Item("DiallerMiscAlarmPanic") Then byteNo = byteNo Or &H4S
				If rowData.Item("DiallerMiscAlarmFire") Then byteNo = byteNo Or &H8S
				If rowData.Item("DiallerMiscAlarmPanelTamper") Then byteNo = byteNo Or &H10S
				If rowData.Item("DiallerMiscAlarmExitTamper") Then byteNo = byteNo Or &H20S
				If rowData.Item("DiallerMiscAlarmKpadTamper") Then byteNo = byteNo Or &H40S
				If rowData.Item("DiallerMiscAlarmInstall") Then byteNo = byteNo Or &H80S
				Message(197) = byteNo
				
				byteNo = 0
				If rowData.Item("DiallerMiscRestoreRadioTamper") Then byteNo = byteNo Or &H1S
				If rowData.Item("DiallerMiscRestoreRadioPanic") Then byteNo = byteNo Or &H2S
				If rowData.Item("DiallerMiscRestoreRadioBattery") Then byteNo = byteNo Or &H4S
				If rowData.Item("DiallerMiscRestoreSupervisionFail") Then byteNo = byteNo Or &H8S
				If rowData.Item("DiallerMiscRestorePanelBattery") Then byteNo = byteNo Or &H10S
				If rowData.Item("DiallerMiscRestoreMainsFail") Then byteNo = byteNo Or &H20S
				Message(200) = byteNo
				
				byteNo = 0
				If rowData.Item("DiallerMiscRestoreDuress") Then byteNo = byteNo Or &H1S
				If rowData.Item("DiallerMiscRestoreMedical") Then byteNo = byteNo Or &H2S
				If rowData.Item("DiallerMiscRestorePanic") Then byteNo = byteNo Or &H4S
				If rowData.Item("DiallerMiscRestoreFire") Then byteNo = byteNo Or &H8S
				If rowData.Item("DiallerMiscRestorePanelTamper") Then byteNo = byteNo Or &H10S
				If rowData.Item("DiallerMiscRestoreExitTamper") Then byteNo = byteNo Or &H20S
				If rowData.Item("DiallerMiscRestoreKpadTamper") Then byteNo = byteNo Or &H40S
				If rowData.Item("DiallerMiscRestoreInstall") Then byteNo = byteNo Or &H80S
				Message(201) = byteNo
				
				' The test call interval and required ring count are single whole bytes. The time
				' before the next test call sits near the end of the image at 567.
				Message(206) = rowData.Item("DiallerTestCallInterval")
				Message(207) = rowData.Item("DiallerRequiredRings")
				
				Message(567) = rowData.Item("DiallerTimeBeforeNextTestCall")
				
			Else
				EncodeProgramDataV13 = Nothing
				Exit Function
			End If
			
			' Access control settings fill bytes 17 to 21, the reader timers, and bytes 243 to
			' 245. Only the first row is used.
			strSql = "SELECT * from tblD8_D16AccessControl" & " WHERE CustomerID = " & strCustomerId
			If clsDatabase.FillDataTable(tblDevice, strSql) = True Then
				rowData = tblDevice.Rows(0)
				byteNo = 0
				If rowData.Item("AccessUseReaderAddresses") Then byteNo = byteNo Or &H1S
				If rowData.Item("AccessArmDoubleRead") Then byteNo = byteNo Or &H2S
				If rowData.Item("AccessArmSingleReadPushbutton") Then byteNo = byteNo Or &H4S
				If rowData.Item("AccessDisarm") Then byteNo = byteNo Or &H8S
				If rowData.Item("AccessReader1RequestToExit") Then byteNo = byteNo Or &H10S
				If rowData.Item("AccessReader2RequestToExit") Then byteNo = byteNo Or &H20S
				If rowData.Item("AccessReader3RequestToExit") Then byteNo = byteNo Or &H40S
				' The version is read from Globals.cCustomer, not from the CustomerProductDetails
				' argument. For versions below 11, bit &H80 of byte 17 is left at zero.
				If Globals.cCustomer.Version >= 11 Then
					If rowData.Item("AccessReaderEnableStrobe") Then byteNo = byteNo Or &H80S
				End If
				Message(17) = byteNo
				
				byteNo = 0
				If rowData.Item("AccessLatchOrZoneFollow") Then byteNo = byteNo Or &H1S
				If rowData.Item("AccessDoorOutputExpanderZone") Then byteNo = byteNo Or &H2S
				If rowData.Item("AccessDoorFlashKeypad") Then byteNo = byteNo Or &H10S
				Message(18) = byteNo
				
				byteNo = 0
				' Bytes 19 to 21 hold, for readers 1 to 3, which of auxiliary outputs 1 to 4 each
				' reader drives, in bits &H1 to &H8.
				If rowData.Item("AccessReader1OutputAux1") Then byteNo = byteNo Or &H1S
				If rowData.Item("AccessReader1OutputAux2") Then byteNo = byteNo Or &H2S
				If rowData.Item("AccessReader1OutputAux3") Then byteNo = byteNo Or &H4S
				If rowData.Item("AccessReader1OutputAux4") Then byteNo = byteNo Or &H8S
				Message(19) = byteNo
				
				byteNo = 0
				If rowData.Item("AccessReader2OutputAux1") Then byteNo = byteNo Or &H1S
				If rowData.Item("AccessReader2OutputAux2") Then byteNo = byteNo Or &H2S
				If rowData.Item("AccessReader2OutputAux3") Then byteNo = byteNo Or &H4S
				If rowData.Item("AccessReader2OutputAux4") Then byteNo = byteNo Or &H8S
				Message(20) = byteNo
				
				byteNo = 0
				If rowData.Item("AccessReader3OutputAux1") Then byteNo = byteNo Or &H1S
				If rowData.Item("AccessReader3OutputAux2") Then byteNo = byteNo Or &H2S
				If rowData.Item("AccessReader3OutputAux3") Then byteNo = byteNo Or &H4S
				If rowData.Item("AccessReader3OutputAux4") Then byteNo = byteNo Or &H8S
				Message(21) = byteNo
				
				' Each reader timer lands in the byte just after that reader's user-enable block:
				' 226 follows 219 to 225, and 234 and 242 follow the same pattern.
				Message(226) = rowData.Item("AccessReader1OutputTimer")
				Message(234) = rowData.Item("AccessReader2OutputTimer")
				Message(242) = rowData.Item("AccessReader3OutputTimer")
				byteNo = 0
				' Byte 243 holds zones 9 to 16 and byte 244 holds zones 1 to 8, following the same
				' lower-byte-for-upper-zones order as the zones section.
				If rowData.Item("AccessDoorZone9") Then byteNo = byteNo Or &H1S
				If rowData.Item("AccessDoorZone10") Then byteNo = byteNo Or &H2S
				If rowData.Item("AccessDoorZone11") Then byteNo = byteNo Or &H4S
				If rowData.Item("AccessDoorZone12") Then byteNo = byteNo Or &H8S
				If rowData.Item("AccessDoorZone13") Then byteNo = byteNo Or &H10S
				If rowData.Item("AccessDoorZone14") Then byteNo = byteNo Or &H20S
				If rowData.Item("AccessDoorZone15") Then byteNo = byteNo Or &H40S
				If rowData.Item("AccessDoorZone16") Then byteNo = byteNo Or &H80S
				Message(243) = byteNo
				
				byteNo = 0
				If rowData.Item("AccessDoorZone1") Then byteNo = byteNo Or &H1S
				If rowData.Item("AccessDoorZone2") Then byteNo = byteNo Or &H2S
				If rowData.Item("AccessDoorZone3") Then byteNo = byteNo Or &H4S
				If rowData.Item("AccessDoorZone4") Then byteNo = byteNo Or &H8S
				If rowData.Item("AccessDoorZone5") Then byteNo = byteNo Or &H10S
				If rowData.Item("AccessDoorZone6") Then byteNo = byteNo Or &H20S
				If rowData.Item("AccessDoorZone7") Then byteNo = byteNo Or &H40S
				If rowData.Item("AccessDoorZone8") Then byteNo = byteNo Or &H80S
				Message(244) = byteNo
				
				Message(245) = rowData.Item("AccessDoorLeftOpenTime")
			Else
				EncodeProgramDataV13 = Nothing
				Exit Function
			End If
			
			' C-Bus settings fill byte 26, the output-control strings from 467 to 562, and bytes
			' 563 to 566. Only the first row is used.
			strSql = "SELECT * from tblD16CBus" & " WHERE CustomerID = " & strCustomerId
			If clsDatabase.FillDataTable(tblDevice, strSql) = True Then
				rowData = tblDevice.Rows(0)
				byteNo = 0
				If rowData.Item("CBusEnable") Then byteNo = byteNo Or 1
				Message(26) = byteNo
				' The column name is built from the loop number, for example CBusOutputControl7.
				' Sixteen strings at 6-byte spacing from 467 place output 16 at 557 to 562, just
				' before the application address at 563.
				For bitNo = 1 To 16
					DataConversion.PlaceStringInMessage(Message, 467 + (bitNo - 1) * 6, rowData.Item("CBusOutputControl" & bitNo.ToString), 12, 14)
				Next
				
				' The application address and the three area group addresses are single whole
				' bytes.
				Message(563) = rowData.Item("CBusARMApplicationAddress")
				Message(564) = rowData.Item("CBusARMArea1GroupAddress")
				Message(565) = rowData.Item("CBusARMArea2GroupAddress")
				Message(566) = rowData.Item("CBusARMAreas1_2GroupAddress")
				
			Else
				EncodeProgramDataV13 = Nothing
				Exit Function
			End If
			
		Catch e As Exception
			' Any exception above, including a missing row or a failed conversion, is shown to the
			' user in a modal box. The partly built image is then dropped.
			MsgBox(e.Message, MsgBoxStyle.Critical, "General Error")
			EncodeProgramDataV13 = Nothing
			Exit Function
		End Try
		
		' Reached only when all seven queries succeeded and no step threw.
		EncodeProgramDataV13 = Message
		
	End Function
	
End Class
