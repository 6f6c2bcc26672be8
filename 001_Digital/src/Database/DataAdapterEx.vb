' Wraps one of five ADO.NET data adapters (ODBC, OLE DB, SQL Server client, Npgsql, SQLite) behind
' IDbDataAdapter. The adapter is chosen by a provider type given at construction. Each constructor
' creates at most one backing adapter, the one matching that provider, and leaves the other four
' fields Nothing. Every interface member then switches on the stored provider and forwards the
' call or property to that single adapter. Update is the only member that catches exceptions: it
' returns -1 and keeps the exception for LastException, while the other members let provider
' exceptions reach the caller. Read-only properties expose each typed adapter for
' provider-specific features the interface lacks.
Imports Digital.Database
Imports System.Data

Namespace Database

    Public Class DataAdapterEx
        Implements IDbDataAdapter
#Region "Class Member declarations"
        ''' <summary>
        ''' Fixed by the constructor and never reassigned, so the wrapper stays bound to one backend
        ''' for its whole life; every Select Case below reads it.
        ''' </summary>
        Private DataProvider As DataProviderType
        ''' <summary>
        ''' Of the five adapter fields, only the one matching DataProvider is ever assigned; the
        ''' rest stay Nothing.
        ''' </summary>
        Private OdbcAdapter As Odbc.OdbcDataAdapter
        Private OledbAdapter As OleDb.OleDbDataAdapter
        Private SQLAdapter As SqlClient.SqlDataAdapter
        Private PostAdapter As Npgsql.NpgsqlDataAdapter
        Private SQLiteAdapter As SQLite.SQLiteDataAdapter
        ''' <summary>
        ''' Written only by Update, which clears it on entry and fills it on failure, so it
        ''' describes the most recent Update call and nothing else.
        ''' </summary>
        Private Err As Exception
#End Region

        ''' <summary>
        ''' Creates an empty adapter with no commands; SelectCommand must be assigned before Fill or
        ''' FillSchema can run. For a provider value outside the five cases no adapter is created,
        ''' and every Select Case in the class then finds no branch: functions return their type's
        ''' default (0 or Nothing), and setters and Dispose do nothing.
        ''' </summary>
        Sub New(ByVal o As DataProviderType)
            Me.DataProvider = o
            Select Case Me.DataProvider
                Case DataProviderType.OdbcType
                    Me.OdbcAdapter = New System.Data.Odbc.OdbcDataAdapter
                Case DataProviderType.OleDb
                    Me.OledbAdapter = New System.Data.OleDb.OleDbDataAdapter
                Case DataProviderType.SQLClient
                    Me.SQLAdapter = New System.Data.SqlClient.SqlDataAdapter
                Case DataProviderType.PostgreSQL
                    Me.PostAdapter = New Npgsql.NpgsqlDataAdapter
                Case DataProviderType.SQLite
                    Me.SQLiteAdapter = New SQLite.SQLiteDataAdapter
            End Select
        End Sub

        ''' <summary>
        ''' Takes the provider from the command itself, so the adapter always matches the backend of
        ''' Cmd. The command object of that provider becomes the new adapter's SelectCommand, which
        ''' makes the wrapper ready for Fill at once. Cmd must not be Nothing, because its
        ''' DataProviderType is read before anything else.
        ''' </summary>
        Sub New(ByVal Cmd As CommandEx)
            Me.DataProvider = Cmd.DataProviderType
            Select Case Me.DataProvider
                Case DataProviderType.OdbcType
                    Me.OdbcAdapter = New System.Data.Odbc.OdbcDataAdapter(Cmd.OdbcCommand)
                Case DataProviderType.OleDb
                    Me.OledbAdapter = New System.Data.OleDb.OleDbDataAdapter(Cmd.OleDbCommand)
                Case DataProviderType.SQLClient
                    Me.SQLAdapter = New System.Data.SqlClient.SqlDataAdapter(Cmd.SQLCommand)
                Case DataProviderType.PostgreSQL
                    Me.PostAdapter = New Npgsql.NpgsqlDataAdapter(Cmd.NpgsqlCommand)
                Case DataProviderType.SQLite
                    Me.SQLiteAdapter = New System.Data.SQLite.SQLiteDataAdapter(Cmd.SQLiteCommand)
            End Select
        End Sub


        'IDataAdapter
        Public Sub Dispose()
            ' Disposes only the active inner adapter; the wrapper holds no other resources. This
            ' method has no Implements clause, so it is reached only through a DataAdapterEx
            ' reference.
            Select Case Me.DataProvider
                Case DataProviderType.OdbcType
                    Me.OdbcAdapter.Dispose()
                Case DataProviderType.OleDb
                    Me.OledbAdapter.Dispose()
                Case DataProviderType.SQLClient
                    Me.SQLAdapter.Dispose()
                Case DataProviderType.PostgreSQL
                    Me.PostAdapter.Dispose()
                Case DataProviderType.SQLite
                    Me.SQLiteAdapter.Dispose()
            End Select
        End Sub

        ''' <summary>
        ''' Returns the inner adapter's count of rows added or refreshed in dataSet. Unlike Update,
        ''' exceptions from the provider are not caught here and LastException is left unchanged.
        ''' </summary>
        Public Function Fill(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Fill
            Select Case Me.DataProvider
                Case DataProviderType.OdbcType
                    Return Me.OdbcAdapter.Fill(dataSet)
                Case DataProviderType.OleDb
                    Return Me.OledbAdapter.Fill(dataSet)
                Case DataProviderType.SQLClient
                    Return Me.SQLAdapter.Fill(dataSet)
                Case DataProviderType.PostgreSQL
                    Return Me.PostAdapter.Fill(dataSet)
                Case DataProviderType.SQLite
                    Return Me.SQLiteAdapter.Fill(dataSet)
            End Select
        End Function

        ''' <summary>
        ''' Adds tables and columns to dataSet from the SelectCommand's result shape without loading
        ''' rows; schemaType picks between the source layout and the layout after TableMappings are
        ''' applied.
        ''' </summary>
        Public Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As System.Data.SchemaType) As System.Data.DataTable() Implements System.Data.IDataAdapter.FillSchema
            Select Case Me.DataProvider
                Case DataProviderType.OdbcType
                    Return Me.OdbcAdapter.FillSchema(dataSet, schemaType)
                Case DataProviderType.OleDb
                    Return Me.OledbAdapter.FillSchema(dataSet, schemaType)
                Case DataProviderType.SQLClient
                    Return Me.SQLAdapter.FillSchema(dataSet, schemaType)
                Case DataProviderType.PostgreSQL
                    Return Me.PostAdapter.FillSchema(dataSet, schemaType)
                Case DataProviderType.SQLite
                    Return Me.SQLiteAdapter.FillSchema(dataSet, schemaType)
            End Select
        End Function

        ''' <summary>
        ''' Returns the parameters of the active adapter's SelectCommand as the provider reports
        ''' them.
        ''' </summary>
        Public Function GetFillParameters() As System.Data.IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
            Select Case Me.DataProvider
                Case DataProviderType.OdbcType
                    Return Me.OdbcAdapter.GetFillParameters()
                Case DataProviderType.OleDb
                    Return Me.OledbAdapter.GetFillParameters()
                Case DataProviderType.SQLClient
                    Return Me.SQLAdapter.GetFillParameters()
                Case DataProviderType.PostgreSQL
                    Return Me.PostAdapter.GetFillParameters()
                Case DataProviderType.SQLite
                    Return Me.SQLiteAdapter.GetFillParameters()
            End Select
        End Function

        ''' <summary>
        ''' The value lives on the inner adapter, not on the wrapper, so it takes effect on the next
        ''' Fill or Update run through that adapter.
        ''' </summary>
        Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
            Get
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Return Me.OdbcAdapter.MissingMappingAction
                    Case DataProviderType.OleDb
                        Return Me.OledbAdapter.MissingMappingAction
                    Case DataProviderType.SQLClient
                        Return Me.SQLAdapter.MissingMappingAction
                    Case DataProviderType.PostgreSQL
                        Return Me.PostAdapter.MissingMappingAction
                    Case DataProviderType.SQLite
                        Return Me.SQLiteAdapter.MissingMappingAction
                End Select
            End Get
            Set(ByVal Value As System.Data.MissingMappingAction)
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Me.OdbcAdapter.MissingMappingAction = Value
                    Case DataProviderType.OleDb
                        Me.OledbAdapter.MissingMappingAction = Value
                    Case DataProviderType.SQLClient
                        Me.SQLAdapter.MissingMappingAction = Value
                    Case DataProviderType.PostgreSQL
                        Me.PostAdapter.MissingMappingAction = Value
                    Case DataProviderType.SQLite
                        Me.SQLiteAdapter.MissingMappingAction = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Like MissingMappingAction, stored on the inner adapter; for example, AddWithKey makes
        ''' Fill also bring primary-key information into new tables.
        ''' </summary>
        Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
            Get
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Return Me.OdbcAdapter.MissingSchemaAction
                    Case DataProviderType.OleDb
                        Return Me.OledbAdapter.MissingSchemaAction
                    Case DataProviderType.SQLClient
                        Return Me.SQLAdapter.MissingSchemaAction
                    Case DataProviderType.PostgreSQL
                        Return Me.PostAdapter.MissingSchemaAction
                    Case DataProviderType.SQLite
                        Return Me.SQLiteAdapter.MissingSchemaAction
                End Select
            End Get
            Set(ByVal Value As System.Data.MissingSchemaAction)
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Me.OdbcAdapter.MissingSchemaAction = Value
                    Case DataProviderType.OleDb
                        Me.OledbAdapter.MissingSchemaAction = Value
                    Case DataProviderType.SQLClient
                        Me.SQLAdapter.MissingSchemaAction = Value
                    Case DataProviderType.PostgreSQL
                        Me.PostAdapter.MissingSchemaAction = Value
                    Case DataProviderType.SQLite
                        Me.SQLiteAdapter.MissingSchemaAction = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Returns the inner adapter's own collection rather than a copy, so mappings added through
        ''' this property apply to later Fill and Update calls.
        ''' </summary>
        Public ReadOnly Property TableMappings() As System.Data.ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
            Get
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Return Me.OdbcAdapter.TableMappings
                    Case DataProviderType.OleDb
                        Return Me.OledbAdapter.TableMappings
                    Case DataProviderType.SQLClient
                        Return Me.SQLAdapter.TableMappings
                    Case DataProviderType.PostgreSQL
                        Return Me.PostAdapter.TableMappings
                    Case DataProviderType.SQLite
                        Return Me.SQLiteAdapter.TableMappings
                End Select
            End Get
        End Property

        'IDataAdapter

        'IDbDataAdapter
        Public Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update
            ' Cleared first so that a successful call leaves LastException as Nothing, even if an
            ' earlier Update failed.
            Me.Err = Nothing
            Try
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Return Me.OdbcAdapter.Update(dataSet)
                    Case DataProviderType.OleDb
                        Return Me.OledbAdapter.Update(dataSet)
                    Case DataProviderType.SQLClient
                        Return Me.SQLAdapter.Update(dataSet)
                    Case DataProviderType.PostgreSQL
                        Return Me.PostAdapter.Update(dataSet)
                    Case DataProviderType.SQLite
                        Return Me.SQLiteAdapter.Update(dataSet)
                    ' Reached only when no inner adapter was created; -1 here carries no
                    ' exception, so LastException stays Nothing.
                    Case Else
                        Return -1
                End Select

            Catch e As Exception
                ' The exception is swallowed, and the caller sees only -1, which cannot be
                ' confused with a row count because counts are never negative. For example, an
                ' update touching 3 rows returns 3, while a constraint failure returns -1 and
                ' leaves the exception in LastException. Rows the provider wrote before the
                ' failure are not rolled back here.
                Me.Err = e
                Return -1
            End Try
        End Function

        Public Property DeleteCommand() As System.Data.IDbCommand Implements System.Data.IDbDataAdapter.DeleteCommand
            Get
                ' Returns the inner adapter's command typed as IDbCommand; it is Nothing until one
                ' has been assigned, because neither constructor sets it.
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Return Me.OdbcAdapter.DeleteCommand
                    Case DataProviderType.OleDb
                        Return Me.OledbAdapter.DeleteCommand
                    Case DataProviderType.SQLClient
                        Return Me.SQLAdapter.DeleteCommand
                    Case DataProviderType.PostgreSQL
                        Return Me.PostAdapter.DeleteCommand
                    Case DataProviderType.SQLite
                        Return Me.SQLiteAdapter.DeleteCommand
                End Select
            End Get
            Set(ByVal Value As IDbCommand)
                ' Value is converted implicitly to the active provider's command class (for
                ' example SqlCommand under SQLClient). A command from a different provider
                ' therefore fails with an invalid cast at run time rather than at compile time.
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Me.OdbcAdapter.DeleteCommand = Value
                    Case DataProviderType.OleDb
                        Me.OledbAdapter.DeleteCommand = Value
                    Case DataProviderType.SQLClient
                        Me.SQLAdapter.DeleteCommand = Value
                    Case DataProviderType.PostgreSQL
                        Me.PostAdapter.DeleteCommand = Value
                    Case DataProviderType.SQLite
                        Me.SQLiteAdapter.DeleteCommand = Value
                End Select
            End Set
        End Property

        Public Property InsertCommand() As System.Data.IDbCommand Implements System.Data.IDbDataAdapter.InsertCommand
            Get
                ' Like DeleteCommand, Nothing until assigned; Update needs it only if the DataSet
                ' holds added rows.
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Return Me.OdbcAdapter.InsertCommand
                    Case DataProviderType.OleDb
                        Return Me.OledbAdapter.InsertCommand
                    Case DataProviderType.SQLClient
                        Return Me.SQLAdapter.InsertCommand
                    Case DataProviderType.PostgreSQL
                        Return Me.PostAdapter.InsertCommand
                    Case DataProviderType.SQLite
                        Return Me.SQLiteAdapter.InsertCommand
                End Select
            End Get
            Set(ByVal Value As IDbCommand)
                ' The same conversion rule as the DeleteCommand setter applies: Value must be a
                ' command of the active provider.
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Me.OdbcAdapter.InsertCommand = Value
                    Case DataProviderType.OleDb
                        Me.OledbAdapter.InsertCommand = Value
                    Case DataProviderType.SQLClient
                        Me.SQLAdapter.InsertCommand = Value
                    Case DataProviderType.PostgreSQL
                        Me.PostAdapter.InsertCommand = Value
                    Case DataProviderType.SQLite
                        Me.SQLiteAdapter.InsertCommand = Value
                End Select
            End Set
        End Property

        Public Property SelectCommand() As System.Data.IDbCommand Implements System.Data.IDbDataAdapter.SelectCommand
            Get
                ' After construction from a CommandEx this returns that command's provider object;
                ' after the other constructor it is Nothing until set.
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Return Me.OdbcAdapter.SelectCommand
                    Case DataProviderType.OleDb
                        Return Me.OledbAdapter.SelectCommand
                    Case DataProviderType.SQLClient
                        Return Me.SQLAdapter.SelectCommand
                    Case DataProviderType.PostgreSQL
                        Return Me.PostAdapter.SelectCommand
                    Case DataProviderType.SQLite
                        Return Me.SQLiteAdapter.SelectCommand
                End Select
            End Get
            Set(ByVal Value As IDbCommand)
                ' Assigning here replaces any command supplied by the CommandEx constructor; the
                ' same provider-type conversion rule as the other setters applies.
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Me.OdbcAdapter.SelectCommand = Value
                    Case DataProviderType.OleDb
                        Me.OledbAdapter.SelectCommand = Value
                    Case DataProviderType.SQLClient
                        Me.SQLAdapter.SelectCommand = Value
                    Case DataProviderType.PostgreSQL
                        Me.PostAdapter.SelectCommand = Value
                    Case DataProviderType.SQLite
                        Me.SQLiteAdapter.SelectCommand = Value
                End Select
            End Set
        End Property

        Public Property UpdateCommand() As System.Data.IDbCommand Implements System.Data.IDbDataAdapter.UpdateCommand
            Get
                ' Nothing until assigned; Update needs it only when the DataSet holds modified
                ' rows.
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Return Me.OdbcAdapter.UpdateCommand
                    Case DataProviderType.OleDb
                        Return Me.OledbAdapter.UpdateCommand
                    Case DataProviderType.SQLClient
                        Return Me.SQLAdapter.UpdateCommand
                    Case DataProviderType.PostgreSQL
                        Return Me.PostAdapter.UpdateCommand
                    Case DataProviderType.SQLite
                        Return Me.SQLiteAdapter.UpdateCommand
                End Select
            End Get
            Set(ByVal Value As IDbCommand)
                ' Value must be a command of the active provider, as with the other command
                ' setters.
                Select Case Me.DataProvider
                    Case DataProviderType.OdbcType
                        Me.OdbcAdapter.UpdateCommand = Value
                    Case DataProviderType.OleDb
                        Me.OledbAdapter.UpdateCommand = Value
                    Case DataProviderType.SQLClient
                        Me.SQLAdapter.UpdateCommand = Value
                    Case DataProviderType.PostgreSQL
                        Me.PostAdapter.UpdateCommand = Value
                    Case DataProviderType.SQLite
                        Me.SQLiteAdapter.UpdateCommand = Value
                End Select
            End Set
        End Property
        'IDbDataAdapter

        Public ReadOnly Property DataProviderType() As DataProviderType
            Get
                ' Lets callers check which typed adapter property below will be non-Nothing before
                ' they use it.
                Return Me.DataProvider
            End Get
        End Property

        ''' <summary>
        ''' Non-Nothing only when the provider is ODBC; for any other provider this returns Nothing.
        ''' </summary>
        Public ReadOnly Property OdbcDataAdapter() As System.Data.Odbc.OdbcDataAdapter
            Get
                Return Me.OdbcAdapter
            End Get
        End Property

        ''' <summary>
        ''' Non-Nothing only when the provider is OLE DB.
        ''' </summary>
        Public ReadOnly Property OleDbDataAdapter() As System.Data.OleDb.OleDbDataAdapter
            Get
                Return Me.OledbAdapter
            End Get
        End Property

        ''' <summary>
        ''' Non-Nothing only when the provider is the SQL Server client.
        ''' </summary>
        Public ReadOnly Property SqlDataAdapter() As System.Data.SqlClient.SqlDataAdapter
            Get
                Return Me.SQLAdapter
            End Get
        End Property

        ''' <summary>
        ''' Non-Nothing only when the provider is PostgreSQL through Npgsql.
        ''' </summary>
        Public ReadOnly Property NpgsqlDataAdapter() As Npgsql.NpgsqlDataAdapter
            Get
                Return Me.PostAdapter
            End Get
        End Property

        ''' <summary>
        ''' Non-Nothing only when the provider is SQLite.
        ''' </summary>
        Public ReadOnly Property SQLiteDataAdapter() As SQLite.SQLiteDataAdapter
            Get
                Return Me.SQLiteAdapter
            End Get
        End Property

        ''' <summary>
        ''' Nothing before any Update and after a successful one. It is set only by a failing
        ''' Update, so failures in Fill or the other members never appear here.
        ''' </summary>
        Public ReadOnly Property LastException() As Exception
            Get
                Return Me.Err
            End Get
        End Property

    End Class

End Namespace
