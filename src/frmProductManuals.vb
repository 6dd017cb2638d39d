''' <summary>
''' A dialog that lists product manuals, each shown as a picture and a link label that open the same
''' PDF address. Load writes each address twice, once into the picture's Tag and once into the
''' LinkData of the label's first link. The two click handlers read the address back from the
''' control, so they hold no addresses themselves. Every click ends in OpenLink, which picks how to
''' launch the URL from the platform. Adding a manual means setting both values in Load and adding
''' both controls to the matching Handles lists.
''' </summary>
Public Class frmProductManuals

    ''' <summary>
    ''' Both click handlers depend on the values set here, and Load runs before the form can receive
    ''' any click.
    ''' </summary>
    Private Sub frmProductManuals_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Owner is read without a check, so the form must be shown with an owner passed to Show or
        ' ShowDialog.
        Me.Icon = Owner.Icon

        ' Each pair stores one address in the picture's Tag and the same address in the label, so
        ' clicking either control opens the same document. Both strings must be changed together.
        Me.picECO8xUserManualV1_4.Tag = "http://manuals.example/UserManual/ECO8x_user_manual.pdf"
        ' Links(0) is the single link a LinkLabel has by default, and it spans the label's whole
        ' text. The LinkClicked handler gets this LinkData back as e.Link.LinkData.
        lklECO8xUserManualV1_4.Links(0).LinkData = "http://manuals.example/UserManual/ECO8x_user_manual.pdf"

        Me.picECO8xInstallerManualV1_5.Tag = "http://manuals.example/InstallationManual/ECO8x_installer_manual.pdf"
        lklECO8xInstallerManualV1_5.Links(0).LinkData = "http://manuals.example/InstallationManual/ECO8x_installer_manual.pdf"


        Me.picD8xD16xUserManualNavV10_0.Tag = "http://manuals.example/UserManual/XCEL_Navigator_Manual.pdf"
        lklD8xD16xUserManualNavV10_0.Links(0).LinkData = "http://manuals.example/UserManual/XCEL_Navigator_Manual.pdf"

        Me.picD8xD16xUserManualV10_0.Tag = "http://manuals.example/UserManual/XCEL_User_Manual.pdf"
        lklD8xD16xUserManualV10_0.Links(0).LinkData = "http://manuals.example/UserManual/XCEL_User_Manual.pdf"

        Me.picD8xD16xInstallerManualV10_0.Tag = "http://manuals.example/InstallationManual/XCEL_Installer_Manual.pdf"
        lklD8xD16xInstallerManualV10_0.Links(0).LinkData = "http://manuals.example/InstallationManual/XCEL_Installer_Manual.pdf"

        Me.picD8xD16xUserManualNavV8_0.Tag = "http://manuals.example/UserManual/Navigator_Deluxe_User_Manual.pdf"
        lklD8xD16xUserManualNavV8_0.Links(0).LinkData = "http://manuals.example/UserManual/Navigator_Deluxe_User_Manual.pdf"

        Me.picD8xD16xUserManualV8_0.Tag = "http://manuals.example/UserManual/D8xD16x_Deluxe_user_manual.pdf"
        lklD8xD16xUserManualV8_0.Links(0).LinkData = "http://manuals.example/UserManual/D8xD16x_Deluxe_user_manual.pdf"

        Me.picD8xD16xInstallerManualV8_0.Tag = "http://manuals.example/InstallationManual/D8xD16x_Deluxe_installer_manual.pdf"
        lklD8xD16xInstallerManualV8_0.Links(0).LinkData = "http://manuals.example/InstallationManual/D8xD16x_Deluxe_installer_manual.pdf"

        Me.picD8xD16xUserManualNavV7_8.Tag = "http://manuals.example/UserManual/Navigator_User_Manual.pdf"
        lklD8xD16xUserManualNavV7_8.Links(0).LinkData = "http://manuals.example/UserManual/Navigator_User_Manual.pdf"

        Me.picD8xD16xUserManualV7_8.Tag = "http://manuals.example/UserManual/D8xD16x_user_manual.pdf"
        lklD8xD16xUserManualV7_8.Links(0).LinkData = "http://manuals.example/UserManual/D8xD16x_user_manual.pdf"

        Me.picD8xD16xInstallerManualV7_8.Tag = "http://manuals.example/InstallationManual/D8xD16x_installer_manual.pdf"
        lklD8xD16xInstallerManualV7_8.Links(0).LinkData = "http://manuals.example/InstallationManual/D8xD16x_installer_manual.pdf"

        Me.picD8xD16xUserManualV6_2.Tag = "http://manuals.example/UserManual/D8x-D16x_user_V6.2.pdf"
        lklD8xD16xUserManualV6_2.Links(0).LinkData = "http://manuals.example/UserManual/D8x-D16x_user_V6.2.pdf"

        Me.picD8xD16xInstallerManualV6_2.Tag = "http://manuals.example/InstallationManual/D8x-D16x_installer_V6.2.pdf"
        lklD8xD16xInstallerManualV6_2.Links(0).LinkData = "http://manuals.example/InstallationManual/D8x-D16x_installer_V6.2.pdf"

        Me.picD8xD16xUserManualV5_6.Tag = "http://manuals.example/UserManual/D8x-D16x_User_v5.6.pdf"
        lklD8xD16xUserManualV5_6.Links(0).LinkData = "http://manuals.example/UserManual/D8x-D16x_User_v5.6.pdf"

        Me.picD8xD16xInstallerManualV5_6.Tag = "http://manuals.example/InstallationManual/D8x-D16x_installer_v5.6.pdf"
        lklD8xD16xInstallerManualV5_6.Links(0).LinkData = "http://manuals.example/InstallationManual/D8x-D16x_installer_v5.6.pdf"

        Me.picD24UserManualV2_0.Tag = "http://manuals.example/UserManual/D24_user_manual.pdf"
        lklD24UserManualV2_0.Links(0).LinkData = "http://manuals.example/UserManual/D24_user_manual.pdf"

        Me.picD24InstallerManualV1_9.Tag = "http://manuals.example/InstallationManual/D24_installer_manual.pdf"
        lklD24InstallerManualV1_9.Links(0).LinkData = "http://manuals.example/InstallationManual/D24_installer_manual.pdf"

        Me.picR16UserManualV1_0.Tag = "http://manuals.example/UserManual/R16_user_manual.pdf"
        lklR16UserManualV1_0.Links(0).LinkData = "http://manuals.example/UserManual/R16_user_manual.pdf"

        Me.picR16InstallerManualV1_0.Tag = "http://manuals.example/InstallationManual/R16_installer_manual.pdf"
        lklR16InstallerManualV1_0.Links(0).LinkData = "http://manuals.example/InstallationManual/R16_installer_manual.pdf"

    End Sub

    ''' <summary>
    ''' The picture and its caption label share this handler. It uses a fixed download-page address
    ''' rather than a Tag.
    ''' </summary>
    Private Sub picGetAdobeReader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGetAdobeReader.Click, lblGetAdobeReader.Click
        OpenLink("http://get.adobe.com/reader/")
    End Sub

    ''' <summary>
    ''' One handler serves every manual label and never checks which label was clicked, because the
    ''' address travels in the clicked link's LinkData.
    ''' </summary>
    Private Sub lklManual_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lklD8xD16xUserManualV8_0.LinkClicked, lklD8xD16xInstallerManualV8_0.LinkClicked, lklD8xD16xUserManualV7_8.LinkClicked, lklD8xD16xUserManualV6_2.LinkClicked, lklD8xD16xUserManualV5_6.LinkClicked, lklD8xD16xInstallerManualV7_8.LinkClicked, lklD8xD16xInstallerManualV6_2.LinkClicked, lklD8xD16xInstallerManualV5_6.LinkClicked, lklECO8xUserManualV1_4.LinkClicked, lklECO8xInstallerManualV1_5.LinkClicked, lklD24UserManualV2_0.LinkClicked, lklR16UserManualV1_0.LinkClicked, lklD24InstallerManualV1_9.LinkClicked, lklR16InstallerManualV1_0.LinkClicked, lklD8xD16xUserManualNavV7_8.LinkClicked, lklD8xD16xUserManualNavV8_0.LinkClicked, lklD8xD16xUserManualNavV10_0.LinkClicked, lklD8xD16xInstallerManualV10_0.LinkClicked, lklD8xD16xUserManualV10_0.LinkClicked
        ' For example, clicking lklR16UserManualV1_0 passes its Links(0), whose LinkData Load set
        ' to the R16 user manual address. ToString turns that stored Object back into the URL
        ' string.
        OpenLink(e.Link.LinkData.ToString())
    End Sub

    ''' <summary>
    ''' One handler serves every manual picture, and sender is the PictureBox that was clicked.
    ''' </summary>
    Private Sub picManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picECO8xUserManualV1_4.Click, picECO8xInstallerManualV1_5.Click, picD8xD16xUserManualV5_6.Click, picD8xD16xInstallerManualV5_6.Click, picD24InstallerManualV1_9.Click, picD24UserManualV2_0.Click, picR16UserManualV1_0.Click, picR16InstallerManualV1_0.Click, picD8xD16xUserManualV6_2.Click, picD8xD16xInstallerManualV6_2.Click, picD8xD16xUserManualNavV8_0.Click, picD8xD16xUserManualV7_8.Click, picD8xD16xInstallerManualV7_8.Click, picD8xD16xUserManualV8_0.Click, picD8xD16xInstallerManualV8_0.Click, picD8xD16xUserManualNavV7_8.Click, picD8xD16xUserManualNavV10_0.Click, picD8xD16xInstallerManualV10_0.Click, picD8xD16xUserManualV10_0.Click
        ' DirectCast works because every control in this Handles list is a PictureBox, and each
        ' one gets a Tag in Load.
        OpenLink(DirectCast(sender, PictureBox).Tag.ToString)
    End Sub

    ''' <summary>
    ''' On Windows, Process.Start with a URL goes through the shell and opens the default browser.
    ''' Mono cannot shell-execute a URL (it throws "Cannot find the specified file"), so elsewhere
    ''' the URL goes to xdg-open, which opens the desktop's default browser.
    ''' </summary>
    Friend Shared Sub OpenLink(ByVal Url As String)
        ' Only PlatformID.Win32NT counts as Windows here, so Unix, MacOSX and any other value take
        ' the xdg-open branch.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            System.Diagnostics.Process.Start(Url)
        Else
            ' Neither branch waits for the viewer or keeps the returned Process, so the dialog
            ' stays usable right after a click.
            System.Diagnostics.Process.Start("xdg-open", Url)
        End If
    End Sub

End Class
