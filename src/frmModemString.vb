''' <summary>
''' Lets the user edit the modem string kept in application settings, with a button that fills in a
''' default. Load keeps a snapshot of the saved value. Closing saves the text box only when it
''' differs from that snapshot and is not empty. Cancel puts the snapshot back before closing, so
''' the Closing handler finds nothing to save.
''' </summary>
Public Class frmModemString
    Dim strCurrentModemString As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmModemString_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reads Owner.Icon, so the form expects to be shown with an owner.
        Me.Icon = Me.Owner.Icon
        strCurrentModemString = My.Settings.ModemString
        Me.txtModemString.Text = strCurrentModemString
    End Sub
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        Me.txtModemString.Text = "AT E0 M2 S9=0 S10=255"
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.txtModemString.Text = strCurrentModemString
        Me.Close()
    End Sub
    Private Sub frmModemString_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Clearing the box never saves an empty string; the previous setting stays.
        If Me.txtModemString.Text <> strCurrentModemString And Me.txtModemString.Text <> "" Then
            My.Settings.ModemString = Me.txtModemString.Text
            My.Settings.Save()
        End If
    End Sub
End Class
