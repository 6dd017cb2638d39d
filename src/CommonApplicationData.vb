Imports System.Security.Permissions
Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Environment


''' <summary>
''' Manages a folder under CommonApplicationData\CompanyName\ProductName and grants the built-in
''' Users group full control.
''' </summary>
Public Class CommonApplicationData
    ''' <summary>
    ''' Starts as Nothing. Nothing = String.Empty is True in VB, so the first use builds the path.
    ''' </summary>
    Private Shared strApplicationDataDirectory As String
    ''' <summary>
    ''' Access control lists are Windows's; elsewhere (Mono on Linux) the folder and files keep the
    ''' permissions they are created with.
    ''' </summary>
    Private Shared ReadOnly HasAccessControl As Boolean = (Environment.OSVersion.Platform = PlatformID.Win32NT)

    ''' <summary>
    ''' Does nothing if the file is missing. Otherwise it adds the Users rule without looking at
    ''' existing rules.
    ''' </summary>
    Public Shared Sub GrantAccessToAllUsers(ByVal FileName As String)
        If Not HasAccessControl Then Return

        ' Sets a discretionary ACL that allows full control for all users.
        ' This method is used to create an ACL that allows full access to the file.

        Dim builtinUsersSid As New SecurityIdentifier(WellKnownSidType.BuiltinUsersSid, Nothing)

        ' A security identifier (SID) is a data structure of variable length that 
        ' identifies a user, group, or computer account.
        '    [MS-DTYP]: Security Identifiers
        '      http://msdn2.microsoft.com/en-us/library/gg465031.aspx

        If System.IO.File.Exists(FileName) Then

            ' Create a FileInfo.
            Dim myFile As FileInfo = New FileInfo(FileName)

            ' Get a FileSecurity object that represents the current security settings.
            Dim fSecurity As New FileSecurity()
            ' The FileSecurity created above is replaced here.
            fSecurity = myFile.GetAccessControl()

            ' Add the FileSystemAccessRule to the security settings.

            Dim builtinUsersAccessRule As FileSystemAccessRule = New FileSystemAccessRule( _
        builtinUsersSid, FileSystemRights.FullControl, InheritanceFlags.None, _
        PropagationFlags.None, AccessControlType.Allow)

            Dim status As Boolean
            fSecurity.ModifyAccessRule(
        AccessControlModification.Add, builtinUsersAccessRule, status)

            ' Set the new access settings.
            myFile.SetAccessControl(fSecurity)
        End If

    End Sub

    ''' <summary>
    ''' Unlike GrantAccessToAllUsers, this adds the rule only when an Allow rule for Users exists
    ''' that lacks Modify. If Users has no Allow rule at all, nothing changes.
    ''' </summary>
    Public Shared Sub UpdateFileAccessToAllUsers(ByVal FileName As String)

        ' Sets a discretionary ACL that allows full control for all users.
        ' This method is used to create an ACL that allows full access to the file.

        ' A security identifier (SID) is a data structure of variable length that 
        ' identifies a user, group, or computer account.
        '    [MS-DTYP]: Security Identifiers
        '      http://msdn2.microsoft.com/en-us/library/gg465031.aspx

        If System.IO.File.Exists(FileName) Then

            Dim builtinUsersSid As New SecurityIdentifier(WellKnownSidType.BuiltinUsersSid, Nothing)

            ' Create a FileInfo.
            Dim myFile As FileInfo = New FileInfo(FileName)

            ' Get a FileSecurity object that represents the current security settings.
            Dim fSecurity As New FileSecurity()
            fSecurity = myFile.GetAccessControl()

            ' Add the FileSystemAccessRule to the security settings, checking whether already present
			Dim accessRules As AuthorizationRuleCollection
			' Explicit and inherited rules are both read as SecurityIdentifier, so
			' IdentityReference.Value is a SID string comparable to builtinUsersSid.Value.
			accessRules = fSecurity.GetAccessRules(True, True, _
				System.Type.GetType("System.Security.Principal.SecurityIdentifier"))
			For Each rule As FileSystemAccessRule In accessRules
				If rule.IdentityReference.Value = builtinUsersSid.Value Then
					If rule.AccessControlType.Equals(AccessControlType.Allow) Then
						' Modify combines several rights, and all of them must be present.
						' ReadAndExecute alone fails this test.
						If (rule.FileSystemRights And FileSystemRights.Modify) _
					= FileSystemRights.Modify Then Exit For

						Dim builtinUsersAccessRule As FileSystemAccessRule = New FileSystemAccessRule( _
					builtinUsersSid, FileSystemRights.FullControl, InheritanceFlags.None, _
					PropagationFlags.None, AccessControlType.Allow)

						Dim status As Boolean
						fSecurity.ModifyAccessRule(
					AccessControlModification.Add, builtinUsersAccessRule, status)

						' Set the new access settings.
						myFile.SetAccessControl(fSecurity)
						' Leaves after the first change, so the rule is added at most once per
						' call.
						Exit Sub
					End If
				End If
			Next
        End If

    End Sub

    ''' <summary>
    ''' Callers must set strApplicationDataDirectory first. CreateDirectory also creates missing
    ''' parent folders. ContainerInherit and ObjectInherit with InheritOnly apply the rule to the
    ''' folder's children, not the folder itself.
    ''' </summary>
    Private Shared Sub CreateFolder()
        If Not System.IO.Directory.Exists(strApplicationDataDirectory) Then
            Dim di As DirectoryInfo = System.IO.Directory.CreateDirectory(strApplicationDataDirectory)
            If Not HasAccessControl Then Return

            Dim builtinUsersSid As New SecurityIdentifier(WellKnownSidType.BuiltinUsersSid, Nothing)

            ' A security identifier (SID) is a data structure of variable length that 
            ' identifies a user, group, or computer account.
            '    [MS-DTYP]: Security Identifiers
            '      http://msdn2.microsoft.com/en-us/library/gg465031.aspx

            ' Get a DirectorySecurity object that represents the 
            ' current security settings.
            Dim dSecurity As DirectorySecurity = di.GetAccessControl()


            ' Add the FileSystemAccessRule to the security settings. 
            Dim builtinUsersAccessRule As FileSystemAccessRule = New FileSystemAccessRule( _
                builtinUsersSid, FileSystemRights.FullControl, _
                InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, _
                PropagationFlags.InheritOnly, AccessControlType.Allow)

            Dim status As Boolean
            dSecurity.ModifyAccessRule( _
                AccessControlModification.Add, builtinUsersAccessRule, status)

            ' Set the new access settings.
            di.SetAccessControl(dSecurity)

        End If
    End Sub


	''' <summary>
	''' A missing folder is created with the rule. For an existing folder, the rule is added again
	''' on every call.
	''' </summary>
	Public Shared Sub UpdateApplicationAccessToAllUsers()
		If strApplicationDataDirectory = String.Empty Then
			strApplicationDataDirectory = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & My.Application.Info.CompanyName & "\" & My.Application.Info.ProductName
		End If

		If Not System.IO.Directory.Exists(strApplicationDataDirectory) Then
			Call CreateFolder()
		ElseIf HasAccessControl Then

			Dim builtinUsersSid As New SecurityIdentifier(WellKnownSidType.BuiltinUsersSid, Nothing)

			' A security identifier (SID) is a data structure of variable length that 
			' identifies a user, group, or computer account.
			'    [MS-DTYP]: Security Identifiers
			'      http://msdn2.microsoft.com/en-us/library/gg465031.aspx

			' Get a DirectorySecurity object that represents the 
			' current security settings.
			Dim dSecurity As DirectorySecurity = System.IO.Directory.GetAccessControl(strApplicationDataDirectory)

			' Add the FileSystemAccessRule to the security settings. 
			Dim builtinUsersAccessRule As FileSystemAccessRule = New FileSystemAccessRule( _
				builtinUsersSid, FileSystemRights.FullControl, _
				InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, _
				PropagationFlags.InheritOnly, AccessControlType.Allow)

			Dim status As Boolean
			dSecurity.ModifyAccessRule( _
				AccessControlModification.Add, builtinUsersAccessRule, status)

			' Set the new access settings.
			System.IO.Directory.SetAccessControl(strApplicationDataDirectory, dSecurity)
		End If
	End Sub


	''' <summary>
	''' Reading this property can create the folder, so even a read has side effects.
	''' </summary>
	Public Shared ReadOnly Property ApplicationDataDirectory() As String
        Get
            If strApplicationDataDirectory = String.Empty Then
                strApplicationDataDirectory = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & My.Application.Info.CompanyName & "\" & My.Application.Info.ProductName
            End If
            If Not System.IO.Directory.Exists(strApplicationDataDirectory) Then
                Call CreateFolder()
            End If
            Return strApplicationDataDirectory
        End Get
    End Property
End Class
