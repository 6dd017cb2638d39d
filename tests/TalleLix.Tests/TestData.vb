Imports System.IO
Imports System.Reflection
Imports System.Resources
Imports Mono.Data.Sqlite

''' <summary>
''' Points the program at a fresh copy of its default database in a folder of the test's own, and
''' sets what mdlMain.main sets before any page runs (LocRM).
''' </summary>
Friend Module TestData

    ''' <summary>The Default021.mdb that the build makes beside TalleLix.exe.</summary>
    Friend ReadOnly Property DefaultDatabase As String
        Get
            Return Path.Combine(Path.GetDirectoryName(GetType(clsDatabase).Assembly.Location), clsDatabase.DEFAULT_DATABASE_FILE_NAME)
        End Get
    End Property

    ''' <summary>Makes an empty data folder and makes it the program's; returns its path.</summary>
    Friend Function UseEmptyDataFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "TalleLixTest", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        GetType(CommonApplicationData).GetField("strApplicationDataDirectory", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, folder)
        mdlMain.LocRM = New ResourceManager("TalleLix.TalleLixText", GetType(clsDatabase).Assembly)
        Return folder
    End Function

    ''' <summary>A data folder holding a fresh copy of the default database.</summary>
    Friend Function UseFreshDatabase() As String
        Dim folder As String = UseEmptyDataFolder()
        File.Copy(DefaultDatabase, clsDatabase.getDatabaseFileName())
        Return folder
    End Function

    ''' <summary>Adds a client row for the model and version and the product's own rows; makes it the current client.</summary>
    Friend Function AddClient(Name As String, Model As LorroTix.ProductModels, Version As Integer) As clsCustomer
        Dim customer As New clsCustomer
        Using cn As SqliteConnection = Open()
            Dim cmd As New SqliteCommand("INSERT INTO tblCustomer (Client, LorroTixID, CurrentProductIDDetails, ProductVersion) VALUES (@name, @model, @model, @version)", cn)
            cmd.Parameters.AddWithValue("@name", Name)
            cmd.Parameters.AddWithValue("@model", CInt(Model))
            cmd.Parameters.AddWithValue("@version", Version)
            cmd.ExecuteNonQuery()
            customer.CustomerID = CInt(New SqliteCommand("SELECT last_insert_rowid()", cn).ExecuteScalar())
        End Using
        customer.ProductModel = Model
        customer.Version = Version
        Globals.cCustomer = customer
        LorroTix.getProductClass(Model).AddProductDetails(customer)
        Return customer
    End Function

    ''' <summary>Runs a query on the program's database (a SQLite file behind the Jet stand-in) and returns the rows.</summary>
    Friend Function Query(Sql As String, ParamArray Values() As Object) As DataTable
        Dim table As New DataTable
        Using cn As SqliteConnection = Open()
            Dim cmd As New SqliteCommand(Sql, cn)
            For Each value As Object In Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            table.Load(cmd.ExecuteReader())
        End Using
        Return table
    End Function

    ''' <summary>Runs a parameterized statement on the program's database; returns the rows it changed.</summary>
    Friend Function Execute(Sql As String, ParamArray Values() As Object) As Integer
        Using cn As SqliteConnection = Open()
            Dim cmd As New SqliteCommand(Sql, cn)
            For Each value As Object In Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>Shows a page in a window as the product screen does, then runs the action on it.</summary>
    Friend Function ShowAndDo(Page As System.Windows.Forms.Control, Action As Action(Of System.Windows.Forms.Control)) As List(Of String)
        Using window As New System.Windows.Forms.Form With {.Size = New System.Drawing.Size(1000, 700)}
            Return CloseDialogs(
                Sub()
                    window.Controls.Add(Page)
                    window.Show()
                    System.Windows.Forms.Application.DoEvents()
                    Action(Page)
                End Sub)
        End Using
    End Function

    ''' <summary>
    ''' Runs the action, closing every modal dialog it opens; returns the dialogs' titles and the
    ''' messages of errors that reached the window's message loop.
    ''' </summary>
    Friend Function CloseDialogs(Action As Action) As List(Of String)
        Dim titles As New List(Of String)
        Dim errors As System.Threading.ThreadExceptionEventHandler = Sub(sender, e) titles.Add(e.Exception.Message)
        AddHandler System.Windows.Forms.Application.ThreadException, errors
        Using closer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler closer.Tick,
                Sub()
                    For i As Integer = System.Windows.Forms.Application.OpenForms.Count - 1 To 0 Step -1
                        Dim dialog As System.Windows.Forms.Form = System.Windows.Forms.Application.OpenForms(i)
                        If dialog.Modal Then
                            titles.Add(dialog.Text)
                            dialog.Close()
                        End If
                    Next
                End Sub
            closer.Start()
            Try
                Action()
                System.Windows.Forms.Application.DoEvents()
            Finally
                RemoveHandler System.Windows.Forms.Application.ThreadException, errors
            End Try
        End Using
        Return titles
    End Function

    Private Function Open() As SqliteConnection
        Dim cn As New SqliteConnection("Data Source=" & clsDatabase.getDatabaseFileName().Replace("\", "/"))
        cn.Open()
        Return cn
    End Function

End Module
