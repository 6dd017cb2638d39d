Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Class frmPasswordText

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TalleLix.frmPasswordText", GetType(frmPasswordText).Assembly)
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
        '''  Looks up a localized string similar to The current password is incorrect..
        '''</summary>
        Friend Shared ReadOnly Property CurrentPasswordIsIncorrect() As String
            Get
                Return ResourceManager.GetString("CurrentPasswordIsIncorrect", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The new password cannot contain a quote (&apos;)..
        '''</summary>
        Friend Shared ReadOnly Property NewPasswordCannotContain() As String
            Get
                Return ResourceManager.GetString("NewPasswordCannotContain", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The new password and the confirmed password do not match..
        '''</summary>
        Friend Shared ReadOnly Property NewPasswordDoesNotMatch() As String
            Get
                Return ResourceManager.GetString("NewPasswordDoesNotMatch", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The new password must be different to the current password..
        '''</summary>
        Friend Shared ReadOnly Property NewPasswordMustBeDifferentToCurrent() As String
            Get
                Return ResourceManager.GetString("NewPasswordMustBeDifferentToCurrent", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Password Error.
        '''</summary>
        Friend Shared ReadOnly Property PasswordError() As String
            Get
                Return ResourceManager.GetString("PasswordError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The password is incorrect. Too many retries..
        '''</summary>
        Friend Shared ReadOnly Property PasswordIncorrect_TooManyRetries() As String
            Get
                Return ResourceManager.GetString("PasswordIncorrect_TooManyRetries", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The password is incorrect. Please try again..
        '''</summary>
        Friend Shared ReadOnly Property PasswordIncorrect_TryAgain() As String
            Get
                Return ResourceManager.GetString("PasswordIncorrect_TryAgain", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
