' Loads one customer's auxiliary-output settings from the tblD8_D16AuxilaryOutputs row into radio
' buttons, check boxes and pulse-time boxes, and writes them back with a single UPDATE. The form's
' Load handler first adapts captions, enabled states and the visibility of the Aux5 to Aux8 groups
' to cCustomer.Version, then calls RefreshFormData and CheckChanges in that order. Edits are
' tracked through the blnDataChanged flag: Validated events set it, and SaveFormData clears it
' after calling UpdateDatabase. Pulse-time boxes accept only digits as typed and must pass a 1 to
' 99 range check on leaving, and a shared click handler lets the radio buttons of a group end up
' all unchecked.
Imports TalleLix.Globals

''' <summary>
''' Every database read and write here is keyed by cCustomer.CustomerID, and the test against
''' Version 80 is repeated in Load, CheckChanges, RefreshFormData and UpdateDatabase, so changing
''' which options belong to version 80 means editing all four places.
''' </summary>
Public Class pageD8_D16AuxilaryOutputV60

    ''' <summary>
    ''' Only the CreateRecordIfNotExisting call reads this constant; the SELECT and UPDATE strings
    ''' spell the same table name out, so renaming the table means changing all three.
    ''' </summary>
    Const PageTable As String = "tblD8_D16AuxilaryOutputs"

    ''' <summary>
    ''' Set to True by ControlValidated whenever a listed control passes validation, and reset to
    ''' False only by SaveFormData; RefreshFormData never touches it, so a reload leaves an earlier
    ''' True in place.
    ''' </summary>
    Dim blnDataChanged As Boolean


    ''' <summary>
    ''' Guards RefreshFormData, which is Public and so can be called before the form has loaded;
    ''' until Load sets this flag, that call returns without touching the database.
    ''' </summary>
    Dim blnFormLoaded As Boolean

    ''' <summary>
    ''' Adapts captions, enabled states and group visibility to cCustomer.Version before any data is
    ''' loaded, so the values filled in afterwards land on controls already in their final state.
    ''' </summary>
    Private Sub pageD8_D16AuxilaryOutputV60_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must be set before RefreshFormData runs at the end of this handler, otherwise that
        ' method exits at its first check and the page stays unfilled.
        blnFormLoaded = True

        ' From version 100 the telephone options stay on the page but disabled, with the caption
        ' cut down to the bare option code; below 100 the same controls are enabled with full
        ' captions. Their stored values are still loaded and saved in both cases.
        If cCustomer.Version >= 100 Then
            radAux2TelephoneLineFail.Enabled = False
            radAux2TelephoneLineFail.Text = "P122E5E:"

            chkAux1TelephoneRemoteToggle.Enabled = False ' replaced by P141E5E
            chkAux1TelephoneRemoteToggle.Text = "P141E5E:"

            chkAux2TelephoneRemoteToggle.Enabled = False
            chkAux2TelephoneRemoteToggle.Text = "P142E5E:"

            chkAux3TelephoneRemoteToggle.Enabled = False
            chkAux3TelephoneRemoteToggle.Text = "P143E5E:"

            chkAux4TelephoneRemoteToggle.Enabled = False
            chkAux4TelephoneRemoteToggle.Text = "P144E5E"

            chkAux5TelephoneRemoteToggle.Enabled = False
            chkAux5TelephoneRemoteToggle.Text = "P151E5E"

            chkAux6TelephoneRemoteToggle.Enabled = False
            chkAux6TelephoneRemoteToggle.Text = "P152E5E"

            chkAux7TelephoneRemoteToggle.Enabled = False
            chkAux7TelephoneRemoteToggle.Text = "P153E5E"

            chkAux8TelephoneRemoteToggle.Enabled = False
            chkAux8TelephoneRemoteToggle.Text = "P154E5E"

        Else
            radAux2TelephoneLineFail.Enabled = True
            radAux2TelephoneLineFail.Text = "P122E5E: Telephone Line Fail"

            chkAux1TelephoneRemoteToggle.Enabled = True
            chkAux1TelephoneRemoteToggle.Text = "P141E5E: Telephone Remote Toggle"

            chkAux2TelephoneRemoteToggle.Enabled = True
            chkAux2TelephoneRemoteToggle.Text = "P142E5E: Telephone Remote Toggle"

            chkAux3TelephoneRemoteToggle.Enabled = True
            chkAux3TelephoneRemoteToggle.Text = "P143E5E: Telephone Remote Toggle"

            chkAux4TelephoneRemoteToggle.Enabled = True
            chkAux4TelephoneRemoteToggle.Text = "P144E5E: Telephone Remote Toggle"

            chkAux5TelephoneRemoteToggle.Enabled = True
            chkAux5TelephoneRemoteToggle.Text = "P151E5E: Telephone Remote Toggle"

            chkAux6TelephoneRemoteToggle.Enabled = True
            chkAux6TelephoneRemoteToggle.Text = "P152E5E: Telephone Remote Toggle"

            chkAux7TelephoneRemoteToggle.Enabled = True
            chkAux7TelephoneRemoteToggle.Text = "P153E5E: Telephone Remote Toggle"

            chkAux8TelephoneRemoteToggle.Enabled = True
            chkAux8TelephoneRemoteToggle.Text = "P154E5E: Telephone Remote Toggle"


        End If

        ' Version 80 is the boundary for the Aux5 to Aux8 groups and for four extra Aux3 and Aux4
        ' radio options. Below 80 the groups are hidden and the four options only lose their
        ' descriptive caption; their Enabled property is not changed here. For example, Version 79
        ' hides the groups, 80 shows them, and 100 shows them while the block above disables the
        ' telephone toggles.
        If cCustomer.Version >= 80 Then
            grpAux5Output.Visible = True
            grpAux6Output.Visible = True
            grpAux7Output.Visible = True
            grpAux8Output.Visible = True
            radAux3P123E1E.Enabled = True
            radAux3P123E1E.Text = "P123E1E: Zone Alarm"
            radAux3P123E4E.Enabled = True
            radAux3P123E4E.Text = "P123E4E: Radio Key Panic Pulses"
            radAux4P124E1E.Enabled = True
            radAux4P124E1E.Text = "P124E1E: Zone Alarm"
            radAux4P124E4E.Enabled = True
            radAux4P124E4E.Text = "P124E4E: Radio Key Aux Button Pulses"

        Else
            grpAux5Output.Visible = False
            grpAux6Output.Visible = False
            grpAux7Output.Visible = False
            grpAux8Output.Visible = False

            radAux3P123E1E.Text = "P123E1E:"
            radAux3P123E4E.Text = "P123E4E:"
            radAux4P124E1E.Text = "P124E1E:"
            radAux4P124E4E.Text = "P124E4E:"

        End If

        ' RefreshFormData fills values from the database and CheckChanges then colours captions of
        ' options reported as changed; neither sets blnDataChanged, which therefore starts False
        ' after loading.
        RefreshFormData()
        CheckChanges()
    End Sub

    ''' <summary>
    ''' Turns a caption red when CheckData.OptionsChanged flags its index. Indexes are fixed
    ''' positions: 363 to 378 map to the Aux1 and Aux2 radio buttons, 380 to 396 to selected Aux3
    ''' and Aux4 radio buttons, and 397 to 448 to per-output check boxes and pulse-time labels, in
    ''' blocks of eight for Aux1 to Aux4 and five for Aux5 to Aux8. For example, Aux3's pulse-time
    ''' label is 397 + 2 * 8 + 7 = 420. Colours are only ever set to red here, never restored.
    ''' </summary>
    Private Sub CheckChanges()
        Dim locOptionChanged() As Boolean

        ' The array must hold at least 449 elements, because index 448 is read unconditionally; a
        ' shorter array throws IndexOutOfRangeException, and nothing in this method catches it.
        locOptionChanged = CheckData.OptionsChanged

        If locOptionChanged(363) Then radAux1Zone.ForeColor = Color.Red      ' Aux1ZoneAlarm
        If locOptionChanged(364) Then radAux1Supervision.ForeColor = Color.Red      ' DW1Supervision
        If locOptionChanged(365) Then radAux1RadioPanicButtonToggle.ForeColor = Color.Red   ' Aux1RadioPanicButtonToggle
        If locOptionChanged(366) Then radAux1RadioPanicButtonPulse.ForeColor = Color.Red    ' Aux1RadioPanicButtonPulse
        If locOptionChanged(367) Then radAux1P121E5E.ForeColor = Color.Red    ' Phone
        If locOptionChanged(368) Then radAux1P121E6E.ForeColor = Color.Red    ' Remote Control Button
        If locOptionChanged(369) Then radAux1DoorOpen.ForeColor = Color.Red    ' DoorOpen too long
        If locOptionChanged(370) Then radAux1Reader.ForeColor = Color.Red    ' Two Tones on door open

        If locOptionChanged(371) Then radAux2Zone.ForeColor = Color.Red    ' Aux2ZoneAlarm
        If locOptionChanged(372) Then radAux2Supervision.ForeColor = Color.Red    ' DW2Supervision
        If locOptionChanged(373) Then radAux2RadioAuxButtonToggle.ForeColor = Color.Red    ' Aux2RadioAuxButtonToggle
        If locOptionChanged(374) Then radAux2RadioAuxButtonPulse.ForeColor = Color.Red    ' Aux2RadioAuxButtonPulse
        If locOptionChanged(375) Then radAux2TelephoneLineFail.ForeColor = Color.Red    ' Telephone lien fail
        If locOptionChanged(376) Then radAux2RemoteControl.ForeColor = Color.Red    ' Remote control Options 5E
        If locOptionChanged(377) Then radAux2DoorOpen.ForeColor = Color.Red    '  DoorOpen too long
        If locOptionChanged(378) Then radAux2Reader.ForeColor = Color.Red    ' Two Tones

        ' Radio buttons such as radAux3P123E2E that appear in the click handler but have no index
        ' in this method are never coloured.
        If locOptionChanged(382) Then radAux3AutoTimer.ForeColor = Color.Red    ' Aux3AutoTimer
        If locOptionChanged(387) Then radAux3Reader.ForeColor = Color.Red    ' Activate reader

        If locOptionChanged(390) Then radAux4ExtensionSonalert.ForeColor = Color.Red    ' Extension Sounderbeep
        If locOptionChanged(391) Then radAux4AutoTimer.ForeColor = Color.Red    ' Aux4AutoTimer
        If locOptionChanged(393) Then radAux4DiallerReportFail.ForeColor = Color.Red    '  Dial Failure
        If locOptionChanged(396) Then radAux4Reader.ForeColor = Color.Red    ' Activate reader tone

        ' Below version 80 these four options are neither loaded nor saved, so a flag at 380, 383,
        ' 389 or 392 is ignored and their captions keep their default colour.
        If cCustomer.Version >= 80 Then
            If locOptionChanged(380) Then radAux3P123E1E.ForeColor = Color.Red    ' Aux3 output activated by zone action
            If locOptionChanged(383) Then radAux3P123E4E.ForeColor = Color.Red ' Aux3 Radio Key Panic Pulses
            If locOptionChanged(389) Then radAux4P124E1E.ForeColor = Color.Red ' Aux4 Output activated by zone 
            If locOptionChanged(392) Then radAux4P124E4E.ForeColor = Color.Red ' Aux4 activated by Radio Key Pulses

        End If

        ' Each Aux1 to Aux4 block uses the same order: Area1Armed, Area2Armed, MonitorArmed,
        ' KeypadToggle, TelephoneRemoteToggle, ReverseOutputOnArming, PulseOutput, then the
        ' pulse-time label rather than the text box, so the typed number keeps its normal colour.
        If locOptionChanged(397) Then chkAux1Area1Armed.ForeColor = Color.Red    '  Aux1
        If locOptionChanged(398) Then chkAux1Area2Armed.ForeColor = Color.Red    ' Aux1
        If locOptionChanged(399) Then chkAux1MonitorArmed.ForeColor = Color.Red    ' Aux1
        If locOptionChanged(400) Then chkAux1KeypadToggle.ForeColor = Color.Red    ' Aux1
        If locOptionChanged(401) Then chkAux1TelephoneRemoteToggle.ForeColor = Color.Red    ' Aux1
        If locOptionChanged(402) Then chkAux1ReverseOutputOnArming.ForeColor = Color.Red    ' Aux1
        If locOptionChanged(403) Then chkAux1PulseOutput.ForeColor = Color.Red    ' Aux1
        If locOptionChanged(404) Then lblAux1PulseTime.ForeColor = Color.Red    ' Aux1

        If locOptionChanged(405) Then chkAux2Area1Armed.ForeColor = Color.Red    ' Aux2
        If locOptionChanged(406) Then chkAux2Area2Armed.ForeColor = Color.Red    ' Aux2
        If locOptionChanged(407) Then chkAux2MonitorArmed.ForeColor = Color.Red    ' Aux2
        If locOptionChanged(408) Then chkAux2KeypadToggle.ForeColor = Color.Red    ' Aux2
        If locOptionChanged(409) Then chkAux2TelephoneRemoteToggle.ForeColor = Color.Red    ' Aux2
        If locOptionChanged(410) Then chkAux2ReverseOutputOnArming.ForeColor = Color.Red    ' Aux2
        If locOptionChanged(411) Then chkAux2PulseOutput.ForeColor = Color.Red    ' Aux2
        If locOptionChanged(412) Then lblAux2PulseTime.ForeColor = Color.Red    ' Aux2

        If locOptionChanged(413) Then chkAux3Area1Armed.ForeColor = Color.Red    ' Aux3
        If locOptionChanged(414) Then chkAux3Area2Armed.ForeColor = Color.Red    '  Aux3
        If locOptionChanged(415) Then chkAux3MonitorArmed.ForeColor = Color.Red    ' Aux3
        If locOptionChanged(416) Then chkAux3KeypadToggle.ForeColor = Color.Red    ' Aux3
        If locOptionChanged(417) Then chkAux3TelephoneRemoteToggle.ForeColor = Color.Red    ' Aux3
        If locOptionChanged(418) Then chkAux3ReverseOutputOnArming.ForeColor = Color.Red    ' Aux3
        If locOptionChanged(419) Then chkAux3PulseOutput.ForeColor = Color.Red    ' Aux3
        If locOptionChanged(420) Then lblAux3PulseTime.ForeColor = Color.Red    '  Aux3

        If locOptionChanged(421) Then chkAux4Area1Armed.ForeColor = Color.Red    ' Aux4
        If locOptionChanged(422) Then chkAux4Area2Armed.ForeColor = Color.Red    '  Aux4
        If locOptionChanged(423) Then chkAux4MonitorArmed.ForeColor = Color.Red    ' Aux4
        If locOptionChanged(424) Then chkAux4KeypadToggle.ForeColor = Color.Red    ' Aux4
        If locOptionChanged(425) Then chkAux4TelephoneRemoteToggle.ForeColor = Color.Red    ' Aux4
        If locOptionChanged(426) Then chkAux4ReverseOutputOnArming.ForeColor = Color.Red    ' Aux4
        If locOptionChanged(427) Then chkAux4PulseOutput.ForeColor = Color.Red    ' Aux4
        If locOptionChanged(428) Then lblAux4PulseTime.ForeColor = Color.Red    ' Aux4

        ' Aux5 to Aux8 use a shorter block of five: KeypadToggle, TelephoneRemoteToggle, Reader,
        ' PulseOutput and the pulse-time label. They are coloured for every version, even while
        ' their groups are hidden below 80.
        If locOptionChanged(429) Then chkAux5KeypadToggle.ForeColor = Color.Red    ' Aux5
        If locOptionChanged(430) Then chkAux5TelephoneRemoteToggle.ForeColor = Color.Red    ' Aux5
        If locOptionChanged(431) Then chkAux5Reader.ForeColor = Color.Red    ' Aux5
        If locOptionChanged(432) Then chkAux5PulseOutput.ForeColor = Color.Red    ' Aux5
        If locOptionChanged(433) Then lblAux5PulseTime.ForeColor = Color.Red    ' Aux5

        If locOptionChanged(434) Then chkAux6KeypadToggle.ForeColor = Color.Red    ' Aux6
        If locOptionChanged(435) Then chkAux6TelephoneRemoteToggle.ForeColor = Color.Red    ' Aux6
        If locOptionChanged(436) Then chkAux6Reader.ForeColor = Color.Red    ' Aux6
        If locOptionChanged(437) Then chkAux6PulseOutput.ForeColor = Color.Red    ' Aux6
        If locOptionChanged(438) Then lblAux6PulseTime.ForeColor = Color.Red    ' Aux6

        If locOptionChanged(439) Then chkAux7KeypadToggle.ForeColor = Color.Red    ' Aux7
        If locOptionChanged(440) Then chkAux7TelephoneRemoteToggle.ForeColor = Color.Red    ' Aux7
        If locOptionChanged(441) Then chkAux7Reader.ForeColor = Color.Red    ' Aux7
        If locOptionChanged(442) Then chkAux7PulseOutput.ForeColor = Color.Red    ' Aux7
        If locOptionChanged(443) Then lblAux7PulseTime.ForeColor = Color.Red    ' Aux7

        If locOptionChanged(444) Then chkAux8KeypadToggle.ForeColor = Color.Red    ' Aux8
        If locOptionChanged(445) Then chkAux8TelephoneRemoteToggle.ForeColor = Color.Red    ' Aux8
        If locOptionChanged(446) Then chkAux8Reader.ForeColor = Color.Red    ' Aux8
        If locOptionChanged(447) Then chkAux8PulseOutput.ForeColor = Color.Red    ' Aux8
        If locOptionChanged(448) Then lblAux8PulseTime.ForeColor = Color.Red    ' Aux8


    End Sub

    ''' <summary>
    ''' Reloads every control from the customer's row. Flags are converted with CBool, so a column
    ''' holding DBNull throws InvalidCastException; that, a missing column or an empty result is
    ''' caught below and shown as a message, leaving the controls before the failing read with new
    ''' values and the rest as they were.
    ''' </summary>
    Public Sub RefreshFormData()
        Dim tmpSQL As String
        Dim tmpCustomerID As String
        Dim locDataTable As New DataTable
        Dim locDataRow As DataRow

        If blnFormLoaded = False Then Exit Sub

        tmpCustomerID = cCustomer.CustomerID.ToString

        ' Called with the same table and customer ID immediately before the SELECT, whose first
        ' row is read below.
        clsDatabase.CreateRecordIfNotExisting(PageTable, tmpCustomerID)

        ' All columns are selected, so every field name read below must exist in the table, or the
        ' DataRow indexer throws ArgumentException into the Catch.
        tmpSQL = "SELECT * from tblD8_D16AuxilaryOutputs " & _
                 "WHERE CustomerID = " & tmpCustomerID

        ' A False return shows a message and exits before any control is touched, so the page
        ' keeps whatever it showed before.
        If Not clsDatabase.FillDataTable(locDataTable, tmpSQL) Then
            MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return
        End If

        Try

            ' Only the first row is used; if the query returned none, this line throws and the
            ' Catch reports it.
            locDataRow = locDataTable.Rows(0)

            ' Setting Checked in code does not raise Click or Validated, so loading neither runs
            ' RadioButton_Click nor sets blnDataChanged.
            radAux1Zone.Checked = CBool(locDataRow("Aux1ZoneAlarm"))
            radAux1Supervision.Checked = CBool(locDataRow("Aux1Supervision"))
            radAux1RadioPanicButtonToggle.Checked = CBool(locDataRow("Aux1RadioPanicButtonToggle"))
            radAux1RadioPanicButtonPulse.Checked = CBool(locDataRow("Aux1RadioPanicButtonPulse"))
            radAux1P121E5E.Checked = CBool(locDataRow("Aux1P121E5E"))
            ' The Aux1RemoteControl column feeds the control named radAux1P121E6E; UpdateDatabase
            ' and index 368 in CheckChanges use the same pairing.
            radAux1P121E6E.Checked = CBool(locDataRow("Aux1RemoteControl"))
            radAux1DoorOpen.Checked = CBool(locDataRow("Aux1DoorOpenTooLong"))
            radAux1Reader.Checked = CBool(locDataRow("Aux1Reader"))

            radAux2Zone.Checked = CBool(locDataRow("Aux2ZoneAlarm"))
            radAux2Supervision.Checked = CBool(locDataRow("Aux2Supervision"))
            radAux2RadioAuxButtonToggle.Checked = CBool(locDataRow("Aux2RadioAuxButtonToggle"))
            radAux2RadioAuxButtonPulse.Checked = CBool(locDataRow("Aux2RadioAuxButtonPulse"))
            radAux2TelephoneLineFail.Checked = CBool(locDataRow("Aux2TelephoneLineFail"))
            radAux2RemoteControl.Checked = CBool(locDataRow("Aux2RemoteControl"))
            radAux2DoorOpen.Checked = CBool(locDataRow("Aux2DoorOpenTooLong"))
            radAux2Reader.Checked = CBool(locDataRow("Aux2Reader"))

            radAux3AutoTimer.Checked = CBool(locDataRow("Aux3AutoTimer"))
            radAux3Reader.Checked = CBool(locDataRow("Aux3Reader"))

            radAux4ExtensionSonalert.Checked = CBool(locDataRow("Aux4ExtensionSonalert"))
            radAux4AutoTimer.Checked = CBool(locDataRow("Aux4AutoTimer"))
            radAux4DiallerReportFail.Checked = CBool(locDataRow("Aux4DiallerReportFail"))
            radAux4Reader.Checked = CBool(locDataRow("Aux4Reader"))

            ' The four version-80 columns are read only from version 80 on; below that these radio
            ' buttons keep their designer state and UpdateDatabase leaves the columns untouched.
            If cCustomer.Version >= 80 Then
                radAux3P123E1E.Checked = CBool(locDataRow("Aux3ZoneAlarm"))
                radAux3P123E4E.Checked = CBool(locDataRow("Aux3RadioKeyPanicPulses"))
                radAux4P124E1E.Checked = CBool(locDataRow("Aux4ZoneAlarm"))
                radAux4P124E4E.Checked = CBool(locDataRow("Aux4RadioKeyAuxButtonPulse"))
            Else
                'no need to load data
            End If

            chkAux1Area1Armed.Checked = CBool(locDataRow("Aux1Area1Armed"))
            chkAux1Area2Armed.Checked = CBool(locDataRow("Aux1Area2Armed"))
            chkAux1MonitorArmed.Checked = CBool(locDataRow("Aux1MonitorArmed"))
            chkAux1KeypadToggle.Checked = CBool(locDataRow("Aux1KeypadToggle"))
            chkAux1TelephoneRemoteToggle.Checked = CBool(locDataRow("Aux1TelephoneRemoteToggle"))
            chkAux1ReverseOutputOnArming.Checked = CBool(locDataRow("Aux1ReverseOutputOnArming"))
            chkAux1PulseOutput.Checked = CBool(locDataRow("Aux1PulseOutput"))
            ' ToString turns a DBNull into an empty string instead of throwing, so a missing pulse
            ' time shows as a blank box; UpdateDatabase would then write it as 0 through
            ' SqlNumber.
            txtAux1PulseTime.Text = locDataRow("Aux1PulseTime").ToString

            chkAux2Area1Armed.Checked = CBool(locDataRow("Aux2Area1Armed"))
            chkAux2Area2Armed.Checked = CBool(locDataRow("Aux2Area2Armed"))
            chkAux2MonitorArmed.Checked = CBool(locDataRow("Aux2MonitorArmed"))
            chkAux2KeypadToggle.Checked = CBool(locDataRow("Aux2KeypadToggle"))
            chkAux2TelephoneRemoteToggle.Checked = CBool(locDataRow("Aux2TelephoneRemoteToggle"))
            chkAux2ReverseOutputOnArming.Checked = CBool(locDataRow("Aux2ReverseOutputOnArming"))
            chkAux2PulseOutput.Checked = CBool(locDataRow("Aux2PulseOutput"))
            txtAux2PulseTime.Text = locDataRow("Aux2PulseTime").ToString

            chkAux3Area1Armed.Checked = CBool(locDataRow("Aux3Area1Armed"))
            chkAux3Area2Armed.Checked = CBool(locDataRow("Aux3Area2Armed"))
            chkAux3MonitorArmed.Checked = CBool(locDataRow("Aux3MonitorArmed"))
            chkAux3KeypadToggle.Checked = CBool(locDataRow("Aux3KeypadToggle"))
            chkAux3TelephoneRemoteToggle.Checked = CBool(locDataRow("Aux3TelephoneRemoteToggle"))
            chkAux3ReverseOutputOnArming.Checked = CBool(locDataRow("Aux3ReverseOutputOnArming"))
            chkAux3PulseOutput.Checked = CBool(locDataRow("Aux3PulseOutput"))
            txtAux3PulseTime.Text = locDataRow("Aux3PulseTime").ToString

            chkAux4Area1Armed.Checked = CBool(locDataRow("Aux4Area1Armed"))
            chkAux4Area2Armed.Checked = CBool(locDataRow("Aux4Area2Armed"))
            chkAux4MonitorArmed.Checked = CBool(locDataRow("Aux4MonitorArmed"))
            chkAux4KeypadToggle.Checked = CBool(locDataRow("Aux4KeypadToggle"))
            chkAux4TelephoneRemoteToggle.Checked = CBool(locDataRow("Aux4TelephoneRemoteToggle"))
            chkAux4ReverseOutputOnArming.Checked = CBool(locDataRow("Aux4ReverseOutputOnArming"))
            chkAux4PulseOutput.Checked = CBool(locDataRow("Aux4PulseOutput"))
            txtAux4PulseTime.Text = locDataRow("Aux4PulseTime").ToString

            'V8.00
            chkAux5KeypadToggle.Checked = CBool(locDataRow("Aux5KeypadToggle"))
            ' The Aux5 to Aux8 columns are read for every version, even when their groups are
            ' hidden below 80, so the table needs them regardless of version.
            chkAux5TelephoneRemoteToggle.Checked = CBool(locDataRow("Aux5TelephoneRemoteToggle"))
            chkAux5Reader.Checked = CBool(locDataRow("Aux5Reader"))
            chkAux5PulseOutput.Checked = CBool(locDataRow("Aux5PulseOutput"))
            txtAux5PulseTime.Text = locDataRow("Aux5PulseTime").ToString

            chkAux6KeypadToggle.Checked = CBool(locDataRow("Aux6KeypadToggle"))
            chkAux6TelephoneRemoteToggle.Checked = CBool(locDataRow("Aux6TelephoneRemoteToggle"))
            chkAux6Reader.Checked = CBool(locDataRow("Aux6Reader"))
            chkAux6PulseOutput.Checked = CBool(locDataRow("Aux6PulseOutput"))
            txtAux6PulseTime.Text = locDataRow("Aux6PulseTime").ToString

            chkAux7KeypadToggle.Checked = CBool(locDataRow("Aux7KeypadToggle"))
            chkAux7TelephoneRemoteToggle.Checked = CBool(locDataRow("Aux7TelephoneRemoteToggle"))
            chkAux7Reader.Checked = CBool(locDataRow("Aux7Reader"))
            chkAux7PulseOutput.Checked = CBool(locDataRow("Aux7PulseOutput"))
            txtAux7PulseTime.Text = locDataRow("Aux7PulseTime").ToString

            chkAux8KeypadToggle.Checked = CBool(locDataRow("Aux8KeypadToggle"))
            chkAux8TelephoneRemoteToggle.Checked = CBool(locDataRow("Aux8TelephoneRemoteToggle"))
            chkAux8Reader.Checked = CBool(locDataRow("Aux8Reader"))
            chkAux8PulseOutput.Checked = CBool(locDataRow("Aux8PulseOutput"))
            txtAux8PulseTime.Text = locDataRow("Aux8PulseTime").ToString

            locDataRow = Nothing

        Catch except As System.Exception
            ' Only the exception text is shown; the method then returns normally, and callers get
            ' no indication that the load stopped part way.
            MsgBox(except.Message, MsgBoxStyle.Critical, "General Error")

        End Try

    End Sub

    ''' <summary>
    ''' Writes every control back to the customer's row in one UPDATE built by concatenation. Each
    ''' flag goes in through Checked.ToString, giving the literal True or False, and each pulse time
    ''' through SqlNumber. Every assignment, including the last of each block, ends with a comma and
    ''' space, so the optional version-80 block can be appended without knowing what came before;
    ''' the trailing two characters are removed once, just before the WHERE clause.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim tmpSQL As String


        ' Create "UPDATE" parameter text
        tmpSQL = "UPDATE tblD8_D16AuxilaryOutputs SET " & _
                  "Aux1ZoneAlarm = " & _
                   radAux1Zone.Checked.ToString & ", " & _
                   "Aux1Supervision = " & _
                   radAux1Supervision.Checked.ToString & ", " & _
                   "Aux1RadioPanicButtonToggle = " & _
                   radAux1RadioPanicButtonToggle.Checked.ToString & ", " & _
                   "Aux1RadioPanicButtonPulse = " & _
                   radAux1RadioPanicButtonPulse.Checked.ToString & ", " & _
                   "Aux1P121E5E = " & _
                   radAux1P121E5E.Checked.ToString & ", " & _
                   "Aux1RemoteControl = " & _
                   radAux1P121E6E.Checked.ToString & ", " & _
                   "Aux1DoorOpenTooLong = " & _
                   radAux1DoorOpen.Checked.ToString & ", " & _
                   "Aux1Reader = " & _
                   radAux1Reader.Checked.ToString & ", " & _
                   "Aux2ZoneAlarm = " & _
                   radAux2Zone.Checked.ToString & ", " & _
                   "Aux2Supervision = " & _
                   radAux2Supervision.Checked.ToString & ", " & _
                   "Aux2RadioAuxButtonToggle = " & _
                   radAux2RadioAuxButtonToggle.Checked.ToString & ", " & _
                   "Aux2RadioAuxButtonPulse = " & _
                   radAux2RadioAuxButtonPulse.Checked.ToString & ", " & _
                   "Aux2TelephoneLineFail = " & _
                   radAux2TelephoneLineFail.Checked.ToString & ", " & _
                   "Aux2RemoteControl = " & _
                   radAux2RemoteControl.Checked.ToString & ", " & _
                   "Aux2DoorOpenTooLong = " & _
                   radAux2DoorOpen.Checked.ToString & ", " & _
                   "Aux2Reader = " & _
                   radAux2Reader.Checked.ToString & ", " & _
                   "Aux3AutoTimer = " & _
                   radAux3AutoTimer.Checked.ToString & ", " & _
                   "Aux3Reader = " & _
                   radAux3Reader.Checked.ToString & ", " & _
                    "Aux4ExtensionSonalert = " & _
                    radAux4ExtensionSonalert.Checked.ToString & ", " & _
                    "Aux4AutoTimer = " & _
                    radAux4AutoTimer.Checked.ToString & ", " & _
                    "Aux4DiallerReportFail = " & _
                    radAux4DiallerReportFail.Checked.ToString & ", " & _
                    "Aux4Reader = " & _
                    radAux4Reader.Checked.ToString & ", " & _
                    "Aux1Area1Armed = " & _
                    chkAux1Area1Armed.Checked.ToString & ", " & _
                    "Aux1Area2Armed = " & _
                    chkAux1Area2Armed.Checked.ToString & ", " & _
                    "Aux1MonitorArmed = " & _
                    chkAux1MonitorArmed.Checked.ToString & ", " & _
                    "Aux1KeypadToggle = " & _
                    chkAux1KeypadToggle.Checked.ToString & ", " & _
                    "Aux1TelephoneRemoteToggle = " & _
                    chkAux1TelephoneRemoteToggle.Checked.ToString & ", " & _
                    "Aux1ReverseOutputOnArming = " & _
                    chkAux1ReverseOutputOnArming.Checked.ToString & ", " & _
                    "Aux1PulseOutput = " & _
                    chkAux1PulseOutput.Checked.ToString & ", " & _
                    "Aux1PulseTime = " & _
                    SqlNumber(txtAux1PulseTime.Text) & ", " & _
                    "Aux2Area1Armed = " & _
                    chkAux2Area1Armed.Checked.ToString & ", " & _
                    "Aux2Area2Armed = " & _
                    chkAux2Area2Armed.Checked.ToString & ", " & _
                    "Aux2MonitorArmed = " & _
                     chkAux2MonitorArmed.Checked.ToString & ", " & _
                     "Aux2KeypadToggle = " & _
                     chkAux2KeypadToggle.Checked.ToString & ", " & _
                     "Aux2TelephoneRemoteToggle = " & _
                     chkAux2TelephoneRemoteToggle.Checked.ToString & ", " & _
                     "Aux2ReverseOutputOnArming = " & _
                     chkAux2ReverseOutputOnArming.Checked.ToString & ", " & _
                     "Aux2PulseOutput = " & _
                     chkAux2PulseOutput.Checked.ToString & ", " & _
                     "Aux2PulseTime = " & _
                     SqlNumber(txtAux2PulseTime.Text) & ", " & _
                     "Aux3Area1Armed = " & _
                     chkAux3Area1Armed.Checked.ToString & ", " & _
                     "Aux3Area2Armed = " & _
                     chkAux3Area2Armed.Checked.ToString & ", " & _
                     "Aux3MonitorArmed = " & _
                     chkAux3MonitorArmed.Checked.ToString & ", " & _
                     "Aux3KeypadToggle = " & _
                     chkAux3KeypadToggle.Checked.ToString & ", " & _
                     "Aux3TelephoneRemoteToggle = " & _
                     chkAux3TelephoneRemoteToggle.Checked.ToString & ", " & _
                     "Aux3ReverseOutputOnArming = " & _
                     chkAux3ReverseOutputOnArming.Checked.ToString & ", " & _
                     "Aux3PulseOutput = " & _
                     chkAux3PulseOutput.Checked.ToString & ", " & _
                     "Aux3PulseTime = " & _
                     SqlNumber(txtAux3PulseTime.Text) & ", " & _
                     "Aux4Area1Armed = " & _
                     chkAux4Area1Armed.Checked.ToString & ", " & _
                     "Aux4Area2Armed = " & _
                     chkAux4Area2Armed.Checked.ToString & ", " & _
                     "Aux4MonitorArmed = " & _
                     chkAux4MonitorArmed.Checked.ToString & ", " & _
                     "Aux4KeypadToggle = " & _
                     chkAux4KeypadToggle.Checked.ToString & ", " & _
                     "Aux4TelephoneRemoteToggle = " & _
                     chkAux4TelephoneRemoteToggle.Checked.ToString & ", " & _
                     "Aux4ReverseOutputOnArming = " & _
                     chkAux4ReverseOutputOnArming.Checked.ToString & ", " & _
                     "Aux4PulseOutput = " & _
                     chkAux4PulseOutput.Checked.ToString & ", " & _
                     "Aux4PulseTime = " & _
                     SqlNumber(txtAux4PulseTime.Text) & ", " & _
                     "Aux5KeypadToggle = " & _
                    chkAux5KeypadToggle.Checked.ToString & ", " & _
                    "Aux5TelephoneRemoteToggle = " & _
                    chkAux5TelephoneRemoteToggle.Checked.ToString & ", " & _
                    "Aux5Reader = " & _
                    chkAux5Reader.Checked.ToString & ", " & _
                    "Aux5PulseOutput = " & _
                    chkAux5PulseOutput.Checked.ToString & ", " & _
                    "Aux5PulseTime = " & _
                    SqlNumber(txtAux5PulseTime.Text) & ", " & _
                    "Aux6KeypadToggle = " & _
                        chkAux6KeypadToggle.Checked.ToString & ", " & _
                        "Aux6TelephoneRemoteToggle = " & _
                        chkAux6TelephoneRemoteToggle.Checked.ToString & ", " & _
                        "Aux6Reader = " & _
                        chkAux6Reader.Checked.ToString & ", " & _
                        "Aux6PulseOutput = " & _
                        chkAux6PulseOutput.Checked.ToString & ", " & _
                        "Aux6PulseTime = " & _
                        SqlNumber(txtAux6PulseTime.Text) & ", " & _
                        "Aux7KeypadToggle = " & _
                        chkAux7KeypadToggle.Checked.ToString & ", " & _
                        "Aux7TelephoneRemoteToggle = " & _
                        chkAux7TelephoneRemoteToggle.Checked.ToString & ", " & _
                        "Aux7Reader = " & _
                        chkAux7Reader.Checked.ToString & ", " & _
                        "Aux7PulseOutput = " & _
                        chkAux7PulseOutput.Checked.ToString & ", " & _
                        "Aux7PulseTime = " & _
                        SqlNumber(txtAux7PulseTime.Text) & ", " & _
                        "Aux8KeypadToggle = " & _
                        chkAux8KeypadToggle.Checked.ToString & ", " & _
                        "Aux8TelephoneRemoteToggle = " & _
                        chkAux8TelephoneRemoteToggle.Checked.ToString & ", " & _
                        "Aux8Reader = " & _
                        chkAux8Reader.Checked.ToString & ", " & _
                        "Aux8PulseOutput = " & _
                        chkAux8PulseOutput.Checked.ToString & ", " & _
                        "Aux8PulseTime = " & _
                        SqlNumber(txtAux8PulseTime.Text) & ", "

        ' From version 80 the four Aux3 and Aux4 zone and radio-key columns are appended; below 80
        ' they are left out entirely, so their stored values stay as they were rather than taking
        ' the state of controls whose captions were cut down.
        If cCustomer.Version >= 80 Then
            tmpSQL = tmpSQL & _
                     "Aux3ZoneAlarm = " & _
                     radAux3P123E1E.Checked.ToString & ", " & _
                     "Aux3RadioKeyPanicPulses = " & _
                     radAux3P123E4E.Checked.ToString & ", " & _
                     "Aux4ZoneAlarm = " & _
                     radAux4P124E1E.Checked.ToString & ", " & _
                     "Aux4RadioKeyAuxButtonPulse = " & _
                     radAux4P124E4E.Checked.ToString & ", "

        Else
            'Do nothing

        End If

        ' Strips the final comma and space left by whichever block ran last. For example, below
        ' version 80 the text ends with "Aux8PulseTime = 5, " and becomes "Aux8PulseTime = 5"
        ' before " WHERE CustomerID = " and the ID are added.
        tmpSQL = tmpSQL.Substring(0, (tmpSQL.Length - 2)) & _
        " WHERE CustomerID = " & cCustomer.CustomerID.ToString

        ' A False return only shows a message; the caller is not told, and SaveFormData clears
        ' blnDataChanged afterwards, so the same edits are not written again unless a control is
        ' validated once more.
        If Not clsDatabase.ExecuteSQLUpdateStatement(tmpSQL) = True Then
            MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
        End If

    End Sub

    ''' <summary>
    ''' Val reads the leading numeric part of the text and ignores the rest, returning 0 when there
    ''' is none: "12" gives 12, "7x" gives 7 and an empty box gives 0. Formatting with the invariant
    ''' culture keeps any decimal separator as a point whatever the machine's regional settings, so
    ''' the statement receives plain numeric text such as 12.
    ''' </summary>
    Private Function SqlNumber(ByVal value As String) As String
        ' Only a number goes into the statement
        Return Val(value).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Marks the page changed whenever any listed control finishes validation. Validated follows a
    ''' Validating that was not cancelled when focus leaves a control, so merely tabbing through a
    ''' control sets the flag even if its value is the same; no comparison with the loaded data is
    ''' made. The list includes controls that RefreshFormData and UpdateDatabase never read, such as
    ''' radAux3P123E2E, and leaving them still sets the flag.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
         chkAux1Area1Armed.Validated, _
         chkAux1KeypadToggle.Validated, _
         chkAux1PulseOutput.Validated, _
         chkAux1ReverseOutputOnArming.Validated, _
         chkAux1TelephoneRemoteToggle.Validated, _
         chkAux1MonitorArmed.Validated, _
         chkAux1Area2Armed.Validated, _
         chkAux2KeypadToggle.Validated, _
         chkAux2PulseOutput.Validated, _
         chkAux2ReverseOutputOnArming.Validated, _
         chkAux2TelephoneRemoteToggle.Validated, _
         chkAux2MonitorArmed.Validated, _
         chkAux2Area2Armed.Validated, _
         chkAux2Area1Armed.Validated, _
         chkAux4KeypadToggle.Validated, _
         chkAux4PulseOutput.Validated, _
         chkAux4ReverseOutputOnArming.Validated, _
         chkAux4P144E6E.Validated, _
         chkAux4TelephoneRemoteToggle.Validated, _
         chkAux4MonitorArmed.Validated, _
         chkAux4Area2Armed.Validated, _
         chkAux4Area1Armed.Validated, _
         chkAux3KeypadToggle.Validated, _
         chkAux3PulseOutput.Validated, _
         chkAux3ReverseOutputOnArming.Validated, _
         chkAux3P143E6E.Validated, _
         chkAux3TelephoneRemoteToggle.Validated, _
         chkAux3MonitorArmed.Validated, _
         chkAux3Area2Armed.Validated, _
         chkAux3Area1Armed.Validated, _
         txtAux1PulseTime.Validated, _
         txtAux2PulseTime.Validated, _
         txtAux4PulseTime.Validated, _
         txtAux3PulseTime.Validated, _
         radAux4P124E7E.Validated, _
         radAux4DiallerReportFail.Validated, _
         radAux4P124E4E.Validated, _
         radAux4AutoTimer.Validated, _
         radAux4ExtensionSonalert.Validated, _
         radAux4P124E6E.Validated, _
         radAux4Reader.Validated, _
         radAux4P124E1E.Validated, _
         radAux3P123E2E.Validated, _
         radAux3P123E7E.Validated, _
         radAux3P123E5E.Validated, _
         radAux3P123E4E.Validated, _
         radAux3AutoTimer.Validated, _
         radAux3P123E6E.Validated, _
         radAux3Reader.Validated, _
         radAux3P123E1E.Validated, _
         radAux2TelephoneLineFail.Validated, _
         radAux2Supervision.Validated, _
         radAux2RadioAuxButtonToggle.Validated, _
         radAux2RemoteControl.Validated, _
         radAux2DoorOpen.Validated, _
         radAux2Reader.Validated, _
         radAux2RadioAuxButtonPulse.Validated, _
         radAux2Zone.Validated, _
         radAux1P121E5E.Validated, _
         radAux1Supervision.Validated, _
         radAux1RadioPanicButtonToggle.Validated, _
         radAux1P121E6E.Validated, _
         radAux1DoorOpen.Validated, _
         radAux1Reader.Validated, _
         radAux1RadioPanicButtonPulse.Validated, _
         radAux1Zone.Validated, _
         txtAux5PulseTime.Validated, _
         chkAux5KeypadToggle.Validated, _
         chkAux5PulseOutput.Validated, _
         chkAux5Reader.Validated, _
         CheckBox4.Validated, _
         chkAux5TelephoneRemoteToggle.Validated, _
         CheckBox6.Validated, _
         CheckBox7.Validated, _
         CheckBox8.Validated, _
         txtAux6PulseTime.Validated, _
         chkAux6KeypadToggle.Validated, _
         chkAux6PulseOutput.Validated, _
         chkAux6Reader.Validated, _
         CheckBox12.Validated, _
         chkAux6TelephoneRemoteToggle.Validated, _
         CheckBox14.Validated, _
         CheckBox15.Validated, _
         CheckBox16.Validated, _
         txtAux7PulseTime.Validated, _
         chkAux7KeypadToggle.Validated, _
         chkAux7PulseOutput.Validated, _
          chkAux7Reader.Validated, _
           CheckBox20.Validated, _
           chkAux7TelephoneRemoteToggle.Validated, _
           CheckBox22.Validated, _
           CheckBox23.Validated, _
           CheckBox24.Validated, _
           txtAux8PulseTime.Validated, _
           chkAux8KeypadToggle.Validated, _
           chkAux8PulseOutput.Validated, _
           chkAux8Reader.Validated, _
           CheckBox28.Validated, _
           chkAux8TelephoneRemoteToggle.Validated, _
            CheckBox30.Validated, _
            CheckBox31.Validated, _
            CheckBox32.Validated

        blnDataChanged = True

    End Sub

    ''' <summary>
    ''' Public entry point for saving; it writes the row only if some listed control has been
    ''' validated since the last save.
    ''' </summary>
    Public Sub SaveFormData()

        ' Validate runs validation on the control that currently has focus, so an edit the user
        ' has not yet tabbed away from still sets blnDataChanged before the check below. If that
        ' control is a pulse-time box outside 1 to 99, its Validating cancels, Validated does not
        ' fire, and that edit alone does not trigger a save.
        Me.Validate()

        If blnDataChanged Then
            UpdateDatabase()
        End If

        ' Cleared whether or not the UPDATE succeeded, because UpdateDatabase reports failure only
        ' through a message box.
        blnDataChanged = False
    End Sub

    ''' <summary>
    ''' Filters typing in the pulse-time boxes. Like "#" matches a single digit, so digits pass; any
    ''' other character with code 32 or above, such as a letter or a space, is marked handled and
    ''' never reaches the box, while control characters below 32, such as backspace (8), still get
    ''' through. The allowed range is checked separately when the box is left.
    ''' </summary>
    Private Sub UserCode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAux1PulseTime.KeyPress, txtAux2PulseTime.KeyPress, txtAux4PulseTime.KeyPress, txtAux3PulseTime.KeyPress, txtAux5PulseTime.KeyPress, txtAux6PulseTime.KeyPress, txtAux7PulseTime.KeyPress, txtAux8PulseTime.KeyPress
        ' Non-numeric
        If Not e.KeyChar Like "#" Then

            ' Backspace key is OK
            If (e.KeyChar >= _
                Chr(32)) Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on leaving any pulse-time box. The box, the bounds 1 and 99 and the message are passed
    ''' to CheckData.ValidateNumber; when it returns False, setting e.Cancel keeps focus in the box
    ''' and suppresses its Validated event, so ControlValidated does not mark the page changed for
    ''' that edit.
    ''' </summary>
    Private Sub txtAuxPuleTime_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtAux1PulseTime.Validating, txtAux2PulseTime.Validating, txtAux3PulseTime.Validating, _
                                                                                            txtAux4PulseTime.Validating, txtAux5PulseTime.Validating, txtAux6PulseTime.Validating, _
                                                                                            txtAux7PulseTime.Validating, txtAux8PulseTime.Validating

        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 99, "Auxiliary Pulse Time can be from 1 to 99 seconds.") Then e.Cancel = True
    End Sub


    ''' <summary>
    ''' Makes a radio button's group state depend on the sender's Checked value at the moment this
    ''' handler runs. Every control in the same parent whose runtime type is exactly the sender's is
    ''' unchecked, the sender included, and the sender is rechecked only if it was False on entry.
    ''' So True on entry leaves the whole group unchecked, and every column of that group is then
    ''' saved as False; False on entry leaves only the sender checked.
    ''' </summary>
    Private Sub RadioButton_Click(sender As Object, e As EventArgs) Handles radAux1P121E5E.Click, radAux1RadioPanicButtonToggle.Click, _
                                                                                radAux1Reader.Click, radAux1RadioPanicButtonPulse.Click, _
                                                                                radAux1Supervision.Click, _
                                                                                radAux1DoorOpen.Click, _
                                                                                radAux1P121E6E.Click, _
                                                                                radAux1Zone.Click, _
                                                                                radAux2TelephoneLineFail.Click, _
                                                                                radAux2Supervision.Click, _
                                                                                radAux2RadioAuxButtonToggle.Click, _
                                                                                radAux2RemoteControl.Click, _
                                                                                radAux2DoorOpen.Click, _
                                                                                radAux2Reader.Click, _
                                                                                radAux2RadioAuxButtonPulse.Click, _
                                                                                radAux2Zone.Click, _
                                                                                radAux3P123E4E.Click, _
                                                                                radAux3AutoTimer.Click, _
                                                                                radAux3P123E6E.Click, _
                                                                                radAux3Reader.Click, _
                                                                                radAux3P123E7E.Click, _
                                                                                radAux3P123E5E.Click, _
                                                                                radAux3P123E1E.Click, _
                                                                                radAux3P123E2E.Click, _
                                                                                radAux4ExtensionSonalert.Click, _
                                                                                radAux4AutoTimer.Click, _
                                                                                radAux4DiallerReportFail.Click, _
                                                                                radAux4Reader.Click, _
                                                                                radAux4P124E4E.Click, _
                                                                                radAux4P124E6E.Click, _
                                                                                radAux4P124E1E.Click, _
                                                                                radAux4P124E7E.Click
        Dim ctl As Object
        Dim blnCheck As Boolean

        ' Captured before the loop, because the loop clears the sender too.
        blnCheck = CType(sender, RadioButton).Checked
        For Each ctl In CType(sender, RadioButton).Parent.Controls
            ' Comparing exact runtime types leaves check boxes and other controls sharing the
            ' parent untouched; only controls of the sender's own type are cleared.
            If ctl.GetType() Is sender.GetType() Then CType(ctl, RadioButton).Checked = False
        Next
        ' Example: sender False on entry and sibling A True; the loop clears A and the sender,
        ' then this line checks the sender, so it alone stays selected.
        If Not blnCheck Then CType(sender, RadioButton).Checked = True

    End Sub

End Class
