Imports Digital
Imports Digital.Database
Imports Digital.Utils.Utils

Public Class ConcessionForm

    ''' <summary>
    ''' Bulletin id that PostInit turns into the opening filter; when empty, no bulletin condition
    ''' is added.
    ''' </summary>
    Public IdBollettino As String

    ''' <summary>
    ''' Concession id read by PostInit, CustomFindData, the insert preparation and UpdateIndicator;
    ''' when empty, the concession filter and the indicator recalculation are skipped.
    ''' </summary>
    Public IdConcessione As String

#Region " Init"

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Nome Tabella
        Me.TableName = "PRESTAZIONI"

        ' The form opens with no records loaded until a filter is applied.
        StartEmpty = True
    End Sub

    ' Eseguite a Init completato
    Private Sub PostInit(ByRef Condition As String) Handles MyBase.OnCustomInit

        ' Reset first so the base form gets an empty filter when neither id is set.
        Condition = String.Empty

        If IdBollettino <> String.Empty Then
            If IdBollettino.Contains("") Then
                Condition = "" & IdBollettino
            Else
                Condition = "" & IdBollettino
            End If
        End If

        If IdConcessione <> String.Empty Then
            ' The separator is added only when a bulletin condition already exists, so a
            ' concession-only filter does not start with it.
            Condition += IIf(Not Condition = String.Empty, "", String.Empty) & "" & IdConcessione
        End If

    End Sub

    ' Caricamento controlli
    Private Sub SetControls() Handles MyBase.OnSetControls

        'ComboTipo
        Me.ServiceComboBox.LoadData("")

    End Sub

#End Region

#Region " Translate"

    Private Sub Translate(ByRef Ctrl As Control) Handles MyBase.OnTranslate

        Ctrl.Text = AppHelper.Translate(Ctrl.Text)

    End Sub

#End Region

#Region " FormEvents"

    Private Sub FormClosed_(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        Dim frm As Form
        ' Refreshes the matching open MDI list windows so they show the changes made here.
        For Each frm In Me.MdiParent.MdiChildren
            If frm.Name = "" Then
                DirectCast(frm, ConcessionListForm).RefreshData()
            End If
        Next

    End Sub

    Private Sub CustomPrepareToInsertModify(ByVal InsertModify As Boolean) Handles MyBase.OnInsertModifyData
        If InsertModify Then
            ' Replaces the -1 placeholder from NewRecord with the table's next sequence value just
            ' before the row is written.
            NumberBox1.Value = AppHelper.GetNextSequence(Me.TableName)

            If Not SpecialCheckBox.Checked Then
                ' Without the special flag, the value comes from GetOrCreateId for the year held
                ' in NumberBox2.
                ValueBox.Value = AppHelper.GetOrCreateId(CInt(NumberBox2.Value))
            Else
                'Azzera Nota
                NumberBox2.Value = 0

                ' With the special flag, both the note year and this value are zeroed, so no id is
                ' requested.
                ValueBox.Value = 0
            End If

            Dim Condition As String = "" & IdConcessione
            ' The row's PROGRESSIVO is one more than the value the lookup returns for this
            ' concession.
            Dim nroRiga As Int32 = CIntEx(GetItem(Condition)) + 1
            rs.SetValue("PROGRESSIVO", nroRiga)
            rs.SetValue("", IdConcessione)

            SearchNumberBox.Value = AppHelper.GetNextNumber(CInt(YearSearchBox.Value), Me.TableName)
        End If
    End Sub

    Private Sub Prepare() Handles MyBase.OnLoadData
        LinkLabel1.Text = String.Empty
        ' Printing is enabled only when a record is loaded.
        PrintButton.Enabled = rs.Rows > 0

        SpecialCheckBox.Enabled = True

        ' With no rows, the lookup texts keep the empty values set above.
        If rs.Rows = 0 Then
            Exit Sub
        End If

        'Descrizioni in lookup
        Me.ExpiryDescription.Text = CDblEx(rs.GetValue("")).ToString("C")

        Me.LinkLabel1.Text = rs.GetValue("")

        'Nascondo Recupera indicatori
        InvoiceButton.Visible = rs.GetValue("NUM_ASS_DOM") = 0 And rs.GetValue("TIPO_CONT") = 0 And rs.GetValue("BLOCCATO_199") = ""
    End Sub

    Private Sub NewRecord() Handles MyBase.OnNewData
        ' -1 marks a not-yet-saved record; all these boxes are read-only because insert
        ' preparation fills them.
        NumberBox1.Value = -1
        NumberBox1.ReadOnly = True

        NumberBox2.Value = Today.Year
        NumberBox2.ReadOnly = True

        ValueBox.Value = 0
        ValueBox.ReadOnly = True

        YearSearchBox.Value = Today.Year
        YearSearchBox.ReadOnly = True

        SearchNumberBox.Value = 0
        SearchNumberBox.ReadOnly = True

        ServiceComboBox.SelectedIndex = ServiceComboBox.FindString("")
        SpecialCheckBox.Enabled = True
    End Sub

    Private Sub EnableControls() Handles MyBase.OnPrepareToModify
        SpecialCheckBox.Enabled = False
        ' The service type is locked only when BLOCCATO_199 matches; otherwise the combo keeps its
        ' current state.
        If rs.GetValue("BLOCCATO_199") = "" Then
            Me.ServiceComboBox.Enabled = False
        End If
    End Sub

#End Region

#Region " Data "

    Private Sub CustomUpdateData() Handles MyBase.OnUpdateData

        UpdateIndicator()

        'Refresh del record 
        Dim pos As Int32 = rs.GetBookmark

        ' UpdateIndicator has just rewritten the concession totals, so the recordset is reloaded
        ' and the bookmark restores the current row.
        rs.Refresh()

        rs.SetBookmark(pos)

    End Sub

    Private Sub CustomFindData(ByRef Condition As String) Handles MyBase.OnFindData
        If IdConcessione <> String.Empty Then
            Condition = "" & IdConcessione & "dd/MM/yyyy"
        End If
    End Sub

#End Region

#Region " Bottoni Azioni "

    ''' <summary>
    ''' Handles the same update event as CustomUpdateData, so both run after a save.
    ''' </summary>
    Private Sub UpdateSiad(ByVal Execute As Boolean) Handles MyBase.OnUpdateData
        If Execute Then
            Dim Nro, Count As Int32
            Dim NUM_FATT As String

            Dim Condition As String = "" & IdConcessione
            Count = CIntEx(GetItem(Condition))

            ' Builds 16 digits. For example, count 3, concession 42, year 2024, month 5 and record
            ' 17 give 0300042240500017.
            NUM_FATT = Format(Count, "00") & Format(CInt(IdConcessione), "00000") & Format(CInt(Today.Year.ToString().Substring(2)), "00") & Format(Today.Month, "00") & Format(CInt(NumberBox1.Value), "00000")

            ' Appends a two-digit check value, the number mod 93. In the example, 300042240500017
            ' mod 93 = 76, so the code ends in 76.
            Nro = CInt(CLng(NUM_FATT) Mod 93)
            NUM_FATT = NUM_FATT & Nro.ToString("00")

            ServiceDescription.Text = NUM_FATT

            Condition = "UPDATE " & TableName & " SET NUM_FATT='" & NUM_FATT & "' WHERE PRG_PRESTAZIONI=" & NumberBox1.Value

            ExecuteQuery(Condition)

            UpdateIndicator()
        End If
    End Sub

    Private Sub PrintBollo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click

        Dim newfrm As New FrmPreview

        newfrm.Tag = Me

        newfrm.WindowState = FormWindowState.Maximized

        ' The report is keyed by the concession and the current row's CODICE_402.
        newfrm.PrintReport("Dalsano.lbx", IdConcessione, rs.GetValue("CODICE_402"))

        AppHelper.ShowFormDialog(newfrm)
        ' Disposed only after the modal preview closes.
        newfrm.Dispose()
    End Sub

    Private Sub RecoverIndicators(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvoiceButton.Click

        Dim Message As String = ""
        Dim Number As Int32
        Dim aSql As String

        ' Answering No exits before any id is created or query run.
        If AppHelper.ShowFormattedMessage(Message & Today.Year & "", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text, New String() {}) = MsgBoxResult.No Then
            Exit Sub
        End If

        Number = AppHelper.GetOrCreateId(Today.Year)

        aSql = "" & Today.Year & "" & Number.ToString() & "" & rs.GetValue("CODICE_402")

        ExecuteQuery(aSql)

        ButtonsClick(12)
    End Sub

#End Region

#Region " Navigator "

    Private Sub OpenLink(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Dim frm As ConcessionListForm = CType(AppHelper.OpenChildFormByName(CType(Me.MdiParent, MainMdiForm), ""), ConcessionListForm)
        frm.Open(Me, LinkLabel1.Text)

    End Sub

#End Region

#Region " Funzioni private "

    Private Sub UpdateIndicator()

        Dim nTrasf As Integer
        Dim db As New DBase

        ' Checked before the database is opened, so an early exit leaves no connection open.
        If IdConcessione = String.Empty Then
            Exit Sub
        End If

        Call db.Start(ApplicationData.DbEnv)

        Dim prestazione As String

        'Cancella tutti i trasferimenti relativi alla concessione che sto editando
        Dim aSql As String = "DELETE FROM TRASFERIMENTI WHERE ID_CONCESSIONE=" & IdConcessione
        ' Transfers for the concession are removed before the totals are recalculated from
        ' PRESTAZIONI.
        ExecuteQuery(aSql)

        aSql = "SELECT COUNT(*) FROM PRESTAZIONI WHERE ID_CONCESSIONE=" & IdConcessione
        nTrasf = CIntEx(GetItem(aSql))

        aSql = "" & IdConcessione
        prestazione = GetItem(aSql)

        ' Only runs with at least one row, which also keeps the daily division below from dividing
        ' by zero.
        If nTrasf > 0 Then

            'Recupera il rateo mensile

            aSql = "SELECT SUM(IMPORTO) FROM PRESTAZIONI WHERE ID_CONCESSIONE=" & IdConcessione
            db.SQL(aSql)

            Dim val As Double = CDblEx(IIf(prestazione = "", db.GetValue(""), db.GetValue("")))

            'Aggiorna il rateo mensile

            aSql = "UPDATE CONCESSIONI SET RATEO_MENSILE_193=" & val.ToString().Replace(",", ".") & " WHERE ID_CONCESSIONE=" & IdConcessione
            ExecuteQuery(aSql)

            'Cerca il rateo giornaliero

            aSql = "SELECT SUM(IMPORTO) FROM PRESTAZIONI WHERE ID_CONCESSIONE=" & IdConcessione
            db.SQL(aSql)

            ' The daily rate is the total divided by the row count. For example, three rows
            ' totalling 150 give a monthly value of 150 and a daily value of 50.
            val = CDblEx(IIf(prestazione = "", db.GetValue(""), db.GetValue(""))) / nTrasf

            'Aggiorna il rateo giornaliero

            aSql = "UPDATE CONCESSIONI SET RATEO_GIORNALIERO_194=" & val.ToString().Replace(",", ".") & " WHERE ID_CONCESSIONE=" & IdConcessione
            ExecuteQuery(aSql)

        End If

        'Chiudo il db
        db.CloseDb()
        ' Closed at the end of each run that got past the empty-id check.
        db = Nothing
    End Sub

#End Region

End Class
