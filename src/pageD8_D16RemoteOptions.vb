' Shows six checkbox options for the current customer's row in tblD8_D16, saves them with an
' UPDATE and paints red any option that a shared change array flags. Load marks the page loaded,
' fills the checkboxes through RefreshFormData, then runs CheckChanges. blnDataChanged is set by
' the Validated handler and cleared by both RefreshFormData and SaveFormData, so SaveFormData
' writes only after a checkbox was left since the last load or save.
Imports System.Windows.Forms

Public Class pageD8_D16RemoteOptions

	Const PageTable As String = "tblD8_D16"

	Private blnDataChanged As Boolean
	Private blnFormLoaded As Boolean ' used to view if the form has been loaded

	Private Sub pageD8_D16RemoteOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		blnFormLoaded = True
		' Must follow setting blnFormLoaded, or RefreshFormData exits without filling anything.
		RefreshFormData()

		CheckChanges()

	End Sub

	Public Sub SaveFormData()

		' Validating the form raises Validated for a checkbox that still has focus, so its edit
		' sets blnDataChanged before the test below.
		Validate()

		If blnDataChanged Then
			UpdateDatabase()
		End If
		blnDataChanged = False



	End Sub

	Public Sub RefreshFormData()

		' Calls made before Load are ignored; Load performs the first fill itself.
		If Not blnFormLoaded Then
			Exit Sub
		End If

		Dim strSelect As String
		Dim dtb As New DataTable
		Dim strCustomerID As String

		'create a new row if not existing
		strCustomerID = Globals.cCustomer.CustomerID.ToString

		clsDatabase.CreateRecordIfNotExisting(PageTable, strCustomerID)

		'Fill up a data table
		strSelect = "SELECT * from tblD8_D16 WHERE CustomerID = " & strCustomerID

		If clsDatabase.FillDataTable(dtb, strSelect) Then
			Try
				' An empty table or a DBNull field throws here and is reported by the Catch,
				' leaving the remaining checkboxes at their earlier values.
				Dim drow As DataRow = dtb.Rows(0)

					chkAsciiBusIncludeAccessEvents.Checked = CBool(drow("AsciiBusIncludeAccessEvents"))
					chkAsciiBusIncludeAddress.Checked = CBool(drow("AsciiBusIncludeAddress"))
					chkAsciiBusIncludeAlarms.Checked = CBool(drow("AsciiBusIncludeAlarms"))
					chkAsciiBusIncludeTimeStamp.Checked = CBool(drow("AsciiBusIncludeTimeStamp"))
					chkAsciiBusIncludeWarnings.Checked = CBool(drow("AsciiBusIncludeWarnings"))
					chkAsciiBusIncludeSealUnseal.Checked = CBool(drow("AsciiBusIncludeSealUnseal"))

			Catch exp As Exception
				MsgBox(exp.Message, MsgBoxStyle.Critical, "General Error")
			End Try
		Else
			MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End If

		' Freshly loaded values count as unchanged until a checkbox is validated again.
		blnDataChanged = False


	End Sub

	Private Sub UpdateDatabase()

		Dim strSQL As String

		' Boolean.ToString produces the literals True or False, e.g. "AsciiBusIncludeAlarms =
		' True".
		strSQL = "UPDATE tblD8_D16 SET " &
				 "AsciiBusIncludeAccessEvents = " & chkAsciiBusIncludeAccessEvents.Checked.ToString & ", " &
				 "AsciiBusIncludeAddress = " & chkAsciiBusIncludeAddress.Checked.ToString & ", " &
				 "AsciiBusIncludeAlarms = " & chkAsciiBusIncludeAlarms.Checked.ToString & ", " &
				 "AsciiBusIncludeTimeStamp = " & chkAsciiBusIncludeTimeStamp.Checked.ToString & ", " &
				 "AsciiBusIncludeWarnings = " & chkAsciiBusIncludeWarnings.Checked.ToString & ", " &
				 "AsciiBusIncludeSealUnseal = " & chkAsciiBusIncludeSealUnseal.Checked.ToString &
				 " WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString

		If Not clsDatabase.ExecuteSQLUpdateStatement(strSQL) Then
			' Display the error message
			MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
		End If


	End Sub

	Private Sub CheckChanges()

		' Indices 155 to 160 map, in order, to the same six options as the UPDATE columns, so the
		' array needs at least 161 entries; colors are only set to red, never reset.
		Dim bChanges() As Boolean = CheckData.OptionsChanged

		If bChanges(155) Then
			chkAsciiBusIncludeAccessEvents.ForeColor = Color.Red
		End If

		If bChanges(156) Then
			chkAsciiBusIncludeAddress.ForeColor = Color.Red
		End If

		If bChanges(157) Then
			chkAsciiBusIncludeAlarms.ForeColor = Color.Red
		End If

		If bChanges(158) Then
			chkAsciiBusIncludeTimeStamp.ForeColor = Color.Red
		End If

		If bChanges(159) Then
			chkAsciiBusIncludeWarnings.ForeColor = Color.Red
		End If

		If bChanges(160) Then
			chkAsciiBusIncludeSealUnseal.ForeColor = Color.Red
		End If

	End Sub

	''' <summary>
	''' Validated fires whenever focus leaves a checkbox, even if its value is unchanged, so the
	''' flag means the option was visited.
	''' </summary>
	Private Sub ControlValidated(sender As Object, e As EventArgs) Handles chkAsciiBusIncludeAccessEvents.Validated, chkAsciiBusIncludeAddress.Validated, chkAsciiBusIncludeAlarms.Validated, chkAsciiBusIncludeTimeStamp.Validated, chkAsciiBusIncludeWarnings.Validated, chkAsciiBusIncludeSealUnseal.Validated
		' set the data changed flag on
		blnDataChanged = True
	End Sub

End Class
