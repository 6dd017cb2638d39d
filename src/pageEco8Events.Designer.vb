<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageEco8Events
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlDetails As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPanelsTime As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlDetails = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblPanelsTime = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDetails
        '
        Me.pnlDetails.AutoScroll = True
        Me.pnlDetails.AutoScrollMargin = New System.Drawing.Size(0, 10)
        Me.pnlDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetails.Location = New System.Drawing.Point(0, 32)
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Size = New System.Drawing.Size(786, 428)
        Me.pnlDetails.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lblPanelsTime)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(786, 32)
        Me.Panel2.TabIndex = 0
        '
        'lblPanelsTime
        '
        Me.lblPanelsTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblPanelsTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPanelsTime.Location = New System.Drawing.Point(82, 8)
        Me.lblPanelsTime.Name = "lblPanelsTime"
        Me.lblPanelsTime.Size = New System.Drawing.Size(216, 16)
        Me.lblPanelsTime.TabIndex = 0
        Me.lblPanelsTime.Text = "Panel's Time"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(314, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(350, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Event"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Location = New System.Drawing.Point(0, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(786, 1)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Divider"
        '
        'pageEco8Events
        '
        Me.Controls.Add(Me.pnlDetails)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "pageEco8Events"
        Me.Size = New System.Drawing.Size(786, 460)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
