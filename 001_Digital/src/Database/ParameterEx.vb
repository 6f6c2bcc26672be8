#Region " MS SQL library "
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports Npgsql
Imports System.Windows.Forms
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.VisualBasic
Imports System.Data.SQLite
#End Region

Namespace Database

    ''' <summary>
    ''' Wraps exactly one provider-specific parameter behind IDbDataParameter, so calling code can
    ''' build parameters without knowing which database is in use. The constructor decides which
    ''' inner field is used.
    ''' </summary>
    Public Class ParameterEx
        Implements IDbDataParameter
        ''' <summary>
        ''' Assigned only in the constructor. Every member switches on it to pick the one inner
        ''' field that is not Nothing, so it must never change afterwards.
        ''' </summary>
        Private DataProvider As DataProviderType
        ''' <summary>
        ''' At most one of these five fields is ever non-Nothing. The constructor creates the one
        ''' that matches DataProvider, and nothing in this class assigns them again. Every member
        ''' reaches them only through the same Select Case, so a field is read only when it was
        ''' created.
        ''' </summary>
        Private OdbcPar As OdbcParameter
        Private OleDbPar As OleDbParameter
        Private SqlPar As SqlParameter
        Private PostPar As NpgsqlParameter
        Private SQLitePar As SQLiteParameter

        ''' <summary>
        ''' Creates only the parameter for the given provider and leaves the other four fields
        ''' Nothing. A DataProviderType outside the five cases creates none. After that, every
        ''' getter returns its type's default (Nothing, 0 or False) and every setter does nothing.
        ''' </summary>
        Public Sub New(ByVal o As DataProviderType)
            ' The provider is stored first and used both by the switch below and by every member.
            ' That keeps the chosen provider and the created inner parameter in step for the life
            ' of the object.
            DataProvider = o
            ' Each call makes a fresh provider parameter with that library's own defaults, such as
            ' Direction Input. A new wrapper therefore starts in the same state as a bare provider
            ' parameter.
            Select Case DataProvider
                Case DataProviderType.OdbcType
                    OdbcPar = New OdbcParameter
                Case DataProviderType.OleDb
                    OleDbPar = New OleDbParameter
                Case DataProviderType.SQLClient
                    SqlPar = New SqlParameter
                Case DataProviderType.PostgreSQL
                    PostPar = New NpgsqlParameter
                Case DataProviderType.SQLite
                    SQLitePar = New SQLiteParameter
            End Select
        End Sub

        ''' <summary>
        ''' Passed straight through. Each provider maps the generic DbType onto its own native type.
        ''' </summary>
        Public Property DbType() As System.Data.DbType Implements System.Data.IDbDataParameter.DbType
            Get
                ' Every read goes to the inner parameter and nothing is cached here. A change made
                ' directly on the object returned by GetParameter shows up through this wrapper
                ' too.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcPar.DbType
                    Case DataProviderType.OleDb
                        Return OleDbPar.DbType
                    Case DataProviderType.SQLClient
                        Return SqlPar.DbType
                    Case DataProviderType.PostgreSQL
                        Return PostPar.DbType
                    Case DataProviderType.SQLite
                        Return SQLitePar.DbType
                End Select
            End Get
            Set(ByVal Value As System.Data.DbType)
                ' In these provider libraries, setting DbType also sets the provider's own type
                ' property. For example, DbType.String on a SqlClient wrapper sets SqlDbType to
                ' NVarChar, which the Unicode getter then reads as True, while DbType.AnsiString
                ' gives VarChar and reads False.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcPar.DbType = Value
                    Case DataProviderType.OleDb
                        OleDbPar.DbType = Value
                    Case DataProviderType.SQLClient
                        SqlPar.DbType = Value
                    Case DataProviderType.PostgreSQL
                        PostPar.DbType = Value
                    Case DataProviderType.SQLite
                        SQLitePar.DbType = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Direction tells the command whether the value is sent, returned, or both. For Output,
        ''' InputOutput or ReturnValue, the provider writes the result into the inner parameter
        ''' after execution, and the Value getter below reads it from there.
        ''' </summary>
        Public Property Direction() As System.Data.ParameterDirection Implements System.Data.IDbDataParameter.Direction
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcPar.Direction
                    Case DataProviderType.OleDb
                        Return OleDbPar.Direction
                    Case DataProviderType.SQLClient
                        Return SqlPar.Direction
                    Case DataProviderType.PostgreSQL
                        Return PostPar.Direction
                    Case DataProviderType.SQLite
                        Return SQLitePar.Direction
                End Select
            End Get
            Set(ByVal Value As System.Data.ParameterDirection)
                ' Set Direction before the command runs. The wrapper holds the same inner object
                ' that the command uses, not a copy, so it sees the result without any extra step.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcPar.Direction = Value
                    Case DataProviderType.OleDb
                        OleDbPar.Direction = Value
                    Case DataProviderType.SQLClient
                        SqlPar.Direction = Value
                    Case DataProviderType.PostgreSQL
                        PostPar.Direction = Value
                    Case DataProviderType.SQLite
                        SQLitePar.Direction = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Read-only because the interface declares it so. The value always comes from the inner
        ''' parameter.
        ''' </summary>
        Public ReadOnly Property IsNullable() As Boolean Implements System.Data.IDbDataParameter.IsNullable
            Get
                ' There is no setter here. Nullability can be changed only through the provider
                ' object returned by GetParameter, because each provider class inherits a settable
                ' IsNullable from DbParameter.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcPar.IsNullable
                    Case DataProviderType.OleDb
                        Return OleDbPar.IsNullable
                    Case DataProviderType.SQLClient
                        Return SqlPar.IsNullable
                    Case DataProviderType.PostgreSQL
                        Return PostPar.IsNullable
                    Case DataProviderType.SQLite
                        Return SQLitePar.IsNullable
                End Select
            End Get
        End Property

        ''' <summary>
        ''' The name is stored exactly as given, and no prefix is added or stripped. Callers must
        ''' supply the form that the provider's command text expects.
        ''' </summary>
        Public Property ParameterName() As String Implements System.Data.IDbDataParameter.ParameterName
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcPar.ParameterName
                    Case DataProviderType.OleDb
                        Return OleDbPar.ParameterName
                    Case DataProviderType.SQLClient
                        Return SqlPar.ParameterName
                    Case DataProviderType.PostgreSQL
                        Return PostPar.ParameterName
                    Case DataProviderType.SQLite
                        Return SQLitePar.ParameterName
                End Select
            End Get
            Set(ByVal Value As String)
                ' OleDb and ODBC commands bind their ? placeholders by position. For those two
                ' providers, the order in which parameters are added to the command counts, not
                ' this name.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcPar.ParameterName = Value
                    Case DataProviderType.OleDb
                        OleDbPar.ParameterName = Value
                    Case DataProviderType.SQLClient
                        SqlPar.ParameterName = Value
                    Case DataProviderType.PostgreSQL
                        PostPar.ParameterName = Value
                    Case DataProviderType.SQLite
                        SQLitePar.ParameterName = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' A data adapter reads SourceColumn and SourceVersion during Update. Before each row's
        ''' command runs, it copies the value from the named DataRow column, in the chosen row
        ''' version, into the parameter.
        ''' </summary>
        Public Property SourceColumn() As String Implements System.Data.IDbDataParameter.SourceColumn
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcPar.SourceColumn
                    Case DataProviderType.OleDb
                        Return OleDbPar.SourceColumn
                    Case DataProviderType.SQLClient
                        Return SqlPar.SourceColumn
                    Case DataProviderType.PostgreSQL
                        Return PostPar.SourceColumn
                    Case DataProviderType.SQLite
                        Return SQLitePar.SourceColumn
                End Select
            End Get
            Set(ByVal Value As String)
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcPar.SourceColumn = Value
                    Case DataProviderType.OleDb
                        OleDbPar.SourceColumn = Value
                    Case DataProviderType.SQLClient
                        SqlPar.SourceColumn = Value
                    Case DataProviderType.PostgreSQL
                        PostPar.SourceColumn = Value
                    Case DataProviderType.SQLite
                        SQLitePar.SourceColumn = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' For example, SourceVersion Original on a WHERE parameter lets an update match the row as
        ''' it was loaded, while Current on the SET parameters sends the edited values.
        ''' </summary>
        Public Property SourceVersion() As System.Data.DataRowVersion Implements System.Data.IDbDataParameter.SourceVersion
            Get
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcPar.SourceVersion
                    Case DataProviderType.OleDb
                        Return OleDbPar.SourceVersion
                    Case DataProviderType.SQLClient
                        Return SqlPar.SourceVersion
                    Case DataProviderType.PostgreSQL
                        Return PostPar.SourceVersion
                    Case DataProviderType.SQLite
                        Return SQLitePar.SourceVersion
                End Select
            End Get
            Set(ByVal Value As System.Data.DataRowVersion)
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcPar.SourceVersion = Value
                    Case DataProviderType.OleDb
                        OleDbPar.SourceVersion = Value
                    Case DataProviderType.SQLClient
                        SqlPar.SourceVersion = Value
                    Case DataProviderType.PostgreSQL
                        PostPar.SourceVersion = Value
                    Case DataProviderType.SQLite
                        SQLitePar.SourceVersion = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' The value is handed to the inner parameter unchanged. No conversion happens here.
        ''' </summary>
        Public Property Value() As Object Implements System.Data.IDbDataParameter.Value
            Get
                ' Nothing is not turned into DBNull.Value here. Whichever one the caller assigned
                ' is what the provider receives and interprets.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcPar.Value
                    Case DataProviderType.OleDb
                        Return OleDbPar.Value
                    Case DataProviderType.SQLClient
                        Return SqlPar.Value
                    Case DataProviderType.PostgreSQL
                        Return PostPar.Value
                    Case DataProviderType.SQLite
                        Return SQLitePar.Value
                End Select
            End Get
            Set(ByVal value As Object)
                ' For SqlClient, when DbType has not been set explicitly, the provider infers it
                ' from the value assigned here. An Integer value, for instance, leads to
                ' DbType.Int32.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcPar.Value = value
                    Case DataProviderType.OleDb
                        OleDbPar.Value = value
                    Case DataProviderType.SQLClient
                        SqlPar.Value = value
                    Case DataProviderType.PostgreSQL
                        PostPar.Value = value
                    Case DataProviderType.SQLite
                        SQLitePar.Value = value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' SQLite has no case here. For a SQLite wrapper, reads return 0 and writes are silently
        ''' dropped.
        ''' </summary>
        Public Property Precision() As Byte Implements System.Data.IDbDataParameter.Precision
            Get
                ' Precision counts all digits and Scale counts the digits after the decimal point.
                ' For a decimal such as 12345.67 that gives Precision 7 and Scale 2.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcPar.Precision
                    Case DataProviderType.OleDb
                        Return OleDbPar.Precision
                    Case DataProviderType.SQLClient
                        Return SqlPar.Precision
                    Case DataProviderType.PostgreSQL
                        Return PostPar.Precision
                End Select
            End Get
            Set(ByVal Value As Byte)
                ' The Byte is forwarded without any range check. Limits on precision are enforced
                ' by the provider library or the database, not by this wrapper.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcPar.Precision = Value
                    Case DataProviderType.OleDb
                        OleDbPar.Precision = Value
                    Case DataProviderType.SQLClient
                        SqlPar.Precision = Value
                    Case DataProviderType.PostgreSQL
                        PostPar.Precision = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' As with Precision, SQLite is not handled: reads return 0 and writes are dropped.
        ''' </summary>
        Public Property Scale() As Byte Implements System.Data.IDbDataParameter.Scale
            Get
                ' Scale is forwarded on its own, so a Precision set earlier is kept. Neither
                ' property here checks that Scale does not exceed Precision.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcPar.Scale
                    Case DataProviderType.OleDb
                        Return OleDbPar.Scale
                    Case DataProviderType.SQLClient
                        Return SqlPar.Scale
                    Case DataProviderType.PostgreSQL
                        Return PostPar.Scale
                End Select
            End Get
            Set(ByVal Value As Byte)
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcPar.Scale = Value
                    Case DataProviderType.OleDb
                        OleDbPar.Scale = Value
                    Case DataProviderType.SQLClient
                        SqlPar.Scale = Value
                    Case DataProviderType.PostgreSQL
                        PostPar.Scale = Value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Unlike Precision and Scale, Size is forwarded for SQLite as well.
        ''' </summary>
        Public Property Size() As Integer Implements System.Data.IDbDataParameter.Size
            Get
                ' For string and binary values, Size is the maximum length: characters for
                ' strings, bytes for binary data. For example, Size 50 with a 60-character input
                ' string lets SqlClient send only the first 50 characters.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcPar.Size
                    Case DataProviderType.OleDb
                        Return OleDbPar.Size
                    Case DataProviderType.SQLClient
                        Return SqlPar.Size
                    Case DataProviderType.PostgreSQL
                        Return PostPar.Size
                    Case DataProviderType.SQLite
                        Return SQLitePar.Size
                End Select
            End Get
            Set(ByVal Value As Integer)
                ' No range check is done here. A negative or otherwise invalid size is passed to
                ' the provider, which decides how to treat it.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        OdbcPar.Size = Value
                    Case DataProviderType.OleDb
                        OleDbPar.Size = Value
                    Case DataProviderType.SQLClient
                        SqlPar.Size = Value
                    Case DataProviderType.PostgreSQL
                        PostPar.Size = Value
                    Case DataProviderType.SQLite
                        SQLitePar.Size = Value
                End Select
            End Set
        End Property


        ''' <summary>
        ''' A provider command accepts only its own parameter class. So this inner object, not the
        ''' wrapper, is what must be added to a command's Parameters collection. It returns Nothing
        ''' when the constructor created no inner parameter.
        ''' </summary>
        Public ReadOnly Property GetParameter() As IDbDataParameter
            Get
                ' The returned reference is the same object that this wrapper reads and writes.
                ' Properties set through the wrapper after the inner parameter is added to a
                ' command still take effect, and output values can be read back through the
                ' wrapper.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        Return OdbcPar
                    Case DataProviderType.OleDb
                        Return OleDbPar
                    Case DataProviderType.SQLClient
                        Return SqlPar
                    Case DataProviderType.PostgreSQL
                        Return PostPar
                    Case DataProviderType.SQLite
                        Return SQLitePar
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Only ODBC, OLE DB and SQL Server are covered. For PostgreSQL and SQLite this reads
        ''' False, and setting it has no effect.
        ''' </summary>
        Public Property Unicode() As Boolean
            Get
                ' Or evaluates both comparisons on the same property and is True when either one
                ' matches. For a parameter typed VarChar, both are False, so the getter reads
                ' False.
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        ' Both the variable-length and the fixed-length Unicode types count as
                        ' Unicode. So a parameter typed NChar reads True, even though the setter
                        ' never produces NChar.
                        Return OdbcPar.OdbcType = OdbcType.NVarChar Or OdbcPar.OdbcType = OdbcType.NChar
                    ' VarWChar and WChar are the OLE DB variable-length and fixed-length Unicode
                    ' string types. They stand in for the NVarChar and NChar checks used by the
                    ' other two branches.
                    Case DataProviderType.OleDb
                        Return OleDbPar.OleDbType = OleDbType.VarWChar Or OleDbPar.OleDbType = OleDbType.WChar
                    Case DataProviderType.SQLClient
                        ' In SqlClient, setting DbType to StringFixedLength maps to NChar, so such
                        ' a parameter also reads True here.
                        Return SqlPar.SqlDbType = SqlDbType.NVarChar Or SqlPar.SqlDbType = SqlDbType.NChar
                End Select
            End Get
            Set(ByVal Value As Boolean)
                ' Setting False changes nothing and does not turn an already Unicode parameter
                ' back into another type. True always chooses the variable-length Unicode type.
                If Value Then
                    ' Assigning the provider-specific type also updates DbType on the inner
                    ' parameter, to DbType.String for these Unicode types. Any different DbType
                    ' set earlier through this wrapper is replaced.
                    Select Case DataProvider
                        Case DataProviderType.OdbcType
                            OdbcPar.OdbcType = OdbcType.NVarChar
                        Case DataProviderType.OleDb
                            OleDbPar.OleDbType = OleDbType.VarWChar
                        Case DataProviderType.SQLClient
                            SqlPar.SqlDbType = SqlDbType.NVarChar
                    End Select
                End If
            End Set
        End Property

    End Class

End Namespace
