<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageR8_R16Events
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

    Friend WithEvents pnlEvents As System.Windows.Forms.Panel
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents lblEvent20Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent20 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents lblEvent19 As System.Windows.Forms.Label
    Friend WithEvents lblEvent18 As System.Windows.Forms.Label
    Friend WithEvents lblEvent18Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent17 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents lblEvent17Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent19Time As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblEvent16Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent16 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblEvent15 As System.Windows.Forms.Label
    Friend WithEvents lblEvent14 As System.Windows.Forms.Label
    Friend WithEvents lblEvent14Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent13 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblEvent13Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent15Time As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblEvent12Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent12 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents lblEvent11 As System.Windows.Forms.Label
    Friend WithEvents lblEvent10 As System.Windows.Forms.Label
    Friend WithEvents lblEvent10Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent9 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lblEvent9Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent11Time As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblEvent8Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent8 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblEvent7 As System.Windows.Forms.Label
    Friend WithEvents lblEvent6 As System.Windows.Forms.Label
    Friend WithEvents lblEvent6Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent5 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblEvent5Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent7Time As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblEvent4Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblEvent3 As System.Windows.Forms.Label
    Friend WithEvents lblEvent2 As System.Windows.Forms.Label
    Friend WithEvents lblEvent2Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent1 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lblEvent1Time As System.Windows.Forms.Label
    Friend WithEvents lblEvent3Time As System.Windows.Forms.Label
    Friend WithEvents pnlEventsHeader As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblDivider As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageR8_R16Events))
        Me.pnlEvents = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.lblEvent20Time = New System.Windows.Forms.Label()
        Me.lblEvent20 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.lblEvent19 = New System.Windows.Forms.Label()
        Me.lblEvent18 = New System.Windows.Forms.Label()
        Me.lblEvent18Time = New System.Windows.Forms.Label()
        Me.lblEvent17 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.lblEvent17Time = New System.Windows.Forms.Label()
        Me.lblEvent19Time = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblEvent16Time = New System.Windows.Forms.Label()
        Me.lblEvent16 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblEvent15 = New System.Windows.Forms.Label()
        Me.lblEvent14 = New System.Windows.Forms.Label()
        Me.lblEvent14Time = New System.Windows.Forms.Label()
        Me.lblEvent13 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblEvent13Time = New System.Windows.Forms.Label()
        Me.lblEvent15Time = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblEvent12Time = New System.Windows.Forms.Label()
        Me.lblEvent12 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblEvent11 = New System.Windows.Forms.Label()
        Me.lblEvent10 = New System.Windows.Forms.Label()
        Me.lblEvent10Time = New System.Windows.Forms.Label()
        Me.lblEvent9 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblEvent9Time = New System.Windows.Forms.Label()
        Me.lblEvent11Time = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblEvent8Time = New System.Windows.Forms.Label()
        Me.lblEvent8 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblEvent7 = New System.Windows.Forms.Label()
        Me.lblEvent6 = New System.Windows.Forms.Label()
        Me.lblEvent6Time = New System.Windows.Forms.Label()
        Me.lblEvent5 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblEvent5Time = New System.Windows.Forms.Label()
        Me.lblEvent7Time = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblEvent4Time = New System.Windows.Forms.Label()
        Me.lblEvent4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblEvent3 = New System.Windows.Forms.Label()
        Me.lblEvent2 = New System.Windows.Forms.Label()
        Me.lblEvent2Time = New System.Windows.Forms.Label()
        Me.lblEvent1 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lblEvent1Time = New System.Windows.Forms.Label()
        Me.lblEvent3Time = New System.Windows.Forms.Label()
        Me.pnlEventsHeader = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblDivider = New System.Windows.Forms.Label()
        Me.pnlEvents.SuspendLayout()
        Me.pnlEventsHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlEvents
        '
        resources.ApplyResources(Me.pnlEvents, "pnlEvents")
        Me.pnlEvents.Controls.Add(Me.Label1)
        Me.pnlEvents.Controls.Add(Me.Label86)
        Me.pnlEvents.Controls.Add(Me.Label87)
        Me.pnlEvents.Controls.Add(Me.lblEvent20Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent20)
        Me.pnlEvents.Controls.Add(Me.Label90)
        Me.pnlEvents.Controls.Add(Me.lblEvent19)
        Me.pnlEvents.Controls.Add(Me.lblEvent18)
        Me.pnlEvents.Controls.Add(Me.lblEvent18Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent17)
        Me.pnlEvents.Controls.Add(Me.Label95)
        Me.pnlEvents.Controls.Add(Me.lblEvent17Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent19Time)
        Me.pnlEvents.Controls.Add(Me.Label26)
        Me.pnlEvents.Controls.Add(Me.Label27)
        Me.pnlEvents.Controls.Add(Me.lblEvent16Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent16)
        Me.pnlEvents.Controls.Add(Me.Label30)
        Me.pnlEvents.Controls.Add(Me.lblEvent15)
        Me.pnlEvents.Controls.Add(Me.lblEvent14)
        Me.pnlEvents.Controls.Add(Me.lblEvent14Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent13)
        Me.pnlEvents.Controls.Add(Me.Label35)
        Me.pnlEvents.Controls.Add(Me.lblEvent13Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent15Time)
        Me.pnlEvents.Controls.Add(Me.Label38)
        Me.pnlEvents.Controls.Add(Me.Label39)
        Me.pnlEvents.Controls.Add(Me.lblEvent12Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent12)
        Me.pnlEvents.Controls.Add(Me.Label42)
        Me.pnlEvents.Controls.Add(Me.lblEvent11)
        Me.pnlEvents.Controls.Add(Me.lblEvent10)
        Me.pnlEvents.Controls.Add(Me.lblEvent10Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent9)
        Me.pnlEvents.Controls.Add(Me.Label47)
        Me.pnlEvents.Controls.Add(Me.lblEvent9Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent11Time)
        Me.pnlEvents.Controls.Add(Me.Label14)
        Me.pnlEvents.Controls.Add(Me.Label15)
        Me.pnlEvents.Controls.Add(Me.lblEvent8Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent8)
        Me.pnlEvents.Controls.Add(Me.Label18)
        Me.pnlEvents.Controls.Add(Me.lblEvent7)
        Me.pnlEvents.Controls.Add(Me.lblEvent6)
        Me.pnlEvents.Controls.Add(Me.lblEvent6Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent5)
        Me.pnlEvents.Controls.Add(Me.Label23)
        Me.pnlEvents.Controls.Add(Me.lblEvent5Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent7Time)
        Me.pnlEvents.Controls.Add(Me.Label13)
        Me.pnlEvents.Controls.Add(Me.Label7)
        Me.pnlEvents.Controls.Add(Me.lblEvent4Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent4)
        Me.pnlEvents.Controls.Add(Me.Label10)
        Me.pnlEvents.Controls.Add(Me.lblEvent3)
        Me.pnlEvents.Controls.Add(Me.lblEvent2)
        Me.pnlEvents.Controls.Add(Me.lblEvent2Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent1)
        Me.pnlEvents.Controls.Add(Me.lbl1)
        Me.pnlEvents.Controls.Add(Me.lblEvent1Time)
        Me.pnlEvents.Controls.Add(Me.lblEvent3Time)
        Me.pnlEvents.Name = "pnlEvents"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.Name = "Label86"
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.Name = "Label87"
        '
        'lblEvent20Time
        '
        Me.lblEvent20Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent20Time, "lblEvent20Time")
        Me.lblEvent20Time.Name = "lblEvent20Time"
        '
        'lblEvent20
        '
        Me.lblEvent20.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent20, "lblEvent20")
        Me.lblEvent20.Name = "lblEvent20"
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        '
        'lblEvent19
        '
        Me.lblEvent19.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent19, "lblEvent19")
        Me.lblEvent19.Name = "lblEvent19"
        '
        'lblEvent18
        '
        Me.lblEvent18.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent18, "lblEvent18")
        Me.lblEvent18.Name = "lblEvent18"
        '
        'lblEvent18Time
        '
        Me.lblEvent18Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent18Time, "lblEvent18Time")
        Me.lblEvent18Time.Name = "lblEvent18Time"
        '
        'lblEvent17
        '
        Me.lblEvent17.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent17, "lblEvent17")
        Me.lblEvent17.Name = "lblEvent17"
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Name = "Label95"
        '
        'lblEvent17Time
        '
        Me.lblEvent17Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent17Time, "lblEvent17Time")
        Me.lblEvent17Time.Name = "lblEvent17Time"
        '
        'lblEvent19Time
        '
        Me.lblEvent19Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent19Time, "lblEvent19Time")
        Me.lblEvent19Time.Name = "lblEvent19Time"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'lblEvent16Time
        '
        Me.lblEvent16Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent16Time, "lblEvent16Time")
        Me.lblEvent16Time.Name = "lblEvent16Time"
        '
        'lblEvent16
        '
        Me.lblEvent16.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent16, "lblEvent16")
        Me.lblEvent16.Name = "lblEvent16"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'lblEvent15
        '
        Me.lblEvent15.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent15, "lblEvent15")
        Me.lblEvent15.Name = "lblEvent15"
        '
        'lblEvent14
        '
        Me.lblEvent14.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent14, "lblEvent14")
        Me.lblEvent14.Name = "lblEvent14"
        '
        'lblEvent14Time
        '
        Me.lblEvent14Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent14Time, "lblEvent14Time")
        Me.lblEvent14Time.Name = "lblEvent14Time"
        '
        'lblEvent13
        '
        Me.lblEvent13.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent13, "lblEvent13")
        Me.lblEvent13.Name = "lblEvent13"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'lblEvent13Time
        '
        Me.lblEvent13Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent13Time, "lblEvent13Time")
        Me.lblEvent13Time.Name = "lblEvent13Time"
        '
        'lblEvent15Time
        '
        Me.lblEvent15Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent15Time, "lblEvent15Time")
        Me.lblEvent15Time.Name = "lblEvent15Time"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'lblEvent12Time
        '
        Me.lblEvent12Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent12Time, "lblEvent12Time")
        Me.lblEvent12Time.Name = "lblEvent12Time"
        '
        'lblEvent12
        '
        Me.lblEvent12.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent12, "lblEvent12")
        Me.lblEvent12.Name = "lblEvent12"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'lblEvent11
        '
        Me.lblEvent11.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent11, "lblEvent11")
        Me.lblEvent11.Name = "lblEvent11"
        '
        'lblEvent10
        '
        Me.lblEvent10.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent10, "lblEvent10")
        Me.lblEvent10.Name = "lblEvent10"
        '
        'lblEvent10Time
        '
        Me.lblEvent10Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent10Time, "lblEvent10Time")
        Me.lblEvent10Time.Name = "lblEvent10Time"
        '
        'lblEvent9
        '
        Me.lblEvent9.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent9, "lblEvent9")
        Me.lblEvent9.Name = "lblEvent9"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'lblEvent9Time
        '
        Me.lblEvent9Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent9Time, "lblEvent9Time")
        Me.lblEvent9Time.Name = "lblEvent9Time"
        '
        'lblEvent11Time
        '
        Me.lblEvent11Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent11Time, "lblEvent11Time")
        Me.lblEvent11Time.Name = "lblEvent11Time"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'lblEvent8Time
        '
        Me.lblEvent8Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent8Time, "lblEvent8Time")
        Me.lblEvent8Time.Name = "lblEvent8Time"
        '
        'lblEvent8
        '
        Me.lblEvent8.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent8, "lblEvent8")
        Me.lblEvent8.Name = "lblEvent8"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'lblEvent7
        '
        Me.lblEvent7.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent7, "lblEvent7")
        Me.lblEvent7.Name = "lblEvent7"
        '
        'lblEvent6
        '
        Me.lblEvent6.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent6, "lblEvent6")
        Me.lblEvent6.Name = "lblEvent6"
        '
        'lblEvent6Time
        '
        Me.lblEvent6Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent6Time, "lblEvent6Time")
        Me.lblEvent6Time.Name = "lblEvent6Time"
        '
        'lblEvent5
        '
        Me.lblEvent5.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent5, "lblEvent5")
        Me.lblEvent5.Name = "lblEvent5"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'lblEvent5Time
        '
        Me.lblEvent5Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent5Time, "lblEvent5Time")
        Me.lblEvent5Time.Name = "lblEvent5Time"
        '
        'lblEvent7Time
        '
        Me.lblEvent7Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent7Time, "lblEvent7Time")
        Me.lblEvent7Time.Name = "lblEvent7Time"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'lblEvent4Time
        '
        Me.lblEvent4Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent4Time, "lblEvent4Time")
        Me.lblEvent4Time.Name = "lblEvent4Time"
        '
        'lblEvent4
        '
        Me.lblEvent4.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent4, "lblEvent4")
        Me.lblEvent4.Name = "lblEvent4"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'lblEvent3
        '
        Me.lblEvent3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent3, "lblEvent3")
        Me.lblEvent3.Name = "lblEvent3"
        '
        'lblEvent2
        '
        Me.lblEvent2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent2, "lblEvent2")
        Me.lblEvent2.Name = "lblEvent2"
        '
        'lblEvent2Time
        '
        Me.lblEvent2Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent2Time, "lblEvent2Time")
        Me.lblEvent2Time.Name = "lblEvent2Time"
        '
        'lblEvent1
        '
        Me.lblEvent1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent1, "lblEvent1")
        Me.lblEvent1.Name = "lblEvent1"
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lbl1, "lbl1")
        Me.lbl1.Name = "lbl1"
        '
        'lblEvent1Time
        '
        Me.lblEvent1Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent1Time, "lblEvent1Time")
        Me.lblEvent1Time.Name = "lblEvent1Time"
        '
        'lblEvent3Time
        '
        Me.lblEvent3Time.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.lblEvent3Time, "lblEvent3Time")
        Me.lblEvent3Time.Name = "lblEvent3Time"
        '
        'pnlEventsHeader
        '
        Me.pnlEventsHeader.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pnlEventsHeader.Controls.Add(Me.lblDivider)
        Me.pnlEventsHeader.Controls.Add(Me.Label6)
        Me.pnlEventsHeader.Controls.Add(Me.Label5)
        resources.ApplyResources(Me.pnlEventsHeader, "pnlEventsHeader")
        Me.pnlEventsHeader.Name = "pnlEventsHeader"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'lblDivider
        '
        Me.lblDivider.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblDivider, "lblDivider")
        Me.lblDivider.Name = "lblDivider"
        '
        'pageR8_R16Events
        '
        Me.Controls.Add(Me.pnlEvents)
        Me.Controls.Add(Me.pnlEventsHeader)
        Me.Name = "pageR8_R16Events"
        resources.ApplyResources(Me, "$this")
        Me.pnlEvents.ResumeLayout(False)
        Me.pnlEventsHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
