' Checks numeric entries on an options page and keeps two keyswitch checkboxes in step with code
' outside the page. Each Validating handler passes its TextBox, an inclusive range and a message
' to CheckData.ValidateNumber together with strOriginalText. When that call returns False, the
' handler cancels the event, which in Windows Forms keeps focus in the box. Checkbox changes go
' out through SharedOptionChanged. ExternalSharedOptionChanged brings values in, loading the form
' first if it has not been filled, then marking the data as changed.
Imports System.ComponentModel

Partial Public Class pageD8_D16MainOptions
    Inherits System.Windows.Forms.UserControl

#Region "  Declarations  "

#End Region

#Region "  Validation  "
    ''' <summary>
    ''' The same pattern repeats below: the only differences are the range, the message and the box;
    ''' a False result cancels, so the Validated event is not raised for that box.
    ''' </summary>
    Private Sub txtAlarmResetTime_Validating(ByVal sender As Object, ByVal e As  _
                System.ComponentModel.CancelEventArgs) Handles txtAlarmResetTime.Validating
        If CheckData.ValidateNumber(CType(sender, TextBox), _
                1, 99, _
                LocRM.GetString("D8_AlarmResetTime_Validate"), strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtEntryDelayTime1_Validating(ByVal sender As Object, ByVal e As  _
                System.ComponentModel.CancelEventArgs) Handles txtAlarmEntryDelayTime1.Validating
        If CheckData.ValidateNumber(CType(sender, TextBox), _
                1, 99, _
                LocRM.GetString("D8_EntryDelayTime_Validate"), strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The second entry delay has its own message key, separate from the first, though both allow 1
    ''' to 99.
    ''' </summary>
    Private Sub txtEntryDelayTime2_Validating(ByVal sender As Object, ByVal e As  _
                System.ComponentModel.CancelEventArgs) Handles txtAlarmEntryDelayTime2.Validating
        If CheckData.ValidateNumber(CType(sender, TextBox), _
                1, 99, _
                LocRM.GetString("D8_EntryDelayTime2_Validate"), strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtAreaExitDelay_Validating(ByVal sender As Object, ByVal e As  _
                System.ComponentModel.CancelEventArgs) Handles txtAlarmAreaExitDelay.Validating
        If CheckData.ValidateNumber(CType(sender, TextBox), _
                1, 99, _
                LocRM.GetString("D8_ExitDelayTime_Validate"), strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The range here is 1 to 24, narrower than the other times. The message comes from the typed
    ''' resource class rather than from LocRM.
    ''' </summary>
    Private Sub txtAlarmSupervisoryTime_Validating(ByVal sender As Object, ByVal e As  _
                System.ComponentModel.CancelEventArgs) Handles txtAlarmSupervisoryTime.Validating
        If CheckData.ValidateNumber(CType(sender, TextBox), _
                1, 24, _
                My.Resources.pageD8_D16MainOptionsText.AlarmSupervisoryTime_Validate, strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The message here is a fixed English string passed straight to ValidateNumber, not read from
    ''' resources.
    ''' </summary>
    Private Sub txtAlarmSirenLevel_Validating(ByVal sender As Object, ByVal e As  _
            System.ComponentModel.CancelEventArgs) Handles txtAlarmSirenLevel.Validating
        If CheckData.ValidateNumber(CType(sender, TextBox), _
                1, 99, _
                "The Alarm Siren Level can be set between 1 and 99.", strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtFireSirenLevel_Validating(ByVal sender As Object, ByVal e As  _
            System.ComponentModel.CancelEventArgs) Handles txtFireSirenLevel.Validating
        If CheckData.ValidateNumber(CType(sender, TextBox), _
                1, 99, _
                "The Fire Siren Level can be set between 1 and 99.", strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtChirpSirenLevel_Validating(ByVal sender As Object, ByVal e As  _
                System.ComponentModel.CancelEventArgs) Handles txtChirpSirenLevel.Validating
        If CheckData.ValidateNumber(CType(sender, TextBox), _
                1, 99, _
                "The Chirp Siren Level can be set between 1 and 99.", strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The range is 1 to 9, so only a single digit passes.
    ''' </summary>
    Private Sub txtVoiceLocation_Validating(ByVal sender As Object, ByVal e As  _
            System.ComponentModel.CancelEventArgs) Handles txtVoiceLocation.Validating
        If CheckData.ValidateNumber(CType(sender, TextBox), _
                1, 9, _
                "The Voice Location can be set between 1 and 9.", strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "  Page Events  "
    Public Delegate Sub RequestFactoryDefaultP97EEventHandler(ByVal sender As Object)
    Private Sub btnFactoryDefaults_Click(ByVal sender As System.Object, ByVal e As  _
            System.EventArgs) Handles btnFactoryDefaults.Click

        ' The button itself is passed as sender, so handlers receive the button rather than this
        ' page.
        RaiseEvent RequestFactoryDefaultP97E(sender)
    End Sub

    Friend Delegate Sub SharedOptionChangedEventHandler(ByVal ChangedOption As clsD8_D16.ProductOption, _
            ByVal OptionValue As Object)
    ''' <summary>
    ''' Both checkboxes share this handler. Because it hangs on Validated, it runs only after
    ''' validation has let focus leave. A sender that matches neither box raises nothing.
    ''' </summary>
    Private Sub SharedControlValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAlarmKeyswitchMonitorDisarm.Validated, chkAlarmKeyswitchArmDisarm.Validated
        If sender Is chkAlarmKeyswitchMonitorDisarm Then
            ' Checked travels as a boxed Boolean in the Object parameter.
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AlarmKeyswitchMonitorDisarm, chkAlarmKeyswitchMonitorDisarm.Checked)
        ElseIf sender Is chkAlarmKeyswitchArmDisarm Then
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AlarmKeyswitchArmDisarm, chkAlarmKeyswitchArmDisarm.Checked)
        End If

    End Sub

    Friend Sub ExternalSharedOptionChanged(ByVal ChangedOption As clsD8_D16.ProductOption, _
                ByVal OptionValue As Object)
        ' The form is loaded lazily on the first incoming change. Combo boxes are filled before
        ' RefreshFormData, and both run before the checkbox is set, so the incoming value is
        ' written after the form's own load.
        If blnFormDataLoaded = False Then
            blnFormDataLoaded = True
            FillComboBoxes()
            RefreshFormData()
        End If

        If ChangedOption = clsD8_D16.ProductOption.AlarmKeyswitchMonitorDisarm Then
            ' Setting Checked in code does not raise Validated, so this does not send
            ' SharedOptionChanged back out.
            chkAlarmKeyswitchMonitorDisarm.Checked = CBool(OptionValue)
        ElseIf ChangedOption = clsD8_D16.ProductOption.AlarmKeyswitchArmDisarm Then
            chkAlarmKeyswitchArmDisarm.Checked = CBool(OptionValue)
        End If

        ' The flag is set even when ChangedOption matches neither checkbox.
        blnDataChanged = True
    End Sub

#End Region

End Class
