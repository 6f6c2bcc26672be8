Imports System.Reflection
Imports System.Runtime.Serialization
Imports Dalsano
Imports Digital

''' <summary>
''' The start chain of Dalsano as far as it runs here. DataStore's constructor needs hidden strings
''' (StringTable), so these tests build it past its constructor, the way the program has it after
''' the settings folders are set.
''' </summary>
Public Class StartTests
    Private Shared Function NewStore(folder As String) As DataStore
        Dim s = CType(FormatterServices.GetUninitializedObject(GetType(DataStore)), DataStore)
        GetType(DataStore).GetField("_dataSet", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(s, New DataSet)
        s._appDataFolder = folder
        s._databasePath = IO.Path.Combine(folder, "db.sqlite")
        Return s
    End Function

    <Fact>
    Public Sub StoredSettingsConnectTheProgramToPostgreSQL()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString)
        IO.Directory.CreateDirectory(folder)
        Dim pg As New Npgsql.NpgsqlConnectionStringBuilder(Environment.GetEnvironmentVariable("TEST_PG"))
        Dim first = NewStore(folder)
        first._serverType = ServerTypeEnum.PostgreSQL_9
        first._serverName = pg.Host
        first._portNumber = pg.Port
        first._databaseName = pg.Database
        first.Init()

        ' A later start reads them back (fbi), then logs in (dj).
        Dim later = NewStore(folder)
        later.fbi()
        Assert.Equal(Database.DataProviderType.PostgreSQL, ApplicationData.DataProvider)
        Assert.Equal(pg.Host, ApplicationData.Server)
        Assert.False(later.dj("nosuchuser", "x"))
        Assert.True(later.dj(pg.Username, ""))
        Assert.Equal(pg.Username, ApplicationData.User)
        Assert.Equal("1", Utils.Utils.GetItem("SELECT 1 AS value"))
        ApplicationData.DbEnv.CloseConnection()
        IO.Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub LicenceCheckRefusesAMadeUpStoredKey()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString)
        IO.Directory.CreateDirectory(folder)
        Dim s = NewStore(folder)
        s._schemaName = "0123456789ABCDEF"
        s.dl()
        Assert.False(NewStore(folder).dj())
        IO.Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub LicenceDialogRefusesAMadeUpKey()
        Dim f As New FrmLicense
        Dim box = CType(f.Controls.Find("CodeTextBox", True)(0), TextBox)
        box.Text = "0123456789ABCDEF"
        Dim check = GetType(FrmLicense).GetMethod("Check", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The refusal message goes through AppHelper, whose settings store stops at a hidden string.
        Dim ex = Assert.Throws(Of TargetInvocationException)(Sub() check.Invoke(f, {Nothing, EventArgs.Empty}))
        Assert.IsType(Of TypeInitializationException)(ex.InnerException)
        Assert.False(f.Checked)
        Assert.Null(f.SecurityCode)
        f.Dispose()
    End Sub
End Class
