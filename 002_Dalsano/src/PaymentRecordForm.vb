''' <summary>
''' Edits one record of the Bollette_Utenze table, driven by the events of the FrmBase base form.
''' OnCustomInit narrows the loading query with IdRecord. OnNewData and OnInsertModifyData fill the
''' locked and generated fields, and OnUpdateData writes the linked rows in
''' Ripartizioni_totale_condomini. The parameterless WriteEvent rebuilds both list views, the linked
''' drop-down and the latest payment date from the current row of rs; it runs after data loads, on
''' the delete event and after a list button. Values taken from rs and from list items are put into
''' SQL text through SqlText.
''' </summary>
Public Class PaymentRecordForm
    Inherits Digital.Forms.FrmBase

    ''' <summary>
    ''' Holds a whole WHERE condition, not a bare key: SetCompleteSql appends it verbatim after
    ''' "where", and an empty value leaves the base query as it is.
    ''' </summary>
    Public IdRecord As String  'identificativo del record da editare

    Public Sub New()

        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        StartEmpty = True
        ' TableName also feeds GetNextSequence, GetNextNumber and the tabella value of the INSERT
        ' in WriteEvent.
        TableName = "Bollette_Utenze"
    End Sub

    Private Sub TranslateControl(ByRef ctl As Control) Handles Me.OnTranslate
        ctl.Text = AppHelper.Translate(ctl.Text)
    End Sub

    Private Sub SetCompleteSql(ByRef sql As String) Handles Me.OnCustomInit
        If IdRecord <> String.Empty Then
            ' A condition that names ID_ID_tabellarilevamento is run against the view
            ' v_bollette_utenze; any other condition is run against the Bollette_Utenze table.
            If IdRecord.Contains("ID_ID_tabellarilevamento") Then
                sql = "SELECT * FROM v_bollette_utenze" & " where " & IdRecord
            Else
                sql = "SELECT * FROM Bollette_Utenze" & " where " & IdRecord
            End If
        End If
    End Sub

    Private Sub InsertModifiy() Handles Me.OnDeleteData
        ' Rebuilds the lists from the current row, then reloads rs and moves back to the position
        ' saved before the reload.
        WriteEvent()
        Dim bm As Integer
        ' The bookmark must be read before Refresh, because SetBookmark needs it to return to the
        ' same position afterwards.
        bm = rs.GetBookmark()

        rs.Refresh()
        rs.SetBookmark(bm)
    End Sub

    'definisci valori predefiniti (caso inserimento)
    Private Sub SetCustomValue(ByVal newData As Boolean) Handles Me.OnInsertModifyData
        If newData = True Then
            ' Only on insert, replaces the -1 and 0 placeholders set in AlwaysSetCustomValue.
            ' YearBox and SearchNumberBox both hold the current year, and CInt throws if either is
            ' not numeric.
            PrimaryKeyBox.Value = CStr(AppHelper.GetNextSequence(TableName))
            ReceiptNumberBox.Value = CStr(AppHelper.GetOrCreateId(CInt(YearBox.Value)))
            SearchYearBox.Value = CStr(AppHelper.GetNextNumber(CInt(SearchNumberBox.Value), TableName))
        End If
    End Sub
    Private Sub Preview() Handles Me.OnLoadData
        ' Refreshes the lists and labels every time the base form loads data.
        WriteEvent()
    End Sub
    'definisci valori non modificabili dall'utente
    Private Sub AlwaysSetCustomValue() Handles Me.OnNewData
        ' Locked fields: the key and the counters keep placeholders until SetCustomValue fills
        ' them on insert.
        PrimaryKeyBox.Value = -1
        PrimaryKeyBox.ReadOnly = True
        YearBox.Value = Today.Year
        YearBox.ReadOnly = True
        ReceiptNumberBox.Value = 0
        ReceiptNumberBox.ReadOnly = True
        SearchNumberBox.Value = Today.Year
        SearchNumberBox.ReadOnly = True
        SearchYearBox.Value = 0
        SearchYearBox.ReadOnly = True
        TypeComboBox.SelectedIndex = TypeComboBox.FindString("abitazione civile")
        ' A new record has no linked rows yet, so both lists start empty.
        PrimaryListView.Items.Clear()
        SecondaryListView.Items.Clear()
    End Sub
    'riempi le combobox
    Private Sub SetComboSQL() Handles Me.OnSetControls
        ' Only system types reserved as 'tipo_lettura' for 'utenze' are offered.
        TypeComboBox.LoadData("SELECT denominazione, autonumber FROM tiposistema WHERE riservato_codice = 'tipo_lettura' AND tiposistema.nome = 'utenze'")
    End Sub

    'gestione della scrittura
    Private Sub WriteEvent(ByVal insert As Boolean) Handles Me.OnUpdateData
        Dim cmd As String
        Dim nr As Integer
        Dim titolo As String
        If insert Then 'inserimento
            cmd = "SELECT autonumber FROM tntiporilevamento WHERE riservato_codice = '" + SqlText(AppHelper.Settings.cp) + "'"
            nr = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(cmd))
            ' The code is the type number (4 digits), the year, the month (2 digits) and the key
            ' (4 digits), 14 digits in all, which fit in a Long. A key above 9999 makes it longer.
            titolo = Format(nr, "0000") + Today.Year.ToString + Format(Today.Month, "00") + Format(CInt(PrimaryKeyBox.Value), "0000")
            ' A check value from 0 to 92 is appended in two digits, so a remainder of 7 becomes
            ' "07" and the code ends up 16 characters long.
            nr = CLng(titolo) Mod 93
            titolo = titolo + nr.ToString("00")
            ReasonLookupLabel.Text = titolo
            ' Registers the new record with tabella = TableName, riga = the generated code and
            ' Totale = the primary key, using INSERT ... SELECT with no FROM.
            cmd = "INSERT INTO Ripartizioni_totale_condomini(tabella, riga, Totale) SELECT '" + TableName + "','" + titolo + "'," + PrimaryKeyBox.Value
            Digital.Utils.Utils.ExecuteQuery(cmd)
        Else 'modifica
            Dim desc As String
            If rs.GetValue("revoca_data") <> String.Empty Then
                ' When a revocation date exists, desc reads "Utenze " plus that date as
                ' dd/MM/yyyy. It is joined to ID_tipololettura with no separator.
                desc = "Utenze " + CDate(rs.GetValue("revoca_data")).ToString("dd/MM/yyyy")
            Else
                desc = String.Empty
            End If
            ' The same text goes into totale for the 'utenze' rows and into desc_tabella for the
            ' 'cond' rows whose riga is this record's autonumber. These are the columns that
            ' WriteEvent later filters on.
            cmd = "UPDATE Ripartizioni_totale_condomini SET totale  = '" + SqlText(rs.GetValue("ID_tipololettura")) + desc + "' WHERE riga = '" + SqlText(rs.GetValue("autonumber")) + "' and tabella = 'utenze'"
            Digital.Utils.Utils.ExecuteQuery(cmd)
            cmd = "UPDATE Ripartizioni_totale_condomini SET desc_tabella  = '" + SqlText(rs.GetValue("ID_tipololettura")) + desc + "' WHERE riga = '" + SqlText(rs.GetValue("autonumber")) + "' and tabella = 'cond'"
            Digital.Utils.Utils.ExecuteQuery(cmd)
        End If

    End Sub
    Private Sub ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click, RemoveButton.Click
        Dim sql As String = String.Empty
        ' The button's Tag picks the action. "UP" sets numord to 1 for the item selected in
        ' PrimaryListView, and "DOWN" sets it to 0 for the item selected in SecondaryListView.
        ' Only the first selected item is written, matched by its text as riga and its fourth
        ' column as ID_file.
        Select Case CType(sender, Button).Tag
            Case "UP"
                If PrimaryListView.SelectedItems.Count = 0 Then
                    AppHelper.ShowFormattedMessage("Devi selezionare almeno un documento", MsgBoxStyle.Exclamation, "Utenze non selezionate", New String() {})
                    Exit Sub
                End If
                sql = "UPDATE Bollette_utenze_file SET numord = 1 WHERE tabella = '" + SqlText(rs.GetValue("autonumber")) + "' and riga = '" + SqlText(PrimaryListView.SelectedItems.Item(0).Text) + "' AND ID_file = '" + SqlText(PrimaryListView.SelectedItems.Item(0).SubItems(3).Text) + "'"
            Case "DOWN"
                If SecondaryListView.SelectedItems.Count = 0 Then
                    AppHelper.ShowFormattedMessage("Devi selezionare almeno un documento", MsgBoxStyle.Exclamation, "Utenze non selezionate", New String() {})
                    Exit Sub
                End If
                sql = "UPDATE Bollette_utenze_file SET numord = 0 WHERE tabella = '" + SqlText(rs.GetValue("autonumber")) + "' and riga = '" + SqlText(SecondaryListView.SelectedItems.Item(0).Text) + "' AND ID_file = '" + SqlText(SecondaryListView.SelectedItems.Item(0).SubItems(3).Text) + "'"
        End Select
        ' Both lists are rebuilt from the database after the update.
        Digital.Utils.Utils.ExecuteQuery(sql)
        WriteEvent()
    End Sub

    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        Dim frm As New FrmPreview()
        ' The preview gets this form in its Tag. It prints the v_bollette_utenze report for the
        ' current autonumber, is shown modally and is disposed once closed.
        frm.Tag = Me
        frm.WindowState = FormWindowState.Maximized
        frm.PrintReport("v_bollette_utenze", rs.GetValue("autonumber"))
        AppHelper.ShowFormDialog(frm)
        frm.Dispose()
    End Sub

    Private Sub ListViewEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrimaryListView.DoubleClick, SecondaryListView.DoubleClick
        Dim lista As ListView
        Dim elem As String
        Dim num As Integer
        lista = CType(sender, Digital.Controls.ListViewEx)
        If lista.SelectedItems.Count > 0 Then
            ' The item text is converted to Integer implicitly, so non-numeric text throws. The
            ' fourth column picks which form opens, and any value other than "utenze" or "cond"
            ' does nothing.
            num = lista.SelectedItems.Item(0).Text
            elem = lista.SelectedItems.Item(0).SubItems(3).Text
            Select Case elem
                Case "utenze"
                    Dim frm As New ConcessionForm
                    frm.IdBollettino = num
                    AppHelper.OpenChildForm(Me.MdiParent, frm, False)
                Case "cond"
                    Dim frm As New RecordDetailForm2
                    frm.IdRecord = num
                    AppHelper.OpenChildForm(Me.MdiParent, frm, False)
            End Select
        End If

    End Sub
    'cambia l'intestazione della colonna
    Private Sub ColumnAdd(ByRef ch As ColumnHeader) Handles PrimaryListView.OnColumnAdding, SecondaryListView.OnColumnAdding
        ' Captions come from AppHelper by the column's Tag. Tags not listed keep their default
        ' width.
        ch.Text = AppHelper.GetColumnCaption(ch.Tag)
        Select Case ch.Tag
            Case "autonumber"
                ch.Width = 60
            Case "ID_file"
                ch.Width = 60
            Case "datapagamento"
                ch.Width = 100
            Case "Tabella"
                ch.Width = 60
        End Select
    End Sub

    Private Sub LoadCard(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles DetailsLinkLabel.LinkClicked
        Dim frm As New DataEntryForm4
        ' In read-only mode the card opens as a normal child at the current ID_tabella. With no
        ' rows, the client form is opened by name instead.
        If Status = FormStatusEnum.ReadOnly Then
            If rs.Rows > 0 Then
                frm.CurrentCode = rs.GetValue("ID_tabella")

                AppHelper.OpenChildForm(Me.MdiParent, frm, False)
            Else
                AppHelper.OpenChildFormByName(Me.MdiParent, "clienti.codiceCliente")
            End If
        Else
            ' When editing, the card is a modal picker with its edit button hidden, preselected on
            ' the current code when a row exists.
            With frm
                .FormBorderStyle = FormBorderStyle.Fixed3D
                .StartPosition = FormStartPosition.CenterParent
                .EditButton.Visible = False
                If rs.Rows > 0 Then .CurrentCode = rs.GetValue("ID_tabella")

                .ShowDialog()
                If (Status = FormStatusEnum.AddNew) Or (Status = FormStatusEnum.Edit) Then
                    ' The chosen code is written back only while adding or editing and only when
                    ' one was picked. The drop-down is then reloaded with that code from
                    ' v_bollette_utenze.
                    If .CurrentCode <> String.Empty Then
                        rs.SetValue("ID_tabella", .CurrentCode)
                        LinkedDropDown.LoadData("SELECT autonumber, ID_tabella FROM v_bollette_utenze WHERE autonumber = " + .CurrentCode)
                        LinkedDropDown.SelectItemByData(.CurrentCode)
                    End If
                End If
                .Dispose()
            End With
        End If
    End Sub
    Private Sub WriteEvent()
        Dim dbase As New Digital.Database.DBase
        ' Every later query needs values from the current row, so with no rows the lists are only
        ' emptied.
        If rs.Rows = 0 Then
            PrimaryListView.Items.Clear()
            SecondaryListView.Items.Clear()
            Exit Sub
        End If
        LinkedDropDown.LoadData("SELECT autonumber, ID_tabella FROM v_bollette_utenze WHERE autonumber = " + rs.GetValue("ID_tabella"))
        LinkedDropDown.SelectItemByData(rs.GetValue("ID_tabella"))
        ' A separate connection serves the two list queries and is closed at the end.
        dbase.Start(Digital.ApplicationData.DbEnv)

        ' Primary list: 'utenze' rows match ID_tabella on totale, 'cond' rows match it on
        ' desc_tabella, and the union is ordered by riga.
        Dim sql As String = "SELECT riga, desc_tabella, numrigacondomini, tabella FROM Ripartizioni_totale_condomini WHERE totale = '" + SqlText(rs.GetValue("ID_tabella")) + "' AND tabella = 'utenze'"
        sql = sql + " UNION SELECT riga, desc_tabella, numrigacondomini, tabella FROM Ripartizioni_totale_condomini WHERE desc_tabella = '" + SqlText(rs.GetValue("ID_tabella")) + "' AND tabella = 'cond' ORDER BY riga"
        dbase.SQL(sql)
        Me.PrimaryListView.DataSource(dbase.GetDataTable())

        ' Secondary list: the same rows without those whose riga equals this record's autonumber,
        ' in no set order.
        sql = "SELECT riga, desc_tabella, numrigacondomini, tabella FROM Ripartizioni_totale_condomini WHERE totale = '" + SqlText(rs.GetValue("ID_tabella")) + "' AND riga <> '" + SqlText(rs.GetValue("autonumber")) + "' AND tabella = 'utenze'"
        sql = sql + " UNION SELECT riga, desc_tabella, numrigacondomini, tabella FROM Ripartizioni_totale_condomini WHERE desc_tabella = '" + SqlText(rs.GetValue("ID_tabella")) + "' AND riga <> '" + SqlText(rs.GetValue("autonumber")) + "' and tabella = 'cond'"
        dbase.SQL(sql)
        Me.SecondaryListView.DataSource(dbase.GetDataTable())

        sql = "SELECT MAX(datapagamento) as maxdate FROM Ripartizioni_totale_scadenze WHERE Ripartizioni_totale_scadenze.subrif = " + rs.GetValue("autonumber")
        ' MAX over no rows gives NULL, and Convert.ToString turns that into an empty string, so
        ' the label is cleared. A date of 5 March is shown as the year followed by 0305.
        Dim maxdate As String = Convert.ToString(Digital.Utils.Utils.GetItem(sql))
        If IsDate(maxdate) Then
            TypeLookupLabel.Text = CDate(maxdate).ToString("yyyyMMdd")
        Else
            TypeLookupLabel.Text = String.Empty
        End If

        dbase.CloseDb()
        dbase = Nothing
    End Sub

    Private Shared Function SqlText(ByVal value As String) As String
        ' Doubles every single quote so the value stays inside a quoted SQL literal, so l'acqua
        ' becomes l''acqua.
        Return Replace(value, "'", "''")
    End Function

End Class
