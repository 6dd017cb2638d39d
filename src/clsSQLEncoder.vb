''' <summary>
''' Builds SQL assignment fragments of the form "Field = value, " from a raw product data buffer,
''' for joining into an UPDATE SET list. Each method reads a field at a byte address and passes it
''' through a CheckData routine with that column's current value from the DataRow and a product
''' option. It then formats the result, quoting string results and doubling their single quotes.
''' Every fragment keeps its trailing comma and space, so a joined list still ends in ", ".
''' </summary>
Public Class clsSQLEncoder

	''' <summary>
	''' Holds the caller's array itself, not a copy, so later changes to that array show in every
	''' following call.
	''' </summary>
	Friend bytProductData() As Byte

	Public Sub New(ByVal ProductData() As Byte)
		bytProductData = ProductData
	End Sub

	Public Function getNewSQLBoolean(ByVal FieldName As String, ByVal Address As Integer, ByVal Bit As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		' Bit picks one bit of the byte: Bit 3 gives mask 8, so a byte of 12 tests True. Bit must
		' be 0 to 7, because CByte of 256 or more overflows. Booleans print as True or False.
		Return FieldName & " = " & (CheckData.CheckBoolean((bytProductData(Address) And CByte(2 ^ Bit)) <> 0, CBool(dbRow.Item(FieldName)), ProductOption)).ToString & ", "
	End Function
	Public Function getNewSQLBooleanW16(ByVal FieldName As String, ByVal Address As Integer, ByVal Bit As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		' Address is the high byte and Address + 1 the low byte, so Bit can run from 0 to 15 here.
		Dim data16 As Integer = getBigEndianValue16(bytProductData, Address)

		Return FieldName & " = " & (CheckData.CheckBoolean((data16 And CInt(2 ^ Bit)) <> 0, CBool(dbRow.Item(FieldName)), ProductOption)).ToString & ", "
	End Function

	Public Function getNewSQLBooleanValue(ByVal FieldName As String, ByVal Address As Integer, ByVal Bit As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow, ByRef ReturnBool As Boolean) As String
		' The raw device bit goes back through ReturnBool, not the CheckData result that goes into
		' the text.
		ReturnBool = ((bytProductData(Address) And CInt(2 ^ Bit)) <> 0)
		Return FieldName & " = " & (CheckData.CheckBoolean(ReturnBool, CBool(dbRow.Item(FieldName)), ProductOption)).ToString & ", "
	End Function

	Public Function getNewSQLByte(ByVal FieldName As String, ByVal Address As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		Return FieldName & " = " & (CheckData.CheckByte(bytProductData(Address), CByte(dbRow.Item(FieldName)), ProductOption)).ToString & ", "
	End Function

	Public Function getNewSQLByte(ByVal FieldName As String, ByVal AddToData As Integer, ByVal Address As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		' The sum is converted back to a byte, so it must stay within 0 to 255: a stored 250 plus
		' 10 throws an OverflowException.
		Return FieldName & " = " & (CheckData.CheckByte(CByte(bytProductData(Address) + AddToData), CByte(dbRow.Item(FieldName)), ProductOption)).ToString & ", "
	End Function

	Public Function getNewSQLByteV(ByVal FieldName As String, ByVal Value As Byte, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		Return FieldName & " = " & (CheckData.CheckByte(Value, CByte(dbRow.Item(FieldName)), ProductOption)).ToString & ", "
	End Function

	Public Function getNewSQLInteger(ByVal FieldName As String, ByVal AddToData As Integer, ByVal Address As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		' Unlike the byte version, the sum stays an Integer, so a stored 250 plus 10 gives 260.
		Return FieldName & " = " & (CheckData.CheckInteger(bytProductData(Address) + AddToData, CInt(dbRow.Item(FieldName)), ProductOption)).ToString & ", "
	End Function

	Public Function getNewSQLString(ByVal FieldName As String, ByVal Address As Integer, ByVal Length As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		' Doubling single quotes keeps the value inside the quoted literal: it's becomes 'it''s'.
		Return FieldName & " = '" & Replace(CheckData.CheckString(DataConversion.getAsciiString(bytProductData, Address, Length), dbRow.Item(FieldName).ToString, ProductOption), "'", "''") & "', "
	End Function

	Public Function getNewSQLBits(ByVal FieldName As String, ByVal Address As Integer, ByVal BitMask As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		' Keeps only the masked bits, unshifted: a byte of 182 with mask 15 gives 6, and with mask
		' 48 gives 48, not 3.
		Return FieldName & " = " & (CheckData.CheckByte(CByte(bytProductData(Address) And BitMask), CByte(dbRow.Item(FieldName)), ProductOption)).ToString & ", "
	End Function

	Public Function getNewSQLBCDString(ByVal FieldName As String, ByVal Address As Integer, ByVal Length As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		Return FieldName & " = '" & Replace(CheckData.CheckString(DataConversion.getBCDString(bytProductData, Address, Length), dbRow.Item(FieldName).ToString, ProductOption), "'", "''") & "', "
	End Function

	Public Function getNewSQLHexString(ByVal FieldName As String, ByVal Address As Integer, ByVal Length As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		Return FieldName & " = '" & Replace(CheckData.CheckString(DataConversion.getHexString(bytProductData, Address, Length), dbRow.Item(FieldName).ToString, ProductOption), "'", "''") & "', "
	End Function

	Public Function getNewSQLPhoneNumberString(ByVal FieldName As String, ByVal Address As Integer, ByVal Length As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		Return FieldName & " = '" & Replace(CheckData.CheckString(DataConversion.getPhoneNoString(bytProductData, Address, Length), dbRow.Item(FieldName).ToString, ProductOption), "'", "''") & "', "
	End Function

	Friend Function getNewSQLPhoneNumberOrIPAddressString(ByVal FieldName As String, ByVal Address As Integer, ByVal Length As Integer, ByVal ProductOption As Integer, ByVal dbRow As DataRow) As String
		Return FieldName & " = '" & Replace(CheckData.CheckString(DataConversion.getPhoneNoOrIPAddressString(bytProductData, Address, Length), dbRow.Item(FieldName).ToString, ProductOption), "'", "''") & "', "
	End Function

	Public Shared Function getBigEndianValue16(ByVal DataArray() As Byte, ByVal MSBAddress As Integer) As Integer
		' Combines two bytes, high byte first: bytes 1 and 2 give 1 * 256 + 2 = 258. Address + 1
		' must also lie inside the array.
		Return DataArray(MSBAddress) * 256 + DataArray(MSBAddress + 1)
	End Function

End Class
