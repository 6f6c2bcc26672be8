' Lists records in a grid, filtered by the controls in CtrlList. From that list it opens single
' records, prints documents, exports to a spreadsheet, passes ids to an exporter or an invoice
' print form, and generates new numbered records. FindData and ExportData both run queries on the
' shared BD cursor. ResetData starts BD when the form loads, so it must run before either of them.
' The grid's id column becomes a comma-joined id list that the SQL of every batch action uses.
' During an export, Exp reports warnings and progress back through ChangeMessage and ChangeBar.
Imports Digital
Imports Digital.Forms
Imports Digital.Controls
Imports Digital.Utils

Public Class RecordGenerationForm
    Inherits Digital.Forms.FrmGraphics

#Region " Declarations "

    ''' <summary>
    ''' Shared cursor. ResetData starts it, FindData fills the grid from it, and ExportData later
    ''' reuses it as the outer loop over source records.
    ''' </summary>
    Dim BD As New Digital.Database.DBase
    ''' <summary>
    ''' Declared WithEvents so that its RecordWarning and ProgressChanged events reach ChangeMessage
    ''' and ChangeBar.
    ''' </summary>
    Dim WithEvents Exp As New ReportExporter(ReportExporter.ExportFormat.Standard)
    ''' <summary>
    ''' Warning text collected by ChangeMessage during an export. ExportButton_Click clears it
    ''' before the export and shows it afterwards.
    ''' </summary>
    Dim ErrMesg As String
    ''' <summary>
    ''' Count of warnings already added to ErrMesg. ChangeMessage uses it to cap the list.
    ''' </summary>
    Dim NumTotal As Integer

#End Region

#Region " New "

    Public Sub New()
        Call InitializeComponent()
    End Sub

#End Region

#Region " Translate "

    ''' <summary>
    ''' Runs for each control the base form raises OnTranslate for, and replaces the control's
    ''' caption with its translation.
    ''' </summary>
    Private Sub MyClass_Translate(ByRef Ctrl As Control) Handles MyBase.OnTranslate

        Ctrl.Text = AppHelper.Translate(Ctrl.Text)

    End Sub

#End Region

#Region " Load "

    ''' <summary>
    ''' Loading the form only resets the filters and opens the connection. The grid stays empty
    ''' until FindData runs.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call ResetData()
    End Sub

#End Region

#Region " Buttons "

    Private Sub CopyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyButton.Click
        Call ExportData()
    End Sub

    Private Sub DocsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsButton.Click

        ' An empty grid must stop here, because the Substring below removes one trailing separator
        ' and would fail on an empty string.
        If Grid.Rows.Count = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070077059), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
            Exit Sub
        End If

        Dim vSelection As String = String.Empty
        Dim Rin As Integer

        Dim VDlg622 As New PrintSelectionDialog

        ' Joins every grid row's id, not just the selected rows, with a one-character separator.
        ' The Substring then drops the last separator.
        For Rin = 0 To Grid.Rows.Count - 1
            vSelection += Grid.Rows(Rin).Cells(StringTable.Resolve(-1070170979)).Value & StringTable.Resolve(-1070183041)
        Next

        vSelection = vSelection.Substring(0, vSelection.Length - 1)

        VDlg622.SelectedItems = vSelection
        VDlg622.ShowDialog()

        ' Only after the dialog reports a printed document are those ids removed from
        ' DocFaseElement. The grid is then reloaded so it reflects the deletion.
        If VDlg622.DocumentPrinted = True Then
            Dim vSql As String = "Delete From DocFaseElement where iddocFase in (" + vSelection + ")"
            Digital.Utils.Utils.ExecuteQuery(vSql)
            Call FindData()
        End If
        VDlg622.Dispose()

    End Sub

    Private Sub ExcelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelButton.Click

        If Grid.Rows.Count > 0 Then
            ' Assumes the grid is bound to a DataTable, as LoadGridFromDatabase leaves it.
            Call AppHelper.ExportDataTable(CType(Grid.DataSource, DataTable))
        Else
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070077059), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
        End If

    End Sub

    Private Sub ExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        ' Forms opened with insert-only access may not run batch exports.
        If AccessType = Digital.Forms.FormManager.FormAccess.OnlyIns Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070077032), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
            Exit Sub
        End If

        If Grid.SelectedRows.Count = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070076972), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
            Exit Sub
        End If

        Dim VDlg81 As New CodeSelectionDialog
        VDlg81.DefaultValues = "Emision Factura;Envio Recibo"
        ' Cancelling the code dialog ends the action before any state is reset.
        If VDlg81.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' enviamos las facturas seleccionadas
        Dim Selection As String = VDlg81.Selection

        Dim Row As DataGridViewRow
        Dim vSelection As String = "("
        ' The id list is built from every row in the grid. The selected-row check above only gates
        ' entry.
        For Each Row In Grid.Rows
            vSelection += Row.Cells(StringTable.Resolve(-1070170979)).Value.ToString + StringTable.Resolve(-1070183041)
        Next
        vSelection = vSelection.Substring(0, vSelection.Length - 1) + ")"
        ' The warning buffer is reset so that ChangeMessage starts a fresh list for this export.
        NumTotal = 0
        ErrMesg = String.Empty
        Bar.Visible = True
        ' Only these three codes trigger work. Any other selection leaves the grid untouched, and
        ' the empty warning buffer means no message is shown.
        Select Case Selection
            Case "Bonificar"
                Exp.ExportTextFiles(vSelection)
            Case "Impresion"
                Exp.ExportExcel(vSelection)

            Case "Emision Factura"
                Dim Frm801 As New InvoicePrintForm
                Frm801.PrintType = "Factura"
                Frm801.Selection = vSelection
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), Frm801, False)
        End Select

        ' Bar was shown for the exporter's progress events and is hidden once the chosen action
        ' returns.
        Bar.Visible = False
        If ErrMesg <> String.Empty Then
            AppHelper.ShowFormattedMessage(ErrMesg, MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
        End If

    End Sub

    Private Sub FindButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindButton.Click
        Call FindData()
    End Sub

    Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton.Click

        ' Opening needs exactly one selected row. Zero or several rows produce a warning instead.
        If Grid.SelectedRows.Count = 1 Then
            Dim vId As String = Grid.SelectedRows(0).Cells(StringTable.Resolve(-1070170979)).Value.ToString
            Dim VFrm621 As New PaymentRecordForm
            VFrm621.IdRecord = vId
            AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), VFrm621, False)
        Else
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070077431), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
        End If

    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        ' A double click reuses the open logic, including its single-selection check.
        Call OpenButton_Click(OpenButton, Nothing)
    End Sub

#End Region

#Region " FiltersKeyChar "

    Private Sub NumberBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxEx3.KeyPress

        ' Lets only digits and control characters through, so Backspace and Tab still work while
        ' letters and punctuation are discarded.
        If (e.KeyChar < "0" Or e.KeyChar > "9") And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

#End Region

#Region " ChangeMessage "

    Private Sub ChangeMessage(ByVal Message As String) Handles Exp.RecordWarning

        ' Adds up to eleven messages, one per line, while NumTotal goes from 0 to 10. After that a
        ' single suffix is appended instead, and only while ErrMesg lacks the text the check
        ' resolves.
        If NumTotal <= 10 Then
            If NumTotal > 0 Then
                ErrMesg += vbCrLf
            End If
            ErrMesg += Message
            NumTotal += 1
        ElseIf Not ErrMesg.Contains(StringTable.Resolve(-1070077405)) Then
            ErrMesg += StringTable.Resolve(-1070077347)
        End If

    End Sub

#End Region

#Region " ChangeBar "

    Private Sub ChangeBar(ByVal f As Integer, ByVal f2 As Integer) Handles Exp.ProgressChanged
        ' Maximum is set before Value, so a value that only fits the new maximum is not checked
        ' against the old one.
        Bar.Maximum = f2
        Bar.Value = f
    End Sub

#End Region

#Region " Export Data "

    Private Sub ExportData()

        Dim vYear As Integer
        Dim nYear As Integer
        Dim va As Integer
        Dim Prev As Integer
        Dim Numb As Integer
        Dim Fact As Integer
        Dim ItemDate As DateTime
        Dim y2 As Boolean
        Dim Dialog As New GenerationOptionsDialog
        Dim I As Integer
        Dim vTrain As Integer
        Dim vArray As New List(Of Integer)
        Dim NumTrains As Integer
        Dim NumPrefix As Integer
        Dim NumItem As Integer
        Dim NumEmpr As Integer
        Dim J As Integer
        Dim BDEmp As Digital.Database.DBase
        Dim BDPrev As Digital.Database.DBase
        Dim BDate As Digital.Database.DBase
        Dim Codigo As String
        Dim SQL As String
        Dim vSelection As String = "("

        ' Collects distinct ids into vArray, so an id appearing on several rows is counted and
        ' exported once. NumTrains is therefore the number of distinct ids.
        For I = 0 To Grid.Rows.Count - 1
            vTrain = CInt(Grid.Rows(I).Cells(StringTable.Resolve(-1070170979)).Value)
            If Not vArray.Contains(vTrain) Then
                vArray.Add(vTrain)
                vSelection += vTrain.ToString + StringTable.Resolve(-1070183041)
            End If
        Next

        vSelection = vSelection.Substring(0, vSelection.Length - 1) + ")"

        NumTrains = vArray.Count

        ' On an empty grid the string built above is just ")", but it is never used because the
        ' method exits here.
        If Grid.Rows.Count = 0 Then
            AppHelper.ShowFormattedMessage("No hay facturas que importar !", MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
            Exit Sub
        End If

        If AppHelper.ShowFormattedMessage("Quieres exportar las " + NumTrains.ToString + " facturas seleccionadas", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145)) = MsgBoxResult.No Then Exit Sub
        If Dialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        BDate = New Digital.Database.DBase
        BDEmp = New Digital.Database.DBase
        BDPrev = New Digital.Database.DBase
        ' Three extra cursors are opened so that inserts, per-record line reads and lookups do not
        ' disturb BD, which walks the source rows.
        BDate.Start(Digital.ApplicationData.DbEnv)
        BDEmp.Start(Digital.ApplicationData.DbEnv)
        BDPrev.Start(Digital.ApplicationData.DbEnv)

        ' Calculos preeliminares
        nYear = Dialog.YearSelected
        ' Starting counters. NumEmpr and NumItem come from helper calls for the chosen year. Prev
        ' and Fact are taken as the value GetItem returns, converted by CIntEx, plus one.
        NumEmpr = AppHelper.GetOrCreateId(nYear)
        vYear = Dialog.YearSelected
        NumItem = AppHelper.GetNextNumber(vYear, StringTable.Resolve(-1070326541))
        SQL = StringTable.Resolve(-1070327129)
        Prev = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(SQL)) + 1
        SQL = StringTable.Resolve(-1070327067)
        Fact = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(SQL)) + 1
        SQL = StringTable.Resolve(-1070275295)
        Numb = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(SQL)) + 1

        SQL = StringTable.Resolve(-1070275224)
        ' Opens BDate on a query, so that NewRecord and UpdateRecord below have a target table.
        BDate.SQL(SQL)
        GraphicLabel2.Text = AppHelper.Translate(StringTable.Resolve(-1070275474))
        Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor

        ' Recogemos
        SQL = StringTable.Resolve(-1070275397) + vSelection
        ' With NoRepeat, an extra clause containing the selected year is appended to the source
        ' query.
        If Dialog.NoRepeat Then
            SQL += StringTable.Resolve(-1070274627) + CStr(Dialog.YearSelected) + ")"
        End If

        BD.SQL(SQL)
        For I = 0 To BD.Rows - 1
            BDate.NewRecord()
            ' Each new record takes the current Prev, NumEmpr and NumItem values. All three are
            ' advanced once per source row further down.
            BDate.SetValue(StringTable.Resolve(-1070170979), Prev)
            BDate.SetValue(StringTable.Resolve(-1070129294), nYear)
            BDate.SetValue(StringTable.Resolve(-1070158450), NumEmpr)
            BDate.SetValue(StringTable.Resolve(-1070129997), vYear)
            BDate.SetValue(StringTable.Resolve(-1070130074), NumItem)
            SQL = StringTable.Resolve(-1070101849) + AppHelper.Settings.CompanyCode + StringTable.Resolve(-1070176498)
            NumPrefix = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(SQL))
            Codigo = Format(NumPrefix, StringTable.Resolve(-1070161785)) + Today.Year.ToString + Format(Today.Month, "00") + Format(Prev, StringTable.Resolve(-1070161785))
            ' Appends a two-digit check value equal to the numeric code modulo 93. For example, a
            ' code of 1234 gives 1234 mod 93 = 25, so "25" is appended. Codigo must fit in a Long
            ' for CLng to succeed.
            va = CInt(CLng(Codigo) Mod 93L)
            Codigo += va.ToString("00")
            BDate.SetValue(StringTable.Resolve(-1070179221), Codigo)
            BDate.SetValue(StringTable.Resolve(-1070129264), CStr(Date.Today))

            Select Case Dialog.Selection
                ' Mode 1 keeps the source record's month and day but moves them to the selected
                ' year: 15/03 with year 2024 becomes 2024-03-15. A missing source date falls back
                ' to the year plus a fixed suffix and sets y2.
                Case 1
                    If BD.GetValue(StringTable.Resolve(-1070183446)) <> String.Empty Then
                        ItemDate = CDate(CStr(Dialog.YearSelected) + "-" + CDate(BD.GetValue(StringTable.Resolve(-1070183446))).Month.ToString("00") + "-" + CDate(BD.GetValue(StringTable.Resolve(-1070183446))).Day.ToString("00"))
                    Else
                        ItemDate = CDate(CStr(Dialog.YearSelected) + StringTable.Resolve(-1070275017))
                        y2 = True
                    End If

                ' Mode 2 uses the same dialog date for every record. Any other mode leaves
                ' ItemDate as it was in the previous iteration.
                Case 2
                    ItemDate = Dialog.DateSelected
            End Select
            BDate.SetValue(StringTable.Resolve(-1070183446), CStr(ItemDate))
            BDate.SetValue(StringTable.Resolve(-1070130088), 1)
            BDate.SetValue(StringTable.Resolve(-1070326600), BD.GetValue(StringTable.Resolve(-1070326600)))
            BDate.SetValue(StringTable.Resolve(-1070183767), BD.GetValue(StringTable.Resolve(-1070183767)))
            BDate.UpdateRecord(StringTable.Resolve(-1070326541))

            ' These counters are advanced after the insert, so that after the loop NumEmpr holds
            ' the next free number. That is the value stored below and shown in the message.
            NumEmpr += 1
            NumItem += 1

            ' Reads the current source record's lines while BD is still on that row. BD.MoveNext
            ' therefore has to come after this inner loop.
            SQL = StringTable.Resolve(-1070275036) + BD.GetValue(StringTable.Resolve(-1070170979))
            BDPrev.SQL(SQL)
            For J = 0 To BDPrev.Rows - 1
                Dim vType As String = BDPrev.GetValue(StringTable.Resolve(-1070179439))
                If vType = StringTable.Resolve(-1070178300) Then
                    SQL = StringTable.Resolve(-1070274974) + BDPrev.GetValue(StringTable.Resolve(-1070179221))
                    BDEmp.SQL(SQL)
                    ' Statements run only for lines of the matched type whose looked-up row exists
                    ' and has a value other than the excluded one. Fact advances only for those
                    ' lines.
                    If BDEmp.Rows > 0 Then
                        If BDEmp.GetValue(StringTable.Resolve(-1070129747)) <> StringTable.Resolve(-1070178016) Then
                            SQL = StringTable.Resolve(-1070274906)
                            SQL = SQL + StringTable.Resolve(-1070116269) + CStr(Fact) + StringTable.Resolve(-1070276216) + Date.Today.ToString(StringTable.Resolve(-1070176815)) + StringTable.Resolve(-1070276125) + ItemDate.ToString(StringTable.Resolve(-1070176815)) + StringTable.Resolve(-1070276608) + BDPrev.GetValue(StringTable.Resolve(-1070179221)) + ")"
                            Digital.Utils.Utils.ExecuteQuery(SQL)
                            SQL = StringTable.Resolve(-1070276422)
                            SQL = SQL + StringTable.Resolve(-1070116269) + CStr(Fact) + StringTable.Resolve(-1070276354) + BDPrev.GetValue(StringTable.Resolve(-1070179221)) + ")"
                            Digital.Utils.Utils.ExecuteQuery(SQL)
                            ' Each qualifying line gets the current Fact number. The third
                            ' statement links that number to the new record's Prev id.
                            SQL = StringTable.Resolve(-1070275794) + CStr(Prev) + StringTable.Resolve(-1070174699) + CStr(Fact) + StringTable.Resolve(-1070275689) + CStr(Fact) + ")"
                            Digital.Utils.Utils.ExecuteQuery(SQL)
                            Fact += 1
                        End If
                    End If
                End If
                BDPrev.MoveNext()
            Next

            Prev += 1
            BD.MoveNext()

            ' The progress text replaces two placeholders with the count of rows processed and the
            ' total. DoEvents lets the label repaint during the loop.
            GraphicLabel2.Text = AppHelper.Translate(StringTable.Resolve(-1070275620)).Replace(StringTable.Resolve(-1070160380), (I + 1).ToString).Replace(StringTable.Resolve(-1070167410), CStr(BD.Rows))
            Application.DoEvents()

        Next

        ' Stores the final NumEmpr for the year, so the next generation continues from there.
        SQL = StringTable.Resolve(-1070275586) + NumEmpr.ToString + StringTable.Resolve(-1070276078) + CStr(nYear)
        Digital.Utils.Utils.ExecuteQuery(SQL)
        Me.Cursor = Cursors.Arrow

        ' y2 stays True once any record has used the fallback date. In that case the summary
        ' carries an extra suffix.
        If y2 = False Then
            AppHelper.ShowFormattedMessage(CStr(BD.Rows) + StringTable.Resolve(-1070276091) + NumEmpr.ToString + "-" + nYear.ToString, MsgBoxStyle.Information, StringTable.Resolve(-1070178145))
        Else
            AppHelper.ShowFormattedMessage(CStr(BD.Rows) + StringTable.Resolve(-1070276091) + NumEmpr.ToString + "-" + nYear.ToString + StringTable.Resolve(-1070275973), MsgBoxStyle.Information, StringTable.Resolve(-1070178145))
        End If

        GraphicLabel2.Text = String.Empty

    End Sub

#End Region

#Region " FindData "

    Private Sub FindData()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Two queries are built side by side: Sql lists the rows and SqlTotal returns one scalar
        ' for TotalLabel. Each filter control adds the same clause to both, using its Tag as the
        ' column expression.
        Dim Sql As String = StringTable.Resolve(-1070275893)
        Dim SqlTotal As String = StringTable.Resolve(-1070273032)

        Dim vCol As Control

        For Each vCol In CtrlList
            If TypeOf vCol Is DateBox Then
                Dim OCtrl As DateBox = vCol
                Dim VDate As String = OCtrl.DateValue
                ' An empty DateValue means the date filter is off, even though the box still shows
                ' a date.
                If VDate <> String.Empty Then
                    Sql += " and " & vCol.Tag & StringTable.Resolve(-1070176498) & VDate & "'"
                End If

                If VDate <> String.Empty Then
                    SqlTotal += " and " & vCol.Tag & StringTable.Resolve(-1070176498) & VDate & "'"
                End If
            End If

            If TypeOf vCol Is ComboBoxEx Then
                Dim OCtrl As ComboBoxEx = vCol
                Dim Itm As ItemObject = OCtrl.SelectedItem
                ' Only the part of the item data before the first "/" is compared. For example,
                ' data "12/North" filters on 12.
                If Itm.Data <> String.Empty Then
                    Sql += " and " & vCol.Tag & StringTable.Resolve(-1070074850) & Itm.Data.Split("/"c)(0)
                End If

                If Itm.Data <> String.Empty Then
                    SqlTotal += " and " & vCol.Tag & StringTable.Resolve(-1070074850) & Itm.Data.Split("/"c)(0)
                End If
            End If

            If TypeOf vCol Is TextBoxEx And Not TypeOf vCol Is NumberBox Then
                Dim OCtrl As TextBoxEx = vCol
                Dim VText As String = OCtrl.Text
                If VText <> String.Empty Then
                    ' Single quotes are doubled for the LIKE pattern, so O'Neil is searched as
                    ' O''Neil.
                    Sql += " and " & vCol.Tag & " like '%" & VText.Replace("'", "''") & "%'"
                End If

                If VText <> String.Empty Then
                    SqlTotal += " and " & vCol.Tag & " like '%" & VText.Replace("'", "''") & "%'"
                End If
            End If

            If TypeOf vCol Is NumberBox Then
                Dim OCtrl As NumberBox = vCol
                Dim VText As String = OCtrl.Text
                If VText <> String.Empty Then
                    Dim VNumber As Double
                    ' Reads the number in the user's culture and rewrites it in invariant form.
                    ' Under a comma-decimal culture, "1.234,5" becomes "1234.5". Unparseable, NaN
                    ' or infinite input drops the filter.
                    If Double.TryParse(VText, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.CurrentCulture, VNumber) _
                        AndAlso Not Double.IsNaN(VNumber) AndAlso Not Double.IsInfinity(VNumber) Then
                        VText = VNumber.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    Else
                        VText = String.Empty
                    End If
                End If

                If VText <> String.Empty Then
                    Sql += " and " & vCol.Tag & VText & StringTable.Resolve(-1070173066)
                End If

                If VText <> String.Empty Then
                    SqlTotal += " and " & vCol.Tag & VText & StringTable.Resolve(-1070173066)
                End If
            End If
        Next

        ' Only the row query is ordered. SqlTotal returns a single value, so it needs no ordering.
        Sql += " order by idTrain desc"

        BD.SQL(Sql)
        Call AppHelper.LoadGridFromDatabase(Grid, BD)

        GraphicLabel2.Text = CStr(BD.Rows) + StringTable.Resolve(-1070074810)

        ' The total is shown with thousands grouping and two decimals, for example 1234567.8 as
        ' 1,234,567.80.
        TotalLabel.Text = Digital.Utils.Utils.CDblEx(Digital.Utils.Utils.GetItem(SqlTotal)).ToString("#,###,##0.00")

        System.Windows.Forms.Cursor.Current = Cursors.Arrow

    End Sub

#End Region

#Region " ResetData "

    Private Sub ResetData()

        ' Starting BD here is what lets FindData and ExportData issue queries later.
        BD.Start(Digital.ApplicationData.DbEnv)

        ComboBox2.LoadData(StringTable.Resolve(-1070130922))
        ' Index 1 selects the second loaded entry as the default filter.
        ComboBox2.SelectedIndex = 1

        Dim Ctrl As Control

        For Each Ctrl In CtrlList

            If TypeOf Ctrl Is DateBox Then
                Dim OCtrl As DateBox = Ctrl
                ' DateValue is cleared so that no date filter applies, while Value shows today.
                OCtrl.DateValue = String.Empty
                OCtrl.Value = Date.Today
            End If

            If TypeOf Ctrl Is NumberBox Then
                ' Number filters are cleared. Text and combo filters keep their current contents.
                Dim OCtrl As NumberBox = Ctrl
                OCtrl.Text = String.Empty
            End If
        Next

    End Sub

#End Region

End Class
