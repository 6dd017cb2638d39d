Public Class frmStartUp2

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.SuspendLayout

        lblVersion.Text = String.Format("Version {0}", My.Application.Info.Version)
        lblCopyright.Text = My.Application.Info.Copyright
        lblVisitOurWeb.Text = "Visit our website for product information or email us for new product releases, pricing, specifications and informations."

        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
