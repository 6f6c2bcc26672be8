Imports System.Windows.Forms
Imports System.Data
Imports System.Runtime.InteropServices
Imports Digital
Imports Digital.Forms.FormManager
Imports Digital.Utils.Utils
Imports Digital.Office
Imports Digital.Forms

Module AppHelper

    Public StoredValue As String
    ''' <summary>
    ''' Win32 volume query exposed to the rest of the program; the parameters keep the positional
    ''' names p0 to p7 but follow the order of the kernel32 export, with the three ByRef integers
    ''' receiving values written back by the call.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="GetVolumeInformation")> _
    Public Function GetVolumeInformation(ByVal p0 As String, ByVal p1 As String, ByVal p2 As Integer, _
                                         ByRef p3 As Integer, ByRef p4 As Integer, _
                                         ByRef p5 As Integer, _
                                         ByVal p6 As String, ByVal p7 As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Module-wide settings instance shared by every routine here: database fields, the cached
    ''' column configuration table and the folder paths are all read from it.
    ''' </summary>
    Public Settings As New DataStore
    ''' <summary>
    ''' Shared translation cache: Translate reads from it and RunStartupLogin loads it from file.
    ''' </summary>
    Public Translator As New SettingsCache

    ' The paths and language are kept by the same DataStore as the other settings.
    Public ReadOnly Property AppPaths() As DataStore
        Get
            Return Settings
        End Get
    End Property

    ''' <summary>
    ''' Returns at once in design time. Otherwise it runs a lookup keyed on the _retryCount field
    ''' and the action code, and only writes a new record when that lookup converts to zero.
    ''' </summary>
    Public Sub LogUsage(ByVal actionCode As Integer, ByVal formCode As String, ByVal details As String)
        If IsDesignTime() Then Exit Sub
        Dim sql As String = StringTable.Resolve(-1070290652) + CStr(Settings._retryCount) + StringTable.Resolve(-1070290582) + actionCode.ToString
        If CInt(GetItem(sql)) = 0 Then
            sql = StringTable.Resolve(-1070290503) + CStr(Settings._retryCount) + StringTable.Resolve(-1070290433) + actionCode.ToString + StringTable.Resolve(-1070183041)
            ' An empty formCode or details value is replaced by the same fallback fragment, so the
            ' statement keeps the same shape whatever is passed in.
            sql += IIf(formCode <> String.Empty, StringTable.Resolve(-1070176498) + formCode + StringTable.Resolve(-1070176498), StringTable.Resolve(-1070173470)) & StringTable.Resolve(-1070183041)
            sql += IIf(details <> String.Empty, details, StringTable.Resolve(-1070173470)) & StringTable.Resolve(-1070174640)
            ExecuteQuery(sql)
        End If
    End Sub

    ''' <summary>
    ''' Returns True on every call; nothing else is checked.
    ''' </summary>
    Public Function IsAvailable() As Boolean
        IsAvailable = True
    End Function

    ''' <summary>
    ''' Adds up the zero-based position in a fixed alphabet of every character of the text and maps
    ''' the total back onto the alphabet modulo 43. Empty text gives total 0 and so the first
    ''' alphabet character.
    ''' </summary>
    Public Function ComputeCharCode(ByVal text As String) As String
        Dim result As String, alphabet As String, total As Integer, position As Integer
        alphabet = StringTable.Resolve(-1070290919)
        total = 0
        For position = 1 To Len(text)
            ' InStr is one-based and returns 0 when a character is not in the alphabet, so each
            ' unknown character lowers the total by 1.
            total = InStr(alphabet, Mid(text, position, 1)) - 1 + total
        Next
        ' Mid is one-based, hence the +1. For example, characters at alphabet positions 3 and 5
        ' give 2 + 4 = 6, so the seventh character is returned.
        result = Mid(alphabet, total Mod 43 + 1, 1)
        ComputeCharCode = result
    End Function

    ''' <summary>
    ''' Only the first MDI child whose Name matches is closed; the loop stops there.
    ''' </summary>
    Public Sub CloseChildForm(ByVal mainForm As MainMdiForm, ByVal formName As String)
        Dim child As Form
        For Each child In mainForm.MdiChildren
            If child.Name = formName Then
                child.Close()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the list view into a new Excel sheet: headers go in row 1 and items from row 2, with
    ''' columns shifted by one because Excel cells are one-based.
    ''' </summary>
    Public Sub ExportListViewToExcel(ByRef listView As ListView)
        Dim i As Integer
        Dim excel As New ExcelObject
        Cursor.Current = Cursors.WaitCursor
        ' When Excel cannot be started, the cursor is restored before the message is shown, and
        ' nothing is written.
        If Not excel.Start Then
            Cursor.Current = Cursors.Arrow
            ShowFormattedMessage(StringTable.Resolve(-1070282660), _
                MsgBoxStyle.Exclamation, StringTable.Resolve(-1070282649))
            Exit Sub
        End If
        For i = 0 To listView.Columns.Count - 1
            excel.ColumnWidth(i + 1, 20)
            excel.CellText(1, i + 1, listView.Columns(i).Text, StringTable.Resolve(-1070160964), 12, True, Color.Black)
        Next
        Dim cellText As String
        For r As Integer = 0 To listView.Items.Count - 1
            For i = 0 To listView.Columns.Count - 1
                ' Column 0 holds the item's own Text; the other columns come from SubItems at the
                ' same index.
                If i = 0 Then
                    excel.CellText(r + 2, i + 1, listView.Items(r).Text)
                Else
                    cellText = listView.Items(r).SubItems(i).Text
                    ' A column whose Tag starts with the resolved prefix is written as a date, but
                    ' only for non-empty text, because CDate cannot convert an empty string.
                    If listView.Columns(i).Tag.ToString.StartsWith(StringTable.Resolve(-1070323768)) And _
                        cellText <> String.Empty Then excel.CellDate(r + 2, i + 1, CDate(cellText)) Else excel.CellText(r + 2, i + 1, cellText)
                End If
            Next
        Next
        Cursor.Current = Cursors.Arrow
        excel.Show()
    End Sub

    ''' <summary>
    ''' Lets the user choose an export target in DlgExcel. Type 1 sends the table to Excel, type 2
    ''' writes a delimited text file and type 3 writes XML; a cancelled dialog exports nothing.
    ''' </summary>
    Public Sub ExportDataTable(ByVal table As DataTable)
        Dim i As Integer
        Dim r As Integer
        Dim dialog As New DlgExcel
        If dialog.ShowDialog = DialogResult.Cancel Then Exit Sub
        Select Case dialog.ExportType
            Case 1
                Cursor.Current = Cursors.WaitCursor
                ExcelExportFromDataTable(table)
                Cursor.Current = Cursors.Arrow
            Case 2
                Try
                    Cursor.Current = Cursors.WaitCursor
                    Using sw As New System.IO.StreamWriter(dialog.FileName)
                        ' The header line uses column captions, each followed by the separator
                        ' fragment, so every line ends with a trailing separator before the line
                        ' terminator.
                        For i = 0 To table.Columns.Count - 1
                            sw.Write(table.Columns(i).Caption + StringTable.Resolve(-1070158280))
                        Next
                        sw.Write(StringTable.Resolve(-1070170491))
                        For r = 0 To table.Rows.Count - 1
                            For i = 0 To table.Columns.Count - 1
                                ' Values are read by column name in the same order as the
                                ' captions, so each value lines up under its header.
                                sw.Write(table.Rows(r)(table.Columns(i).ColumnName) & StringTable.Resolve(-1070158280))
                            Next
                            sw.Write(StringTable.Resolve(-1070170491))
                        Next
                        sw.Close()
                        sw.Dispose()
                        Cursor.Current = Cursors.Arrow
                        ShowFormattedMessage(StringTable.Resolve(-1070127125), _
                            MsgBoxStyle.Information, StringTable.Resolve(-1070178145), _
                            New String() {dialog.FileName})
                    End Using
                Catch ex As Exception
                    Cursor.Current = Cursors.Arrow
                    ' The file name is passed as the first placeholder argument, which
                    ' ShowFormattedMessage substitutes into the translated text.
                    ShowFormattedMessage(StringTable.Resolve(-1070290901), _
                        MsgBoxStyle.Critical, StringTable.Resolve(-1070178145), _
                        New String() {dialog.FileName})
                End Try
            Case 3
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' WriteXml writes the table's rows to the chosen file; any failure falls
                    ' through to the Catch and its error message.
                    table.WriteXml(dialog.FileName)
                    Cursor.Current = Cursors.Arrow
                    ShowFormattedMessage(StringTable.Resolve(-1070156750) + dialog.FileName + StringTable.Resolve(-1070290875), _
                        MsgBoxStyle.Information, StringTable.Resolve(-1070178145))
                Catch ex As Exception
                    Cursor.Current = Cursors.Arrow
                    ShowFormattedMessage(StringTable.Resolve(-1070290829) + dialog.FileName, _
                        MsgBoxStyle.Critical, StringTable.Resolve(-1070178145))
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Captions are replaced before FillGrid runs, so the grid shows configured captions. Looking
    ''' up a caption may also insert a configuration record for an unknown column.
    ''' </summary>
    Public Sub FillGridWithCaptions(ByRef grid As DataGridView, ByVal table As DataTable)
        For i As Integer = 0 To table.Columns.Count - 1
            table.Columns(i).Caption = GetColumnCaption(table.Columns(i).ColumnName)
        Next
        FillGrid(grid, table)
    End Sub

    ''' <summary>
    ''' Same caption pass as FillGridWithCaptions, but the table comes from the DBase source.
    ''' </summary>
    Public Sub LoadGridFromDatabase(ByRef grid As DataGridView, ByVal source As Digital.Database.DBase)
        Dim dt As DataTable = source.GetDataTable
        For i As Integer = 0 To dt.Columns.Count - 1
            dt.Columns(i).Caption = GetColumnCaption(dt.Columns(i).ColumnName)
        Next
        FillGrid(grid, dt)
    End Sub

    ''' <summary>
    ''' The access level comes from a database lookup keyed on _serverAddress and the form code, and
    ''' two fixed lists of form codes then override that result.
    ''' </summary>
    Public Function GetFormAccess(ByVal formCode As String) As FormAccess
        Dim sql As String
        Dim value As String
        sql = StringTable.Resolve(-1070290806) + Settings._serverAddress + StringTable.Resolve(-1070290711) + formCode + StringTable.Resolve(-1070176498)
        value = GetItem(sql)
        ' An empty lookup becomes 3 before the CInt conversion, so a form with no stored entry
        ' gets the access level numbered 3.
        If value = String.Empty Then value = 3
        GetFormAccess = CInt(value)
        If formCode = StringTable.Resolve(-1070290160) Or formCode = StringTable.Resolve(-1070290166) Or formCode = StringTable.Resolve(-1070290172) Or formCode = StringTable.Resolve(-1070290114) Or formCode = StringTable.Resolve(-1070290136) Or formCode = StringTable.Resolve(-1070290142) Or formCode = StringTable.Resolve(-1070115326) Or formCode = StringTable.Resolve(-1070312770) Or formCode = StringTable.Resolve(-1070305944) Then GetFormAccess = FormAccess.SelezioneDati
        ' This check runs after the SelezioneDati list, so a code that appeared in both lists
        ' would end up as Nessuno.
        If formCode = StringTable.Resolve(-1070315841) Or formCode = StringTable.Resolve(-1070317515) Or formCode = StringTable.Resolve(-1070290084) Or formCode = StringTable.Resolve(-1070315377) Or formCode = StringTable.Resolve(-1070311679) Then GetFormAccess = FormAccess.Nessuno
    End Function

    ''' <summary>
    ''' Checks the in-memory _configTable first and returns the stored caption of the first matching
    ''' row. Otherwise it makes sure a database record exists for the column and returns the column
    ''' name unchanged.
    ''' </summary>
    Public Function GetColumnCaption(ByVal columnName As String) As String
        Dim rows() As DataRow = Settings._configTable.Select(StringTable.Resolve(-1070290090) + columnName + StringTable.Resolve(-1070176498))
        Dim sql As String
        If rows.Length > 0 Then Return CStr(rows(0)(StringTable.Resolve(-1070087268)))
        sql = StringTable.Resolve(-1070290055) + columnName + StringTable.Resolve(-1070176498)
        ' The insert runs only when the count query converts to zero, so repeated calls for the
        ' same unknown column do not add duplicate records.
        If CInt(GetItem(sql)) = 0 Then
            sql = StringTable.Resolve(-1070289986) + columnName + StringTable.Resolve(-1070168951) + columnName + StringTable.Resolve(-1070290408)
            ExecuteQuery(sql)
        End If
        GetColumnCaption = columnName
    End Function

    Public Sub ApplyHeaderSettings(ByRef header As ColumnHeader)
        Dim columnName As String
        ' The header Tag carries the column name used as the configuration key, not its displayed
        ' text.
        columnName = CStr(header.Tag)
        Dim rows() As DataRow = Settings._configTable.Select(StringTable.Resolve(-1070290090) + columnName + StringTable.Resolve(-1070176498))
        Dim sql As String
        If rows.Length > 0 Then
            header.Text = CStr(rows(0)(StringTable.Resolve(-1070087268)))
            ' When no configuration row exists, the header keeps its current text and width; only
            ' the database record is ensured.
            header.Width = CInt(rows(0)(StringTable.Resolve(-1070087204)))
        Else
            sql = StringTable.Resolve(-1070290055) + columnName + StringTable.Resolve(-1070176498)
            If CInt(GetItem(sql)) = 0 Then
                sql = StringTable.Resolve(-1070289986) + columnName + StringTable.Resolve(-1070168951) + columnName + StringTable.Resolve(-1070290408)
                ExecuteQuery(sql)
            End If
        End If
    End Sub

    Public Sub ApplyColumnSettings(ByRef column As DataGridViewColumn)
        Dim columnName As String
        columnName = column.Name
        Dim rows() As DataRow = Settings._configTable.Select(StringTable.Resolve(-1070290090) + columnName + StringTable.Resolve(-1070176498))
        Dim sql As String
        If rows.Length > 0 Then
            column.HeaderText = CStr(rows(0)(StringTable.Resolve(-1070087268)))
            column.Width = CInt(rows(0)(StringTable.Resolve(-1070087204)))
            ' A column is visible only when its visibility field equals the resolved marker value;
            ' any other stored value hides it.
            column.Visible = (rows(0)(StringTable.Resolve(-1070087282)) = StringTable.Resolve(-1070178016))
        Else
            sql = StringTable.Resolve(-1070290055) + columnName + StringTable.Resolve(-1070176498)
            If CInt(GetItem(sql)) = 0 Then
                sql = StringTable.Resolve(-1070289986) + columnName + StringTable.Resolve(-1070168951) + columnName + StringTable.Resolve(-1070290408)
                ExecuteQuery(sql)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns one more than the converted query result for the table, for example 42 when the
    ''' query yields 41.
    ''' </summary>
    Public Function GetNextSequence(ByVal tableName As String) As Integer
        Dim sql As String
        sql = StringTable.Resolve(-1070179444) + tableName
        GetNextSequence = CIntEx(GetItem(sql)) + 1
    End Function

    ''' <summary>
    ''' When no value is stored for the key, a row is created and 1 is returned. Otherwise a second
    ''' statement runs and the value read before that statement is returned.
    ''' </summary>
    Public Function GetOrCreateId(ByVal key As Integer) As Integer
        Dim value As String
        Dim sql As String
        sql = StringTable.Resolve(-1070290422) + CStr(key)
        value = GetItem(sql)
        If value = String.Empty Then
            sql = StringTable.Resolve(-1070290345) + key.ToString + StringTable.Resolve(-1070290276)
            ExecuteQuery(sql)
            Return 1
        Else
            sql = StringTable.Resolve(-1070290281) + CStr(key)
            ExecuteQuery(sql)
            GetOrCreateId = CInt(value)
        End If
    End Function

    Public Function GetNextNumber(ByVal key As Integer, ByVal fieldName As String) As Integer
        Dim sql As String, value As String
        sql = StringTable.Resolve(-1070290209) + fieldName + StringTable.Resolve(-1070290198) + CStr(key)
        value = GetItem(sql)
        ' An empty result starts numbering at 1; otherwise the stored value plus one is returned,
        ' for example 7 becomes 8.
        If value = String.Empty Then GetNextNumber = 1 Else GetNextNumber = CInt(value) + 1
    End Function

    ''' <summary>
    ''' Returns the text between an opening and a closing marker built around the section name. Only
    ''' the first occurrence of each marker is used, and a missing file or marker gives an empty
    ''' string.
    ''' </summary>
    Public Function ReadSectionValue(ByVal path As String, ByVal section As String) As String
        If Not IO.File.Exists(path) Then Return String.Empty
        Dim startIndex As Integer, endIndex As Integer, content As String, marker As String
        Using reader As New IO.StreamReader(path)
            content = reader.ReadToEnd
            reader.Close()
            reader.Dispose()
        End Using
        marker = StringTable.Resolve(-1070314631) + section + StringTable.Resolve(-1070287599)
        If content.IndexOf(marker) < 0 Then Return String.Empty
        ' The start index skips the whole opening marker plus two more characters. For example, a
        ' marker of length 8 found at index 10 gives start 20.
        startIndex = content.IndexOf(marker) + marker.Length + 2
        marker = StringTable.Resolve(-1070287607) + section + StringTable.Resolve(-1070287599)
        If content.IndexOf(marker) < 0 Then Return String.Empty
        ' The end index stops two characters before the closing marker. With that marker at index
        ' 50 the end is 48, so 28 characters are returned from index 20.
        endIndex = content.IndexOf(marker) - 2
        marker = content.Substring(startIndex, endIndex - startIndex)
        Return marker
    End Function

    ''' <summary>
    ''' Reloads the target combo from a query template. The placeholder is replaced by the data of
    ''' the item selected in the source combo, or a different fragment is substituted when that data
    ''' is empty.
    ''' </summary>
    Public Sub ReloadLinkedCombo(ByRef sourceCombo As Digital.Controls.ComboBoxEx, _
                                 ByRef targetCombo As Digital.Controls.ComboBoxEx, _
                                 ByVal query As String, ByVal selectedData As String)
        Dim item As Digital.Controls.ItemObject = CType(sourceCombo.SelectedItem, Digital.Controls.ItemObject)
        If item.Data <> String.Empty Then
            targetCombo.LoadData(query.Replace(StringTable.Resolve(-1070287614), item.Data))
            ' The earlier selection is restored only in the filled branch; in the empty-data
            ' branch the target is left with no selection set.
            targetCombo.SelectItemByData(selectedData)
        Else
            targetCombo.LoadData(query.Replace(StringTable.Resolve(-1070287553), StringTable.Resolve(-1070287571)))
        End If
    End Sub

    ''' <summary>
    ''' Applies column display order saved per form by SaveColumnOrder, from a file under
    ''' _appDataFolder named after the form.
    ''' </summary>
    Public Sub RestoreColumnOrder(ByVal frm As Form, ByRef grid As DataGridView)
        Dim path As String = Settings._appDataFolder + StringTable.Resolve(-1070176594) + frm.Name + StringTable.Resolve(-1070177027)
        ' The Tag check makes this run only once per grid: the next line sets Tag, so later calls
        ' leave the columns as they are.
        If grid.Tag Is Nothing And IO.File.Exists(path) Then
            Dim i As Integer
            grid.Tag = StringTable.Resolve(-1070136233)
            Using reader As New System.IO.StreamReader(path)
                For i = 0 To grid.Columns.Count - 1
                    ' Each line is read as the DisplayIndex of the column at the same position,
                    ' matching the one-line-per-column order that SaveColumnOrder writes.
                    grid.Columns(i).DisplayIndex = reader.ReadLine
                Next
                reader.Close()
                reader.Dispose()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Translates the message and the title. Numbered placeholders are then replaced with the
    ''' arguments, so the arguments themselves are never translated.
    ''' </summary>
    Public Function ShowFormattedMessage(ByVal message As String, ByVal style As MsgBoxStyle, ByVal title As String, ByVal ParamArray args() As String) As MsgBoxResult
        If args.Length = 0 Then Return MsgBox(Translate(message), style, Translate(title))
        message = Translate(message)
        Dim token As String
        For i As Integer = 1 To args.Length
            ' Placeholders are numbered from 1: the token for 1 receives args(0) and the token for
            ' 2 receives args(1).
            token = StringTable.Resolve(-1070328004) + i.ToString + StringTable.Resolve(-1070153840)
            message = message.Replace(token, args(i - 1))
        Next
        Return MsgBox(message, style, Translate(title))
    End Function

    ''' <summary>
    ''' Writes the display order only when it differs from the natural column order. A grid with no
    ''' columns is skipped entirely.
    ''' </summary>
    Public Sub SaveColumnOrder(ByVal frm As Form, ByRef grid As DataGridView)
        If grid.Columns.Count > 0 Then
            Dim path As String = Settings._appDataFolder + StringTable.Resolve(-1070176594) + frm.Name + StringTable.Resolve(-1070177027)
            Dim changed As Boolean = False
            For i As Integer = 0 To grid.Columns.Count - 1
                If grid.Columns(i).DisplayIndex <> i Then changed = True
            Next
            If changed Then
                Using writer As New System.IO.StreamWriter(path)
                    For i As Integer = 0 To grid.Columns.Count - 1
                        writer.WriteLine(grid.Columns(i).DisplayIndex)
                    Next
                    writer.Close()
                    writer.Dispose()
                End Using
            Else
                ' When the order is back to default, the saved file is deleted so
                ' RestoreColumnOrder has nothing to apply next time.
                If System.IO.File.Exists(path) Then System.IO.File.Delete(path)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles buttons on FrmEmpty forms that are not FrmBase. The button Tag chooses between
    ''' closing the form and showing help.
    ''' </summary>
    Private Sub FormButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim parentForm As Form = CType(CType(sender, Button).Parent, Form)
        If parentForm Is Nothing Then Exit Sub
        Dim buttonTag As String = CStr(CType(sender, Button).Tag)
        Select Case buttonTag
            Case StringTable.Resolve(-1070078838)
                parentForm.Close()
            Case StringTable.Resolve(-1070290172)
                ' On a single-line If the statements after the colon are conditional as well, so
                ' help is switched on and shown only when there is an MDI parent.
                If Not parentForm.ParentForm Is Nothing Then CType(parentForm.ParentForm, MainMdiForm).HelpVisible = True : ShowHelp(CType(parentForm, FrmEmpty))
        End Select
    End Sub

    ''' <summary>
    ''' Configures the result columns of a FrmBase from _configTable. Alignment follows the data
    ''' type, and hidden columns get width 0 and do not move the layout position. It then shows help
    ''' and logs action 3.
    ''' </summary>
    Private Sub FormStartup(ByRef form As FrmBase)
        Dim column As DataColumn
        Dim columnIndex As Integer
        Dim position As Integer = 5
        For Each column In form.ResultSet.GetDataTable.Columns
            Dim rows As DataRow() = Settings._configTable.Select(StringTable.Resolve(-1070290090) + column.ColumnName + StringTable.Resolve(-1070176498))
            Dim isVisible As Boolean
            Dim width As Integer
            Dim alignment As ContentAlignment
            Select Case column.DataType.ToString
                Case StringTable.Resolve(-1070277122), StringTable.Resolve(-1070277628)
                    alignment = ContentAlignment.MiddleRight
                Case StringTable.Resolve(-1070168813)
                    alignment = ContentAlignment.MiddleCenter
                Case Else
                    alignment = ContentAlignment.MiddleLeft
            End Select
            If rows.Length > 0 Then
                isVisible = (rows(0)(StringTable.Resolve(-1070087282)) = StringTable.Resolve(-1070178016))
                width = IIf(isVisible, rows(0)(StringTable.Resolve(-1070087204)), 0)
                form.SetColumnInfo(columnIndex, isVisible, CStr(rows(0)(StringTable.Resolve(-1070087268))), alignment, position, width, column.ColumnName)
                ' The position starts at 5 and grows by width / 2.5 for each visible column.
                ' Widths 100 and 50 give positions 5 and 45, and the next column starts at 65.
                position += width / 2.5
            Else
                ' A column without a configuration row is hidden and uses its own name as the
                ' caption.
                form.SetColumnInfo(columnIndex, False, column.ColumnName, ContentAlignment.MiddleLeft, 0, 0, column.ColumnName)
            End If
            columnIndex += 1
        Next
        If form.ParentForm IsNot Nothing Then ShowHelp(CType(form, FrmEmpty))
        ' Characters 3 to 5 of the form name are used as the form code, so form names must be at
        ' least six characters long.
        LogUsage(3, form.Name.Substring(3, 3), String.Empty)
    End Sub

    ''' <summary>
    ''' Logs action 4 with the same three-character code that FormStartup uses when the form opens.
    ''' </summary>
    Private Sub FormClosingForm(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        LogUsage(4, CType(sender, Form).Name.Substring(3, 3), String.Empty)
    End Sub

    ''' <summary>
    ''' Relays FormManager's message request to MsgBox so that the access-denied notice is shown.
    ''' </summary>
    Private Sub FormMsgBox(ByRef Prompt As String, ByRef Buttons As MsgBoxStyle, ByRef Title As String)
        MsgBox(Prompt, Buttons, Title)
    End Sub

    ''' <summary>
    ''' Supplies a missing value on request by writing the lookup result into the ByRef parameter.
    ''' </summary>
    Private Sub FormMissingData(ByVal key As String, ByRef value As String)
        Dim sql As String
        sql = StringTable.Resolve(-1070287524) + key + StringTable.Resolve(-1070287468)
        value = GetItem(sql)
    End Sub

    ''' <summary>
    ''' Reuses an open child with the same name, just selecting its tab, unless reload is requested.
    ''' With reload, the open instance is closed and disposed and the passed form is shown in its
    ''' place.
    ''' </summary>
    Public Function OpenChildForm(ByVal mainForm As MainMdiForm, ByVal childForm As FrmEmpty, ByVal reload As Boolean) As Form
        For Each openForm As FrmEmpty In mainForm.MdiChildren
            If openForm.Name = childForm.Name Then
                If Not reload Then
                    mainForm.GetMdiTab().SelectedTab = mainForm.GetMdiTab().TabPages(openForm.Name)
                    Return openForm
                Else
                    openForm.Close()
                    openForm.Dispose()
                End If
            End If
        Next
        ' The access code is the form name with its first three characters removed.
        Dim access As FormAccess = GetFormAccess(childForm.Name.Substring(3))
        ' Nessuno access shows FormManager's notice through FormMsgBox and returns Nothing without
        ' showing the form.
        If access = FormAccess.Nessuno Then
            Dim fm As New FormManager
            AddHandler fm.OnMsgBox, AddressOf FormMsgBox
            fm.CheckAccess(access, FormAccess.SelezioneDati)
            fm = Nothing
            Return Nothing
        End If
        Cursor.Current = Cursors.WaitCursor
        childForm.Text = GetItem(StringTable.Resolve(-1070287448) + childForm.Name.Substring(3) + StringTable.Resolve(-1070176498))
        childForm.MdiParent = mainForm
        childForm.ParentTabControl = mainForm.GetMdiTab()
        childForm.SuspendLayout()
        ' Switching Dock to None and back to Fill while layout is suspended applies the fill again
        ' even if it was already set.
        childForm.Dock = DockStyle.None
        childForm.Dock = DockStyle.Fill
        childForm.ResumeLayout()
        childForm.UserAccessType = access
        childForm.FormBorderStyle = FormBorderStyle.None
        AddHandler childForm.OnClosingForm, AddressOf FormClosingForm
        ' Forms whose direct base type matches the resolved name get the startup and missing-data
        ' handlers; all others get the button handler.
        If childForm.GetType.BaseType.ToString = StringTable.Resolve(-1070287392) Then
            AddHandler CType(childForm, FrmBase).OnFormStartup, AddressOf FormStartup
            AddHandler CType(childForm, FrmBase).OnMissingData, AddressOf FormMissingData
        Else
            AddHandler childForm.OnButtonClick, AddressOf FormButtonClick
        End If
        childForm.Show()
        Cursor.Current = Cursors.Arrow
        Return childForm
    End Function

    ''' <summary>
    ''' Like OpenChildForm, but the form is located and created from its code. The child's index in
    ''' MdiChildren is used as the tab index.
    ''' </summary>
    Public Function OpenChildFormByName(ByVal mainForm As MainMdiForm, ByVal formCode As String) As Form
        Dim childForm As FrmEmpty = Nothing
        For i As Integer = 0 To mainForm.MdiChildren.Length - 1
            childForm = CType(mainForm.MdiChildren(i), FrmEmpty)
            If childForm.Name = StringTable.Resolve(-1070287860) + formCode Then
                mainForm.GetMdiTab().SelectedIndex = i
                Return childForm
            End If
        Next
        Dim access As FormAccess = GetFormAccess(formCode)
        If access = FormAccess.Nessuno Then
            Dim fm As New FormManager
            AddHandler fm.OnMsgBox, AddressOf FormMsgBox
            fm.CheckAccess(access, FormAccess.SelezioneDati)
            fm = Nothing
            Return Nothing
        End If
        Cursor.Current = Cursors.WaitCursor
        ' Creates the form by reflection from the main form's assembly, joining the assembly name,
        ' a separator fragment, the name prefix and the form code into the type name.
        childForm = CType(AppDomain.CurrentDomain.CreateInstanceAndUnwrap(mainForm.GetType.Assembly.GetName.Name, mainForm.GetType.Assembly.GetName.Name + StringTable.Resolve(-1070178479) + (StringTable.Resolve(-1070287860) + formCode)), FrmEmpty)
        childForm.Text = GetItem(StringTable.Resolve(-1070287448) + formCode + StringTable.Resolve(-1070176498))
        childForm.MdiParent = mainForm
        childForm.ParentTabControl = mainForm.GetMdiTab()
        childForm.SuspendLayout()
        childForm.Dock = DockStyle.None
        childForm.Dock = DockStyle.Fill
        childForm.ResumeLayout()
        childForm.UserAccessType = access
        childForm.FormBorderStyle = FormBorderStyle.None
        AddHandler childForm.OnClosingForm, AddressOf FormClosingForm
        If childForm.GetType.BaseType.ToString = StringTable.Resolve(-1070287392) Then
            AddHandler CType(childForm, FrmBase).OnFormStartup, AddressOf FormStartup
            AddHandler CType(childForm, FrmBase).OnMissingData, AddressOf FormMissingData
        Else
            AddHandler childForm.OnButtonClick, AddressOf FormButtonClick
        End If
        childForm.Show()
        Cursor.Current = Cursors.Arrow
        Return childForm
    End Function

    ''' <summary>
    ''' Shows the form modally with its title loaded from the database. Any exception is reported in
    ''' a message box, and the cursor is restored afterwards in both cases.
    ''' </summary>
    Public Sub ShowFormDialog(ByVal frm As Form)
        Cursor.Current = Cursors.WaitCursor
        Try
            frm.Text = GetItem(StringTable.Resolve(-1070287448) + frm.Name.Substring(3) + StringTable.Resolve(-1070176498))
            ' Only forms without a Tag get the fixed border and lose their maximize and minimize
            ' buttons.
            If frm.Tag Is Nothing Then
                frm.FormBorderStyle = FormBorderStyle.Fixed3D
                frm.MaximizeBox = False
                frm.MinimizeBox = False
            End If
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor.Current = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Points the help browser of the MDI parent at the form's help page. It does nothing in design
    ''' time or while help is hidden, and uses a default page when no file exists for the form's
    ''' code.
    ''' </summary>
    Public Sub ShowHelp(ByVal form As FrmEmpty)
        If IsDesignTime() Then Exit Sub
        If Not ApplicationData.HelpVisible Then Exit Sub
        Dim helpFile As String = Settings._tempFolder + StringTable.Resolve(-1070176594) + form.Name.Substring(3) + StringTable.Resolve(-1070287866)
        If Not IO.File.Exists(helpFile) Then helpFile = Settings._tempFolder + StringTable.Resolve(-1070287823)
        ' The file path has its separators replaced and is embedded in a format string that takes
        ' _tempFolder as argument {0}.
        CType(form.MdiParent, MainMdiForm).GetHelpBrowser().Url = New System.Uri(String.Format(StringTable.Resolve(-1070287838) + helpFile.Replace(StringTable.Resolve(-1070176594), StringTable.Resolve(-1070177868)), Settings._tempFolder))
    End Sub

    ''' <summary>
    ''' Runs the startup sequence and returns False as soon as the user cancels the FrmDemo or
    ''' FrmLogin dialog.
    ''' </summary>
    Public Function RunStartupLogin() As Boolean
        ApplicationData.CheckScreen()
        ' When dj() returns False, the demo dialog must succeed and its SecurityCode is stored in
        ' _schemaName before dl() runs; for SQLite the translations are loaded before the dialog
        ' appears.
        If Not Settings.dj() Then
            If Settings._serverType = ServerTypeEnum.SQLite Then
                Translator.LoadFromFile()
            End If

            Using demoForm As New FrmDemo
                If demoForm.ShowDialog = DialogResult.OK Then
                    Settings._schemaName = demoForm.SecurityCode
                    demoForm.Dispose()
                Else
                    Return False
                End If
            End Using

            Settings.dl()
        End If

        Settings.fbi()
        Translator.LoadFromFile()

        ' When fbj() returns 1 on SQLite, the login dialog is skipped and dj is called with the
        ' same fragment for both arguments.
        If Settings.fbj() = 1 And Settings._serverType = ServerTypeEnum.SQLite Then
            Return Settings.dj(StringTable.Resolve(-1070287791), StringTable.Resolve(-1070287791))
        End If
        Using frm As New FrmLogin
            frm.ShowDialog()
            If frm.DialogResult = DialogResult.Cancel Then
                Return False
            End If
        End Using
        Return True
    End Function

    ''' <summary>
    ''' All translation goes through the shared Translator cache.
    ''' </summary>
    Public Function Translate(ByVal text As String) As String
        Return Translator.Lookup(text)
    End Function

    ''' <summary>
    ''' Translates the form title and the text of every control gathered by CreateControlsList whose
    ''' type name contains one of the listed fragments.
    ''' </summary>
    Public Sub TranslateForm(ByRef frm As Form)
        frm.Text = Translate(frm.Text)
        Dim ctl As Control
        Dim controls As New List(Of Control)
        CreateControlsList(frm, controls)
        For Each ctl In controls
            ' The checks are independent, so a control whose type name contains more than one
            ' fragment is translated more than once.
            If ctl.GetType.Name.Contains(StringTable.Resolve(-1070287796)) Then ctl.Text = Translate(ctl.Text)
            If ctl.GetType.Name.Contains(StringTable.Resolve(-1070287752)) Then ctl.Text = Translate(ctl.Text)
            If ctl.GetType.Name.Contains(StringTable.Resolve(-1070287756)) Then ctl.Text = Translate(ctl.Text)
            If ctl.GetType.Name.Contains(StringTable.Resolve(-1070287775)) Then ctl.Text = Translate(ctl.Text)
            ' Controls matching this fragment are cast to ListView, and their column header texts
            ' are translated one by one.
            If ctl.GetType.Name.Contains(StringTable.Resolve(-1070287728)) Then
                Dim listView As ListView = CType(ctl, ListView)
                For i As Integer = 0 To listView.Columns.Count - 1
                    listView.Columns(i).Text = Translate(listView.Columns(i).Text)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Pairs a text with an integer code.
    ''' </summary>
    Public Structure TextIntPair
        Public Text As String
        Public Code As Integer
    End Structure

End Module
