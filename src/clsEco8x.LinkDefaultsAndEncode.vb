' Handles link-mode setup before a transfer, resets a customer's stored Eco8 configuration to
' defaults, and encodes customer data into byte messages for the product. InitiateUpdownload may
' warn before sending, sets the customer's connection flags from the chosen link option while not
' connected, then raises RequestUpDownload. A defaults reset deletes and reinserts the customer's
' rows over one connection, then the form reloads. EncodeProductData picks an encoder by data type
' and product version, and getProductData exposes it through ILorroTix.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb


Partial Friend Class clsEco8x
	Implements ILorroTix
	
	Friend Sub InitiateUpdownload(ByVal sender As Object, ByVal UDLFunction As clsCustomer.TalleLixFunctions) Handles Eco8Pages.RequestUpDownLoad
		
		' The warning appears only when sending before an upload has completed; Cancel exits
		' before any flags change or the event is raised.
		If UDLFunction = clsCustomer.TalleLixFunctions.SendDataToProduct Then
			'The following if added 19/3/1
			If blnUploadCompleted = False Then
				Select Case MessageBox.Show("It is recommended that you RECEIVE current product options first to ensure you don't overwrite critical values." & vbNewLine & "Do you want to continue to SEND options to product?", "Synchronise Options....", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
					Case DialogResult.Cancel
						Exit Sub
				End Select
			End If
		End If
		' Flags are set only while not connected, and an unmatched option text leaves them
		' unchanged; both fax defeat modes also set blnVerifyClientCode.
		If cCustomer.Connected = False Then
			Select Case Eco8Pages.getSelectedCommunicationLinkOption
				Case "Installation"
					cCustomer.DirectConnect = False
					cCustomer.FaxDefeat = False
					cCustomer.CallBack = False
					blnVerifyClientCode = False
				Case "Fax Defeat"
					cCustomer.DirectConnect = False
					cCustomer.FaxDefeat = True
					cCustomer.CallBack = False
					blnVerifyClientCode = True
				Case "Fax Defeat and Call Back"
					cCustomer.DirectConnect = False
					cCustomer.FaxDefeat = True
					cCustomer.CallBack = True
					blnVerifyClientCode = True
			End Select
		End If
		
		RaiseEvent RequestUpDownload(UDLFunction)
	End Sub
	
	''' <summary>
	''' Packs the code's hex digits two per byte, high nibble first, adding them into the buffer, so
	''' the target bytes are expected to start at zero. For code "12" with length 4 the nibbles are
	''' 1, 2, E, 0, giving bytes &amp;H12 and &amp;HE0.
	''' </summary>
	Private Sub PlaceUserCodeInMessage(ByVal bytMessageBuffer() As Byte, ByVal intStartByte As Integer, ByVal strUserCode As String, ByVal intLength As Integer)
		
		Dim intCount As Integer
		Dim intCodeLength As Integer
		Dim bytAsciiCode As Byte
		intCodeLength = strUserCode.Length
		For intCount = 1 To intLength
			' An empty code fills every nibble with F; otherwise E marks the end of the code and
			' zeros pad the rest.
			If intCodeLength = 0 Then
				bytAsciiCode = CByte((&HF))
			ElseIf intCount <= intCodeLength Then 
				' A character that is not a hex digit makes CByte throw.
				bytAsciiCode = CByte("&H" & strUserCode.Chars(intCount - 1))
			ElseIf intCount = intCodeLength + 1 Then 
				bytAsciiCode = CByte((&HE))
			Else
				bytAsciiCode = 0
			End If
			' Odd positions shift into the high nibble; each pair of positions shares the byte at
			' intStartByte + (intCount - 1) \ 2.
			If intCount Mod 2 = 1 Then bytAsciiCode = CByte(bytAsciiCode * 16)
			bytMessageBuffer(intStartByte + ((intCount - 1) \ 2)) = CByte(bytMessageBuffer(intStartByte + ((intCount - 1) \ 2)) + bytAsciiCode)
			
		Next 
	End Sub
	
	Private Sub RequestDefaultP97E(ByVal sender As Object) Handles Eco8MainPage.RequestFactoryDefaultP97E, Eco8Pages.RequestDefault
		' Pending user edits are saved first because the reset rewrites user rows, and
		' RefreshFormData then reloads the form.
		If Eco8Users IsNot Nothing Then Eco8Users.SaveFormData()
		DefaultP97E(cCustomer.CustomerID)
		RefreshFormData()
	End Sub
	
	Friend Sub DefaultP97E(ByVal intCustomerID As Integer)
		
		Dim intUserNumber As Integer
		Dim dbs As OleDbConnection = Nothing
		Dim strConnect As String
		
		strConnect = clsDatabase.ConnectStringBuild
		Try
			Dim cmddb As New System.Data.OleDb.OleDbCommand
			dbs = New OleDbConnection(strConnect)
			cmddb.Connection = dbs
			cmddb.Connection.Open()
			' Old rows go first so the inserts below leave exactly one main row, one dialler row
			' and eight zone rows; columns not named are left to the database.
			cmddb.CommandText = ("DELETE from tblEco8" + (" WHERE CustomerID = " + intCustomerID.ToString()))
			cmddb.ExecuteNonQuery()
			cmddb.CommandText = ("DELETE from tblEco8Dialler" + (" WHERE CustomerID = " + intCustomerID.ToString()))
			cmddb.ExecuteNonQuery()
			cmddb.CommandText = ("DELETE from tblEco8Zones" + (" WHERE CustomerID = " + intCustomerID.ToString()))
			cmddb.ExecuteNonQuery()
			cmddb.CommandText = ("INSERT INTO tblEco8 (CustomerID) VALUES (" + (intCustomerID.ToString + ")"))
			cmddb.ExecuteNonQuery()
			cmddb.CommandText = ("INSERT INTO tblEco8Dialler (CustomerID) VALUES (" + (intCustomerID.ToString + ")"))
			cmddb.ExecuteNonQuery()
			Dim intZoneConut As Integer = 8
			' Only zones 1 and 2 get an entry delay type (1 and 2); zones 3 to 8 get just their
			' number.
			cmddb.CommandText = ("INSERT INTO tblEco8Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" + (intCustomerID.ToString + (", 1, 1)")))
			cmddb.ExecuteNonQuery()
			cmddb.CommandText = ("INSERT INTO tblEco8Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" + (intCustomerID.ToString + (", 2, 2)")))
			cmddb.ExecuteNonQuery()

			For intUserNumber = 3 To intZoneConut
				cmddb.CommandText = ("INSERT INTO tblEco8Zones (CustomerID, ZoneNumber) VALUES (" + (intCustomerID.ToString + (", " + intUserNumber.ToString + ")")))
				cmddb.ExecuteNonQuery()
			Next intUserNumber
			' User rows are updated, not inserted, so only existing rows change: user 1 gets both
			' areas, users 2 to 15 area 1 only.
			cmddb.CommandText = ("UPDATE tblEco8Users SET UserArea1 = True, UserArea2 = True WHERE CustomerID = " + (intCustomerID.ToString + " AND UserNumber = 1"))
			cmddb.ExecuteNonQuery()
			For intUserNumber = 2 To 15
				cmddb.CommandText = ("UPDATE tblEco8Users SET UserArea1 = True, UserArea2 = False WHERE CustomerID = " + (intCustomerID.ToString + (" AND UserNumber = " + intUserNumber.ToString)))
				cmddb.ExecuteNonQuery()
			Next intUserNumber
			cmddb.Connection.Close()
			cmddb = Nothing
		Catch exError As System.Exception
			MessageBox.Show(exError.Message)
		Finally
			If dbs IsNot Nothing Then dbs.Dispose()
		End Try
		
	End Sub
	
	Friend Function EncodeProductData(ByVal CustomerProductDetails As clsCustomer, ByVal DownloadType As LorroTix.ProductDataTypes) As Object
		
		Dim bytMessage As Byte()
		bytMessage = Nothing
		Select Case DownloadType
			Case LorroTix.ProductDataTypes.ProgramOptionsData ' Sending Programming Data
				' Version 15 or above uses the V15 encoder, 14 the V14 encoder, anything lower V1.
				If CustomerProductDetails.Version >= 15 Then
					bytMessage = EncodeProgramDataV15(CustomerProductDetails)
				ElseIf CustomerProductDetails.Version >= 14 Then 
					bytMessage = EncodeProgramDataV14(CustomerProductDetails)
				Else
					bytMessage = EncodeProgramDataV1(CustomerProductDetails)
				End If
				' Changed-item tracking is cleared only when an options message was actually
				' built.
				If bytMessage IsNot Nothing Then CheckData.ResetItemsChanged(ProductOption.NumberOfItems)
			Case LorroTix.ProductDataTypes.ProductTime
				bytMessage = EncodeTimeDataV1(CustomerProductDetails)
		End Select
		' Data types other than options and time return Nothing.
		EncodeProductData = bytMessage
	End Function

	Private Function getProductData(CustomerProductDetails As clsCustomer, DownloadType As LorroTix.ProductDataTypes) As Object Implements ILorroTix.getProductData
		Return Me.EncodeProductData(CustomerProductDetails, DownloadType)
	End Function
End Class
