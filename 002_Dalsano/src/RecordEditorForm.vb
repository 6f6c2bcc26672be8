Imports Digital
Imports Digital.Controls

''' <summary>
''' Edits bureau records in two modes: one record at a time, or all rows matching
''' AppHelper.Settings.SearchFilter at once. QueryIDs records which mode is active, and SaveData
''' uses it to decide how to write.
''' </summary>
Public Class RecordEditorForm
    Inherits Digital.Forms.FrmGraphics

    ''' <summary>
    ''' Holds the record being edited in single mode, or the first matching record in bulk mode.
    ''' LoadCodeList reads its current row to preselect the combos, and SaveData writes through it.
    ''' </summary>
    Private CodeDb As New Digital.Database.DBase
    ''' <summary>
    ''' Scratch cursor for the distinct-value queries in DisplayData, so CodeDb's current row is
    ''' left alone.
    ''' </summary>
    Private BureauDb As New Digital.Database.DBase
    ''' <summary>
    ''' Empty means single-record mode; otherwise a parenthesized list such as "(3, 7, 9)" used in
    ''' the "in" clause of the bulk update.
    ''' </summary>
    Private QueryIDs As String
    ''' <summary>
    ''' Guard flag: while True, LoadCodeList returns at once, so combo change events raised during
    ''' reloads or programmatic selections do not trigger another reload.
    ''' </summary>
    Private Cleared As Boolean
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Translate"
    ''' <summary>
    ''' Every control's text goes through AppHelper.Translate, because the Select Case has only Case
    ''' Else; a Case placed before it would exempt specific texts.
    ''' </summary>
    Private Sub Translate(ByRef C As Control) Handles MyBase.OnTranslate

        Select Case C.Text
            Case Else
                C.Text = AppHelper.Translate(C.Text)
        End Select

    End Sub

#End Region

#Region "Default control events"

    ''' <summary>
    ''' InitControls starts both database cursors, and every other method here assumes they are
    ''' open.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        InitControls()
    End Sub

    ''' <summary>
    ''' After closing, the field is Nothing, so no handler may touch CodeDb once the form has
    ''' closed.
    ''' </summary>
    Private Sub Frm_Close(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CodeDb.CloseDb()
        CodeDb = Nothing
    End Sub

#End Region

#Region "Control events"
    ''' <summary>
    ''' Base-class buttons are dispatched by their Tag; only Tag "452" does anything (it saves), and
    ''' other tags are ignored.
    ''' </summary>
    Private Sub ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.OnButtonClick
        Select Case CType(sender, Button).Tag
            Case "452"

                SaveData()

        End Select
    End Sub

    Private Sub MenuButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuButton.Click

        DisplayMenu()

    End Sub

    ''' <summary>
    ''' An entry whose Data is empty causes no reload; a real relief code refilters the dependent
    ''' combos to that relief.
    ''' </summary>
    Private Sub SearchComboSelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchCombo.SelectedIndexChanged
        If CType(SearchCombo.SelectedItem, ItemObject).Data <> String.Empty Then
            LoadCodeList(False)
        End If
    End Sub

    ''' <summary>
    ''' The map passes the clicked feature's code, but DisplayData still switches to bulk mode if
    ''' the search filter matches more than one row.
    ''' </summary>
    Private Sub MapFeatureSelected(ByVal Code As Integer) Handles MapView.ItemClick
        DisplayData(Code)
    End Sub

    ''' <summary>
    ''' One-shot timer: SaveData enables it after writing a status message, and the first tick
    ''' disables it and clears that message.
    ''' </summary>
    Private Sub ClearTimerTick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearTimer.Tick
        ClearTimer.Enabled = False
        GraphicLabel2.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Both export items share this handler; the item's Tag, converted to an integer, selects the
    ''' case in ExportData, where only 1 and 2 produce a file.
    ''' </summary>
    Private Sub PopupMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportListItem.Click, ExportDetailItem.Click
        ExportData(CInt(CType(sender, ToolStripMenuItem).Tag))
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Reloads every lookup combo for the current relief and reselects each one to CodeDb's current
    ''' value. With IsInit True the relief comes from the record itself; with False it comes from
    ''' SearchCombo's selection.
    ''' </summary>
    Private Sub LoadCodeList(ByVal IsInit As Boolean)
        ' The LoadData and SelectItemByData calls below raise SelectedIndexChanged, which would
        ' call this method again without this check.
        If Cleared = True Then
            Exit Sub
        End If
        Dim ReliefCode As Integer
        Dim SQLText As String
        Dim Ctrl As Windows.Forms.Control

        If IsInit = True Then
            ' -1 means no relief needs to be reselected at the end.
            ReliefCode = -1
            SQLText = " where list_code=" & CodeDb.GetValue("list_code") & " and relief_name=" & CodeDb.GetValue("relief_name") & " order by bureau_name"
        Else
            ' Example: a SearchCombo item with Data "12" gives ReliefCode 12, so bureau rows are
            ' filtered on relief_name=12.
            ReliefCode = CInt(CType(SearchCombo.SelectedItem, ItemObject).Data)
            SQLText = " where list_code=" & CodeDb.GetValue("list_code") & " and relief_name=" & CStr(ReliefCode) & " order by bureau_name"
        End If
        ' Set before loading so the change events raised by the combos below return immediately.
        Cleared = True
        ' SearchCombo always lists every relief of the record's list_code, whatever is currently
        ' chosen.
        SearchCombo.LoadData("select relief_code as key, relief_name from relief where list_code=" & CodeDb.GetValue("list_code"))
        ' Each dependent combo lists the distinct values of one bureau column, using the value as
        ' both key and text, limited by the where clause in SQLText.
        FlagCombo.LoadData("select distinct altri_id as key, altri_id as bureau_name from bureau" & SQLText)
        CategoryCombo.LoadData("select distinct geo_edizone_name as key, geo_edizone_name as bureau_name from bureau" & SQLText)
        GroupCombo.LoadData("select distinct photo_name as key, photo_name as bureau_name from bureau" & SQLText)
        TypeCombo.LoadData("select distinct resp_name as key, resp_name as bureau_name from bureau" & SQLText)
        BranchCombo.LoadData("select distinct branch_code as key, branch_code as bureau_name from bureau" & SQLText)
        StatusCombo.LoadData("select distinct bureau_unit as key, bureau_unit as bureau_name from bureau" & SQLText)

        ' Each combo's Tag names the bureau column it is bound to, and the value of that column in
        ' CodeDb's current row is selected. SaveData relies on the same Tag convention.
        For Each Ctrl In MainSplitter.Panel2.Controls
            If TypeOf Ctrl Is ComboBoxEx Then
                CType(Ctrl, ComboBoxEx).SelectItemByData(CodeDb.GetValue(Ctrl.Tag))
            End If
        Next

        ' Reloading SearchCombo above drops the user's choice, so the chosen relief is selected
        ' again.
        If ReliefCode <> -1 Then
            SearchCombo.SelectItemByData(CStr(ReliefCode))
        End If
        Cleared = False

    End Sub

    ''' <summary>
    ''' Counts the rows matching the search filter. If there is more than one, or Code is -1, it
    ''' enters bulk mode: it collects every matching code into QueryIDs and shows only the values
    ''' all rows share. Otherwise it loads the single record given by Code.
    ''' </summary>
    Private Sub DisplayData(ByVal Code As Integer)
        Me.Cursor = Cursors.WaitCursor
        QueryIDs = CStr(False)
        Dim IDCount As Integer
        Dim SQLText As String = "select count(*) as IDRecords from bureau where " & AppHelper.Settings.SearchFilter & ";"
        IDCount = CInt(Digital.Utils.Utils.GetItem(SQLText))

        ' A filter that matches exactly one row, together with a Code other than -1, loads the
        ' record Code names, not the filter's row.
        If IDCount > 1 Or Code = -1 Then
            'Totales
            SQLText = "select bureau_code as key from bureau where " & AppHelper.Settings.SearchFilter & ";"
            CodeDb.SQL(SQLText)
            If CodeDb.Rows = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
            ' Example: keys 3, 7 and 9 build "(3, 7, 9, ", and trimming the final ", " gives "(3,
            ' 7, 9)".
            QueryIDs = "("
            For i As Integer = 0 To CodeDb.Rows - 1
                QueryIDs = QueryIDs & CodeDb.GetValue("key") & ", "
                CodeDb.MoveNext()
            Next
            QueryIDs = QueryIDs.Substring(0, QueryIDs.Length - 2) & ")"
            CodeLabel.Text = CStr(CodeDb.Rows) & " Códices"
            MapLabel.Text = String.Empty

            ' CodeDb is rewound and reloaded with the first matching record, so LoadCodeList has a
            ' row to read list_code and the column values from.
            CodeDb.MoveFirst()
            SQLText = "select * from bureau where bureau_code=" & CodeDb.GetValue("key")
            CodeDb.SQL(SQLText)
            LoadCodeList(True)
            ' LoadCodeList sets Cleared back to False, so it is raised again to keep the
            ' selections below from reloading the lists.
            Cleared = True

            ' For each field: if all matching rows share exactly one value, it is shown; otherwise
            ' the combo goes to its first entry or the box is emptied. In SaveData's bulk branch,
            ' empty text and empty item Data leave that column untouched.
            SQLText = "select distinct relief_name as value from bureau where " & AppHelper.Settings.SearchFilter & ";"
            BureauDb.SQL(SQLText)
            If BureauDb.Rows = 1 Then
                SearchCombo.SelectItemByData(BureauDb.GetValue("value"))
            Else
                SearchCombo.SelectedIndex = 0
            End If

            SQLText = "select distinct altri_id as value from bureau where " & AppHelper.Settings.SearchFilter & ";"
            BureauDb.SQL(SQLText)
            If BureauDb.Rows = 1 Then
                FlagCombo.SelectItemByData(BureauDb.GetValue("value"))
            Else
                FlagCombo.SelectedIndex = 0
            End If

            SQLText = "select distinct geo_edizone_name as value from bureau where " & AppHelper.Settings.SearchFilter & ";"
            BureauDb.SQL(SQLText)
            If BureauDb.Rows = 1 Then
                CategoryCombo.SelectItemByData(BureauDb.GetValue("value"))
            Else
                CategoryCombo.SelectedIndex = 0
            End If

            SQLText = "select distinct photo_name as value from bureau where " & AppHelper.Settings.SearchFilter & ";"
            BureauDb.SQL(SQLText)
            If BureauDb.Rows = 1 Then
                GroupCombo.SelectItemByData(BureauDb.GetValue("value"))
            Else
                GroupCombo.SelectedIndex = 0
            End If

            SQLText = "select distinct resp_name as value from bureau where " & AppHelper.Settings.SearchFilter & ";"
            BureauDb.SQL(SQLText)
            If BureauDb.Rows = 1 Then
                TypeCombo.SelectItemByData(BureauDb.GetValue("value"))
            Else
                TypeCombo.SelectedIndex = 0
            End If

            SQLText = "select distinct branch_code as value from bureau where " & AppHelper.Settings.SearchFilter & ";"
            BureauDb.SQL(SQLText)
            If BureauDb.Rows = 1 Then
                BranchCombo.SelectItemByData(BureauDb.GetValue("value"))
            Else
                BranchCombo.SelectedIndex = 0
            End If

            SQLText = "select distinct bureau_unit as value from bureau where " & AppHelper.Settings.SearchFilter & ";"
            BureauDb.SQL(SQLText)
            If BureauDb.Rows = 1 Then
                StatusCombo.SelectItemByData(BureauDb.GetValue("value"))
            Else
                StatusCombo.SelectedIndex = 0
            End If

            SQLText = "select distinct bureau_name as value from bureau where " & AppHelper.Settings.SearchFilter & ";"
            BureauDb.SQL(SQLText)
            If BureauDb.Rows = 1 Then
                NameBox.Text = BureauDb.GetValue("value")
            Else
                NameBox.Text = String.Empty
            End If

            SQLText = "select distinct bureau_date as value from bureau where " & AppHelper.Settings.SearchFilter & ";"
            BureauDb.SQL(SQLText)
            If BureauDb.Rows = 1 Then
                RemarkBox.Text = BureauDb.GetValue("value")
            Else
                RemarkBox.Text = String.Empty
            End If

            ' The contact field is emptied and disabled, so it is not edited in bulk mode.
            ValueBox.Text = String.Empty
            ValueBox.Enabled = False
            Cleared = False
        Else
            ' An empty QueryIDs sends SaveData down its single-record branch.
            QueryIDs = String.Empty
            SQLText = "select * from bureau where bureau_code=" & Code.ToString
            CodeDb.SQL(SQLText)
            If CodeDb.Rows = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
            CodeLabel.Text = CodeDb.GetValue("key")
            MapLabel.Text = CodeDb.GetValue("bureau_id")

            NameBox.Text = CodeDb.GetValue("bureau_name")
            ValueBox.Text = CodeDb.GetValue("bureau_contact")
            ' The contact field receives focus with its text selected, ready to be overwritten.
            ValueBox.Enabled = True
            ValueBox.SelectAll()
            ValueBox.Focus()

            RemarkBox.Text = CodeDb.GetValue("date:str:86")
            ' LoadCodeList reads CodeDb's current row, so it must run after the record has been
            ' loaded.
            LoadCodeList(True)
        End If

        ' Save becomes available only once data is displayed, and never under read-only access;
        ' InitControls starts it disabled.
        If AccessType <> Digital.Forms.FormManager.FormAccess.Read Then
            OkButton.Enabled = True
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Asks for a target file first; cancelling leaves the name empty and returns before any
    ''' database work. A separate DBase is used so CodeDb's position is not moved.
    ''' </summary>
    Private Sub ExportData(ByVal ExportFormat As Integer)
        Dim Count As Integer
        Dim OutputText As String
        Dim Db As New Digital.Database.DBase
        Dim FitxerName As String = String.Empty
        Using dialog As SaveFileDialog = New SaveFileDialog
            dialog.DefaultExt = "txt"
            dialog.Filter = "Archivos de texto|*.txt"
            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FitxerName = dialog.FileName
            End If
            dialog.Dispose()
        End Using
        If FitxerName = String.Empty Then
            Exit Sub
        End If
        Db.Start(Digital.ApplicationData.DbEnv)

        Select Case ExportFormat
            ' Format 1 writes a "MARC_CODE;" header, then all matching codes separated by commas,
            ' then a closing ")".
            Case 1
                Dim Query As String = "select bureau_code as key from bureau where " & AppHelper.Settings.SearchFilter & ";"
                Db.SQL(Query)
                Using FileStream As New IO.StreamWriter(FitxerName)
                    FileStream.Write("MARC_CODE;")

                    For i As Integer = 0 To Db.Rows - 1
                        FileStream.Write(Db.GetValue("key"))
                        If i < Db.Rows - 1 Then
                            FileStream.Write(",")
                        End If
                        ' A line break follows indices 0, 20, 40 and so on, so the first line
                        ' holds one code and each later line holds 20 (indices 1–20, 21–40). The
                        ' comma is written before the break.
                        If (i Mod 20) = 0 Then
                            FileStream.Write(ControlChars.CrLf)
                        End If
                        Db.MoveNext()
                    Next

                    FileStream.WriteLine(")")

                    FileStream.Close()
                    FileStream.Dispose()
                End Using
                AppHelper.ShowFormattedMessage("451", MsgBoxStyle.Information, "207", New String() {FitxerName})

            ' Format 2 writes one line per matching row: seven quoted columns, then the unquoted
            ' key. Semicolons in the contact field become commas.
            Case 2

                Dim Query As String = "select * from bureau where " & AppHelper.Settings.SearchFilter & ""
                Db.SQL(Query)

                OutputText = String.Empty
                ' The whole text is built in memory and written to the file in one call.
                For Count = 0 To Db.Rows - 1

                    OutputText = OutputText & Chr(34) & Db.GetValue("geo_edizone_name") & Chr(34) & "," _
                    & Chr(34) & Db.GetValue("photo_name") & Chr(34) & "," _
                    & Chr(34) & Db.GetValue("altri_id") & Chr(34) & "," _
                    & Chr(34) & Db.GetValue("resp_name") & Chr(34) & "," _
                    & Chr(34) & Db.GetValue("branch_code") & Chr(34) & "," _
                    & Chr(34) & Db.GetValue("bureau_unit") & Chr(34) & "," _
                    & Chr(34) & Db.GetValue("bureau_contact").Replace(";", ",") & Chr(34) & "," _
                    & Db.GetValue("key")

                    OutputText = OutputText & vbCrLf

                    Db.MoveNext()
                Next

                Using CsvStream As New IO.StreamWriter(FitxerName)
                    CsvStream.Write(OutputText)
                    CsvStream.Close()
                    CsvStream.Dispose()
                End Using
                AppHelper.ShowFormattedMessage("Exportación completada", MsgBoxStyle.Information, "207", New String() {FitxerName})

        End Select

    End Sub

    Private Sub InitControls()
        ' Both cursors must be started before any query runs here or in the other methods.
        CodeDb.Start(Digital.ApplicationData.DbEnv)
        BureauDb.Start(Digital.ApplicationData.DbEnv)

        ' A query is run on CodeDb before asking it for the sizes of bureau_name and
        ' bureau_contact, which cap how many characters NameBox and ValueBox accept.
        Dim SqlText As String = "select 1 from bureau"
        CodeDb.SQL(SqlText)

        NameBox.MaxLength = CodeDb.Size("bureau_name")
        ValueBox.MaxLength = CodeDb.Size("bureau_contact")
        SqlText = "select bureau_unit as key , bureau_name from bureau_unit order by bureau_unit"
        PeriodCombo.LoadData(SqlText)
        MapView.SetEditBarVisible(True)
        MapView.SetSelectedFeature(1000000000)

        OkButton.Text = AppHelper.Translate("449")
        ' Stays disabled until DisplayData shows something.
        OkButton.Enabled = False

        If AccessType = Digital.Forms.FormManager.FormAccess.Read Then
            MapView.SetEditBarVisible(False)
        Else
            MapView.SetEditBarVisible(True)
        End If

        ' The splitter sits at the form height minus 260, and it is set only once, when the form
        ' loads.
        MainSplitter.SplitterDistance = Height - 260

    End Sub

    Private Sub DisplayMenu()
        ' The menu opens upward and to the right from the button's top-left corner.
        PopupMenu.Show(MenuButton, New Point(0, 0), ToolStripDropDownDirection.AboveRight)
    End Sub

    ''' <summary>
    ''' Writes the edited values using the mode set by DisplayData. Controls in MainSplitter.Panel2
    ''' are mapped to bureau columns through their Tag.
    ''' </summary>
    Private Sub SaveData()
        Dim ID As ItemObject
        Dim Ctrl As Windows.Forms.Control
        Dim SQLText As String

        ' Single mode: CodeDb's loaded row is modified in place and written with UpdateRecord,
        ' matched on bureau_code.
        If QueryIDs = String.Empty Then
            CodeDb.ModifyRecord()
            Me.Cursor = Cursors.WaitCursor
            CodeDb.SetValue("key", CodeDb.GetValue("key"))
            For Each Ctrl In MainSplitter.Panel2.Controls
                ' The TextBox and NumberBox tests exclude each other, so a control matching both
                ' types is still written only once.
                If TypeOf Ctrl Is TextBox And Not TypeOf Ctrl Is NumberBox Then
                    CodeDb.SetValue(CStr(Ctrl.Tag), Ctrl.Text)
                End If
                If TypeOf Ctrl Is ComboBoxEx Then
                    ID = CType(CType(Ctrl, ComboBoxEx).SelectedItem, ItemObject)
                    ' A combo with no selection leaves its column unchanged.
                    If ID IsNot Nothing Then
                        CodeDb.SetValue(CStr(Ctrl.Tag), ID.Data)
                    End If
                End If
                If TypeOf Ctrl Is NumberBox And Not TypeOf Ctrl Is TextBox Then
                    CodeDb.SetValue(CStr(Ctrl.Tag), CType(Ctrl, NumberBox).Value)

                End If

            Next
            CodeDb.UpdateRecord("bureau_code")
            GraphicLabel2.Text = AppHelper.Translate("446")
            ' Reloading by bureau_code refreshes the form; if the filter matches several rows,
            ' DisplayData goes to bulk mode instead.
            Call DisplayData(CInt(CodeDb.GetValue("bureau_code")))

        Else
            'Totales
            SQLText = "update bureau set "
            ' Bulk mode builds "update bureau set col='value', ..." from non-empty fields only.
            ' Semicolons become commas and single quotes are doubled, so Rio's becomes 'Rio''s'.
            For Each Ctrl In MainSplitter.Panel2.Controls
                If TypeOf Ctrl Is TextBox And Not TypeOf Ctrl Is NumberBox Then
                    If Ctrl.Text <> String.Empty Then
                        SQLText = SQLText + (Ctrl.Tag & "='" & Ctrl.Text.Replace(";", ",").Replace("'", "''") & "', ")
                    End If
                End If

                If TypeOf Ctrl Is ComboBoxEx Then
                    ID = CType(CType(Ctrl, ComboBoxEx).SelectedItem, ItemObject)
                    If ID IsNot Nothing Then
                        If ID.Data <> String.Empty Then
                            SQLText = SQLText + (Ctrl.Tag & "='" & ID.Data.Replace(";", ",").Replace("'", "''") & "', ")
                        End If
                    End If
                End If

                If TypeOf Ctrl Is NumberBox And Not TypeOf Ctrl Is TextBox Then
                    ' The contact column is never included in the bulk update.
                    If Ctrl.Tag <> "bureau_contact" Then
                        If Ctrl.Text <> String.Empty Then
                            SQLText = SQLText + (Ctrl.Tag & "=" & CType(Ctrl, NumberBox).Value & ", ")
                        End If
                    End If
                End If

            Next

            ' Drops the trailing ", " and limits the update to the codes collected by DisplayData.
            SQLText = SQLText.Substring(0, SQLText.Length - 2) & " where bureau_code in " & QueryIDs

            Digital.Utils.Utils.ExecuteQuery(SQLText)

            ' "(3, 7, 9)" splits on commas into 3 parts, so "%d" becomes 3.
            GraphicLabel2.Text = AppHelper.Translate("454").Replace("%d", CStr(QueryIDs.Split(","c).Length))

            SQLText = "select * from bureau where bureau_code in " & QueryIDs
            CodeDb.SQL(SQLText)

            ' -1 forces bulk display, showing the values shared after the update.
            DisplayData(-1)

        End If

        ' The status message is cleared on the timer's next tick.
        ClearTimer.Enabled = True

    End Sub

#End Region

End Class
