Public Class frmUpdateDatabase

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Replaces the whole status line text; nothing is appended. The label is painted at once,
    ''' because under Mono the caller's Update() of the form does not paint its child controls.
    ''' </summary>
    Public Sub UpdateStatus(ByVal UpdateStatusText As String)
        Me.lblUpdateStatus.Text = UpdateStatusText
        Me.lblUpdateStatus.Update()
    End Sub
End Class
