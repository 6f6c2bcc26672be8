' Wraps five ADO.NET providers (ODBC, OLE DB, the SQL Server client, Npgsql for PostgreSQL and
' System.Data.SQLite) behind the standard IDbCommand and IDbConnection interfaces. Callers pick a
' provider once with a DataProviderType value and then use a single code path. ConnectionEx builds
' the one native connection that matches the chosen type from a connection string. CommandEx
' either builds a bare native command, or takes SQL text and a ConnectionEx and builds the
' matching native command bound to that wrapper's native connection. Each member then switches on
' the stored provider value and forwards to the native object that exists. Open and
' ExecuteNonQuery catch exceptions into LastException instead of throwing, while the other
' forwarding members let provider exceptions reach the caller.
Option Explicit On

#Region " Imports "

Imports System.Data
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SQLite
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Npgsql

#End Region

Namespace Database

    '''<summary>
    ''' Delegate do implementando IDbCommand
    ''' </summary>
    Public Class CommandEx
        Implements IDbCommand
        Implements IDisposable

#Region " Declaration "

        ''' <summary>
        ''' Set in the constructor and never reassigned, so it decides which one of the five native
        ''' fields is live. A value outside the five handled cases leaves all of them Nothing.
        ''' Getters then fall to their Case Else defaults, and setters, which have no Case Else, do
        ''' nothing.
        ''' </summary>
        Private DataProvider As DataProviderType
        ''' <summary>
        ''' Holds the exception caught by the last ExecuteNonQuery call, or Nothing if that call
        ''' succeeded; it is read through LastException. The other execute methods do not touch it.
        ''' </summary>
        Private Err As Exception

        ''' <summary>
        ''' Only the field matching DataProvider is ever assigned; the other four stay Nothing for
        ''' the object's lifetime.
        ''' </summary>
        Private OdbcCmd As OdbcCommand
        Private OleDbCmd As OleDbCommand
        Private SQLCmd As SqlCommand
        Private PostCmd As NpgsqlCommand
        Private SQLiteCmd As SQLiteCommand

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Creates an unbound native command, so CommandText and Connection must be set through the
        ''' properties before executing. Example: New CommandEx(DataProviderType.SQLite) leaves only
        ''' SQLiteCmd non-Nothing.
        ''' </summary>
        Public Sub New(ByVal o As DataProviderType)
            DataProvider = o
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    OdbcCmd = New OdbcCommand()

                Case DataProviderType.OleDb
                    OleDbCmd = New OleDbCommand()

                Case DataProviderType.SQLClient
                    SQLCmd = New SqlCommand()

                Case DataProviderType.PostgreSQL
                    PostCmd = New NpgsqlCommand()

                Case DataProviderType.SQLite
                    SQLiteCmd = New SQLiteCommand()
            End Select
        End Sub

        ''' <summary>
        ''' Takes the provider from the connection wrapper rather than from a parameter, so the
        ''' command matches its connection's provider. The native connection is read from the
        ''' matching ConnectionEx property, so c must not be Nothing. The connection need not be
        ''' open yet, but it must be open by the time an execute method runs.
        ''' </summary>
        Public Sub New(ByVal s As String, ByVal c As ConnectionEx)
            DataProvider = c.DataProviderType
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    OdbcCmd = New OdbcCommand(s, c.OdbcConnection)
                Case DataProviderType.OleDb
                    OleDbCmd = New OleDbCommand(s, c.OleDbConnection)

                Case DataProviderType.SQLClient
                    SQLCmd = New SqlCommand(s, c.SQLConnection)

                Case DataProviderType.PostgreSQL
                    PostCmd = New NpgsqlCommand(s, c.NpgsqlConnection)

                Case DataProviderType.SQLite
                    SQLiteCmd = New SQLiteCommand(s, c.SQLiteConnection)
            End Select
        End Sub

#End Region

#Region " Public Members "

        ''' <summary>
        ''' Forwards to the native Cancel; for an unhandled provider value nothing happens.
        ''' </summary>
        Public Sub Cancel() Implements IDbCommand.Cancel
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    OdbcCmd.Cancel()

                Case DataProviderType.OleDb
                    OleDbCmd.Cancel()

                Case DataProviderType.SQLClient
                    SQLCmd.Cancel()

                Case DataProviderType.PostgreSQL
                    PostCmd.Cancel()

                Case DataProviderType.SQLite
                    SQLiteCmd.Cancel()
            End Select
        End Sub

        ''' <summary>
        ''' Reads and writes go straight to the native command and the wrapper keeps no copy of its
        ''' own, so a change made through a typed accessor such as SQLCommand is seen here as well.
        ''' </summary>
        Public Property CommandText() As String Implements IDbCommand.CommandText
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCmd.CommandText
                    Case DataProviderType.OleDb
                        Return OleDbCmd.CommandText
                    Case DataProviderType.SQLClient
                        Return SQLCmd.CommandText
                    Case DataProviderType.PostgreSQL
                        Return PostCmd.CommandText
                    Case DataProviderType.SQLite
                        Return SQLiteCmd.CommandText
                    Case Else
                        ' Reached only when DataProvider matches none of the five cases, since
                        ' then no native command exists.
                        Return Nothing
                End Select
            End Get
            Set(ByVal Value As String)
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcCmd.CommandText = Value
                    Case DataProviderType.OleDb
                        OleDbCmd.CommandText = Value
                    Case DataProviderType.SQLClient
                        SQLCmd.CommandText = Value
                    Case DataProviderType.PostgreSQL
                        PostCmd.CommandText = Value
                    Case DataProviderType.SQLite
                        SQLiteCmd.CommandText = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Passes the value through unchanged; each provider applies its own meaning to it.
        ''' </summary>
        Public Property CommandTimeout() As Integer Implements IDbCommand.CommandTimeout
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCmd.CommandTimeout
                    Case DataProviderType.OleDb
                        Return OleDbCmd.CommandTimeout
                    Case DataProviderType.SQLClient
                        Return SQLCmd.CommandTimeout
                    Case DataProviderType.PostgreSQL
                        Return PostCmd.CommandTimeout
                    Case DataProviderType.SQLite
                        Return SQLiteCmd.CommandTimeout
                    Case Else
                        ' Zero here is the fallback when no native command exists, not a value
                        ' read from any provider.
                        Return 0
                End Select
            End Get
            Set(ByVal Value As Integer)
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcCmd.CommandTimeout = Value
                    Case DataProviderType.OleDb
                        OleDbCmd.CommandTimeout = Value
                    Case DataProviderType.SQLClient
                        SQLCmd.CommandTimeout = Value
                    Case DataProviderType.PostgreSQL
                        PostCmd.CommandTimeout = Value
                    Case DataProviderType.SQLite
                        SQLiteCmd.CommandTimeout = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' The return type is written as System.Data.CommandType because this property has the same
        ''' name as the enum.
        ''' </summary>
        Public Property CommandType() As System.Data.CommandType Implements IDbCommand.CommandType
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCmd.CommandType
                    Case DataProviderType.OleDb
                        Return OleDbCmd.CommandType
                    Case DataProviderType.SQLClient
                        Return SQLCmd.CommandType
                    Case DataProviderType.PostgreSQL
                        Return PostCmd.CommandType
                    Case DataProviderType.SQLite
                        Return SQLiteCmd.CommandType
                    Case Else
                        ' Nothing converts to the enum's default value 0 here, which is not a
                        ' named CommandType member (Text is 1).
                        Return Nothing
                End Select
            End Get
            Set(ByVal Value As System.Data.CommandType)
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcCmd.CommandType = Value
                    Case DataProviderType.OleDb
                        OleDbCmd.CommandType = Value
                    Case DataProviderType.SQLClient
                        SQLCmd.CommandType = Value
                    Case DataProviderType.PostgreSQL
                        PostCmd.CommandType = Value
                    Case DataProviderType.SQLite
                        SQLiteCmd.CommandType = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' The getter hands back the native connection, not the ConnectionEx passed to the
        ''' constructor, so a reference comparison against that ConnectionEx does not match.
        ''' </summary>
        Public Property Connection() As System.Data.IDbConnection Implements System.Data.IDbCommand.Connection
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCmd.Connection
                    Case DataProviderType.OleDb
                        Return OleDbCmd.Connection
                    Case DataProviderType.SQLClient
                        Return SQLCmd.Connection
                    Case DataProviderType.PostgreSQL
                        Return PostCmd.Connection
                    Case DataProviderType.SQLite
                        Return SQLiteCmd.Connection
                    Case Else
                        Return Nothing
                End Select
            End Get
            Set(ByVal Value As System.Data.IDbConnection)
                ' Value is implicitly converted to the provider's own connection type, so it must
                ' be the native object, for example ConnectionEx.SQLConnection for SQLClient.
                ' Passing a ConnectionEx itself, or a connection from another provider, fails that
                ' conversion at run time.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcCmd.Connection = Value
                    Case DataProviderType.OleDb
                        OleDbCmd.Connection = Value
                    Case DataProviderType.SQLClient
                        SQLCmd.Connection = Value
                    Case DataProviderType.PostgreSQL
                        PostCmd.Connection = Value
                    Case DataProviderType.SQLite
                        SQLiteCmd.Connection = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Creates a parameter of the provider's own type, such as OdbcParameter, without adding
        ''' it; the caller still has to add it to Parameters.
        ''' </summary>
        Public Function CreateParameter() As System.Data.IDbDataParameter Implements System.Data.IDbCommand.CreateParameter
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    Return OdbcCmd.CreateParameter
                Case DataProviderType.OleDb
                    Return OleDbCmd.CreateParameter
                Case DataProviderType.SQLClient
                    Return SQLCmd.CreateParameter
                Case DataProviderType.PostgreSQL
                    Return PostCmd.CreateParameter
                Case DataProviderType.SQLite
                    Return SQLiteCmd.CreateParameter
                Case Else
                    Return Nothing
            End Select
        End Function

        ''' <summary>
        ''' Clearing Err first means LastException describes only this call. Example: a failed call
        ''' sets it, and a later successful call resets it to Nothing.
        ''' </summary>
        Public Function ExecuteNonQuery() As Integer Implements System.Data.IDbCommand.ExecuteNonQuery
            Err = Nothing
            Try
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCmd.ExecuteNonQuery()
                    Case DataProviderType.OleDb
                        Return OleDbCmd.ExecuteNonQuery()
                    Case DataProviderType.SQLClient
                        Return SQLCmd.ExecuteNonQuery()
                    Case DataProviderType.PostgreSQL
                        Return PostCmd.ExecuteNonQuery()
                    Case DataProviderType.SQLite
                        Return SQLiteCmd.ExecuteNonQuery()
                End Select
            Catch ex As Exception
                ' Any provider exception stops here instead of reaching the caller, and the method
                ' then returns -1. Providers also return -1 for statements that report no row
                ' count, such as a SELECT, so callers must check LastException to tell a failure
                ' apart.
                Err = ex
            End Try
            '
            Return -1
        End Function

        ''' <summary>
        ''' Unlike ExecuteNonQuery, exceptions from the provider propagate and LastException is left
        ''' unchanged. The returned reader belongs to the caller, who must close it to release the
        ''' connection for the next command.
        ''' </summary>
        Public Function ExecuteReader() As System.Data.IDataReader Implements System.Data.IDbCommand.ExecuteReader
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    Return OdbcCmd.ExecuteReader()
                Case DataProviderType.OleDb
                    Return OleDbCmd.ExecuteReader()
                Case DataProviderType.SQLClient
                    Return SQLCmd.ExecuteReader()
                Case DataProviderType.PostgreSQL
                    Return PostCmd.ExecuteReader()
                Case DataProviderType.SQLite
                    Return SQLiteCmd.ExecuteReader()
                Case Else
                    Return Nothing
            End Select
        End Function

        ''' <summary>
        ''' Same dispatch, with a CommandBehavior. For example, CommandBehavior.CloseConnection
        ''' makes closing the reader also close the native connection; the Connected flag of
        ''' ConnectionEx is not updated by that.
        ''' </summary>
        Public Function ExecuteReader(ByVal behavior As System.Data.CommandBehavior) As System.Data.IDataReader Implements System.Data.IDbCommand.ExecuteReader
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    Return OdbcCmd.ExecuteReader(behavior)
                Case DataProviderType.OleDb
                    Return OleDbCmd.ExecuteReader(behavior)
                Case DataProviderType.SQLClient
                    Return SQLCmd.ExecuteReader(behavior)
                Case DataProviderType.PostgreSQL
                    Return PostCmd.ExecuteReader(behavior)
                Case DataProviderType.SQLite
                    Return SQLiteCmd.ExecuteReader(behavior)
                Case Else
                    Return Nothing
            End Select
        End Function

        ''' <summary>
        ''' Returns the first column of the first row as the provider gives it. That can be Nothing
        ''' when there are no rows, or DBNull.Value for a SQL NULL. Exceptions propagate to the
        ''' caller.
        ''' </summary>
        Public Function ExecuteScalar() As Object Implements System.Data.IDbCommand.ExecuteScalar
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    Return OdbcCmd.ExecuteScalar()
                Case DataProviderType.OleDb
                    Return OleDbCmd.ExecuteScalar()
                Case DataProviderType.SQLClient
                    Return SQLCmd.ExecuteScalar()
                Case DataProviderType.PostgreSQL
                    Return PostCmd.ExecuteScalar()
                Case DataProviderType.SQLite
                    Return SQLiteCmd.ExecuteScalar()
                Case Else
                    Return Nothing
            End Select
        End Function

        Public ReadOnly Property Parameters() As System.Data.IDataParameterCollection Implements System.Data.IDbCommand.Parameters
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCmd.Parameters
                    Case DataProviderType.OleDb
                        Return OleDbCmd.Parameters
                    Case DataProviderType.SQLClient
                        Return SQLCmd.Parameters
                    Case DataProviderType.PostgreSQL
                        Return PostCmd.Parameters
                    Case DataProviderType.SQLite
                        Return SQLiteCmd.Parameters
                    Case Else
                        Return Nothing
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Forwards to the native Prepare, which works on the CommandText, Connection and
        ''' Parameters already set, so it belongs after those are assigned.
        ''' </summary>
        Public Sub Prepare() Implements System.Data.IDbCommand.Prepare
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    OdbcCmd.Prepare()
                Case DataProviderType.OleDb
                    OleDbCmd.Prepare()
                Case DataProviderType.SQLClient
                    SQLCmd.Prepare()
                Case DataProviderType.PostgreSQL
                    PostCmd.Prepare()
                Case DataProviderType.SQLite
                    SQLiteCmd.Prepare()
            End Select
        End Sub

        ''' <summary>
        ''' Like Connection, the getter yields the native transaction object, which is what
        ''' ConnectionEx.BeginTransaction returns.
        ''' </summary>
        Public Property Transaction() As System.Data.IDbTransaction Implements System.Data.IDbCommand.Transaction
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCmd.Transaction
                    Case DataProviderType.OleDb
                        Return OleDbCmd.Transaction
                    Case DataProviderType.SQLClient
                        Return SQLCmd.Transaction
                    Case DataProviderType.PostgreSQL
                        Return PostCmd.Transaction
                    Case DataProviderType.SQLite
                        Return SQLiteCmd.Transaction
                    Case Else
                        Return Nothing
                End Select
            End Get

            Set(ByVal Value As System.Data.IDbTransaction)
                ' Value is implicitly converted to the provider's transaction type, so it must
                ' come from the same provider's connection, such as the object returned by
                ' ConnectionEx.BeginTransaction.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcCmd.Transaction = Value
                    Case DataProviderType.OleDb
                        OleDbCmd.Transaction = Value
                    Case DataProviderType.SQLClient
                        SQLCmd.Transaction = Value
                    Case DataProviderType.PostgreSQL
                        PostCmd.Transaction = Value
                    Case DataProviderType.SQLite
                        SQLiteCmd.Transaction = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Controls how a data adapter copies command results back into the updated DataRow; the
        ''' value is forwarded unchanged.
        ''' </summary>
        Public Property UpdatedRowSource() As System.Data.UpdateRowSource Implements System.Data.IDbCommand.UpdatedRowSource
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCmd.UpdatedRowSource
                    Case DataProviderType.OleDb
                        Return OleDbCmd.UpdatedRowSource
                    Case DataProviderType.SQLClient
                        Return SQLCmd.UpdatedRowSource
                    Case DataProviderType.PostgreSQL
                        Return PostCmd.UpdatedRowSource
                    Case DataProviderType.SQLite
                        Return SQLiteCmd.UpdatedRowSource
                    Case Else
                        ' Nothing converts to UpdateRowSource.None, whose value is 0.
                        Return Nothing
                End Select
            End Get
            Set(ByVal Value As System.Data.UpdateRowSource)
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcCmd.UpdatedRowSource = Value
                    Case DataProviderType.OleDb
                        OleDbCmd.UpdatedRowSource = Value
                    Case DataProviderType.SQLClient
                        SQLCmd.UpdatedRowSource = Value
                    Case DataProviderType.PostgreSQL
                        PostCmd.UpdatedRowSource = Value
                    Case DataProviderType.SQLite
                        SQLiteCmd.UpdatedRowSource = Value
                End Select
            End Set
        End Property


#End Region

#Region " Properties "

        ''' <summary>
        ''' Shares its name with the enum; assigning to that name inside the getter sets the return
        ''' value, in the VB style of returning through the member name.
        ''' </summary>
        Public ReadOnly Property DataProviderType() As DataProviderType
            Get
                DataProviderType = DataProvider
            End Get
        End Property

        ''' <summary>
        ''' Each typed accessor returns Nothing unless it matches DataProviderType, and gives
        ''' callers access to provider-specific members that IDbCommand lacks.
        ''' </summary>
        Public ReadOnly Property OdbcCommand() As OdbcCommand
            Get
                Return OdbcCmd
            End Get
        End Property

        Public ReadOnly Property OleDbCommand() As OleDbCommand
            Get
                Return OleDbCmd
            End Get
        End Property

        Public ReadOnly Property SQLCommand() As SqlCommand
            Get
                Return SQLCmd
            End Get
        End Property

        Public ReadOnly Property NpgsqlCommand() As NpgsqlCommand
            Get
                Return PostCmd
            End Get
        End Property

        Public ReadOnly Property SQLiteCommand() As SQLiteCommand
            Get
                Return SQLiteCmd
            End Get
        End Property

        ''' <summary>
        ''' Returns the live native command as IDbCommand, for callers that need the provider object
        ''' rather than this wrapper. Its cases are listed in a different order but cover the same
        ''' five providers.
        ''' </summary>
        Public ReadOnly Property GetCommand() As IDbCommand
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCmd
                    Case DataProviderType.OleDb
                        Return OleDbCmd
                    Case DataProviderType.SQLClient
                        Return SQLCmd
                    Case DataProviderType.SQLite
                        Return SQLiteCmd
                    Case DataProviderType.PostgreSQL
                        Return PostCmd
                    Case Else
                        Return Nothing
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Set only by ExecuteNonQuery; Nothing before any such call or after a successful one.
        ''' </summary>
        Public ReadOnly Property LastException() As Exception
            Get
                Return Err
            End Get
        End Property

#End Region

#Region " Idisposable Support "

        ''' <summary>
        ''' Guards Dispose so the native command is released at most once.
        ''' </summary>
        Private disposedValue As Boolean = False        ' Para detectar chamadas redundantes

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    ' Only the one native command that exists is disposed. The connection it is
                    ' bound to stays open and remains owned by the ConnectionEx.
                    Select Case DataProvider
                        Case DataProviderType.OdbcType
                            OdbcCmd.Dispose()
                        Case DataProviderType.OleDb
                            OleDbCmd.Dispose()
                        Case DataProviderType.SQLClient
                            SQLCmd.Dispose()
                        Case DataProviderType.PostgreSQL
                            PostCmd.Dispose()
                        Case DataProviderType.SQLite
                            SQLiteCmd.Dispose()
                    End Select
                End If
            End If
            ' Set even when disposing is False, so a later Dispose() call does nothing.
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' Visual Basic adicionou este código para implementar corretamente o padrão descartável.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Não altere este código. Coloque o código de limpeza em Dispose(ByVal disposing As Boolean).
            Dispose(True)
            ' This class declares no finalizer, so suppressing finalization matters only for a
            ' subclass that adds one.
            GC.SuppressFinalize(Me)
        End Sub
#End Region

#End Region

    End Class

    ''' <summary>
    ''' delegate Conexão segundo IDbConnection
    ''' </summary>
    Public Class ConnectionEx
        Implements IDbConnection
        Implements IDisposable

#Region " Declaration "

        ''' <summary>
        ''' Records only whether the last Open succeeded. Close, or a reader closing the connection,
        ''' does not reset it, so State gives the live reading.
        ''' </summary>
        Private IsConnected As Boolean
        Private DataProvider As DataProviderType
        ''' <summary>
        ''' Holds the exception caught by the last Open, or Nothing after a successful Open; no
        ''' other member sets it.
        ''' </summary>
        Private Err As Exception

        ''' <summary>
        ''' As in CommandEx, only the field matching DataProvider is created. CommandEx reads these
        ''' fields through the typed properties below to bind its native commands.
        ''' </summary>
        Private OdbcCon As OdbcConnection
        Private OleDbCon As OleDbConnection
        Private SQLCon As SqlConnection
        Private PostCon As NpgsqlConnection
        Private SQLiteCon As SQLiteConnection

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Builds the native connection without opening it. The native constructors parse the
        ''' connection string, so a malformed string can throw here, and that exception is not
        ''' caught.
        ''' </summary>
        Public Sub New(ByVal ConnectionType As DataProviderType, ByVal ConnectionString As String)
            DataProvider = ConnectionType

            Select Case DataProvider
                Case DataProviderType.OdbcType
                    OdbcCon = New OdbcConnection(ConnectionString)

                Case DataProviderType.OleDb
                    OleDbCon = New OleDbConnection(ConnectionString)

                Case DataProviderType.SQLClient
                    SQLCon = New SqlConnection(ConnectionString)

                Case DataProviderType.PostgreSQL
                    PostCon = New NpgsqlConnection(ConnectionString)

                Case DataProviderType.SQLite
                    SQLiteCon = New SQLiteConnection(ConnectionString)
            End Select
        End Sub

#End Region

#Region " Public Members "

        '''<summary>
        ''' Inicia uma transação
        '''</summary>
        Public Function BeginTransaction() As System.Data.IDbTransaction Implements System.Data.IDbConnection.BeginTransaction
            '
            Select Case DataProvider
                ' The native BeginTransaction needs an already open connection. The returned
                ' transaction must then be assigned to the Transaction property of each CommandEx
                ' that should run inside it.
                Case DataProviderType.OdbcType
                    Return OdbcCon.BeginTransaction()

                Case DataProviderType.OleDb
                    Return OleDbCon.BeginTransaction()

                Case DataProviderType.SQLClient
                    Return SQLCon.BeginTransaction()

                Case DataProviderType.PostgreSQL
                    Return PostCon.BeginTransaction()

                Case DataProviderType.SQLite
                    Return SQLiteCon.BeginTransaction()
            End Select
            '
            Return Nothing
        End Function

        ''' <summary>
        ''' Same dispatch with an isolation level, which each native provider accepts or rejects
        ''' according to its own support.
        ''' </summary>
        Public Function BeginTransaction(ByVal il As System.Data.IsolationLevel) As System.Data.IDbTransaction Implements System.Data.IDbConnection.BeginTransaction
            '
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    Return OdbcCon.BeginTransaction(il)

                Case DataProviderType.OleDb
                    Return OleDbCon.BeginTransaction(il)

                Case DataProviderType.SQLClient
                    Return SQLCon.BeginTransaction(il)

                Case DataProviderType.PostgreSQL
                    Return PostCon.BeginTransaction(il)

                Case DataProviderType.SQLite
                    Return SQLiteCon.BeginTransaction(il)
            End Select
            '
            Return Nothing
        End Function

        ''' <summary>
        ''' Forwards unchanged; whether switching databases works depends on the native provider.
        ''' </summary>
        Public Sub ChangeDatabase(ByVal databaseName As String) Implements System.Data.IDbConnection.ChangeDatabase
            '
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    OdbcCon.ChangeDatabase(databaseName)

                Case DataProviderType.OleDb
                    OleDbCon.ChangeDatabase(databaseName)

                Case DataProviderType.SQLClient
                    SQLCon.ChangeDatabase(databaseName)

                Case DataProviderType.PostgreSQL
                    PostCon.ChangeDatabase(databaseName)

                Case DataProviderType.SQLite
                    SQLiteCon.ChangeDatabase(databaseName)
            End Select
        End Sub

        ''' <summary>
        ''' Closes the native connection, but the Connected flag keeps the value set by the last
        ''' Open.
        ''' </summary>
        Public Sub Close() Implements System.Data.IDbConnection.Close
            '
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    OdbcCon.Close()

                Case DataProviderType.OleDb
                    OleDbCon.Close()

                Case DataProviderType.SQLClient
                    SQLCon.Close()

                Case DataProviderType.PostgreSQL
                    PostCon.Close()

                Case DataProviderType.SQLite
                    SQLiteCon.Close()
            End Select
        End Sub

        ''' <summary>
        ''' The setter goes straight to the native object; native providers refuse a new connection
        ''' string while the connection is open.
        ''' </summary>
        Public Property ConnectionString() As String Implements System.Data.IDbConnection.ConnectionString
            Get
                '
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCon.ConnectionString

                    Case DataProviderType.OleDb
                        Return OleDbCon.ConnectionString

                    Case DataProviderType.SQLClient
                        Return SQLCon.ConnectionString

                    Case DataProviderType.PostgreSQL
                        Return PostCon.ConnectionString

                    Case DataProviderType.SQLite
                        Return SQLiteCon.ConnectionString
                End Select
                '
                Return Nothing
            End Get
            Set(ByVal Value As String)
                '
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcCon.ConnectionString = Value

                    Case DataProviderType.OleDb
                        OleDbCon.ConnectionString = Value

                    Case DataProviderType.SQLClient
                        SQLCon.ConnectionString = Value

                    Case DataProviderType.PostgreSQL
                        PostCon.ConnectionString = Value

                    Case DataProviderType.SQLite
                        SQLiteCon.ConnectionString = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Read-only because IDbConnection defines it that way; the value comes from the connection
        ''' string or the provider default, and is 0 when no native connection exists.
        ''' </summary>
        Public ReadOnly Property ConnectionTimeout() As Integer Implements System.Data.IDbConnection.ConnectionTimeout
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCon.ConnectionTimeout
                    Case DataProviderType.OleDb
                        Return OleDbCon.ConnectionTimeout
                    Case DataProviderType.SQLClient
                        Return SQLCon.ConnectionTimeout
                    Case DataProviderType.PostgreSQL
                        Return PostCon.ConnectionTimeout
                    Case DataProviderType.SQLite
                        Return SQLiteCon.ConnectionTimeout
                    Case Else
                        Return 0
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Returns the provider's own command already bound to this native connection, not a
        ''' CommandEx. That command has no LastException, and its ExecuteNonQuery throws on failure;
        ''' New CommandEx(sql, Me) gives the wrapper behaviour instead.
        ''' </summary>
        Public Function CreateCommand() As IDbCommand Implements IDbConnection.CreateCommand
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    Return OdbcCon.CreateCommand
                Case DataProviderType.OleDb
                    Return OleDbCon.CreateCommand
                Case DataProviderType.SQLClient
                    Return SQLCon.CreateCommand
                Case DataProviderType.PostgreSQL
                    Return PostCon.CreateCommand
                Case DataProviderType.SQLite
                    Return SQLiteCon.CreateCommand
                Case Else
                    Return Nothing
            End Select
        End Function

        ''' <summary>
        ''' Name of the current database as the native provider reports it; Nothing when no native
        ''' connection exists.
        ''' </summary>
        Public ReadOnly Property Database() As String Implements System.Data.IDbConnection.Database
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCon.Database
                    Case DataProviderType.OleDb
                        Return OleDbCon.Database
                    Case DataProviderType.SQLClient
                        Return SQLCon.Database
                    Case DataProviderType.PostgreSQL
                        Return PostCon.Database
                    Case DataProviderType.SQLite
                        Return SQLiteCon.Database
                    Case Else
                        Return Nothing
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Resetting Err first makes LastException reflect only this attempt. Failures are not
        ''' rethrown, so callers must check Connected or LastException afterwards.
        ''' </summary>
        Public Sub Open() Implements System.Data.IDbConnection.Open
            Err = Nothing
            Try
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcCon.Open()
                    Case DataProviderType.OleDb
                        OleDbCon.Open()
                    Case DataProviderType.SQLClient
                        SQLCon.Open()
                    Case DataProviderType.PostgreSQL
                        PostCon.Open()
                    Case DataProviderType.SQLite
                        SQLiteCon.Open()
                        ' SQLite keeps extension loading disabled until it is enabled on an open
                        ' connection, so these calls must follow Open in this order.
                        SQLiteCon.EnableExtensions(True)
                        ' The extension argument comes from StringLookup.cw. If loading throws,
                        ' the catch below records the exception and sets Connected to False,
                        ' although the native SQLite connection opened on the line above remains
                        ' open.
                        SQLiteCon.LoadExtension(StringLookup.cw(-1593435450))
                End Select
                ' Reached only when each step for the selected provider finished without throwing.
                IsConnected = True
            Catch ex As Exception
                Err = ex
                IsConnected = False
            End Try
        End Sub

        ''' <summary>
        ''' Returns the flag set by Open; the note on IsConnected explains when it can differ from
        ''' State.
        ''' </summary>
        Public ReadOnly Property Connected() As Boolean
            Get
                Connected = IsConnected
            End Get
        End Property

        ''' <summary>
        ''' Reads the live state from the native connection. In Case Else, Nothing converts to
        ''' ConnectionState.Closed, whose value is 0.
        ''' </summary>
        Public ReadOnly Property State() As System.Data.ConnectionState Implements System.Data.IDbConnection.State
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcCon.State
                    Case DataProviderType.OleDb
                        Return OleDbCon.State
                    Case DataProviderType.SQLClient
                        Return SQLCon.State
                    Case DataProviderType.PostgreSQL
                        Return PostCon.State
                    Case DataProviderType.SQLite
                        Return SQLiteCon.State
                    Case Else
                        Return Nothing
                End Select

            End Get
        End Property

#End Region

#Region " Idisposable Support "

        ''' <summary>
        ''' Guards Dispose so the native connection is released at most once.
        ''' </summary>
        Private disposedValue As Boolean = False        ' Para detectar chamadas redundantes

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    ' Disposing the native connection also closes it if it is open. CommandEx
                    ' objects bound to it are not disposed here.
                    Select Case DataProvider
                        Case DataProviderType.OdbcType
                            OdbcCon.Dispose()
                        Case DataProviderType.OleDb
                            OleDbCon.Dispose()
                        Case DataProviderType.SQLClient
                            SQLCon.Dispose()
                        Case DataProviderType.PostgreSQL
                            PostCon.Dispose()
                        Case DataProviderType.SQLite
                            SQLiteCon.Dispose()
                    End Select
                End If
            End If
            ' Set even when disposing is False, so a later Dispose() call does nothing.
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' Visual Basic adicionou este código para implementar corretamente o padrão descartável.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Não altere este código. Coloque o código de limpeza em Dispose(ByVal disposing As Boolean).
            Dispose(True)
            ' No finalizer is declared in this class, so this affects only a subclass that adds
            ' one.
            GC.SuppressFinalize(Me)
        End Sub
#End Region

#End Region

#Region " Properties "

        ''' <summary>
        ''' Returns the provider chosen in the constructor; CommandEx copies it so both wrappers
        ''' dispatch the same way.
        ''' </summary>
        Public ReadOnly Property DataProviderType() As DataProviderType
            Get
                DataProviderType = DataProvider
            End Get
        End Property

        ''' <summary>
        ''' CommandEx's second constructor reads these accessors to bind its native commands, so for
        ''' the matching provider they must return the live object; for the others they return
        ''' Nothing.
        ''' </summary>
        Public ReadOnly Property OdbcConnection() As OdbcConnection
            Get
                Return OdbcCon
            End Get
        End Property

        Public ReadOnly Property OleDbConnection() As OleDbConnection
            Get
                Return OleDbCon
            End Get
        End Property

        Public ReadOnly Property SQLConnection() As SqlConnection
            Get
                Return SQLCon
            End Get
        End Property

        Public ReadOnly Property NpgsqlConnection() As NpgsqlConnection
            Get
                Return PostCon
            End Get
        End Property

        Public ReadOnly Property SQLiteConnection() As SQLiteConnection
            Get
                Return SQLiteCon
            End Get
        End Property

        ''' <summary>
        ''' Set only by Open; Nothing before the first Open or after a successful one.
        ''' </summary>
        Public ReadOnly Property LastException() As Exception
            Get
                Return Err
            End Get
        End Property

#End Region

    End Class

End Namespace
