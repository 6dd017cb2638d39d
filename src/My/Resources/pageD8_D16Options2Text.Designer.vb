Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Class pageD8_D16Options2Text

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TalleLix.pageD8_D16Options2Text", GetType(pageD8_D16Options2Text).Assembly)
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
        '''  Looks up a localized string similar to P66E5E: Wired Zone Inputs.
        '''</summary>
        Friend Shared ReadOnly Property P66E5EWiredZoneInputs() As String
            Get
                Return ResourceManager.GetString("P66E5EWiredZoneInputs", resourceCulture)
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
        '''  Looks up a localized string similar to P69E7E: Radio Aux Toggles Aux 2.
        '''</summary>
        Friend Shared ReadOnly Property P69E7ERadioAuxTogglesAux2() As String
            Get
                Return ResourceManager.GetString("P69E7ERadioAuxTogglesAux2", resourceCulture)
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
