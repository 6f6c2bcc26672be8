' Holds one ADO.NET command builder, chosen by the provider type of a DataAdapterEx and bound to
' that provider's adapter. Each builder produces insert, update and delete commands for its
' adapter from the adapter's select command. Only the field that matches the provider is assigned;
' the others stay Nothing.
Namespace Database
    Public Class CommandBuilderEx
        Private OdbcCmd As Odbc.OdbcCommandBuilder
        Private OleDbCmd As OleDb.OleDbCommandBuilder
        Private SQLCmd As SqlClient.SqlCommandBuilder
        Private PostCmd As Npgsql.NpgsqlCommandBuilder
        Private SQLiteCmd As SQLite.SQLiteCommandBuilder


        ''' <summary>
        ''' A provider type not listed below leaves every builder field Nothing.
        ''' </summary>
        Public Sub New(ByVal Adapter As DataAdapterEx)
            Select Case Adapter.DataProviderType
                Case DataProviderType.OdbcType
                    OdbcCmd = New System.Data.Odbc.OdbcCommandBuilder(Adapter.OdbcDataAdapter)
                Case DataProviderType.OleDb
                    OleDbCmd = New System.Data.OleDb.OleDbCommandBuilder(Adapter.OleDbDataAdapter)
                Case DataProviderType.SQLClient
                    SQLCmd = New System.Data.SqlClient.SqlCommandBuilder(Adapter.SqlDataAdapter)
                Case DataProviderType.PostgreSQL
                    PostCmd = New Npgsql.NpgsqlCommandBuilder(Adapter.NpgsqlDataAdapter)
                Case DataProviderType.SQLite
                    SQLiteCmd = New System.Data.SQLite.SQLiteCommandBuilder(Adapter.SQLiteDataAdapter)
            End Select
        End Sub

    End Class
End Namespace
