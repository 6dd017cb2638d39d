Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Class pageD8_D16RemoteControlText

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TalleLix.pageD8_D16RemoteControlText", GetType(pageD8_D16RemoteControlText).Assembly)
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
        '''  Looks up a localized string similar to HOME.
        '''</summary>
        Friend Shared ReadOnly Property HOME() As String
            Get
                Return ResourceManager.GetString("HOME", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Home Armed.
        '''</summary>
        Friend Shared ReadOnly Property HomeArmed() As String
            Get
                Return ResourceManager.GetString("HomeArmed", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to MONITOR.
        '''</summary>
        Friend Shared ReadOnly Property MONITOR() As String
            Get
                Return ResourceManager.GetString("MONITOR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Monitor Armed.
        '''</summary>
        Friend Shared ReadOnly Property MONITORArmed() As String
            Get
                Return ResourceManager.GetString("MONITORArmed", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Siren Soft Home.
        '''</summary>
        Friend Shared ReadOnly Property SirenSoftHome() As String
            Get
                Return ResourceManager.GetString("SirenSoftHome", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Siren Soft Monitor.
        '''</summary>
        Friend Shared ReadOnly Property SirenSoftMonitor() As String
            Get
                Return ResourceManager.GetString("SirenSoftMonitor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Status Time.
        '''</summary>
        Friend Shared ReadOnly Property StatusTime() As String
            Get
                Return ResourceManager.GetString("StatusTime", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
