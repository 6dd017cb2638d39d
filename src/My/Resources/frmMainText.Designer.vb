Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Class frmMainText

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TalleLix.frmMainText", GetType(frmMainText).Assembly)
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
        '''  Looks up a localized string similar to This will replace the existing database with the selected backup database.
        '''&lt;br&gt;&lt;br&gt;All the data in the current database will be lost!
        '''&lt;br&gt;&lt;br&gt;If you haven&apos;t done so 
        '''already, please backup the current database before proceeding.
        '''&lt;br&gt;
        '''&lt;br&gt;Are you sure you want replace the database?.
        '''</summary>
        Friend Shared ReadOnly Property ComfirmReplaceDatabase() As String
            Get
                Return ResourceManager.GetString("ComfirmReplaceDatabase", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to There was a database error. Cannot import database. 
        '''</summary>
        Friend Shared ReadOnly Property DatabaseError() As String
            Get
                Return ResourceManager.GetString("DatabaseError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The database has been imported. Now shutting down.
        '''</summary>
        Friend Shared ReadOnly Property DatabaseHasBeenImported() As String
            Get
                Return ResourceManager.GetString("DatabaseHasBeenImported", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The database update failed. Cannot import database. 
        '''</summary>
        Friend Shared ReadOnly Property DatabaseUpdateFailed() As String
            Get
                Return ResourceManager.GetString("DatabaseUpdateFailed", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The database file name cannot be used.
        '''</summary>
        Friend Shared ReadOnly Property FileNameCannotBeUsed() As String
            Get
                Return ResourceManager.GetString("FileNameCannotBeUsed", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Import Database.
        '''</summary>
        Friend Shared ReadOnly Property ImportDatabase() As String
            Get
                Return ResourceManager.GetString("ImportDatabase", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to You must select a database file type.
        '''</summary>
        Friend Shared ReadOnly Property InvalidFilename() As String
            Get
                Return ResourceManager.GetString("InvalidFilename", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Replace Database.
        '''</summary>
        Friend Shared ReadOnly Property ReplaceDatabase() As String
            Get
                Return ResourceManager.GetString("ReplaceDatabase", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
