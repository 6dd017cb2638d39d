''' <summary>
''' Exposes the stored modem serial port and modem string as shared properties, and each assignment
''' writes the value into application settings and saves immediately.
''' </summary>
Public Class TalleLixSettings
    Friend Shared Property ModemSerialPort() As String
        Get
            Return My.Settings.SerialPort
        End Get
        Set(ByVal value As String)
            My.Settings.SerialPort = value
            ' Saving inside every setter makes each change persist at once, so setting both
            ' properties saves twice.
            My.Settings.Save()
        End Set
    End Property


    Friend Shared Property ModemString() As String
        Get
            Return My.Settings.ModemString
        End Get
        Set(ByVal value As String)
            My.Settings.ModemString = value
            My.Settings.Save()
        End Set
    End Property
End Class
