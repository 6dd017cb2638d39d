Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Class pageD8_D16MainOptionsText

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TalleLix.pageD8_D16MainOptionsText", GetType(pageD8_D16MainOptionsText).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The supervisory time must be between 1 and 24..
        '''</summary>
        Friend Shared ReadOnly Property AlarmSupervisoryTime_Validate() As String
            Get
                Return ResourceManager.GetString("AlarmSupervisoryTime_Validate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hours.
        '''</summary>
        Friend Shared ReadOnly Property Hours() As String
            Get
                Return ResourceManager.GetString("Hours", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Minutes.
        '''</summary>
        Friend Shared ReadOnly Property Minutes() As String
            Get
                Return ResourceManager.GetString("Minutes", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to 10 Minutes.
        '''</summary>
        Friend Shared ReadOnly Property Minutes10() As String
            Get
                Return ResourceManager.GetString("Minutes10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to 6 Minutes.
        '''</summary>
        Friend Shared ReadOnly Property Minutes6() As String
            Get
                Return ResourceManager.GetString("Minutes6", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P120E2E: Home Arm Chirps.
        '''</summary>
        Friend Shared ReadOnly Property P120E2EHomeArmChirps() As String
            Get
                Return ResourceManager.GetString("P120E2EHomeArmChirps", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P120E2E: Monitor Arm Chirps.
        '''</summary>
        Friend Shared ReadOnly Property P120E2EMonitorArmChirps() As String
            Get
                Return ResourceManager.GetString("P120E2EMonitorArmChirps", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P120E3E: Home 4 Button Key.
        '''</summary>
        Friend Shared ReadOnly Property P120E3EHome4ButtonKey() As String
            Get
                Return ResourceManager.GetString("P120E3EHome4ButtonKey", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P120E3E: Monitor 4 Button Key.
        '''</summary>
        Friend Shared ReadOnly Property P120E3EMonitor4ButtonKey() As String
            Get
                Return ResourceManager.GetString("P120E3EMonitor4ButtonKey", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P120E5E: Keypad Chime Entry Home.
        '''</summary>
        Friend Shared ReadOnly Property P120E5EKeypadChimeEntryHome() As String
            Get
                Return ResourceManager.GetString("P120E5EKeypadChimeEntryHome", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P120E5E: Keypad Chime Entry Monitor.
        '''</summary>
        Friend Shared ReadOnly Property P120E5EKeypadChimeEntryMonitor() As String
            Get
                Return ResourceManager.GetString("P120E5EKeypadChimeEntryMonitor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P120E7E: Slow Entry Timer 1.
        '''</summary>
        Friend Shared ReadOnly Property P120E7ESlowEntryTimer1() As String
            Get
                Return ResourceManager.GetString("P120E7ESlowEntryTimer1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P120E8E: Keyswitch Area 2 Disarm.
        '''</summary>
        Friend Shared ReadOnly Property P120E8EKeyswitchArea2Disarm() As String
            Get
                Return ResourceManager.GetString("P120E8EKeyswitchArea2Disarm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P126E8E: Disable One Digit Display.
        '''</summary>
        Friend Shared ReadOnly Property P126E8EDisableOneDigitDisplay() As String
            Get
                Return ResourceManager.GetString("P126E8EDisableOneDigitDisplay", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P60E2E: Keyswitch Home Disarm.
        '''</summary>
        Friend Shared ReadOnly Property P60E2EKeyswitchHomeDisarm() As String
            Get
                Return ResourceManager.GetString("P60E2EKeyswitchHomeDisarm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P60E2E: Keyswitch Monitor Disarm.
        '''</summary>
        Friend Shared ReadOnly Property P60E2EKeyswitchMonitorDisarm() As String
            Get
                Return ResourceManager.GetString("P60E2EKeyswitchMonitorDisarm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P62E3E: Shortcut Home Mode.
        '''</summary>
        Friend Shared ReadOnly Property P62E3EShortcutHomeMode() As String
            Get
                Return ResourceManager.GetString("P62E3EShortcutHomeMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P62E3E: Shortcut Monitor Mode.
        '''</summary>
        Friend Shared ReadOnly Property P62E3EShortcutMonitorMode() As String
            Get
                Return ResourceManager.GetString("P62E3EShortcutMonitorMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P63E: Home Mode Outputs.
        '''</summary>
        Friend Shared ReadOnly Property P63EHomeModeOutputs() As String
            Get
                Return ResourceManager.GetString("P63EHomeModeOutputs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P63E: Monitor Mode Outputs.
        '''</summary>
        Friend Shared ReadOnly Property P63EMonitorModeOutputs() As String
            Get
                Return ResourceManager.GetString("P63EMonitorModeOutputs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P64E1E: 2 Second Home Mode Alarm.
        '''</summary>
        Friend Shared ReadOnly Property P64E1E2SecHomeModeAlarm() As String
            Get
                Return ResourceManager.GetString("P64E1E2SecHomeModeAlarm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P64E1E: 2 Second Monitor Alarm.
        '''</summary>
        Friend Shared ReadOnly Property P64E1E2SecMonitorAlarm() As String
            Get
                Return ResourceManager.GetString("P64E1E2SecMonitorAlarm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P64E3E: Pre-Alarm Home Warning.
        '''</summary>
        Friend Shared ReadOnly Property P64E3EPreAlarmHomeWarning() As String
            Get
                Return ResourceManager.GetString("P64E3EPreAlarmHomeWarning", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P64E3E: Pre-Alarm Monitor Warning.
        '''</summary>
        Friend Shared ReadOnly Property P64E3EPreAlarmMonitorWarning() As String
            Get
                Return ResourceManager.GetString("P64E3EPreAlarmMonitorWarning", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P64E6E: Double Key Panic.
        '''</summary>
        Friend Shared ReadOnly Property P64E6EDoubleKeyPanic() As String
            Get
                Return ResourceManager.GetString("P64E6EDoubleKeyPanic", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P64E6E: Strobe on Radio Home Arming.
        '''</summary>
        Friend Shared ReadOnly Property P64E6EStrobeOnRadioHomeArming() As String
            Get
                Return ResourceManager.GetString("P64E6EStrobeOnRadioHomeArming", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P66E5E: Aux 1.
        '''</summary>
        Friend Shared ReadOnly Property P66E5EAux1() As String
            Get
                Return ResourceManager.GetString("P66E5EAux1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P66E5E: Wired Zone Inputs.
        '''</summary>
        Friend Shared ReadOnly Property P66E5EWiredZoneInputs() As String
            Get
                Return ResourceManager.GetString("P66E5EWiredZoneInputs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P66E6E: Aux 2.
        '''</summary>
        Friend Shared ReadOnly Property P66E6EAux2() As String
            Get
                Return ResourceManager.GetString("P66E6EAux2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P68E1E: Double Press Radio Panic.
        '''</summary>
        Friend Shared ReadOnly Property P68E1EDoublePressRadioPanic() As String
            Get
                Return ResourceManager.GetString("P68E1EDoublePressRadioPanic", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P68E1E: Zone Split.
        '''</summary>
        Friend Shared ReadOnly Property P68E1EZoneSplit() As String
            Get
                Return ResourceManager.GetString("P68E1EZoneSplit", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P68E2E: 3k3 Zone Resistor.
        '''</summary>
        Friend Shared ReadOnly Property P68E2E3k3ZoneResistor() As String
            Get
                Return ResourceManager.GetString("P68E2E3k3ZoneResistor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P68E2E: Auto Re-Arm.
        '''</summary>
        Friend Shared ReadOnly Property P68E2EAutoReArm() As String
            Get
                Return ResourceManager.GetString("P68E2EAutoReArm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P68E3E: Radio Bit Check.
        '''</summary>
        Friend Shared ReadOnly Property P68E3ERadioBitCheck() As String
            Get
                Return ResourceManager.GetString("P68E3ERadioBitCheck", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P68E3E: Radio Panic Toggles Aux 1.
        '''</summary>
        Friend Shared ReadOnly Property P68E3ERadioPanicTogglesAux1() As String
            Get
                Return ResourceManager.GetString("P68E3ERadioPanicTogglesAux1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P68E4E: Radio Panic Pulses Aux 1.
        '''</summary>
        Friend Shared ReadOnly Property P68E4ERadioPanicPulsesAux1() As String
            Get
                Return ResourceManager.GetString("P68E4ERadioPanicPulsesAux1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P68E4E: Ready Display Option.
        '''</summary>
        Friend Shared ReadOnly Property P68E4EReadyDisplayOption() As String
            Get
                Return ResourceManager.GetString("P68E4EReadyDisplayOption", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P68E7E: Radio Aux Toggles Aux 1.
        '''</summary>
        Friend Shared ReadOnly Property P68E7ERadioAuxTogglesAux1() As String
            Get
                Return ResourceManager.GetString("P68E7ERadioAuxTogglesAux1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P68E7E: Single Shot Arm Strobe.
        '''</summary>
        Friend Shared ReadOnly Property P68E7ESingleShotArmStrobe() As String
            Get
                Return ResourceManager.GetString("P68E7ESingleShotArmStrobe", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E1E: Pulse Area 1 Output.
        '''</summary>
        Friend Shared ReadOnly Property P69E1EPulseArea1Output() As String
            Get
                Return ResourceManager.GetString("P69E1EPulseArea1Output", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E1E: Strobe Flash on Medical Alert.
        '''</summary>
        Friend Shared ReadOnly Property P69E1EStrobeFlashOnMedicalAlert() As String
            Get
                Return ResourceManager.GetString("P69E1EStrobeFlashOnMedicalAlert", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E2E: Pulse Area 2 Output.
        '''</summary>
        Friend Shared ReadOnly Property P69E2EPulseArea2Output() As String
            Get
                Return ResourceManager.GetString("P69E2EPulseArea2Output", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E3E: Quiet Home Mode Siren.
        '''</summary>
        Friend Shared ReadOnly Property P69E3EQuietHomeModeSiren() As String
            Get
                Return ResourceManager.GetString("P69E3EQuietHomeModeSiren", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E3E: Quiet Monitor Siren.
        '''</summary>
        Friend Shared ReadOnly Property P69E3EQuietMonitorSiren() As String
            Get
                Return ResourceManager.GetString("P69E3EQuietMonitorSiren", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E5E: Radio Key Home Mode.
        '''</summary>
        Friend Shared ReadOnly Property P69E5ERadioKeyHomeMode() As String
            Get
                Return ResourceManager.GetString("P69E5ERadioKeyHomeMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E5E: Radio Key Monitor.
        '''</summary>
        Friend Shared ReadOnly Property P69E5ERadioKeyMonitor() As String
            Get
                Return ResourceManager.GetString("P69E5ERadioKeyMonitor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E6E: Disable Mains Fail Alarm.
        '''</summary>
        Friend Shared ReadOnly Property P69E6EDisableMainsFailAlarm() As String
            Get
                Return ResourceManager.GetString("P69E6EDisableMainsFailAlarm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E7E: Beeps During Exit Delay.
        '''</summary>
        Friend Shared ReadOnly Property P69E7EBeepsDuringExitDelay() As String
            Get
                Return ResourceManager.GetString("P69E7EBeepsDuringExitDelay", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E7E: Radio Aux Toggles Aux 2.
        '''</summary>
        Friend Shared ReadOnly Property P69E7ERadioAuxTogglesAux2() As String
            Get
                Return ResourceManager.GetString("P69E7ERadioAuxTogglesAux2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E8E: Beeps During Home Exit Delay.
        '''</summary>
        Friend Shared ReadOnly Property P69E8EBeepsDuringHomeExitDelay() As String
            Get
                Return ResourceManager.GetString("P69E8EBeepsDuringHomeExitDelay", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E8E: Beeps During Monitor Exit Delay.
        '''</summary>
        Friend Shared ReadOnly Property P69E8EBeepsDuringMonitorExitDelay() As String
            Get
                Return ResourceManager.GetString("P69E8EBeepsDuringMonitorExitDelay", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P69E8E: Radio Aux Pulses Aux 2.
        '''</summary>
        Friend Shared ReadOnly Property P69E8ERadioAuxPulsesAux2() As String
            Get
                Return ResourceManager.GetString("P69E8ERadioAuxPulsesAux2", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
