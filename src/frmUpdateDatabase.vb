Public Class frmUpdateDatabase

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Replaces the whole status line text; nothing is appended.
    ''' </summary>
    Public Sub UpdateStatus(ByVal UpdateStatusText As String)
        Me.lblUpdateStatus.Text = UpdateStatusText
    End Sub
End Class
