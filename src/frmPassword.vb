''' <summary>
''' Compares a typed password with the one given to the constructor and allows three attempts. A
''' match sets PasswordOK and closes the form. Each miss raises a counter and shows a retry message.
''' The third miss shows a final message and closes the form with PasswordOK still False, which
''' callers read after the form closes.
''' </summary>
Public Class frmPassword
    Dim strPassword As String
    Dim intCounter As Integer
    Dim blnPasswordOK As Boolean

    ReadOnly Property PasswordOK() As Boolean
        Get
            PasswordOK = blnPasswordOK
        End Get
    End Property

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim strFormatString As String

        If strPassword = txtPassword.Text Then
            blnPasswordOK = True
            Me.Close()
        Else
            intCounter += 1
            ' Misses 1 and 2 leave the form open with the text selected for retyping; miss 3
            ' (counter = 3) ends the dialog.
            If intCounter < 3 Then
                strFormatString = My.Resources.frmPasswordText.PasswordIncorrect_TryAgain
                MessageBox.Show(strFormatString, My.Resources.frmPasswordText.PasswordError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPassword.Focus()
                txtPassword.SelectAll()
            Else
                strFormatString = My.Resources.frmPasswordText.PasswordIncorrect_TooManyRetries
                MessageBox.Show(strFormatString, My.Resources.frmPasswordText.PasswordError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
        End If
    End Sub

    Public Sub New(ByVal Password As String)
        InitializeComponent()
        Me.strPassword = Password
    End Sub
End Class
