''' <summary>
''' Fills an About dialog from the application's assembly information in My.Application.Info when
''' the form loads, and passes each link label's target to frmProductManuals.OpenLink, marking the
''' link visited afterwards.
''' </summary>
Public Class frmAboutLorsalix

    Private Sub frmAboutLorsalix_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception while filling the labels is shown in a message box and the form still
        ' opens, so labels set before the failure keep their new text.
        Try
            Me.Text = "About " & My.Application.Info.Title
            ' Owner is Nothing unless the form is shown with an owner; the icon is then
            ' left as it is.
            If Me.Owner IsNot Nothing Then Me.Icon = Me.Owner.Icon
            Me.lblTitle.Text = My.Application.Info.Title
            Me.lblVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
            Me.lblCopyright.Text = My.Application.Info.Copyright
            Me.lblDescription.Text = My.Application.Info.Description
            Me.lblVisitOurWeb.Text = "Visit our website for product information or email us for new product releases, pricing, specifications or other information."
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub llbWeb_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbWeb.LinkClicked
        frmProductManuals.OpenLink("http://www.vendors.example/")
        ' This runs only after OpenLink returns, so if OpenLink throws, the link is not marked
        ' visited.
        llbWeb.LinkVisited = True
    End Sub

    Private Sub llbEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbEmail.LinkClicked
        frmProductManuals.OpenLink("Mailto:support@vendorname.example")
        ' As with the web link, the visited mark follows a successful OpenLink call.
        llbEmail.LinkVisited = True
    End Sub
End Class
