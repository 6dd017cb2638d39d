' Shows and edits one customer's access-control options as checkboxes and numeric textboxes, all
' backed by a single row of tblD8_D16AccessControl keyed by CustomerID. The options cover reader
' addresses, arming, door zones, per-reader auxiliary outputs, timers, request-to-exit and strobe.
' On Load the controls are shown, hidden or relabelled from Globals.cCustomer.ProductModel and
' Version, the row is read once through RefreshFormData, and CheckChanges paints red the options
' flagged by CheckData.OptionsChanged. Each control's Validated event sets blnDataChanged, and
' SaveFormData writes every field back in one UPDATE only while that flag is set. Four options are
' mirrored with other pages: local edits raise SharedOptionChanged, and incoming ones arrive
' through ExternalSharedOptionChanged.
Imports System.ComponentModel

Public Class pageD8_D16AccessControl

    ''' <summary>
    ''' Table name passed to clsDatabase.CreateRecordIfNotExisting; the SELECT and UPDATE statements
    ''' spell the same name literally, so a rename must touch all three places.
    ''' </summary>
    Private Const PageTable As String = "tblD8_D16AccessControl"
    ''' <summary>
    ''' Dirty flag: set by ControlValidated and ExternalSharedOptionChanged, cleared by SaveFormData
    ''' and RefreshFormData; SaveFormData issues the UPDATE only while it is True.
    ''' </summary>
    Private blnDataChanged As Boolean
    ' Set to true after the form data has been loaded and initialised
    Private blnFormDataLoaded As Boolean
    ' Used for storing the original text of the tabmain.mintactivepage
    Private strOriginalText As String

    ''' <summary>
    ''' Raised from SharedControlValidated when one of the four mirrored checkboxes (single-read
    ''' pushbutton arming and the three request-to-exit options) is validated. It carries the option
    ''' and its Checked value, a Boolean boxed in Object, so a listener can hand it to another
    ''' page's ExternalSharedOptionChanged.
    ''' </summary>
    Friend Event SharedOptionChanged(ByVal ChangedOption As clsD8_D16.ProductOption, ByVal OptionValue As Object)

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs in three steps whose order matters: model and version decide which controls are visible
    ''' or enabled and what their text is, then the row is loaded the first time only, then change
    ''' highlighting is applied. Because RefreshFormData is guarded by blnFormDataLoaded, setting
    ''' that flag before the call is what lets the load actually run.
    ''' </summary>
    Private Sub pageD8_D16AccessControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Disable some items not appropriate to D8 models
        Select Case Globals.cCustomer.ProductModel
            ' Models in this list get only zones 1 to 8, so zones 9 to 16 are hidden.
            ' RefreshFormData and UpdateDatabase likewise skip those columns for every model
            ' outside their D16 list, so hidden zones are neither read nor overwritten.
            Case LorroTix.ProductModels.D8, LorroTix.ProductModels.D8Version4, LorroTix.ProductModels.D8Voice, LorroTix.ProductModels.D8Version5, LorroTix.ProductModels.D8X3G, LorroTix.ProductModels.D8X4G
                chkAccessDoorZone9.Visible = False
                chkAccessDoorZone10.Visible = False
                chkAccessDoorZone11.Visible = False
                chkAccessDoorZone12.Visible = False
                chkAccessDoorZone13.Visible = False
                chkAccessDoorZone14.Visible = False
                chkAccessDoorZone15.Visible = False
                chkAccessDoorZone16.Visible = False
        End Select
        ' D16xCBus is handled by its own Case below and only gets the strobe setting; its aux 5 to
        ' 8 and DOTL timer controls keep whatever text and state the designer gave them. Models
        ' matching neither Case leave all these controls untouched.
        Select Case Globals.cCustomer.ProductModel
            Case LorroTix.ProductModels.D8, LorroTix.ProductModels.D8Version5, LorroTix.ProductModels.D8Version4, LorroTix.ProductModels.D8Voice, LorroTix.ProductModels.D16, LorroTix.ProductModels.D16Version5, LorroTix.ProductModels.D16Voice, LorroTix.ProductModels.D8X3G, LorroTix.ProductModels.D16X3G, LorroTix.ProductModels.D8X4G, LorroTix.ProductModels.D16X4G
                ' With a Version of 80 or more, the aux 5 to 8 outputs and the two DOTL timer unit
                ' options get full labels and are enabled. Below 80 they keep only the parameter
                ' code as text and are disabled, though RefreshFormData and UpdateDatabase still
                ' load and save their values.
                If Globals.cCustomer.Version >= 80 Then
                    chkAccessReader1OutputAux5.Text = "P318E5E: Aux 5"
                    chkAccessReader1OutputAux6.Text = "P318E6E: Aux 6"
                    chkAccessReader1OutputAux7.Text = "P318E7E: Aux 7"
                    chkAccessReader1OutputAux8.Text = "P318E8E: Aux 8"
                    chkAccessReader2OutputAux5.Text = "P328E5E: Aux 5"
                    chkAccessReader2OutputAux6.Text = "P328E6E: Aux 6"
                    chkAccessReader2OutputAux7.Text = "P328E7E: Aux 7"
                    chkAccessReader2OutputAux8.Text = "P328E8E: Aux 8"
                    chkAccessReader3OutputAux5.Text = "P338E5E: Aux 5"
                    chkAccessReader3OutputAux6.Text = "P338E6E: Aux 6"
                    chkAccessReader3OutputAux7.Text = "P338E7E: Aux 7"
                    chkAccessReader3OutputAux8.Text = "P338E8E: Aux 8"
                    chkAccessReader1OutputAux5.Enabled = True
                    chkAccessReader1OutputAux6.Enabled = True
                    chkAccessReader1OutputAux7.Enabled = True
                    chkAccessReader1OutputAux8.Enabled = True
                    chkAccessReader2OutputAux5.Enabled = True
                    chkAccessReader2OutputAux6.Enabled = True
                    chkAccessReader2OutputAux7.Enabled = True
                    chkAccessReader2OutputAux8.Enabled = True
                    chkAccessReader3OutputAux5.Enabled = True
                    chkAccessReader3OutputAux6.Enabled = True
                    chkAccessReader3OutputAux7.Enabled = True
                    chkAccessReader3OutputAux8.Enabled = True
                    chkAccessDoorDOTLTimerToMinutes.Text = "P305E3E: DOTL Timer P304E to minutes"
                    chkAccessDoorDOTLTimerToHours.Text = "P305E4E: DOTL Timer P304E to hours"
                    chkAccessDoorDOTLTimerToMinutes.Enabled = True
                    chkAccessDoorDOTLTimerToHours.Enabled = True

                Else
                    ' Below the threshold each label is cut back to its parameter code and colon,
                    ' with the descriptive part dropped.
                    chkAccessReader1OutputAux5.Text = "P318E5E:"
                    chkAccessReader1OutputAux6.Text = "P318E6E:"
                    chkAccessReader1OutputAux7.Text = "P318E7E:"
                    chkAccessReader1OutputAux8.Text = "P318E8E:"
                    chkAccessReader2OutputAux5.Text = "P328E5E:"
                    chkAccessReader2OutputAux6.Text = "P328E6E:"
                    chkAccessReader2OutputAux7.Text = "P328E7E:"
                    chkAccessReader2OutputAux8.Text = "P328E8E:"
                    chkAccessReader3OutputAux5.Text = "P338E5E:"
                    chkAccessReader3OutputAux6.Text = "P338E6E:"
                    chkAccessReader3OutputAux7.Text = "P338E7E:"
                    chkAccessReader3OutputAux8.Text = "P338E8E:"
                    chkAccessReader1OutputAux5.Enabled = False
                    chkAccessReader1OutputAux6.Enabled = False
                    chkAccessReader1OutputAux7.Enabled = False
                    chkAccessReader1OutputAux8.Enabled = False
                    chkAccessReader2OutputAux5.Enabled = False
                    chkAccessReader2OutputAux6.Enabled = False
                    chkAccessReader2OutputAux7.Enabled = False
                    chkAccessReader2OutputAux8.Enabled = False
                    chkAccessReader3OutputAux5.Enabled = False
                    chkAccessReader3OutputAux6.Enabled = False
                    chkAccessReader3OutputAux7.Enabled = False
                    chkAccessReader3OutputAux8.Enabled = False
                    chkAccessDoorDOTLTimerToMinutes.Text = "P305E3E:"
                    chkAccessDoorDOTLTimerToHours.Text = "P305E4E:"
                    chkAccessDoorDOTLTimerToMinutes.Enabled = False
                    chkAccessDoorDOTLTimerToHours.Enabled = False
                End If
                ' The strobe option has a separate threshold: Version 53 or more for this group
                ' and 11 or more for D16xCBus, matching the tests RefreshFormData uses before
                ' loading its value. Example: a D16 at Version 60 gets the strobe enabled but aux
                ' 5 to 8 disabled, since 60 is at least 53 but below 80.
                If Globals.cCustomer.Version >= 53 Then
                    chkAccessReaderEnableStrobe.Enabled = True
                    chkAccessReaderEnableStrobe.Text = LocRM.GetString("D8_P301E8E:EnableStrobeonReaderArming/Disarming")
                Else
                    chkAccessReaderEnableStrobe.Enabled = False
                    chkAccessReaderEnableStrobe.Text = "P301E8E:"
                End If
            Case LorroTix.ProductModels.D16xCBus
                If Globals.cCustomer.Version >= 11 Then
                    chkAccessReaderEnableStrobe.Enabled = True
                    chkAccessReaderEnableStrobe.Text = LocRM.GetString("D8_P301E8E:EnableStrobeonReaderArming/Disarming")
                Else
                    chkAccessReaderEnableStrobe.Enabled = False
                    chkAccessReaderEnableStrobe.Text = "P301E8E:"
                End If
        End Select
        ' Only the first Load reads the row. Later Loads, and any Load after
        ' ExternalSharedOptionChanged has already loaded it, keep the controls' current and
        ' possibly unsaved values.
        If Not blnFormDataLoaded Then
            blnFormDataLoaded = True
            RefreshFormData()
        End If
        ' Called on every Load, outside the first-load guard, so highlighting is reapplied each
        ' time the page loads.
        CheckChanges()
    End Sub

    ''' <summary>
    ''' Public save entry point for the page: it writes only when something changed and always
    ''' clears the dirty flag afterwards, so a second call with no new edits does nothing.
    ''' </summary>
    Public Sub SaveFormData()
        ' Validate runs validation on the control that currently has focus. When that control
        ' passes, its Validated event sets blnDataChanged before the test below; without this call
        ' the last edit made before saving could be missed.
        Validate()
        If blnDataChanged Then
            UpdateDatabase()
        End If
        ' Cleared whether or not the UPDATE succeeded.
        blnDataChanged = False
    End Sub

    ''' <summary>
    ''' Public reload that overwrites every control with the stored row. It does nothing until
    ''' blnFormDataLoaded is True, so a call made before the first Load or
    ''' ExternalSharedOptionChanged has no effect.
    ''' </summary>
    Public Sub RefreshFormData()
        If blnFormDataLoaded Then
            Dim strSQL As String
            Dim strCustomer As String
            Dim ds As New DataTable

            strCustomer = Globals.cCustomer.CustomerID.ToString
            ' Ensures a row exists for this customer, so that Rows(0) below has something to read
            ' and the later UPDATE, which never inserts, has a row to change.
            clsDatabase.CreateRecordIfNotExisting(PageTable, strCustomer)
            ' CustomerID is concatenated as its ToString text without quotes, so the column is
            ' compared as a number.
            strSQL = "SELECT * from tblD8_D16AccessControl WHERE CustomerID = " & strCustomer
            ' FillDataTable's Boolean result decides between reading the row and showing a
            ' database error; when it fails, the controls keep their previous values.
            If clsDatabase.FillDataTable(ds, strSQL) Then
                Try
                    ' Only the first row is read. Each CBool conversion throws on a value it can't
                    ' convert, such as DBNull; the Catch then abandons the remaining assignments,
                    ' leaving the later controls with their earlier values.
                    With ds.Rows(0)
                        chkAccessUseReaderAddresses.Checked = CBool(.Item("AccessUseReaderAddresses"))
                        chkAccessArmDoubleRead.Checked = CBool(.Item("AccessArmDoubleRead"))
                        chkAccessArmSingleReadPushbutton.Checked = CBool(.Item("AccessArmSingleReadPushbutton"))
                        chkAccessDisarm.Checked = CBool(.Item("AccessDisarm"))
                        chkAccessLatchOrZoneFollow.Checked = CBool(.Item("AccessLatchOrZoneFollow"))
                        chkAccessDoorOutputExpanderZone.Checked = CBool(.Item("AccessDoorOutputExpanderZone"))
                        chkAccessDoorDOTLTimerToMinutes.Checked = CBool(.Item("AccessDoorDOTLTimerToMinutes"))
                        chkAccessDoorDOTLTimerToHours.Checked = CBool(.Item("AccessDoorDOTLTimerToHours"))
                        chkAccessDoorFlashKeypad.Checked = CBool(.Item("AccessDoorFlashKeypad"))
                        chkAccessReader1OutputAux1.Checked = CBool(.Item("AccessReader1OutputAux1"))
                        chkAccessReader1OutputAux2.Checked = CBool(.Item("AccessReader1OutputAux2"))
                        chkAccessReader1OutputAux3.Checked = CBool(.Item("AccessReader1OutputAux3"))
                        chkAccessReader1OutputAux4.Checked = CBool(.Item("AccessReader1OutputAux4"))
                        chkAccessReader1OutputAux5.Checked = CBool(.Item("AccessReader1OutputAux5"))
                        chkAccessReader1OutputAux6.Checked = CBool(.Item("AccessReader1OutputAux6"))
                        chkAccessReader1OutputAux7.Checked = CBool(.Item("AccessReader1OutputAux7"))
                        chkAccessReader1OutputAux8.Checked = CBool(.Item("AccessReader1OutputAux8"))
                        chkAccessReader2OutputAux1.Checked = CBool(.Item("AccessReader2OutputAux1"))
                        chkAccessReader2OutputAux2.Checked = CBool(.Item("AccessReader2OutputAux2"))
                        chkAccessReader2OutputAux3.Checked = CBool(.Item("AccessReader2OutputAux3"))
                        chkAccessReader2OutputAux4.Checked = CBool(.Item("AccessReader2OutputAux4"))
                        chkAccessReader2OutputAux5.Checked = CBool(.Item("AccessReader2OutputAux5"))
                        chkAccessReader2OutputAux6.Checked = CBool(.Item("AccessReader2OutputAux6"))
                        chkAccessReader2OutputAux7.Checked = CBool(.Item("AccessReader2OutputAux7"))
                        chkAccessReader2OutputAux8.Checked = CBool(.Item("AccessReader2OutputAux8"))
                        chkAccessReader3OutputAux1.Checked = CBool(.Item("AccessReader3OutputAux1"))
                        chkAccessReader3OutputAux2.Checked = CBool(.Item("AccessReader3OutputAux2"))
                        chkAccessReader3OutputAux3.Checked = CBool(.Item("AccessReader3OutputAux3"))
                        chkAccessReader3OutputAux4.Checked = CBool(.Item("AccessReader3OutputAux4"))
                        chkAccessReader3OutputAux5.Checked = CBool(.Item("AccessReader3OutputAux5"))
                        chkAccessReader3OutputAux6.Checked = CBool(.Item("AccessReader3OutputAux6"))
                        chkAccessReader3OutputAux7.Checked = CBool(.Item("AccessReader3OutputAux7"))
                        chkAccessReader3OutputAux8.Checked = CBool(.Item("AccessReader3OutputAux8"))
                        chkAccessDoorZone1.Checked = CBool(.Item("AccessDoorZone1"))
                        chkAccessDoorZone2.Checked = CBool(.Item("AccessDoorZone2"))
                        chkAccessDoorZone3.Checked = CBool(.Item("AccessDoorZone3"))
                        chkAccessDoorZone4.Checked = CBool(.Item("AccessDoorZone4"))
                        chkAccessDoorZone5.Checked = CBool(.Item("AccessDoorZone5"))
                        chkAccessDoorZone6.Checked = CBool(.Item("AccessDoorZone6"))
                        chkAccessDoorZone7.Checked = CBool(.Item("AccessDoorZone7"))
                        chkAccessDoorZone8.Checked = CBool(.Item("AccessDoorZone8"))
                        ' The same six D16 models that keep zones 9 to 16 visible; for any other
                        ' model those checkboxes are not loaded from the row.
                        If (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16) OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus) OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16Voice) OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16Version5) OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16X3G) OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16X4G) Then
                            chkAccessDoorZone9.Checked = CBool(.Item("AccessDoorZone9"))
                            chkAccessDoorZone10.Checked = CBool(.Item("AccessDoorZone10"))
                            chkAccessDoorZone11.Checked = CBool(.Item("AccessDoorZone11"))
                            chkAccessDoorZone12.Checked = CBool(.Item("AccessDoorZone12"))
                            chkAccessDoorZone13.Checked = CBool(.Item("AccessDoorZone13"))
                            chkAccessDoorZone14.Checked = CBool(.Item("AccessDoorZone14"))
                            chkAccessDoorZone15.Checked = CBool(.Item("AccessDoorZone15"))
                            chkAccessDoorZone16.Checked = CBool(.Item("AccessDoorZone16"))
                        End If
                        ' Timers are copied as text, and ToString on DBNull gives an empty string
                        ' rather than throwing, so a missing value shows as a blank box.
                        txtAccessDoorLeftOpenTime.Text = .Item("AccessDoorLeftOpenTime").ToString
                        txtAccessReader1OutputTimer.Text = .Item("AccessReader1OutputTimer").ToString
                        txtAccessReader2OutputTimer.Text = .Item("AccessReader2OutputTimer").ToString
                        txtAccessReader3OutputTimer.Text = .Item("AccessReader3OutputTimer").ToString
                        chkAccessReader1RequestToExit.Checked = CBool(.Item("AccessReader1RequestToExit"))
                        chkAccessReader2RequestToExit.Checked = CBool(.Item("AccessReader2RequestToExit"))
                        chkAccessReader3RequestToExit.Checked = CBool(.Item("AccessReader3RequestToExit"))
                        ' The strobe value is loaded only when Load enabled the control under the
                        ' same model and version tests. Otherwise the checkbox keeps its designer
                        ' state, and UpdateDatabase later writes that state.
                        Select Case Globals.cCustomer.ProductModel
                            Case LorroTix.ProductModels.D16xCBus
                                If Globals.cCustomer.Version >= 11 Then
                                    chkAccessReaderEnableStrobe.Checked = CBool(.Item("AccessReaderEnableStrobe"))
                                End If
                            Case LorroTix.ProductModels.D16, LorroTix.ProductModels.D8, LorroTix.ProductModels.D8Version4, LorroTix.ProductModels.D8Version5, LorroTix.ProductModels.D16Version5, LorroTix.ProductModels.D8Voice, LorroTix.ProductModels.D16Voice, LorroTix.ProductModels.D8X3G, LorroTix.ProductModels.D16X3G, LorroTix.ProductModels.D8X4G, LorroTix.ProductModels.D16X4G
                                If Globals.cCustomer.Version >= 53 Then
                                    chkAccessReaderEnableStrobe.Checked = CBool(.Item("AccessReaderEnableStrobe"))
                                End If
                        End Select
                    End With
                Catch ex As Exception
                    ' Any exception while copying fields lands here; the message is shown, and
                    ' execution continues on to clear blnDataChanged.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
                End Try
            Else
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Programmatic Checked and Text changes don't raise Validated, so after a reload the
            ' page counts as unchanged until the user edits something or an external option
            ' arrives.
            blnDataChanged = False
        End If
    End Sub

    ''' <summary>
    ''' Builds one UPDATE that writes every control's current value for the current customer and
    ''' runs it through clsDatabase.ExecuteSQLUpdateStatement. It is called only from SaveFormData.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim strSQL As String = "UPDATE tblD8_D16AccessControl SET "
        ' Boolean.ToString yields the words True or False, which go into the statement unquoted,
        ' e.g. "AccessDisarm = False, ".
        strSQL &= "AccessUseReaderAddresses = " & chkAccessUseReaderAddresses.Checked.ToString & ", "
        strSQL &= "AccessArmDoubleRead = " & chkAccessArmDoubleRead.Checked.ToString & ", "
        strSQL &= "AccessArmSingleReadPushbutton = " & chkAccessArmSingleReadPushbutton.Checked.ToString & ", "
        strSQL &= "AccessDisarm = " & chkAccessDisarm.Checked.ToString & ", "
        strSQL &= "AccessLatchOrZoneFollow = " & chkAccessLatchOrZoneFollow.Checked.ToString & ", "
        strSQL &= "AccessDoorOutputExpanderZone = " & chkAccessDoorOutputExpanderZone.Checked.ToString & ", "
        strSQL &= "AccessDoorDOTLTimerToMinutes = " & chkAccessDoorDOTLTimerToMinutes.Checked.ToString & ", "
        strSQL &= "AccessDoorDOTLTimerToHours = " & chkAccessDoorDOTLTimerToHours.Checked.ToString & ", "
        strSQL &= "AccessDoorFlashKeypad = " & chkAccessDoorFlashKeypad.Checked.ToString & ", "
        strSQL &= "AccessReader1OutputAux1 = " & chkAccessReader1OutputAux1.Checked.ToString & ", "
        strSQL &= "AccessReader1OutputAux2 = " & chkAccessReader1OutputAux2.Checked.ToString & ", "
        strSQL &= "AccessReader1OutputAux3 = " & chkAccessReader1OutputAux3.Checked.ToString & ", "
        strSQL &= "AccessReader1OutputAux4 = " & chkAccessReader1OutputAux4.Checked.ToString & ", "
        strSQL &= "AccessReader1OutputAux5 = " & chkAccessReader1OutputAux5.Checked.ToString & ", "
        strSQL &= "AccessReader1OutputAux6 = " & chkAccessReader1OutputAux6.Checked.ToString & ", "
        strSQL &= "AccessReader1OutputAux7 = " & chkAccessReader1OutputAux7.Checked.ToString & ", "
        strSQL &= "AccessReader1OutputAux8 = " & chkAccessReader1OutputAux8.Checked.ToString & ", "
        strSQL &= "AccessReader2OutputAux1 = " & chkAccessReader2OutputAux1.Checked.ToString & ", "
        strSQL &= "AccessReader2OutputAux2 = " & chkAccessReader2OutputAux2.Checked.ToString & ", "
        strSQL &= "AccessReader2OutputAux3 = " & chkAccessReader2OutputAux3.Checked.ToString & ", "
        strSQL &= "AccessReader2OutputAux4 = " & chkAccessReader2OutputAux4.Checked.ToString & ", "
        strSQL &= "AccessReader2OutputAux5 = " & chkAccessReader2OutputAux5.Checked.ToString & ", "
        strSQL &= "AccessReader2OutputAux6 = " & chkAccessReader2OutputAux6.Checked.ToString & ", "
        strSQL &= "AccessReader2OutputAux7 = " & chkAccessReader2OutputAux7.Checked.ToString & ", "
        strSQL &= "AccessReader2OutputAux8 = " & chkAccessReader2OutputAux8.Checked.ToString & ", "
        strSQL &= "AccessReader3OutputAux1 = " & chkAccessReader3OutputAux1.Checked.ToString & ", "
        strSQL &= "AccessReader3OutputAux2 = " & chkAccessReader3OutputAux2.Checked.ToString & ", "
        strSQL &= "AccessReader3OutputAux3 = " & chkAccessReader3OutputAux3.Checked.ToString & ", "
        strSQL &= "AccessReader3OutputAux4 = " & chkAccessReader3OutputAux4.Checked.ToString & ", "
        strSQL &= "AccessReader3OutputAux5 = " & chkAccessReader3OutputAux5.Checked.ToString & ", "
        strSQL &= "AccessReader3OutputAux6 = " & chkAccessReader3OutputAux6.Checked.ToString & ", "
        strSQL &= "AccessReader3OutputAux7 = " & chkAccessReader3OutputAux7.Checked.ToString & ", "
        strSQL &= "AccessReader3OutputAux8 = " & chkAccessReader3OutputAux8.Checked.ToString & ", "
        strSQL &= "AccessDoorZone1 = " & chkAccessDoorZone1.Checked.ToString & ", "
        strSQL &= "AccessDoorZone2 = " & chkAccessDoorZone2.Checked.ToString & ", "
        strSQL &= "AccessDoorZone3 = " & chkAccessDoorZone3.Checked.ToString & ", "
        strSQL &= "AccessDoorZone4 = " & chkAccessDoorZone4.Checked.ToString & ", "
        strSQL &= "AccessDoorZone5 = " & chkAccessDoorZone5.Checked.ToString & ", "
        strSQL &= "AccessDoorZone6 = " & chkAccessDoorZone6.Checked.ToString & ", "
        strSQL &= "AccessDoorZone7 = " & chkAccessDoorZone7.Checked.ToString & ", "
        strSQL &= "AccessDoorZone8 = " & chkAccessDoorZone8.Checked.ToString & ", "
        ' Same D16 model list as in RefreshFormData. For other models zones 9 to 16 are left out
        ' of the SET list, so their stored values stay as they were.
        If (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16) OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus) OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16Voice) OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16Version5) OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16X3G) OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16X4G) Then
            strSQL &= "AccessDoorZone9 = " & chkAccessDoorZone9.Checked.ToString & ", "
            strSQL &= "AccessDoorZone10 = " & chkAccessDoorZone10.Checked.ToString & ", "
            strSQL &= "AccessDoorZone11 = " & chkAccessDoorZone11.Checked.ToString & ", "
            strSQL &= "AccessDoorZone12 = " & chkAccessDoorZone12.Checked.ToString & ", "
            strSQL &= "AccessDoorZone13 = " & chkAccessDoorZone13.Checked.ToString & ", "
            strSQL &= "AccessDoorZone14 = " & chkAccessDoorZone14.Checked.ToString & ", "
            strSQL &= "AccessDoorZone15 = " & chkAccessDoorZone15.Checked.ToString & ", "
            strSQL &= "AccessDoorZone16 = " & chkAccessDoorZone16.Checked.ToString & ", "
        End If
        strSQL &= "AccessReader1RequestToExit = " & chkAccessReader1RequestToExit.Checked.ToString & ", "
        strSQL &= "AccessReader2RequestToExit = " & chkAccessReader2RequestToExit.Checked.ToString & ", "
        strSQL &= "AccessReader3RequestToExit = " & chkAccessReader3RequestToExit.Checked.ToString & ", "
        ' Written for every model and version, whether or not Load enabled the checkbox.
        strSQL &= "AccessReaderEnableStrobe = " & chkAccessReaderEnableStrobe.Checked.ToString & ", "
        ' Timer text goes inside single quotes with each quote doubled, e.g. 1'2 becomes '1''2'.
        ' The KeyPress handler limits typed characters in these boxes to digits.
        strSQL &= "AccessDoorLeftOpenTime = '" & txtAccessDoorLeftOpenTime.Text.Replace("'", "''") & "', "
        strSQL &= "AccessReader1OutputTimer = '" & txtAccessReader1OutputTimer.Text.Replace("'", "''") & "', "
        strSQL &= "AccessReader2OutputTimer = '" & txtAccessReader2OutputTimer.Text.Replace("'", "''") & "', "
        ' This assignment must stay last in the SET list because it has no trailing comma before
        ' WHERE; adding a column after it needs a comma here.
        strSQL &= "AccessReader3OutputTimer = '" & txtAccessReader3OutputTimer.Text.Replace("'", "''") & "'"
        ' Targets the row that RefreshFormData created or read for the same CustomerID.
        strSQL &= " WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString
        ' The Boolean result is the only failure signal. On False the user sees a message, but
        ' SaveFormData is not told and still clears blnDataChanged.
        If Not clsDatabase.ExecuteSQLUpdateStatement(strSQL) Then
            MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
        End If
    End Sub

    ''' <summary>
    ''' Paints red each control whose flag is True in the Boolean array from
    ''' CheckData.OptionsChanged. Indices 0 to 32 follow the column order, zones 1 to 16 sit at 34
    ''' to 49, timer labels at 50 to 53, request-to-exit at 54 to 56, and strobe at 33, so the array
    ''' must hold at least 57 entries or an IndexOutOfRangeException is thrown. Colours are only
    ''' ever set to red here, never reset, so a highlighted control stays red.
    ''' </summary>
    Private Sub CheckChanges()
        Dim chkDiff() As Boolean
        chkDiff = CheckData.OptionsChanged
        If chkDiff(0) = True Then
            chkAccessUseReaderAddresses.ForeColor = Color.Red
        End If
        If chkDiff(1) = True Then
            chkAccessArmDoubleRead.ForeColor = Color.Red
        End If
        If chkDiff(2) = True Then
            chkAccessArmSingleReadPushbutton.ForeColor = Color.Red
        End If
        If chkDiff(3) = True Then
            chkAccessDisarm.ForeColor = Color.Red
        End If
        If chkDiff(4) = True Then
            chkAccessLatchOrZoneFollow.ForeColor = Color.Red
        End If
        If chkDiff(5) = True Then
            chkAccessDoorOutputExpanderZone.ForeColor = Color.Red
        End If
        If chkDiff(6) = True Then
            chkAccessDoorDOTLTimerToMinutes.ForeColor = Color.Red
        End If
        If chkDiff(7) = True Then
            chkAccessDoorDOTLTimerToHours.ForeColor = Color.Red
        End If
        If chkDiff(8) = True Then
            chkAccessDoorFlashKeypad.ForeColor = Color.Red
        End If
        If chkDiff(9) = True Then
            chkAccessReader1OutputAux1.ForeColor = Color.Red
        End If
        If chkDiff(10) = True Then
            chkAccessReader1OutputAux2.ForeColor = Color.Red
        End If
        If chkDiff(11) = True Then
            chkAccessReader1OutputAux3.ForeColor = Color.Red
        End If
        If chkDiff(12) = True Then
            chkAccessReader1OutputAux4.ForeColor = Color.Red
        End If
        If chkDiff(13) = True Then
            chkAccessReader1OutputAux5.ForeColor = Color.Red
        End If
        If chkDiff(14) = True Then
            chkAccessReader1OutputAux6.ForeColor = Color.Red
        End If
        If chkDiff(15) = True Then
            chkAccessReader1OutputAux7.ForeColor = Color.Red
        End If
        If chkDiff(16) = True Then
            chkAccessReader1OutputAux8.ForeColor = Color.Red
        End If
        If chkDiff(17) = True Then
            chkAccessReader2OutputAux1.ForeColor = Color.Red
        End If
        If chkDiff(18) = True Then
            chkAccessReader2OutputAux2.ForeColor = Color.Red
        End If
        If chkDiff(19) = True Then
            chkAccessReader2OutputAux3.ForeColor = Color.Red
        End If
        If chkDiff(20) = True Then
            chkAccessReader2OutputAux4.ForeColor = Color.Red
        End If
        If chkDiff(21) = True Then
            chkAccessReader2OutputAux5.ForeColor = Color.Red
        End If
        If chkDiff(22) = True Then
            chkAccessReader2OutputAux6.ForeColor = Color.Red
        End If
        If chkDiff(23) = True Then
            chkAccessReader2OutputAux7.ForeColor = Color.Red
        End If
        If chkDiff(24) = True Then
            chkAccessReader2OutputAux8.ForeColor = Color.Red
        End If
        If chkDiff(25) = True Then
            chkAccessReader3OutputAux1.ForeColor = Color.Red
        End If
        If chkDiff(26) = True Then
            chkAccessReader3OutputAux2.ForeColor = Color.Red
        End If
        If chkDiff(27) = True Then
            chkAccessReader3OutputAux3.ForeColor = Color.Red
        End If
        If chkDiff(28) = True Then
            chkAccessReader3OutputAux4.ForeColor = Color.Red
        End If
        If chkDiff(29) = True Then
            chkAccessReader3OutputAux5.ForeColor = Color.Red
        End If
        If chkDiff(30) = True Then
            chkAccessReader3OutputAux6.ForeColor = Color.Red
        End If
        If chkDiff(31) = True Then
            chkAccessReader3OutputAux7.ForeColor = Color.Red
        End If
        If chkDiff(32) = True Then
            chkAccessReader3OutputAux8.ForeColor = Color.Red
        End If
        If chkDiff(34) = True Then
            chkAccessDoorZone1.ForeColor = Color.Red
        End If
        If chkDiff(35) = True Then
            chkAccessDoorZone2.ForeColor = Color.Red
        End If
        If chkDiff(36) = True Then
            chkAccessDoorZone3.ForeColor = Color.Red
        End If
        If chkDiff(37) = True Then
            chkAccessDoorZone4.ForeColor = Color.Red
        End If
        If chkDiff(38) = True Then
            chkAccessDoorZone5.ForeColor = Color.Red
        End If
        If chkDiff(39) = True Then
            chkAccessDoorZone6.ForeColor = Color.Red
        End If
        If chkDiff(40) = True Then
            chkAccessDoorZone7.ForeColor = Color.Red
        End If
        If chkDiff(41) = True Then
            chkAccessDoorZone8.ForeColor = Color.Red
        End If
        If chkDiff(42) = True Then
            chkAccessDoorZone9.ForeColor = Color.Red
        End If
        If chkDiff(43) = True Then
            chkAccessDoorZone10.ForeColor = Color.Red
        End If
        If chkDiff(44) = True Then
            chkAccessDoorZone11.ForeColor = Color.Red
        End If
        If chkDiff(45) = True Then
            chkAccessDoorZone12.ForeColor = Color.Red
        End If
        If chkDiff(46) = True Then
            chkAccessDoorZone13.ForeColor = Color.Red
        End If
        If chkDiff(47) = True Then
            chkAccessDoorZone14.ForeColor = Color.Red
        End If
        If chkDiff(48) = True Then
            chkAccessDoorZone15.ForeColor = Color.Red
        End If
        If chkDiff(49) = True Then
            chkAccessDoorZone16.ForeColor = Color.Red
        End If
        ' For the four timers it is the label beside each textbox that is coloured, not the
        ' textbox itself.
        If chkDiff(50) = True Then
            lblAccessDoorLeftOpenTime.ForeColor = Color.Red
        End If
        If chkDiff(51) = True Then
            lblAccessReader1OutputTimer.ForeColor = Color.Red
        End If
        If chkDiff(52) = True Then
            lblAccessReader2OutputTimer.ForeColor = Color.Red
        End If
        If chkDiff(53) = True Then
            lblAccessReader3OutputTimer.ForeColor = Color.Red
        End If
        If chkDiff(54) = True Then
            chkAccessReader1RequestToExit.ForeColor = Color.Red
        End If
        If chkDiff(55) = True Then
            chkAccessReader2RequestToExit.ForeColor = Color.Red
        End If
        If chkDiff(56) = True Then
            chkAccessReader3RequestToExit.ForeColor = Color.Red
        End If
        ' Strobe is flag 33, which falls between reader 3 aux 8 at 32 and door zone 1 at 34 even
        ' though it is checked last.
        If chkDiff(33) = True Then
            chkAccessReaderEnableStrobe.ForeColor = Color.Red
        End If

    End Sub

    Private Sub EnterTextBoxToBeValidated(sender As Object, e As EventArgs) Handles txtAccessReader1OutputTimer.Enter, txtAccessReader2OutputTimer.Enter, txtAccessReader3OutputTimer.Enter, txtAccessDoorLeftOpenTime.Enter

    End Sub


    ''' <summary>
    ''' Shared by the four timer textboxes. Digits pass, other printable characters are swallowed,
    ''' and control characters below space are left alone so editing keys still work. Example:
    ''' typing 7 matches Like "#" and passes; typing a (code 97) sets Handled and is dropped;
    ''' Backspace (code 8) is below 32 and reaches the textbox.
    ''' </summary>
    Private Sub UserCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAccessReader1OutputTimer.KeyPress, txtAccessReader2OutputTimer.KeyPress, txtAccessReader3OutputTimer.KeyPress, txtAccessDoorLeftOpenTime.KeyPress
        If Not e.KeyChar Like "#" Then
            If e.KeyChar >= ChrW(32) Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Marks the page dirty whenever any checkbox or timer textbox completes validation, whether or
    ''' not its value actually changed. A textbox whose Validating handler cancels never reaches
    ''' Validated, so an out-of-range value doesn't set the flag this way. The four mirrored
    ''' checkboxes are also handled by SharedControlValidated.
    ''' </summary>
    Private Sub ControlValidated(sender As Object, e As EventArgs) Handles chkAccessReader3RequestToExit.Validated, chkAccessUseReaderAddresses.Validated, chkAccessReader1RequestToExit.Validated, chkAccessDoorZone9.Validated, chkAccessDoorZone8.Validated, chkAccessDoorZone7.Validated, chkAccessDoorZone6.Validated, chkAccessDoorZone5.Validated, chkAccessDoorZone4.Validated, chkAccessDoorZone3.Validated, chkAccessDoorZone2.Validated, chkAccessDoorZone16.Validated, chkAccessDoorZone15.Validated, chkAccessDoorZone14.Validated, chkAccessDoorZone13.Validated, chkAccessDoorZone12.Validated, chkAccessDoorZone11.Validated, chkAccessDoorZone10.Validated, chkAccessDoorZone1.Validated, chkAccessReader1OutputAux8.Validated, chkAccessReader1OutputAux7.Validated, chkAccessReader1OutputAux6.Validated, chkAccessDoorDOTLTimerToMinutes.Validated, chkAccessReader1OutputAux5.Validated, chkAccessDisarm.Validated, chkAccessDoorDOTLTimerToHours.Validated, chkAccessDoorOutputExpanderZone.Validated, chkAccessDoorFlashKeypad.Validated, chkAccessReader1OutputAux4.Validated, chkAccessReader1OutputAux3.Validated, chkAccessReader1OutputAux2.Validated, chkAccessReader1OutputAux1.Validated, chkAccessArmDoubleRead.Validated, chkAccessReader2RequestToExit.Validated, chkAccessReader2OutputAux8.Validated, chkAccessReader2OutputAux7.Validated, chkAccessReader2OutputAux6.Validated, chkAccessReader2OutputAux5.Validated, chkAccessReader2OutputAux4.Validated, chkAccessReader2OutputAux3.Validated, chkAccessReader2OutputAux2.Validated, chkAccessReader2OutputAux1.Validated, chkAccessReader3OutputAux8.Validated, chkAccessReader3OutputAux7.Validated, chkAccessReader3OutputAux6.Validated, chkAccessReader3OutputAux5.Validated, chkAccessReader3OutputAux4.Validated, chkAccessReader3OutputAux3.Validated, chkAccessReader3OutputAux2.Validated, chkAccessReader3OutputAux1.Validated, chkAccessLatchOrZoneFollow.Validated, chkAccessReaderEnableStrobe.Validated, txtAccessReader3OutputTimer.Validated, txtAccessReader2OutputTimer.Validated, txtAccessReader1OutputTimer.Validated, txtAccessDoorLeftOpenTime.Validated, chkAccessArmSingleReadPushbutton.Validated
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' The door-left-open time must pass CheckData.ValidateNumber with the bounds 1 and 99. On
    ''' failure the event is cancelled, which in WinForms by default keeps focus in the box and
    ''' suppresses Validated, so blnDataChanged is not set by this box.
    ''' </summary>
    Private Sub txtAccessDoorLeftOpenTime_Validating(sender As Object, e As CancelEventArgs) Handles txtAccessDoorLeftOpenTime.Validating
        ' Set error with descriptive text.
        If Not CheckData.ValidateNumber(DirectCast(sender, TextBox), 1, 99, LocRM.GetString("D8_AccessDoorLeftOpenTime_Validating")) Then
            ' Cancel the event so the user corrects the text.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Each reader output timer is checked the same way, with the bounds 1 and 24 and its own
    ''' message text from LocRM.
    ''' </summary>
    Private Sub txtAccessOutput1Timer_Validating(sender As Object, e As CancelEventArgs) Handles txtAccessReader1OutputTimer.Validating
        ' Set error with descriptive text.
        If Not CheckData.ValidateNumber(DirectCast(sender, TextBox), 1, 24, LocRM.GetString("D8_AccessOutput1Timer_Validating")) Then
            ' Cancel the event so the user corrects the text.
            e.Cancel = True
        End If
    End Sub

    Private Sub txtAccessOutput2Timer_Validating(sender As Object, e As CancelEventArgs) Handles txtAccessReader2OutputTimer.Validating
        ' Set error with descriptive text.
        If Not CheckData.ValidateNumber(DirectCast(sender, TextBox), 1, 24, LocRM.GetString("D8_AccessOutput2Timer_Validating")) Then
            ' Cancel the event so the user corrects the text.
            e.Cancel = True
        End If
    End Sub

    Private Sub txtAccessOutput3Timer_Validating(sender As Object, e As CancelEventArgs) Handles txtAccessReader3OutputTimer.Validating
        ' Set error with descriptive text.
        If Not CheckData.ValidateNumber(DirectCast(sender, TextBox), 1, 24, LocRM.GetString("D8_AccessOutput3Timer_Validating")) Then
            ' Cancel the event so the user corrects the text.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Runs for the four mirrored checkboxes alongside ControlValidated and passes the checkbox's
    ''' Checked value on to listeners. The sender comparison picks which ProductOption is reported,
    ''' and any other sender raises nothing.
    ''' </summary>
    Private Sub SharedControlValidated(ByVal sender As Object, ByVal e As EventArgs) Handles chkAccessArmSingleReadPushbutton.Validated, chkAccessReader1RequestToExit.Validated, chkAccessReader2RequestToExit.Validated, chkAccessReader3RequestToExit.Validated
        If sender Is Me.chkAccessArmSingleReadPushbutton Then
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AccessArmSingleReadPushbutton, chkAccessArmSingleReadPushbutton.Checked)
        ElseIf sender Is Me.chkAccessReader1RequestToExit Then
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AccessReader1RequestToExit, chkAccessReader1RequestToExit.Checked)
        ElseIf sender Is Me.chkAccessReader2RequestToExit Then
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AccessReader2RequestToExit, chkAccessReader2RequestToExit.Checked)
        ElseIf sender Is Me.chkAccessReader3RequestToExit Then
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AccessReader3RequestToExit, chkAccessReader3RequestToExit.Checked)
        End If
    End Sub

    ''' <summary>
    ''' Entry point for a value changed on another page. It first loads the row if this page has
    ''' never loaded, so that Load later skips its refresh and the stored value can't overwrite the
    ''' incoming one. It then sets the matching checkbox and marks the page dirty, so the next
    ''' SaveFormData stores the value.
    ''' </summary>
    Friend Sub ExternalSharedOptionChanged(ByVal ChangedOption As clsD8_D16.ProductOption, ByVal OptionValue As Object)
        If Not blnFormDataLoaded Then
            blnFormDataLoaded = True
            RefreshFormData()
        End If
        ' Setting Checked in code raises no Validated event, so SharedOptionChanged is not raised
        ' again and the two pages don't echo the change back and forth. Example:
        ' AccessReader2RequestToExit with True checks chkAccessReader2RequestToExit and nothing
        ' else. OptionValue goes through CBool, so a value CBool can't convert throws here.
        If ChangedOption = clsD8_D16.ProductOption.AccessArmSingleReadPushbutton Then
            chkAccessArmSingleReadPushbutton.Checked = CBool(OptionValue)
        ElseIf ChangedOption = clsD8_D16.ProductOption.AccessReader1RequestToExit Then
            chkAccessReader1RequestToExit.Checked = CBool(OptionValue)
        ElseIf ChangedOption = clsD8_D16.ProductOption.AccessReader2RequestToExit Then
            chkAccessReader2RequestToExit.Checked = CBool(OptionValue)
        ElseIf ChangedOption = clsD8_D16.ProductOption.AccessReader3RequestToExit Then
            chkAccessReader3RequestToExit.Checked = CBool(OptionValue)
        End If
        ' Set even when ChangedOption matches none of the four branches, so an unrelated option
        ' still makes the next SaveFormData write the whole row.
        blnDataChanged = True
    End Sub

End Class
