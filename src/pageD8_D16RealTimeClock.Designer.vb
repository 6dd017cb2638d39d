Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16RealTimeClock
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
    Private components As IContainer

    Friend WithEvents txtRTCMinute As System.Windows.Forms.TextBox
    Friend WithEvents txtRTCHour As System.Windows.Forms.TextBox
    Friend WithEvents cboRTCMonth As System.Windows.Forms.ComboBox
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents btnUpdatePanelTime As System.Windows.Forms.Button
    Friend WithEvents lblUse As System.Windows.Forms.Label
    Friend WithEvents btnSetToCurrentTime As System.Windows.Forms.Button
    Friend WithEvents cboRTCYear As System.Windows.Forms.ComboBox
    Friend WithEvents cboRTCDay As System.Windows.Forms.ComboBox
    Friend WithEvents lblMessage2 As System.Windows.Forms.Label
    Friend WithEvents lblSelectedDateTime As System.Windows.Forms.Label
    Friend WithEvents lblRTCMinute As System.Windows.Forms.Label
    Friend WithEvents lblRTCHour As System.Windows.Forms.Label
    Friend WithEvents lblRTCDay As System.Windows.Forms.Label
    Friend WithEvents lblRTCYear As System.Windows.Forms.Label
    Friend WithEvents picClock As System.Windows.Forms.PictureBox
    Friend WithEvents lblRTCMonth As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16RealTimeClock))
    Me.txtRTCMinute = New System.Windows.Forms.TextBox()
    Me.lblRTCMinute = New System.Windows.Forms.Label()
    Me.txtRTCHour = New System.Windows.Forms.TextBox()
    Me.lblRTCHour = New System.Windows.Forms.Label()
    Me.lblRTCDay = New System.Windows.Forms.Label()
    Me.lblRTCYear = New System.Windows.Forms.Label()
    Me.lblRTCMonth = New System.Windows.Forms.Label()
    Me.cboRTCMonth = New System.Windows.Forms.ComboBox()
    Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
    Me.lblUse = New System.Windows.Forms.Label()
    Me.cboRTCYear = New System.Windows.Forms.ComboBox()
    Me.cboRTCDay = New System.Windows.Forms.ComboBox()
    Me.lblMessage2 = New System.Windows.Forms.Label()
    Me.lblSelectedDateTime = New System.Windows.Forms.Label()
    Me.picClock = New System.Windows.Forms.PictureBox()
    Me.btnSetToCurrentTime = New System.Windows.Forms.Button()
    Me.btnUpdatePanelTime = New System.Windows.Forms.Button()
    CType(Me.picClock, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'txtRTCMinute
    '
    resources.ApplyResources(Me.txtRTCMinute, "txtRTCMinute")
    Me.txtRTCMinute.Name = "txtRTCMinute"
    '
    'lblRTCMinute
    '
    Me.lblRTCMinute.BackColor = System.Drawing.SystemColors.Control
    resources.ApplyResources(Me.lblRTCMinute, "lblRTCMinute")
    Me.lblRTCMinute.Name = "lblRTCMinute"
    '
    'txtRTCHour
    '
    resources.ApplyResources(Me.txtRTCHour, "txtRTCHour")
    Me.txtRTCHour.Name = "txtRTCHour"
    '
    'lblRTCHour
    '
    Me.lblRTCHour.BackColor = System.Drawing.SystemColors.Control
    resources.ApplyResources(Me.lblRTCHour, "lblRTCHour")
    Me.lblRTCHour.Name = "lblRTCHour"
    '
    'lblRTCDay
    '
    Me.lblRTCDay.BackColor = System.Drawing.SystemColors.Control
    resources.ApplyResources(Me.lblRTCDay, "lblRTCDay")
    Me.lblRTCDay.Name = "lblRTCDay"
    '
    'lblRTCYear
    '
    Me.lblRTCYear.BackColor = System.Drawing.SystemColors.Control
    resources.ApplyResources(Me.lblRTCYear, "lblRTCYear")
    Me.lblRTCYear.Name = "lblRTCYear"
    '
    'lblRTCMonth
    '
    Me.lblRTCMonth.BackColor = System.Drawing.SystemColors.Control
    resources.ApplyResources(Me.lblRTCMonth, "lblRTCMonth")
    Me.lblRTCMonth.Name = "lblRTCMonth"
    '
    'cboRTCMonth
    '
    Me.cboRTCMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.cboRTCMonth, "cboRTCMonth")
    Me.cboRTCMonth.Name = "cboRTCMonth"
    '
    'MonthCalendar1
    '
    resources.ApplyResources(Me.MonthCalendar1, "MonthCalendar1")
    Me.MonthCalendar1.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
    Me.MonthCalendar1.MaxSelectionCount = 1
    Me.MonthCalendar1.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
    Me.MonthCalendar1.Name = "MonthCalendar1"
    '
    'lblUse
    '
    resources.ApplyResources(Me.lblUse, "lblUse")
    Me.lblUse.Name = "lblUse"
    '
    'cboRTCYear
    '
    Me.cboRTCYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.cboRTCYear, "cboRTCYear")
    Me.cboRTCYear.Name = "cboRTCYear"
    '
    'cboRTCDay
    '
    resources.ApplyResources(Me.cboRTCDay, "cboRTCDay")
    Me.cboRTCDay.Name = "cboRTCDay"
    '
    'lblMessage2
    '
    resources.ApplyResources(Me.lblMessage2, "lblMessage2")
    Me.lblMessage2.Name = "lblMessage2"
    '
    'lblSelectedDateTime
    '
    Me.lblSelectedDateTime.BackColor = System.Drawing.SystemColors.Window
    resources.ApplyResources(Me.lblSelectedDateTime, "lblSelectedDateTime")
    Me.lblSelectedDateTime.Name = "lblSelectedDateTime"
    '
    'picClock
    '
    Me.picClock.Image = Global.TalleLix.My.Resources.Resources.Clock128
    resources.ApplyResources(Me.picClock, "picClock")
    Me.picClock.Name = "picClock"
    Me.picClock.TabStop = False
    '
    'btnSetToCurrentTime
    '
    Me.btnSetToCurrentTime.BackColor = System.Drawing.SystemColors.Control
    Me.btnSetToCurrentTime.Image = Global.TalleLix.My.Resources.Resources.Clock16
    resources.ApplyResources(Me.btnSetToCurrentTime, "btnSetToCurrentTime")
    Me.btnSetToCurrentTime.Name = "btnSetToCurrentTime"
    Me.btnSetToCurrentTime.UseVisualStyleBackColor = True
    '
    'btnUpdatePanelTime
    '
    Me.btnUpdatePanelTime.BackColor = System.Drawing.SystemColors.Control
    Me.btnUpdatePanelTime.Image = Global.TalleLix.My.Resources.Resources.Up24
    resources.ApplyResources(Me.btnUpdatePanelTime, "btnUpdatePanelTime")
    Me.btnUpdatePanelTime.Name = "btnUpdatePanelTime"
    Me.btnUpdatePanelTime.UseVisualStyleBackColor = True
    '
    'pageD8_D16RealTimeClock
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.picClock)
    Me.Controls.Add(Me.lblSelectedDateTime)
    Me.Controls.Add(Me.lblMessage2)
    Me.Controls.Add(Me.cboRTCDay)
    Me.Controls.Add(Me.cboRTCYear)
    Me.Controls.Add(Me.btnSetToCurrentTime)
    Me.Controls.Add(Me.lblUse)
    Me.Controls.Add(Me.btnUpdatePanelTime)
    Me.Controls.Add(Me.MonthCalendar1)
    Me.Controls.Add(Me.cboRTCMonth)
    Me.Controls.Add(Me.lblRTCMonth)
    Me.Controls.Add(Me.lblRTCYear)
    Me.Controls.Add(Me.lblRTCDay)
    Me.Controls.Add(Me.txtRTCHour)
    Me.Controls.Add(Me.lblRTCHour)
    Me.Controls.Add(Me.txtRTCMinute)
    Me.Controls.Add(Me.lblRTCMinute)
    Me.Name = "pageD8_D16RealTimeClock"
    CType(Me.picClock, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
