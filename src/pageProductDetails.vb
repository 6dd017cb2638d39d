''' <summary>
''' A user control that shows a product's detail pages as tabs, with buttons along with them for
''' data transfer, default, hang-up and close. Callers build the pages with AddTab or AddTabPage,
''' empty them with ClearTabPages, and pick a page through SelectedTabIndex. Each tab change is
''' reported through SelectedPageChanged. The transfer and default buttons raise events carrying the
''' clicked button as sender. The close and hang-up buttons call MainForm directly instead.
''' </summary>
Public Class pageProductDetails
    Inherits System.Windows.Forms.UserControl

    Public Delegate Sub RequestCloseProductDetailsEventHandler()
    Public Delegate Sub SelectedPageChangedEventHandler(ByVal SelectedPage As Integer)
    ''' <summary>
    ''' Operation tells the listener which transfer to run, and sender is the button that was
    ''' clicked.
    ''' </summary>
    Public Delegate Sub RequestUpDownLoadEventHandler(ByVal sender As Object, ByVal Operation As clsCustomer.TalleLixFunctions)
    Public Delegate Sub RequestDefaultEventHandler(ByVal sender As Object)
    Public Delegate Sub RequestHangupEventHandler()

    Public Event RequestCloseProductDetails As RequestCloseProductDetailsEventHandler
    Public Event RequestUpDownLoad As RequestUpDownLoadEventHandler
    Public Event RequestDefault As RequestDefaultEventHandler
    Public Event RequestHangup As RequestHangupEventHandler
    Public Event SelectedPageChanged As SelectedPageChangedEventHandler

    Dim intCount As Integer

    Public Property SelectedTabIndex() As Integer
        Get
            Return TabControl1.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            TabControl1.SelectedIndex = value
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
            ' The default and hang-up buttons share two slots 80 pixels apart. Showing the default
            ' button puts it at 0 and hang-up at 80. Hiding it moves hang-up to 0, so no empty
            ' slot is left.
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

    ''' <summary>
    ''' Adds a tab with no content. It is removed by ClearTabPages like any other page.
    ''' </summary>
    Public Sub AddTab(ByVal strTab As String)

        Dim objTab As TabPage

        objTab = New TabPage

        objTab.Text = strTab
        objTab.Dock = DockStyle.Fill

        TabControl1.Controls.Add(objTab)

    End Sub

    Public Sub ClearTabPages()


        TabControl1.Controls.Clear()


    End Sub
    ''' <summary>
    ''' Add a page (control of any type) to the control with the tab 
    ''' the supplied text
    ''' </summary>
    Public Sub AddTabPage(ByVal strTab As String, ByVal PageControl As Control)

        Dim objTab As TabPage

        objTab = New TabPage
        ' The tab stays hidden while the page control is inserted and docked, and is shown only
        ' once its layout is set.
        objTab.Visible = False

        objTab.Controls.Add(PageControl)

        TabControl1.Controls.Add(objTab)
        objTab.Text = strTab
        ' Fill docking makes the supplied control take up the whole tab, and the tab fill the tab
        ' control.
        PageControl.Dock = DockStyle.Fill
        objTab.Dock = DockStyle.Fill
        objTab.Visible = True

    End Sub

    Private Sub btnCloseProductForms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseProductForms.Click

        ' MainForm is told first, and then the control detaches itself from its container.
        MainForm.CloseProductDetails()
        Me.Parent = Nothing

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' Fires whenever the selected index changes, including when it is set through
        ' SelectedTabIndex.
        RaiseEvent SelectedPageChanged(TabControl1.SelectedIndex)

    End Sub

    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpload.Click

        ' Upload means receiving data from the product, so it maps to ReceiveDataFromProduct.
        RaiseEvent RequestUpDownLoad(sender, clsCustomer.TalleLixFunctions.ReceiveDataFromProduct)

    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click

        ' Download means sending data to the product.
        RaiseEvent RequestUpDownLoad(sender, clsCustomer.TalleLixFunctions.SendDataToProduct)

    End Sub

    Private Sub btnUploadEvents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadEvents.Click

        RaiseEvent RequestUpDownLoad(sender, clsCustomer.TalleLixFunctions.ReceiveEventsFromProduct)

    End Sub

    Private Sub btnHangUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHangUp.Click

        ' Hang-up goes straight to MainForm and does not raise RequestHangup.
        MainForm.HangUp_Click()

    End Sub

    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click

        RaiseEvent RequestDefault(sender)

    End Sub


End Class
