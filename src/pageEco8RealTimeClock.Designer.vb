<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageEco8RealTimeClock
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageEco8RealTimeClock))
        Me.txtRTCMinute = New System.Windows.Forms.TextBox()
        Me.lblRTCMinute = New System.Windows.Forms.Label()
        Me.txtRTCHour = New System.Windows.Forms.TextBox()
        Me.lblRTCHour = New System.Windows.Forms.Label()
        Me.lblRTCDay = New System.Windows.Forms.Label()
        Me.lblRTCYear = New System.Windows.Forms.Label()
        Me.lblRTCMonth = New System.Windows.Forms.Label()
        Me.cboRTCMonth = New System.Windows.Forms.ComboBox()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.btnUpdatePanelTime = New System.Windows.Forms.Button()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnSetToCurrentTime = New System.Windows.Forms.Button()
        Me.cboRTCYear = New System.Windows.Forms.ComboBox()
        Me.cboRTCDay = New System.Windows.Forms.ComboBox()
        Me.lblMessage2 = New System.Windows.Forms.Label()
        Me.lblSelectedDateTime = New System.Windows.Forms.Label()
        Me.picClock = New System.Windows.Forms.PictureBox()
        CType(Me.picClock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtRTCMinute
        '
        Me.txtRTCMinute.Location = New System.Drawing.Point(176, 120)
        Me.txtRTCMinute.MaxLength = 2
        Me.txtRTCMinute.Name = "txtRTCMinute"
        Me.txtRTCMinute.Size = New System.Drawing.Size(32, 20)
        Me.txtRTCMinute.TabIndex = 4
        '
        'lblRTCMinute
        '
        Me.lblRTCMinute.BackColor = System.Drawing.SystemColors.Control
        Me.lblRTCMinute.Location = New System.Drawing.Point(24, 120)
        Me.lblRTCMinute.Name = "lblRTCMinute"
        Me.lblRTCMinute.Size = New System.Drawing.Size(144, 20)
        Me.lblRTCMinute.TabIndex = 3
        Me.lblRTCMinute.Text = "P130E: RTC Minute"
        Me.lblRTCMinute.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRTCHour
        '
        Me.txtRTCHour.Location = New System.Drawing.Point(176, 152)
        Me.txtRTCHour.MaxLength = 2
        Me.txtRTCHour.Name = "txtRTCHour"
        Me.txtRTCHour.Size = New System.Drawing.Size(32, 20)
        Me.txtRTCHour.TabIndex = 6
        '
        'lblRTCHour
        '
        Me.lblRTCHour.BackColor = System.Drawing.SystemColors.Control
        Me.lblRTCHour.Location = New System.Drawing.Point(24, 152)
        Me.lblRTCHour.Name = "lblRTCHour"
        Me.lblRTCHour.Size = New System.Drawing.Size(144, 20)
        Me.lblRTCHour.TabIndex = 5
        Me.lblRTCHour.Text = "P131E: RTC Hour"
        Me.lblRTCHour.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRTCDay
        '
        Me.lblRTCDay.BackColor = System.Drawing.SystemColors.Control
        Me.lblRTCDay.Location = New System.Drawing.Point(24, 184)
        Me.lblRTCDay.Name = "lblRTCDay"
        Me.lblRTCDay.Size = New System.Drawing.Size(144, 20)
        Me.lblRTCDay.TabIndex = 7
        Me.lblRTCDay.Text = "P132E: RTC Day"
        Me.lblRTCDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRTCYear
        '
        Me.lblRTCYear.BackColor = System.Drawing.SystemColors.Control
        Me.lblRTCYear.Location = New System.Drawing.Point(24, 248)
        Me.lblRTCYear.Name = "lblRTCYear"
        Me.lblRTCYear.Size = New System.Drawing.Size(144, 20)
        Me.lblRTCYear.TabIndex = 11
        Me.lblRTCYear.Text = "P134E: RTC Year"
        Me.lblRTCYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRTCMonth
        '
        Me.lblRTCMonth.BackColor = System.Drawing.SystemColors.Control
        Me.lblRTCMonth.Location = New System.Drawing.Point(24, 216)
        Me.lblRTCMonth.Name = "lblRTCMonth"
        Me.lblRTCMonth.Size = New System.Drawing.Size(144, 20)
        Me.lblRTCMonth.TabIndex = 9
        Me.lblRTCMonth.Text = "P133E: RTC Month"
        Me.lblRTCMonth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRTCMonth
        '
        Me.cboRTCMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRTCMonth.Location = New System.Drawing.Point(176, 216)
        Me.cboRTCMonth.MaxDropDownItems = 12
        Me.cboRTCMonth.Name = "cboRTCMonth"
        Me.cboRTCMonth.Size = New System.Drawing.Size(96, 21)
        Me.cboRTCMonth.TabIndex = 10
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.FirstDayOfWeek = System.Windows.Forms.Day.Sunday
        Me.MonthCalendar1.Location = New System.Drawing.Point(400, 120)
        Me.MonthCalendar1.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 13
        '
        'btnUpdatePanelTime
        '
        Me.btnUpdatePanelTime.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdatePanelTime.Image = CType(resources.GetObject("btnUpdatePanelTime.Image"), System.Drawing.Image)
        Me.btnUpdatePanelTime.Location = New System.Drawing.Point(24, 24)
        Me.btnUpdatePanelTime.Name = "btnUpdatePanelTime"
        Me.btnUpdatePanelTime.Size = New System.Drawing.Size(120, 40)
        Me.btnUpdatePanelTime.TabIndex = 0
        Me.btnUpdatePanelTime.Text = "Send Time to Product"
        Me.btnUpdatePanelTime.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnUpdatePanelTime.UseVisualStyleBackColor = True
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(21, 400)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(264, 24)
        Me.lblDescription.TabIndex = 1
        Me.lblDescription.Text = "The Real Time Clock is used to timestamp events."
        '
        'btnSetToCurrentTime
        '
        Me.btnSetToCurrentTime.BackColor = System.Drawing.SystemColors.Control
        Me.btnSetToCurrentTime.Image = My.Resources.Resources.Clock16
        Me.btnSetToCurrentTime.Location = New System.Drawing.Point(176, 24)
        Me.btnSetToCurrentTime.Name = "btnSetToCurrentTime"
        Me.btnSetToCurrentTime.Size = New System.Drawing.Size(120, 40)
        Me.btnSetToCurrentTime.TabIndex = 15
        Me.btnSetToCurrentTime.Text = "Set To Current Time"
        Me.btnSetToCurrentTime.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSetToCurrentTime.UseVisualStyleBackColor = True
        '
        'cboRTCYear
        '
        Me.cboRTCYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRTCYear.Location = New System.Drawing.Point(176, 248)
        Me.cboRTCYear.MaxDropDownItems = 20
        Me.cboRTCYear.Name = "cboRTCYear"
        Me.cboRTCYear.Size = New System.Drawing.Size(96, 21)
        Me.cboRTCYear.TabIndex = 12
        '
        'cboRTCDay
        '
        Me.cboRTCDay.Location = New System.Drawing.Point(176, 184)
        Me.cboRTCDay.MaxDropDownItems = 20
        Me.cboRTCDay.Name = "cboRTCDay"
        Me.cboRTCDay.Size = New System.Drawing.Size(56, 21)
        Me.cboRTCDay.TabIndex = 8
        '
        'lblMessage2
        '
        Me.lblMessage2.AutoSize = True
        Me.lblMessage2.Location = New System.Drawing.Point(21, 424)
        Me.lblMessage2.Name = "lblMessage2"
        Me.lblMessage2.Size = New System.Drawing.Size(411, 13)
        Me.lblMessage2.TabIndex = 2
        Me.lblMessage2.Text = "Real Time Clock will only be sent when the ""Send Time to Product"" button is pressed."
        '
        'lblSelectedDateTime
        '
        Me.lblSelectedDateTime.BackColor = System.Drawing.SystemColors.Window
        Me.lblSelectedDateTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedDateTime.Location = New System.Drawing.Point(24, 328)
        Me.lblSelectedDateTime.Name = "lblSelectedDateTime"
        Me.lblSelectedDateTime.Size = New System.Drawing.Size(376, 20)
        Me.lblSelectedDateTime.TabIndex = 14
        Me.lblSelectedDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picClock
        '
        Me.picClock.Image = My.Resources.Resources.Clock128
        Me.picClock.Location = New System.Drawing.Point(640, 20)
        Me.picClock.Name = "picClock"
        Me.picClock.Size = New System.Drawing.Size(128, 128)
        Me.picClock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClock.TabIndex = 16
        Me.picClock.TabStop = False
        '
        'pageEco8RealTimeClock
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.picClock)
        Me.Controls.Add(Me.lblSelectedDateTime)
        Me.Controls.Add(Me.lblMessage2)
        Me.Controls.Add(Me.cboRTCDay)
        Me.Controls.Add(Me.cboRTCYear)
        Me.Controls.Add(Me.btnSetToCurrentTime)
        Me.Controls.Add(Me.lblDescription)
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
        Me.Name = "pageEco8RealTimeClock"
        Me.Size = New System.Drawing.Size(800, 600)
        CType(Me.picClock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtRTCMinute As System.Windows.Forms.TextBox
    Friend WithEvents txtRTCHour As System.Windows.Forms.TextBox
    Friend WithEvents cboRTCMonth As System.Windows.Forms.ComboBox
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents btnUpdatePanelTime As System.Windows.Forms.Button
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnSetToCurrentTime As System.Windows.Forms.Button
    Friend WithEvents cboRTCYear As System.Windows.Forms.ComboBox
    Friend WithEvents cboRTCDay As System.Windows.Forms.ComboBox
    Friend WithEvents lblMessage2 As Label
    Friend WithEvents lblSelectedDateTime As Label
    Friend WithEvents lblRTCMinute As Label
    Friend WithEvents lblRTCHour As Label
    Friend WithEvents lblRTCDay As Label
    Friend WithEvents lblRTCYear As Label
    Friend WithEvents picClock As PictureBox
    Friend WithEvents lblRTCMonth As Label
End Class
