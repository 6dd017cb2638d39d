Option Strict On

Imports System.Threading
Imports System.IO
Imports Microsoft.Win32
Imports System.Resources
Imports System.Reflection
Imports System.Windows.Forms

Module mdlMain

    Friend MainForm As frmMain '' Main Form
    Private StartUpForm As System.Windows.Forms.Form
    Friend LocRM As ResourceManager ' Resource manager used to get string
    Friend DebugFileName As String = "Debug.log"

    ''' <summary>
    ''' Entry point. It shows the splash, checks the database, resets the debug log, then runs the
    ''' main form. A second start by the same user returns at once without showing anything.
    ''' </summary>
    <STAThread()> _
    Public Sub main()

        '' Handling unhandled exceptions
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf MYExceptionHandler
        AddHandler Application.ThreadException, AddressOf MYThreadHandler

        Dim createdNew As Boolean = False

        ' The mutex name is the per-user application data path with backslashes replaced, because
        ' Windows reads a backslash in a mutex name as a namespace separator. Only the first
        ' instance gets createdNew True. The mutex is kept alive until the message loop below
        ' ends.
        Dim mutex As New Mutex(True, System.Windows.Forms.Application.UserAppDataPath.Replace("\", "_"), createdNew)
        ' Mono's named mutexes are local to one process, so a lock on a file in the same per-user
        ' folder, held while main runs, keeps a second start out there too.
        Dim instanceLock As New FileStream(Path.Combine(Application.UserAppDataPath, "Instance.lock"), FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
        Try
            instanceLock.Lock(0, 1)
        Catch ex As IOException
            createdNew = False
        End Try

        If createdNew Then
            '' Application is starting for the first time

            '' Enable Visual Styles
            Application.EnableVisualStyles()

            ' Kept in a module field so that CloseStartUpForm can close it later.
            StartUpForm = New frmStartUp2

            ''Show the start-up form
            StartUpForm.Show()
            ' Runs the pending window messages so the splash is painted now, because no message loop
            ' runs until Application.Run (Mono paints a new window only from its message queue).
            Application.DoEvents()

            '' Initialise the resource manager
            LocRM = New ResourceManager("TalleLix.TalleLixText", GetType(frmStartUp2).Assembly)

            '' Set permissions to all users
            CommonApplicationData.UpdateApplicationAccessToAllUsers()

            ' Create and Update the database if necessary
            Dim DBCreate As New clsDatabaseCreator
            ' On failure the splash is closed and main returns, so the main form is never created.
            If Not DBCreate.CheckDatabase Then
                ' Display error message and exit
                MessageBox.Show("Database update failed. Please contact software supplier for assistance.", _
                                "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CloseStartUpForm()
                Return
            End If
            StartUpForm.Update()

            '' Instantiate Main Form
            MainForm = New frmMain

            ''---- Writing on Debug Log File ----
            DebugFileName = CommonApplicationData.ApplicationDataDirectory & "\" & DebugFileName
            ' The log is recreated on every start, so it only holds the current session.
            ' File.Delete does nothing when the file does not exist.
            File.Delete(DebugFileName)
            Dim DEBUGFILE As New StreamWriter(DebugFileName, True)
            DEBUGFILE.WriteLine(Application.ProductName & " Version " & Application.ProductVersion)

            DEBUGFILE.Close()
            CommonApplicationData.GrantAccessToAllUsers(DebugFileName)

            '' Start the application
            Try
                ' SEHException must be caught before Exception because it derives from it.
                ' Reordering the catches would hide the error code.
                System.Windows.Forms.Application.Run(MainForm)
            Catch ex As System.Runtime.InteropServices.SEHException
                MessageBox.Show("SEH ErrorCode is" & ex.ErrorCode & " " & ex.Message)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "General Error")
            End Try
            GC.KeepAlive(mutex)
            GC.KeepAlive(instanceLock)

        End If

    End Sub

    ''' <summary>
    ''' Only writes the stack trace to the console. The runtime still terminates the process after
    ''' an unhandled exception.
    ''' </summary>
    Private Sub MYExceptionHandler(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        Console.WriteLine(CType(e.ExceptionObject, Exception).StackTrace)
    End Sub

    ' Creates the handler for threading exceptions
    Private Sub MYThreadHandler(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        ' While this handler is attached, Windows Forms shows no error dialog and the message loop
        ' keeps running after it returns.
        Console.WriteLine(e.Exception.StackTrace)
    End Sub

    '' Preparing a string to be saved in the database table
    '' So that the isert and update statements won't cause an SQL error
    Friend Function PrepareStr(ByVal strValue As String) As String
        ' strValue must not be Nothing. Blank or whitespace-only text becomes the unquoted SQL
        ' keyword NULL. Otherwise the trimmed text is wrapped in quotes with inner quotes doubled,
        ' e.g. " it's " becomes 'it''s'.
        If strValue.Trim = "" Then
            Return "NULL"
        Else
            Return "'" & strValue.Trim.Replace("'", "''") & "'"
        End If
    End Function

    '' Find a particular object in a ComboBox and assigns it to SelectedIndex
    Friend Sub FindComboItem(ByVal cboCombo As ComboBox, ByVal intID As Integer)

        Dim intIndex As Integer
        Dim flgFound As Boolean
        Dim oListItem As New ListItemNumeric

        ' Every item must be a ListItemNumeric, or the cast throws. The first matching Value wins.
        ' An empty list or no match leaves SelectedIndex at -1.
        For intIndex = 0 To cboCombo.Items.Count - 1
            oListItem = CType(cboCombo.Items(intIndex), ListItemNumeric)
            If oListItem.Value = intID Then
                cboCombo.SelectedIndex = intIndex
                flgFound = True
                Exit For
            End If
        Next

        If Not flgFound Then
            cboCombo.SelectedIndex = -1
        End If
    End Sub

    '' The column's SET fragment for a combo's selection; a combo with no selection leaves its column as stored
    Friend Function ComboFragment(strColumn As String, cbo As ComboBox) As String
        If cbo.SelectedItem Is Nothing Then Return ""
        Return strColumn & " = " & DirectCast(cbo.SelectedItem, ListItemNumeric).Value.ToString & ", "
    End Function

    '' Find a particular object in a ComboBox and assigns it to SelectedIndex
    Friend Sub FindComboItem(ByVal cboCombo As ComboBox, ByVal intID As Integer, ByVal DefaultValue As Integer)

        Dim intIndex As Integer
        Dim flgFound As Boolean
        Dim oListItem As New ListItemNumeric

        For intIndex = 0 To cboCombo.Items.Count - 1
            oListItem = CType(cboCombo.Items(intIndex), ListItemNumeric)
            If oListItem.Value = intID Then
                cboCombo.SelectedIndex = intIndex
                flgFound = True
                Exit For
            End If
        Next

        ' Falls back to DefaultValue. If that is missing too, the selection ends at -1.
        If Not flgFound Then
            FindComboItem(cboCombo, DefaultValue)
        End If

    End Sub

    '' Closes the Start-Up-Form
    Friend Sub CloseStartUpForm()
        ' Only valid while the splash exists, because StartUpForm is Nothing after this runs.
        StartUpForm.Close()
        StartUpForm.Dispose()
        StartUpForm = Nothing
    End Sub


End Module
