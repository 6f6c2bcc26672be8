''' <summary>
''' Maintenance helpers that build SQL by string concatenation and run it through
''' Digital.Utils.Utils, using GetItem for single values and ExecuteQuery for statements. The
''' renumbering functions take a fresh id from AppHelper.GetNextSequence, move a row or its
''' references from the old id to the new one, and return the new id. The Build*Code routines fill
''' an input control with a row count for the year of a date box. The routines share no state, and
''' each call stands alone.
''' </summary>
Friend Module DatabaseMaintenance
    ''' <summary>
    ''' The caller must initialise r, because it is set to True only when the user declines;
    ''' confirming, or finding an empty table, leaves it as it was.
    ''' </summary>
    Public Sub ConfirmAndDeleteData(name As String, ByRef r As Boolean)
        Dim existsTable As Integer
        Dim sql As String
        sql = "select count(*) from " & name
        existsTable = Digital.Utils.Utils.GetItem(sql)
        ' A count of zero skips everything, so empty tables are never altered and no prompt is
        ' shown.
        If existsTable > 0 Then
            If AppHelper.ShowFormattedMessage("Il programma richiede l'aggiornamento dei dati. Attendere qualche istante, prego.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Dalsano", {"Vuoi effettuare le modifiche al tuo Database?"}) = MsgBoxResult.No Then
                r = True
                Exit Sub
            End If
            ' The ID column is dropped before every row is deleted, so the table keeps its
            ' structure without that column and ends up empty.
            sql = "ALTER TABLE " & name & " DROP COLUMN ID;"
            Digital.Utils.Utils.ExecuteQuery(sql)
            sql = "DELETE FROM " & name
            Digital.Utils.Utils.ExecuteQuery(sql)
        End If
    End Sub

    Public Sub BuildNumberCode(ByRef numeric As Digital.Controls.NumberBox, Day As Digital.Controls.DateBox, Table_name As String)
        ' The box is filled only while it still shows "0" and a date is set, so a value the user
        ' has typed is never overwritten.
        If numeric.Text = "0" And Day.DateValue <> String.Empty Then
            ' The controls' Tag values supply the table and column names. Doubling single quotes
            ' keeps the literal intact, so O'Neil is sent as 'O''Neil'.
            Dim SQL As String = "select count(*) from " & numeric.Tag & " where item='" & Replace(Table_name, "'", "''") & "' and " & Day.Tag & "=" & Year(Day.Value)
            numeric.Text = Digital.Utils.Utils.GetItem(SQL)

        End If
    End Sub


    Public Sub BuildTextCode(ByRef numeric As Digital.Controls.TextBoxEx, Day As Digital.Controls.DateBox, Table_name As String)
        If numeric.Text = "0" And Day.DateValue <> String.Empty Then
            Dim SQL As String
            ' The filter depends on the server type. PostgreSQL matches the column named after the
            ' table with LIKE, SQLite uses equality, and any other type runs a constant select in
            ' place of a count.
            Select Case AppHelper.Settings.SelectedDalsanoType
                Case Dalsano.ServerTypeEnum.PostgreSQL_8, Dalsano.ServerTypeEnum.PostgreSQL_9
                    SQL = "select count(*) from " & numeric.Tag & " where " & Day.Tag & " is not null and " & numeric.Tag & "." & numeric.Tag & " like '" & Replace(Table_name, "'", "''") & "' and year=" & Year(Day.Value)
                Case Dalsano.ServerTypeEnum.SQLite
                    SQL = "select count(*) from " & numeric.Tag & " where " & Day.Tag & " is not null and " & numeric.Tag & "='" & Replace(Table_name, "'", "''") & "' and year=" & Year(Day.Value)
                Case Else
                    SQL = "select 'x'"
            End Select

            numeric.Text = Digital.Utils.Utils.GetItem(SQL)
        End If
    End Sub

    Public Function InsertRecordSet(Aggiorna As Integer) As Integer
        Dim ar_news_id As Integer
        Dim sql, justNews As String

        sql = "select count(*) from n1 where id=" & Aggiorna
        Digital.Utils.Utils.ExecuteQuery(sql)
        ' The row with id Aggiorna moves to this new sequence value, and the next two updates
        ' repoint ar_news and ar_justnews to it so their references follow the row.
        ar_news_id = AppHelper.GetNextSequence("n1")

        sql = "update n1 set id=" & ar_news_id.ToString() & " where id=" & Aggiorna & ";"
        Digital.Utils.Utils.ExecuteQuery(sql)

        sql = "update ar_news set n1_id=" & ar_news_id.ToString() & " where n1_id=" & Aggiorna & ";"
        Digital.Utils.Utils.ExecuteQuery(sql)

        sql = "update ar_justnews set n1_id=" & ar_news_id.ToString() & " where n1_id=" & Aggiorna & ";"
        Digital.Utils.Utils.ExecuteQuery(sql)

        sql = "select count(*) from ar_justnews;"
        justNews = Digital.Utils.Utils.GetItem(sql)
        ' Any ar_justnews row that still has n1_id equal to Aggiorna here gets the table's row
        ' count as its n1_id.
        If justNews <> String.Empty Then
            sql = "update ar_justnews set n1_id=" & justNews & " where n1_id=" & Aggiorna
            Digital.Utils.Utils.ExecuteQuery(sql)
        End If
        Return ar_news_id
    End Function

    Public Function CopyRowsToDaily(ByVal Aggiorna As Integer) As Integer
        Dim ar_news_id, index As Integer
        Dim dbs As New Digital.Database.DBase
        dbs.Start(Digital.ApplicationData.DbEnv)
        ' The new ar_news_image row is dated today and linked to Aggiorna through ar_justnews_id.
        ar_news_id = AppHelper.GetNextSequence("ar_news_image")

        Dim sql As String
        Dim item_id As Integer
        sql = "insert into ar_news_image (id, data, ar_justnews_id) values (" & ar_news_id.ToString() & ", '" & Today.ToString("yyyy-MM-dd") & "', " & Aggiorna.ToString() & ");"
        Digital.Utils.Utils.ExecuteQuery(sql)

        ' Only one sequence value is taken, and the copies get consecutive ids from it: with
        ' item_id 50 and three source rows, the ids are 50, 51 and 52.
        item_id = AppHelper.GetNextSequence("z4")
        sql = "select ar_news_image_id from z4 where table_id=" & Aggiorna.ToString()
        dbs.SQL(sql)
        For index = 0 To dbs.Rows - 1
            ' Each copy links to the new image id and keeps the source row's ar_news_image_id in
            ' table_id.
            sql = "insert into z4 (id, ar_news_image_id, data_ins, data_mod, table_id) values (" & (item_id + index) & ", " & ar_news_id & ", '" & Today.ToString("yyyy-MM-dd") & "', '" & Today.ToString("yyyy-MM-dd") & "', '" & dbs.GetValue("ar_news_image_id") & "');"
            Digital.Utils.Utils.ExecuteQuery(sql)
            dbs.MoveNext()
        Next

        sql = "update ar_news_image set data_mod='" & Today.ToString("yyyy-MM-dd") & "' where id=" & ar_news_id
        Digital.Utils.Utils.ExecuteQuery(sql)

        sql = "update z4 set data_mod='" & Today.ToString("yyyy-MM-dd") & "' where table_id=" & Aggiorna
        Digital.Utils.Utils.ExecuteQuery(sql)

        ' Closes the connection opened by Start once every copy has been written.
        dbs.CloseDb()
        dbs = Nothing

        Return ar_news_id
    End Function

    Public Function DeleteRelatedRows(ByVal Aggiorna As Integer) As Integer
        ' Despite the name, nothing is deleted here. Both sequences advance, ar_news_video rows
        ' and ar_news_video_item rows referencing Aggiorna are moved to the new ids, and the new
        ' ar_news_video id is returned.
        Dim array(1) As Integer
        array(0) = AppHelper.GetNextSequence("ar_news_video")
        array(1) = AppHelper.GetNextSequence("ar_news_video_item")
        Dim sql = "update ar_news_video set ar_justnews_id=" & array(0).ToString() & " where ar_justnews_id=" & Aggiorna & ";"
        Digital.Utils.Utils.ExecuteQuery(sql)
        sql = "update ar_news_video_item set video_type_id=" & array(1).ToString() & ",ar_news_video_id=" & array(0).ToString() & " where video_type_id=" & Aggiorna & ";"
        Digital.Utils.Utils.ExecuteQuery(sql)
        Return array(0)
    End Function
End Module
