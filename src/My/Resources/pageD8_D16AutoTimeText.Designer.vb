Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Class pageD8_D16AutoTimeText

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TalleLix.pageD8_D16AutoTimeText", GetType(pageD8_D16AutoTimeText).Assembly)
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
        '''  Looks up a localized string similar to P383E3E: Brief Day Mode Arm.
        '''</summary>
        Friend Shared ReadOnly Property P383E3EBriefDayModeArm() As String
            Get
                Return ResourceManager.GetString("P383E3EBriefDayModeArm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P383E3E: Home Mode Arm.
        '''</summary>
        Friend Shared ReadOnly Property P383E3EHomeModeArm() As String
            Get
                Return ResourceManager.GetString("P383E3EHomeModeArm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P384E3E: Brief Day Mode Disarm.
        '''</summary>
        Friend Shared ReadOnly Property P384E3EBriefDayModeDisarm() As String
            Get
                Return ResourceManager.GetString("P384E3EBriefDayModeDisarm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P384E3E: Home Mode Disarm.
        '''</summary>
        Friend Shared ReadOnly Property P384E3EHomeModeDisarm() As String
            Get
                Return ResourceManager.GetString("P384E3EHomeModeDisarm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P388E3E: Brief Day Mode Arm.
        '''</summary>
        Friend Shared ReadOnly Property P388E3EBriefDayModeArm() As String
            Get
                Return ResourceManager.GetString("P388E3EBriefDayModeArm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P388E3E: Home Mode Arm.
        '''</summary>
        Friend Shared ReadOnly Property P388E3EHomeModeArm() As String
            Get
                Return ResourceManager.GetString("P388E3EHomeModeArm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P389E3E: Brief Day Mode Disarm.
        '''</summary>
        Friend Shared ReadOnly Property P389E3EBriefDayModeDisarm() As String
            Get
                Return ResourceManager.GetString("P389E3EBriefDayModeDisarm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to P389E3E: Home Mode Disarm.
        '''</summary>
        Friend Shared ReadOnly Property P389E3EHomeModeDisarm() As String
            Get
                Return ResourceManager.GetString("P389E3EHomeModeDisarm", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
