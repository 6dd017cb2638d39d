Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Class clsD8_D16Text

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TalleLix.clsD8_D16Text", GetType(clsD8_D16Text).Assembly)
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
        '''  Looks up a localized string similar to Access Control.
        '''</summary>
        Friend Shared ReadOnly Property AccessControl() As String
            Get
                Return ResourceManager.GetString("AccessControl", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ASCII Bus.
        '''</summary>
        Friend Shared ReadOnly Property AsciiBus() As String
            Get
                Return ResourceManager.GetString("AsciiBus", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Auto Timers.
        '''</summary>
        Friend Shared ReadOnly Property AutoTimers() As String
            Get
                Return ResourceManager.GetString("AutoTimers", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Auxiliary Outputs.
        '''</summary>
        Friend Shared ReadOnly Property AuxiliaryOutputs() As String
            Get
                Return ResourceManager.GetString("AuxiliaryOutputs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to D16 Nessbus Alarm Panel.
        '''</summary>
        Friend Shared ReadOnly Property D16AlarmPanel() As String
            Get
                Return ResourceManager.GetString("D16AlarmPanel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to D8 Universal Nessbus Alarm Panel.
        '''</summary>
        Friend Shared ReadOnly Property D8AlarmPanel() As String
            Get
                Return ResourceManager.GetString("D8AlarmPanel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Dialler.
        '''</summary>
        Friend Shared ReadOnly Property Dialler() As String
            Get
                Return ResourceManager.GetString("Dialler", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Dialler Reports.
        '''</summary>
        Friend Shared ReadOnly Property DiallerReports() As String
            Get
                Return ResourceManager.GetString("DiallerReports", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Direct Connect.
        '''</summary>
        Friend Shared ReadOnly Property DirectConnect() As String
            Get
                Return ResourceManager.GetString("DirectConnect", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Events.
        '''</summary>
        Friend Shared ReadOnly Property Events() As String
            Get
                Return ResourceManager.GetString("Events", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fax Defeat.
        '''</summary>
        Friend Shared ReadOnly Property FaxDefeat() As String
            Get
                Return ResourceManager.GetString("FaxDefeat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fax Defeat and CallBack.
        '''</summary>
        Friend Shared ReadOnly Property FaxDefeatAndCallBack() As String
            Get
                Return ResourceManager.GetString("FaxDefeatAndCallBack", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Installation.
        '''</summary>
        Friend Shared ReadOnly Property Installation() As String
            Get
                Return ResourceManager.GetString("Installation", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Main.
        '''</summary>
        Friend Shared ReadOnly Property Main() As String
            Get
                Return ResourceManager.GetString("Main", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Master Code.
        '''</summary>
        Friend Shared ReadOnly Property MasterCode() As String
            Get
                Return ResourceManager.GetString("MasterCode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Options.
        '''</summary>
        Friend Shared ReadOnly Property Options2() As String
            Get
                Return ResourceManager.GetString("Options2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Real Time Clock.
        '''</summary>
        Friend Shared ReadOnly Property RealTimeClock() As String
            Get
                Return ResourceManager.GetString("RealTimeClock", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Receive First.
        '''</summary>
        Friend Shared ReadOnly Property ReceiveFirst() As String
            Get
                Return ResourceManager.GetString("ReceiveFirst", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Remote Control.
        '''</summary>
        Friend Shared ReadOnly Property RemoteControl() As String
            Get
                Return ResourceManager.GetString("RemoteControl", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Synchronise Options.
        '''</summary>
        Friend Shared ReadOnly Property SynchroniseOptions() As String
            Get
                Return ResourceManager.GetString("SynchroniseOptions", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Users.
        '''</summary>
        Friend Shared ReadOnly Property Users() As String
            Get
                Return ResourceManager.GetString("Users", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Software and Firmware Versions.
        '''</summary>
        Friend Shared ReadOnly Property Version() As String
            Get
                Return ResourceManager.GetString("Version", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Zones.
        '''</summary>
        Friend Shared ReadOnly Property Zones() As String
            Get
                Return ResourceManager.GetString("Zones", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
