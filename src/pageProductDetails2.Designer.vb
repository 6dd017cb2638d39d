<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageProductDetails2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageProductDetails2))
        Me.pnlMainHeader = New System.Windows.Forms.Panel()
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.btnCloseProductForms = New System.Windows.Forms.Button()
        Me.btnUploadEvents = New System.Windows.Forms.Button()
        Me.btnUpload = New System.Windows.Forms.Button()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.btnHangUp = New System.Windows.Forms.Button()
        Me.cboUpdownloadCommunicationLink = New TalleLix.ComboIcon()
        Me.lblCommunicationType = New System.Windows.Forms.Label()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.lblProductVersion = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlMainHeader.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMainHeader
        '
        Me.pnlMainHeader.BackColor = System.Drawing.SystemColors.Control
        Me.pnlMainHeader.Controls.Add(Me.btnDefault)
        Me.pnlMainHeader.Controls.Add(Me.picLogo)
        Me.pnlMainHeader.Controls.Add(Me.btnCloseProductForms)
        Me.pnlMainHeader.Controls.Add(Me.btnUploadEvents)
        Me.pnlMainHeader.Controls.Add(Me.btnUpload)
        Me.pnlMainHeader.Controls.Add(Me.btnDownload)
        Me.pnlMainHeader.Controls.Add(Me.btnHangUp)
        Me.pnlMainHeader.Controls.Add(Me.cboUpdownloadCommunicationLink)
        Me.pnlMainHeader.Controls.Add(Me.lblCommunicationType)
        Me.pnlMainHeader.Controls.Add(Me.lblProductName)
        Me.pnlMainHeader.Controls.Add(Me.lblProductVersion)
        Me.pnlMainHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMainHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlMainHeader.Name = "pnlMainHeader"
        Me.pnlMainHeader.Size = New System.Drawing.Size(980, 50)
        Me.pnlMainHeader.TabIndex = 2
        '
        'btnDefault
        '
        Me.btnDefault.Image = My.Resources.Resources.Default24
        Me.btnDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDefault.Location = New System.Drawing.Point(80, 0)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(80, 40)
        Me.btnDefault.TabIndex = 1
        Me.btnDefault.Text = "Default"
        Me.btnDefault.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnDefault, "Default prduct options")
        Me.btnDefault.Visible = False
        '
        'picLogo
        '
        Me.picLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLogo.Location = New System.Drawing.Point(168, 2)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(100, 40)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 8
        Me.picLogo.TabStop = False
        '
        'btnCloseProductForms
        '
        Me.btnCloseProductForms.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseProductForms.BackColor = System.Drawing.Color.White
        Me.btnCloseProductForms.Image = CType(resources.GetObject("btnCloseProductForms.Image"), System.Drawing.Image)
        Me.btnCloseProductForms.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCloseProductForms.Location = New System.Drawing.Point(948, 0)
        Me.btnCloseProductForms.Name = "btnCloseProductForms"
        Me.btnCloseProductForms.Size = New System.Drawing.Size(32, 32)
        Me.btnCloseProductForms.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnCloseProductForms, "Close product details")
        Me.btnCloseProductForms.UseVisualStyleBackColor = False
        '
        'btnUploadEvents
        '
        Me.btnUploadEvents.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUploadEvents.Image = CType(resources.GetObject("btnUploadEvents.Image"), System.Drawing.Image)
        Me.btnUploadEvents.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnUploadEvents.Location = New System.Drawing.Point(708, 0)
        Me.btnUploadEvents.Name = "btnUploadEvents"
        Me.btnUploadEvents.Size = New System.Drawing.Size(80, 40)
        Me.btnUploadEvents.TabIndex = 4
        Me.btnUploadEvents.Text = "Receive Events"
        Me.btnUploadEvents.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnUploadEvents, "Receive events from product")
        '
        'btnUpload
        '
        Me.btnUpload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpload.Image = CType(resources.GetObject("btnUpload.Image"), System.Drawing.Image)
        Me.btnUpload.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnUpload.Location = New System.Drawing.Point(788, 0)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(80, 40)
        Me.btnUpload.TabIndex = 5
        Me.btnUpload.Text = "Receive Options"
        Me.btnUpload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnUpload, "Receive options from product")
        '
        'btnDownload
        '
        Me.btnDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload.Image = CType(resources.GetObject("btnDownload.Image"), System.Drawing.Image)
        Me.btnDownload.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDownload.Location = New System.Drawing.Point(868, 0)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(80, 40)
        Me.btnDownload.TabIndex = 6
        Me.btnDownload.Text = "Send Options"
        Me.btnDownload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnDownload, "Send options to product")
        '
        'btnHangUp
        '
        Me.btnHangUp.Image = My.Resources.Resources.PhoneHangUp
        Me.btnHangUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnHangUp.Location = New System.Drawing.Point(0, 0)
        Me.btnHangUp.Name = "btnHangUp"
        Me.btnHangUp.Size = New System.Drawing.Size(80, 40)
        Me.btnHangUp.TabIndex = 0
        Me.btnHangUp.Text = "Hang Up"
        Me.btnHangUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnHangUp, "Hang up the phone line")
        Me.btnHangUp.Visible = False
        '
        'cboUpdownloadCommunicationLink
        '
        Me.cboUpdownloadCommunicationLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboUpdownloadCommunicationLink.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboUpdownloadCommunicationLink.DropDownHeight = 400
        Me.cboUpdownloadCommunicationLink.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUpdownloadCommunicationLink.FormattingEnabled = True
        Me.cboUpdownloadCommunicationLink.IntegralHeight = False
        Me.cboUpdownloadCommunicationLink.Location = New System.Drawing.Point(530, 20)
        Me.cboUpdownloadCommunicationLink.Name = "cboUpdownloadCommunicationLink"
        Me.cboUpdownloadCommunicationLink.Size = New System.Drawing.Size(172, 21)
        Me.cboUpdownloadCommunicationLink.TabIndex = 11
        '
        'lblCommunicationType
        '
        Me.lblCommunicationType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCommunicationType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCommunicationType.Location = New System.Drawing.Point(530, 2)
        Me.lblCommunicationType.Name = "lblCommunicationType"
        Me.lblCommunicationType.Size = New System.Drawing.Size(160, 16)
        Me.lblCommunicationType.TabIndex = 10
        Me.lblCommunicationType.Text = "Communication Type"
        '
        'lblProductName
        '
        Me.lblProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProductName.Location = New System.Drawing.Point(344, 2)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(172, 16)
        Me.lblProductName.TabIndex = 2
        Me.lblProductName.Text = "Panel Type"
        '
        'lblProductVersion
        '
        Me.lblProductVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProductVersion.Location = New System.Drawing.Point(344, 20)
        Me.lblProductVersion.Name = "lblProductVersion"
        Me.lblProductVersion.Size = New System.Drawing.Size(172, 16)
        Me.lblProductVersion.TabIndex = 3
        Me.lblProductVersion.Text = "Version "
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 50)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Size = New System.Drawing.Size(980, 550)
        Me.SplitContainer1.SplitterDistance = 185
        Me.SplitContainer1.SplitterWidth = 2
        Me.SplitContainer1.TabIndex = 3
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(183, 548)
        Me.TreeView1.TabIndex = 0
        '
        'pageProductDetails2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.pnlMainHeader)
        Me.Name = "pageProductDetails2"
        Me.Size = New System.Drawing.Size(980, 600)
        Me.pnlMainHeader.ResumeLayout(False)
        Me.pnlMainHeader.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCloseProductForms As System.Windows.Forms.Button
    Friend WithEvents btnUploadEvents As System.Windows.Forms.Button
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents btnUpload As System.Windows.Forms.Button
    Friend WithEvents pnlMainHeader As System.Windows.Forms.Panel
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents btnHangUp As System.Windows.Forms.Button
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents lblProductVersion As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblCommunicationType As System.Windows.Forms.Label
    Friend WithEvents cboUpdownloadCommunicationLink As ComboIcon
End Class
