' A user control for a dialler settings page that exposes its text boxes, check box, combo boxes,
' labels and button as public fields, builds them through InitializeComponent in the constructor
' and releases them through Dispose.
Partial Public Class pageD24Dialler
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public WithEvents fields let code outside this control read and set these controls directly
    ''' and attach handlers with Handles clauses.
    ''' </summary>
    Public WithEvents txtDiallerPhone1 As System.Windows.Forms.TextBox
    Public WithEvents txtDiallerFirstTestCallTime As System.Windows.Forms.TextBox
    Public WithEvents chkDiallerAlarmMultipleReport As System.Windows.Forms.CheckBox
    Public WithEvents btnDiallerDefault As System.Windows.Forms.Button
    Public WithEvents cboDiallerAlarmRestoreReport As System.Windows.Forms.ComboBox
    Public WithEvents lblDiallerNumberOfRings As System.Windows.Forms.Label
    Public WithEvents lblDiallerOpenCloseReport As System.Windows.Forms.Label
    Public WithEvents lblDiallerDialType As System.Windows.Forms.Label
    Public WithEvents txtDiallerCodeAdministrator As System.Windows.Forms.TextBox
    Public WithEvents txtDiallerCodeArea1 As System.Windows.Forms.TextBox
    Public WithEvents txtDiallerClosePhoneNumber As System.Windows.Forms.TextBox
    Public WithEvents txtDiallerCodeArea2 As System.Windows.Forms.TextBox
    Public WithEvents txtDiallerCodeArea3 As System.Windows.Forms.TextBox
    Public WithEvents cboDiallerReportingFormat As System.Windows.Forms.ComboBox

    Private blnDataChanged As Boolean
    Private blnFormLoaded As Boolean
    Private strOriginalValue As String

    Public Event RequestDefaultDiallerOptions As RequestDefaultDiallerOptionsEventHandler

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is only set if something assigns a container, so it may still be Nothing, and
        ' this check avoids calling Dispose on Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not components exists, so the control and its child
        ' controls are still released.
        MyBase.Dispose(disposing)
    End Sub

End Class
