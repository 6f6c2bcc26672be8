' Wraps one ADO.NET result set behind a record pointer. SQL fills a DataSet using the connection
' and text replacer that Start takes from a DBaseEnv, and the Move methods, bookmarks and getters
' read the row at that pointer. Writes go through a staged list of name/value pairs. NewRecord or
' ModifyRecord picks insert or update mode, SetValue and Unicode fill the list and its flags, and
' UpdateRecord or DeleteRecord builds parameterised commands from it and pushes the change through
' the adapter. When the environment reports a web connection, the same calls send queries or
' DataSet change sets through DBaseZip instead. Caught failures go to ShowError, which sets
' IsError and LastErrorMsg and shows a message box only when ShowErrorMsg is on.
Imports System.Text.RegularExpressions
Imports System.Data.Common
Imports Digital.Utils

Namespace Database

''' <summary>
''' One instance holds one result set at a time; each SQL call, or ExecuteProc with ReturnValue,
''' replaces ds, dt and da and resets the pointer.
''' </summary>
Public Class DBase

#Region "Private Segment"
    ''' <summary>
    ''' Starts as Debugger.IsAttached; Start can only switch it on from the environment, while the
    ''' ShowErrorMsg property can set it either way.
    ''' </summary>
    Private ShowErrMsg As Boolean
    ''' <summary>
    ''' -1 means the command keeps its default timeout; any other value is applied in SQL only, not
    ''' in Execute or ExecuteProc.
    ''' </summary>
    Private TimeOutValue As Integer
    ''' <summary>
    ''' When True, local SQL also loads key schema so dt.PrimaryKey is filled; on the web path False
    ''' instead prepends a looked-up prefix to the query.
    ''' </summary>
    Private FillSchemaValue As Boolean
    Private ColCount As Integer
    Private RowCount As Integer
    ''' <summary>
    ''' Connection taken in Start; CloseDb does not touch it.
    ''' </summary>
    Private cn As ConnectionEx
    ''' <summary>
    ''' Adapter of the last SQL or ExecuteProc; UpdateRecord and DeleteRecord attach their commands
    ''' to it, so one of those must have run first.
    ''' </summary>
    Private da As DataAdapterEx
    Private ds As DataSet
    Private dt As DataTable
    Private dr As DataRow
    Private dc As DataColumn
    ''' <summary>
    ''' True after NewRecord (UpdateRecord inserts), False after ModifyRecord (UpdateRecord updates
    ''' the row at current); starts False.
    ''' </summary>
    Private op As Boolean
    ''' <summary>
    ''' Zero-based record pointer into dt.Rows; each fill resets it to 0, and SetBookmark sets it
    ''' without a range check.
    ''' </summary>
    Private current As Integer
    ''' <summary>
    ''' Ordered FieldValue list; its order fixes the order of columns, placeholders and parameters
    ''' in UpdateRecord and of parameters in ExecuteProc.
    ''' </summary>
    Private Values As ArrayList
    ''' <summary>
    ''' Holds the last SQL text after replacement and is what Refresh reruns; LastCmd is also set by
    ''' Execute and ExecuteProc.
    ''' </summary>
    Private Cmd As String
    Private LastCmd As String
    Private IsErr As Boolean
    Private LastErr As String
    Private RowsEffectedValue As Integer
    Private WebCon As Boolean
    ''' <summary>
    ''' Field names marked by Unicode, whose parameters get Unicode set; SQL and NewRecord clear it,
    ''' so marks must be made after those calls.
    ''' </summary>
    Private un As New Hashtable
    ''' <summary>
    ''' Replacement table from the environment, applied by GetReplacer to local SQL and Execute text
    ''' before it runs.
    ''' </summary>
    Private rp As Hashtable
    Private IsEndOfFile As Boolean

    ''' <summary>
    ''' One staged name/value pair; values stay strings until a parameter or DataRow column converts
    ''' them on write.
    ''' </summary>
    Private Structure FieldValue
        Dim Name As String
        Dim Value As String
    End Structure

#End Region

#Region "Public Segment"
    ''' <summary>
    ''' Start must still be called before any query, since cn, rp and WebCon are only set there.
    ''' </summary>
    Public Sub New()
        Values = New ArrayList
        FillSchemaValue = True
        TimeOutValue = -1
        IsErr = False
        LastErr = String.Empty
        ShowErrMsg = Debugger.IsAttached
    End Sub

    ''' <summary>
    ''' Empties the staged values and the rows of dt, keeping its columns; RowCount and current keep
    ''' their old values.
    ''' </summary>
    Public Sub Clear()
        Values.Clear()
        dt.Clear()
    End Sub

    ''' <summary>
    ''' On Error Resume Next makes each Dispose failure get skipped so the remaining objects are
    ''' still disposed.
    ''' </summary>
    Public Sub CloseDb()
        ''' <summary>
        ''' Tutup semua koneksi objek database
        ''' </summary>
        On Error Resume Next

        If (da IsNot Nothing) Then da.Dispose()
        If (dt IsNot Nothing) Then dt.Dispose()
        If (dc IsNot Nothing) Then dc.Dispose()
    End Sub

    Public Sub DeleteRecord(ByVal TableName As String)
        Dim param As ParameterEx
        Dim result As Integer
        Dim cmdt As CommandEx
        Dim i As Integer
        Dim Cmd As String
        Dim ex As DbException
        Dim msg As String = String.Empty

        IsErr = False
        LastErr = String.Empty

        ' Local path: builds a delete command keyed on the primary key of the current row and lets
        ' the adapter apply it.
        If WebCon = False Then
            Try
                ' Command text is assembled from looked-up fragments: the table name, then for
                ' each key column its name and ParameterType placeholder, joined by a separator.
                ' UpdateRecord builds its key condition the same way.
                Cmd = StringLookup.cw(-1593434178) & TableName & StringLookup.cw(-1593434195)
                ' With no key columns GetUpperBound(0) is -1, so this loop and the parameter loop
                ' below run zero times.
                For i = 0 To dt.PrimaryKey.GetUpperBound(0)
                    dc = dt.PrimaryKey(i)
                    Cmd = Cmd & dc.ColumnName & StringLookup.cw(-1593434209) & Me.ParameterType(dc.ColumnName)
                    If i <> dt.PrimaryKey.GetUpperBound(0) Then Cmd = Cmd & StringLookup.cw(-1593434217)
                Next

                dr = dt.Rows(Me.current)
                cmdt = New CommandEx(Cmd, cn)
                da.DeleteCommand = cmdt.GetCommand

                ' Parameter values are read before the row is marked deleted, because the Current
                ' version of a deleted DataRow can no longer be read; names use the same prefix as
                ' the placeholders.
                For i = 0 To dt.PrimaryKey.GetUpperBound(0)
                    dc = dt.PrimaryKey(i)
                    param = New ParameterEx(Me.da.DataProviderType)
                    param.ParameterName = StringLookup.cw(-1593434237) & dc.ColumnName
                    param.SourceColumn = dc.ColumnName
                    param.SourceVersion = DataRowVersion.Current
                    param.Value = dr(dc)
                    da.DeleteCommand.Parameters.Add(param.GetParameter)
                Next

                ' Delete only marks the row; da.Update then sends it through DeleteCommand.
                dt.Rows(Me.current).Delete()
                result = da.Update(ds)

                ' -1 is the adapter's failure signal, with da.LastException holding the cause. On
                ' success the pointer steps back one row: with 5 rows and current 4, deleting
                ' gives current 3; at current 0 it stays 0.
                If result <> -1 Then
                    If Me.current > 0 Then
                        current = Me.current - 1
                    End If
                    Me.RowCount = dt.Rows.Count
                Else
                    Me.ShowError(da.LastException)
                End If

            Catch ex
                ShowError(ex)
            End Try

        Else
            ' Web path: the row is only marked deleted here, and dt.TableName is set so the change
            ' set from GetChanges carries the target table name.
            Dim web As DBaseZip = New DBaseZip()

            dt.TableName = TableName
            dt.Rows(Me.current).Delete()

            ' On failure the row stays marked deleted in ds; on success AcceptChanges removes it,
            ' so Rows.Count drops by one and the pointer steps back as in the local path.
            If Not web.DeleteData(ds.GetChanges, msg) Then
                ShowError(StringLookup.cw(-1593434245) & msg)

            Else
                ' commit perubahan
                ds.AcceptChanges()

                ' set record pointer dan hitung jumlah record
                If Me.current > 0 Then
                    current = Me.current - 1
                End If
                Me.RowCount = dt.Rows.Count
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs non-query text. Locally the text first passes through GetReplacer and the affected
    ''' count goes to RowsEffected; on the web path the text is sent unchanged and RowsEffected is
    ''' not updated.
    ''' </summary>
    Public Sub Execute(ByVal Value As String)
        Dim command As CommandEx
        Dim ex As DbException

        IsErr = False
        LastErr = String.Empty

        If WebCon = False Then
            Try
                GetReplacer(Value)
                command = New CommandEx(Value, cn)
                RowsEffectedValue = command.ExecuteNonQuery()

                ' -1 alone is not treated as failure; an error is reported only when CommandEx
                ' also holds a LastException.
                If RowsEffectedValue = -1 Then
                    If command.LastException IsNot Nothing Then
                        ShowError(command.LastException)
                    End If
                End If

                ' Set even after an error was reported, since ShowError does not throw.
                LastCmd = Value

            Catch ex
                ShowError(ex)
            End Try

        Else
            Dim ZipDb As DBaseZip = New DBaseZip
            Dim Msg As String = String.Empty

            If Not ZipDb.ExecuteQuery(Value, Msg) Then
                ShowError(StringLookup.cw(-1593434302) & Msg)
            End If

            ZipDb = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs a stored procedure with one parameter per staged Values entry, named exactly as given
    ''' to SetValue. Values is not cleared afterwards, so entries carry over unless NewRecord,
    ''' ModifyRecord or Clear runs first.
    ''' </summary>
    Public Sub ExecuteProc(ByVal Value As String, Optional ByVal ReturnValue As Boolean = False)
        ' eksekusi stored procedure yang tidak mempunyai data kembali
        ' seperti insert, update dan hapus

        Dim RowsEffected As Integer
        Dim command As CommandEx
        Dim param As ParameterEx

        Dim field As FieldValue
        Dim ex As DbException
        Dim Msg As String
        Dim ZipDb As DBaseZip
        Dim i As Integer

        IsErr = False
        LastErr = String.Empty

        If WebCon = False Then
            Try
                command = New CommandEx(Value, cn)
                command.CommandType = CommandType.StoredProcedure

                ' Replaces da and ds, so a later UpdateRecord or DeleteRecord works against this
                ' adapter and data set.
                da = New DataAdapterEx(command)
                ds = New DataSet

                If Values.Count > 0 Then
                    For i = 0 To Values.Count - 1
                        field = CType(Values(i), FieldValue)

                        param = New ParameterEx(da.DataProviderType)
                        param.SourceColumn = field.Name
                        param.ParameterName = field.Name

                        param.Value = field.Value
                        param.SourceVersion = DataRowVersion.Current

                        If (Me.un.Item(field.Name) IsNot Nothing) Then
                            param.Unicode = True
                        End If

                        command.Parameters.Add(param.GetParameter)
                    Next
                End If

                LastCmd = Value
                Me.IsEndOfFile = False

                ' With ReturnValue True the result is filled as in SQL and the pointer reset.
                ' RowsEffected then stays 0, so the LastException check below only fires in the
                ' non-query case.
                If ReturnValue = False Then
                    RowsEffected = command.ExecuteNonQuery()

                Else
                    da.Fill(ds)
                    dt = ds.Tables(0)

                    ' set record pointer dan hitung jumlah record
                    current = 0
                    ColCount = dt.Columns.Count
                    RowCount = dt.Rows.Count
                End If

                If RowsEffected = -1 AndAlso command.LastException IsNot Nothing Then
                    ShowError(command.LastException)
                End If

            Catch ex
                ShowError(ex)
            End Try

        Else
            ' Web path sends the procedure name as a plain query; Values and ReturnValue are not
            ' used.
            ZipDb = New DBaseZip
            Msg = String.Empty

            If Not ZipDb.ExecuteQuery(Value, Msg) Then
                ShowError(StringLookup.cw(-1593434302) & Msg)
            End If

            ZipDb = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Pair with SetBookmark to return to a row after moving; SetBookmark accepts any integer, and
    ''' an out-of-range value makes the row getters fail on dt.Rows(current).
    ''' </summary>
    Public Function GetBookmark() As Integer
        Return Me.current
    End Function

    Public Function GetDataRow() As DataRow
        Return dt.Rows(Me.current)
    End Function

    ''' <summary>
    ''' Returns the live DataSet, so changes made by the caller affect this object's data and the
    ''' next UpdateRecord.
    ''' </summary>
    Public Function GetDataSet() As DataSet
        Return Me.ds
    End Function

    Public Function GetDataAdapter() As DataAdapterEx
        Return Me.da
    End Function

    ''' <summary>
    ''' Returns a copy, so edits to it never reach dt or a later UpdateRecord.
    ''' </summary>
    Public Function GetDataTable() As DataTable
        If dt IsNot Nothing Then
            Return dt.Copy()
        Else
            Return Nothing
        End If
    End Function

    Public Function GetDataType(ByVal FieldName As String) As String
        Return dt.Columns(FieldName).DataType.ToString
    End Function

    ''' <summary>
    ''' An out-of-range index returns an empty string without setting IsError.
    ''' </summary>
    Public Function GetField(ByVal FieldIndex As Integer) As String
        ''' <summary>
        ''' Mendapatkan Nama field berdasarkan indexnya
        ''' </summary>
        Try
            Return dt.Columns(FieldIndex).ColumnName
        Catch err As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Rewrites Value in place (ByRef) with each entry of rp. Hashtable enumeration order is not
    ''' fixed, so entries whose texts overlap may apply in any order.
    ''' </summary>
    Private Sub GetReplacer(ByRef Value As String)
        Dim tmp(1) As String
        Dim item As DictionaryEntry
        Dim mc As MatchCollection
        Dim rgx As Regex
        Dim m As Match
        Dim en As IDictionaryEnumerator = rp.GetEnumerator()

        While en.MoveNext()
            item = CType(en.Current, DictionaryEntry)
            ' One key/value pair, matched against looked-up strings, triggers a regex rewrite;
            ' every other entry is a plain replacement of key text by value text.
            If item.Key.ToString = StringLookup.cw(-1593434351) And item.Value.ToString = StringLookup.cw(-1593434362) Then
                rgx = New Regex(StringLookup.cw(-1593434900))
                mc = rgx.Matches(Value)
                For Each m In mc
                    tmp(0) = m.Value
                    ' The outer Replace swaps the match for its rewritten form, so tmp(1) is the
                    ' match minus its last character plus a looked-up ending, with one looked-up
                    ' fragment then swapped for another.
                    tmp(1) = tmp(0).Replace(tmp(0), tmp(0).Substring(0, tmp(0).Length - 1) & StringLookup.cw(-1593434965)).Replace(StringLookup.cw(-1593434984), StringLookup.cw(-1593434992))
                    ' Replaces every occurrence of the match text in Value, not only the matched
                    ' position.
                    Value = Value.Replace(tmp(0), tmp(1))
                Next
            Else
                Value = Value.Replace(item.Key, item.Value)
            End If
        End While
    End Sub

    ''' <summary>
    ''' Returns key column names in dt.PrimaryKey order; a table without a key gives an empty array.
    ''' </summary>
    Public Function GetPrimaryKey() As String()
        Dim dc As DataColumn
        Dim i As Integer
        Dim tmp(dt.PrimaryKey.Length - 1) As String

        For i = 0 To dt.PrimaryKey.Length - 1
            dc = dt.PrimaryKey(i)
            tmp(i) = dc.ColumnName
        Next

        Return tmp
    End Function

    ''' <summary>
    ''' Returns an empty string when there are no rows, when the field is DBNull, or when the lookup
    ''' or conversion fails; only a failure calls ShowError. CType turns non-string columns into
    ''' text, e.g. an integer 42 becomes "42".
    ''' </summary>
    Public Function GetValue(ByVal FieldName As String) As String
        ''' <summary>
        ''' Mendapatkan nilai string dari field
        ''' </summary>
        Dim tmp As String = String.Empty

        Try
            If RowCount > 0 Then
                dr = dt.Rows(Me.current)
                If Not IsDBNull(dr(FieldName)) Then tmp = CType(dr(FieldName), String)
            End If

        Catch ex As Exception
            ShowError(StringLookup.cw(-1593435014) & FieldName & StringLookup.cw(-1593435017))
        End Try

        Return tmp
    End Function

    ''' <summary>
    ''' Same rules as the name overload, addressing the column by zero-based index.
    ''' </summary>
    Public Function GetValue(ByVal FieldIndex As Integer) As String
        ''' <summary>
        ''' Mendapatkan nilai string dari field
        ''' </summary>
        Dim tmp As String = String.Empty

        Try
            If RowCount > 0 Then
                dr = dt.Rows(Me.current)
                If Not IsDBNull(dr(FieldIndex)) Then tmp = CType(dr(FieldIndex), String)
            End If
        Catch ex As Exception
            ShowError(StringLookup.cw(-1593435046) & CType(FieldIndex, String) & StringLookup.cw(-1593435017))
        End Try

        Return tmp
    End Function

    ''' <summary>
    ''' Returns Nothing when there are no rows, when the field is DBNull, or when the cast to a byte
    ''' array fails.
    ''' </summary>
    Public Function GetBinayValue(ByVal FieldIndex As Integer) As Byte()
        ''' <summary>
        ''' Mendapatkan data blob berdasarkan indexnya
        ''' </summary>
        Dim tmp() As Byte = Nothing

        Try
            If RowCount > 0 Then
                dr = dt.Rows(Me.current)
                If Not IsDBNull(dr(FieldIndex)) Then
                    tmp = CType(dr(FieldIndex), Byte())
                End If
            End If
        Catch ex As Exception
            ShowError(StringLookup.cw(-1593435046) & CType(FieldIndex, String) & StringLookup.cw(-1593435017))
        End Try

        Return tmp
    End Function

    ''' <summary>
    ''' Falls through to the Function's default of False when no column name matches.
    ''' </summary>
    Public Function IsField(ByVal FieldName As String) As Boolean
        ''' <summary>
        ''' Mengecek apakah nama field ada pada tabel
        ''' </summary>
        For i As Integer = 0 To dt.Columns.Count - 1
            If dt.Columns(i).ColumnName = FieldName Then
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' Switches to update mode and seeds Values with the key columns of the current row, so keys
    ''' also appear in UpdateRecord's SET list. A later SetValue on a key column replaces the seeded
    ''' entry in place. un is not cleared here.
    ''' </summary>
    Public Sub ModifyRecord()
        Dim i As Integer
        Dim field As FieldValue

        If Me.RowCount > 0 Then
            Me.Values.Clear()
            Me.op = False

            For i = 0 To dt.PrimaryKey.GetUpperBound(0)
                dc = dt.PrimaryKey(i)
                field.Name = dc.ColumnName

                ' The key values come from the row at the record pointer.
                field.Value = CType(dt.Rows(Me.current)(field.Name), String)
                Me.Values.Add(field)
            Next

        Else
            Me.ShowError(StringLookup.cw(-1593435062))
        End If

        ' IsError ends True when there are no rows, matching the ShowError above; otherwise it is
        ' False.
        IsErr = (Me.RowCount = 0)
    End Sub

    Public Sub MoveFirst()
        current = 0
        IsEndOfFile = False
    End Sub

    ''' <summary>
    ''' Leaves EndOfFile unchanged and does nothing on an empty result.
    ''' </summary>
    Public Sub MoveLast()
        If RowCount > 0 Then
            current = RowCount - 1
        End If
    End Sub

    ''' <summary>
    ''' EndOfFile becomes True only when a move past the last row is tried. So a read-then-move loop
    ''' handles every row: with 3 rows it reads at 0, 1 and 2, and the third MoveNext sets EndOfFile
    ''' while current stays 2. With no rows EndOfFile stays False.
    ''' </summary>
    Public Sub MoveNext()
        IsEndOfFile = False
        If RowCount > 0 Then
            If current < RowCount - 1 Then
                current += 1
            Else
                IsEndOfFile = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' At row 0 the pointer stays put; EndOfFile is cleared either way.
    ''' </summary>
    Public Sub MovePrevious()
        IsEndOfFile = False
        If RowCount > 0 AndAlso current > 0 Then
            current -= 1
        End If
    End Sub

    ''' <summary>
    ''' Insert mode; it also clears un, so Unicode marks for the new row must be set after this
    ''' call.
    ''' </summary>
    Public Sub NewRecord()
        Values.Clear()
        un.Clear()
        op = True
    End Sub

    ''' <summary>
    ''' Gives the placeholder for a column in command text. For non-ODBC providers it is a looked-up
    ''' prefix plus the column name, the same prefix DeleteRecord uses for parameter names. For ODBC
    ''' every column gets the same fixed placeholder, so parameters bind by the order they are
    ''' added.
    ''' </summary>
    Private Function ParameterType(ByVal Value As String) As String
        If (cn.DataProviderType <> DataProviderType.OdbcType) Then
            Return StringLookup.cw(-1593434237) & Value
        End If
        Return StringLookup.cw(-1593435091)
    End Function

    ''' <summary>
    ''' Reruns Cmd, which already holds the replaced text, so GetReplacer runs over it again; the
    ''' pointer goes back to 0.
    ''' </summary>
    Public Sub Refresh()
        ''' <summary>
        ''' Menjalankan sql terakhir
        ''' </summary>
        Me.SQL(Me.Cmd)
    End Sub

    ''' <summary>
    ''' Nothing is stored as an empty string, which UpdateRecord writes as DBNull. A name already
    ''' staged is replaced in its old position: staging A, B, then A again keeps the order A, B with
    ''' A's new value.
    ''' </summary>
    Public Sub SetValue(ByVal FieldName As String, ByVal Value As String)
        Dim i As Integer
        Dim field As FieldValue

        field.Name = FieldName
        If Not Value Is Nothing Then
            field.Value = Value
        Else
            field.Value = String.Empty
        End If

        For i = 0 To Me.Values.Count - 1
            If DirectCast(Values.Item(i), FieldValue).Name = FieldName Then
                Me.Values.Item(i) = field
                Exit Sub
            End If
        Next

        Me.Values.Add(field)
    End Sub

    ''' <summary>
    ''' Returns the column's MaxLength, which DataColumn reports as -1 when no limit is known; for
    ''' an unknown field it reports the error and returns the Function default 0.
    ''' </summary>
    Public Function Size(ByVal FieldName As String) As Integer
        IsErr = False
        LastErr = String.Empty

        Try
            dc = dt.Columns(FieldName)
            Return dc.MaxLength
        Catch ex As Exception
            ShowError(StringLookup.cw(-1593435014) & FieldName & StringLookup.cw(-1593435017))
        End Try
    End Function

    ''' <summary>
    ''' DbExceptionEx exposes the provider's error list using cn's provider type; an entry's index,
    ''' message, native code, source and SQL state are joined with looked-up separators. With no
    ''' entries the message stays empty, but IsError is still set.
    ''' </summary>
    Public Sub ShowError(ByVal ex As DbException)
        Dim DBex As New DbExceptionEx(Me.cn.DataProviderType, ex)
        Dim i As Integer
        Dim nMsg As String = String.Empty

        IsErr = True
        For i = 0 To DBex.Errors.Count - 1
            nMsg = StringLookup.cw(-1593435792) & i.ToString & StringLookup.cw(-1593435099) & _
                   DBex.Errors(i).Message & StringLookup.cw(-1593435126) & _
                   DBex.Errors(i).NativeError & StringLookup.cw(-1593434625) & _
                   DBex.Errors(i).Source & StringLookup.cw(-1593434641) & _
                   DBex.Errors(i).SQLState & StringLookup.cw(-1593434659)
        Next

        If Me.ShowErrMsg Then
            MsgBox(nMsg, MsgBoxStyle.Exclamation, StringLookup.cw(-1593434667))
        End If
        Me.LastErr = nMsg
    End Sub

    ''' <summary>
    ''' Builds the message from e.Message and e.Source; the box title depends on Utils.Is64bit.
    ''' </summary>
    Public Sub ShowError(ByVal e As Exception)
        ''' <summary>
        ''' Menampilkan error non dbase
        ''' </summary>
        Dim nMsg As String
        IsErr = True

        nMsg = StringLookup.cw(-1593435813) & e.Message & StringLookup.cw(-1593435843) & e.Source
        If Me.ShowErrMsg Then
            MsgBox(nMsg, MsgBoxStyle.Exclamation, StringLookup.cw(-1593434682) & IIf(Utils.Utils.Is64bit(), StringLookup.cw(-1593435898), StringLookup.cw(-1593434369)) & StringLookup.cw(-1593434380))
        End If
        Me.LastErr = nMsg
    End Sub

    ''' <summary>
    ''' Stores the caller's text unchanged as LastErrorMsg.
    ''' </summary>
    Public Sub ShowError(ByVal msg As String)
        ''' <summary>
        ''' Menampilkan pesan error buatan
        ''' </summary>
        Me.IsErr = True
        If (Me.ShowErrMsg) Then
            MsgBox(msg, MsgBoxStyle.Exclamation, StringLookup.cw(-1593434682) & IIf(Utils.Utils.Is64bit(), StringLookup.cw(-1593435898), StringLookup.cw(-1593434369)) & StringLookup.cw(-1593434380))
        End If
        Me.LastErr = msg
    End Sub

    ''' <summary>
    ''' Loads a select result. It clears Unicode marks, applies replacements, fills ds and
    ''' optionally adds key schema, then resets the pointer to row 0 and keeps the text for Refresh.
    ''' </summary>
    Public Sub SQL(ByVal Value As String)
        ''' <summary>
        ''' Memproses query select
        ''' </summary>
        Dim command As CommandEx
        Dim col As DataColumn
        Dim web As DBaseZip

        IsErr = False
        LastErr = String.Empty
        un.Clear()

        If WebCon = False Then
            Try
                GetReplacer(Value)
                command = New CommandEx(Value, cn)
                If Me.TimeOutValue <> -1 Then command.CommandTimeout = Me.TimeOutValue
                da = New DataAdapterEx(command)

                ds = New DataSet
                ' Makes string comparisons inside the DataSet, such as Select and key lookups,
                ' distinguish case.
                ds.CaseSensitive = True
                da.Fill(ds)

                ' FillSchema with SchemaType.Source is what fills dt.PrimaryKey, which
                ' ModifyRecord, UpdateRecord, DeleteRecord and GetPrimaryKey rely on.
                If Me.FillSchemaValue Then da.FillSchema(ds, SchemaType.Source)
                dt = ds.Tables(0)

                ' set record pointer dan hitung jumlah record
                current = 0
                ColCount = dt.Columns.Count
                RowCount = dt.Rows.Count
                If RowCount > 0 Then
                    dr = dt.Rows(Me.current)
                End If
                Cmd = Value
                LastCmd = Value

                ' For SQLite, column names passing the looked-up check are split on '.' and the
                ' second part kept; if such a name is "orders.id" it becomes "id". AcceptChanges
                ' follows so the table keeps no pending changes.
                If Me.cn.DataProviderType = DataProviderType.SQLite Then
                    For Each col In dt.Columns
                        If col.ColumnName.Contains(StringLookup.cw(-1593434704)) Then
                            col.ColumnName = col.ColumnName.Split("."c)(1)
                        End If
                    Next
                    dt.AcceptChanges()
                End If

            Catch db_ex As DbException
                ShowError(db_ex)
            Catch ex As Exception
                ShowError(ex)
            End Try

        Else
            web = New DBaseZip
            If Not Me.FillSchemaValue Then Value = StringLookup.cw(-1593434712) & Value
            ds = web.SQL(Value)

            ' A Nothing result reports an error and leaves the pointer, counts and Cmd from the
            ' previous query.
            If ds Is Nothing Then
                Me.ShowError(StringLookup.cw(-1593434727))
                Exit Sub
            End If

            dt = ds.Tables(0)
            ' A one-row result with a specific looked-up column is treated as a returned value: it
            ' is staged through SetValue under another looked-up name, and the pointer, counts,
            ' Cmd and LastCmd stay as they were.
            If dt.Columns.Contains(StringLookup.cw(-1593434751)) AndAlso dt.Rows.Count = 1 Then
                Me.SetValue(StringLookup.cw(-1593434753), dt.Rows(0)(StringLookup.cw(-1593434751)))

            Else
                ' set record pointer dan hitung jumlah record
                current = 0
                ColCount = dt.Columns.Count
                RowCount = dt.Rows.Count
                If RowCount > 0 Then
                    dr = dt.Rows(Me.current)
                End If
                Cmd = Value
                LastCmd = Value

                web = Nothing
            End If
        End If
    End Sub

    Public Sub SetBookmark(ByVal Value As Integer)
        current = Value
    End Sub

    ''' <summary>
    ''' Must run before any query. It takes the connection and replacement table from the
    ''' environment and fixes local or web mode for all later calls.
    ''' </summary>
    Public Sub Start(ByVal DbEnv As DBaseEnv)
        DbEnv.GetConnection(cn)
        DbEnv.GetReplacer(rp)
        WebCon = DbEnv.WebConnection

        If Not ShowErrMsg Then ShowErrMsg = DbEnv.ShowErrorMsg
    End Sub

    ''' <summary>
    ''' Writes the staged Values to TableName: an insert when op is True (after NewRecord),
    ''' otherwise an update of the row at current (after ModifyRecord). Locally, blank or
    ''' whitespace-only values become DBNull; on the web path only exactly empty values do.
    ''' </summary>
    Public Sub UpdateRecord(ByVal TableName As String)
        Dim command As CommandEx
        Dim result As Integer
        Dim param As ParameterEx
        Dim fn As FieldValue
        Dim NewValue As String = String.Empty
        Dim ex As DbException
        Dim ex_exc As Exception
        Dim web As DBaseZip
        Dim i As Integer

        Dim msg As String = String.Empty

        IsErr = False
        LastErr = String.Empty
        Dim CmdString As String = String.Empty

        If WebCon = False Then
            Try
                If Me.op Then
                    ' Column and placeholder lists are built in Values order with looked-up
                    ' separators and closing fragments; staging A then B gives columns A, B and
                    ' their placeholders in that same order, matching the parameters added below.
                    CmdString = StringLookup.cw(-1593434769) & TableName & StringLookup.cw(-1593434798)
                    For i = 0 To Values.Count - 1
                        fn = CType(Values(i), FieldValue)
                        CmdString = CmdString & fn.Name
                        If i <> Values.Count - 1 Then
                            CmdString = CmdString & StringLookup.cw(-1593434805)
                            NewValue = NewValue & Me.ParameterType(fn.Name) & StringLookup.cw(-1593434805)
                        Else
                            CmdString = CmdString & StringLookup.cw(-1593434813)
                            NewValue = NewValue & Me.ParameterType(fn.Name) & StringLookup.cw(-1593434832)
                        End If
                    Next

                    CmdString = CmdString & NewValue
                    command = New CommandEx(CmdString, cn)
                    da.InsertCommand = command.GetCommand

                    ' Values go into a new DataRow, so da.Update sends it as an Added row through
                    ' InsertCommand, and each parameter takes its column from the row via
                    ' SourceColumn.
                    dr = ds.Tables(0).NewRow
                    For i = 0 To Values.Count - 1
                        fn = CType(Values(i), FieldValue)

                        param = New ParameterEx(da.DataProviderType)
                        param.SourceColumn = fn.Name
                        param.ParameterName = fn.Name
                        param.SourceVersion = DataRowVersion.Current
                        If (Me.un.Item(fn.Name) IsNot Nothing) Then
                            param.Unicode = True
                        End If

                        da.InsertCommand.Parameters.Add(param.GetParameter)
                        dr(fn.Name) = IIf(fn.Value.Trim <> String.Empty, fn.Value, DBNull.Value)
                    Next

                    ds.Tables(0).Rows.Add(dr)
                    i = da.Update(ds)

                    If i = -1 Then
                        ShowError(da.LastException)
                    End If

                Else
                    ' The SET part lists each staged field with its placeholder, then the key
                    ' condition is added as in DeleteRecord.
                    CmdString = StringLookup.cw(-1593434840) & TableName & StringLookup.cw(-1593434854)
                    For i = 0 To Values.Count - 1
                        fn = CType(Values(i), FieldValue)
                        CmdString = CmdString & fn.Name & StringLookup.cw(-1593434209) & Me.ParameterType(fn.Name)
                        If i <> Values.Count - 1 Then CmdString = CmdString & StringLookup.cw(-1593434805)
                    Next

                    CmdString = CmdString & StringLookup.cw(-1593434195)
                    For i = 0 To dt.PrimaryKey.GetUpperBound(0)
                        dc = dt.PrimaryKey(i)
                        CmdString = CmdString & dc.ColumnName & StringLookup.cw(-1593434209) & Me.ParameterType(dc.ColumnName)
                        If i <> dt.PrimaryKey.GetUpperBound(0) Then CmdString = CmdString & StringLookup.cw(-1593434217)
                    Next

                    dr = dt.Rows(Me.current)
                    command = New CommandEx(CmdString, cn)
                    da.UpdateCommand = command.GetCommand

                    For i = 0 To Values.Count - 1
                        fn = CType(Values(i), FieldValue)

                        param = New ParameterEx(da.DataProviderType)
                        param.SourceColumn = fn.Name
                        param.ParameterName = fn.Name
                        param.SourceVersion = DataRowVersion.Current
                        If (Me.un.Item(fn.Name) IsNot Nothing) Then
                            param.Unicode = True
                        End If

                        da.UpdateCommand.Parameters.Add(param.GetParameter)
                        ds.Tables(0).Rows(Me.current)(fn.Name) = IIf(fn.Value.Trim <> String.Empty, fn.Value, DBNull.Value)
                    Next

                    ' Key parameters are added last, matching the key placeholders that follow the
                    ' SET placeholders in the text.
                    For i = 0 To dt.PrimaryKey.GetUpperBound(0)
                        dc = dt.PrimaryKey(i)
                        param = New ParameterEx(da.DataProviderType)
                        param.SourceColumn = dc.ColumnName
                        param.SourceVersion = DataRowVersion.Current
                        da.UpdateCommand.Parameters.Add(param.GetParameter)
                        ds.Tables(0).Rows(Me.current)(dc.ColumnName) = dr(dc.ColumnName)
                    Next

                    ' Update sends the modified row through UpdateCommand; -1 means failure, with
                    ' da.LastException holding the cause.
                    i = da.Update(ds)
                    If i = -1 Then
                        ShowError(da.LastException)
                    End If
                End If

            Catch ex
                ' DbException is caught before the general Exception so provider error details are
                ' kept.
                Me.ShowError(ex)
            Catch ex_exc
                Me.ShowError(ex_exc)
            End Try
        Else
            ' Web path edits dt directly and sends only ds.GetChanges through DBaseZip. On success
            ' AcceptChanges commits the edits locally so they are not sent again; on failure they
            ' stay pending in ds.
            dt.TableName = TableName

            If op Then
                dr = dt.NewRow()
                For i = 0 To Me.Values.Count - 1
                    fn = CType(Me.Values(i), FieldValue)
                    If fn.Value <> String.Empty Then
                        dr(fn.Name) = fn.Value
                    Else
                        dr(fn.Name) = DBNull.Value
                    End If
                Next

                dt.Rows.Add(dr)

            Else
                dr = dt.Rows(Me.current)
                dr.BeginEdit()

                For i = 0 To Me.Values.Count - 1
                    fn = CType(Me.Values(i), FieldValue)
                    If fn.Value <> String.Empty Then
                        dr(fn.Name) = fn.Value
                    Else
                        dr(fn.Name) = DBNull.Value
                    End If
                Next
                dr.EndEdit()
            End If

            web = New DBaseZip
            If Not web.UpdateData(ds.GetChanges, msg) Then
                ShowError(StringLookup.cw(-1593434858) & msg)

            Else
                ' commit perubahan
                ds.AcceptChanges()
            End If
            web = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Hashtable.Add throws on a duplicate key, so marking the same field twice before the next SQL
    ''' or NewRecord raises an ArgumentException.
    ''' </summary>
    Public Sub Unicode(ByVal Field As String)
        un.Add(Field, True)
    End Sub

    Public ReadOnly Property Columns() As Integer
        Get
            Return ColCount
        End Get
    End Property

    ''' <summary>
    ''' Set only by MoveNext stepping past the last row; MoveFirst, MovePrevious and ExecuteProc
    ''' clear it.
    ''' </summary>
    Public ReadOnly Property EndOfFile() As Boolean
        Get
            Return Me.IsEndOfFile
        End Get
    End Property

    Public Property FillSchema() As Boolean
        Get
            Return FillSchemaValue
        End Get
        Set(ByVal value As Boolean)
            FillSchemaValue = value
        End Set
    End Property

    Public ReadOnly Property IsError() As Boolean
        Get
            Return Me.IsErr
        End Get
    End Property

    Public ReadOnly Property LastErrorMsg() As String
        Get
            Return Me.LastErr
        End Get
    End Property

    Public ReadOnly Property LastQuery() As String
        Get
            Return LastCmd
        End Get
    End Property

    Public ReadOnly Property Rows() As Integer
        Get
            Return RowCount
        End Get
    End Property

    ''' <summary>
    ''' Count from the last local Execute; ExecuteProc and web calls do not change it.
    ''' </summary>
    Public ReadOnly Property RowsEffected() As String
        Get
            Return RowsEffectedValue
        End Get
    End Property

    Public Property ShowErrorMsg() As Boolean
        Get
            Return ShowErrMsg
        End Get
        Set(ByVal Value As Boolean)
            ShowErrMsg = Value
        End Set
    End Property

    ''' <summary>
    ''' Seconds given to CommandTimeout in SQL; -1 leaves the command's default.
    ''' </summary>
    Public Property TimeOut() As Integer
        Get
            Return TimeOutValue
        End Get
        Set(ByVal Value As Integer)
            TimeOutValue = Value
        End Set
    End Property

#End Region

End Class

End Namespace
