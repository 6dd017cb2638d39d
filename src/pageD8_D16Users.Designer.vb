<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class pageD8_D16Users
    Inherits ScrollableHeaderContentPage

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16Users))
        Me.lblLineUserAutoTimeEnable = New System.Windows.Forms.Label()
        Me.lblUserAutoTimeEnable = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.lblUserCodeOnlyArm = New System.Windows.Forms.Label()
        Me.btnClearUserCodes = New System.Windows.Forms.Button()
        Me.lblLineReader3 = New System.Windows.Forms.Label()
        Me.lblLineReader2 = New System.Windows.Forms.Label()
        Me.lblLineReader1 = New System.Windows.Forms.Label()
        Me.lblLineRadioCode = New System.Windows.Forms.Label()
        Me.lblLineCodeOnlyArm = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.lblUserReader3Enable = New System.Windows.Forms.Label()
        Me.lblUserReader2Enable = New System.Windows.Forms.Label()
        Me.lblUserReader1Enable = New System.Windows.Forms.Label()
        Me.lblUserRadioCode = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblUserCode = New System.Windows.Forms.Label()
        Me.lblUserArea1 = New System.Windows.Forms.Label()
        Me.lblUserArea2 = New System.Windows.Forms.Label()
        Me.lblUserArmOnly = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.lblUserNumber = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.picRadioKey4Button = New System.Windows.Forms.PictureBox()
        Me.picKeypad = New System.Windows.Forms.PictureBox()
        Me.pnlHeader.SuspendLayout()
        Me.pnlContent.SuspendLayout()
        CType(Me.picRadioKey4Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKeypad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.lblLineUserAutoTimeEnable)
        Me.pnlHeader.Controls.Add(Me.lblUserAutoTimeEnable)
        Me.pnlHeader.Controls.Add(Me.Line1)
        Me.pnlHeader.Controls.Add(Me.lblUserCodeOnlyArm)
        Me.pnlHeader.Controls.Add(Me.btnClearUserCodes)
        Me.pnlHeader.Controls.Add(Me.lblLineReader3)
        Me.pnlHeader.Controls.Add(Me.lblLineReader2)
        Me.pnlHeader.Controls.Add(Me.lblLineReader1)
        Me.pnlHeader.Controls.Add(Me.lblLineRadioCode)
        Me.pnlHeader.Controls.Add(Me.lblLineCodeOnlyArm)
        Me.pnlHeader.Controls.Add(Me.Line3)
        Me.pnlHeader.Controls.Add(Me.lblUserReader3Enable)
        Me.pnlHeader.Controls.Add(Me.lblUserReader2Enable)
        Me.pnlHeader.Controls.Add(Me.lblUserReader1Enable)
        Me.pnlHeader.Controls.Add(Me.lblUserRadioCode)
        Me.pnlHeader.Controls.Add(Me.Label1)
        Me.pnlHeader.Controls.Add(Me.lblUserCode)
        Me.pnlHeader.Controls.Add(Me.lblUserArea1)
        Me.pnlHeader.Controls.Add(Me.lblUserArea2)
        Me.pnlHeader.Controls.Add(Me.lblUserArmOnly)
        Me.pnlHeader.Controls.Add(Me.lblUserName)
        Me.pnlHeader.Controls.Add(Me.lblUserNumber)
        Me.pnlHeader.Controls.Add(Me.Line2)
        resources.ApplyResources(Me.pnlHeader, "pnlHeader")
        '
        'lblDivider
        '
        resources.ApplyResources(Me.lblDivider, "lblDivider")
        '
        'pnlContent
        '
        Me.pnlContent.Controls.Add(Me.picRadioKey4Button)
        Me.pnlContent.Controls.Add(Me.picKeypad)
        resources.ApplyResources(Me.pnlContent, "pnlContent")
        '
        'lblLineUserAutoTimeEnable
        '
        Me.lblLineUserAutoTimeEnable.BackColor = System.Drawing.Color.Black
        Me.lblLineUserAutoTimeEnable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblLineUserAutoTimeEnable, "lblLineUserAutoTimeEnable")
        Me.lblLineUserAutoTimeEnable.Name = "lblLineUserAutoTimeEnable"
        '
        'lblUserAutoTimeEnable
        '
        Me.lblUserAutoTimeEnable.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserAutoTimeEnable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserAutoTimeEnable, "lblUserAutoTimeEnable")
        Me.lblUserAutoTimeEnable.Name = "lblUserAutoTimeEnable"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Black
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Line1, "Line1")
        Me.Line1.Name = "Line1"
        '
        'lblUserCodeOnlyArm
        '
        Me.lblUserCodeOnlyArm.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserCodeOnlyArm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserCodeOnlyArm, "lblUserCodeOnlyArm")
        Me.lblUserCodeOnlyArm.Name = "lblUserCodeOnlyArm"
        '
        'btnClearUserCodes
        '
        Me.btnClearUserCodes.BackColor = System.Drawing.SystemColors.Control
        Me.btnClearUserCodes.Image = Global.TalleLix.My.Resources.Resources.Default16
        resources.ApplyResources(Me.btnClearUserCodes, "btnClearUserCodes")
        Me.btnClearUserCodes.Name = "btnClearUserCodes"
        Me.btnClearUserCodes.UseVisualStyleBackColor = True
        '
        'lblLineReader3
        '
        Me.lblLineReader3.BackColor = System.Drawing.Color.Black
        Me.lblLineReader3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblLineReader3, "lblLineReader3")
        Me.lblLineReader3.Name = "lblLineReader3"
        '
        'lblLineReader2
        '
        Me.lblLineReader2.BackColor = System.Drawing.Color.Black
        Me.lblLineReader2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblLineReader2, "lblLineReader2")
        Me.lblLineReader2.Name = "lblLineReader2"
        '
        'lblLineReader1
        '
        Me.lblLineReader1.BackColor = System.Drawing.Color.Black
        Me.lblLineReader1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblLineReader1, "lblLineReader1")
        Me.lblLineReader1.Name = "lblLineReader1"
        '
        'lblLineRadioCode
        '
        Me.lblLineRadioCode.BackColor = System.Drawing.Color.Black
        Me.lblLineRadioCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblLineRadioCode, "lblLineRadioCode")
        Me.lblLineRadioCode.Name = "lblLineRadioCode"
        '
        'lblLineCodeOnlyArm
        '
        Me.lblLineCodeOnlyArm.BackColor = System.Drawing.Color.Black
        Me.lblLineCodeOnlyArm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblLineCodeOnlyArm, "lblLineCodeOnlyArm")
        Me.lblLineCodeOnlyArm.Name = "lblLineCodeOnlyArm"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.Black
        Me.Line3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Line3, "Line3")
        Me.Line3.Name = "Line3"
        '
        'lblUserReader3Enable
        '
        Me.lblUserReader3Enable.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserReader3Enable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserReader3Enable, "lblUserReader3Enable")
        Me.lblUserReader3Enable.Name = "lblUserReader3Enable"
        '
        'lblUserReader2Enable
        '
        Me.lblUserReader2Enable.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserReader2Enable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserReader2Enable, "lblUserReader2Enable")
        Me.lblUserReader2Enable.Name = "lblUserReader2Enable"
        '
        'lblUserReader1Enable
        '
        Me.lblUserReader1Enable.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserReader1Enable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserReader1Enable, "lblUserReader1Enable")
        Me.lblUserReader1Enable.Name = "lblUserReader1Enable"
        '
        'lblUserRadioCode
        '
        Me.lblUserRadioCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserRadioCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserRadioCode, "lblUserRadioCode")
        Me.lblUserRadioCode.Name = "lblUserRadioCode"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'lblUserCode
        '
        Me.lblUserCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserCode, "lblUserCode")
        Me.lblUserCode.Name = "lblUserCode"
        '
        'lblUserArea1
        '
        Me.lblUserArea1.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserArea1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserArea1, "lblUserArea1")
        Me.lblUserArea1.Name = "lblUserArea1"
        '
        'lblUserArea2
        '
        Me.lblUserArea2.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserArea2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserArea2, "lblUserArea2")
        Me.lblUserArea2.Name = "lblUserArea2"
        '
        'lblUserArmOnly
        '
        Me.lblUserArmOnly.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserArmOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserArmOnly, "lblUserArmOnly")
        Me.lblUserArmOnly.Name = "lblUserArmOnly"
        '
        'lblUserName
        '
        Me.lblUserName.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserName, "lblUserName")
        Me.lblUserName.Name = "lblUserName"
        '
        'lblUserNumber
        '
        Me.lblUserNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserNumber, "lblUserNumber")
        Me.lblUserNumber.Name = "lblUserNumber"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Black
        Me.Line2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Line2, "Line2")
        Me.Line2.Name = "Line2"
        '
        'picRadioKey4Button
        '
        Me.picRadioKey4Button.Image = Global.TalleLix.My.Resources.Resources.RadioKey4Button
        resources.ApplyResources(Me.picRadioKey4Button, "picRadioKey4Button")
        Me.picRadioKey4Button.Name = "picRadioKey4Button"
        Me.picRadioKey4Button.TabStop = False
        '
        'picKeypad
        '
        resources.ApplyResources(Me.picKeypad, "picKeypad")
        Me.picKeypad.Name = "picKeypad"
        Me.picKeypad.TabStop = False
        '
        'pageD8_D16Users
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "pageD8_D16Users"
        Me.VerticalScrollStep = 24
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlContent.ResumeLayout(False)
        Me.pnlContent.PerformLayout()
        CType(Me.picRadioKey4Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKeypad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblLineUserAutoTimeEnable As System.Windows.Forms.Label
    Friend WithEvents lblUserAutoTimeEnable As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents lblUserCodeOnlyArm As System.Windows.Forms.Label
    Friend WithEvents btnClearUserCodes As System.Windows.Forms.Button
    Friend WithEvents lblLineReader3 As System.Windows.Forms.Label
    Friend WithEvents lblLineReader2 As System.Windows.Forms.Label
    Friend WithEvents lblLineReader1 As System.Windows.Forms.Label
    Friend WithEvents lblLineRadioCode As System.Windows.Forms.Label
    Friend WithEvents lblLineCodeOnlyArm As System.Windows.Forms.Label
    Friend WithEvents Line3 As System.Windows.Forms.Label
    Friend WithEvents lblUserReader3Enable As System.Windows.Forms.Label
    Friend WithEvents lblUserReader2Enable As System.Windows.Forms.Label
    Friend WithEvents lblUserReader1Enable As System.Windows.Forms.Label
    Friend WithEvents lblUserRadioCode As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode As System.Windows.Forms.Label
    Friend WithEvents lblUserArea1 As System.Windows.Forms.Label
    Friend WithEvents lblUserArea2 As System.Windows.Forms.Label
    Friend WithEvents lblUserArmOnly As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents lblUserNumber As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents picRadioKey4Button As System.Windows.Forms.PictureBox
    Friend WithEvents picKeypad As System.Windows.Forms.PictureBox

End Class
