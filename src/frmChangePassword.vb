' Lets the user replace the password held in MainForm.DatabasePassword. Load copies the stored
' value into strPassword and decides which boxes start enabled, and leaving the current-password
' box unlocks the new ones. OK_Click checks the entries against that copy and writes back only
' when every check passes, while Cancel closes without writing.
Option Explicit On
Option Strict On

Public Class frmChangePassword

    ''' <summary>
    ''' This copy is taken at Load, and OK_Click compares against it rather than re-reading
    ''' MainForm.
    ''' </summary>
    Private strPassword As String

    'close form and return new password
    Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK.Click
        ' The checks run in order and the first failure wins, and each failure clears both
        ' new-password boxes. For example, with stored "abc", current "abc" and new "abc", the
        ' second branch rejects it.
        If txtCurrentPassword.Text <> strPassword Then
            MessageBox.Show(My.Resources.frmPasswordText.CurrentPasswordIsIncorrect, My.Resources.frmPasswordText.PasswordError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNewPassword.Text = ""
            txtConfirmNewPassword.Text = ""
            txtCurrentPassword.Focus()
            txtCurrentPassword.SelectAll()
        ElseIf txtNewPassword.Text = strPassword Then
            MessageBox.Show(My.Resources.frmPasswordText.NewPasswordMustBeDifferentToCurrent, My.Resources.frmPasswordText.PasswordError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNewPassword.Text = ""
            txtConfirmNewPassword.Text = ""
            txtNewPassword.Focus()
        ElseIf txtNewPassword.Text <> txtConfirmNewPassword.Text Then
            MessageBox.Show(My.Resources.frmPasswordText.NewPasswordDoesNotMatch, My.Resources.frmPasswordText.PasswordError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNewPassword.Text = ""
            txtConfirmNewPassword.Text = ""
            txtNewPassword.Focus()
        ElseIf txtNewPassword.Text.Contains("'") Then
            MessageBox.Show(My.Resources.frmPasswordText.NewPasswordCannotContain, My.Resources.frmPasswordText.PasswordError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNewPassword.Text = ""
            txtConfirmNewPassword.Text = ""
            txtNewPassword.Focus()
        Else
            ' This is the only path that changes the stored password.
            MainForm.DatabasePassword = txtNewPassword.Text
            Me.Close()
        End If
    End Sub

    'close form and return old password
    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub frmChangePassword_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'get current password
        strPassword = MainForm.DatabasePassword
        ' With no stored password there is nothing to confirm, so the new boxes unlock at once.
        If strPassword = "" Then
            txtCurrentPassword.Enabled = False
            txtNewPassword.Enabled = True
            txtConfirmNewPassword.Enabled = True
        End If
    End Sub

    Private Sub txtCurrentPassword_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles txtCurrentPassword.Validated
        ' These boxes unlock without the typed text being checked, because the comparison happens
        ' in OK_Click.
        txtNewPassword.Enabled = True
        txtConfirmNewPassword.Enabled = True
        txtNewPassword.Focus()
    End Sub
End Class
