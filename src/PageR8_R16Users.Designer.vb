<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PageR8_R16Users
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PageR8_R16Users))
        Me.pnlUserCodeData = New System.Windows.Forms.Panel()
        Me.lblInstallerCodeOption = New System.Windows.Forms.Label()
        Me.lblUserCode15 = New System.Windows.Forms.Label()
        Me.lblUserCode14 = New System.Windows.Forms.Label()
        Me.lblUserCode13 = New System.Windows.Forms.Label()
        Me.lblUserCode12 = New System.Windows.Forms.Label()
        Me.lblUserCode11 = New System.Windows.Forms.Label()
        Me.lblUserCode10 = New System.Windows.Forms.Label()
        Me.lblUserCode9 = New System.Windows.Forms.Label()
        Me.lblUserCode8 = New System.Windows.Forms.Label()
        Me.lblUserCode7 = New System.Windows.Forms.Label()
        Me.lblUserCode6 = New System.Windows.Forms.Label()
        Me.lblUserCode5 = New System.Windows.Forms.Label()
        Me.lblUserCode4 = New System.Windows.Forms.Label()
        Me.lblUserCode3 = New System.Windows.Forms.Label()
        Me.lblUserCode2 = New System.Windows.Forms.Label()
        Me.lblUserCode1 = New System.Windows.Forms.Label()
        Me.txtInstallerCode = New System.Windows.Forms.TextBox()
        Me.lblUser15Type = New System.Windows.Forms.Label()
        Me.lblUser14Type = New System.Windows.Forms.Label()
        Me.lblUser13Type = New System.Windows.Forms.Label()
        Me.lblUser12Type = New System.Windows.Forms.Label()
        Me.lblUser11Type = New System.Windows.Forms.Label()
        Me.lblUser10Type = New System.Windows.Forms.Label()
        Me.lblUser9Type = New System.Windows.Forms.Label()
        Me.lblUser8Type = New System.Windows.Forms.Label()
        Me.lblUser7Type = New System.Windows.Forms.Label()
        Me.lblUser6Type = New System.Windows.Forms.Label()
        Me.lblUser5Type = New System.Windows.Forms.Label()
        Me.lblUser4Type = New System.Windows.Forms.Label()
        Me.lblUser3Type = New System.Windows.Forms.Label()
        Me.lblUser2Type = New System.Windows.Forms.Label()
        Me.lblUser1Type = New System.Windows.Forms.Label()
        Me.txtUser15Code = New System.Windows.Forms.TextBox()
        Me.txtUser14Code = New System.Windows.Forms.TextBox()
        Me.txtUser13Code = New System.Windows.Forms.TextBox()
        Me.txtUser12Code = New System.Windows.Forms.TextBox()
        Me.txtUser11Code = New System.Windows.Forms.TextBox()
        Me.txtUser10Code = New System.Windows.Forms.TextBox()
        Me.txtUser9Code = New System.Windows.Forms.TextBox()
        Me.txtUser8Code = New System.Windows.Forms.TextBox()
        Me.txtUser7Code = New System.Windows.Forms.TextBox()
        Me.txtUser6Code = New System.Windows.Forms.TextBox()
        Me.txtUser5Code = New System.Windows.Forms.TextBox()
        Me.txtUser4Code = New System.Windows.Forms.TextBox()
        Me.txtUser3Code = New System.Windows.Forms.TextBox()
        Me.txtUser2Code = New System.Windows.Forms.TextBox()
        Me.txtUser1Code = New System.Windows.Forms.TextBox()
        Me.cboUser15Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser14Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser13Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser12Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser11Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser10Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser9Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser8Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser7Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser6Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser5Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser4Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser3Operation = New System.Windows.Forms.ComboBox()
        Me.cboUser2Operation = New System.Windows.Forms.ComboBox()
        Me.lblInstallerCode = New System.Windows.Forms.Label()
        Me.btnUser15Erase = New System.Windows.Forms.Button()
        Me.txtUserName15 = New System.Windows.Forms.TextBox()
        Me.lblUser15 = New System.Windows.Forms.Label()
        Me.btnUser14Erase = New System.Windows.Forms.Button()
        Me.txtUserName14 = New System.Windows.Forms.TextBox()
        Me.lblUser14 = New System.Windows.Forms.Label()
        Me.btnUser13Erase = New System.Windows.Forms.Button()
        Me.txtUserName13 = New System.Windows.Forms.TextBox()
        Me.lblUser13 = New System.Windows.Forms.Label()
        Me.btnUser12Erase = New System.Windows.Forms.Button()
        Me.txtUserName12 = New System.Windows.Forms.TextBox()
        Me.lblUser12 = New System.Windows.Forms.Label()
        Me.btnUser11Erase = New System.Windows.Forms.Button()
        Me.txtUserName11 = New System.Windows.Forms.TextBox()
        Me.lblUser11 = New System.Windows.Forms.Label()
        Me.btnUser10Erase = New System.Windows.Forms.Button()
        Me.txtUserName10 = New System.Windows.Forms.TextBox()
        Me.lblUser10 = New System.Windows.Forms.Label()
        Me.btnUser9Erase = New System.Windows.Forms.Button()
        Me.txtUserName9 = New System.Windows.Forms.TextBox()
        Me.lblUser9 = New System.Windows.Forms.Label()
        Me.btnUser8Erase = New System.Windows.Forms.Button()
        Me.txtUserName8 = New System.Windows.Forms.TextBox()
        Me.lblUser8 = New System.Windows.Forms.Label()
        Me.btnUser7Erase = New System.Windows.Forms.Button()
        Me.txtUserName7 = New System.Windows.Forms.TextBox()
        Me.lblUser7 = New System.Windows.Forms.Label()
        Me.btnUser6Erase = New System.Windows.Forms.Button()
        Me.txtUserName6 = New System.Windows.Forms.TextBox()
        Me.lblUser6 = New System.Windows.Forms.Label()
        Me.btnUser5Erase = New System.Windows.Forms.Button()
        Me.txtUserName5 = New System.Windows.Forms.TextBox()
        Me.lblUser5 = New System.Windows.Forms.Label()
        Me.btnUser4Erase = New System.Windows.Forms.Button()
        Me.txtUserName4 = New System.Windows.Forms.TextBox()
        Me.lblUser4 = New System.Windows.Forms.Label()
        Me.btnUser3Erase = New System.Windows.Forms.Button()
        Me.txtUserName3 = New System.Windows.Forms.TextBox()
        Me.lblUser3 = New System.Windows.Forms.Label()
        Me.btnUser2Erase = New System.Windows.Forms.Button()
        Me.txtUserName2 = New System.Windows.Forms.TextBox()
        Me.lblUser2 = New System.Windows.Forms.Label()
        Me.txtUserName1 = New System.Windows.Forms.TextBox()
        Me.lblUser1 = New System.Windows.Forms.Label()
        Me.pnlUserHeader = New System.Windows.Forms.Panel()
        Me.lblDivider = New System.Windows.Forms.Label()
        Me.lblUserCode = New System.Windows.Forms.Label()
        Me.lblUserOperation = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.lblUserTypes = New System.Windows.Forms.Label()
        Me.lblUserNumber = New System.Windows.Forms.Label()
        Me.picRadioKey4Button = New System.Windows.Forms.PictureBox()
        Me.pnlUserCodeData.SuspendLayout()
        Me.pnlUserHeader.SuspendLayout()
        CType(Me.picRadioKey4Button, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlUserCodeData
        '
        resources.ApplyResources(Me.pnlUserCodeData, "pnlUserCodeData")
        Me.pnlUserCodeData.Controls.Add(Me.lblInstallerCodeOption)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode15)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode14)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode13)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode12)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode11)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode10)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode9)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode8)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode7)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode6)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode5)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode4)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode3)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode2)
        Me.pnlUserCodeData.Controls.Add(Me.lblUserCode1)
        Me.pnlUserCodeData.Controls.Add(Me.txtInstallerCode)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser15Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser14Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser13Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser12Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser11Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser10Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser9Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser8Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser7Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser6Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser5Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser4Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser3Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser2Type)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser1Type)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser15Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser14Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser13Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser12Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser11Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser10Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser9Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser8Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser7Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser6Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser5Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser4Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser3Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser2Code)
        Me.pnlUserCodeData.Controls.Add(Me.txtUser1Code)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser15Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser14Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser13Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser12Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser11Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser10Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser9Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser8Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser7Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser6Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser5Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser4Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser3Operation)
        Me.pnlUserCodeData.Controls.Add(Me.cboUser2Operation)
        Me.pnlUserCodeData.Controls.Add(Me.lblInstallerCode)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser15Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName15)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser15)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser14Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName14)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser14)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser13Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName13)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser13)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser12Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName12)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser12)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser11Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName11)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser11)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser10Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName10)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser10)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser9Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName9)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser9)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser8Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName8)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser8)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser7Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName7)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser7)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser6Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName6)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser6)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser5Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName5)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser5)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser4Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName4)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser4)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser3Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName3)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser3)
        Me.pnlUserCodeData.Controls.Add(Me.btnUser2Erase)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName2)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser2)
        Me.pnlUserCodeData.Controls.Add(Me.txtUserName1)
        Me.pnlUserCodeData.Controls.Add(Me.lblUser1)
        Me.pnlUserCodeData.Name = "pnlUserCodeData"
        '
        'lblInstallerCodeOption
        '
        Me.lblInstallerCodeOption.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblInstallerCodeOption, "lblInstallerCodeOption")
        Me.lblInstallerCodeOption.Name = "lblInstallerCodeOption"
        '
        'lblUserCode15
        '
        Me.lblUserCode15.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode15, "lblUserCode15")
        Me.lblUserCode15.Name = "lblUserCode15"
        '
        'lblUserCode14
        '
        Me.lblUserCode14.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode14, "lblUserCode14")
        Me.lblUserCode14.Name = "lblUserCode14"
        '
        'lblUserCode13
        '
        Me.lblUserCode13.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode13, "lblUserCode13")
        Me.lblUserCode13.Name = "lblUserCode13"
        '
        'lblUserCode12
        '
        Me.lblUserCode12.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode12, "lblUserCode12")
        Me.lblUserCode12.Name = "lblUserCode12"
        '
        'lblUserCode11
        '
        Me.lblUserCode11.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode11, "lblUserCode11")
        Me.lblUserCode11.Name = "lblUserCode11"
        '
        'lblUserCode10
        '
        Me.lblUserCode10.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode10, "lblUserCode10")
        Me.lblUserCode10.Name = "lblUserCode10"
        '
        'lblUserCode9
        '
        Me.lblUserCode9.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode9, "lblUserCode9")
        Me.lblUserCode9.Name = "lblUserCode9"
        '
        'lblUserCode8
        '
        Me.lblUserCode8.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode8, "lblUserCode8")
        Me.lblUserCode8.Name = "lblUserCode8"
        '
        'lblUserCode7
        '
        Me.lblUserCode7.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode7, "lblUserCode7")
        Me.lblUserCode7.Name = "lblUserCode7"
        '
        'lblUserCode6
        '
        Me.lblUserCode6.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode6, "lblUserCode6")
        Me.lblUserCode6.Name = "lblUserCode6"
        '
        'lblUserCode5
        '
        Me.lblUserCode5.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode5, "lblUserCode5")
        Me.lblUserCode5.Name = "lblUserCode5"
        '
        'lblUserCode4
        '
        Me.lblUserCode4.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode4, "lblUserCode4")
        Me.lblUserCode4.Name = "lblUserCode4"
        '
        'lblUserCode3
        '
        Me.lblUserCode3.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode3, "lblUserCode3")
        Me.lblUserCode3.Name = "lblUserCode3"
        '
        'lblUserCode2
        '
        Me.lblUserCode2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode2, "lblUserCode2")
        Me.lblUserCode2.Name = "lblUserCode2"
        '
        'lblUserCode1
        '
        Me.lblUserCode1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblUserCode1, "lblUserCode1")
        Me.lblUserCode1.Name = "lblUserCode1"
        '
        'txtInstallerCode
        '
        resources.ApplyResources(Me.txtInstallerCode, "txtInstallerCode")
        Me.txtInstallerCode.Name = "txtInstallerCode"
        '
        'lblUser15Type
        '
        Me.lblUser15Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser15Type, "lblUser15Type")
        Me.lblUser15Type.Name = "lblUser15Type"
        '
        'lblUser14Type
        '
        Me.lblUser14Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser14Type, "lblUser14Type")
        Me.lblUser14Type.Name = "lblUser14Type"
        '
        'lblUser13Type
        '
        Me.lblUser13Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser13Type, "lblUser13Type")
        Me.lblUser13Type.Name = "lblUser13Type"
        '
        'lblUser12Type
        '
        Me.lblUser12Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser12Type, "lblUser12Type")
        Me.lblUser12Type.Name = "lblUser12Type"
        '
        'lblUser11Type
        '
        Me.lblUser11Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser11Type, "lblUser11Type")
        Me.lblUser11Type.Name = "lblUser11Type"
        '
        'lblUser10Type
        '
        Me.lblUser10Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser10Type, "lblUser10Type")
        Me.lblUser10Type.Name = "lblUser10Type"
        '
        'lblUser9Type
        '
        Me.lblUser9Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser9Type, "lblUser9Type")
        Me.lblUser9Type.Name = "lblUser9Type"
        '
        'lblUser8Type
        '
        Me.lblUser8Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser8Type, "lblUser8Type")
        Me.lblUser8Type.Name = "lblUser8Type"
        '
        'lblUser7Type
        '
        Me.lblUser7Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser7Type, "lblUser7Type")
        Me.lblUser7Type.Name = "lblUser7Type"
        '
        'lblUser6Type
        '
        Me.lblUser6Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser6Type, "lblUser6Type")
        Me.lblUser6Type.Name = "lblUser6Type"
        '
        'lblUser5Type
        '
        Me.lblUser5Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser5Type, "lblUser5Type")
        Me.lblUser5Type.Name = "lblUser5Type"
        '
        'lblUser4Type
        '
        Me.lblUser4Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser4Type, "lblUser4Type")
        Me.lblUser4Type.Name = "lblUser4Type"
        '
        'lblUser3Type
        '
        Me.lblUser3Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser3Type, "lblUser3Type")
        Me.lblUser3Type.Name = "lblUser3Type"
        '
        'lblUser2Type
        '
        Me.lblUser2Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser2Type, "lblUser2Type")
        Me.lblUser2Type.Name = "lblUser2Type"
        '
        'lblUser1Type
        '
        Me.lblUser1Type.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.lblUser1Type, "lblUser1Type")
        Me.lblUser1Type.Name = "lblUser1Type"
        '
        'txtUser15Code
        '
        resources.ApplyResources(Me.txtUser15Code, "txtUser15Code")
        Me.txtUser15Code.Name = "txtUser15Code"
        '
        'txtUser14Code
        '
        resources.ApplyResources(Me.txtUser14Code, "txtUser14Code")
        Me.txtUser14Code.Name = "txtUser14Code"
        '
        'txtUser13Code
        '
        resources.ApplyResources(Me.txtUser13Code, "txtUser13Code")
        Me.txtUser13Code.Name = "txtUser13Code"
        '
        'txtUser12Code
        '
        resources.ApplyResources(Me.txtUser12Code, "txtUser12Code")
        Me.txtUser12Code.Name = "txtUser12Code"
        '
        'txtUser11Code
        '
        resources.ApplyResources(Me.txtUser11Code, "txtUser11Code")
        Me.txtUser11Code.Name = "txtUser11Code"
        '
        'txtUser10Code
        '
        resources.ApplyResources(Me.txtUser10Code, "txtUser10Code")
        Me.txtUser10Code.Name = "txtUser10Code"
        '
        'txtUser9Code
        '
        resources.ApplyResources(Me.txtUser9Code, "txtUser9Code")
        Me.txtUser9Code.Name = "txtUser9Code"
        '
        'txtUser8Code
        '
        resources.ApplyResources(Me.txtUser8Code, "txtUser8Code")
        Me.txtUser8Code.Name = "txtUser8Code"
        '
        'txtUser7Code
        '
        resources.ApplyResources(Me.txtUser7Code, "txtUser7Code")
        Me.txtUser7Code.Name = "txtUser7Code"
        '
        'txtUser6Code
        '
        resources.ApplyResources(Me.txtUser6Code, "txtUser6Code")
        Me.txtUser6Code.Name = "txtUser6Code"
        '
        'txtUser5Code
        '
        resources.ApplyResources(Me.txtUser5Code, "txtUser5Code")
        Me.txtUser5Code.Name = "txtUser5Code"
        '
        'txtUser4Code
        '
        resources.ApplyResources(Me.txtUser4Code, "txtUser4Code")
        Me.txtUser4Code.Name = "txtUser4Code"
        '
        'txtUser3Code
        '
        resources.ApplyResources(Me.txtUser3Code, "txtUser3Code")
        Me.txtUser3Code.Name = "txtUser3Code"
        '
        'txtUser2Code
        '
        resources.ApplyResources(Me.txtUser2Code, "txtUser2Code")
        Me.txtUser2Code.Name = "txtUser2Code"
        '
        'txtUser1Code
        '
        resources.ApplyResources(Me.txtUser1Code, "txtUser1Code")
        Me.txtUser1Code.Name = "txtUser1Code"
        '
        'cboUser15Operation
        '
        Me.cboUser15Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser15Operation, "cboUser15Operation")
        Me.cboUser15Operation.Name = "cboUser15Operation"
        '
        'cboUser14Operation
        '
        Me.cboUser14Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser14Operation, "cboUser14Operation")
        Me.cboUser14Operation.Name = "cboUser14Operation"
        '
        'cboUser13Operation
        '
        Me.cboUser13Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser13Operation, "cboUser13Operation")
        Me.cboUser13Operation.Name = "cboUser13Operation"
        '
        'cboUser12Operation
        '
        Me.cboUser12Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser12Operation, "cboUser12Operation")
        Me.cboUser12Operation.Name = "cboUser12Operation"
        '
        'cboUser11Operation
        '
        Me.cboUser11Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser11Operation, "cboUser11Operation")
        Me.cboUser11Operation.Name = "cboUser11Operation"
        '
        'cboUser10Operation
        '
        Me.cboUser10Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser10Operation, "cboUser10Operation")
        Me.cboUser10Operation.Name = "cboUser10Operation"
        '
        'cboUser9Operation
        '
        Me.cboUser9Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser9Operation, "cboUser9Operation")
        Me.cboUser9Operation.Name = "cboUser9Operation"
        '
        'cboUser8Operation
        '
        Me.cboUser8Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser8Operation, "cboUser8Operation")
        Me.cboUser8Operation.Name = "cboUser8Operation"
        '
        'cboUser7Operation
        '
        Me.cboUser7Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser7Operation, "cboUser7Operation")
        Me.cboUser7Operation.Name = "cboUser7Operation"
        '
        'cboUser6Operation
        '
        Me.cboUser6Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser6Operation, "cboUser6Operation")
        Me.cboUser6Operation.Name = "cboUser6Operation"
        '
        'cboUser5Operation
        '
        Me.cboUser5Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser5Operation, "cboUser5Operation")
        Me.cboUser5Operation.Name = "cboUser5Operation"
        '
        'cboUser4Operation
        '
        Me.cboUser4Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser4Operation, "cboUser4Operation")
        Me.cboUser4Operation.Name = "cboUser4Operation"
        '
        'cboUser3Operation
        '
        Me.cboUser3Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser3Operation, "cboUser3Operation")
        Me.cboUser3Operation.Name = "cboUser3Operation"
        '
        'cboUser2Operation
        '
        Me.cboUser2Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboUser2Operation, "cboUser2Operation")
        Me.cboUser2Operation.Name = "cboUser2Operation"
        '
        'lblInstallerCode
        '
        Me.lblInstallerCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblInstallerCode, "lblInstallerCode")
        Me.lblInstallerCode.Name = "lblInstallerCode"
        '
        'btnUser15Erase
        '
        resources.ApplyResources(Me.btnUser15Erase, "btnUser15Erase")
        Me.btnUser15Erase.Name = "btnUser15Erase"
        Me.btnUser15Erase.UseVisualStyleBackColor = True
        '
        'txtUserName15
        '
        resources.ApplyResources(Me.txtUserName15, "txtUserName15")
        Me.txtUserName15.Name = "txtUserName15"
        '
        'lblUser15
        '
        Me.lblUser15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser15, "lblUser15")
        Me.lblUser15.Name = "lblUser15"
        '
        'btnUser14Erase
        '
        resources.ApplyResources(Me.btnUser14Erase, "btnUser14Erase")
        Me.btnUser14Erase.Name = "btnUser14Erase"
        Me.btnUser14Erase.UseVisualStyleBackColor = True
        '
        'txtUserName14
        '
        resources.ApplyResources(Me.txtUserName14, "txtUserName14")
        Me.txtUserName14.Name = "txtUserName14"
        '
        'lblUser14
        '
        Me.lblUser14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser14, "lblUser14")
        Me.lblUser14.Name = "lblUser14"
        '
        'btnUser13Erase
        '
        resources.ApplyResources(Me.btnUser13Erase, "btnUser13Erase")
        Me.btnUser13Erase.Name = "btnUser13Erase"
        Me.btnUser13Erase.UseVisualStyleBackColor = True
        '
        'txtUserName13
        '
        resources.ApplyResources(Me.txtUserName13, "txtUserName13")
        Me.txtUserName13.Name = "txtUserName13"
        '
        'lblUser13
        '
        Me.lblUser13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser13, "lblUser13")
        Me.lblUser13.Name = "lblUser13"
        '
        'btnUser12Erase
        '
        resources.ApplyResources(Me.btnUser12Erase, "btnUser12Erase")
        Me.btnUser12Erase.Name = "btnUser12Erase"
        Me.btnUser12Erase.UseVisualStyleBackColor = True
        '
        'txtUserName12
        '
        resources.ApplyResources(Me.txtUserName12, "txtUserName12")
        Me.txtUserName12.Name = "txtUserName12"
        '
        'lblUser12
        '
        Me.lblUser12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser12, "lblUser12")
        Me.lblUser12.Name = "lblUser12"
        '
        'btnUser11Erase
        '
        resources.ApplyResources(Me.btnUser11Erase, "btnUser11Erase")
        Me.btnUser11Erase.Name = "btnUser11Erase"
        Me.btnUser11Erase.UseVisualStyleBackColor = True
        '
        'txtUserName11
        '
        resources.ApplyResources(Me.txtUserName11, "txtUserName11")
        Me.txtUserName11.Name = "txtUserName11"
        '
        'lblUser11
        '
        Me.lblUser11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser11, "lblUser11")
        Me.lblUser11.Name = "lblUser11"
        '
        'btnUser10Erase
        '
        resources.ApplyResources(Me.btnUser10Erase, "btnUser10Erase")
        Me.btnUser10Erase.Name = "btnUser10Erase"
        Me.btnUser10Erase.UseVisualStyleBackColor = True
        '
        'txtUserName10
        '
        resources.ApplyResources(Me.txtUserName10, "txtUserName10")
        Me.txtUserName10.Name = "txtUserName10"
        '
        'lblUser10
        '
        Me.lblUser10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser10, "lblUser10")
        Me.lblUser10.Name = "lblUser10"
        '
        'btnUser9Erase
        '
        resources.ApplyResources(Me.btnUser9Erase, "btnUser9Erase")
        Me.btnUser9Erase.Name = "btnUser9Erase"
        Me.btnUser9Erase.UseVisualStyleBackColor = True
        '
        'txtUserName9
        '
        resources.ApplyResources(Me.txtUserName9, "txtUserName9")
        Me.txtUserName9.Name = "txtUserName9"
        '
        'lblUser9
        '
        Me.lblUser9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser9, "lblUser9")
        Me.lblUser9.Name = "lblUser9"
        '
        'btnUser8Erase
        '
        Me.btnUser8Erase.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnUser8Erase, "btnUser8Erase")
        Me.btnUser8Erase.Name = "btnUser8Erase"
        Me.btnUser8Erase.UseVisualStyleBackColor = False
        '
        'txtUserName8
        '
        resources.ApplyResources(Me.txtUserName8, "txtUserName8")
        Me.txtUserName8.Name = "txtUserName8"
        '
        'lblUser8
        '
        Me.lblUser8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser8, "lblUser8")
        Me.lblUser8.Name = "lblUser8"
        '
        'btnUser7Erase
        '
        resources.ApplyResources(Me.btnUser7Erase, "btnUser7Erase")
        Me.btnUser7Erase.Name = "btnUser7Erase"
        Me.btnUser7Erase.UseVisualStyleBackColor = True
        '
        'txtUserName7
        '
        resources.ApplyResources(Me.txtUserName7, "txtUserName7")
        Me.txtUserName7.Name = "txtUserName7"
        '
        'lblUser7
        '
        Me.lblUser7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser7, "lblUser7")
        Me.lblUser7.Name = "lblUser7"
        '
        'btnUser6Erase
        '
        resources.ApplyResources(Me.btnUser6Erase, "btnUser6Erase")
        Me.btnUser6Erase.Name = "btnUser6Erase"
        Me.btnUser6Erase.UseVisualStyleBackColor = True
        '
        'txtUserName6
        '
        resources.ApplyResources(Me.txtUserName6, "txtUserName6")
        Me.txtUserName6.Name = "txtUserName6"
        '
        'lblUser6
        '
        Me.lblUser6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser6, "lblUser6")
        Me.lblUser6.Name = "lblUser6"
        '
        'btnUser5Erase
        '
        resources.ApplyResources(Me.btnUser5Erase, "btnUser5Erase")
        Me.btnUser5Erase.Name = "btnUser5Erase"
        Me.btnUser5Erase.UseVisualStyleBackColor = True
        '
        'txtUserName5
        '
        resources.ApplyResources(Me.txtUserName5, "txtUserName5")
        Me.txtUserName5.Name = "txtUserName5"
        '
        'lblUser5
        '
        Me.lblUser5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser5, "lblUser5")
        Me.lblUser5.Name = "lblUser5"
        '
        'btnUser4Erase
        '
        resources.ApplyResources(Me.btnUser4Erase, "btnUser4Erase")
        Me.btnUser4Erase.Name = "btnUser4Erase"
        Me.btnUser4Erase.UseVisualStyleBackColor = True
        '
        'txtUserName4
        '
        resources.ApplyResources(Me.txtUserName4, "txtUserName4")
        Me.txtUserName4.Name = "txtUserName4"
        '
        'lblUser4
        '
        Me.lblUser4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser4, "lblUser4")
        Me.lblUser4.Name = "lblUser4"
        '
        'btnUser3Erase
        '
        resources.ApplyResources(Me.btnUser3Erase, "btnUser3Erase")
        Me.btnUser3Erase.Name = "btnUser3Erase"
        Me.btnUser3Erase.UseVisualStyleBackColor = True
        '
        'txtUserName3
        '
        resources.ApplyResources(Me.txtUserName3, "txtUserName3")
        Me.txtUserName3.Name = "txtUserName3"
        '
        'lblUser3
        '
        Me.lblUser3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser3, "lblUser3")
        Me.lblUser3.Name = "lblUser3"
        '
        'btnUser2Erase
        '
        resources.ApplyResources(Me.btnUser2Erase, "btnUser2Erase")
        Me.btnUser2Erase.Name = "btnUser2Erase"
        Me.btnUser2Erase.UseVisualStyleBackColor = True
        '
        'txtUserName2
        '
        resources.ApplyResources(Me.txtUserName2, "txtUserName2")
        Me.txtUserName2.Name = "txtUserName2"
        '
        'lblUser2
        '
        Me.lblUser2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser2, "lblUser2")
        Me.lblUser2.Name = "lblUser2"
        '
        'txtUserName1
        '
        resources.ApplyResources(Me.txtUserName1, "txtUserName1")
        Me.txtUserName1.Name = "txtUserName1"
        '
        'lblUser1
        '
        Me.lblUser1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUser1, "lblUser1")
        Me.lblUser1.Name = "lblUser1"
        '
        'pnlUserHeader
        '
        Me.pnlUserHeader.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pnlUserHeader.Controls.Add(Me.lblDivider)
        Me.pnlUserHeader.Controls.Add(Me.lblUserCode)
        Me.pnlUserHeader.Controls.Add(Me.lblUserOperation)
        Me.pnlUserHeader.Controls.Add(Me.lblUserName)
        Me.pnlUserHeader.Controls.Add(Me.lblUserTypes)
        Me.pnlUserHeader.Controls.Add(Me.lblUserNumber)
        resources.ApplyResources(Me.pnlUserHeader, "pnlUserHeader")
        Me.pnlUserHeader.Name = "pnlUserHeader"
        '
        'lblDivider
        '
        Me.lblDivider.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblDivider, "lblDivider")
        Me.lblDivider.Name = "lblDivider"
        '
        'lblUserCode
        '
        Me.lblUserCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserCode, "lblUserCode")
        Me.lblUserCode.Name = "lblUserCode"
        '
        'lblUserOperation
        '
        Me.lblUserOperation.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserOperation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserOperation, "lblUserOperation")
        Me.lblUserOperation.Name = "lblUserOperation"
        '
        'lblUserName
        '
        Me.lblUserName.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserName, "lblUserName")
        Me.lblUserName.Name = "lblUserName"
        '
        'lblUserTypes
        '
        Me.lblUserTypes.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserTypes, "lblUserTypes")
        Me.lblUserTypes.Name = "lblUserTypes"
        '
        'lblUserNumber
        '
        Me.lblUserNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblUserNumber, "lblUserNumber")
        Me.lblUserNumber.Name = "lblUserNumber"
        '
        'picRadioKey4Button
        '
        Me.picRadioKey4Button.Image = My.Resources.Resources.RadioKey4Button
        resources.ApplyResources(Me.picRadioKey4Button, "picRadioKey4Button")
        Me.picRadioKey4Button.Name = "picRadioKey4Button"
        Me.picRadioKey4Button.TabStop = False
        '
        'PageR8_R16Users
        '
        Me.Controls.Add(Me.picRadioKey4Button)
        Me.Controls.Add(Me.pnlUserCodeData)
        Me.Controls.Add(Me.pnlUserHeader)
        Me.Name = "PageR8_R16Users"
        resources.ApplyResources(Me, "$this")
        Me.pnlUserCodeData.ResumeLayout(False)
        Me.pnlUserCodeData.PerformLayout()
        Me.pnlUserHeader.ResumeLayout(False)
        CType(Me.picRadioKey4Button, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlUserCodeData As System.Windows.Forms.Panel
    Friend WithEvents lblUser15Type As System.Windows.Forms.Label
    Friend WithEvents lblUser14Type As System.Windows.Forms.Label
    Friend WithEvents lblUser13Type As System.Windows.Forms.Label
    Friend WithEvents lblUser12Type As System.Windows.Forms.Label
    Friend WithEvents lblUser11Type As System.Windows.Forms.Label
    Friend WithEvents lblUser10Type As System.Windows.Forms.Label
    Friend WithEvents lblUser9Type As System.Windows.Forms.Label
    Friend WithEvents lblUser8Type As System.Windows.Forms.Label
    Friend WithEvents lblUser7Type As System.Windows.Forms.Label
    Friend WithEvents lblUser6Type As System.Windows.Forms.Label
    Friend WithEvents lblUser5Type As System.Windows.Forms.Label
    Friend WithEvents lblUser4Type As System.Windows.Forms.Label
    Friend WithEvents lblUser3Type As System.Windows.Forms.Label
    Friend WithEvents lblUser2Type As System.Windows.Forms.Label
    Friend WithEvents lblUser1Type As System.Windows.Forms.Label
    Friend WithEvents txtUser15Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser14Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser13Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser12Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser11Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser10Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser9Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser8Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser7Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser6Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser5Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser4Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser3Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser2Code As System.Windows.Forms.TextBox
    Friend WithEvents txtUser1Code As System.Windows.Forms.TextBox
    Friend WithEvents cboUser15Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser14Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser13Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser12Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser11Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser10Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser9Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser8Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser7Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser6Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser5Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser4Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser3Operation As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser2Operation As System.Windows.Forms.ComboBox
    Friend WithEvents btnUser15Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName15 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser15 As System.Windows.Forms.Label
    Friend WithEvents btnUser14Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName14 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser14 As System.Windows.Forms.Label
    Friend WithEvents btnUser13Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName13 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser13 As System.Windows.Forms.Label
    Friend WithEvents btnUser12Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName12 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser12 As System.Windows.Forms.Label
    Friend WithEvents btnUser11Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName11 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser11 As System.Windows.Forms.Label
    Friend WithEvents btnUser10Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName10 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser10 As System.Windows.Forms.Label
    Friend WithEvents btnUser9Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName9 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser9 As System.Windows.Forms.Label
    Friend WithEvents btnUser8Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName8 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser8 As System.Windows.Forms.Label
    Friend WithEvents btnUser7Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName7 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser7 As System.Windows.Forms.Label
    Friend WithEvents btnUser6Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName6 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser6 As System.Windows.Forms.Label
    Friend WithEvents btnUser5Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName5 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser5 As System.Windows.Forms.Label
    Friend WithEvents btnUser4Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName4 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser4 As System.Windows.Forms.Label
    Friend WithEvents btnUser3Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName3 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser3 As System.Windows.Forms.Label
    Friend WithEvents btnUser2Erase As System.Windows.Forms.Button
    Friend WithEvents txtUserName2 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser2 As System.Windows.Forms.Label
    Friend WithEvents txtUserName1 As System.Windows.Forms.TextBox
    Friend WithEvents lblUser1 As System.Windows.Forms.Label
    Friend WithEvents pnlUserHeader As System.Windows.Forms.Panel
    Friend WithEvents lblUserCode As System.Windows.Forms.Label
    Friend WithEvents lblUserOperation As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents lblUserTypes As System.Windows.Forms.Label
    Friend WithEvents lblUserNumber As System.Windows.Forms.Label
    Friend WithEvents lblInstallerCode As System.Windows.Forms.Label
    Friend WithEvents lblUserCode1 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode15 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode14 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode13 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode12 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode11 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode10 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode9 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode8 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode7 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode6 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode5 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode4 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode3 As System.Windows.Forms.Label
    Friend WithEvents lblUserCode2 As System.Windows.Forms.Label
    Friend WithEvents lblInstallerCodeOption As System.Windows.Forms.Label
    Friend WithEvents txtInstallerCode As System.Windows.Forms.TextBox
    Friend WithEvents lblDivider As System.Windows.Forms.Label
    Friend WithEvents picRadioKey4Button As System.Windows.Forms.PictureBox

End Class
