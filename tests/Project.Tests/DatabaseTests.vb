Imports Digital
Imports Digital.Database

''' <summary>
''' Digital's data layer against the PostgreSQL that tests/run.sh starts on 127.0.0.1 (TEST_PG),
''' and against SQLite.
''' </summary>
Public Class DatabaseTests
    Public Shared Function PgEnv() As DBaseEnv
        Dim env As New DBaseEnv(DataProviderType.PostgreSQL)
        Assert.True(env.StartConnection(Environment.GetEnvironmentVariable("TEST_PG")), env.ErrorMsg)
        Return env
    End Function

    <Fact>
    Public Sub DBaseRunsCommandsAndReadsRowsOnPostgreSQL()
        Dim env = PgEnv()
        Dim db As New DBase
        db.Start(env)
        db.Execute("DROP TABLE IF EXISTS t_db; CREATE TABLE t_db (id integer primary key, name varchar(20))")
        db.Execute("INSERT INTO t_db VALUES (1, 'uno'), (2, 'due')")
        Assert.False(db.IsError, db.LastErrorMsg)
        db.SQL("SELECT id, name FROM t_db ORDER BY id")
        Assert.Equal(2, db.Rows)
        db.MoveNext()
        db.ModifyRecord()       ' the key of the row at the pointer, not of the row SQL loaded
        Dim key = CType(FormJobTests.Member(db, "Values"), ArrayList)(0)
        Assert.Equal("2", FormJobTests.Member(key, "Value"))
        db.MoveLast()
        Assert.Equal("due", db.GetValue("name"))
        Assert.Equal("2", Utils.Utils.GetItem(env, "SELECT count(*) AS value FROM t_db"))
        db.SQL("SELECT nothing FROM nosuch")
        Assert.True(db.IsError)
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub BadConnectionIsReportedNotThrown()
        Dim env As New DBaseEnv(DataProviderType.PostgreSQL)
        Assert.False(env.StartConnection("Host=127.0.0.1;Port=1;Username=x;Database=x;Timeout=2"))
        Assert.Contains("Msg:", env.ErrorMsg)
    End Sub

    <Fact>
    Public Sub SQLiteConnectionStopsAtTheHiddenExtensionName()
        ' ConnectionEx.Open loads an extension whose name is a hidden string (StringLookup.cw).
        Dim env As New DBaseEnv(DataProviderType.SQLite)
        Assert.False(env.StartConnection("Data Source=:memory:"))
    End Sub
End Class
