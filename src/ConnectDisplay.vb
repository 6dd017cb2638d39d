' Shows connection progress as two pictures: picConnectDevice for the far end (a phone, the
' product or a marker) and picCommsType for the link (direct or a modem state). Callers push each
' new state through setStatus, which takes images from the ConnectDisplayImages resources or by
' file name from the imgConnect list. Some states set only one picture and leave the other as the
' previous state left it, so what is shown depends on the order of calls.
Imports System.Drawing

Public Class ConnectDisplay

	Public Sub New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.

	End Sub

	''' <summary>
	''' Members take the implicit values 0 through 11 in declaration order, so inserting one shifts
	''' the value of every member after it.
	''' </summary>
	Public Enum ConnectStatusTypes As System.Int32
		StartDirectConnect
		ModemNotOperating
		ModemConnecting
		PhoneOffHook
		PhoneOnHook
		Busy
		NoDialtone
		ModemConnected
		ProductConnected
        DeviceNotCommunicating
        InitialisingModem
        ModemStringError
    End Enum

    Private imgProductImage As Bitmap = Nothing

	Public WriteOnly Property ProductImage() As Bitmap
		Set(ByVal value As Bitmap)
			imgProductImage = value
		End Set
	End Property


	Public Sub setStatus(ByVal ConnectStatus As ConnectStatusTypes)
		Select Case ConnectStatus
			' Only the link picture changes, so the device picture keeps whatever an earlier state
			' set.
			Case ConnectStatusTypes.StartDirectConnect
				Me.picCommsType.Image = My.Resources.ConnectDisplayImages.DirectConection
			Case ConnectStatusTypes.ModemNotOperating
				Me.picConnectDevice.Image = Nothing
				Me.picCommsType.Image = My.Resources.ConnectDisplayImages.ModemNotOperating
			Case ConnectStatusTypes.ModemConnecting
				Me.picCommsType.Image = My.Resources.ConnectDisplayImages.ModemConnecting
			Case ConnectStatusTypes.PhoneOffHook
				Me.picConnectDevice.Image = imgConnect.Images("PhoneRinging.png")
				Me.picCommsType.Image = My.Resources.ConnectDisplayImages.ModemConnecting
			Case ConnectStatusTypes.PhoneOnHook
				Me.picConnectDevice.Image = My.Resources.ConnectDisplayImages.PhoneOnHook
				Me.picCommsType.Image = My.Resources.ConnectDisplayImages.ModemNotConnected
			Case ConnectStatusTypes.Busy
				Me.picConnectDevice.Image = imgConnect.Images("PhoneBusy.png")
				Me.picCommsType.Image = My.Resources.ConnectDisplayImages.ModemConnected
			Case ConnectStatusTypes.NoDialtone
				Me.picConnectDevice.Image = Nothing
				Me.picCommsType.Image = My.Resources.ConnectDisplayImages.PhoneLineNotConnected
			Case ConnectStatusTypes.ModemConnected
				Me.picConnectDevice.Image = imgConnect.Images("QuestionMark.png")
				Me.picCommsType.Image = My.Resources.ConnectDisplayImages.ModemConnected
			Case ConnectStatusTypes.ProductConnected
				' Shows whatever ProductImage last set; if it was never set this is Nothing and
				' the device picture goes blank, while the link picture is left unchanged.
				Me.picConnectDevice.Image = imgProductImage
            Case ConnectStatusTypes.DeviceNotCommunicating
                ' Only the device picture changes, so the link picture keeps the modem or direct
                ' image from the earlier state.
                Me.picConnectDevice.Image = imgConnect.Images("Cross.png")
            Case ConnectStatusTypes.InitialisingModem
                Me.picConnectDevice.Image = Nothing
                Me.picCommsType.Image = My.Resources.ConnectDisplayImages.ModemNotConnected
            Case ConnectStatusTypes.ModemStringError
                Me.picConnectDevice.Image = Nothing
                Me.picCommsType.Image = My.Resources.ConnectDisplayImages.ModemStringError
        End Select
	End Sub

End Class
