<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmStartUp2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartUp2))
        Me.llbEmail = New System.Windows.Forms.LinkLabel()
        Me.llbWeb = New System.Windows.Forms.LinkLabel()
        Me.lblVisitOurWeb = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.SuspendLayout
        '
        'llbEmail
        '
        Me.llbEmail.AutoSize = true
        Me.llbEmail.LinkArea = New System.Windows.Forms.LinkArea(7, 30)
        Me.llbEmail.Location = New System.Drawing.Point(243, 322)
        Me.llbEmail.Name = "llbEmail"
        Me.llbEmail.Size = New System.Drawing.Size(138, 17)
        Me.llbEmail.TabIndex = 16
        Me.llbEmail.TabStop = true
        Me.llbEmail.Text = "Email: info@alarmsupplier.example"
        Me.llbEmail.UseCompatibleTextRendering = true
        '
        'llbWeb
        '
        Me.llbWeb.AutoSize = true
        Me.llbWeb.LinkArea = New System.Windows.Forms.LinkArea(5, 15)
        Me.llbWeb.Location = New System.Drawing.Point(243, 302)
        Me.llbWeb.Name = "llbWeb"
        Me.llbWeb.Size = New System.Drawing.Size(126, 17)
        Me.llbWeb.TabIndex = 15
        Me.llbWeb.TabStop = true
        Me.llbWeb.Text = "Web: www.alarmsupplier.example"
        Me.llbWeb.UseCompatibleTextRendering = true
        '
        'lblVisitOurWeb
        '
        Me.lblVisitOurWeb.Location = New System.Drawing.Point(240, 240)
        Me.lblVisitOurWeb.Name = "lblVisitOurWeb"
        Me.lblVisitOurWeb.Size = New System.Drawing.Size(240, 40)
        Me.lblVisitOurWeb.TabIndex = 14
        Me.lblVisitOurWeb.Text = "Visit our web"
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = true
        Me.lblCopyright.ForeColor = System.Drawing.Color.Red
        Me.lblCopyright.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCopyright.Location = New System.Drawing.Point(240, 156)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(106, 13)
        Me.lblCopyright.TabIndex = 13
        Me.lblCopyright.Text = "Application Copyright"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = true
        Me.lblVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblVersion.Location = New System.Drawing.Point(240, 140)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(97, 13)
        Me.lblVersion.TabIndex = 12
        Me.lblVersion.Text = "Application Version"
        '
        'frmStartUp2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"),System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(500, 348)
        Me.Controls.Add(Me.llbEmail)
        Me.Controls.Add(Me.llbWeb)
        Me.Controls.Add(Me.lblVisitOurWeb)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblVersion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmStartUp2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmStartUp2"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents llbEmail As LinkLabel
    Friend WithEvents llbWeb As LinkLabel
    Friend WithEvents lblVisitOurWeb As Label
    Friend WithEvents lblCopyright As Label
    Friend WithEvents lblVersion As Label
End Class
