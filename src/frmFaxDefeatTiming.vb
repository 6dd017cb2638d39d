''' <summary>
''' Edits the fax defeat ring and redial times. The settings hold milliseconds; the form shows seconds.
''' </summary>
Public Class frmFaxDefeatTiming

    Private Sub frmFaxDefeatTiming_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The owner's icon is borrowed only when the form was shown with an owner.
        If Me.Owner IsNot Nothing Then Me.Icon = Me.Owner.Icon
        ' Settings hold milliseconds, so 30000 loads as 30 seconds; CDec keeps any fraction, so
        ' 1500 loads as 1.5.
        nudRingTime.Value = CDec(My.Settings.FaxDefeatRingTime / 1000)
        nudRedialTime.Value = CDec(My.Settings.FaxDefeatRedialTime / 1000)
    End Sub

    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        ' Integer division drops any fraction of a second, and the defaults only reach the
        ' settings if OK is pressed.
        nudRingTime.Value = ModemComms.ModemTimeOut.FaxDefeatRing \ 1000
        nudRedialTime.Value = ModemComms.ModemTimeOut.FaxDefeatRedial \ 1000
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Seconds go back to milliseconds, so 30 is saved as 30000.
        My.Settings.FaxDefeatRingTime = CInt(nudRingTime.Value * 1000)
        My.Settings.FaxDefeatRedialTime = CInt(nudRedialTime.Value * 1000)
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing without saving leaves the stored times unchanged.
        Me.Close()
    End Sub
End Class
