''' <summary>
''' Keeps an in-memory copy of tblCustomer in moDS, fills the client combo box from it, and shows
''' the selected row's fields in the text boxes and product pictures. Each field's Validated handler
''' writes its value into the cached row through UpdateField. DataUpdate sends pending changes to
''' the database before a client is added or deleted, before alarm details are opened, and when the
''' control is disposed. Adding a client inserts the row at once and reads back its identity, so the
''' list can select it by CustomerID. The alarm details button builds Globals.cCustomer from the
''' selected row, matches the stored product details to the chosen model, and then raises
''' RequestUpDownload or RequestDisplayDetails for the host to act on.
''' </summary>
Public Class pageClients
    ''' <summary>
    ''' Raised when the selected client has a product model; it carries the product object and the
    ''' page to open first.
    ''' </summary>
    Friend Event RequestDisplayDetails(ByVal cProduct As ILorroTix, ByVal PageToShow As LorroTix.PagesToShow)

    ''' <summary>
    ''' True while the client combo box is editable so the selected client can be renamed;
    ''' UpdateClient and the delete button set it back to False.
    ''' </summary>
    Dim blnEditClientName As Boolean
    ''' <summary>
    ''' Counter that numbers the default names of added clients; only ResetClientList sets it back
    ''' to zero, so the numbers keep rising across additions.
    ''' </summary>
    Dim intNewCustomer As Integer
	''' <summary>
	''' Index of the item being renamed, saved before editing starts so UpdateClient writes the
	''' typed text back to that item.
	''' </summary>
	Dim intSelectedCustomerIndex As Integer
    ''' <summary>
    ''' Held at class level because OnRowUpdated must run its identity query on the same open
    ''' connection that performed the insert.
    ''' </summary>
    Dim oConn As OleDb.OleDbConnection
    ''' <summary>
    ''' Cached copy of tblCustomer with CustomerID as primary key; every Rows.Find lookup in this
    ''' class depends on DataSetCreate setting that key.
    ''' </summary>
    Dim moDS As DataSet
    ''' <summary>
    ''' Raised to ask the host to transfer data with the panel; here it is raised only to receive
    ''' data when the client has no product model chosen.
    ''' </summary>
    Public Event RequestUpDownload(ByVal UpDownloadFunction As clsCustomer.TalleLixFunctions)

#Region " UserControl Initialisation "
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The order matters. The dataset must exist before ClientsLoad reads it, and the product list
    ''' must be bound before the selection is set, because setting SelectedIndex runs ShowFormData
    ''' through SelectedIndexChanged.
    ''' </summary>
    Private Sub pageClients_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataSetCreate()
        ClientsLoad()
        If cboClient.Items.Count > 0 Then
            ProductTypeLoad()
            cboClient.SelectedIndex = 0
            ShowFormData()
        End If
    End Sub
#End Region

#Region " Event Handlers "
    ''' <summary>
    ''' Restarts the numbering of default client names, then reloads the list from the database.
    ''' </summary>
    Friend Sub ResetClientList()
        intNewCustomer = 0
        RefreshClientList()
    End Sub

    ''' <summary>
    ''' Re-reads the table and selects the first client, whose data is then shown through
    ''' SelectedIndexChanged. When there are no rows the form is blanked instead.
    ''' </summary>
    Friend Sub RefreshClientList()
        DataSetCreate()
        ClientsLoad()
        If cboClient.Items.Count > 0 Then
            ProductTypeLoad()
            cboClient.SelectedIndex = 0
        Else
            ClearFormData()
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the table but keeps the combo box as it is, so the selected item's ID must still
    ''' exist in the new data.
    ''' </summary>
    Friend Sub RefreshFormData()
        DataSetCreate()
        ShowFormData()
    End Sub
#End Region

#Region " Private Methods "

#Region " Dataset Routines "

    ''' <summary>
    ''' Replaces moDS with a fresh copy of tblCustomer, so any unsaved edits in the old dataset are
    ''' dropped. Errors are shown in a message box and are not rethrown.
    ''' </summary>
    Private Sub DataSetCreate()
        Dim strSQL As String
        Dim strProvider As String = clsDatabase.ConnectStringBuild
        moDS = New DataSet

        Try
			strSQL = "SELECT * FROM tblCustomer"
			Dim oDA As New OleDb.OleDbDataAdapter(strSQL, strProvider)
            oDA.Fill(moDS, "tblCustomer")

            With moDS.Tables("tblCustomer")
                ' Setting CustomerID as the primary key lets Rows.Find look a row up by its ID,
                ' and lets the command builders generate their key-based statements.
                Dim pk(0) As DataColumn
                pk(0) = .Columns("CustomerID")
                .PrimaryKey = pk
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the first item whose ID equals intID, or clears the selection to -1 when none
    ''' matches. For example, with item IDs 4, 7 and 9 and intID 7, index 1 is selected.
    ''' </summary>
    Private Sub FindItem(ByVal cboCombo As ComboBox, ByVal intID As Integer)
        Dim i As Integer
        Dim blnFound As Boolean
        For i = 0 To cboCombo.Items.Count - 1
            If DirectCast(cboCombo.Items(i), RALTENORListItemNumeric).ID = intID Then
                cboCombo.SelectedIndex = i
                blnFound = True
                Exit For
            End If
        Next i
        If Not blnFound Then cboCombo.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Same search as FindItem, but for the data-bound product list, whose items are compared by
    ''' their ListItemNumeric Value.
    ''' </summary>
    Private Sub FindComboItem(ByVal cboCombo As ComboBox, ByVal intID As Integer)
        Dim i As Integer
        Dim blnFound As Boolean
        For i = 0 To cboCombo.Items.Count - 1
            If DirectCast(cboCombo.Items(i), ListItemNumeric).Value = intID Then
                cboCombo.SelectedIndex = i
                blnFound = True
                Exit For
            End If
        Next i
        If Not blnFound Then cboCombo.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Sends changed rows of moDS to the database, using statements that OleDbCommandBuilder
    ''' derives from the SELECT and the table's key. Errors are shown in a message box, and the
    ''' changes then stay pending.
    ''' </summary>
    Private Sub DataUpdate()
        Try
            Dim strProvider As String = clsDatabase.ConnectStringBuild()
			Dim strSQL As String = "SELECT * FROM tblCustomer"
			Dim oDA As New OleDb.OleDbDataAdapter(strSQL, strProvider)
            Dim oCB As New OleDb.OleDbCommandBuilder(oDA)
            oDA.UpdateCommand = oCB.GetUpdateCommand
            oDA.Update(moDS, "tblCustomer")
            ' Accepting after a successful update makes HasChanges False, so the same edits are
            ' not sent again.
            moDS.AcceptChanges()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves pending edits, then loads the selected row into a new Globals.cCustomer. LorroTixID is
    ''' the model chosen on the form, and CurrentProductIDDetails is the model whose detail records
    ''' are stored now; the handler brings the two into line before handing control to the host.
    ''' </summary>
    Friend Sub cmdAlarmDetails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnAlarmDetails.Click
        If ClientsExist() Then
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            SavePageData()
            Dim eCurrentModel, eSelectedModel As LorroTix.ProductModels
            ' The item's ID is the CustomerID key of the row.
            Dim strID As String = DirectCast(cboClient.SelectedItem, RALTENORListItemNumeric).ID.ToString
            Dim oRow As DataRow = moDS.Tables("tblCustomer").Rows.Find(CInt(strID))
            eCurrentModel = CType(CInt(oRow("CurrentProductIDDetails")), LorroTix.ProductModels)
            eSelectedModel = CType(CInt(oRow("LorroTixID")), LorroTix.ProductModels)
            Globals.cCustomer = New clsCustomer
            Globals.cCustomer.AlarmPhoneNumber = CStr(oRow("AlarmPhone"))
            Globals.cCustomer.CustomerID = CInt(oRow("CustomerID"))
            Globals.cCustomer.ProductModel = eSelectedModel
            Globals.cCustomer.Version = CInt(oRow("ProductVersion"))
            Dim cProduct As ILorroTix
            ' Model 0 means none chosen. After the user confirms, any details stored for the old
            ' model are deleted, the customer is reset to Unknown with product id and version 0,
            ' and the host is asked to read data from the panel.
            If eSelectedModel = 0 Then
                If MessageBox.Show(LocRM.GetString("DialPanelUploadDetails") & vbCrLf & LocRM.GetString("MustBeInProgramMode"), LocRM.GetString("DialPanel"), MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                    If eCurrentModel <> 0 Then
                        cProduct = LorroTix.getProductClass(eCurrentModel)
                        Globals.cCustomer.ProductModel = eCurrentModel
                        cProduct.DeleteProductDetails(Globals.cCustomer)
                        cProduct = Nothing
                        Globals.cCustomer.ProductModel = LorroTix.ProductModels.Unknown
                        Globals.cCustomer.setProductId_Version(0, 0)
                    End If
                    Globals.cCustomer.DirectConnect = False
                    Globals.cCustomer.FaxDefeat = False
                    Globals.cCustomer.CallBack = False
                    RaiseEvent RequestUpDownload(clsCustomer.TalleLixFunctions.ReceiveDataFromProduct)
                End If
            Else
                ' The chosen model differs from the stored details. The old model's details are
                ' removed, the new model's are added, and the column records the new model. For
                ' example, current 2 and selected 5 gives: model 2 details deleted, model 5
                ' details added, column set to 5, then saved.
                If eSelectedModel <> eCurrentModel Then
                    If eCurrentModel <> 0 Then
                        cProduct = LorroTix.getProductClass(eCurrentModel)
                        cProduct.DeleteProductDetails(Globals.cCustomer)
                    End If
                    cProduct = LorroTix.getProductClass(eSelectedModel)
                    ' With no product class for the selected model, the cursor is restored and the
                    ' handler ends without raising any event.
                    If cProduct IsNot Nothing Then
                        cProduct.AddProductDetails(Globals.cCustomer)
                        oRow("CurrentProductIdDetails") = eSelectedModel
                    Else
                        System.Windows.Forms.Cursor.Current = Me.Cursor
                        Exit Sub
                    End If
                    ' Saves the new CurrentProductIdDetails value at once, so the database matches
                    ' the details just added.
                    If moDS.HasChanges Then DataUpdate()
                End If
                ' The product is fetched here again, so both the changed-model and unchanged-model
                ' paths reach the steps below.
                cProduct = LorroTix.getProductClass(eSelectedModel)
                If cProduct IsNot Nothing Then
                    cProduct.ResetProductOptionsChanged()
                    ' A stored version of 0 counts as unset; the product's latest version is used
                    ' and written to the customer together with its model id.
                    If Globals.cCustomer.Version = 0 Then
                        Globals.cCustomer.Version = cProduct.LatestVersion
                        Globals.cCustomer.setProductId_Version(CInt(Globals.cCustomer.ProductModel), Globals.cCustomer.Version)
                    End If
                    RaiseEvent RequestDisplayDetails(cProduct, LorroTix.PagesToShow.FirstPage)
                End If
            End If
            System.Windows.Forms.Cursor.Current = Me.Cursor
        End If
    End Sub

    ''' <summary>
    ''' Saves pending edits first, so changes to the current client reach the database before
    ''' DataAdd inserts a row and accepts all changes in the dataset.
    ''' </summary>
    Friend Sub cmdAddClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddClient.Click
        If moDS.HasChanges Then DataUpdate()
        DataAdd()
    End Sub

    ''' <summary>
    ''' Appends a row with default values and inserts it at once. It then reloads the list, selects
    ''' the new client, and starts name editing so the user can type a real name.
    ''' </summary>
    Private Sub DataAdd()
        intNewCustomer += 1
		Dim oDA As OleDb.OleDbDataAdapter
		Dim oCB As OleDb.OleDbCommandBuilder
		Dim oRow As DataRow = moDS.Tables("tblCustomer").NewRow
		oRow.BeginEdit()
		Dim strNew As String = LocRM.GetString("NewClient") & " " & intNewCustomer.ToString

		'increment client # until no match
		For i As Integer = 0 To cboClient.Items.Count - 1
			If cboClient.Items(i).ToString() = strNew Then
				intNewCustomer += 1
				strNew = LocRM.GetString("NewClient") & " " & intNewCustomer.ToString
				'start at beginning
				i = -1
			End If
		Next i

		' -1 is a temporary key that OnRowUpdated replaces with the identity the database assigns.
		' A value is needed because CustomerID is the primary key.
		oRow("CustomerID") = -1
		oRow("Client") = strNew
		oRow("LorroTixID") = 0
		oRow("CurrentProductIDDetails") = 0
		oRow("ProductVersion") = 0
		oRow("CompanyName") = ""
		oRow("Address") = ""
		oRow("City") = ""
		oRow("State") = ""
		oRow("PostCode") = ""
		oRow("Country") = ""
		oRow("State") = ""
		oRow("ContactName") = ""
		oRow("ContactPhone") = ""
		oRow("Fax") = ""
		oRow("Email") = ""
		oRow("AlarmPhone") = ""
		oRow("Notes") = ""
		oRow.EndEdit()
		moDS.Tables("tblCustomer").Rows.Add(oRow)
		Try
            Dim strProvider As String = clsDatabase.ConnectStringBuild()

			Dim strSQL As String = "SELECT * FROM tblCustomer"
			' This open connection is shared with OnRowUpdated. SELECT @@IDENTITY returns the
			' identity created on the same connection, so the adapter must use oConn and not a
			' connection string.
			oConn = New OleDb.OleDbConnection(strProvider)
			oConn.Open()
			oDA = New OleDb.OleDbDataAdapter(strSQL, oConn)
			AddHandler oDA.RowUpdated, New OleDb.OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)
			oCB = New OleDb.OleDbCommandBuilder(oDA)
			oDA.InsertCommand = oCB.GetInsertCommand
			oDA.Update(moDS, "tblCustomer")
			oConn.Close()
			' Changes are accepted after the key has been replaced, so the row keeps its real ID.
			moDS.AcceptChanges()


		Catch ex As Exception
			MessageBox.Show(ex.Message)
		Finally
			If oConn IsNot Nothing Then oConn.Close()
		End Try

		' ClientsLoad rebuilds the list from moDS, which now holds the new row with its real ID,
		' so FindItem can select it.
		ClientsLoad()
		FindItem(cboClient, CInt(oRow("CustomerID")))
		' If this is the only client, the product list was never bound, because Load and
		' RefreshClientList bind it only when clients exist.
		If cboClient.Items.Count = 1 Then ProductTypeLoad()
		setClientEdit()
	End Sub

	''' <summary>
	''' For each inserted row, reads the identity just created on oConn and writes it into the row's
	''' CustomerID, so the cached row matches the database. Other statement types are ignored.
	''' </summary>
	Private Sub OnRowUpdated(ByVal sender As Object, ByVal args As OleDb.OleDbRowUpdatedEventArgs)
		Dim iIdentityValue As Integer = 0
		Dim commandIdentity As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT @@IDENTITY", oConn)
		If args.StatementType = StatementType.Insert Then
			iIdentityValue = CInt(commandIdentity.ExecuteScalar())
			args.Row("CustomerID") = iIdentityValue
		End If
	End Sub

	''' <summary>
	''' Deletes the selected client. After the user confirms, it removes the product details stored
	''' for the client's current model, deletes the row, sends the delete, and then selects the same
	''' position again, or the last item if that position is gone.
	''' </summary>
	Private Sub DataDelete()
		If moDS.Tables("tblCustomer").Rows.Count = 0 Then
			MessageBox.Show(LocRM.GetString("NoClientsToDelete"), LocRM.GetString("DeleteClient"), MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If
		Dim strClient As String
		Dim strSQL As String
		Dim oDA As OleDb.OleDbDataAdapter
		Dim oCB As OleDb.OleDbCommandBuilder
		Dim oRow As DataRow
		Dim strProvider As String
		Dim intID As Integer = (DirectCast(cboClient.SelectedItem, RALTENORListItemNumeric)).ID
		oRow = moDS.Tables("tblCustomer").Rows.Find(intID)
		strClient = CStr(oRow("Client"))
		If MessageBox.Show(LocRM.GetString("All") & " " & strClient & LocRM.GetString("DetailsWillBeDeleted"), LocRM.GetString("DeleteClient"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

			Dim cCustomer As TalleLix.clsCustomer = New TalleLix.clsCustomer
			cCustomer.CustomerID = CInt(oRow("CustomerID"))
			cCustomer.ProductModel = CType(CInt(oRow("CurrentProductIdDetails")), LorroTix.ProductModels)
			' When no product class exists for the stored model, no details are removed.
			Dim cProduct As TalleLix.ILorroTix = LorroTix.getProductClass(cCustomer.ProductModel)
			If cProduct IsNot Nothing Then
				cProduct.DeleteProductDetails(cCustomer)
			End If

			oRow.Delete()
			Try
				strProvider = clsDatabase.ConnectStringBuild()

				strSQL = "SELECT * FROM tblCustomer"
				oDA = New OleDb.OleDbDataAdapter(strSQL, strProvider)
				oCB = New OleDb.OleDbCommandBuilder(oDA)
				oDA.DeleteCommand = oCB.GetDeleteCommand
				oDA.Update(moDS, "tblCustomer")
				moDS.AcceptChanges()
				' Keeps the position. Deleting index 3 of 5 items selects the new index 3;
				' deleting index 4 of 5 clamps to 3; deleting the only item gives -1 and blanks
				' the form.
				Dim i As Integer = cboClient.SelectedIndex
				ClientsLoad()
				If i >= cboClient.Items.Count Then i = cboClient.Items.Count - 1
				cboClient.SelectedIndex = i

				'reset blank screens
				If cboClient.Items.Count = 0 Then ClearFormData()

			Catch ex As Exception
				MessageBox.Show(ex.Message)
			End Try
		End If

	End Sub

	''' <summary>
	''' Leaves name editing without calling UpdateClient, so a name that was typed but not committed
	''' is dropped. Pending edits are then saved before the delete is sent.
	''' </summary>
	Friend Sub cmdDeleteClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteClient.Click
		If blnEditClientName Then
			blnEditClientName = False
			cboClient.DropDownStyle = ComboBoxStyle.DropDownList
		End If
		If moDS.HasChanges Then DataUpdate()
		DataDelete()
	End Sub

	''' <summary>
	''' Writes one column of the selected client's cached row; the change stays in moDS until
	''' DataUpdate runs. Does nothing when the list is empty.
	''' </summary>
	Private Sub UpdateField(ByVal strFieldName As String, ByVal oValue As Object)
		If cboClient.Items.Count > 0 Then
			Dim intID As Integer = (DirectCast(cboClient.SelectedItem, RALTENORListItemNumeric)).ID
			Dim oRow As DataRow = moDS.Tables("tblCustomer").Rows.Find(intID)
			oRow.BeginEdit()
			oRow(strFieldName) = oValue
			oRow.EndEdit()
		End If
	End Sub
#End Region

	''' <summary>
	''' Fills the controls from the selected client's row. Any error, such as having no selection,
	''' is shown in a message box.
	''' </summary>
	Private Sub ShowFormData()
		Try
			Dim strID As String
			Dim oRow As DataRow

			'get selected item
			strID = (DirectCast(cboClient.SelectedItem, RALTENORListItemNumeric)).ID.ToString
			oRow = moDS.Tables("tblCustomer").Rows.Find(CInt(strID))

			txtCustomerID.Text = oRow("CustomerID").ToString
			' Selects the product type that matches LorroTixID, or clears the product selection
			' when no type matches.
			FindComboItem(cboProductType, CInt(oRow("LorroTixID")))
			' ProductVersion is stored in tenths, so a stored 23 is shown as 2.3.
			txtProductVersion.Text = (CInt(oRow("ProductVersion")) / 10).ToString("F1")
			txtCompanyName.Text = oRow("CompanyName").ToString
			txtAddress.Text = oRow("Address").ToString
			txtCity.Text = oRow("City").ToString
			txtState.Text = oRow("State").ToString
			txtPostCode.Text = oRow("PostCode").ToString
			txtCountry.Text = oRow("Country").ToString
			txtState.Text = oRow("State").ToString
			txtContactName.Text = oRow("ContactName").ToString
			txtContactPhone.Text = oRow("ContactPhone").ToString
			txtFax.Text = oRow("Fax").ToString
			txtEmail.Text = oRow("Email").ToString
			txtAlarmPhone.Text = oRow("AlarmPhone").ToString
			txtNotes.Text = oRow("Notes").ToString

			' Shows the 1-based position and the item count, so the third of ten clients shows 3
			' and 10.
			lblNavLocation.Text = (cboClient.SelectedIndex + 1) & " " & LocRM.GetString("Of") & " " & cboClient.Items.Count

		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
	End Sub

	''' <summary>
	''' Blanks every control once no clients remain. Unbinding the product list removes its items,
	''' and ProductTypeLoad binds them again when a client is added.
	''' </summary>
	Private Sub ClearFormData()
		txtCustomerID.Text = ""
		cboProductType.DataSource = Nothing
		txtProductVersion.Text = ""
		txtCompanyName.Text = ""
		txtAddress.Text = ""
		txtCity.Text = ""
		txtState.Text = ""
		txtPostCode.Text = ""
		txtCountry.Text = ""
		txtState.Text = ""
		txtContactName.Text = ""
		txtContactPhone.Text = ""
		txtFax.Text = ""
		txtEmail.Text = ""
		txtAlarmPhone.Text = ""
		txtNotes.Text = ""
		lblNavLocation.Text = LocRM.GetString("NoRecords")
	End Sub

#Region " Client Loading, Editing, Updating "
	''' <summary>
	''' Rebuilds the list from the rows of moDS in table order; each item carries the Client name
	''' and the CustomerID used by Rows.Find. With zero rows the array is empty and the list stays
	''' empty.
	''' </summary>
	Private Sub ClientsLoad()
		Dim oRow As DataRow
		Dim clientitems(moDS.Tables("tblCustomer").Rows.Count - 1) As RALTENORListItemNumeric
		Dim i As Integer
		cboClient.Items.Clear()
		For Each oRow In moDS.Tables("tblCustomer").Rows
			clientitems(i) = New RALTENORListItemNumeric(oRow("Client").ToString, (CInt(oRow("CustomerID"))))
			i += 1
		Next
		cboClient.Items.AddRange(clientitems)
	End Sub

	''' <summary>
	''' Binds the product list to the models from getProductsAvailable. Name is shown, and Value
	''' becomes SelectedValue, which is what is stored in LorroTixID.
	''' </summary>
	Private Sub ProductTypeLoad()
		Dim aProductsAvailable As ArrayList = New ArrayList
		LorroTix.getProductsAvailable(aProductsAvailable)

		With cboProductType
			.DisplayMember = "Name"
			.ValueMember = "Value"
			.DataSource = aProductsAvailable
		End With
	End Sub

	''' <summary>
	''' Makes the client combo box editable with its text selected, so the user can type a new name.
	''' Right-click and DataAdd start editing, and the DropDown and Validated handlers finish it.
	''' Nothing happens when no item is selected.
	''' </summary>
	Private Sub setClientEdit()
		If cboClient.SelectedIndex < 0 Then Exit Sub
		blnEditClientName = True
		intSelectedCustomerIndex = cboClient.SelectedIndex
		cboClient.DropDownStyle = ComboBoxStyle.DropDown
		cboClient.SelectAll()
		cboClient.Focus()
	End Sub

	''' <summary>
	''' Commits the typed name to the saved item and returns the list to non-editable style. The
	''' item is found again by ID, because re-sorting can move it, and the name is then stored in
	''' the row.
	''' </summary>
	Private Sub UpdateClient()
		blnEditClientName = False
		Dim NewName As RALTENORListItemNumeric = DirectCast(cboClient.Items(intSelectedCustomerIndex), RALTENORListItemNumeric)
		NewName.Value = cboClient.Text
		cboClient.DropDownStyle = ComboBoxStyle.DropDownList
		' Turning Sorted off and on makes the list sort again with the new name in place.
		cboClient.Sorted = False
		cboClient.Sorted = True
		FindItem(cboClient, NewName.ID)
		UpdateField("Client", NewName.Value)
	End Sub


#End Region
#End Region

#Region " Code inplementing specification "

	Private Sub cboClient_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboClient.DropDown
		If blnEditClientName Then UpdateClient()
	End Sub

	''' <summary>
	''' Saves the index the user picked so a later rename writes to that item.
	''' </summary>
	Private Sub cboClient_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboClient.SelectionChangeCommitted
		intSelectedCustomerIndex = cboClient.SelectedIndex
	End Sub

	Private Sub cboClient_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboClient.SelectedIndexChanged
		If cboClient.SelectedItem IsNot Nothing Then ShowFormData()
	End Sub

	Private Sub cboClient_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboClient.Validated
		If blnEditClientName Then UpdateClient()
	End Sub

	Private Sub cboClient_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cboClient.MouseDown
		If eventArgs.Button = MouseButtons.Right Then setClientEdit()
	End Sub

	''' <summary>
	''' Reformats the version with one decimal and stores it in tenths, then refreshes the product
	''' picture. Text that is not numeric becomes 0.0; for example, 3 becomes 3.0 and is stored as
	''' 30.
	''' </summary>
	Private Sub txtProductVersion_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtProductVersion.Validated
		If Not IsNumeric(txtProductVersion.Text) Then txtProductVersion.Text = "0.0"
		txtProductVersion.Text = CSng(txtProductVersion.Text).ToString("F1")
		Dim i As Integer = CInt((CSng(txtProductVersion.Text) * 10))
		UpdateField("ProductVersion", i.ToString)
		picProduct.Image = LorroTix.getImageProduct(CType(cboProductType.SelectedValue, LorroTix.ProductModels), i)

	End Sub

	Private Sub txtAddress_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAddress.Validated
		UpdateField("Address", txtAddress.Text)
	End Sub

	Private Sub txtAlarmPhone_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAlarmPhone.Validated
		UpdateField("AlarmPhone", txtAlarmPhone.Text)
	End Sub

	Private Sub txtCity_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCity.Validated
		UpdateField("City", txtCity.Text)
	End Sub

	Private Sub txtCompanyName_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCompanyName.Validated
		UpdateField("CompanyName", txtCompanyName.Text)
	End Sub

	Private Sub txtContactName_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtContactName.Validated
		UpdateField("ContactName", txtContactName.Text)
	End Sub

	Private Sub txtContactPhone_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtContactPhone.Validated
		UpdateField("ContactPhone", txtContactPhone.Text)
	End Sub

	Private Sub txtCountry_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCountry.Validated
		UpdateField("Country", txtCountry.Text)
	End Sub

	Private Sub txtEmail_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEmail.Validated
		UpdateField("Email", txtEmail.Text)
	End Sub

	Private Sub txtFax_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFax.Validated
		UpdateField("Fax", txtFax.Text)
	End Sub

	Private Sub txtNotes_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNotes.Validated
		UpdateField("Notes", txtNotes.Text)
	End Sub

	Private Sub txtState_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtState.Validated
		UpdateField("State", txtState.Text)
	End Sub

	Private Sub txtPostCode_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPostCode.Validated
		UpdateField("PostCode", txtPostCode.Text)
	End Sub

	''' <summary>
	''' SelectionChangeCommitted fires only for changes the user makes, so setting the selection in
	''' ShowFormData does not mark the row as changed.
	''' </summary>
	Private Sub cboProductType_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProductType.SelectionChangeCommitted
		UpdateField("LorroTixID", cboProductType.SelectedValue)
	End Sub

	''' <summary>
	''' Refreshes the logo and the product picture for the selected model, using the version in the
	''' text box and treating text that is not numeric as 0.
	''' </summary>
	Private Sub cboProductType_SelectedValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProductType.SelectedValueChanged
		Dim i As Integer
		If Not IsNumeric(txtProductVersion.Text) Then
			i = 0
		Else
			i = CInt((CSng(txtProductVersion.Text) * 10))
		End If

		picLogo.Image = LorroTix.getImageProductLogo(CType(cboProductType.SelectedValue, LorroTix.ProductModels))
		picProduct.Image = LorroTix.getImageProduct(CType(cboProductType.SelectedValue, LorroTix.ProductModels), i)
	End Sub

	''' <summary>
	''' Lets the host save pending edits before it acts on the data.
	''' </summary>
	Public Sub SavePageData()
		If moDS.HasChanges Then DataUpdate()
	End Sub

	''' <summary>
	''' Saves pending edits when the control is disposed.
	''' </summary>
	Private Sub pageClientss_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
		SavePageData()
	End Sub


	Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
		If cboClient.Items.Count > 0 Then cboClient.SelectedIndex = 0
	End Sub

	Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
		If cboClient.Items.Count > 0 Then cboClient.SelectedIndex = cboClient.Items.Count - 1
	End Sub

	Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
		' Stops at the first item and does not wrap around.
		If cboClient.Items.Count > 0 AndAlso cboClient.SelectedIndex > 0 Then cboClient.SelectedIndex -= 1
	End Sub

	Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
		' Stops at the last item and does not wrap around.
		If cboClient.Items.Count > 0 AndAlso cboClient.SelectedIndex < cboClient.Items.Count - 1 Then cboClient.SelectedIndex += 1
	End Sub

	Private Sub txtProductVersion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtProductVersion.KeyPress
		' Blocks printable keys other than digits and the dot; control keys below space, such as
		' backspace, still get through.
		If Not e.KeyChar Like "#" AndAlso e.KeyChar >= " "c AndAlso e.KeyChar <> "." Then e.Handled = True
	End Sub

	Private Sub cboProductType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProductType.Click
		cboProductType.DroppedDown = True
	End Sub

	''' <summary>
	''' True only when a client is selected; the alarm details handler checks this before it reads
	''' the selected item.
	''' </summary>
	Friend Function ClientsExist() As Boolean
		If cboClient.SelectedItem Is Nothing Then Return False Else Return True
	End Function
#End Region

End Class
