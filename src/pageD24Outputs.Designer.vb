<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD24Outputs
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
        Me.lblSirenA2 = New System.Windows.Forms.Label()
        Me.lblSirenB2 = New System.Windows.Forms.Label()
        Me.lblReset2 = New System.Windows.Forms.Label()
        Me.lblLatch2 = New System.Windows.Forms.Label()
        Me.lblAux1_2 = New System.Windows.Forms.Label()
        Me.lblAux2_2 = New System.Windows.Forms.Label()
        Me.lblSonalert2 = New System.Windows.Forms.Label()
        Me.lblFire2 = New System.Windows.Forms.Label()
        Me.lblSirenABurst2 = New System.Windows.Forms.Label()
        Me.lblResetBurst2 = New System.Windows.Forms.Label()
        Me.lblSonalertPreAlarm2 = New System.Windows.Forms.Label()
        Me.lblDialler2 = New System.Windows.Forms.Label()
        Me.lblTimer2 = New System.Windows.Forms.Label()
        Me.lblAlarmState2 = New System.Windows.Forms.Label()
        Me.lblSirenTone1_2 = New System.Windows.Forms.Label()
        Me.lblSirenTone2_2 = New System.Windows.Forms.Label()
        Me.lblOutput15B = New System.Windows.Forms.Label()
        Me.lblOutput14B = New System.Windows.Forms.Label()
        Me.lblOutput13B = New System.Windows.Forms.Label()
        Me.lblOutput12B = New System.Windows.Forms.Label()
        Me.lblOutput11B = New System.Windows.Forms.Label()
        Me.lblOutput10B = New System.Windows.Forms.Label()
        Me.lblOutput9B = New System.Windows.Forms.Label()
        Me.lblOutput8B = New System.Windows.Forms.Label()
        Me.lblOutput7B = New System.Windows.Forms.Label()
        Me.lblOutput6B = New System.Windows.Forms.Label()
        Me.lblOutput5B = New System.Windows.Forms.Label()
        Me.lblOutput4B = New System.Windows.Forms.Label()
        Me.lblOutput3B = New System.Windows.Forms.Label()
        Me.lblOutput2B = New System.Windows.Forms.Label()
        Me.lblOutput1B = New System.Windows.Forms.Label()
        Me.lblOutput15A = New System.Windows.Forms.Label()
        Me.lblOutput14A = New System.Windows.Forms.Label()
        Me.lblOutput13A = New System.Windows.Forms.Label()
        Me.lblOutput12A = New System.Windows.Forms.Label()
        Me.lblOutput11A = New System.Windows.Forms.Label()
        Me.lblOutput10A = New System.Windows.Forms.Label()
        Me.lblOutput9A = New System.Windows.Forms.Label()
        Me.lblOutput8A = New System.Windows.Forms.Label()
        Me.lblOutput7A = New System.Windows.Forms.Label()
        Me.lblOutput6A = New System.Windows.Forms.Label()
        Me.lblOutput5A = New System.Windows.Forms.Label()
        Me.lblOutput4A = New System.Windows.Forms.Label()
        Me.lblOutput3A = New System.Windows.Forms.Label()
        Me.lblOutput2A = New System.Windows.Forms.Label()
        Me.lblOutput1A = New System.Windows.Forms.Label()
        Me.lblSirenA1 = New System.Windows.Forms.Label()
        Me.lblSirenB1 = New System.Windows.Forms.Label()
        Me.lblReset1 = New System.Windows.Forms.Label()
        Me.lblLatch1 = New System.Windows.Forms.Label()
        Me.lblAux1_1 = New System.Windows.Forms.Label()
        Me.lblAux2_1 = New System.Windows.Forms.Label()
        Me.lblSonalert1 = New System.Windows.Forms.Label()
        Me.lblFire1 = New System.Windows.Forms.Label()
        Me.lblSirenABurst1 = New System.Windows.Forms.Label()
        Me.lblResetBurst1 = New System.Windows.Forms.Label()
        Me.lblSonalertPreAlarm1 = New System.Windows.Forms.Label()
        Me.lblDialler1 = New System.Windows.Forms.Label()
        Me.lblTimer1 = New System.Windows.Forms.Label()
        Me.lblAlarmState1 = New System.Windows.Forms.Label()
        Me.lblSirenTone1_1 = New System.Windows.Forms.Label()
        Me.lblSirenTone2_1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblSirenA2
        '
        Me.lblSirenA2.BackColor = System.Drawing.SystemColors.Window
        Me.lblSirenA2.Location = New System.Drawing.Point(630, 40)
        Me.lblSirenA2.Name = "lblSirenA2"
        Me.lblSirenA2.Size = New System.Drawing.Size(100, 20)
        Me.lblSirenA2.TabIndex = 874
        Me.lblSirenA2.Text = "Siren A"
        Me.lblSirenA2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSirenB2
        '
        Me.lblSirenB2.BackColor = System.Drawing.SystemColors.Window
        Me.lblSirenB2.Location = New System.Drawing.Point(630, 64)
        Me.lblSirenB2.Name = "lblSirenB2"
        Me.lblSirenB2.Size = New System.Drawing.Size(100, 20)
        Me.lblSirenB2.TabIndex = 875
        Me.lblSirenB2.Text = "Siren B"
        Me.lblSirenB2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReset2
        '
        Me.lblReset2.BackColor = System.Drawing.SystemColors.Window
        Me.lblReset2.Location = New System.Drawing.Point(630, 88)
        Me.lblReset2.Name = "lblReset2"
        Me.lblReset2.Size = New System.Drawing.Size(100, 20)
        Me.lblReset2.TabIndex = 876
        Me.lblReset2.Text = "Reset"
        Me.lblReset2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLatch2
        '
        Me.lblLatch2.BackColor = System.Drawing.SystemColors.Window
        Me.lblLatch2.Location = New System.Drawing.Point(630, 112)
        Me.lblLatch2.Name = "lblLatch2"
        Me.lblLatch2.Size = New System.Drawing.Size(100, 20)
        Me.lblLatch2.TabIndex = 877
        Me.lblLatch2.Text = "Latch"
        Me.lblLatch2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAux1_2
        '
        Me.lblAux1_2.BackColor = System.Drawing.SystemColors.Window
        Me.lblAux1_2.Location = New System.Drawing.Point(630, 136)
        Me.lblAux1_2.Name = "lblAux1_2"
        Me.lblAux1_2.Size = New System.Drawing.Size(100, 20)
        Me.lblAux1_2.TabIndex = 878
        Me.lblAux1_2.Text = "Aux 1"
        Me.lblAux1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAux2_2
        '
        Me.lblAux2_2.BackColor = System.Drawing.SystemColors.Window
        Me.lblAux2_2.Location = New System.Drawing.Point(630, 160)
        Me.lblAux2_2.Name = "lblAux2_2"
        Me.lblAux2_2.Size = New System.Drawing.Size(100, 20)
        Me.lblAux2_2.TabIndex = 879
        Me.lblAux2_2.Text = "Aux 2"
        Me.lblAux2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSonalert2
        '
        Me.lblSonalert2.BackColor = System.Drawing.SystemColors.Window
        Me.lblSonalert2.Location = New System.Drawing.Point(630, 184)
        Me.lblSonalert2.Name = "lblSonalert2"
        Me.lblSonalert2.Size = New System.Drawing.Size(100, 20)
        Me.lblSonalert2.TabIndex = 880
        Me.lblSonalert2.Text = "Sonalert"
        Me.lblSonalert2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFire2
        '
        Me.lblFire2.BackColor = System.Drawing.SystemColors.Window
        Me.lblFire2.Location = New System.Drawing.Point(630, 208)
        Me.lblFire2.Name = "lblFire2"
        Me.lblFire2.Size = New System.Drawing.Size(100, 20)
        Me.lblFire2.TabIndex = 881
        Me.lblFire2.Text = "Fire"
        Me.lblFire2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSirenABurst2
        '
        Me.lblSirenABurst2.BackColor = System.Drawing.SystemColors.Window
        Me.lblSirenABurst2.Location = New System.Drawing.Point(630, 232)
        Me.lblSirenABurst2.Name = "lblSirenABurst2"
        Me.lblSirenABurst2.Size = New System.Drawing.Size(100, 20)
        Me.lblSirenABurst2.TabIndex = 882
        Me.lblSirenABurst2.Text = "Siren A Burst"
        Me.lblSirenABurst2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResetBurst2
        '
        Me.lblResetBurst2.BackColor = System.Drawing.SystemColors.Window
        Me.lblResetBurst2.Location = New System.Drawing.Point(630, 256)
        Me.lblResetBurst2.Name = "lblResetBurst2"
        Me.lblResetBurst2.Size = New System.Drawing.Size(100, 20)
        Me.lblResetBurst2.TabIndex = 883
        Me.lblResetBurst2.Text = "Reset Burst"
        Me.lblResetBurst2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSonalertPreAlarm2
        '
        Me.lblSonalertPreAlarm2.BackColor = System.Drawing.SystemColors.Window
        Me.lblSonalertPreAlarm2.Location = New System.Drawing.Point(630, 280)
        Me.lblSonalertPreAlarm2.Name = "lblSonalertPreAlarm2"
        Me.lblSonalertPreAlarm2.Size = New System.Drawing.Size(100, 20)
        Me.lblSonalertPreAlarm2.TabIndex = 884
        Me.lblSonalertPreAlarm2.Text = "Sonalert Pre-Alarm"
        Me.lblSonalertPreAlarm2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDialler2
        '
        Me.lblDialler2.BackColor = System.Drawing.SystemColors.Window
        Me.lblDialler2.Location = New System.Drawing.Point(630, 304)
        Me.lblDialler2.Name = "lblDialler2"
        Me.lblDialler2.Size = New System.Drawing.Size(100, 20)
        Me.lblDialler2.TabIndex = 885
        Me.lblDialler2.Text = "Dialler"
        Me.lblDialler2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTimer2
        '
        Me.lblTimer2.BackColor = System.Drawing.SystemColors.Window
        Me.lblTimer2.Location = New System.Drawing.Point(630, 328)
        Me.lblTimer2.Name = "lblTimer2"
        Me.lblTimer2.Size = New System.Drawing.Size(100, 20)
        Me.lblTimer2.TabIndex = 886
        Me.lblTimer2.Text = "Timer"
        Me.lblTimer2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlarmState2
        '
        Me.lblAlarmState2.BackColor = System.Drawing.SystemColors.Window
        Me.lblAlarmState2.Location = New System.Drawing.Point(630, 352)
        Me.lblAlarmState2.Name = "lblAlarmState2"
        Me.lblAlarmState2.Size = New System.Drawing.Size(100, 20)
        Me.lblAlarmState2.TabIndex = 887
        Me.lblAlarmState2.Text = "Alarm State"
        Me.lblAlarmState2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSirenTone1_2
        '
        Me.lblSirenTone1_2.BackColor = System.Drawing.SystemColors.Window
        Me.lblSirenTone1_2.Location = New System.Drawing.Point(630, 376)
        Me.lblSirenTone1_2.Name = "lblSirenTone1_2"
        Me.lblSirenTone1_2.Size = New System.Drawing.Size(100, 20)
        Me.lblSirenTone1_2.TabIndex = 888
        Me.lblSirenTone1_2.Text = "Siren Tone 1"
        Me.lblSirenTone1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSirenTone2_2
        '
        Me.lblSirenTone2_2.BackColor = System.Drawing.SystemColors.Window
        Me.lblSirenTone2_2.Location = New System.Drawing.Point(630, 400)
        Me.lblSirenTone2_2.Name = "lblSirenTone2_2"
        Me.lblSirenTone2_2.Size = New System.Drawing.Size(100, 20)
        Me.lblSirenTone2_2.TabIndex = 889
        Me.lblSirenTone2_2.Text = "Siren Tone 2"
        Me.lblSirenTone2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOutput15B
        '
        Me.lblOutput15B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput15B.Location = New System.Drawing.Point(598, 432)
        Me.lblOutput15B.Name = "lblOutput15B"
        Me.lblOutput15B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput15B.TabIndex = 873
        Me.lblOutput15B.Text = "15"
        Me.lblOutput15B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput14B
        '
        Me.lblOutput14B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput14B.Location = New System.Drawing.Point(566, 432)
        Me.lblOutput14B.Name = "lblOutput14B"
        Me.lblOutput14B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput14B.TabIndex = 872
        Me.lblOutput14B.Text = "14"
        Me.lblOutput14B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput13B
        '
        Me.lblOutput13B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput13B.Location = New System.Drawing.Point(534, 432)
        Me.lblOutput13B.Name = "lblOutput13B"
        Me.lblOutput13B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput13B.TabIndex = 871
        Me.lblOutput13B.Text = "13"
        Me.lblOutput13B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput12B
        '
        Me.lblOutput12B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput12B.Location = New System.Drawing.Point(502, 432)
        Me.lblOutput12B.Name = "lblOutput12B"
        Me.lblOutput12B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput12B.TabIndex = 870
        Me.lblOutput12B.Text = "12"
        Me.lblOutput12B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput11B
        '
        Me.lblOutput11B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput11B.Location = New System.Drawing.Point(470, 432)
        Me.lblOutput11B.Name = "lblOutput11B"
        Me.lblOutput11B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput11B.TabIndex = 869
        Me.lblOutput11B.Text = "11"
        Me.lblOutput11B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput10B
        '
        Me.lblOutput10B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput10B.Location = New System.Drawing.Point(438, 432)
        Me.lblOutput10B.Name = "lblOutput10B"
        Me.lblOutput10B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput10B.TabIndex = 868
        Me.lblOutput10B.Text = "10"
        Me.lblOutput10B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput9B
        '
        Me.lblOutput9B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput9B.Location = New System.Drawing.Point(406, 432)
        Me.lblOutput9B.Name = "lblOutput9B"
        Me.lblOutput9B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput9B.TabIndex = 867
        Me.lblOutput9B.Text = "9"
        Me.lblOutput9B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput8B
        '
        Me.lblOutput8B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput8B.Location = New System.Drawing.Point(374, 432)
        Me.lblOutput8B.Name = "lblOutput8B"
        Me.lblOutput8B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput8B.TabIndex = 866
        Me.lblOutput8B.Text = "8"
        Me.lblOutput8B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput7B
        '
        Me.lblOutput7B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput7B.Location = New System.Drawing.Point(342, 432)
        Me.lblOutput7B.Name = "lblOutput7B"
        Me.lblOutput7B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput7B.TabIndex = 865
        Me.lblOutput7B.Text = "7"
        Me.lblOutput7B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput6B
        '
        Me.lblOutput6B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput6B.Location = New System.Drawing.Point(310, 432)
        Me.lblOutput6B.Name = "lblOutput6B"
        Me.lblOutput6B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput6B.TabIndex = 864
        Me.lblOutput6B.Text = "6"
        Me.lblOutput6B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput5B
        '
        Me.lblOutput5B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput5B.Location = New System.Drawing.Point(278, 432)
        Me.lblOutput5B.Name = "lblOutput5B"
        Me.lblOutput5B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput5B.TabIndex = 863
        Me.lblOutput5B.Text = "5"
        Me.lblOutput5B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput4B
        '
        Me.lblOutput4B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput4B.Location = New System.Drawing.Point(246, 432)
        Me.lblOutput4B.Name = "lblOutput4B"
        Me.lblOutput4B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput4B.TabIndex = 862
        Me.lblOutput4B.Text = "4"
        Me.lblOutput4B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput3B
        '
        Me.lblOutput3B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput3B.Location = New System.Drawing.Point(214, 432)
        Me.lblOutput3B.Name = "lblOutput3B"
        Me.lblOutput3B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput3B.TabIndex = 861
        Me.lblOutput3B.Text = "3"
        Me.lblOutput3B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput2B
        '
        Me.lblOutput2B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput2B.Location = New System.Drawing.Point(182, 432)
        Me.lblOutput2B.Name = "lblOutput2B"
        Me.lblOutput2B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput2B.TabIndex = 860
        Me.lblOutput2B.Text = "2"
        Me.lblOutput2B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput1B
        '
        Me.lblOutput1B.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput1B.Location = New System.Drawing.Point(150, 432)
        Me.lblOutput1B.Name = "lblOutput1B"
        Me.lblOutput1B.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput1B.TabIndex = 859
        Me.lblOutput1B.Text = "1"
        Me.lblOutput1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput15A
        '
        Me.lblOutput15A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput15A.Location = New System.Drawing.Point(598, 16)
        Me.lblOutput15A.Name = "lblOutput15A"
        Me.lblOutput15A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput15A.TabIndex = 858
        Me.lblOutput15A.Text = "15"
        Me.lblOutput15A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput14A
        '
        Me.lblOutput14A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput14A.Location = New System.Drawing.Point(566, 16)
        Me.lblOutput14A.Name = "lblOutput14A"
        Me.lblOutput14A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput14A.TabIndex = 857
        Me.lblOutput14A.Text = "14"
        Me.lblOutput14A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput13A
        '
        Me.lblOutput13A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput13A.Location = New System.Drawing.Point(534, 16)
        Me.lblOutput13A.Name = "lblOutput13A"
        Me.lblOutput13A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput13A.TabIndex = 856
        Me.lblOutput13A.Text = "13"
        Me.lblOutput13A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput12A
        '
        Me.lblOutput12A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput12A.Location = New System.Drawing.Point(502, 16)
        Me.lblOutput12A.Name = "lblOutput12A"
        Me.lblOutput12A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput12A.TabIndex = 855
        Me.lblOutput12A.Text = "12"
        Me.lblOutput12A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput11A
        '
        Me.lblOutput11A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput11A.Location = New System.Drawing.Point(470, 16)
        Me.lblOutput11A.Name = "lblOutput11A"
        Me.lblOutput11A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput11A.TabIndex = 854
        Me.lblOutput11A.Text = "11"
        Me.lblOutput11A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput10A
        '
        Me.lblOutput10A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput10A.Location = New System.Drawing.Point(438, 16)
        Me.lblOutput10A.Name = "lblOutput10A"
        Me.lblOutput10A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput10A.TabIndex = 853
        Me.lblOutput10A.Text = "10"
        Me.lblOutput10A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput9A
        '
        Me.lblOutput9A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput9A.Location = New System.Drawing.Point(406, 16)
        Me.lblOutput9A.Name = "lblOutput9A"
        Me.lblOutput9A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput9A.TabIndex = 852
        Me.lblOutput9A.Text = "9"
        Me.lblOutput9A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput8A
        '
        Me.lblOutput8A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput8A.Location = New System.Drawing.Point(374, 16)
        Me.lblOutput8A.Name = "lblOutput8A"
        Me.lblOutput8A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput8A.TabIndex = 851
        Me.lblOutput8A.Text = "8"
        Me.lblOutput8A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput7A
        '
        Me.lblOutput7A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput7A.Location = New System.Drawing.Point(342, 16)
        Me.lblOutput7A.Name = "lblOutput7A"
        Me.lblOutput7A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput7A.TabIndex = 850
        Me.lblOutput7A.Text = "7"
        Me.lblOutput7A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput6A
        '
        Me.lblOutput6A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput6A.Location = New System.Drawing.Point(310, 16)
        Me.lblOutput6A.Name = "lblOutput6A"
        Me.lblOutput6A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput6A.TabIndex = 849
        Me.lblOutput6A.Text = "6"
        Me.lblOutput6A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput5A
        '
        Me.lblOutput5A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput5A.Location = New System.Drawing.Point(278, 16)
        Me.lblOutput5A.Name = "lblOutput5A"
        Me.lblOutput5A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput5A.TabIndex = 848
        Me.lblOutput5A.Text = "5"
        Me.lblOutput5A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput4A
        '
        Me.lblOutput4A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput4A.Location = New System.Drawing.Point(246, 16)
        Me.lblOutput4A.Name = "lblOutput4A"
        Me.lblOutput4A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput4A.TabIndex = 847
        Me.lblOutput4A.Text = "4"
        Me.lblOutput4A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput3A
        '
        Me.lblOutput3A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput3A.Location = New System.Drawing.Point(214, 16)
        Me.lblOutput3A.Name = "lblOutput3A"
        Me.lblOutput3A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput3A.TabIndex = 846
        Me.lblOutput3A.Text = "3"
        Me.lblOutput3A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput2A
        '
        Me.lblOutput2A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput2A.Location = New System.Drawing.Point(182, 16)
        Me.lblOutput2A.Name = "lblOutput2A"
        Me.lblOutput2A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput2A.TabIndex = 845
        Me.lblOutput2A.Text = "2"
        Me.lblOutput2A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput1A
        '
        Me.lblOutput1A.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput1A.Location = New System.Drawing.Point(150, 16)
        Me.lblOutput1A.Name = "lblOutput1A"
        Me.lblOutput1A.Size = New System.Drawing.Size(20, 16)
        Me.lblOutput1A.TabIndex = 844
        Me.lblOutput1A.Text = "1"
        Me.lblOutput1A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSirenA1
        '
        Me.lblSirenA1.BackColor = System.Drawing.SystemColors.Window
        Me.lblSirenA1.Location = New System.Drawing.Point(38, 40)
        Me.lblSirenA1.Name = "lblSirenA1"
        Me.lblSirenA1.Size = New System.Drawing.Size(594, 20)
        Me.lblSirenA1.TabIndex = 589
        Me.lblSirenA1.Text = "Siren A"
        Me.lblSirenA1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSirenB1
        '
        Me.lblSirenB1.BackColor = System.Drawing.SystemColors.Window
        Me.lblSirenB1.Location = New System.Drawing.Point(38, 64)
        Me.lblSirenB1.Name = "lblSirenB1"
        Me.lblSirenB1.Size = New System.Drawing.Size(594, 20)
        Me.lblSirenB1.TabIndex = 591
        Me.lblSirenB1.Text = "Siren B"
        Me.lblSirenB1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReset1
        '
        Me.lblReset1.BackColor = System.Drawing.SystemColors.Window
        Me.lblReset1.Location = New System.Drawing.Point(38, 88)
        Me.lblReset1.Name = "lblReset1"
        Me.lblReset1.Size = New System.Drawing.Size(594, 20)
        Me.lblReset1.TabIndex = 592
        Me.lblReset1.Text = "Reset"
        Me.lblReset1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLatch1
        '
        Me.lblLatch1.BackColor = System.Drawing.SystemColors.Window
        Me.lblLatch1.Location = New System.Drawing.Point(38, 112)
        Me.lblLatch1.Name = "lblLatch1"
        Me.lblLatch1.Size = New System.Drawing.Size(594, 20)
        Me.lblLatch1.TabIndex = 594
        Me.lblLatch1.Text = "Latch"
        Me.lblLatch1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAux1_1
        '
        Me.lblAux1_1.BackColor = System.Drawing.SystemColors.Window
        Me.lblAux1_1.Location = New System.Drawing.Point(38, 136)
        Me.lblAux1_1.Name = "lblAux1_1"
        Me.lblAux1_1.Size = New System.Drawing.Size(594, 20)
        Me.lblAux1_1.TabIndex = 597
        Me.lblAux1_1.Text = "Aux 1"
        Me.lblAux1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAux2_1
        '
        Me.lblAux2_1.BackColor = System.Drawing.SystemColors.Window
        Me.lblAux2_1.Location = New System.Drawing.Point(38, 160)
        Me.lblAux2_1.Name = "lblAux2_1"
        Me.lblAux2_1.Size = New System.Drawing.Size(594, 20)
        Me.lblAux2_1.TabIndex = 598
        Me.lblAux2_1.Text = "Aux 2"
        Me.lblAux2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSonalert1
        '
        Me.lblSonalert1.BackColor = System.Drawing.SystemColors.Window
        Me.lblSonalert1.Location = New System.Drawing.Point(38, 184)
        Me.lblSonalert1.Name = "lblSonalert1"
        Me.lblSonalert1.Size = New System.Drawing.Size(594, 20)
        Me.lblSonalert1.TabIndex = 601
        Me.lblSonalert1.Text = "Sonalert"
        Me.lblSonalert1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFire1
        '
        Me.lblFire1.BackColor = System.Drawing.SystemColors.Window
        Me.lblFire1.Location = New System.Drawing.Point(38, 208)
        Me.lblFire1.Name = "lblFire1"
        Me.lblFire1.Size = New System.Drawing.Size(594, 20)
        Me.lblFire1.TabIndex = 603
        Me.lblFire1.Text = "Fire"
        Me.lblFire1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSirenABurst1
        '
        Me.lblSirenABurst1.BackColor = System.Drawing.SystemColors.Window
        Me.lblSirenABurst1.Location = New System.Drawing.Point(38, 232)
        Me.lblSirenABurst1.Name = "lblSirenABurst1"
        Me.lblSirenABurst1.Size = New System.Drawing.Size(594, 20)
        Me.lblSirenABurst1.TabIndex = 605
        Me.lblSirenABurst1.Text = "Siren A Burst"
        Me.lblSirenABurst1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResetBurst1
        '
        Me.lblResetBurst1.BackColor = System.Drawing.SystemColors.Window
        Me.lblResetBurst1.Location = New System.Drawing.Point(38, 256)
        Me.lblResetBurst1.Name = "lblResetBurst1"
        Me.lblResetBurst1.Size = New System.Drawing.Size(594, 20)
        Me.lblResetBurst1.TabIndex = 607
        Me.lblResetBurst1.Text = "Reset Burst"
        Me.lblResetBurst1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSonalertPreAlarm1
        '
        Me.lblSonalertPreAlarm1.BackColor = System.Drawing.SystemColors.Window
        Me.lblSonalertPreAlarm1.Location = New System.Drawing.Point(38, 280)
        Me.lblSonalertPreAlarm1.Name = "lblSonalertPreAlarm1"
        Me.lblSonalertPreAlarm1.Size = New System.Drawing.Size(594, 20)
        Me.lblSonalertPreAlarm1.TabIndex = 608
        Me.lblSonalertPreAlarm1.Text = "Sonalert Pre-Alarm"
        Me.lblSonalertPreAlarm1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDialler1
        '
        Me.lblDialler1.BackColor = System.Drawing.SystemColors.Window
        Me.lblDialler1.Location = New System.Drawing.Point(38, 304)
        Me.lblDialler1.Name = "lblDialler1"
        Me.lblDialler1.Size = New System.Drawing.Size(594, 20)
        Me.lblDialler1.TabIndex = 610
        Me.lblDialler1.Text = "Dialler"
        Me.lblDialler1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTimer1
        '
        Me.lblTimer1.BackColor = System.Drawing.SystemColors.Window
        Me.lblTimer1.Location = New System.Drawing.Point(38, 328)
        Me.lblTimer1.Name = "lblTimer1"
        Me.lblTimer1.Size = New System.Drawing.Size(594, 20)
        Me.lblTimer1.TabIndex = 612
        Me.lblTimer1.Text = "Timer"
        Me.lblTimer1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlarmState1
        '
        Me.lblAlarmState1.BackColor = System.Drawing.SystemColors.Window
        Me.lblAlarmState1.Location = New System.Drawing.Point(38, 352)
        Me.lblAlarmState1.Name = "lblAlarmState1"
        Me.lblAlarmState1.Size = New System.Drawing.Size(594, 20)
        Me.lblAlarmState1.TabIndex = 615
        Me.lblAlarmState1.Text = "Alarm State"
        Me.lblAlarmState1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSirenTone1_1
        '
        Me.lblSirenTone1_1.BackColor = System.Drawing.SystemColors.Window
        Me.lblSirenTone1_1.Location = New System.Drawing.Point(38, 376)
        Me.lblSirenTone1_1.Name = "lblSirenTone1_1"
        Me.lblSirenTone1_1.Size = New System.Drawing.Size(594, 20)
        Me.lblSirenTone1_1.TabIndex = 617
        Me.lblSirenTone1_1.Text = "Siren Tone 1"
        Me.lblSirenTone1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSirenTone2_1
        '
        Me.lblSirenTone2_1.BackColor = System.Drawing.SystemColors.Window
        Me.lblSirenTone2_1.Location = New System.Drawing.Point(38, 400)
        Me.lblSirenTone2_1.Name = "lblSirenTone2_1"
        Me.lblSirenTone2_1.Size = New System.Drawing.Size(594, 20)
        Me.lblSirenTone2_1.TabIndex = 618
        Me.lblSirenTone2_1.Text = "Siren Tone 2"
        Me.lblSirenTone2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pageD24Outputs
        '
        Me.Controls.Add(Me.lblOutput15B)
        Me.Controls.Add(Me.lblOutput14B)
        Me.Controls.Add(Me.lblOutput13B)
        Me.Controls.Add(Me.lblOutput12B)
        Me.Controls.Add(Me.lblOutput11B)
        Me.Controls.Add(Me.lblOutput10B)
        Me.Controls.Add(Me.lblOutput9B)
        Me.Controls.Add(Me.lblOutput8B)
        Me.Controls.Add(Me.lblOutput7B)
        Me.Controls.Add(Me.lblOutput6B)
        Me.Controls.Add(Me.lblOutput5B)
        Me.Controls.Add(Me.lblOutput4B)
        Me.Controls.Add(Me.lblOutput3B)
        Me.Controls.Add(Me.lblOutput2B)
        Me.Controls.Add(Me.lblOutput1B)
        Me.Controls.Add(Me.lblOutput15A)
        Me.Controls.Add(Me.lblOutput14A)
        Me.Controls.Add(Me.lblOutput13A)
        Me.Controls.Add(Me.lblOutput12A)
        Me.Controls.Add(Me.lblOutput11A)
        Me.Controls.Add(Me.lblOutput10A)
        Me.Controls.Add(Me.lblOutput9A)
        Me.Controls.Add(Me.lblOutput8A)
        Me.Controls.Add(Me.lblOutput7A)
        Me.Controls.Add(Me.lblOutput6A)
        Me.Controls.Add(Me.lblOutput5A)
        Me.Controls.Add(Me.lblOutput4A)
        Me.Controls.Add(Me.lblOutput3A)
        Me.Controls.Add(Me.lblOutput2A)
        Me.Controls.Add(Me.lblOutput1A)
        Me.Controls.Add(Me.lblSirenA2)
        Me.Controls.Add(Me.lblSirenB2)
        Me.Controls.Add(Me.lblReset2)
        Me.Controls.Add(Me.lblLatch2)
        Me.Controls.Add(Me.lblAux1_2)
        Me.Controls.Add(Me.lblAux2_2)
        Me.Controls.Add(Me.lblSonalert2)
        Me.Controls.Add(Me.lblFire2)
        Me.Controls.Add(Me.lblSirenABurst2)
        Me.Controls.Add(Me.lblResetBurst2)
        Me.Controls.Add(Me.lblSonalertPreAlarm2)
        Me.Controls.Add(Me.lblDialler2)
        Me.Controls.Add(Me.lblTimer2)
        Me.Controls.Add(Me.lblAlarmState2)
        Me.Controls.Add(Me.lblSirenTone1_2)
        Me.Controls.Add(Me.lblSirenTone2_2)
        Me.Controls.Add(Me.lblSirenA1)
        Me.Controls.Add(Me.lblSirenB1)
        Me.Controls.Add(Me.lblReset1)
        Me.Controls.Add(Me.lblLatch1)
        Me.Controls.Add(Me.lblAux1_1)
        Me.Controls.Add(Me.lblAux2_1)
        Me.Controls.Add(Me.lblSonalert1)
        Me.Controls.Add(Me.lblFire1)
        Me.Controls.Add(Me.lblSirenABurst1)
        Me.Controls.Add(Me.lblResetBurst1)
        Me.Controls.Add(Me.lblSonalertPreAlarm1)
        Me.Controls.Add(Me.lblDialler1)
        Me.Controls.Add(Me.lblTimer1)
        Me.Controls.Add(Me.lblAlarmState1)
        Me.Controls.Add(Me.lblSirenTone1_1)
        Me.Controls.Add(Me.lblSirenTone2_1)
        Me.Name = "pageD24Outputs"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblOutput15B As System.Windows.Forms.Label
    Friend WithEvents lblOutput14B As System.Windows.Forms.Label
    Friend WithEvents lblOutput13B As System.Windows.Forms.Label
    Friend WithEvents lblOutput12B As System.Windows.Forms.Label
    Friend WithEvents lblOutput11B As System.Windows.Forms.Label
    Friend WithEvents lblOutput10B As System.Windows.Forms.Label
    Friend WithEvents lblOutput9B As System.Windows.Forms.Label
    Friend WithEvents lblOutput8B As System.Windows.Forms.Label
    Friend WithEvents lblOutput7B As System.Windows.Forms.Label
    Friend WithEvents lblOutput6B As System.Windows.Forms.Label
    Friend WithEvents lblOutput5B As System.Windows.Forms.Label
    Friend WithEvents lblOutput4B As System.Windows.Forms.Label
    Friend WithEvents lblOutput3B As System.Windows.Forms.Label
    Friend WithEvents lblOutput2B As System.Windows.Forms.Label
    Friend WithEvents lblOutput1B As System.Windows.Forms.Label
    Friend WithEvents lblOutput15A As System.Windows.Forms.Label
    Friend WithEvents lblOutput14A As System.Windows.Forms.Label
    Friend WithEvents lblOutput13A As System.Windows.Forms.Label
    Friend WithEvents lblOutput12A As System.Windows.Forms.Label
    Friend WithEvents lblOutput11A As System.Windows.Forms.Label
    Friend WithEvents lblOutput10A As System.Windows.Forms.Label
    Friend WithEvents lblOutput9A As System.Windows.Forms.Label
    Friend WithEvents lblOutput8A As System.Windows.Forms.Label
    Friend WithEvents lblOutput7A As System.Windows.Forms.Label
    Friend WithEvents lblOutput6A As System.Windows.Forms.Label
    Friend WithEvents lblOutput5A As System.Windows.Forms.Label
    Friend WithEvents lblOutput4A As System.Windows.Forms.Label
    Friend WithEvents lblOutput3A As System.Windows.Forms.Label
    Friend WithEvents lblOutput2A As System.Windows.Forms.Label
    Friend WithEvents lblOutput1A As System.Windows.Forms.Label
    Friend WithEvents lblSirenA2 As System.Windows.Forms.Label
    Friend WithEvents lblSirenB2 As System.Windows.Forms.Label
    Friend WithEvents lblReset2 As System.Windows.Forms.Label
    Friend WithEvents lblSirenA1 As System.Windows.Forms.Label
    Friend WithEvents lblSirenB1 As System.Windows.Forms.Label
    Friend WithEvents lblReset1 As System.Windows.Forms.Label
    Friend WithEvents lblLatch2 As System.Windows.Forms.Label
    Friend WithEvents lblLatch1 As System.Windows.Forms.Label
    Friend WithEvents lblAux1_2 As System.Windows.Forms.Label
    Friend WithEvents lblAux1_1 As System.Windows.Forms.Label
    Friend WithEvents lblAux2_2 As System.Windows.Forms.Label
    Friend WithEvents lblAux2_1 As System.Windows.Forms.Label
    Friend WithEvents lblSonalert2 As System.Windows.Forms.Label
    Friend WithEvents lblSonalert1 As System.Windows.Forms.Label
    Friend WithEvents lblFire2 As System.Windows.Forms.Label
    Friend WithEvents lblFire1 As System.Windows.Forms.Label
    Friend WithEvents lblSirenABurst2 As System.Windows.Forms.Label
    Friend WithEvents lblSirenABurst1 As System.Windows.Forms.Label
    Friend WithEvents lblResetBurst2 As System.Windows.Forms.Label
    Friend WithEvents lblResetBurst1 As System.Windows.Forms.Label
    Friend WithEvents lblSonalertPreAlarm2 As System.Windows.Forms.Label
    Friend WithEvents lblSonalertPreAlarm1 As System.Windows.Forms.Label
    Friend WithEvents lblDialler1 As System.Windows.Forms.Label
    Friend WithEvents lblDialler2 As System.Windows.Forms.Label
    Friend WithEvents lblTimer2 As System.Windows.Forms.Label
    Friend WithEvents lblTimer1 As System.Windows.Forms.Label
    Friend WithEvents lblAlarmState2 As System.Windows.Forms.Label
    Friend WithEvents lblAlarmState1 As System.Windows.Forms.Label
    Friend WithEvents lblSirenTone1_2 As System.Windows.Forms.Label
    Friend WithEvents lblSirenTone1_1 As System.Windows.Forms.Label
    Friend WithEvents lblSirenTone2_2 As System.Windows.Forms.Label
    Friend WithEvents lblSirenTone2_1 As System.Windows.Forms.Label
End Class
