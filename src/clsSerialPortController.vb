' Keeps the chosen serial port name in the saved settings and shows it on a status bar label and a
' toolbar combo. SetUpSerialPorts must run first, because it stores the label that
' setNewSerialPort writes to. With no saved name it picks the first port after sorting.
' FillSerialPortMenu rebuilds the combo from the ports present now. VerifyValidSerialPort checks
' the saved name against those ports before use and shows a message box when it is missing.
Imports System.Windows.Forms
Imports System.IO.Ports

''' <summary>
''' Holds the serial port and status label handed in by the form. The chosen port name is stored in
''' TalleLixSettings.ModemSerialPort.
''' </summary>
Public Class clsSerialPortController
	Private SerialPort1 As SerialPort
	Private lblStatusBarComPort As ToolStripStatusLabel
	''' <summary>
	''' True only while FillSerialPortMenu fills and selects in the combo; it is exposed through
	''' AdjustingCommPortMenu so other code can tell those changes apart from the user's.
	''' </summary>
	Private blnAdjustingCommPortMenu As Boolean

	Public Sub SetUpSerialPorts(SerialPort As System.IO.Ports.SerialPort, cboCommPorts As ToolStripComboBox, StatusBarComPortLabel As ToolStripStatusLabel)
		Me.SerialPort1 = SerialPort
		Me.lblStatusBarComPort = StatusBarComPortLabel

		Dim strStoredSerialPortName As String = StoredSerialPortNameSetting
		Me.lblStatusBarComPort.Text = strStoredSerialPortName


		' If there are no ports either, nothing is chosen and the label stays empty.
		If strStoredSerialPortName = String.Empty Then
			SetFirstSerialPort()
		End If


	End Sub

	Public Property AdjustingCommPortMenu() As Boolean
		Get
			Return Me.blnAdjustingCommPortMenu
		End Get
		Set(ByVal value As Boolean)
			Me.blnAdjustingCommPortMenu = value
		End Set
	End Property

	Public Property StoredSerialPortNameSetting() As String
		Get
			Return TalleLixSettings.ModemSerialPort
		End Get
		Set(ByVal SerialPort As String)
			TalleLixSettings.ModemSerialPort = SerialPort
			' Every assignment saves all settings at once.
			My.Settings.Save()
		End Set
	End Property

	Public Function VerifyValidSerialPort() As Boolean

		Dim strPortNames() As String = System.IO.Ports.SerialPort.GetPortNames()
		Dim i As Integer
		Dim strStoredSerialPortName As String

		strStoredSerialPortName = Me.StoredSerialPortNameSetting

		' With no ports the result is False whether or not a name is saved; only the message
		' differs.
		If strPortNames.Length = 0 Then
			If Me.StoredSerialPortNameSetting = String.Empty Then
				MessageBox.Show("Cannot find any serial ports.", "Serial Port Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Return False
			Else
				MessageBox.Show(strStoredSerialPortName & " does not exist.", "Serial Port Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Return False
			End If
		End If

		If Me.StoredSerialPortNameSetting = String.Empty Then 'empty setting
			' set to the first available Serial Port
			Array.Sort(strPortNames, New AlphanumComparatorFast)

			' An empty setting is filled in here rather than reported: the first sorted port is
			' saved and shown, and the check passes.
			Me.setNewSerialPort(strPortNames(0))
			Return True

		Else
			'check to see if possibly a menu item setting that does not exist
			For i = 0 To strPortNames.Length - 1
				' The saved name must match a port present now, so the name of a port that has
				' since been removed fails the check.
				If strPortNames(i) = strStoredSerialPortName Then
					Return True
				End If
			Next

			MessageBox.Show(strStoredSerialPortName & " does not exist.", "Serial Port Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return False
		End If

	End Function

	Private Sub SetFirstSerialPort()
		Dim arrSerialPorts() As String = System.IO.Ports.SerialPort.GetPortNames()
		If arrSerialPorts.Length > 0 Then
			Array.Sort(arrSerialPorts, New AlphanumComparatorFast)
			setNewSerialPort(arrSerialPorts(0))
		End If
	End Sub

	Public Sub FillSerialPortMenu(ByVal cboCommPorts As ToolStripComboBox)
		Dim arrSerialPorts() As String
		' Get a list of serial port names.

		arrSerialPorts = System.IO.Ports.SerialPort.GetPortNames()
		' The combo is cleared before the length check, so with no ports it is left empty and the
		' flag is never raised.
		cboCommPorts.ComboBox.Items.Clear()
		If arrSerialPorts.Length > 0 Then
			Array.Sort(arrSerialPorts, New AlphanumComparatorFast)

			Me.blnAdjustingCommPortMenu = True

			cboCommPorts.ComboBox.Items.AddRange(arrSerialPorts)


			'check setting
			Dim strSerialPortName As String
			strSerialPortName = StoredSerialPortNameSetting
			If strSerialPortName = String.Empty Then
				strSerialPortName = arrSerialPorts(0)
				setNewSerialPort(strSerialPortName)
			End If

			'find out what index it is in the array - avoids selecting the last Com Port if
			' setting is not in the array of COM ports
			Dim intIndex As Integer
			' This is -1 when the saved port is no longer present; the combo text is then left as
			' the refill left it.
			intIndex = Array.IndexOf(arrSerialPorts, strSerialPortName)

			If intIndex <> -1 Then
				cboCommPorts.Text = strSerialPortName
			End If

			Me.blnAdjustingCommPortMenu = False
		End If
	End Sub

	Public Sub setNewSerialPort(ByVal SerialPortString As String)

		Me.StoredSerialPortNameSetting = SerialPortString
		Me.lblStatusBarComPort.Text = SerialPortString
	End Sub

	''' <summary>
	''' Opens at 19200 baud with 8 data bits, no parity and one stop bit, and raises DTR only after
	''' Open succeeds. Any exception, such as a missing or busy port, returns False instead of
	''' propagating.
	''' </summary>
	Private Function OpenCommPort(ByVal SerialPortName As String) As Boolean
		Try
			With Me.SerialPort1
				.PortName = SerialPortName
				.BaudRate = 19200
				.DataBits = 8
				.Parity = Parity.None
				.StopBits = StopBits.One
				.ReadBufferSize = 4096
				.Open()
				.DtrEnable = True
			End With
			Return True
		Catch ex As Exception
			Return False
		End Try
	End Function

End Class
