' Shows and edits the eight radio key slots and eight radio device slots stored in the current
' customer's tblD24Radio row. Load sets blnFormLoaded and calls RefreshFormData, which fills three
' slot-indexed control arrays and writes each slot's status into a label. The erase buttons only
' change that label text, and UpdateDatabase later reads the same text to decide which columns to
' zero, so the label text holds the pending state between display and save. blnDataChanged links
' the click handlers to SaveFormData, which writes only when something changed. CheckChanges
' colours captions red according to a shared change array.
Option Explicit On 

Imports System.Data.OleDb

Partial Public Class pageD24Radio
    ''' <summary>
    ''' Set by the erase and supervision handlers and cleared after a load or after an update that
    ''' does not throw; SaveFormData reads it to decide whether to write.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' RefreshFormData does nothing while this is False, so a call before Load has run is ignored.
    ''' </summary>
    Private blnFormLoaded As Boolean
    ''' <summary>
    ''' Declared with upper bound 8, so indices run from 0 to 8; index 0 is never filled, and slots
    ''' 1 to 8 match the numbered controls, the column suffixes and the button Tag values.
    ''' </summary>
    Private lblRadioKeyStatus(8) As Label
    Private lblRadioDeviceStatus(8) As Label
    Private chkRadioDeviceSupervision(8) As CheckBox

    ''' <summary>
    ''' The flag must be set before RefreshFormData, because that method skips all work while the
    ''' flag is False.
    ''' </summary>
    Private Sub pageD24Radio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'format image to make background transparent
        CType(picRadioKey4Button.Image, Bitmap).MakeTransparent(Color.White)
        CType(picRadioDevices.Image, Bitmap).MakeTransparent(Color.Black)

        blnFormLoaded = True
        RefreshFormData()
        CheckChanges()
    End Sub
    ''' <summary>
    ''' Lets the loops and the Tag-based handlers address slot n by index. The handlers need
    ''' RefreshFormData to have run at least once so these arrays are filled.
    ''' </summary>
    Private Sub SetIndexes()
        lblRadioKeyStatus(1) = Me.lblRadioKeyStatus1
        lblRadioKeyStatus(2) = Me.lblRadioKeyStatus2
        lblRadioKeyStatus(3) = Me.lblRadioKeyStatus3
        lblRadioKeyStatus(4) = Me.lblRadioKeyStatus4
        lblRadioKeyStatus(5) = Me.lblRadioKeyStatus5
        lblRadioKeyStatus(6) = Me.lblRadioKeyStatus6
        lblRadioKeyStatus(7) = Me.lblRadioKeyStatus7
        lblRadioKeyStatus(8) = Me.lblRadioKeyStatus8

        lblRadioDeviceStatus(1) = Me.lblRadioDeviceStatus1
        lblRadioDeviceStatus(2) = Me.lblRadioDeviceStatus2
        lblRadioDeviceStatus(3) = Me.lblRadioDeviceStatus3
        lblRadioDeviceStatus(4) = Me.lblRadioDeviceStatus4
        lblRadioDeviceStatus(5) = Me.lblRadioDeviceStatus5
        lblRadioDeviceStatus(6) = Me.lblRadioDeviceStatus6
        lblRadioDeviceStatus(7) = Me.lblRadioDeviceStatus7
        lblRadioDeviceStatus(8) = Me.lblRadioDeviceStatus8

        chkRadioDeviceSupervision(1) = Me.chkRadioDeviceSupervision1
        chkRadioDeviceSupervision(2) = Me.chkRadioDeviceSupervision2
        chkRadioDeviceSupervision(3) = Me.chkRadioDeviceSupervision3
        chkRadioDeviceSupervision(4) = Me.chkRadioDeviceSupervision4
        chkRadioDeviceSupervision(5) = Me.chkRadioDeviceSupervision5
        chkRadioDeviceSupervision(6) = Me.chkRadioDeviceSupervision6
        chkRadioDeviceSupervision(7) = Me.chkRadioDeviceSupervision7
        chkRadioDeviceSupervision(8) = Me.chkRadioDeviceSupervision8
    End Sub
    ''' <summary>
    ''' Reads only the first row matching the customer. If no row exists, the labels keep their
    ''' current text. Database and other errors are shown in a message box instead of being raised.
    ''' </summary>
    Friend Sub RefreshFormData()
        Dim dbCommand As OleDbCommand
        Dim dbReader As OleDbDataReader
        Dim strConnect As String
        Dim intKeyCode As Integer
        Dim intKeyCounter As Integer
        Dim lngKeyEncryption As Long
        Dim intCount As Integer
        Dim blnKey4Button As Boolean

        If blnFormLoaded Then
            SetIndexes()
            strConnect = clsDatabase.ConnectStringBuild()
            Try
                dbCommand = New OleDbCommand
                dbCommand.Connection = New OleDbConnection(strConnect)

                With dbCommand
                    .Connection.Open()
                    .CommandText = "SELECT * from tblD24Radio WHERE CustomerID = ?"
                    ' OleDb binds parameters by position, so this single value fills the one ?
                    ' placeholder.
                    .Parameters.AddWithValue("CustomerID", cCustomer.CustomerID)
                    dbReader = .ExecuteReader

                    If dbReader.Read Then
                        'Populate form with data from database
                        For intCount = 1 To 8
                            intKeyCode = dbReader("RadioKeyCode" & CStr(intCount))
                            intKeyCounter = dbReader("RadioKeyCounter" & CStr(intCount))
                            lngKeyEncryption = dbReader("RadioKeyEncryption" & CStr(intCount))
                            blnKey4Button = dbReader("RadioKey4Button" & CStr(intCount))
                            ' A key counts as unprogrammed only when all three values are zero.
                            ' For example, code 0 with counter 5 is treated as programmed, and the
                            ' 4-button flag then chooses the text.
                            If intKeyCode = 0 And intKeyCounter = 0 And lngKeyEncryption = 0 Then
                                lblRadioKeyStatus(intCount).Text = "Not Programmed"
                            ElseIf blnKey4Button Then
                                lblRadioKeyStatus(intCount).Text = "4 Button Radio Key"
                            Else
                                lblRadioKeyStatus(intCount).Text = "3 Button Radio Key"
                            End If

                            ' A device's programmed state depends on its code alone; the restoring
                            ' flag only chooses which label text to show.
                            If CInt(dbReader("RadioDeviceCode" & CStr(intCount))) = 0 Then
                                lblRadioDeviceStatus(intCount).Text = "Not Programmed"
                            Else
                                If dbReader("RadioDeviceRestoring" & CStr(intCount)) Then
                                    lblRadioDeviceStatus(intCount).Text = "Restoring Radio Device"
                                Else
                                    lblRadioDeviceStatus(intCount).Text = "Radio Device"
                                End If
                            End If

                            chkRadioDeviceSupervision(intCount).Checked = dbReader("RadioDeviceSupervision" & CStr(intCount))

                        Next
                    End If

                    ' Cleared after loading so that freshly displayed values do not count as user
                    ' edits.
                    blnDataChanged = False
                    'close objects
                    dbReader.Close()
                    .Connection.Close()
                End With
            Catch dbEx As OleDbException
                MsgBox(dbEx.Message, MsgBoxStyle.Critical, "SQL Error")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Finally
                ' Runs even after the normal close above; closing an already closed reader or
                ' connection has no effect.
                If dbReader IsNot Nothing Then
                    dbReader.Close()
                End If
                If dbCommand IsNot Nothing AndAlso dbCommand.Connection IsNot Nothing Then
                    dbCommand.Connection.Close()
                End If
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Each button's Tag must hold its slot number, 1 to 8. Only the label changes here; the row is
    ''' zeroed later by UpdateDatabase. The flag is set only when the text actually changes, so
    ''' erasing an empty slot causes no write.
    ''' </summary>
    Private Sub cmdEraseKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEraseKey8.Click, cmdEraseKey7.Click, cmdEraseKey6.Click, cmdEraseKey5.Click, cmdEraseKey4.Click, cmdEraseKey3.Click, cmdEraseKey2.Click, cmdEraseKey1.Click
        Dim intIndex As Integer

        intIndex = CType(sender, Button).Tag
        If lblRadioKeyStatus(intIndex).Text <> "Not Programmed" Then
            lblRadioKeyStatus(intIndex).Text = "Not Programmed"
            blnDataChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the key erase handler, applied to device slots and their labels.
    ''' </summary>
    Private Sub cmdEraseDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEraseDevice8.Click, cmdEraseDevice7.Click, cmdEraseDevice6.Click, cmdEraseDevice5.Click, cmdEraseDevice4.Click, cmdEraseDevice3.Click, cmdEraseDevice2.Click, cmdEraseDevice1.Click
        Dim intIndex As Integer

        intIndex = CType(sender, Button).Tag
        If lblRadioDeviceStatus(intIndex).Text <> "Not Programmed" Then
            lblRadioDeviceStatus(intIndex).Text = "Not Programmed"
            blnDataChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Every click marks the page as changed, even one that toggles a box back to its loaded state.
    ''' </summary>
    Private Sub chkRadioDeviceSupervision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRadioDeviceSupervision8.Click, chkRadioDeviceSupervision7.Click, chkRadioDeviceSupervision6.Click, chkRadioDeviceSupervision5.Click, chkRadioDeviceSupervision4.Click, chkRadioDeviceSupervision3.Click, chkRadioDeviceSupervision2.Click, chkRadioDeviceSupervision1.Click
        blnDataChanged = True
    End Sub
    ''' <summary>
    ''' Slots still programmed are left out of the statement, so their stored values stay as they
    ''' are. For example, with key 2 and device 5 unprogrammed, the SET list becomes RadioKeyCode2 =
    ''' 0, RadioKeyCounter2 = 0, RadioKeyEncryption2 = 0, RadioKey4Button2 = 0, RadioDeviceCode5 =
    ''' 0, RadioDeviceRestoring5 = 0, followed by the supervision columns.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim strSQL As String
        Dim strConnect As String
        Dim dbCommand As OleDbCommand
        Dim intCount As Integer

        strConnect = clsDatabase.ConnectStringBuild()
        strSQL = "UPDATE tblD24Radio SET "
        For intCount = 1 To 8
            If lblRadioKeyStatus(intCount).Text = "Not Programmed" Then
                ' Each fragment ends with a comma because the supervision assignments always
                ' follow, which keeps the statement valid even when no slot is zeroed.
                strSQL = strSQL & "RadioKeyCode" & CStr(intCount) & " = 0, RadioKeyCounter" & CStr(intCount) & " = 0, RadioKeyEncryption" & CStr(intCount) & " = 0, RadioKey4Button" & CStr(intCount) & " = 0, "
            End If
            If lblRadioDeviceStatus(intCount).Text = "Not Programmed" Then
                strSQL = strSQL & "RadioDeviceCode" & CStr(intCount) & " = 0, RadioDeviceRestoring" & CStr(intCount) & " = 0, "
            End If
        Next
        ' All eight supervision columns are always written. CStr turns each Boolean into the text
        ' True or False, which is placed directly into the SQL.
        strSQL = strSQL & "RadioDeviceSupervision1 = " & CStr(chkRadioDeviceSupervision1.Checked) & ", RadioDeviceSupervision2 = " & CStr(chkRadioDeviceSupervision2.Checked) & ", RadioDeviceSupervision3 = " & CStr(chkRadioDeviceSupervision3.Checked) & ", RadioDeviceSupervision4 = " & CStr(chkRadioDeviceSupervision4.Checked) & ", RadioDeviceSupervision5 = " & CStr(chkRadioDeviceSupervision5.Checked) & ", RadioDeviceSupervision6 = " & CStr(chkRadioDeviceSupervision6.Checked) & ", RadioDeviceSupervision7 = " & CStr(chkRadioDeviceSupervision7.Checked) & ", RadioDeviceSupervision8 = " & CStr(chkRadioDeviceSupervision8.Checked) & " WHERE CustomerID = ?"
        Try
            dbCommand = New OleDbCommand
            dbCommand.Connection = New OleDbConnection(strConnect)

            With dbCommand
                .Connection.Open()
                .CommandText = strSQL
                .Parameters.AddWithValue("CustomerID", cCustomer.CustomerID)
                ' Exactly one affected row is expected. A customer with no row gives 0 and shows
                ' the message, but no exception is raised.
                If .ExecuteNonQuery <> 1 Then
                    MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
                End If
                .Connection.Close()
            End With

            ' Cleared whenever the statement runs without an exception, including the case where
            ' the row count was not 1.
            blnDataChanged = False
        Catch dbEx As OleDbException
            MsgBox(dbEx.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            If dbCommand IsNot Nothing AndAlso dbCommand.Connection IsNot Nothing Then
                dbCommand.Connection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Index layout used here: 510 to 517 mark key captions 1 to 8, 518 to 525 mark device captions
    ''' 1 to 8, and 542 to 549 mark supervision boxes 1 to 8. Colours are only ever set to red here
    ''' and never reset.
    ''' </summary>
    Private Sub CheckChanges()
        'see if any details have been changed for this page
        Dim blnOptionsChanged() As Boolean = CheckData.OptionsChanged

        If blnOptionsChanged(510) Then
            Me.lblRadioKey1.ForeColor = Color.Red
        End If
        If blnOptionsChanged(511) Then
            Me.lblRadioKey2.ForeColor = Color.Red
        End If
        If blnOptionsChanged(512) Then
            Me.lblRadioKey3.ForeColor = Color.Red
        End If
        If blnOptionsChanged(513) Then
            Me.lblRadioKey4.ForeColor = Color.Red
        End If
        If blnOptionsChanged(514) Then
            Me.lblRadioKey5.ForeColor = Color.Red
        End If
        If blnOptionsChanged(515) Then
            Me.lblRadioKey6.ForeColor = Color.Red
        End If
        If blnOptionsChanged(516) Then
            Me.lblRadioKey7.ForeColor = Color.Red
        End If
        If blnOptionsChanged(517) Then
            Me.lblRadioKey8.ForeColor = Color.Red
        End If
        If blnOptionsChanged(518) Then
            Me.lblRadioDevice1.ForeColor = Color.Red
        End If
        If blnOptionsChanged(519) Then
            Me.lblRadioDevice2.ForeColor = Color.Red
        End If
        If blnOptionsChanged(520) Then
            Me.lblRadioDevice3.ForeColor = Color.Red
        End If
        If blnOptionsChanged(521) Then
            Me.lblRadioDevice4.ForeColor = Color.Red
        End If
        If blnOptionsChanged(522) Then
            Me.lblRadioDevice5.ForeColor = Color.Red
        End If
        If blnOptionsChanged(523) Then
            Me.lblRadioDevice6.ForeColor = Color.Red
        End If
        If blnOptionsChanged(524) Then
            Me.lblRadioDevice7.ForeColor = Color.Red
        End If
        If blnOptionsChanged(525) Then
            Me.lblRadioDevice8.ForeColor = Color.Red
        End If

        If blnOptionsChanged(542) Then
            Me.chkRadioDeviceSupervision1.BackColor = Color.Red
        End If
        If blnOptionsChanged(543) Then
            Me.chkRadioDeviceSupervision2.BackColor = Color.Red
        End If
        If blnOptionsChanged(544) Then
            Me.chkRadioDeviceSupervision3.BackColor = Color.Red
        End If
        If blnOptionsChanged(545) Then
            Me.chkRadioDeviceSupervision4.BackColor = Color.Red
        End If
        If blnOptionsChanged(546) Then
            Me.chkRadioDeviceSupervision5.BackColor = Color.Red
        End If
        If blnOptionsChanged(547) Then
            Me.chkRadioDeviceSupervision6.BackColor = Color.Red
        End If
        If blnOptionsChanged(548) Then
            Me.chkRadioDeviceSupervision7.BackColor = Color.Red
        End If
        If blnOptionsChanged(549) Then
            Me.chkRadioDeviceSupervision8.BackColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Validation runs first so that an edit pending on the focused control is committed before the
    ''' flag is tested.
    ''' </summary>
    Friend Sub SaveFormData()
        EnsureValidate()
        If blnDataChanged Then
            UpdateDatabase()
        Else
            ' UpdateDatabase clears the flag only when the write does not raise an error.
            blnDataChanged = False
        End If
    End Sub
    ''' <summary>
    ''' Moving focus makes the active control lose focus and run its validation. Focusing box 2 and
    ''' then box 1 ensures that even box 1, if it was active, loses focus once.
    ''' </summary>
    Private Sub EnsureValidate()
        If Not Me.ActiveControl Is Nothing Then
            Me.chkRadioDeviceSupervision2.Focus()
            Me.chkRadioDeviceSupervision1.Focus()
        End If
    End Sub
End Class
