' Wraps a provider-specific exception so callers can read its errors as one uniform list. The
' constructor stores the exception in the field matching the given provider. Errors reads only
' that field and copies message, native code, source and SQL state into DbError values. The
' provider passed must match the exception's actual type, because storing it converts the
' exception to that provider's class.
Imports Npgsql
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Data.SQLite

Namespace Database
Public Class DbExceptionEx
    Inherits DbException

    Dim DataProvider As DataProviderType
    Dim OdbcEx As System.Data.Odbc.OdbcException
    Dim OleDbEx As System.Data.OleDb.OleDbException
    Dim SqlEx As SqlException
    Dim PostEx As NpgsqlException
    Dim SQLiteEx As SQLiteException

    Sub New(ByVal o As DataProviderType, ByVal e As Exception)
        DataProvider = o
        ' A provider outside the five cases stores nothing, and Errors then returns an empty list.
        Select Case DataProvider
            Case DataProviderType.OdbcType
                OdbcEx = e
            Case DataProviderType.OleDb
                OleDbEx = e
            Case DataProviderType.SQLClient
                SqlEx = e
            Case DataProviderType.PostgreSQL
                PostEx = e
            Case DataProviderType.SQLite
                SQLiteEx = e
        End Select
    End Sub

    ReadOnly Property Errors As System.Collections.Generic.List(Of DbError)
        Get
            Dim ret As New System.Collections.Generic.List(Of DbError)
            Dim err As DbError
            Dim c As Integer
            Select Case DataProvider
                ' ODBC and OLE DB expose a native code and SQL state for each entry, so each error
                ' is copied field for field.
                Case DataProviderType.OdbcType
                    For c = 0 To OdbcEx.Errors.Count - 1
                        err = New DbError
                        err.Message = OdbcEx.Errors(c).Message
                        err.NativeError = OdbcEx.Errors(c).NativeError
                        err.Source = OdbcEx.Errors(c).Source
                        err.SQLState = OdbcEx.Errors(c).SQLState
                        ret.Add(err)
                    Next
                Case DataProviderType.OleDb
                    For c = 0 To OleDbEx.Errors.Count - 1
                        err = New DbError
                        err.Message = OleDbEx.Errors(c).Message
                        err.NativeError = OleDbEx.Errors(c).NativeError
                        err.Source = OleDbEx.Errors(c).Source
                        err.SQLState = OleDbEx.Errors(c).SQLState
                        ret.Add(err)
                    Next
                Case DataProviderType.SQLClient
                    ' Each SqlError's Number becomes the native code, converted to text for the
                    ' String field.
                    For c = 0 To SqlEx.Errors.Count - 1
                        err = New DbError
                        err.Message = SqlEx.Errors(c).Message
                        ' For SQL Server, SQLState comes from the exception as a
                        ' whole, so every entry repeats the same state.
                        err.NativeError = SqlEx.Errors(c).Number
                        err.Source = SqlEx.Errors(c).Source
                        err.SQLState = SqlEx.State.ToString
                        ret.Add(err)
                    Next
                Case DataProviderType.PostgreSQL
                    ' The loop runs exactly once, giving a single entry. The native code is the
                    ' SqlState only when the exception is a PostgresException, otherwise empty,
                    ' and the message also fills SQLState.
                    For c = 0 To 0
                        err = New DbError
                        err.Message = PostEx.Message
                        ' For PostgreSQL the code is shared by all entries; SQLState
                        ' holds each error's own text.
                        err.NativeError = If(TryCast(PostEx, PostgresException)?.SqlState, String.Empty)
                        err.Source = String.Empty
                        err.SQLState = PostEx.Message
                        ret.Add(err)
                    Next
                Case DataProviderType.SQLite
                    ' SQLite yields a single entry with its error code as text and an empty SQL
                    ' state.
                    err = New DbError
                    err.Message = SQLiteEx.Message
                    err.NativeError = SQLiteEx.ErrorCode
                    err.Source = SQLiteEx.Source
                    err.SQLState = String.Empty
                    ret.Add(err)
            End Select
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' All four fields are strings, so numeric codes from any provider are stored as text.
    ''' </summary>
    Structure DbError
        Dim Message As String
        Dim NativeError As String
        Dim Source As String
        Dim SQLState As String
    End Structure
End Class
End Namespace
