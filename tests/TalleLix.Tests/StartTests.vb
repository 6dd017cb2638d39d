Imports System.IO

Public Class StartTests

    <Fact>
    Public Sub FirstStartCreatesTheDatabaseAtVersion21()
        TestData.UseEmptyDataFolder()

        Assert.True(New clsDatabaseCreator().CheckDatabase())

        Assert.True(File.Exists(clsDatabase.getDatabaseFileName()))
        Assert.Equal(21, CInt(clsDatabase.ReadDatabaseField("tblConfig", "DatabaseVersion")))
    End Sub

End Class
