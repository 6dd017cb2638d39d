<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConnectDisplay
    Inherits System.Windows.Forms.UserControl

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConnectDisplay))
        Me.imgConnect = New System.Windows.Forms.ImageList(Me.components)
        Me.picConnectDevice = New System.Windows.Forms.PictureBox()
        Me.picCommsType = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.picConnectDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCommsType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgConnect
        '
        Me.imgConnect.ImageStream = CType(resources.GetObject("imgConnect.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgConnect.TransparentColor = System.Drawing.Color.Transparent
        Me.imgConnect.Images.SetKeyName(0, "QuestionMark.png")
        Me.imgConnect.Images.SetKeyName(1, "Cross.png")
        Me.imgConnect.Images.SetKeyName(2, "Medi.png")
        Me.imgConnect.Images.SetKeyName(3, "PhoneOnHook.png")
        Me.imgConnect.Images.SetKeyName(4, "PhoneBusy.png")
        Me.imgConnect.Images.SetKeyName(5, "PhoneRinging.png")
        '
        'picConnectDevice
        '
        Me.picConnectDevice.BackColor = System.Drawing.Color.Transparent
        Me.picConnectDevice.Image = CType(resources.GetObject("picConnectDevice.Image"), System.Drawing.Image)
        Me.picConnectDevice.Location = New System.Drawing.Point(304, 0)
        Me.picConnectDevice.Name = "picConnectDevice"
        Me.picConnectDevice.Size = New System.Drawing.Size(50, 50)
        Me.picConnectDevice.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picConnectDevice.TabIndex = 2
        Me.picConnectDevice.TabStop = False
        '
        'picCommsType
        '
        Me.picCommsType.InitialImage = Nothing
        Me.picCommsType.Location = New System.Drawing.Point(56, 0)
        Me.picCommsType.Name = "picCommsType"
        Me.picCommsType.Size = New System.Drawing.Size(240, 50)
        Me.picCommsType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCommsType.TabIndex = 1
        Me.picCommsType.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ConnectDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.picConnectDevice)
        Me.Controls.Add(Me.picCommsType)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "ConnectDisplay"
        Me.Size = New System.Drawing.Size(356, 50)
        CType(Me.picConnectDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCommsType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents imgConnect As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picCommsType As System.Windows.Forms.PictureBox
    Friend WithEvents picConnectDevice As System.Windows.Forms.PictureBox

End Class
