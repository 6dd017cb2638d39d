''' <summary>
''' A page with a fixed header (pnlHeader) over a scrolling panel of rows (pnlContent), split by
''' lblDivider. The header follows the content's horizontal scrolling, and the controls in
''' NoYScrollControls keep their place when the content scrolls vertically.
''' </summary>
Public Class ScrollableHeaderContentPage
    Inherits UserControl

    Protected Friend pnlHeader As Panel
    Protected Friend WithEvents pnlContent As Panel
    Protected Friend lblDivider As Label
    Friend NoYScrollControls As New List(Of Control)
    Private ReadOnly NoYScrollTops As New Dictionary(Of Control, Integer)
    Private intVerticalScrollStep As Integer = 24

    Public Sub New()
        pnlHeader = New Panel With {.Name = "pnlHeader"}
        lblDivider = New Label With {.Name = "lblDivider", .BorderStyle = BorderStyle.Fixed3D, .Height = 2}
        pnlContent = New Panel With {.Name = "pnlContent", .AutoScroll = True}
        Controls.Add(pnlContent)
        Controls.Add(lblDivider)
        Controls.Add(pnlHeader)
    End Sub

    ''' <summary>Rows are this many pixels apart; one step of the scroll bar moves one row.</summary>
    Public Property VerticalScrollStep As Integer
        Get
            Return intVerticalScrollStep
        End Get
        Set(value As Integer)
            intVerticalScrollStep = value
            pnlContent.VerticalScroll.SmallChange = value
        End Set
    End Property

    Private Sub ScrollableHeaderContentPage_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout
        Dim intTop As Integer = pnlHeader.Height
        lblDivider.SetBounds(0, intTop, ClientSize.Width, lblDivider.Height)
        intTop += lblDivider.Height
        pnlContent.SetBounds(0, intTop, ClientSize.Width, Math.Max(0, ClientSize.Height - intTop))
        FollowContentScroll()
    End Sub

    Private Sub pnlContent_Scroll(sender As Object, e As ScrollEventArgs) Handles pnlContent.Scroll
        FollowContentScroll()
    End Sub

    Private Sub pnlContent_MouseWheel(sender As Object, e As MouseEventArgs) Handles pnlContent.MouseWheel
        FollowContentScroll()
    End Sub

    Private Sub FollowContentScroll()
        pnlHeader.Left = pnlContent.AutoScrollPosition.X
        pnlHeader.Width = Math.Max(ClientSize.Width, pnlContent.DisplayRectangle.Width)
        For Each ctl As Control In NoYScrollControls
            If Not NoYScrollTops.ContainsKey(ctl) Then NoYScrollTops(ctl) = ctl.Top - pnlContent.AutoScrollPosition.Y
            ctl.Top = NoYScrollTops(ctl)
        Next
    End Sub
End Class
