' Lists the kinds of database provider; several names are aliases that share the values of
' SQLClient or OleDb.
Namespace Database
    Public Enum DataProviderType
        OdbcType = 1
        OleDb = 2
        SQLClient = 3
        PostgreSQL = 4
        SQLite = 5
        MicrosoftSQL = SQLClient
        MsSQL = SQLClient
        Sql = SQLClient
        OleDB400 = OleDb
    End Enum
End Namespace
