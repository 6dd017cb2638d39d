Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class TalleLixText
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TalleLix.TalleLixText", GetType(TalleLixText).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property _10Minutes() As String
            Get
                Return ResourceManager.GetString("10Minutes", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property _6Minutes() As String
            Get
                Return ResourceManager.GetString("6Minutes", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property _Error() As String
            Get
                Return ResourceManager.GetString("Error", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property _Of() As String
            Get
                Return ResourceManager.GetString("Of", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AccessCardCodeMustBe8Digits() As String
            Get
                Return ResourceManager.GetString("AccessCardCodeMustBe8Digits", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AccessCode() As String
            Get
                Return ResourceManager.GetString("AccessCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AccessControl() As String
            Get
                Return ResourceManager.GetString("AccessControl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AccessInstallerMode() As String
            Get
                Return ResourceManager.GetString("AccessInstallerMode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Alarm() As String
            Get
                Return ResourceManager.GetString("Alarm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property All() As String
            Get
                Return ResourceManager.GetString("All", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Armed() As String
            Get
                Return ResourceManager.GetString("Armed", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudibleDTMFFormat() As String
            Get
                Return ResourceManager.GetString("AudibleDTMFFormat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudiblePulseFormat() As String
            Get
                Return ResourceManager.GetString("AudiblePulseFormat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Automatic() As String
            Get
                Return ResourceManager.GetString("Automatic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AuxiliaryOutputs() As String
            Get
                Return ResourceManager.GetString("AuxiliaryOutputs", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property BatteryFail() As String
            Get
                Return ResourceManager.GetString("BatteryFail", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CannotBeSimilarTo() As String
            Get
                Return ResourceManager.GetString("CannotBeSimilarTo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CannotBeTheSameAs() As String
            Get
                Return ResourceManager.GetString("CannotBeTheSameAs", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CannotBeTheSameAsAccessCode() As String
            Get
                Return ResourceManager.GetString("CannotBeTheSameAsAccessCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CannotUDLoadNewOptions() As String
            Get
                Return ResourceManager.GetString("CannotUDLoadNewOptions", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CannotUDLoadNewOptionsContinue() As String
            Get
                Return ResourceManager.GetString("CannotUDLoadNewOptionsContinue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Chime() As String
            Get
                Return ResourceManager.GetString("Chime", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ClientAccountNumberIsInvalid() As String
            Get
                Return ResourceManager.GetString("ClientAccountNumberIsInvalid", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ClientAccountNumberMustBe() As String
            Get
                Return ResourceManager.GetString("ClientAccountNumberMustBe", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Close() As String
            Get
                Return ResourceManager.GetString("Close", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Code() As String
            Get
                Return ResourceManager.GetString("Code", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CodeError() As String
            Get
                Return ResourceManager.GetString("CodeError", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CodeMayOnlyConsistOfDigits0To9() As String
            Get
                Return ResourceManager.GetString("CodeMayOnlyConsistOfDigits0To9", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CodeMustBeBetween3And6Digits() As String
            Get
                Return ResourceManager.GetString("CodeMustBeBetween3And6Digits", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComPortError() As String
            Get
                Return ResourceManager.GetString("ComPortError", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConnectedFor() As String
            Get
                Return ResourceManager.GetString("ConnectedFor", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConnectingToPanel() As String
            Get
                Return ResourceManager.GetString("ConnectingToPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ContactIDAndAudibleDTMFFormat() As String
            Get
                Return ResourceManager.GetString("ContactIDAndAudibleDTMFFormat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ContactIDAndAudiblePulseFormat() As String
            Get
                Return ResourceManager.GetString("ContactIDAndAudiblePulseFormat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ContactIDFormat() As String
            Get
                Return ResourceManager.GetString("ContactIDFormat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D16AlarmPanel() As String
            Get
                Return ResourceManager.GetString("D16AlarmPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_AccessDoorLeftOpenTime_Validating() As String
            Get
                Return ResourceManager.GetString("D8_AccessDoorLeftOpenTime_Validating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_AccessOutput1Timer_Validating() As String
            Get
                Return ResourceManager.GetString("D8_AccessOutput1Timer_Validating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_AccessOutput2Timer_Validating() As String
            Get
                Return ResourceManager.GetString("D8_AccessOutput2Timer_Validating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_AccessOutput3Timer_Validating() As String
            Get
                Return ResourceManager.GetString("D8_AccessOutput3Timer_Validating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_AlarmResetTime_Validate() As String
            Get
                Return ResourceManager.GetString("D8_AlarmResetTime_Validate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_AlarmSupervisoryTime_Validate() As String
            Get
                Return ResourceManager.GetString("D8_AlarmSupervisoryTime_Validate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_EntryDelayTime_Validate() As String
            Get
                Return ResourceManager.GetString("D8_EntryDelayTime_Validate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_EntryDelayTime2_Validate() As String
            Get
                Return ResourceManager.GetString("D8_EntryDelayTime2_Validate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_ExitDelayTime_Validate() As String
            Get
                Return ResourceManager.GetString("D8_ExitDelayTime_Validate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P301E8E_EnableStrobeonReaderArming_Disarming() As String
            Get
                Return ResourceManager.GetString("D8_P301E8E:EnableStrobeonReaderArming/Disarming", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P66E5E_WiredZoneInputs() As String
            Get
                Return ResourceManager.GetString("D8_P66E5E:WiredZoneInputs", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P68E3E_RadioBitCheck() As String
            Get
                Return ResourceManager.GetString("D8_P68E3E_RadioBitCheck", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P75E_P92EReportAlarms() As String
            Get
                Return ResourceManager.GetString("D8_P75E/P92EReportAlarms", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P77E_P93EReportRestores() As String
            Get
                Return ResourceManager.GetString("D8_P77E/P93EReportRestores", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P92E1E_RadioTamper() As String
            Get
                Return ResourceManager.GetString("D8_P92E1E:RadioTamper", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P92E2E_RadioPanic() As String
            Get
                Return ResourceManager.GetString("D8_P92E2E:RadioPanic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P92E3E_RadioBattery() As String
            Get
                Return ResourceManager.GetString("D8_P92E3E:RadioBattery", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P92E4E_SupervisionFail() As String
            Get
                Return ResourceManager.GetString("D8_P92E4E:SupervisionFail", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P92E5E_PanelBattery() As String
            Get
                Return ResourceManager.GetString("D8_P92E5E:PanelBattery", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P92E6E_MainsFail() As String
            Get
                Return ResourceManager.GetString("D8_P92E6E:MainsFail", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P93E1E_RadioTamper() As String
            Get
                Return ResourceManager.GetString("D8_P93E1E:RadioTamper", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P93E2E_RadioPanic() As String
            Get
                Return ResourceManager.GetString("D8_P93E2E:RadioPanic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P93E3E_RadioBattery() As String
            Get
                Return ResourceManager.GetString("D8_P93E3E:RadioBattery", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P93E4E_SupervisionFail() As String
            Get
                Return ResourceManager.GetString("D8_P93E4E:SupervisionFail", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P93E5E_PanelBattery() As String
            Get
                Return ResourceManager.GetString("D8_P93E5E:PanelBattery", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_P93E6E_MainsFail() As String
            Get
                Return ResourceManager.GetString("D8_P93E6E:MainsFail", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_RingBeforeAnswerRange() As String
            Get
                Return ResourceManager.GetString("D8_RingBeforeAnswerRange", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8_TestCallValueRange() As String
            Get
                Return ResourceManager.GetString("D8_TestCallValueRange", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property D8AlarmPanel() As String
            Get
                Return ResourceManager.GetString("D8AlarmPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Decadic() As String
            Get
                Return ResourceManager.GetString("Decadic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DeleteClient() As String
            Get
                Return ResourceManager.GetString("DeleteClient", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DeleteUser() As String
            Get
                Return ResourceManager.GetString("DeleteUser", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DetailsWillBeDeleted() As String
            Get
                Return ResourceManager.GetString("DetailsWillBeDeleted", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Dialler() As String
            Get
                Return ResourceManager.GetString("Dialler", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DialPanel() As String
            Get
                Return ResourceManager.GetString("DialPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DialPanelUploadDetails() As String
            Get
                Return ResourceManager.GetString("DialPanelUploadDetails", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DingDong() As String
            Get
                Return ResourceManager.GetString("DingDong", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DingDongRepetitive() As String
            Get
                Return ResourceManager.GetString("DingDongRepetitive", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DirectConnect() As String
            Get
                Return ResourceManager.GetString("DirectConnect", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DisableDialler() As String
            Get
                Return ResourceManager.GetString("DisableDialler", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Doorbell() As String
            Get
                Return ResourceManager.GetString("Doorbell", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Down() As String
            Get
                Return ResourceManager.GetString("Down", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DTMF() As String
            Get
                Return ResourceManager.GetString("DTMF", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Duress() As String
            Get
                Return ResourceManager.GetString("Duress", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property EntryDelay() As String
            Get
                Return ResourceManager.GetString("EntryDelay", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property EntryDelay1() As String
            Get
                Return ResourceManager.GetString("EntryDelay1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property EntryDelay2() As String
            Get
                Return ResourceManager.GetString("EntryDelay2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ERROR_ModemNotCommunicatingSendingModemString() As String
            Get
                Return ResourceManager.GetString("ERROR:ModemNotCommunicatingSendingModemString", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ERROR_ModemNotResponding() As String
            Get
                Return ResourceManager.GetString("ERROR:ModemNotResponding", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ERROR_ModemNotRespondingWhenSendingModemString() As String
            Get
                Return ResourceManager.GetString("ERROR:ModemNotRespondingWhenSendingModemString", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ERROR_ModemReportedError() As String
            Get
                Return ResourceManager.GetString("ERROR:ModemReportedError", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ERROR_NoDialtone() As String
            Get
                Return ResourceManager.GetString("ERROR:NoDialtone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ERROR_ProductNotCommunicating() As String
            Get
                Return ResourceManager.GetString("ERROR:ProductNotCommunicating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event__User() As String
            Get
                Return ResourceManager.GetString("Event_:User", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_Alarm_Zone() As String
            Get
                Return ResourceManager.GetString("Event_Alarm:Zone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_Area1_() As String
            Get
                Return ResourceManager.GetString("Event_Area1:", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_Area1_User() As String
            Get
                Return ResourceManager.GetString("Event_Area1:User", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_Area2_() As String
            Get
                Return ResourceManager.GetString("Event_Area2:", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_Area2_User() As String
            Get
                Return ResourceManager.GetString("Event_Area2:User", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_AutoExclude_Zone() As String
            Get
                Return ResourceManager.GetString("Event_AutoExclude:Zone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_DetectorSupervision_Zone() As String
            Get
                Return ResourceManager.GetString("Event_DetectorSupervision:Zone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_DetectorTamper_Zone() As String
            Get
                Return ResourceManager.GetString("Event_DetectorTamper:Zone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_Disarmed_User() As String
            Get
                Return ResourceManager.GetString("Event_Disarmed:User", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_Exclude_Zone() As String
            Get
                Return ResourceManager.GetString("Event_Exclude:Zone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_ManualExclude_Zone() As String
            Get
                Return ResourceManager.GetString("Event_ManualExclude:Zone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_Panic_User() As String
            Get
                Return ResourceManager.GetString("Event_Panic:User", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_PanicButtonSupervision_User() As String
            Get
                Return ResourceManager.GetString("Event_PanicButtonSupervision:User", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_RadioDetectorLowBattery_Zone() As String
            Get
                Return ResourceManager.GetString("Event_RadioDetectorLowBattery:Zone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_RadioDetectorSupervision_Zone() As String
            Get
                Return ResourceManager.GetString("Event_RadioDetectorSupervision:Zone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_RadioDetectorTamper_Zone() As String
            Get
                Return ResourceManager.GetString("Event_RadioDetectorTamper:Zone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_RadioKeyLowBattery_User() As String
            Get
                Return ResourceManager.GetString("Event_RadioKeyLowBattery:User", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_RadioKeyPanic_User() As String
            Get
                Return ResourceManager.GetString("Event_RadioKeyPanic:User", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Event_Tamper_Zone() As String
            Get
                Return ResourceManager.GetString("Event_Tamper:Zone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Events() As String
            Get
                Return ResourceManager.GetString("Events", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property EventsUploadPCTime_() As String
            Get
                Return ResourceManager.GetString("EventsUploadPCTime:", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ExternalTamper() As String
            Get
                Return ResourceManager.GetString("ExternalTamper", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Fail() As String
            Get
                Return ResourceManager.GetString("Fail", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FaxDefeat() As String
            Get
                Return ResourceManager.GetString("FaxDefeat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FaxDefeatAndCallBack() As String
            Get
                Return ResourceManager.GetString("FaxDefeatAndCallBack", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Fire() As String
            Get
                Return ResourceManager.GetString("Fire", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FireAlarm() As String
            Get
                Return ResourceManager.GetString("FireAlarm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FurElise() As String
            Get
                Return ResourceManager.GetString("FurElise", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property GreenSleeves() As String
            Get
                Return ResourceManager.GetString("GreenSleeves", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Handover() As String
            Get
                Return ResourceManager.GetString("Handover", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property HangUp() As String
            Get
                Return ResourceManager.GetString("HangUp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property High() As String
            Get
                Return ResourceManager.GetString("High", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Higher() As String
            Get
                Return ResourceManager.GetString("Higher", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Highest() As String
            Get
                Return ResourceManager.GetString("Highest", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property HomeSweetHome() As String
            Get
                Return ResourceManager.GetString("HomeSweetHome", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Hours() As String
            Get
                Return ResourceManager.GetString("Hours", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IgnorPanic() As String
            Get
                Return ResourceManager.GetString("IgnorPanic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Immediately() As String
            Get
                Return ResourceManager.GetString("Immediately", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IncludeDigits0_9() As String
            Get
                Return ResourceManager.GetString("IncludeDigits0-9", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IncludeDigits0_9AndB_F() As String
            Get
                Return ResourceManager.GetString("IncludeDigits0-9AndB-F", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IncompatibleProduct() As String
            Get
                Return ResourceManager.GetString("IncompatibleProduct", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Installation() As String
            Get
                Return ResourceManager.GetString("Installation", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property InstallerCode() As String
            Get
                Return ResourceManager.GetString("InstallerCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property InstallerCodeCannotBeNothing() As String
            Get
                Return ResourceManager.GetString("InstallerCodeCannotBeNothing", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Instant() As String
            Get
                Return ResourceManager.GetString("Instant", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property InvalidClientAccountNumber() As String
            Get
                Return ResourceManager.GetString("InvalidClientAccountNumber", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Keypad_panic() As String
            Get
                Return ResourceManager.GetString("Keypad_panic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KeypadCode() As String
            Get
                Return ResourceManager.GetString("KeypadCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KeypadPanic() As String
            Get
                Return ResourceManager.GetString("KeypadPanic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KeypadTamper() As String
            Get
                Return ResourceManager.GetString("KeypadTamper", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Keyswitch() As String
            Get
                Return ResourceManager.GetString("Keyswitch", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KeyswitchTamperPanic() As String
            Get
                Return ResourceManager.GetString("KeyswitchTamperPanic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Low() As String
            Get
                Return ResourceManager.GetString("Low", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Lower() As String
            Get
                Return ResourceManager.GetString("Lower", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Lowest() As String
            Get
                Return ResourceManager.GetString("Lowest", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Main() As String
            Get
                Return ResourceManager.GetString("Main", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Mains() As String
            Get
                Return ResourceManager.GetString("Mains", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainsFail() As String
            Get
                Return ResourceManager.GetString("MainsFail", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MasterCode() As String
            Get
                Return ResourceManager.GetString("MasterCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MasterCodeCannotBeNothing() As String
            Get
                Return ResourceManager.GetString("MasterCodeCannotBeNothing", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Medical() As String
            Get
                Return ResourceManager.GetString("Medical", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MedicalAlarm() As String
            Get
                Return ResourceManager.GetString("MedicalAlarm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MediumHigh() As String
            Get
                Return ResourceManager.GetString("MediumHigh", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MediumLow() As String
            Get
                Return ResourceManager.GetString("MediumLow", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Minutes() As String
            Get
                Return ResourceManager.GetString("Minutes", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModemError() As String
            Get
                Return ResourceManager.GetString("ModemError", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModemNotOperating() As String
            Get
                Return ResourceManager.GetString("ModemNotOperating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModemNotOperatingCheckModem() As String
            Get
                Return ResourceManager.GetString("ModemNotOperatingCheckModem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModemSwitchedOff() As String
            Get
                Return ResourceManager.GetString("ModemSwitchedOff", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Monitor() As String
            Get
                Return ResourceManager.GetString("Monitor", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MustBeInProgramMode() As String
            Get
                Return ResourceManager.GetString("MustBeInProgramMode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NewClient() As String
            Get
                Return ResourceManager.GetString("NewClient", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NoClientsToDelete() As String
            Get
                Return ResourceManager.GetString("NoClientsToDelete", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NoEventsUploaded() As String
            Get
                Return ResourceManager.GetString("NoEventsUploaded", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NoPhoneNumber() As String
            Get
                Return ResourceManager.GetString("NoPhoneNumber", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NoRecords() As String
            Get
                Return ResourceManager.GetString("NoRecords", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Normal() As String
            Get
                Return ResourceManager.GetString("Normal", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Normal1second() As String
            Get
                Return ResourceManager.GetString("Normal1second", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Normal200mS() As String
            Get
                Return ResourceManager.GetString("Normal200mS", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Normal3second() As String
            Get
                Return ResourceManager.GetString("Normal3second", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NotConnected() As String
            Get
                Return ResourceManager.GetString("NotConnected", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property OK() As String
            Get
                Return ResourceManager.GetString("OK", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Open() As String
            Get
                Return ResourceManager.GetString("Open", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Opening() As String
            Get
                Return ResourceManager.GetString("Opening", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property OpeningAndZoneResealed() As String
            Get
                Return ResourceManager.GetString("OpeningAndZoneResealed", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Options2() As String
            Get
                Return ResourceManager.GetString("Options2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property P09E_P10E_RadioCode() As String
            Get
                Return ResourceManager.GetString("P09E-P10E:RadioCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property P11E_P25E_ArmOnly() As String
            Get
                Return ResourceManager.GetString("P11E-P25E:ArmOnly", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property P201E_P256E4E_CodeOnlyArm() As String
            Get
                Return ResourceManager.GetString("P201E-P256E4E:CodeOnlyArm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property P201E_P256E4E_CodeOnlyArm_REX() As String
            Get
                Return ResourceManager.GetString("P201E-P256E4E:CodeOnlyArm/REX", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property P47E_P48E_Area1() As String
            Get
                Return ResourceManager.GetString("P47E-P48E:Area1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property P49E_P50E_Area2() As String
            Get
                Return ResourceManager.GetString("P49E-P50E:Area2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Panel_SirenTamper() As String
            Get
                Return ResourceManager.GetString("Panel/SirenTamper", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PanelBattery() As String
            Get
                Return ResourceManager.GetString("PanelBattery", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PanelLowBattery() As String
            Get
                Return ResourceManager.GetString("PanelLowBattery", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PanelTamper() As String
            Get
                Return ResourceManager.GetString("PanelTamper", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Panic() As String
            Get
                Return ResourceManager.GetString("Panic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PerformUpload() As String
            Get
                Return ResourceManager.GetString("PerformUpload", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PhoneNumberInvalid() As String
            Get
                Return ResourceManager.GetString("PhoneNumberInvalid", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PhoneNumberMustBeEntered() As String
            Get
                Return ResourceManager.GetString("PhoneNumberMustBeEntered", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Power() As String
            Get
                Return ResourceManager.GetString("Power", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProblemOpeningComPort() As String
            Get
                Return ResourceManager.GetString("ProblemOpeningComPort", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProductNotCommunicating() As String
            Get
                Return ResourceManager.GetString("ProductNotCommunicating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProductNotCorrespondWithDatabase() As String
            Get
                Return ResourceManager.GetString("ProductNotCorrespondWithDatabase", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProductNotEnabled() As String
            Get
                Return ResourceManager.GetString("ProductNotEnabled", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property R16AlarmPanel() As String
            Get
                Return ResourceManager.GetString("R16AlarmPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property R16C_BusAlarmPanel() As String
            Get
                Return ResourceManager.GetString("R16C-BusAlarmPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property R8_AlarmResetTime_Validate() As String
            Get
                Return ResourceManager.GetString("R8_AlarmResetTime_Validate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property R8_AlarmSupervisoryTime_Validate() As String
            Get
                Return ResourceManager.GetString("R8_AlarmSupervisoryTime_Validate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property R8_DiallerRingsRequired_Validate() As String
            Get
                Return ResourceManager.GetString("R8_DiallerRingsRequired_Validate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property R8_DiallerTestCall_Validate() As String
            Get
                Return ResourceManager.GetString("R8_DiallerTestCall_Validate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property R8_EntryDelayTime_Validate() As String
            Get
                Return ResourceManager.GetString("R8_EntryDelayTime_Validate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property R8_ExitDelayTime_Validate() As String
            Get
                Return ResourceManager.GetString("R8_ExitDelayTime_Validate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property R8AlarmPanel() As String
            Get
                Return ResourceManager.GetString("R8AlarmPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property R8C_BusAlarmPanel() As String
            Get
                Return ResourceManager.GetString("R8C-BusAlarmPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RadioJamming() As String
            Get
                Return ResourceManager.GetString("RadioJamming", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RadioKey3Button() As String
            Get
                Return ResourceManager.GetString("RadioKey3Button", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RadioKey4Button() As String
            Get
                Return ResourceManager.GetString("RadioKey4Button", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RadioPanicButton() As String
            Get
                Return ResourceManager.GetString("RadioPanicButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RadioPIR() As String
            Get
                Return ResourceManager.GetString("RadioPIR", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RadioReedSwitch() As String
            Get
                Return ResourceManager.GetString("RadioReedSwitch", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RadioSubstitution() As String
            Get
                Return ResourceManager.GetString("RadioSubstitution", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RealTimeClock() As String
            Get
                Return ResourceManager.GetString("RealTimeClock", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RealTimeClockAdjusted() As String
            Get
                Return ResourceManager.GetString("RealTimeClockAdjusted", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ReceiveFromModem_() As String
            Get
                Return ResourceManager.GetString("ReceiveFromModem:", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ReceivePanelType_() As String
            Get
                Return ResourceManager.GetString("ReceivePanelType:", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Redial() As String
            Get
                Return ResourceManager.GetString("Redial", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Restore() As String
            Get
                Return ResourceManager.GetString("Restore", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RTCHour_Validating() As String
            Get
                Return ResourceManager.GetString("RTCHour_Validating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RTCMinute_Validating() As String
            Get
                Return ResourceManager.GetString("RTCMinute_Validating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Seconds() As String
            Get
                Return ResourceManager.GetString("Seconds", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SelectedDateAndTime_() As String
            Get
                Return ResourceManager.GetString("SelectedDateAndTime:", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Shortcut() As String
            Get
                Return ResourceManager.GetString("Shortcut", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SirenTime() As String
            Get
                Return ResourceManager.GetString("SirenTime", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SoftwareMustBeUpdated() As String
            Get
                Return ResourceManager.GetString("SoftwareMustBeUpdated", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property StarSpangledBanner() As String
            Get
                Return ResourceManager.GetString("StarSpangledBanner", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_Blacklisted() As String
            Get
                Return ResourceManager.GetString("Status:Blacklisted", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_COMPLETE() As String
            Get
                Return ResourceManager.GetString("Status:COMPLETE", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_ConnectedCheckingPanelType() As String
            Get
                Return ResourceManager.GetString("Status:ConnectedCheckingPanelType", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_ConnectedRequestingCallBack() As String
            Get
                Return ResourceManager.GetString("Status:ConnectedRequestingCallBack", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_ConnectedVerifyingClientCode() As String
            Get
                Return ResourceManager.GetString("Status:ConnectedVerifyingClientCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_ConnectingToPanel() As String
            Get
                Return ResourceManager.GetString("Status:ConnectingToPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_DownloadingToPanel() As String
            Get
                Return ResourceManager.GetString("Status:DownloadingToPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_DownloadingToPanelSavingData() As String
            Get
                Return ResourceManager.GetString("Status:DownloadingToPanelSavingData", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_HangUpPanel() As String
            Get
                Return ResourceManager.GetString("Status:HangUpPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_HungUpWaitingToPerformSecondCall() As String
            Get
                Return ResourceManager.GetString("Status:HungUpWaitingToPerformSecondCall", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_InitialisingCommPort() As String
            Get
                Return ResourceManager.GetString("Status:InitialisingCommPort", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_InitialisingModem() As String
            Get
                Return ResourceManager.GetString("Status:InitialisingModem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_LineBusy() As String
            Get
                Return ResourceManager.GetString("Status:LineBusy", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_NoAnswer() As String
            Get
                Return ResourceManager.GetString("Status_NoAnswer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_NotAnswering() As String
            Get
                Return ResourceManager.GetString("Status:NotAnswering", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_SendingSmartHouseControlCommand() As String
            Get
                Return ResourceManager.GetString("Status:SendingSmartHouseControlCommand", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_UploadCompleteSavingData() As String
            Get
                Return ResourceManager.GetString("Status:UploadCompleteSavingData", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_UploadingEventsFromPanel() As String
            Get
                Return ResourceManager.GetString("Status:UploadingEventsFromPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_UploadingFromPanel() As String
            Get
                Return ResourceManager.GetString("Status:UploadingFromPanel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_VerifyingClientCode() As String
            Get
                Return ResourceManager.GetString("Status:VerifyingClientCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Status_WaitingForCallBack() As String
            Get
                Return ResourceManager.GetString("Status:WaitingForCallBack", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SureYouWantToDeleteUser() As String
            Get
                Return ResourceManager.GetString("SureYouWantToDeleteUser", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TransmitToModem_() As String
            Get
                Return ResourceManager.GetString("TransmitToModem:", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Unknown() As String
            Get
                Return ResourceManager.GetString("Unknown", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Unprogrammed() As String
            Get
                Return ResourceManager.GetString("Unprogrammed", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Up() As String
            Get
                Return ResourceManager.GetString("Up", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UpdateRequired() As String
            Get
                Return ResourceManager.GetString("UpdateRequired", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UploadFirst() As String
            Get
                Return ResourceManager.GetString("UploadFirst", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UserCode() As String
            Get
                Return ResourceManager.GetString("UserCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UserCodeCannotStartWith0() As String
            Get
                Return ResourceManager.GetString("UserCodeCannotStartWith0", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Users() As String
            Get
                Return ResourceManager.GetString("Users", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Version() As String
            Get
                Return ResourceManager.GetString("Version", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vibration1Highest() As String
            Get
                Return ResourceManager.GetString("Vibration1Highest", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vibration2High() As String
            Get
                Return ResourceManager.GetString("Vibration2High", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vibration3MediumHigh() As String
            Get
                Return ResourceManager.GetString("Vibration3MediumHigh", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vibration4MediumLow() As String
            Get
                Return ResourceManager.GetString("Vibration4MediumLow", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vibration5Low() As String
            Get
                Return ResourceManager.GetString("Vibration5Low", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vibration6Lowest() As String
            Get
                Return ResourceManager.GetString("Vibration6Lowest", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property WaitingForCallback_() As String
            Get
                Return ResourceManager.GetString("WaitingForCallback:", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property WaitingForConnect_() As String
            Get
                Return ResourceManager.GetString("WaitingForConnect:", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property WaitingToRedial_() As String
            Get
                Return ResourceManager.GetString("WaitingToRedial:", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Westminster() As String
            Get
                Return ResourceManager.GetString("Westminster", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Westminster4Notes() As String
            Get
                Return ResourceManager.GetString("Westminster4Notes", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property WiegandCodeError() As String
            Get
                Return ResourceManager.GetString("WiegandCodeError", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property WiegandIdCodeRange() As String
            Get
                Return ResourceManager.GetString("WiegandIdCodeRange", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property WiegandSiteCodeRange() As String
            Get
                Return ResourceManager.GetString("WiegandSiteCodeRange", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property WiredZone() As String
            Get
                Return ResourceManager.GetString("WiredZone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Zone() As String
            Get
                Return ResourceManager.GetString("Zone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Zones() As String
            Get
                Return ResourceManager.GetString("Zones", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
