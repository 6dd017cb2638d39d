Partial Class pageClients
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents picProduct As System.Windows.Forms.PictureBox
    Friend WithEvents btnNavFirst As System.Windows.Forms.Button
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents cboProductType As System.Windows.Forms.ComboBox
    Friend WithEvents txtAlarmPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents txtContactName As System.Windows.Forms.TextBox
    Friend WithEvents txtContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtProductVersion As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtPostCode As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblAlarmPhone As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblClient As System.Windows.Forms.Label
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents lblContactName As System.Windows.Forms.Label
    Friend WithEvents lblContactPhone As System.Windows.Forms.Label
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents lblCustomerID As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents lbProductType As System.Windows.Forms.Label
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents lblPanelVersion As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lbPostcode As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents cboClient As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnAlarmDetails As System.Windows.Forms.Button
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDeleteClient As System.Windows.Forms.Button
    Friend WithEvents cmdAddClient As System.Windows.Forms.Button
    Friend WithEvents picCompanyLogo As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageClients))
        Me.lblNavLocation = New System.Windows.Forms.Label()
        Me.cboProductType = New System.Windows.Forms.ComboBox()
        Me.txtAlarmPhone = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.txtContactName = New System.Windows.Forms.TextBox()
        Me.txtContactPhone = New System.Windows.Forms.TextBox()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.txtCustomerID = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.txtProductVersion = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtPostCode = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblAlarmPhone = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.lblClient = New System.Windows.Forms.Label()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.lblContactName = New System.Windows.Forms.Label()
        Me.lblContactPhone = New System.Windows.Forms.Label()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.lblCustomerID = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.lbProductType = New System.Windows.Forms.Label()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.lblPanelVersion = New System.Windows.Forms.Label()
        Me.lblState = New System.Windows.Forms.Label()
        Me.lbPostcode = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.cboClient = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnNavFirst = New System.Windows.Forms.Button()
        Me.btnNavPrev = New System.Windows.Forms.Button()
        Me.btnNavNext = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnAlarmDetails = New System.Windows.Forms.Button()
        Me.cmdDeleteClient = New System.Windows.Forms.Button()
        Me.cmdAddClient = New System.Windows.Forms.Button()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.picCompanyLogo = New System.Windows.Forms.PictureBox()
        Me.picProduct = New System.Windows.Forms.PictureBox()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCompanyLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.lblNavLocation, "lblNavLocation")
        Me.lblNavLocation.Name = "lblNavLocation"
        '
        'cboProductType
        '
        Me.cboProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboProductType, "cboProductType")
        Me.cboProductType.Name = "cboProductType"
        '
        'txtAlarmPhone
        '
        Me.txtAlarmPhone.AcceptsReturn = True
        Me.txtAlarmPhone.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmPhone.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtAlarmPhone, "txtAlarmPhone")
        Me.txtAlarmPhone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmPhone.Name = "txtAlarmPhone"
        '
        'txtCity
        '
        Me.txtCity.AcceptsReturn = True
        Me.txtCity.BackColor = System.Drawing.SystemColors.Window
        Me.txtCity.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtCity, "txtCity")
        Me.txtCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCity.Name = "txtCity"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.AcceptsReturn = True
        Me.txtCompanyName.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyName.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtCompanyName, "txtCompanyName")
        Me.txtCompanyName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyName.Name = "txtCompanyName"
        '
        'txtContactName
        '
        Me.txtContactName.AcceptsReturn = True
        Me.txtContactName.BackColor = System.Drawing.SystemColors.Window
        Me.txtContactName.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtContactName, "txtContactName")
        Me.txtContactName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContactName.Name = "txtContactName"
        '
        'txtContactPhone
        '
        Me.txtContactPhone.AcceptsReturn = True
        Me.txtContactPhone.BackColor = System.Drawing.SystemColors.Window
        Me.txtContactPhone.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtContactPhone, "txtContactPhone")
        Me.txtContactPhone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContactPhone.Name = "txtContactPhone"
        '
        'txtCountry
        '
        Me.txtCountry.AcceptsReturn = True
        Me.txtCountry.BackColor = System.Drawing.SystemColors.Window
        Me.txtCountry.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtCountry, "txtCountry")
        Me.txtCountry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCountry.Name = "txtCountry"
        '
        'txtCustomerID
        '
        Me.txtCustomerID.AcceptsReturn = True
        Me.txtCustomerID.BackColor = System.Drawing.SystemColors.Window
        Me.txtCustomerID.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtCustomerID, "txtCustomerID")
        Me.txtCustomerID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCustomerID.Name = "txtCustomerID"
        '
        'txtEmail
        '
        Me.txtEmail.AcceptsReturn = True
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtEmail, "txtEmail")
        Me.txtEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmail.Name = "txtEmail"
        '
        'txtFax
        '
        Me.txtFax.AcceptsReturn = True
        Me.txtFax.BackColor = System.Drawing.SystemColors.Window
        Me.txtFax.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtFax, "txtFax")
        Me.txtFax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFax.Name = "txtFax"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotes.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtNotes, "txtNotes")
        Me.txtNotes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNotes.Name = "txtNotes"
        '
        'txtProductVersion
        '
        Me.txtProductVersion.AcceptsReturn = True
        Me.txtProductVersion.BackColor = System.Drawing.SystemColors.Window
        Me.txtProductVersion.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtProductVersion, "txtProductVersion")
        Me.txtProductVersion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProductVersion.Name = "txtProductVersion"
        '
        'txtState
        '
        Me.txtState.AcceptsReturn = True
        Me.txtState.BackColor = System.Drawing.SystemColors.Window
        Me.txtState.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtState, "txtState")
        Me.txtState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtState.Name = "txtState"
        '
        'txtPostCode
        '
        Me.txtPostCode.AcceptsReturn = True
        Me.txtPostCode.BackColor = System.Drawing.SystemColors.Window
        Me.txtPostCode.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtPostCode, "txtPostCode")
        Me.txtPostCode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPostCode.Name = "txtPostCode"
        '
        'txtAddress
        '
        Me.txtAddress.AcceptsReturn = True
        Me.txtAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtAddress, "txtAddress")
        Me.txtAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress.Name = "txtAddress"
        '
        'lblAlarmPhone
        '
        Me.lblAlarmPhone.BackColor = System.Drawing.SystemColors.Control
        Me.lblAlarmPhone.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblAlarmPhone, "lblAlarmPhone")
        Me.lblAlarmPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAlarmPhone.Name = "lblAlarmPhone"
        '
        'lblCity
        '
        Me.lblCity.BackColor = System.Drawing.SystemColors.Control
        Me.lblCity.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblCity, "lblCity")
        Me.lblCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCity.Name = "lblCity"
        '
        'lblClient
        '
        Me.lblClient.BackColor = System.Drawing.SystemColors.Control
        Me.lblClient.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblClient, "lblClient")
        Me.lblClient.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClient.Name = "lblClient"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.BackColor = System.Drawing.SystemColors.Control
        Me.lblCompanyName.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblCompanyName, "lblCompanyName")
        Me.lblCompanyName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCompanyName.Name = "lblCompanyName"
        '
        'lblContactName
        '
        Me.lblContactName.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactName.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblContactName, "lblContactName")
        Me.lblContactName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactName.Name = "lblContactName"
        '
        'lblContactPhone
        '
        Me.lblContactPhone.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactPhone.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblContactPhone, "lblContactPhone")
        Me.lblContactPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactPhone.Name = "lblContactPhone"
        '
        'lblCountry
        '
        Me.lblCountry.BackColor = System.Drawing.SystemColors.Control
        Me.lblCountry.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblCountry, "lblCountry")
        Me.lblCountry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCountry.Name = "lblCountry"
        '
        'lblCustomerID
        '
        Me.lblCustomerID.BackColor = System.Drawing.SystemColors.Control
        Me.lblCustomerID.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblCustomerID, "lblCustomerID")
        Me.lblCustomerID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCustomerID.Name = "lblCustomerID"
        '
        'lblEmail
        '
        Me.lblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.lblEmail.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblEmail, "lblEmail")
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmail.Name = "lblEmail"
        '
        'lblFax
        '
        Me.lblFax.BackColor = System.Drawing.SystemColors.Control
        Me.lblFax.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblFax, "lblFax")
        Me.lblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFax.Name = "lblFax"
        '
        'lbProductType
        '
        Me.lbProductType.BackColor = System.Drawing.SystemColors.Control
        Me.lbProductType.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lbProductType, "lbProductType")
        Me.lbProductType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbProductType.Name = "lbProductType"
        '
        'lblNotes
        '
        Me.lblNotes.BackColor = System.Drawing.SystemColors.Control
        Me.lblNotes.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblNotes, "lblNotes")
        Me.lblNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNotes.Name = "lblNotes"
        '
        'lblPanelVersion
        '
        Me.lblPanelVersion.BackColor = System.Drawing.SystemColors.Control
        Me.lblPanelVersion.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblPanelVersion, "lblPanelVersion")
        Me.lblPanelVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPanelVersion.Name = "lblPanelVersion"
        '
        'lblState
        '
        Me.lblState.BackColor = System.Drawing.SystemColors.Control
        Me.lblState.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblState, "lblState")
        Me.lblState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblState.Name = "lblState"
        '
        'lbPostcode
        '
        Me.lbPostcode.BackColor = System.Drawing.SystemColors.Control
        Me.lbPostcode.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lbPostcode, "lbPostcode")
        Me.lbPostcode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbPostcode.Name = "lbPostcode"
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblAddress.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblAddress, "lblAddress")
        Me.lblAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAddress.Name = "lblAddress"
        '
        'cboClient
        '
        Me.cboClient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboClient, "cboClient")
        Me.cboClient.Name = "cboClient"
        Me.cboClient.Sorted = True
        '
        'btnNavFirst
        '
        Me.btnNavFirst.BackColor = System.Drawing.SystemColors.Control
        Me.btnNavFirst.Image = My.Resources.Resources.MoveFirstItem16
        resources.ApplyResources(Me.btnNavFirst, "btnNavFirst")
        Me.btnNavFirst.Name = "btnNavFirst"
        Me.ToolTip1.SetToolTip(Me.btnNavFirst, resources.GetString("btnNavFirst.ToolTip"))
        Me.btnNavFirst.UseVisualStyleBackColor = True
        '
        'btnNavPrev
        '
        Me.btnNavPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnNavPrev.Image = My.Resources.Resources.MovePreviousItem16
        resources.ApplyResources(Me.btnNavPrev, "btnNavPrev")
        Me.btnNavPrev.Name = "btnNavPrev"
        Me.ToolTip1.SetToolTip(Me.btnNavPrev, resources.GetString("btnNavPrev.ToolTip"))
        Me.btnNavPrev.UseVisualStyleBackColor = True
        '
        'btnNavNext
        '
        Me.btnNavNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNavNext.Image = My.Resources.Resources.MoveNextItem16
        resources.ApplyResources(Me.btnNavNext, "btnNavNext")
        Me.btnNavNext.Name = "btnNavNext"
        Me.ToolTip1.SetToolTip(Me.btnNavNext, resources.GetString("btnNavNext.ToolTip"))
        Me.btnNavNext.UseVisualStyleBackColor = True
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.SystemColors.Control
        Me.btnLast.Image = My.Resources.Resources.MoveLastItem16
        resources.ApplyResources(Me.btnLast, "btnLast")
        Me.btnLast.Name = "btnLast"
        Me.ToolTip1.SetToolTip(Me.btnLast, resources.GetString("btnLast.ToolTip"))
        Me.btnLast.UseVisualStyleBackColor = True
        '
        'btnAlarmDetails
        '
        Me.btnAlarmDetails.BackColor = System.Drawing.SystemColors.Control
        Me.btnAlarmDetails.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAlarmDetails.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAlarmDetails.Image = My.Resources.Resources.OptionsHS
        resources.ApplyResources(Me.btnAlarmDetails, "btnAlarmDetails")
        Me.btnAlarmDetails.Name = "btnAlarmDetails"
        Me.ToolTip1.SetToolTip(Me.btnAlarmDetails, resources.GetString("btnAlarmDetails.ToolTip"))
        Me.btnAlarmDetails.UseVisualStyleBackColor = True
        '
        'cmdDeleteClient
        '
        Me.cmdDeleteClient.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteClient.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteClient.Image = My.Resources.Resources.DeleteItem
        resources.ApplyResources(Me.cmdDeleteClient, "cmdDeleteClient")
        Me.cmdDeleteClient.Name = "cmdDeleteClient"
        Me.ToolTip1.SetToolTip(Me.cmdDeleteClient, resources.GetString("cmdDeleteClient.ToolTip"))
        Me.cmdDeleteClient.UseVisualStyleBackColor = True
        '
        'cmdAddClient
        '
        Me.cmdAddClient.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddClient.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddClient.Image = My.Resources.Resources.AddNewItem
        resources.ApplyResources(Me.cmdAddClient, "cmdAddClient")
        Me.cmdAddClient.Name = "cmdAddClient"
        Me.ToolTip1.SetToolTip(Me.cmdAddClient, resources.GetString("cmdAddClient.ToolTip"))
        Me.cmdAddClient.UseVisualStyleBackColor = True
        '
        'picLogo
        '
        resources.ApplyResources(Me.picLogo, "picLogo")
        Me.picLogo.Name = "picLogo"
        Me.picLogo.TabStop = False
        '
        'picCompanyLogo
        '
        resources.ApplyResources(Me.picCompanyLogo, "picCompanyLogo")
        Me.picCompanyLogo.Name = "picCompanyLogo"
        Me.picCompanyLogo.TabStop = False
        '
        'picProduct
        '
        resources.ApplyResources(Me.picProduct, "picProduct")
        Me.picProduct.Name = "picProduct"
        Me.picProduct.TabStop = False
        '
        'pageClients
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.picCompanyLogo)
        Me.Controls.Add(Me.cboClient)
        Me.Controls.Add(Me.picProduct)
        Me.Controls.Add(Me.btnNavFirst)
        Me.Controls.Add(Me.btnNavPrev)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.btnNavNext)
        Me.Controls.Add(Me.btnLast)
        Me.Controls.Add(Me.cboProductType)
        Me.Controls.Add(Me.txtAlarmPhone)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.txtContactName)
        Me.Controls.Add(Me.txtContactPhone)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.txtCustomerID)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.txtProductVersion)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.txtPostCode)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.btnAlarmDetails)
        Me.Controls.Add(Me.cmdDeleteClient)
        Me.Controls.Add(Me.cmdAddClient)
        Me.Controls.Add(Me.lblAlarmPhone)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.lblClient)
        Me.Controls.Add(Me.lblCompanyName)
        Me.Controls.Add(Me.lblContactName)
        Me.Controls.Add(Me.lblContactPhone)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.lblCustomerID)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.lbProductType)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.lblPanelVersion)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.lbPostcode)
        Me.Controls.Add(Me.lblAddress)
        Me.Name = "pageClients"
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
