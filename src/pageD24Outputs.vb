' Shows and edits fifteen outputs for the current customer, each with sixteen on/off options
' packed into one integer column (Output1 to Output15) of tblD24Outputs. The constructor builds a
' 16-row by 15-column grid of checkboxes, with a drawn box around each column. Load then fills the
' grid from the database and turns red the boxes of outputs that CheckData reports as changed. Any
' checkbox losing focus sets blnDataChanged. SaveFormData forces a last validation and, when that
' flag is set, writes the packed values back with one UPDATE. RefreshFormData does nothing until
' Load has run.
Imports System.Data.OleDb

Public Class pageD24Outputs

    ''' <summary>
    ''' Set by any checkbox's Validated event and cleared after every load or save attempt;
    ''' SaveFormData writes to the database only while it is True.
    ''' </summary>
    Private blnDataChanged As Boolean           'Record changes to data

    ''' <summary>
    ''' Becomes True in Load; until then RefreshFormData returns at once, so a refresh requested
    ''' before the page is shown touches no database.
    ''' </summary>
    Private blnFormLoaded As Boolean
    ''' <summary>
    ''' Each array has slots 0 to 15 but only 1 to 15 are filled, so index N is output N; slot 0
    ''' stays Nothing and every loop starts at 1. The eight arrays in this group map to bits 256
    ''' through 32768 of the stored value, in the order declared.
    ''' </summary>
    Private chkSirenA(15) As CheckBox
    Private chkSirenB(15) As CheckBox
    Private chkReset(15) As CheckBox
    Private chkLatch(15) As CheckBox
    Private chkAux1(15) As CheckBox
    Private chkAux2(15) As CheckBox
    Private chkSonalert(15) As CheckBox
    Private chkFire(15) As CheckBox

    ''' <summary>
    ''' These eight arrays map to the low byte, bits 1 through 128, again in the order declared.
    ''' </summary>
    Private chkSirenABurst(15) As CheckBox
    Private chkResetBurst(15) As CheckBox
    Private chkSonalertPreAlarm(15) As CheckBox
    Private chkDialler(15) As CheckBox
    Private chkTimer(15) As CheckBox
    Private chkAlarmState(15) As CheckBox
    Private chkSirenTone1(15) As CheckBox
    Private chkSirenTone2(15) As CheckBox


    ''' <summary>
    ''' Four one-pixel black labels per output draw a rectangle round its column: lblLine1 and
    ''' lblLine2 are the left and right edges, lblLine3 and lblLine4 the top and bottom;
    ''' CheckChanges recolours them red.
    ''' </summary>
    Private lblLine1(15) As Label
    Private lblLine2(15) As Label
    Private lblLine3(15) As Label
    Private lblLine4(15) As Label

    ''' <summary>
    ''' Scratch references reused while creating controls; after CreatePageControls they are left
    ''' pointing at the last label and checkbox made, which belong to output 1.
    ''' </summary>
    Private lblLabel As Label
    Private WithEvents chkCheckBox As CheckBox

    ''' <summary>
    ''' InitializeComponent runs first, so the grid made by CreatePageControls is added after the
    ''' designer's controls and brought in front of them.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CreatePageControls()

    End Sub

    ''' <summary>
    ''' Builds 300 controls in code: for each output, 16 checkboxes in a vertical column plus four
    ''' lines boxing that column, storing each in its array so later code can reach it by output
    ''' number.
    ''' </summary>
    Private Sub CreatePageControls()


        ' Layout is suspended while all the controls are added and resumed once at the end,
        ' instead of relaying out after every Add.
        Me.SuspendLayout()

        ' Columns are built from output 15 down to 1; because each control is brought to front as
        ' it is added, output 1's controls end highest in the z-order.
        For N As Integer = 15 To 1 Step -1
            ' Top restarts for every column and grows by 24 per row, so the 16 rows sit at y = 42,
            ' 66, ... up to 42 + 15*24 = 402.
            Dim Top As Integer = 42
            ' Columns are 32 pixels apart: output 1's checkboxes sit at x = 152 and output 15's at
            ' 152 + 14*32 = 600.
            Dim Left As Integer = ((N - 1) * 32) + 152

            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkSirenA" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkSirenA(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                ' Every checkbox shares ControlValidated, so leaving any of them marks the page
                ' changed whether or not its value was toggled.
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkSirenB" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkSirenB(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkReset" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkReset(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkLatch" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkLatch(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkAux1_" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkAux1(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkAux2_" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkAux2(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkSonalert" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkSonalert(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkFire" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkFire(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            ' The rows from here down hold the low-byte bits; the eight rows above hold the high
            ' byte.
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkSirenABurst" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkSirenABurst(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkResetBurst" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkResetBurst(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkSonalertPreAlarm" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkSonalertPreAlarm(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkDialler" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkDialler(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkTimer" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkTimer(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkAlarmState" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkAlarmState(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkSirenTone1_" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkSirenTone1(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            Top += 24
            chkCheckBox = New CheckBox
            With chkCheckBox
                .BackColor = System.Drawing.SystemColors.Control
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(Left, Top)
                .Name = "chkSirenTone2_" & N.ToString
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
                chkSirenTone2(N) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                .BringToFront()
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
            End With
            ' This last increment leaves Top at 426, which nothing reads; the lines below use
            ' fixed y values.
            Top += 24
            lblLabel = New Label
            With lblLabel
                .BackColor = System.Drawing.Color.Black
                ' Left edge at x = 146, six pixels left of the checkbox at 152; it runs from y =
                ' 12 to 452, enclosing every row from 42 to the last one ending at 418.
                .Location = New System.Drawing.Point(146 + ((N - 1) * 32), 12)
                .Name = "lblLine1" & N.ToString
                .Size = New System.Drawing.Size(1, 440)
                lblLine1(N) = lblLabel
                Me.Controls.Add(lblLabel)
                .BringToFront()
            End With
            lblLabel = New Label
            With lblLabel
                .BackColor = System.Drawing.Color.Black
                ' Right edge at x = 174, six pixels past the checkbox's right side at 168, making
                ' each box 28 pixels wide with a 4-pixel gap before the next column's box at 178.
                .Location = New System.Drawing.Point(174 + ((N - 1) * 32), 12)
                .Name = "lblLine2" & N.ToString
                .Size = New System.Drawing.Size(1, 440)
                lblLine2(N) = lblLabel
                Me.Controls.Add(lblLabel)
                .BringToFront()
            End With
            lblLabel = New Label
            With lblLabel
                .BackColor = System.Drawing.Color.Black
                ' Top edge, 28 pixels wide, at the same x as the left edge and at y = 12.
                .Location = New System.Drawing.Point(146 + ((N - 1) * 32), 12)
                .Name = "lblLine3" & N.ToString
                .Size = New System.Drawing.Size(28, 1)
                lblLine3(N) = lblLabel
                Me.Controls.Add(lblLabel)
                .BringToFront()
            End With
            lblLabel = New Label
            With lblLabel
                .BackColor = System.Drawing.Color.Black
                ' Bottom edge at y = 452, which is 12 + 440, so it meets the lower ends of both
                ' vertical lines.
                .Location = New System.Drawing.Point(146 + ((N - 1) * 32), 452)
                .Name = "lblLine4" & N.ToString
                .Size = New System.Drawing.Size(28, 1)
                lblLine4(N) = lblLabel
                Me.Controls.Add(lblLabel)
                .BringToFront()
            End With

        Next

        Me.ResumeLayout()

    End Sub

    Private Sub pageD24Outputs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The flag must be set before RefreshFormData, which otherwise returns without loading
        ' anything.
        blnFormLoaded = True
        RefreshFormData()
        ' CheckChanges runs only here, after the data is shown; it only ever sets red, so later
        ' refreshes leave highlighting in place.
        CheckChanges()
    End Sub

#Region "Database Functions"


    ''' <summary>
    ''' Reads the customer's row and unpacks each OutputN integer into that column's sixteen
    ''' checkboxes, the exact inverse of the packing in UpdateDatabase. Errors are reported in a
    ''' message box rather than raised to the caller.
    ''' </summary>
    Friend Sub RefreshFormData()

        Dim sqlCmd As OleDbCommand = Nothing
        Dim sqlDR As OleDbDataReader = Nothing
        Dim strConnection As String

        Dim N As Integer
        Dim Output As Integer

        ' Skipped before Load because the page has not been shown yet.
        If blnFormLoaded = False Then Exit Sub

        strConnection = clsDatabase.ConnectStringBuild

        Try

            sqlCmd = New OleDbCommand
            sqlCmd.Connection = New OleDbConnection(strConnection)

            sqlCmd.Connection.Open()

            ' The customer ID goes in through a positional OleDb parameter; only the first
            ' matching row is read.
            sqlCmd.CommandText = "SELECT * from tblD24Outputs WHERE CustomerID = ?"
            sqlCmd.Parameters.AddWithValue("CustomerID", cCustomer.CustomerID)

            sqlDR = sqlCmd.ExecuteReader
            ' With no row for the customer, every checkbox is cleared.
            ' blnDataChanged is still cleared.
            If sqlDR.Read Then
                For N = 1 To 15

                    Output = 0
                    ' CInt on a database null throws, which lands in the general handler below;
                    ' outputs already filled keep their new state and blnDataChanged keeps its old
                    ' value.
                    Output = CInt(sqlDR.Item("Output" & N.ToString))
                    ' Bits are tested independently: a stored 33026 (32768 + 256 + 2) checks Fire,
                    ' SirenA and ResetBurst and clears the other thirteen in that column.
                    chkSirenA(N).Checked = (Output And 256) <> 0
                    chkSirenB(N).Checked = (Output And 512) <> 0
                    chkReset(N).Checked = (Output And 1024) <> 0
                    chkLatch(N).Checked = (Output And 2048) <> 0
                    chkAux1(N).Checked = (Output And 4096) <> 0
                    chkAux2(N).Checked = (Output And 8192) <> 0
                    chkSonalert(N).Checked = (Output And 16384) <> 0
                    chkFire(N).Checked = (Output And 32768) <> 0
                    chkSirenABurst(N).Checked = (Output And 1) <> 0
                    chkResetBurst(N).Checked = (Output And 2) <> 0
                    chkSonalertPreAlarm(N).Checked = (Output And 4) <> 0
                    chkDialler(N).Checked = (Output And 8) <> 0
                    chkTimer(N).Checked = (Output And 16) <> 0
                    chkAlarmState(N).Checked = (Output And 32) <> 0
                    chkSirenTone1(N).Checked = (Output And 64) <> 0
                    chkSirenTone2(N).Checked = (Output And 128) <> 0

                Next
            Else
                ' The rows are listed in the same order as the bit tests above, and each is
                ' cleared for outputs 1 to 15.
                For Each chkRow As CheckBox() In New CheckBox()() {chkSirenA, chkSirenB, chkReset, chkLatch, chkAux1, chkAux2, chkSonalert, chkFire, chkSirenABurst, chkResetBurst, chkSonalertPreAlarm, chkDialler, chkTimer, chkAlarmState, chkSirenTone1, chkSirenTone2}
                    For N = 1 To 15
                        chkRow(N).Checked = False
                    Next
                Next
            End If

            ' Setting Checked in code does not raise Validated, so the flag is reset here to say
            ' the grid now matches the database.
            blnDataChanged = False
            sqlDR.Close()
            sqlCmd.Connection.Close()

        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' The reader and connection are closed again here to cover paths where an exception
            ' skipped the closes above; closing one already closed has no effect.
            If sqlDR IsNot Nothing Then sqlDR.Close()
            If sqlCmd IsNot Nothing AndAlso sqlCmd.Connection IsNot Nothing Then sqlCmd.Connection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Packs each output's sixteen checkboxes into one integer and writes all fifteen columns of
    ''' the customer's existing row in a single UPDATE. Both failure and errors are reported only by
    ''' message box.
    ''' </summary>
    Private Sub UpdateDatabase()

        Dim sqlCmd As OleDbCommand = Nothing

        Dim strConnection As String
        Dim strSQL As String

        Dim N As Integer
        Dim Output As Integer

        strConnection = clsDatabase.ConnectStringBuild

        strSQL = "UPDATE tblD24Outputs SET "
        For N = 1 To 15

            ' For an output with SirenA and Fire checked, Output becomes 256 + 32768 = 33024; with
            ' all sixteen checked it reaches the maximum of 65535.
            Output = 0
            If chkSirenA(N).Checked = True Then Output += 256
            If chkSirenB(N).Checked = True Then Output += 512
            If chkReset(N).Checked = True Then Output += 1024
            If chkLatch(N).Checked = True Then Output += 2048
            If chkAux1(N).Checked = True Then Output += 4096
            If chkAux2(N).Checked = True Then Output += 8192
            If chkSonalert(N).Checked = True Then Output += 16384
            If chkFire(N).Checked = True Then Output += 32768
            If chkSirenABurst(N).Checked = True Then Output += 1
            If chkResetBurst(N).Checked = True Then Output += 2
            If chkSonalertPreAlarm(N).Checked = True Then Output += 4
            If chkDialler(N).Checked = True Then Output += 8
            If chkTimer(N).Checked = True Then Output += 16
            If chkAlarmState(N).Checked = True Then Output += 32
            If chkSirenTone1(N).Checked = True Then Output += 64
            If chkSirenTone2(N).Checked = True Then Output += 128

            ' The values are integers computed here and appended as literals, giving for example
            ' "UPDATE tblD24Outputs SET Output1 = 33024, Output2 = 0, ..., Output15 = 0 WHERE
            ' CustomerID = ?".
            strSQL &= "Output" & N.ToString & " = " & Output.ToString
            ' No comma follows the fifteenth assignment, so the WHERE clause attaches directly.
            If N <> 15 Then strSQL &= ", "

        Next
        strSQL &= " WHERE CustomerID = ?"

        Try

            sqlCmd = New OleDbCommand
            sqlCmd.Connection = New OleDbConnection(strConnection)

            sqlCmd.Connection.Open()
            sqlCmd.CommandText = strSQL
            ' The customer ID is the only parameter and fills the single ? placeholder.
            sqlCmd.Parameters.AddWithValue("CustomerID", cCustomer.CustomerID)
            ' Exactly one row must change. When the customer has no row yet, 0 rows are affected
            ' and only this message appears, since this routine never inserts.
            If sqlCmd.ExecuteNonQuery <> 1 Then
                MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
            End If
            sqlCmd.Connection.Close()

        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            If sqlCmd IsNot Nothing AndAlso sqlCmd.Connection IsNot Nothing Then sqlCmd.Connection.Close()
        End Try

        ' Cleared even when the update reported failure or threw, so a second save writes nothing
        ' until a checkbox is validated again.
        blnDataChanged = False

    End Sub

#End Region

    Private Sub CheckBox_Click(sender As Object, e As EventArgs)
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' CheckData.OptionsChanged yields a Boolean array whose indexes 550 to 564 correspond to
    ''' outputs 1 to 15 (index 549 + N), so the array must reach at least index 564. For each
    ''' flagged output, its two designer header labels get red text and the four lines of its box
    ''' turn red.
    ''' </summary>
    Private Sub CheckChanges()

        Dim blnChanged() As Boolean

        blnChanged = CheckData.OptionsChanged
        ' Index 550 is output 1. Nothing in this page sets these colours back to black, so a
        ' highlight lasts for the life of the page.
        If blnChanged(550) Then
            lblOutput1A.ForeColor = Color.Red
            lblOutput1B.ForeColor = Color.Red
            lblLine1(1).BackColor = Color.Red
            lblLine2(1).BackColor = Color.Red
            lblLine3(1).BackColor = Color.Red
            lblLine4(1).BackColor = Color.Red
        End If
        If blnChanged(551) Then
            lblOutput2A.ForeColor = Color.Red
            lblOutput2B.ForeColor = Color.Red
            lblLine1(2).BackColor = Color.Red
            lblLine2(2).BackColor = Color.Red
            lblLine3(2).BackColor = Color.Red
            lblLine4(2).BackColor = Color.Red
        End If
        If blnChanged(552) Then
            lblOutput3A.ForeColor = Color.Red
            lblOutput3B.ForeColor = Color.Red
            lblLine1(3).BackColor = Color.Red
            lblLine2(3).BackColor = Color.Red
            lblLine3(3).BackColor = Color.Red
            lblLine4(3).BackColor = Color.Red
        End If
        If blnChanged(553) Then
            lblOutput4A.ForeColor = Color.Red
            lblOutput4B.ForeColor = Color.Red
            lblLine1(4).BackColor = Color.Red
            lblLine2(4).BackColor = Color.Red
            lblLine3(4).BackColor = Color.Red
            lblLine4(4).BackColor = Color.Red
        End If
        If blnChanged(554) Then
            lblOutput5A.ForeColor = Color.Red
            lblOutput5B.ForeColor = Color.Red
            lblLine1(5).BackColor = Color.Red
            lblLine2(5).BackColor = Color.Red
            lblLine3(5).BackColor = Color.Red
            lblLine4(5).BackColor = Color.Red
        End If
        If blnChanged(555) Then
            lblOutput6A.ForeColor = Color.Red
            lblOutput6B.ForeColor = Color.Red
            lblLine1(6).BackColor = Color.Red
            lblLine2(6).BackColor = Color.Red
            lblLine3(6).BackColor = Color.Red
            lblLine4(6).BackColor = Color.Red
        End If
        If blnChanged(556) Then
            lblOutput7A.ForeColor = Color.Red
            lblOutput7B.ForeColor = Color.Red
            lblLine1(7).BackColor = Color.Red
            lblLine2(7).BackColor = Color.Red
            lblLine3(7).BackColor = Color.Red
            lblLine4(7).BackColor = Color.Red
        End If
        If blnChanged(557) Then
            lblOutput8A.ForeColor = Color.Red
            lblOutput8B.ForeColor = Color.Red
            lblLine1(8).BackColor = Color.Red
            lblLine2(8).BackColor = Color.Red
            lblLine3(8).BackColor = Color.Red
            lblLine4(8).BackColor = Color.Red
        End If
        If blnChanged(558) Then
            lblOutput9A.ForeColor = Color.Red
            lblOutput9B.ForeColor = Color.Red
            lblLine1(9).BackColor = Color.Red
            lblLine2(9).BackColor = Color.Red
            lblLine3(9).BackColor = Color.Red
            lblLine4(9).BackColor = Color.Red
        End If
        If blnChanged(559) Then
            lblOutput10A.ForeColor = Color.Red
            lblOutput10B.ForeColor = Color.Red
            lblLine1(10).BackColor = Color.Red
            lblLine2(10).BackColor = Color.Red
            lblLine3(10).BackColor = Color.Red
            lblLine4(10).BackColor = Color.Red
        End If
        If blnChanged(560) Then
            lblOutput11A.ForeColor = Color.Red
            lblOutput11B.ForeColor = Color.Red
            lblLine1(11).BackColor = Color.Red
            lblLine2(11).BackColor = Color.Red
            lblLine3(11).BackColor = Color.Red
            lblLine4(11).BackColor = Color.Red
        End If
        If blnChanged(561) Then
            lblOutput12A.ForeColor = Color.Red
            lblOutput12B.ForeColor = Color.Red
            lblLine1(12).BackColor = Color.Red
            lblLine2(12).BackColor = Color.Red
            lblLine3(12).BackColor = Color.Red
            lblLine4(12).BackColor = Color.Red
        End If
        If blnChanged(562) Then
            lblOutput13A.ForeColor = Color.Red
            lblOutput13B.ForeColor = Color.Red
            lblLine1(13).BackColor = Color.Red
            lblLine2(13).BackColor = Color.Red
            lblLine3(13).BackColor = Color.Red
            lblLine4(13).BackColor = Color.Red
        End If
        If blnChanged(563) Then
            lblOutput14A.ForeColor = Color.Red
            lblOutput14B.ForeColor = Color.Red
            lblLine1(14).BackColor = Color.Red
            lblLine2(14).BackColor = Color.Red
            lblLine3(14).BackColor = Color.Red
            lblLine4(14).BackColor = Color.Red
        End If
        If blnChanged(564) Then
            lblOutput15A.ForeColor = Color.Red
            lblOutput15B.ForeColor = Color.Red
            lblLine1(15).BackColor = Color.Red
            lblLine2(15).BackColor = Color.Red
            lblLine3(15).BackColor = Color.Red
            lblLine4(15).BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Raised for a checkbox once focus leaves it and validation succeeds, so the flag means a
    ''' checkbox was visited, not necessarily altered; at worst SaveFormData then rewrites unchanged
    ''' values.
    ''' </summary>
    Private Sub ControlValidated(sender As Object, e As EventArgs)
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Called from outside to save. EnsureValidate must run first so the checkbox still holding
    ''' focus raises Validated and sets the flag before it is tested.
    ''' </summary>
    Friend Sub SaveFormData()

        'Save data

        EnsureValidate()

        If blnDataChanged = True Then
            UpdateDatabase()
        End If
        ' Cleared here as well as in UpdateDatabase, so the flag is False after every save whether
        ' or not anything was written.
        blnDataChanged = False

    End Sub

    ''' <summary>
    ''' Focus moves to chkSirenA(2) and then chkSirenA(1). If chkSirenA(1) were already active,
    ''' focusing it alone would not move focus and it would never validate; the detour ensures
    ''' whichever checkbox was active loses focus. With no active control nothing is done.
    ''' </summary>
    Private Sub EnsureValidate()

        'This ensures that the last control with errors loses the focus and validates
        'the form before it is saved. Put the focus on the first control.

        If Me.ActiveControl IsNot Nothing Then
            chkSirenA(2).Focus()
            chkSirenA(1).Focus()

        End If

    End Sub
End Class
