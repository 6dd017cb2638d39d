''' <summary>
''' Main window that, once the database password is accepted, hosts a clients page, a product
''' details display and an upload/download page inside pnlDisplay, bringing one to the front and
''' switching the menus to match. cAlarmPanel holds the current product and UDLControl the link
''' page; both are shared between the handlers below. UDLControl is created on the first transfer
''' request and disposed in UpDownLoadComplete once the link is down. cAlarmPanel comes from the
''' clients page or from the product UDLControl identified. Serial bytes and CTS changes arrive on
''' the port's thread, or by polling, and are passed with BeginInvoke to UI methods that forward
''' them to UDLControl only while it exists.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Set by CloseProductDetails when a close is requested during a live connection;
    ''' UpDownLoadComplete reads it after the hang-up, returns to the clients page and clears it.
    ''' </summary>
    Private blnClosingProductPages As Boolean
    Private WithEvents ClientsPage As pageClients

    Private WithEvents UDLControl As pageUDLoad

    ''' <summary>
    ''' WithEvents, so assigning a new product here moves the RequestCloseProductPages,
    ''' RequestUpDownload and RequestHangup handlers onto it, and setting Nothing detaches them.
    ''' </summary>
    Private WithEvents cAlarmPanel As ILorroTix

    Private intComPort As Integer
    Private blnSettingComPort As Boolean

    Private SerialPortController As clsSerialPortController

    ''' <summary>
    ''' Lets the bytes read on the port's thread be passed to SerialPort_DataReceived_UI on the UI
    ''' thread through BeginInvoke.
    ''' </summary>
    Public Delegate Sub SerialPort_DataReceived_Delegate(ByVal DelBytes() As Byte)
    Public Delegate Sub SerialPort_PinChanged_Delegate(ByVal e As System.IO.Ports.SerialPinChange)

    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort

    Friend Enum StatusBarPanels As Integer
        ConnectionStatus = 0
        TextTip = 1
        ComPort = 2
    End Enum

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' When the password fails, the port, controller and pages are never created and the form
        ' closes straight away.
        If CheckPasswordOK() = True Then

            Me.Text = My.Application.Info.Title & "  V" & My.Application.Info.Version.Major.ToString & _
                "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build.ToString
            Me.Icon = My.Resources.ZenritroIcon

            ' CallUpgrade copies settings saved by an earlier install into the current ones;
            ' saving it as False means this runs only on the first start after that.
            If My.Settings.CallUpgrade = True Then
                My.Settings.Upgrade()
                My.Settings.CallUpgrade = False
                My.Settings.Save()
            End If

            SerialPort1 = New System.IO.Ports.SerialPort
            SerialPortController = New clsSerialPortController
            ' The controller is handed the port, the menu combo and the label, and opens and lists
            ' ports through them.
            SerialPortController.SetUpSerialPorts(SerialPort1, mnuSerialPortcboSerialPort, lblSerialPort)

            ClientsPage = New pageClients
            ClientsPage.Dock = DockStyle.Fill
            pnlDisplay.Controls.Add(ClientsPage)
            DisplayClientPage(True)

            mdlMain.CloseStartUpForm()
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' The list is rebuilt each time the menu opens or the combo drops down, so ports attached
    ''' since the last look appear.
    ''' </summary>
    Private Sub mnuSerialPort_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSerialPort.DropDownOpening, mnuSerialPortcboSerialPort.DropDown
        SerialPortController.FillSerialPortMenu(mnuSerialPortcboSerialPort)
    End Sub
    Private Sub mnuSerialPortcboSerialPort_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSerialPortcboSerialPort.SelectedIndexChanged

        ' While the controller is changing the combo itself, the selection change is ignored, so
        ' filling the list does not switch ports.
        If SerialPortController.AdjustingCommPortMenu = False Then
            Dim item As ToolStripComboBox
            item = CType(sender, ToolStripComboBox)
            SerialPortController.setNewSerialPort(item.SelectedItem.ToString)
        End If

    End Sub
    ''' <summary>
    ''' True shows the client and database file items and hides the item that returns to the
    ''' database. False reverses this and also hides mnuFileUpdateDatabase, which True leaves as it
    ''' is.
    ''' </summary>
    Private Sub DisplayClientPage(ByVal Display As Boolean)
        pnlDisplay.SuspendLayout()
        If Display = True Then
            mnuClientAddClient.Visible = True
            mnuClientDeleteClient.Visible = True
            mnuClientProductDetails.Visible = True
            mnuClientDatabase.Visible = False
            mnuFileNewDatabase.Visible = True
            mnuFileImportDatabase.Visible = True
            mnuFileSaveCopyOfDatabase.Visible = True
            mnuFileNewDatabaseSeparator.Visible = True

            ClientsPage.BringToFront()
            ClientsPage.Visible = True
            ClientsPage.Focus()
        Else
            ClientsPage.Visible = False
            mnuClientDatabase.Visible = True
            mnuClientAddClient.Visible = False
            mnuClientDeleteClient.Visible = False
            mnuClientProductDetails.Visible = False
            mnuFileNewDatabase.Visible = False
            mnuFileImportDatabase.Visible = False
            mnuFileSaveCopyOfDatabase.Visible = False
            mnuFileNewDatabaseSeparator.Visible = False
            mnuFileUpdateDatabase.Visible = False
        End If
        pnlDisplay.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Only the True case does anything. The page leaves view when another control is brought to
    ''' the front, or when UpDownLoadComplete disposes it.
    ''' </summary>
    Private Sub DisplayUDLControl(ByVal Display As Boolean)
        If Display = True Then
            UDLControl.BringToFront()
            UDLControl.Visible = True
            UDLControl.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the product's close request and on the database menu item. While connected, the
    ''' product pages stay tied to the link, so a hang-up is started and UpDownLoadComplete finishes
    ''' the return through blnClosingProductPages. Otherwise the return happens at once, and ?.
    ''' allows the menu call when no product is open.
    ''' </summary>
    Friend Sub CloseProductDetails() Handles cAlarmPanel.RequestCloseProductPages
        Me.SuspendLayout()
        If cCustomer.Connected = True Then
            blnClosingProductPages = True
            DisplayUDLControl(True)
            cAlarmPanel.CloseProductForms()
            UDLControl.StartUpDownload(SerialPort1, clsCustomer.TalleLixFunctions.HangUp)
        Else
            ClientsPage.RefreshFormData()
            DisplayClientPage(True)
            cAlarmPanel?.CloseProductForms()
            cAlarmPanel = Nothing
        End If
        Me.ResumeLayout()
    End Sub
    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' SerialPort1 is Nothing when Load closes the form after a failed password.
        If SerialPort1 IsNot Nothing AndAlso SerialPort1.IsOpen = True Then SerialPort1.Close()
    End Sub
    Private Sub StartUpDownload(ByVal UpDownloadFunction As clsCustomer.TalleLixFunctions) _
        Handles ClientsPage.RequestUpDownload, cAlarmPanel.RequestUpDownload
        ' Edits on the open product pages are written back first, so the transfer uses the values
        ' just entered.
        If Not cAlarmPanel Is Nothing Then
            cAlarmPanel.UpdateDatabaseFromPages()
        End If

        ' A phone number is needed only to dial. Example: not connected, not direct, empty number
        ' gives the warning and a return to the clients page. A live link or direct connection
        ' skips the check.
        If cCustomer.Connected = False _
            AndAlso cCustomer.DirectConnect = False _
            AndAlso cCustomer.AlarmPhoneNumber = "" Then
            MessageBox.Show(LocRM.GetString("PhoneNumberMustBeEntered"), _
                LocRM.GetString("NoPhoneNumber"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ClientsPage.RefreshFormData()
            DisplayClientPage(True)
            If Not cAlarmPanel Is Nothing Then
                cAlarmPanel.CloseProductForms()
            End If
        Else
            ' Stored so UpDownLoadComplete can tell afterwards which page to open.
            cCustomer.UDLFunction = UpDownloadFunction
            pnlDisplay.SuspendLayout()

            ' One link page is reused for as long as it exists, and the product is handed over
            ' only when it is built. It may be Nothing here; UpDownLoadComplete then takes the
            ' product UDLControl found.
            If UDLControl Is Nothing Then
                UDLControl = New pageUDLoad
                UDLControl.Dock = DockStyle.Fill
                pnlDisplay.Controls.Add(UDLControl)
                UDLControl.setProduct(cAlarmPanel)
            End If

            DisplayUDLControl(True)
            DisplayClientPage(False)
            pnlDisplay.ResumeLayout()
            ' The transfer starts only after the link page is in front and layout has resumed.
            UDLControl.StartUpDownload(SerialPort1, UpDownloadFunction)
            If Not cAlarmPanel Is Nothing Then
                cAlarmPanel.CloseProductForms()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raised by the product pages; the product forms close and UDLControl sends the hang-up over
    ''' the existing link.
    ''' </summary>
    Friend Sub HangUp_Click() Handles cAlarmPanel.RequestHangup
        DisplayUDLControl(True)
        If Not cAlarmPanel Is Nothing Then
            cAlarmPanel.CloseProductForms()
        End If
        UDLControl.StartUpDownload(SerialPort1, clsCustomer.TalleLixFunctions.HangUp)
    End Sub
    ''' <summary>
    ''' Entry point from the clients page: stores the chosen product before showing it, which also
    ''' wires its events.
    ''' </summary>
    Private Sub RequestDisplayDetails(ByVal AlarmPanel As ILorroTix, ByVal PageToDisplay As LorroTix.PagesToShow) _
        Handles ClientsPage.RequestDisplayDetails
        cAlarmPanel = AlarmPanel
        RequestDisplayDetails(PageToDisplay)
    End Sub
    ''' <summary>
    ''' The product supplies the control for the requested page. It is docked into pnlDisplay in
    ''' front, and the clients page is hidden. With no product the clients page is shown again
    ''' instead.
    ''' </summary>
    Private Sub RequestDisplayDetails(ByVal PageToDisplay As LorroTix.PagesToShow)
        If Not cAlarmPanel Is Nothing Then
            Dim DetailsDisplay As Control = cAlarmPanel.getProductDetailsDisplay(PageToDisplay)

            pnlDisplay.SuspendLayout()
            DetailsDisplay.Dock = DockStyle.Fill
            DetailsDisplay.Visible = True
            pnlDisplay.Controls.Add(DetailsDisplay)
            DetailsDisplay.BringToFront()
            DetailsDisplay.Focus()
            DisplayClientPage(False)
            pnlDisplay.ResumeLayout()
        Else
            ClientsPage.RefreshFormData()
            DisplayClientPage(True)
        End If
    End Sub

    Friend Sub setStatusBarConnectionText(ByVal PanelText As String) Handles UDLControl.UpDownLoadStatus
        lblConnectionStatus.Text = PanelText
    End Sub
    ''' <summary>
    ''' Called by UDLControl when a transfer or hang-up ends, passing whether the line is still up.
    ''' </summary>
    Friend Sub UpDownLoadComplete(ByVal blnConnected As Boolean) _
        Handles UDLControl.UpDownLoadComplete
        cCustomer.Connected = blnConnected

        ' A close was requested while connected, so the delayed return to the clients page
        ' finishes here.
        If blnClosingProductPages = True Then
            ClientsPage.RefreshFormData()
            DisplayClientPage(True)
            cAlarmPanel.CloseProductForms()
            cAlarmPanel = Nothing
            blnClosingProductPages = False
        Else
            If cAlarmPanel Is Nothing AndAlso UDLControl.Product IsNot Nothing Then
                ' A client with no model gets its product from the panel's identity on the link page.
                cAlarmPanel = UDLControl.Product
                RequestDisplayDetails(LorroTix.PagesToShow.FirstPage)
            ElseIf cCustomer.UDLFunction = TalleLix.clsCustomer.TalleLixFunctions.ReceiveEventsFromProduct Then
                RequestDisplayDetails(LorroTix.PagesToShow.EventsPage)
            Else
                RequestDisplayDetails(LorroTix.PagesToShow.CurrentPage)
            End If
        End If

        ' Once the link is down the port is closed and the link page is torn down, so the next
        ' StartUpDownload builds a fresh one. Incoming data is then dropped by
        ' SerialPort_DataReceived_UI.
        If cCustomer.Connected = False Then
            If Me.SerialPort1.IsOpen = True Then Me.SerialPort1.Close()
            pnlDisplay.SuspendLayout()

            UDLControl.StopTimersCloseDebugFile()
            UDLControl.Parent = Nothing
            UDLControl.Dispose()
            UDLControl = Nothing
            pnlDisplay.ResumeLayout()
        End If

    End Sub


    ''' <summary>
    ''' Runs on the port's worker thread. Everything waiting is read into an array of exactly that
    ''' size: 12 bytes waiting gives indexes 0 to 11, and 0 bytes gives an empty array.
    ''' </summary>
    Private Sub SerialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        Dim bytNumBytesToRead As Integer = SerialPort1.BytesToRead
        Dim bytesIncoming(bytNumBytesToRead - 1) As Byte
        SerialPort1.Read(bytesIncoming, 0, bytNumBytesToRead)

        ' Call the method asynchronously.
        Dim args() As Object = {bytesIncoming}
        Dim method As New SerialPort_DataReceived_Delegate(AddressOf SerialPort_DataReceived_UI)
        ' BeginInvoke queues the UI call without waiting, so the port thread is not held up by UI
        ' work.
        Me.BeginInvoke(method, args)

    End Sub
    ''' <summary>
    ''' Mono's SerialPort raises neither DataReceived nor PinChanged, so there the open port is polled
    ''' for incoming bytes and for a change of CTS.
    ''' </summary>
    Private WithEvents SerialPortPoll As New System.Windows.Forms.Timer With {.Interval = 20, .Enabled = Type.GetType("Mono.Runtime") IsNot Nothing}
    ''' <summary>
    ''' Last CTS state seen by the poll; it starts False, so the first tick that finds CTS high
    ''' reports a change.
    ''' </summary>
    Private blnLastCtsHolding As Boolean
    Private Sub SerialPortPoll_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SerialPortPoll.Tick
        If SerialPort1 Is Nothing OrElse Not SerialPort1.IsOpen Then Return
        ' The data handler is reused with Nothing as its event arguments, which it never reads.
        If SerialPort1.BytesToRead > 0 Then SerialPort_DataReceived(SerialPort1, Nothing)
        If SerialPort1.CtsHolding <> blnLastCtsHolding Then
            blnLastCtsHolding = SerialPort1.CtsHolding
            SerialPort_PinChanged_UI(System.IO.Ports.SerialPinChange.CtsChanged)
        End If
    End Sub
    ''' <summary>
    ''' Bytes that arrive while no link page exists are discarded.
    ''' </summary>
    Public Sub SerialPort_DataReceived_UI(ByVal bytData() As Byte)
        If Not UDLControl Is Nothing Then UDLControl.ReceivedData(bytData)
    End Sub
    ''' <summary>
    ''' Only the kind of pin change crosses to the UI thread. The CTS level itself is read again
    ''' when the UI call runs.
    ''' </summary>
    Private Sub SerialPort_PinChanged(ByVal sender As Object, ByVal e As System.IO.Ports.SerialPinChangedEventArgs) Handles SerialPort1.PinChanged

        ' Call the method asynchronously.
        Dim args() As Object = {e.EventType}
        Dim method As New SerialPort_PinChanged_Delegate(AddressOf SerialPort_PinChanged_UI)
        Me.BeginInvoke(method, args)

    End Sub
    ''' <summary>
    ''' Only CTS going low counts, and it is reported as the modem being switched off; CTS rising
    ''' and other pin changes are ignored.
    ''' </summary>
    Public Sub SerialPort_PinChanged_UI(ByVal PortEventType As System.IO.Ports.SerialPinChange)
        If Not UDLControl Is Nothing Then
            If PortEventType = System.IO.Ports.SerialPinChange.CtsChanged Then
                If SerialPort1.CtsHolding = False Then UDLControl.ModemSwitchedOff()
            End If
        End If
    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub

    Private Sub mnuClientDatabase_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClientDatabase.Click
        CloseProductDetails()
    End Sub

    Private Sub mnuClientAddClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClientAddClient.Click
        ' Validating and clearing the focused control commits any half-typed field before the
        ' clients page runs its button handler, as if the button had been clicked.
        ClientsPage.ValidateChildren()
        ClientsPage.ActiveControl = Nothing
        ClientsPage.cmdAddClient_Click(sender, e)
    End Sub

    Private Sub mnuClientDeleteClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClientDeleteClient.Click
        ClientsPage.ValidateChildren()
        ClientsPage.ActiveControl = Nothing
        ClientsPage.cmdDeleteClient_Click(sender, e)
    End Sub

    Private Sub mnuClientAlarmDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClientProductDetails.Click
        ClientsPage.ValidateChildren()
        ClientsPage.ActiveControl = Nothing
        ClientsPage.cmdAlarmDetails_Click(sender, e)
    End Sub

    Private Sub mnuModemString_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModemString.Click
        Dim frmSettings As New frmModemString

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here; the
        ' other dialogs below follow the same pattern.
        frmSettings.ShowDialog(Me)
        frmSettings.Dispose()
    End Sub

    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        Dim frmAbtBox As New frmAboutLorsalix

        frmAbtBox.ShowDialog(Me)
        frmAbtBox.Dispose()
    End Sub

    Private Sub mnuHelpProductManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpProductManuals.Click
        Dim fPMForm As New frmProductManuals

        fPMForm.ShowDialog(Me)
        fPMForm.Dispose()
    End Sub

    Private Sub mnuHelpTalleLixHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTalleLixHelp.Click
    End Sub

    ''' <summary>
    ''' An empty password stored in the database means no prompt is shown and access is granted.
    ''' </summary>
    Private Function CheckPasswordOK() As Boolean
        Dim strPassword As String
        Dim blnPasswordOK As Boolean

        strPassword = DatabasePassword

        If strPassword <> "" Then
            Dim PasswordDialogBox As New frmPassword(strPassword)

            PasswordDialogBox.ShowDialog(Me)
            blnPasswordOK = PasswordDialogBox.PasswordOK
            PasswordDialogBox.Dispose()
        Else
            blnPasswordOK = True
        End If
        Return blnPasswordOK
    End Function
    ''' <summary>
    ''' Read from and written to tblConfig on every access. Nothing is cached on the form.
    ''' </summary>
    Friend Property DatabasePassword() As String
        Get
            Return clsDatabase.ReadDatabaseField("tblConfig", "DatabasePassword").ToString
        End Get
        Set(ByVal value As String)
            Dim strValues As String

            ' Single quotes are doubled so the value stays inside the SQL string literal: it's
            ' becomes 'it''s'.
            strValues = "DatabasePassword = '" & Replace(value, "'", "''") & "'"
            clsDatabase.UpdateDatabaseFields("tblConfig", strValues)
        End Set
    End Property

    Private Sub mnuHelpChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpChangePassword.Click

        Dim ChangePwdDlg As New frmChangePassword

        ChangePwdDlg.ShowDialog(Me)
        ChangePwdDlg.Dispose()

    End Sub

    Private Sub mnuFileImportDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileImportDatabase.Click

        ClientsPage.ValidateChildren()
        ' Current client edits are saved before the question is asked.
        ClientsPage.SavePageData()

        If MessageBox.Show(My.Resources.frmMainText.ComfirmReplaceDatabase, _
                My.Resources.frmMainText.ReplaceDatabase, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.No Then

            Dim openFileDlg As New OpenFileDialog
            openFileDlg.Filter = "Database files (*.mdb)|*.mdb|All files (*.*)|*.*"
            openFileDlg.FilterIndex = 1
            openFileDlg.RestoreDirectory = True

            If openFileDlg.ShowDialog() = DialogResult.OK Then
                If System.IO.File.Exists(openFileDlg.FileName) Then
                    ' Lets the closed file dialog repaint the window before the import begins.
                    Application.DoEvents()
                    Cursor.Current = Cursors.WaitCursor

                    Dim cDB As New clsDatabaseCreator
                    Dim blnOK As Boolean
                    blnOK = cDB.ImportOldDatabase(openFileDlg.FileName)

                    If Not blnOK Then
                        MessageBox.Show(My.Resources.frmMainText.DatabaseUpdateFailed, _
                            My.Resources.frmMainText.DatabaseError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    ' The client list is reloaded so it shows the imported records.
                    ClientsPage.RefreshClientList()
                    Cursor.Current = Cursors.Default
                    MessageBox.Show(My.Resources.frmMainText.DatabaseHasBeenImported, My.Resources.frmMainText.ImportDatabase, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)

                End If
            End If
        End If

    End Sub

    Private Sub mnuFileSaveCopyOfDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSaveCopyOfDatabase.Click
        ClientsPage.ValidateChildren()
        ClientsPage.SavePageData()

        Dim openFileDlg As New SaveFileDialog

        openFileDlg.Filter = "Database files (*.mdb)|*.mdb|All files (*.*)|*.*"
        openFileDlg.FilterIndex = 1
        openFileDlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        openFileDlg.RestoreDirectory = True
        openFileDlg.FileName = "Copy of ZenritroUDLoad.mdb"

        If openFileDlg.ShowDialog() = DialogResult.OK Then
            Dim strFileName As String = openFileDlg.FileName

            ' GetFullPath resolves both sides to absolute paths, so a relative or differently
            ' written path to the template or the live database is still refused.
            If System.IO.Path.GetFullPath(strFileName) = System.IO.Path.GetFullPath(clsDatabase.getDefaultDatabaseFileName()) Then
                MessageBox.Show("Default021.mdb " & My.Resources.frmMainText.FileNameCannotBeUsed, _
                    My.Resources.frmMainText.InvalidFilename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf System.IO.Path.GetFullPath(strFileName) = System.IO.Path.GetFullPath(clsDatabase.getDatabaseFileName()) Then
                MessageBox.Show("ZenritroUDLoad.mdb " & My.Resources.frmMainText.FileNameCannotBeUsed, _
                    My.Resources.frmMainText.InvalidFilename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf strFileName <> "" Then
                ' The live database is copied, and an existing file at the destination is
                ' overwritten.
                System.IO.File.Copy(clsDatabase.getDatabaseFileName(), strFileName, True)
            End If
        End If
    End Sub

    Private Sub mnuFileUpdateDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileUpdateDatabase.Click
        Dim cDBC As New clsDatabaseCreator

        ' The live database file is updated in place, then the client list is reloaded from it.
        cDBC.UpdateDatabase(clsDatabase.getDatabaseFileName())
        ClientsPage.RefreshClientList()
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub mnuFaxDefeatTiming_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFaxDefeatTiming.Click
        Dim frmFaxDTiming As New frmFaxDefeatTiming

        frmFaxDTiming.ShowDialog(Me)
        frmFaxDTiming.Dispose()

    End Sub

    Private Sub mnuFileNewDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileNewDatabase.Click
        If MessageBox.Show("Are you sure you want to delete the current database and replace it with a new one?", _
                "Replace Database", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim cDC As New clsDatabaseCreator

            ' After confirmation a new database is created and the client list is reset to match
            ' it.
            cDC.CreateNewDatabase()

            ClientsPage.ResetClientList()
        End If
    End Sub
End Class
