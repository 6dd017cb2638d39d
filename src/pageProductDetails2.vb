''' <summary>
''' A user control that shows product pages from a tree and hands the product actions to its host.
''' Each tree node's Tag holds a control. When that node is selected, the control is placed in the
''' right split panel, docked to fill it and brought to the front. The buttons do no work
''' themselves: they raise events (close, upload or download with a TalleLixFunctions operation,
''' default, hangup) for the owning form to handle. The host fills the tree through TreeNodes and
''' TreeImageList and fills the link combo through SetCommunicationLinkOptions, whose selection is
''' kept in application settings.
''' </summary>
Public Class pageProductDetails2
    Inherits UserControl


    Event RequestCloseProductDetails()
    Event RequestUpDownLoad(ByVal sender As Object, ByVal Operation As clsCustomer.TalleLixFunctions)
    Event RequestDefault(ByVal sender As Object)
    Event RequestHangup()
    Event SelectedPageChanged(ByVal SelectedPage As String)

    Public Property SelectedPage() As String
        Get
            ' Assumes a node is selected. Name is the same key that the setter searches with Find.
            Return Me.TreeView1.SelectedNode.Name
        End Get
        Set(ByVal value As String)
            Dim nodes() As TreeNode
            ' True searches every level of the tree, and the first node with a matching Name wins.
            ' If nothing matches, the selection stays as it was. Assigning SelectedNode fires
            ' BeforeSelect and AfterSelect, so the matching page is shown.
            nodes = Me.TreeView1.Nodes.Find(value, True)
            If nodes.Length > 0 Then
                Me.TreeView1.SelectedNode = nodes(0)
            End If
        End Set
    End Property

    Public Property ShowHangupButton() As Boolean
        Get
            Return btnHangUp.Visible
        End Get
        Set(ByVal value As Boolean)
            btnHangUp.Visible = value
        End Set
    End Property

    Public Property ShowUploadEventsButton() As Boolean
        Get
            Return btnUploadEvents.Visible
        End Get
        Set(ByVal value As Boolean)
            btnUploadEvents.Visible = value
        End Set
    End Property

    Public Property ShowDefaultButton() As Boolean
        Get
            Return btnDefault.Visible
        End Get
        Set(ByVal value As Boolean)
            ' The two buttons share slots at 0 and 80. When the default button is shown it takes 0
            ' and hangup moves to 80. When it is hidden, hangup moves back to 0 so no gap is left.
            If value = True Then
                btnHangUp.Left = 80
                btnDefault.Left = 0
                btnDefault.Visible = True
            Else
                btnDefault.Visible = False
                btnHangUp.Left = 0
                btnDefault.Left = 80
            End If
        End Set

    End Property

    Public WriteOnly Property TreeNodes() As TreeNode()
        Set(ByVal value As TreeNode())
            ' Replaces all existing nodes. ExpandAll makes every nested page node visible.
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.AddRange(value)
            TreeView1.ExpandAll()
        End Set
    End Property

    Public WriteOnly Property TreeImageList() As ImageList
        Set(ByVal value As ImageList)
            TreeView1.ImageList = value
        End Set
    End Property

    'Close product forms 
    Private Sub btnCloseProductForms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseProductForms.Click
        RaiseEvent RequestCloseProductDetails()
    End Sub

    'Upload data from product
    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpload.Click
        RaiseEvent RequestUpDownLoad(sender, clsCustomer.TalleLixFunctions.ReceiveDataFromProduct)
    End Sub

    'Download data to product
    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        RaiseEvent RequestUpDownLoad(sender, clsCustomer.TalleLixFunctions.SendDataToProduct)
    End Sub

    'Upload the events of a product 
    Private Sub btnUploadEvents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadEvents.Click
        RaiseEvent RequestUpDownLoad(sender, clsCustomer.TalleLixFunctions.ReceiveEventsFromProduct)
    End Sub

    'Hanup the telephonic connection of the product
    Private Sub btnHangUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHangUp.Click
        RaiseEvent RequestHangup()
    End Sub

    'Defauult options
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        RaiseEvent RequestDefault(sender)
    End Sub

    Public Sub SetCommunicationLinkOptions(ByVal CommunicationLinkOptions() As Object, ByVal ItemImages As ImageList)
        ' Items are added to any already in the combo.
        Me.cboUpdownloadCommunicationLink.Items.AddRange(CommunicationLinkOptions)
        Me.cboUpdownloadCommunicationLink.ImageList = ItemImages

        'Set the communication option stored in the application settings
        Dim SelectString As String = My.Settings.CommunicationLinkOption
        ' FindStringExact gives -1 when the saved text matches no item, and the first item is then
        ' chosen. Setting SelectedIndex raises SelectedIndexChanged, which writes the choice back
        ' to settings.
        Dim index As Integer = cboUpdownloadCommunicationLink.FindStringExact(SelectString)
        If index < 0 Then
            cboUpdownloadCommunicationLink.SelectedIndex = 0
        Else
            cboUpdownloadCommunicationLink.SelectedIndex = index
        End If

    End Sub

    Public Function getSelectedCommunicationLinkOption() As String
        ' Returns the same text that is saved in settings and matched by FindStringExact.
        Return cboUpdownloadCommunicationLink.SelectedItem.ToString
    End Function


    Private Sub cboUpdownloadCommunicationLink_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdownloadCommunicationLink.SelectedIndexChanged
        ' Saves on every change, including the selection made by SetCommunicationLinkOptions.
        My.Settings.CommunicationLinkOption = cboUpdownloadCommunicationLink.SelectedItem.ToString
        My.Settings.Save()
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        With e.Node
            If .Tag IsNot Nothing Then

                ' CType throws if the Tag is not a Control.
                Dim oForm As System.Windows.Forms.Control = CType(.Tag, System.Windows.Forms.Control)

                If oForm IsNot Nothing Then
                    ' Only on its first display is a page moved into Panel2 and docked. After
                    ' that, earlier pages stay in the panel and BringToFront just puts the chosen
                    ' one on top.
                    If oForm.Parent Is Nothing Then
                        oForm.Parent = Me.SplitContainer1.Panel2
                        oForm.Dock = DockStyle.Fill
                    End If
                    oForm.BringToFront()
                End If

            End If

            ' Nodes without a Tag, such as grouping nodes, raise no event and get no highlight.
            If .Tag IsNot Nothing Then
                RaiseEvent SelectedPageChanged(.Name)
                .BackColor = SystemColors.MenuHighlight
                .ForeColor = SystemColors.Menu
            End If
        End With
    End Sub

    Private Sub TreeView1_BeforeSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView1.BeforeSelect
        ' Restores the tree's own colors on the outgoing node, because the highlight that
        ' AfterSelect paints would otherwise remain and leave several nodes looking selected.
        If Me.TreeView1.SelectedNode IsNot Nothing Then
            Me.TreeView1.SelectedNode.BackColor = Me.TreeView1.BackColor
            Me.TreeView1.SelectedNode.ForeColor = Me.TreeView1.ForeColor
        End If
    End Sub

    Private intCount As Integer

End Class
