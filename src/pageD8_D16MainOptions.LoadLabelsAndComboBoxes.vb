' Adapts this options page to the connected unit when it loads, using the model and firmware
' number read from cCustomer. For models other than LorroTix.ProductModels.D16xCBus, a series of
' separate version tests runs from top to bottom, and where two tests set the same control the
' later one wins. The D16xCBus branch sets a mostly fixed layout with a single version test. After
' that, the combo boxes are filled and RefreshFormData runs, both only on the first pass, and
' CheckChanges runs on every pass. FillComboBoxes builds lists of integer and text pairs and
' passes each one to setComboDataSource for binding.
Imports System.Windows.Forms

Imports TalleLix.ZenritroUSB
Imports TalleLix.Config_File
Imports TalleLix.ZenritroUSB.ConnectionState
Imports TalleLix.ZenritroStrings
Imports Microsoft.VisualBasic.Logging

Partial Public Class pageD8_D16MainOptions
    Inherits System.Windows.Forms.UserControl

#Region " Form Functions "

    ''' <summary>
    ''' Sets Text, Enabled and Visible for many controls from cCustomer.ProductModel and
    ''' cCustomer.Version. Controls that no branch touches keep the state they already had, whether
    ''' from the designer or from an earlier pass.
    ''' </summary>
    Private Sub pageD8_D16MainOptions_Load(
        ByVal sender As System.Object,
        ByVal e As System.EventArgs) Handles MyBase.Load

        ' Programming main Menu page
        Dim currentCustomerVersion As Integer = cCustomer.Version

        ' Layout is suspended so that the many Visible and Text changes below cause a single
        ' layout pass at ResumeLayout, not one pass per change.
        Me.SuspendLayout()

        ' The model test comes first and chooses between two separate sets of rules. The version
        ' thresholds in the first branch (46 to 100) are on a different scale from the single
        ' threshold of 15 used in the D16xCBus branch.
        If cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then

            '******************************************************************
            ' Voice Location modifications
            '******************************************************************
            '**********************
            ' V8.0 Changes
            '**********************
            If currentCustomerVersion >= 100 Then   ' Tweaks for firmware version 10.0
                ' The voice location fields are visible only from 80 up to 99. For example,
                ' version 85 shows them, while 100 or higher hides them, and so does anything
                ' below 80.
                lblVoiceLocation.Visible = False
                txtVoiceLocation.Visible = False
            ElseIf currentCustomerVersion >= 80 Then     ' Tweaks for firmware version 8.0
                lblVoiceLocation.Visible = True
                txtVoiceLocation.Visible = True
            Else
                lblVoiceLocation.Visible = False
                txtVoiceLocation.Visible = False
            End If

            '******************************************************************
            ' Dialler Options Tab
            '******************************************************************

            '**********************
            ' Strings changes Version 3.8
            '**********************
            If currentCustomerVersion >= 80 Then    ' Changes for firmware version 8.0

                ' Siren Level changes
                lblAlarmSirenLevel.Visible = True
                ' From 80 up, the three siren level fields, the second expander format checkbox
                ' and the user codes 13 to 15 output checkbox are shown. Below 80 they are hidden.
                txtAlarmSirenLevel.Visible = True
                lblFireSirenLevel.Visible = True
                txtFireSirenLevel.Visible = True
                lblChirpSirenLevel.Visible = True
                txtChirpSirenLevel.Visible = True

                chkExpanderFormat2.Visible = True
                chkUserCodes13To15OutputPulse.Visible = True

                ' From 80 up, these three checkboxes show only their parameter code and cannot be
                ' toggled. Below 80 they get full captions and are enabled.
                chkAlarm50Hz.Enabled = False
                chkAlarm50Hz.Text = "P64E5E"

                chkAlarmShortcutFire.Enabled = False
                chkAlarmShortcutFire.Text = "P64E7E"

                chkAlarmShortcutMedical.Enabled = False
                chkAlarmShortcutMedical.Text = "P64E8E"


            Else    ' currentCustomerVersion Less than 80

                lblAlarmSirenLevel.Visible = False
                txtAlarmSirenLevel.Visible = False
                lblFireSirenLevel.Visible = False
                txtFireSirenLevel.Visible = False
                lblChirpSirenLevel.Visible = False
                txtChirpSirenLevel.Visible = False

                chkExpanderFormat2.Visible = False
                chkUserCodes13To15OutputPulse.Visible = False

                chkAlarm50Hz.Enabled = True
                chkAlarm50Hz.Text = "P64E5E: 50 Hz Mains Frequency"

                chkAlarmShortcutFire.Enabled = True
                chkAlarmShortcutFire.Text = "P64E7E: Fire Alarm"

                chkAlarmShortcutMedical.Enabled = True
                chkAlarmShortcutMedical.Text = "P64E8E: Medical Alarm"

            End If

            '**********************
            ' Strings changes Version 3.4
            '**********************
            If currentCustomerVersion >= 74 Then    ' Changes for firmware version 7.4
                'LANG-TAGS-COMPLETE
                chkP69E1E.Text = My.Resources.pageD8_D16MainOptionsText.P69E1EStrobeFlashOnMedicalAlert
                ' Three cases, each checked by its threshold. Version 74 or higher gives the
                ' strobe caption. Versions 60 to 73 give the bare "P69E1E:" and a disabled
                ' checkbox. Versions below 60 give the pulse area 1 caption, enabled. For example,
                ' version 65 falls into the middle case.
                chkP69E1E.Enabled = True
            Else
                If currentCustomerVersion >= 60 Then
                    chkP69E1E.Text = "P69E1E:"
                    chkP69E1E.Enabled = False

                Else
                    'LANG-TAGS-COMPLETE
                    chkP69E1E.Text = My.Resources.pageD8_D16MainOptionsText.P69E1EPulseArea1Output
                    chkP69E1E.Enabled = True
                End If
            End If

            '**********************
            ' Strings changes Version 3.2
            '**********************
            If currentCustomerVersion >= 62 Then    ' Changes for firmware version 6.2
                'LANG-TAGS-COMPLETE
                chkP64E6E.Text = My.Resources.pageD8_D16MainOptionsText.P64E6EStrobeOnRadioHomeArming
                ' This follows the same three-way pattern as chkP69E1E, with a threshold of 62
                ' instead of 74. For example, version 61 gets the bare code and is disabled, and
                ' version 55 gets the double key panic caption.
                chkP64E6E.Enabled = True
            Else
                If currentCustomerVersion >= 60 Then
                    chkP64E6E.Text = "P64E6E:"
                    chkP64E6E.Enabled = False
                Else
                    'LANG-TAGS-COMPLETE
                    chkP64E6E.Text = My.Resources.pageD8_D16MainOptionsText.P64E6EDoubleKeyPanic
                    chkP64E6E.Enabled = True
                End If
            End If

            '**********************
            ' V7.0 Changes
            '**********************

            If currentCustomerVersion >= 70 Then    ' Changes for firmware version 7.0
                'LANG-TAGS-COMPLETE
                chkP126E8E.Text = My.Resources.pageD8_D16MainOptionsText.P126E8EDisableOneDigitDisplay
                ' Below 70, P126E8E is shown as a bare code and disabled.
                chkP126E8E.Enabled = True
            Else                                   ' Tweaks for firmware version less than 7.0
                chkP126E8E.Text = "P126E8E:"
                chkP126E8E.Enabled = False
            End If

            '**********************
            ' V6.0 Changes
            '**********************

            If currentCustomerVersion >= 60 Then    ' Tweaks for firmware version 6.0
                ' From 60 up, the monitor-mode controls take "home mode" captions, and a block of
                ' P68E options is re-enabled with new meanings. Below 60, the else branch gives
                ' the older captions and uses its own nested version tests.
                grpMonitor.Text = My.Resources.pageD8_D16MainOptionsText.P63EHomeModeOutputs

                '**********************
                ' Strings changes Version 5.2
                '**********************
                chkAlarmKeyswitchMonitorDisarm.Text = My.Resources.pageD8_D16MainOptionsText.P60E2EKeyswitchHomeDisarm
                chkAlarmShortcutMonitor.Text = My.Resources.pageD8_D16MainOptionsText.P62E3EShortcutHomeMode
                chkAlarmMonitor2Second.Text = My.Resources.pageD8_D16MainOptionsText.P64E1E2SecHomeModeAlarm
                chkAlarmPreMonitor.Text = My.Resources.pageD8_D16MainOptionsText.P64E3EPreAlarmHomeWarning

                ' The P68E options are enabled here even though the below-60 branch may have
                ' disabled them on an earlier pass. Without these lines, a change from a low
                ' version to a high one would leave them greyed out.
                chkP68E1E.Text = My.Resources.pageD8_D16MainOptionsText.P68E1EDoublePressRadioPanic
                chkP68E1E.Enabled = True

                chkP68E2E.Text = My.Resources.pageD8_D16MainOptionsText.P68E2EAutoReArm
                chkP68E2E.Enabled = True

                chkP68E4E.Text = My.Resources.pageD8_D16MainOptionsText.P68E4EReadyDisplayOption
                chkP68E4E.Enabled = True

                chkP68E7E.Text = My.Resources.pageD8_D16MainOptionsText.P68E7ESingleShotArmStrobe
                chkP68E7E.Enabled = True

                ' From 60 up, the pulse area 2 output option is reduced to its bare code and
                ' disabled. Below 60, it gets a caption and is enabled.
                chkAlarmPulseArea2Output.Text = "P69E2E:"
                chkAlarmPulseArea2Output.Enabled = False
                chkAlarmQuietMonitorSiren.Text = My.Resources.pageD8_D16MainOptionsText.P69E3EQuietHomeModeSiren

                chkAlarmRadioKeyMonitor.Text = My.Resources.pageD8_D16MainOptionsText.P69E5ERadioKeyHomeMode

                ' Only the caption changes here. Enabled keeps whatever state it already had.
                chkP69E8E.Text = My.Resources.pageD8_D16MainOptionsText.P69E8EBeepsDuringHomeExitDelay

                chkAlarmMonitorArmChirps.Text = My.Resources.pageD8_D16MainOptionsText.P120E2EHomeArmChirps
                chkAlarmMonitor4ButtonKey.Text = My.Resources.pageD8_D16MainOptionsText.P120E3EHome4ButtonKey
                chkKeypadChimeEntryMonitorMode.Text = My.Resources.pageD8_D16MainOptionsText.P120E5EKeypadChimeEntryHome

                '******************************
                lblOptionsEOLResistor.Visible = True
                ' The EOL resistor selector and the keypad button group are shown only from 60 up,
                ' and they are hidden in the below-60 branch and in the D16xCBus branch.
                picOptionsEOLResistor.Visible = True
                cboOptionsEOLResistor.Visible = True

                grpKeypadButtonOptions.Visible = True

            Else

                ' Versions below 60 keep the monitor-mode wording, and the P68 and P69 captions
                ' then depend on finer thresholds.
                grpMonitor.Text = My.Resources.pageD8_D16MainOptionsText.P63EMonitorModeOutputs

                '**********************
                ' Strings changes Version 5.2
                '**********************
                chkAlarmKeyswitchMonitorDisarm.Text = My.Resources.pageD8_D16MainOptionsText.P60E2EKeyswitchMonitorDisarm
                chkAlarmShortcutMonitor.Text = My.Resources.pageD8_D16MainOptionsText.P62E3EShortcutMonitorMode
                chkAlarmMonitor2Second.Text = My.Resources.pageD8_D16MainOptionsText.P64E1E2SecMonitorAlarm
                chkAlarmPreMonitor.Text = My.Resources.pageD8_D16MainOptionsText.P64E3EPreAlarmMonitorWarning

                chkAlarmQuietMonitorSiren.Text = My.Resources.pageD8_D16MainOptionsText.P69E3EQuietMonitorSiren

                chkAlarmRadioKeyMonitor.Text = My.Resources.pageD8_D16MainOptionsText.P69E5ERadioKeyMonitor

                chkAlarmMonitorArmChirps.Text = My.Resources.pageD8_D16MainOptionsText.P120E2EMonitorArmChirps
                chkAlarmMonitor4ButtonKey.Text = My.Resources.pageD8_D16MainOptionsText.P120E3EMonitor4ButtonKey
                chkKeypadChimeEntryMonitorMode.Text = My.Resources.pageD8_D16MainOptionsText.P120E5EKeypadChimeEntryMonitor

                '**********************
                ' V5.0 Changes
                '**********************
                chkP68E1E.Text = My.Resources.pageD8_D16MainOptionsText.P68E1EZoneSplit
                chkP68E1E.Enabled = True

                chkP68E2E.Text = My.Resources.pageD8_D16MainOptionsText.P68E2E3k3ZoneResistor
                chkP68E2E.Enabled = True

                chkAlarmPulseArea2Output.Text = My.Resources.pageD8_D16MainOptionsText.P69E2EPulseArea2Output
                chkAlarmPulseArea2Output.Enabled = True

                '******************************
                lblOptionsEOLResistor.Visible = False
                picOptionsEOLResistor.Visible = False
                cboOptionsEOLResistor.Visible = False

                grpKeypadButtonOptions.Visible = False

                ' Cases for P69E8E below 60: 57 to 59 get the monitor exit delay beeps caption,
                ' with Enabled left unchanged. 50 to 56 get a disabled bare code. 46 to 49 get the
                ' radio aux caption, enabled. Below 46 get a disabled bare code.
                If currentCustomerVersion >= 57 Then
                    '**********************
                    ' V4.9 Changes
                    '**********************
                    'LANG-TAGS-COMPLETE
                    chkP69E8E.Text = My.Resources.pageD8_D16MainOptionsText.P69E8EBeepsDuringMonitorExitDelay

                ElseIf currentCustomerVersion >= 50 Then
                    chkP69E8E.Enabled = False
                    chkP69E8E.Text = "P69E8E:"

                Else

                    If currentCustomerVersion >= 46 Then
                        '**********************
                        ' V3.0 Changes
                        '**********************
                        'LANG-TAGS-COMPLETE
                        chkP69E8E.Text = My.Resources.pageD8_D16MainOptionsText.P69E8ERadioAuxPulsesAux2
                        chkP69E8E.Enabled = True

                    Else
                        chkP69E8E.Text = "P69E8E:"
                        chkP69E8E.Enabled = False

                    End If

                End If


                ' Below 60, P68E4E and P68E7E are disabled from 50 up and carry the radio panic
                ' and radio aux captions below 50. For example, version 52 disables both, and
                ' version 48 enables both.
                If currentCustomerVersion >= 50 Then

                    chkP68E4E.Text = "P68E4E:"
                    chkP68E4E.Enabled = False

                    chkP68E7E.Text = "P68E7E:"
                    chkP68E7E.Enabled = False


                Else

                    chkP68E4E.Enabled = True
                    chkP68E4E.Text = My.Resources.pageD8_D16MainOptionsText.P68E4ERadioPanicPulsesAux1

                    chkP68E7E.Text = My.Resources.pageD8_D16MainOptionsText.P68E7ERadioAuxTogglesAux1
                    chkP68E7E.Enabled = True

                End If


            End If

            '**********************
            ' V5.0 Changes
            '**********************
            If currentCustomerVersion >= 57 Then
                'LANG-TAGS-COMPLETE
                chkP69E7E.Text = My.Resources.pageD8_D16MainOptionsText.P69E7EBeepsDuringExitDelay
                ' This test is outside the 60 split, so it applies to every version on this
                ' branch. It follows the same ranges as P69E8E below 60 (57+, 50 to 56, 46 to 49,
                ' below 46). At 57 or higher, P69E7E is also enabled.
                chkP69E7E.Enabled = True
            Else
                If currentCustomerVersion >= 50 Then
                    chkP69E7E.Text = "P69E7E:"
                    chkP69E7E.Enabled = False
                Else
                    '**********************
                    ' V3.0 Changes
                    '**********************
                    If currentCustomerVersion >= 46 Then
                        'LANG-TAGS-COMPLETE
                        chkP69E7E.Text = My.Resources.pageD8_D16MainOptionsText.P69E7ERadioAuxTogglesAux2
                        chkP69E7E.Enabled = True

                    Else
                        chkP69E7E.Text = "P69E7E:"
                        chkP69E7E.Enabled = False

                    End If

                End If
            End If

            '**********************
            ' V5.6 Changes
            '**********************
            If currentCustomerVersion >= 56 Then
                ' The three checkboxes are enabled with captions from 56 up and reduced to
                ' disabled bare codes from 50 to 55. Below 50, this block sets none of them.
                ' chkAlarmRadioP68E3E is set further down, and the other two keep their existing
                ' state.
                chkAlarmRadioP68E3E.Text = My.Resources.pageD8_D16MainOptionsText.P68E3ERadioBitCheck
                chkAlarmRadioP68E3E.Enabled = True

                chkAlarmSlowEntryTimer1.Text = My.Resources.pageD8_D16MainOptionsText.P120E7ESlowEntryTimer1
                chkAlarmSlowEntryTimer1.Enabled = True

                chkAlarmKeyswitchArea2DisarmAllowed.Text = My.Resources.pageD8_D16MainOptionsText.P120E8EKeyswitchArea2Disarm
                chkAlarmKeyswitchArea2DisarmAllowed.Enabled = True
            ElseIf currentCustomerVersion >= 50 Then
                chkAlarmRadioP68E3E.Enabled = False
                chkAlarmRadioP68E3E.Text = "P68E3E:"

                chkAlarmSlowEntryTimer1.Enabled = False
                chkAlarmSlowEntryTimer1.Text = "P120E7E:"

                chkAlarmKeyswitchArea2DisarmAllowed.Enabled = False
                chkAlarmKeyswitchArea2DisarmAllowed.Text = "P120E8E:"
            End If

            ' This result is overwritten further down for versions below 50. So the wired zone
            ' inputs caption applies from 52 up, the bare code applies from 50 to 51, and the Aux1
            ' caption applies below 50.
            If currentCustomerVersion >= 52 Then
                chkAlarmSupervisionP66E5E.Enabled = True
                chkAlarmSupervisionP66E5E.Text = My.Resources.pageD8_D16MainOptionsText.P66E5EWiredZoneInputs
            Else
                chkAlarmSupervisionP66E5E.Enabled = False
                chkAlarmSupervisionP66E5E.Text = "P66E5E:"
            End If

            '**********************
            ' V6.0 Changes
            '**********************

            If currentCustomerVersion >= 50 Then

                ' 2nd Aux Connector
                grpP120E.Visible = True

                'LANG-IGNORE
                chkAlarmSupervisionAux2.Text = "P66E6E:"
                ' From 50 up, the Aux2 supervision option shows only its bare code and is
                ' disabled, and group grpP120E is shown.
                chkAlarmSupervisionAux2.Enabled = False

            Else

                grpP120E.Visible = False

                ' This must stay after the version 52 test above, because for versions below 50 it
                ' replaces the disabled "P66E5E:" set there with the enabled Aux1 caption.
                chkAlarmSupervisionP66E5E.Text = My.Resources.pageD8_D16MainOptionsText.P66E5EAux1

                chkAlarmSupervisionP66E5E.Enabled = True

                chkAlarmSupervisionAux2.Text = My.Resources.pageD8_D16MainOptionsText.P66E6EAux2

                chkAlarmSupervisionAux2.Enabled = True

                '**********************
                ' V5.6 Changes
                '**********************
                chkAlarmRadioP68E3E.Text = My.Resources.pageD8_D16MainOptionsText.P68E3ERadioPanicTogglesAux1
                ' Below 50, P68E3E gets the radio panic caption here, because the version 56 block
                ' above made no change for these versions.
                chkAlarmRadioP68E3E.Enabled = True

                ' grpOutputExpander is only ever hidden here, for versions below 50 on models
                ' other than D16. Nothing in this handler makes it visible again.
                If cCustomer.ProductModel <> LorroTix.ProductModels.D16 Then
                    ' Only D16 supports Output Expansion on Aux2
                    grpOutputExpander.Visible = False
                End If

            End If

            '**********************
            ' V2.8 Changes
            '**********************
            If currentCustomerVersion >= 46 Then    ' Changes for firmware version 4.6
                'LANG-TAGS-COMPLETE
                chkAlarmDisableMainsFail.Text = My.Resources.pageD8_D16MainOptionsText.P69E6EDisableMainsFailAlarm
                ' Mains fail disabling is offered from version 46 up. Below that, it is a disabled
                ' bare code.
                chkAlarmDisableMainsFail.Enabled = True
            Else
                chkAlarmDisableMainsFail.Text = "P69E6E:"
                chkAlarmDisableMainsFail.Enabled = False

            End If

        Else
            ' It is CBus
            '******************************************************************
            ' Voice Location modifications
            '******************************************************************
            '**********************
            ' V8.0 Changes
            '**********************
            lblVoiceLocation.Visible = False
            ' The D16xCBus branch ignores the firmware number for everything except the P68E3E,
            ' slow entry and keyswitch area 2 options further down. The siren fields, chkP69E1E,
            ' chkP126E8E, grpMonitor, grpP120E and the mains fail option are not set on this
            ' branch.
            txtVoiceLocation.Visible = False

            '******************************************************************
            ' Dialler Options Tab
            '******************************************************************

            '**********************
            ' Strings changes Version 5.2
            '**********************
            chkAlarmKeyswitchMonitorDisarm.Text = My.Resources.pageD8_D16MainOptionsText.P60E2EKeyswitchMonitorDisarm
            chkAlarmShortcutMonitor.Text = My.Resources.pageD8_D16MainOptionsText.P62E3EShortcutMonitorMode
            chkAlarmMonitor2Second.Text = My.Resources.pageD8_D16MainOptionsText.P64E1E2SecMonitorAlarm
            chkAlarmPreMonitor.Text = My.Resources.pageD8_D16MainOptionsText.P64E3EPreAlarmMonitorWarning

            chkAlarmQuietMonitorSiren.Text = My.Resources.pageD8_D16MainOptionsText.P69E3EQuietMonitorSiren
            chkAlarmRadioKeyMonitor.Text = My.Resources.pageD8_D16MainOptionsText.P69E5ERadioKeyMonitor

            chkAlarmMonitorArmChirps.Text = My.Resources.pageD8_D16MainOptionsText.P120E2EMonitorArmChirps
            chkAlarmMonitor4ButtonKey.Text = My.Resources.pageD8_D16MainOptionsText.P120E3EMonitor4ButtonKey
            chkKeypadChimeEntryMonitorMode.Text = My.Resources.pageD8_D16MainOptionsText.P120E5EKeypadChimeEntryMonitor

            ' Unlike the other branch, P64E6E always takes the double key panic caption here,
            ' whatever the version.
            chkP64E6E.Text = My.Resources.pageD8_D16MainOptionsText.P64E6EDoubleKeyPanic
            chkP64E6E.Enabled = True


            '**********************
            ' V5.0 Changes
            '**********************
            chkP68E1E.Text = My.Resources.pageD8_D16MainOptionsText.P68E1EZoneSplit
            chkP68E1E.Enabled = True

            chkP68E2E.Text = My.Resources.pageD8_D16MainOptionsText.P68E2E3k3ZoneResistor
            chkP68E2E.Enabled = True

            ' The keypad button group and the EOL resistor selector are always hidden for
            ' D16xCBus. This matches the below-60 behaviour of the other branch.
            grpKeypadButtonOptions.Visible = False

            '******************************
            lblOptionsEOLResistor.Visible = False
            picOptionsEOLResistor.Visible = False
            cboOptionsEOLResistor.Visible = False

            ' P66E5E is always enabled with the wired zone inputs caption, and Aux2 supervision is
            ' always a disabled bare code.
            chkAlarmSupervisionP66E5E.Enabled = True
            chkAlarmSupervisionP66E5E.Text = My.Resources.pageD8_D16MainOptionsText.P66E5EWiredZoneInputs

            'LANG-IGNORE
            chkAlarmSupervisionAux2.Enabled = False
            chkAlarmSupervisionAux2.Text = "P66E6E:"

            ' These four P68 and P69 options are always disabled bare codes on D16xCBus.
            chkP68E4E.Enabled = False
            chkP68E4E.Text = "P68E4E:"

            chkP68E7E.Enabled = False
            chkP68E7E.Text = "P68E7E:"

            chkP69E7E.Enabled = False
            chkP69E7E.Text = "P69E7E:"

            chkP69E8E.Enabled = False
            chkP69E8E.Text = "P69E8E:"

            '**********************
            ' V5.6 Changes
            '**********************
            If currentCustomerVersion >= 15 Then
                ' This is the only version test on the D16xCBus branch, with a threshold of 15.
                ' For example, version 15 enables all three options with captions, while version
                ' 14 gives all three as disabled bare codes.
                chkAlarmRadioP68E3E.Text = My.Resources.pageD8_D16MainOptionsText.P68E3ERadioBitCheck
                chkAlarmRadioP68E3E.Enabled = True

                chkAlarmSlowEntryTimer1.Text = My.Resources.pageD8_D16MainOptionsText.P120E7ESlowEntryTimer1
                chkAlarmSlowEntryTimer1.Enabled = True

                chkAlarmKeyswitchArea2DisarmAllowed.Text = My.Resources.pageD8_D16MainOptionsText.P120E8EKeyswitchArea2Disarm
                chkAlarmKeyswitchArea2DisarmAllowed.Enabled = True
            Else
                chkAlarmRadioP68E3E.Enabled = False
                chkAlarmRadioP68E3E.Text = "P68E3E:"

                chkAlarmSlowEntryTimer1.Enabled = False
                chkAlarmSlowEntryTimer1.Text = "P120E7E:"

                chkAlarmKeyswitchArea2DisarmAllowed.Enabled = False
                chkAlarmKeyswitchArea2DisarmAllowed.Text = "P120E8E:"

            End If

        End If

        ' Populate Combo Box Lists'
        If Not blnFormDataLoaded Then
            ' The flag is set before the two calls, so this block runs only while
            ' blnFormDataLoaded is still false. Combo data sources are bound before
            ' RefreshFormData runs. The control layout above is reapplied every time the handler
            ' runs.
            blnFormDataLoaded = True
            FillComboBoxes()
            RefreshFormData()
        End If

        ' CheckChanges runs on every load, after the one-time data fill, whether or not that fill
        ' happened on this pass.
        CheckChanges()

        ' This matches the SuspendLayout at the top. The no-argument overload also performs the
        ' layout that was held back.
        Me.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Each combo box gets a list of integer key and display text pairs. The key is what
    ''' SelectedValue returns, and the text is what the user sees.
    ''' </summary>
    Private Sub FillComboBoxes()

        Dim oDisplayAlarmSupervisoryRate As New List(Of KeyValuePair(Of Integer, String))
        ' The keys are multiples of 64: 0, 64, 128 and 192, listed in that order, with the texts
        ' taken from resources. A SelectedValue outside these four values matches no item.
        oDisplayAlarmSupervisoryRate.Add(New KeyValuePair(Of Integer, String)(0 * 64, My.Resources.pageD8_D16MainOptionsText.Hours))
        oDisplayAlarmSupervisoryRate.Add(New KeyValuePair(Of Integer, String)(1 * 64, My.Resources.pageD8_D16MainOptionsText.Minutes10))
        oDisplayAlarmSupervisoryRate.Add(New KeyValuePair(Of Integer, String)(2 * 64, My.Resources.pageD8_D16MainOptionsText.Minutes6))
        oDisplayAlarmSupervisoryRate.Add(New KeyValuePair(Of Integer, String)(3 * 64, My.Resources.pageD8_D16MainOptionsText.Minutes))
        setComboDataSource(cboAlarmSupervisoryRate, oDisplayAlarmSupervisoryRate)

        Dim oOptionsEOLResistor As New List(Of KeyValuePair(Of Integer, String))
        ' The keys run from 1 to 13, one per resistor value, so no item has key 0. For example,
        ' selecting "3K3" gives a SelectedValue of 5.
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(1, "0R"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(2, "1K"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(3, "1K5"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(4, "2K2"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(5, "3K3"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(6, "3K9"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(7, "4K7"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(8, "5K6"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(9, "6K8"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(10, "8K2"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(11, "10K"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(12, "12K"))
        oOptionsEOLResistor.Add(New KeyValuePair(Of Integer, String)(13, "22K"))
        ' Each call binds a new list, which replaces any DataSource the combo box already had.
        setComboDataSource(cboOptionsEOLResistor, oOptionsEOLResistor)

    End Sub

    ''' <summary>
    ''' DisplayMember and ValueMember name the Value and Key properties of KeyValuePair. They are
    ''' set before DataSource so the list is bound once with the correct members already in place.
    ''' </summary>
    Public Sub setComboDataSource(ByVal cboComboBox As ComboBox, ByVal oList As List(Of KeyValuePair(Of Integer, String)))
        cboComboBox.DisplayMember = "Value"
        cboComboBox.ValueMember = "Key"
        cboComboBox.DataSource = oList
    End Sub

#End Region

End Class
