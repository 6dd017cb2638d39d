<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageProductDetails
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnlMainHeader As System.Windows.Forms.Panel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnCloseProductForms As System.Windows.Forms.Button
    Friend WithEvents btnUploadEvents As System.Windows.Forms.Button
    Friend WithEvents btnUpload As System.Windows.Forms.Button
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents btnHangUp As System.Windows.Forms.Button
    Friend WithEvents lblProductVersion As System.Windows.Forms.Label
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Public WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents btnDefault As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageProductDetails))
        Me.pnlMainHeader = New System.Windows.Forms.Panel
        Me.btnDefault = New System.Windows.Forms.Button
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.btnCloseProductForms = New System.Windows.Forms.Button
        Me.btnUploadEvents = New System.Windows.Forms.Button
        Me.btnUpload = New System.Windows.Forms.Button
        Me.btnDownload = New System.Windows.Forms.Button
        Me.btnHangUp = New System.Windows.Forms.Button
        Me.lblProductName = New System.Windows.Forms.Label
        Me.lblProductVersion = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.pnlMainHeader.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMainHeader
        '
        Me.pnlMainHeader.AccessibleDescription = Nothing
        Me.pnlMainHeader.AccessibleName = Nothing
        resources.ApplyResources(Me.pnlMainHeader, "pnlMainHeader")
        Me.pnlMainHeader.BackColor = System.Drawing.SystemColors.Control
        Me.pnlMainHeader.BackgroundImage = Nothing
        Me.pnlMainHeader.Controls.Add(Me.btnDefault)
        Me.pnlMainHeader.Controls.Add(Me.picLogo)
        Me.pnlMainHeader.Controls.Add(Me.btnCloseProductForms)
        Me.pnlMainHeader.Controls.Add(Me.btnUploadEvents)
        Me.pnlMainHeader.Controls.Add(Me.btnUpload)
        Me.pnlMainHeader.Controls.Add(Me.btnDownload)
        Me.pnlMainHeader.Controls.Add(Me.btnHangUp)
        Me.pnlMainHeader.Controls.Add(Me.lblProductName)
        Me.pnlMainHeader.Controls.Add(Me.lblProductVersion)
        Me.pnlMainHeader.Font = Nothing
        Me.pnlMainHeader.Name = "pnlMainHeader"
        '
        'btnDefault
        '
        Me.btnDefault.AccessibleDescription = Nothing
        Me.btnDefault.AccessibleName = Nothing
        resources.ApplyResources(Me.btnDefault, "btnDefault")
        Me.btnDefault.BackgroundImage = Nothing
        Me.btnDefault.Font = Nothing
        Me.btnDefault.Name = "btnDefault"
        '
        'picLogo
        '
        Me.picLogo.AccessibleDescription = Nothing
        Me.picLogo.AccessibleName = Nothing
        resources.ApplyResources(Me.picLogo, "picLogo")
        Me.picLogo.BackgroundImage = Nothing
        Me.picLogo.Font = Nothing
        Me.picLogo.ImageLocation = Nothing
        Me.picLogo.Name = "picLogo"
        Me.picLogo.TabStop = False
        '
        'btnCloseProductForms
        '
        Me.btnCloseProductForms.AccessibleDescription = Nothing
        Me.btnCloseProductForms.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCloseProductForms, "btnCloseProductForms")
        Me.btnCloseProductForms.BackColor = System.Drawing.Color.White
        Me.btnCloseProductForms.BackgroundImage = Nothing
        Me.btnCloseProductForms.Font = Nothing
        Me.btnCloseProductForms.Name = "btnCloseProductForms"
        Me.btnCloseProductForms.UseVisualStyleBackColor = False
        '
        'btnUploadEvents
        '
        Me.btnUploadEvents.AccessibleDescription = Nothing
        Me.btnUploadEvents.AccessibleName = Nothing
        resources.ApplyResources(Me.btnUploadEvents, "btnUploadEvents")
        Me.btnUploadEvents.BackgroundImage = Nothing
        Me.btnUploadEvents.Font = Nothing
        Me.btnUploadEvents.Name = "btnUploadEvents"
        '
        'btnUpload
        '
        Me.btnUpload.AccessibleDescription = Nothing
        Me.btnUpload.AccessibleName = Nothing
        resources.ApplyResources(Me.btnUpload, "btnUpload")
        Me.btnUpload.BackgroundImage = Nothing
        Me.btnUpload.Font = Nothing
        Me.btnUpload.Name = "btnUpload"
        '
        'btnDownload
        '
        Me.btnDownload.AccessibleDescription = Nothing
        Me.btnDownload.AccessibleName = Nothing
        resources.ApplyResources(Me.btnDownload, "btnDownload")
        Me.btnDownload.BackgroundImage = Nothing
        Me.btnDownload.Font = Nothing
        Me.btnDownload.Name = "btnDownload"
        '
        'btnHangUp
        '
        Me.btnHangUp.AccessibleDescription = Nothing
        Me.btnHangUp.AccessibleName = Nothing
        resources.ApplyResources(Me.btnHangUp, "btnHangUp")
        Me.btnHangUp.BackgroundImage = Nothing
        Me.btnHangUp.Font = Nothing
        Me.btnHangUp.Name = "btnHangUp"
        '
        'lblProductName
        '
        Me.lblProductName.AccessibleDescription = Nothing
        Me.lblProductName.AccessibleName = Nothing
        resources.ApplyResources(Me.lblProductName, "lblProductName")
        Me.lblProductName.Font = Nothing
        Me.lblProductName.Name = "lblProductName"
        '
        'lblProductVersion
        '
        Me.lblProductVersion.AccessibleDescription = Nothing
        Me.lblProductVersion.AccessibleName = Nothing
        resources.ApplyResources(Me.lblProductVersion, "lblProductVersion")
        Me.lblProductVersion.Font = Nothing
        Me.lblProductVersion.Name = "lblProductVersion"
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'pageProductDetails
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.pnlMainHeader)
        Me.Font = Nothing
        Me.Name = "pageProductDetails"
        Me.pnlMainHeader.ResumeLayout(False)
        Me.pnlMainHeader.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
