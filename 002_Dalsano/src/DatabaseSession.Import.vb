Imports Digital.Database

Partial Public NotInheritable Class DatabaseSession

    ' The import id of the cases this session creates; DataImportForm deletes by the same id.
    Private Const ImportId As Integer = 298

    Private _errors As Integer

    ''' <summary>
    ''' Starts a new session: empty log, no errors.
    ''' </summary>
    Public Sub Clear()
        _lines = New List(Of String)
        _logContent = String.Empty
        _errors = 0
        _state = SessionState.dat
    End Sub

    ''' <summary>
    ''' True when the last standard read found no duplicate references and no errors.
    ''' </summary>
    Public ReadOnly Property Pure() As Boolean
        Get
            Return _errors = 0
        End Get
    End Property

    ''' <summary>
    ''' The standard read: every reference (ndava1) of the staging table Expedientes1024 that has
    ''' no case yet becomes a case in Expedientes with the import id 298. The placeholder
    ''' references '0' and '1' are skipped; duplicate references are reported and make the read
    ''' not pure. Returns False when the insert fails.
    ''' </summary>
    Public Function ReadExpedientes() As Boolean
        Dim Db As New DBase
        Db.Start(Digital.ApplicationData.DbEnv)
        Db.FillSchema = False

        Log("Reading Expedientes1024")
        Dim Total As Integer = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem("SELECT COUNT(*) AS value FROM Expedientes1024 WHERE ndava1 NOT IN ('0', '1')"))
        RaiseEvent LogProgress(0, Total, "Expedientes1024")

        Db.SQL("SELECT ndava1, COUNT(*) AS n FROM Expedientes1024 WHERE ndava1 NOT IN ('0', '1') GROUP BY ndava1 HAVING COUNT(*) > 1")
        For i As Integer = 0 To Db.Rows - 1
            LogError("Duplicate reference " & Db.GetValue("ndava1") & " (" & Db.GetValue("n") & ")")
            Db.MoveNext()
        Next

        Dim Cn As ConnectionEx = Nothing
        Digital.ApplicationData.DbEnv.GetConnection(Cn)
        Dim Cmd As New CommandEx("INSERT INTO Expedientes (referencia, IDIMPORTACION) SELECT Expedientes1024.ndava1, @IdImportacion FROM Expedientes1024 LEFT JOIN Expedientes ON Expedientes.referencia = Expedientes1024.ndava1 WHERE Expedientes.referencia IS NULL AND Expedientes1024.ndava1 NOT IN ('0', '1') GROUP BY Expedientes1024.ndava1", Cn)
        Dim Param As IDbDataParameter = Cmd.CreateParameter()
        Param.ParameterName = "@IdImportacion"
        Param.Value = ImportId
        Cmd.Parameters.Add(Param)
        Cmd.ExecuteNonQuery()
        Dim Ok As Boolean = Cmd.LastException Is Nothing
        If Not Ok Then LogError("Expedientes: " & Cmd.LastException.Message)
        Db.CloseDb()

        RaiseEvent LogProgress(Total, Total, "Expedientes1024")
        Log("Expedientes read: " & Total.ToString() & ", errors: " & _errors.ToString())
        Return Ok
    End Function

    ' The linking steps below have no known procedure (the tables they fill are not described
    ' anywhere in the program); each reports that it did nothing.

    Public Sub LinkTramosCalles()
        NotAvailable("Streets IDs")
    End Sub

    Public Sub FillInfraSapient()
        NotAvailable("Houses")
    End Sub

    Public Sub FillInfraSapientCompare()
        NotAvailable("Properties")
    End Sub

    Public Sub FillRelationships()
        NotAvailable("Relationships")
    End Sub

    Public Sub FillEvents()
        NotAvailable("Events")
    End Sub

    Public Sub UpdateGeo()
        NotAvailable("Geo")
    End Sub

    Private Sub NotAvailable(ByVal StepName As String)
        RaiseEvent LogProgressx(StepName)
        LogError(StepName & ": no import procedure available, nothing changed")
    End Sub

    Private Sub Log(ByVal Message As String)
        _lines.Add(Message)
        RaiseEvent ReadStream1(Message)
    End Sub

    Private Sub LogError(ByVal Message As String)
        _errors += 1
        _lines.Add(Message)
        RaiseEvent ReadStream2(Message)
    End Sub

End Class
