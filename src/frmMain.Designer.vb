<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlDisplay = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblConnectionStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSerialPort = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNewDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileImportDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveCopyOfDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileUpdateDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNewDatabaseSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClient = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClientDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClientAddClient = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClientDeleteClient = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClientProductDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSerialPort = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSerialPortcboSerialPort = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuModemString = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFindModem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFaxDefeatTiming = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpChangePassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTalleLixHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpProductManuals = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlDisplay.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDisplay
        '
        Me.pnlDisplay.Controls.Add(Me.StatusStrip1)
        resources.ApplyResources(Me.pnlDisplay, "pnlDisplay")
        Me.pnlDisplay.Name = "pnlDisplay"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblConnectionStatus, Me.lblSerialPort})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'lblConnectionStatus
        '
        Me.lblConnectionStatus.Name = "lblConnectionStatus"
        resources.ApplyResources(Me.lblConnectionStatus, "lblConnectionStatus")
        Me.lblConnectionStatus.Spring = True
        '
        'lblSerialPort
        '
        Me.lblSerialPort.Name = "lblSerialPort"
        resources.ApplyResources(Me.lblSerialPort, "lblSerialPort")
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuClient, Me.mnuSerialPort, Me.mnuHelp})
        resources.ApplyResources(Me.MainMenu, "MainMenu")
        Me.MainMenu.Name = "MainMenu"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNewDatabase, Me.mnuFileImportDatabase, Me.mnuFileSaveCopyOfDatabase, Me.mnuFileUpdateDatabase, Me.mnuFileNewDatabaseSeparator, Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        resources.ApplyResources(Me.mnuFile, "mnuFile")
        '
        'mnuFileNewDatabase
        '
        Me.mnuFileNewDatabase.Name = "mnuFileNewDatabase"
        resources.ApplyResources(Me.mnuFileNewDatabase, "mnuFileNewDatabase")
        '
        'mnuFileImportDatabase
        '
        Me.mnuFileImportDatabase.Name = "mnuFileImportDatabase"
        resources.ApplyResources(Me.mnuFileImportDatabase, "mnuFileImportDatabase")
        '
        'mnuFileSaveCopyOfDatabase
        '
        Me.mnuFileSaveCopyOfDatabase.Image = Global.TalleLix.My.Resources.Resources.SaveHS
        Me.mnuFileSaveCopyOfDatabase.Name = "mnuFileSaveCopyOfDatabase"
        resources.ApplyResources(Me.mnuFileSaveCopyOfDatabase, "mnuFileSaveCopyOfDatabase")
        '
        'mnuFileUpdateDatabase
        '
        Me.mnuFileUpdateDatabase.Name = "mnuFileUpdateDatabase"
        resources.ApplyResources(Me.mnuFileUpdateDatabase, "mnuFileUpdateDatabase")
        '
        'mnuFileNewDatabaseSeparator
        '
        Me.mnuFileNewDatabaseSeparator.Name = "mnuFileNewDatabaseSeparator"
        resources.ApplyResources(Me.mnuFileNewDatabaseSeparator, "mnuFileNewDatabaseSeparator")
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        resources.ApplyResources(Me.mnuFileExit, "mnuFileExit")
        '
        'mnuClient
        '
        Me.mnuClient.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuClientDatabase, Me.mnuClientAddClient, Me.mnuClientDeleteClient, Me.mnuClientProductDetails})
        Me.mnuClient.Name = "mnuClient"
        resources.ApplyResources(Me.mnuClient, "mnuClient")
        '
        'mnuClientDatabase
        '
        Me.mnuClientDatabase.Image = Global.TalleLix.My.Resources.Resources.User16
        Me.mnuClientDatabase.Name = "mnuClientDatabase"
        resources.ApplyResources(Me.mnuClientDatabase, "mnuClientDatabase")
        '
        'mnuClientAddClient
        '
        Me.mnuClientAddClient.Image = Global.TalleLix.My.Resources.Resources.AddNewItem
        Me.mnuClientAddClient.Name = "mnuClientAddClient"
        resources.ApplyResources(Me.mnuClientAddClient, "mnuClientAddClient")
        '
        'mnuClientDeleteClient
        '
        Me.mnuClientDeleteClient.Image = Global.TalleLix.My.Resources.Resources.DeleteItem
        Me.mnuClientDeleteClient.Name = "mnuClientDeleteClient"
        resources.ApplyResources(Me.mnuClientDeleteClient, "mnuClientDeleteClient")
        '
        'mnuClientProductDetails
        '
        Me.mnuClientProductDetails.Image = Global.TalleLix.My.Resources.Resources.OptionsHS
        Me.mnuClientProductDetails.Name = "mnuClientProductDetails"
        resources.ApplyResources(Me.mnuClientProductDetails, "mnuClientProductDetails")
        '
        'mnuSerialPort
        '
        Me.mnuSerialPort.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSerialPortcboSerialPort, Me.ToolStripSeparator1, Me.mnuModemString, Me.mnuFindModem, Me.mnuFaxDefeatTiming})
        Me.mnuSerialPort.Name = "mnuSerialPort"
        resources.ApplyResources(Me.mnuSerialPort, "mnuSerialPort")
        '
        'mnuSerialPortcboSerialPort
        '
        Me.mnuSerialPortcboSerialPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnuSerialPortcboSerialPort.Name = "mnuSerialPortcboSerialPort"
        resources.ApplyResources(Me.mnuSerialPortcboSerialPort, "mnuSerialPortcboSerialPort")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'mnuModemString
        '
        resources.ApplyResources(Me.mnuModemString, "mnuModemString")
        Me.mnuModemString.Name = "mnuModemString"
        '
        'mnuFindModem
        '
        Me.mnuFindModem.Name = "mnuFindModem"
        resources.ApplyResources(Me.mnuFindModem, "mnuFindModem")
        '
        'mnuFaxDefeatTiming
        '
        Me.mnuFaxDefeatTiming.Image = Global.TalleLix.My.Resources.Resources.Time16
        Me.mnuFaxDefeatTiming.Name = "mnuFaxDefeatTiming"
        resources.ApplyResources(Me.mnuFaxDefeatTiming, "mnuFaxDefeatTiming")
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpChangePassword, Me.ToolStripSeparator2, Me.mnuTalleLixHelp, Me.mnuHelpProductManuals, Me.ToolStripSeparator3, Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        resources.ApplyResources(Me.mnuHelp, "mnuHelp")
        '
        'mnuHelpChangePassword
        '
        Me.mnuHelpChangePassword.Image = Global.TalleLix.My.Resources.Resources.KeyHS
        Me.mnuHelpChangePassword.Name = "mnuHelpChangePassword"
        resources.ApplyResources(Me.mnuHelpChangePassword, "mnuHelpChangePassword")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'mnuTalleLixHelp
        '
        Me.mnuTalleLixHelp.Name = "mnuTalleLixHelp"
        resources.ApplyResources(Me.mnuTalleLixHelp, "mnuTalleLixHelp")
        '
        'mnuHelpProductManuals
        '
        Me.mnuHelpProductManuals.Image = Global.TalleLix.My.Resources.Resources.pdf16x16
        Me.mnuHelpProductManuals.Name = "mnuHelpProductManuals"
        resources.ApplyResources(Me.mnuHelpProductManuals, "mnuHelpProductManuals")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        resources.ApplyResources(Me.mnuHelpAbout, "mnuHelpAbout")
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlDisplay)
        Me.Controls.Add(Me.MainMenu)
        Me.Name = "frmMain"
        Me.pnlDisplay.ResumeLayout(False)
        Me.pnlDisplay.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlDisplay As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblConnectionStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblSerialPort As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileNewDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileImportDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSaveCopyOfDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileUpdateDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileNewDatabaseSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClient As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClientDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClientAddClient As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClientDeleteClient As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClientProductDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSerialPort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSerialPortcboSerialPort As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuModemString As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFindModem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFaxDefeatTiming As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTalleLixHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpProductManuals As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem

End Class
