' Searches the Ordini table through filter controls, shows the matching orders in a grid with the
' summed TotaleCommessa, and acts on the grid rows. Those actions open detail forms, export rows
' through a ReportExporter or to Excel, pass an id list to a query dialog, or generate new
' numbered production orders from matching Ordini rows. The Load handler opens the shared Dt
' connection that the search and the generation use, so it must run before either. Every export
' resets ErrorLog and CountError, which the exporter's warning handler then fills. The progress
' bar is driven by events from the exporter and the Excel object.
Imports Digital
Imports Digital.Controls
Imports Digital.Forms
Imports Digital.Utils
Imports System.Globalization

Partial Public Class Frm801
  Inherits Digital.Forms.FrmGraphics

  ''' <summary>
  ''' Shared connection, opened in Frm001_Translate; FindButton_Click loads the grid from it and
  ''' ButtonOrder_Click walks its rows as the source of new orders.
  ''' </summary>
  Dim Dt As New Database.DBase
  ''' <summary>
  ''' Declared WithEvents so RecordWarning feeds ErrorO and ProgressChanged feeds UpdateProgress2
  ''' during ExportButton_Click.
  ''' </summary>
  Private WithEvents Exp As New ReportExporter(ReportExporter.ExportFormat.Standard)
  ''' <summary>
  ''' Created fresh for each Excel export and released afterwards; WithEvents lets OnProcessing move
  ''' the bar while Export runs.
  ''' </summary>
  Private WithEvents Exc As Office.ExcelObject
  ''' <summary>
  ''' Warning text gathered by ErrorO during one export and shown once afterwards; cleared before
  ''' each export so messages do not carry over.
  ''' </summary>
  Dim ErrorLog As String
  ''' <summary>
  ''' Number of messages already joined into ErrorLog; ErrorO uses it to cap the list.
  ''' </summary>
  Dim CountError As Integer

  Sub New()

    ' La chiamata è richiesta dalla finestra di progettazione.
    InitializeComponent()

  End Sub

  Private Sub TranslateControl(ByRef Ctrl As Control) Handles MyBase.OnTranslate
    Ctrl.Text = AppHelper.Translate(Ctrl.Text)
  End Sub

  Private Sub Frm801_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Frm001_Translate()
  End Sub

  Private Sub CopyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyButton.Click
    ButtonOrder_Click()
  End Sub

  Private Sub FindButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindButton.Click
    FindButton_Click()
  End Sub

  Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton.Click
    ' Exactly one selected row is required because only that row's IdRecord goes to the detail
    ' form.
    If Grid.SelectedRows.Count = 1 Then
      Dim IdRecord As String
      Dim dlg As New RecordDetailForm2
      IdRecord = Me.Grid.SelectedRows(0).Cells("IdRecord").Value.ToString

      dlg.IdRecord = IdRecord
      AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), dlg, False)
    Else
      AppHelper.ShowFormattedMessage("Scegliere un ordine dalla griglia", MsgBoxStyle.Exclamation, "Attenzione")
    End If
  End Sub

  Private Sub ExcelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelButton.Click
    ButtonExport_Click()
  End Sub

  ''' <summary>
  ''' One handler serves both buttons; the button's Tag picks the path, read late-bound from sender.
  ''' </summary>
  Private Sub ExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click, PrintButton.Click
    Dim ExportType As String
    Dim Selection As String
    ExportType = sender.Tag
    ' The "Stampa" path is refused in View access mode before any other check.
    If ExportType = "Stampa" And AccessType = FormManager.FormAccess.View Then
      AppHelper.ShowFormattedMessage("Il processo automatico non è accessibile in modalità Visualizzazione", MsgBoxStyle.Exclamation, "Attenzione")
      Exit Sub
    End If
    If Grid.SelectedRows.Count = 0 Then
      AppHelper.ShowFormattedMessage("Scegliere almeno un ordine dalla griglia", MsgBoxStyle.Exclamation, "Attenzione")
      Exit Sub
    End If
    Dim ExportSelection As CodeSelectionDialog

    'Determino cosa e come esportare
    If ExportType = "Stampa" Then
      ExportSelection = New CodeSelectionDialog
      ' Cancelling the choice ends the method before any export starts or ErrorLog is touched.
      If ExportSelection.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Exit Sub
      End If
      Selection = ExportSelection.Selection
    Else
      ' Any Tag other than "Stampa" skips the dialog and goes straight to the list form case
      ' below.
      Selection = "Excel"
    End If


    'Creo l'espressione contente i record selezionati
    Dim Row As System.Windows.Forms.DataGridViewRow
    Dim IdList As String = " "

    ' Every grid row adds its IdRecord, while the selection count only gates entry; with rows 5
    ' and 7 the text grows to " 5,7," and the trim below turns it into " 5,7 ".
    For Each Row In Me.Grid.Rows
      IdList &= Row.Cells("IdRecord").Value.ToString & ","
    Next
    IdList = IdList.Substring(0, IdList.Length - 1) & " "

    ErrorLog = String.Empty
    CountError = 0
    Me.Bar.Visible = True
    ' A Selection value matching no case exports nothing, and the bar is simply shown and hidden.
    Select Case Selection
      Case "Lista"
        Exp.ExportTextFiles(IdList)
      Case "Stampa"
        Exp.ExportExcel(IdList)
      Case "Tutti"
        Exp.ExportDelimited(IdList)
      Case "Excel"
        'Stampa Lista
        Dim ListForm As InvoicePrintForm
        ListForm = New InvoicePrintForm
        ListForm.PrintType = "Stampa"
        ListForm.Selection = IdList
        AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), ListForm, False)
    End Select
    Me.Bar.Visible = False
    ' ErrorO fills ErrorLog through RecordWarning while the exporter runs, so this check reports
    ' everything gathered during the call above.
    If ErrorLog <> String.Empty Then
      AppHelper.ShowFormattedMessage(ErrorLog, MsgBoxStyle.Exclamation, "Attenzione")
    End If
  End Sub

  Private Sub ModifyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocButton.Click
    If Grid.SelectedRows.Count = 1 Then
      Dim IdRecord As String
      Dim dlg As New DetailForm
      ' The detail form is keyed by the NumeroCommessa cell, not IdRecord; the Object value is
      ' converted implicitly to String.
      IdRecord = Grid.SelectedRows(0).Cells("NumeroCommessa").Value
      dlg.CurrentCode = IdRecord
      AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), dlg, False)
    Else
      AppHelper.ShowFormattedMessage("Scegliere un ordine dalla griglia", MsgBoxStyle.Exclamation, "Attenzione")
    End If
  End Sub

  Private Sub ButtonModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtraButton.Click
    'Escludo la modifica
    If AccessType = FormManager.FormAccess.View Then
      AppHelper.ShowFormattedMessage("Il processo automatico non è accessibile in modalità Visualizzazione", MsgBoxStyle.Exclamation, "Attenzione")
      Exit Sub
    End If

    'Determino la selezione eseguita
    If Me.Grid.SelectedRows.Count = 0 Then
      AppHelper.ShowFormattedMessage("Scegliere almeno un ordine dalla griglia", MsgBoxStyle.Exclamation, "Attenzione")
      Exit Sub
    End If

    Dim row As System.Windows.Forms.DataGridViewRow
    ' This local Exp hides the ReportExporter field of the same name for the rest of the method.
    Dim Exp As String = " "

    For Each row In Me.Grid.Rows
      Exp &= row.Cells("IdRecord").Value.ToString & ","
    Next
    Exp = Exp.Substring(0, Exp.Length - 1) & " "


    ' ShowDialog does not dispose a modal form, so the Finally block releases the dialog even if
    ' it throws.
    Dim Dlg As New ExecuteQueryDialog
    Try
      Dlg.Selection = Exp
      Dlg.ShowDialog()
    Finally
      Dlg.Dispose()
    End Try

  End Sub

  ''' <summary>
  ''' Only the digits 0 to 9 and control keys such as Backspace get through.
  ''' </summary>
  Private Sub TextBoxEx_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxEx3.KeyPress
    ' Char comparisons are ordinal, so "0" to "9" is one contiguous range; setting Handled drops
    ' the key before it reaches the box.
    If Not Char.IsControl(e.KeyChar) And (e.KeyChar < "0" Or e.KeyChar > "9") Then
      e.Handled = True
    End If
  End Sub

  ''' <summary>
  ''' Only Value is used, so Bar.Maximum must already be set by ButtonExport_Click before Exc starts
  ''' raising this event.
  ''' </summary>
  Private Sub UpdateProgress(ByVal Value As Integer, ByVal Max As Integer) Handles Exc.OnProcessing
    Me.Bar.Value = Value
  End Sub

  Private Sub ErrorO(ByVal Message As String) Handles Exp.RecordWarning
    ' The test is made before incrementing, so messages are accepted while CountError runs from 0
    ' to 10, eleven in all, joined by ", "; the twelfth and later ones add a single "..." once.
    If CountError <= 10 Then
      If CountError > 0 Then
        ErrorLog &= ", "
      End If
      ErrorLog &= Message
      CountError += 1
    Else
      If Not ErrorLog.Contains("...") Then
        ErrorLog &= "..."
      End If
    End If
  End Sub

  ''' <summary>
  ''' Unlike UpdateProgress, the exporter supplies its own maximum, so Maximum is set before Value
  ''' to keep Value in range.
  ''' </summary>
  Private Sub UpdateProgress2(ByVal Value As Integer, ByVal Max As Integer) Handles Exp.ProgressChanged
    Me.Bar.Maximum = Max
    Me.Bar.Value = Value
  End Sub



  Private Sub ButtonOrder_Click()

    Dim DateReq As Date
    Dim NoDateReq As Boolean
    Dim Dlg As New GenerationOptionsDialog
    Dim Index, Year, RepeatYear, RecordId, Customer, MaxRelease, OrderAdd As Integer
    Dim CustomerList As New List(Of Integer)
    Dim StrSql As String
    Dim cn As Database.DBase
    Dim arg, BomList As String
    BomList = " "

    ' Duplicate IdRecord values are skipped, so Customer below counts distinct ids and BomList
    ' lists each once, in the same " a,b " form as IdList in ExportButton_Click.
    For Index = 0 To Grid.Rows.Count - 1
      RecordId = CInt(Me.Grid.Rows(Index).Cells("IdRecord").Value)
      If CustomerList.Contains(RecordId) = False Then
        CustomerList.Add(RecordId)
        BomList &= RecordId.ToString & ","
      End If
    Next
    BomList = BomList.Substring(0, BomList.Length - 1) & " "

    Customer = CustomerList.Count

    'Controllo che venga selezionato almento 1 ordine
    If Me.Grid.Rows.Count = 0 Then
      AppHelper.ShowFormattedMessage("Scegliere almeno un ordine dalla griglia", MsgBoxStyle.Exclamation, "Attenzione")
      Exit Sub
    End If

    'Chiedo la conferma prima di procedere alla generazione.
    If AppHelper.ShowFormattedMessage("Confermi la generazione degli ordini da produzione per i " & Customer.ToString & " clienti selezionati ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Attenzione") = MsgBoxResult.No Then
      Exit Sub
    End If

    'Effettua la selezione di più cliente e ottiene l'anno di lavorazione
    If Dlg.ShowDialog = DialogResult.Cancel Then
      Exit Sub
    End If

    cn = New Database.DBase
    cn.Start(ApplicationData.DbEnv)
    Year = Dlg.YearSelected
    ' OrderAdd is the first order number handed out; each source row takes the next one in turn.
    OrderAdd = AppHelper.GetOrCreateId(Year)
    RepeatYear = Dlg.YearSelected
    MaxRelease = AppHelper.GetNextNumber(RepeatYear, "Ordini")

    StrSql = ""
    ' RecordId is reused from the loop above as the base for new ids, which are numbered RecordId
    ' + Index.
    RecordId = Utils.CIntEx(Utils.GetItem(StrSql))

    'Inizializzo la tabella temporanea contenetnte i record da modificare
    StrSql = "DELETE FROM Ordini WHERE Ordini.idRecord IS NOT null"
    cn.SQL(StrSql)

    Me.GraphicLabel2.Text = AppHelper.Translate("Ricerca dati da esportare")
    Application.DoEvents()
    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

    'Costruzione espressione di selezione
    StrSql = "SELECT * FROM Ordini WHERE Ordini.Ottimizza=TRUE AND Ordini.DataConfigurazione = " & Date.Today.ToString("MM/dd/yyyy") & " AND Ordini.NumeroCommessa IN " & BomList
    ' When the dialog asks for it, rows already repeated for the chosen year are left out.
    If Dlg.NoRepeat = True Then
      StrSql &= " AND Ordini.Ripetizione <> " & Dlg.YearSelected & " "
    End If

    'Codice che esegue i controlli effettuando una query preliminare su tutti i record da
    'esportare
    Dt.SQL(StrSql)
    ' Index runs from 1, so the first row gets IdRecord RecordId + 1 but NumeroOrdine OrderAdd and
    ' Codice MaxRelease; with OrderAdd 100 and three rows the numbers are 100, 101 and 102.
    For Index = 1 To Dt.Rows
      cn.NewRecord()
      cn.SetValue("IdRecord", CStr(RecordId + Index))  'ID Record
      cn.SetValue("Anno", CStr(Year)) 'Anno
      cn.SetValue("NumeroOrdine", CStr(OrderAdd + Index - 1)) 'Numero ordine
      cn.SetValue("Ripetizione", CStr(RepeatYear))
      cn.SetValue("Codice", CStr(MaxRelease + Index - 1))  'Codice Programma di taglio
      cn.SetValue("StatoConferma", Dt.GetValue("StatoConferma"))
      ' IIf evaluates both branches; an empty Origine becomes "Manuale", and any other value is
      ' copied as is.
      cn.SetValue("Origine", IIf(Dt.GetValue("Origine") = String.Empty, "Manuale", Dt.GetValue("Origine")))  'Origine
      cn.SetValue("Percorso", "Manuale")           'Percorso ordine

      StrSql = "" & Dt.GetValue("NumeroCommessa")
      Customer = Utils.CIntEx(Utils.GetItem(StrSql))

      ' Label is the commessa padded to 4 digits, then the year's last two digits, the month as 2
      ' digits, the new id as 4 and Customer as 2; commessa 37, month 3, id 1205 and customer 4
      ' give "0037", the year digits, "03", "1205", "04". Values wider than the pattern keep all
      ' their digits, which lengthens the label.
      arg = Format(CInt(Dt.GetValue("NumeroCommessa")), "0000") & Format(CInt(Today.Year.ToString.Substring(2)), "00") & Format(Today.Month, "00") & Format(RecordId + Index, "0000") & Format(Customer, "00")

      cn.SetValue("Etichetta", arg)

      cn.SetValue("DataOrdine", Date.Today)     'Ordine di lavoro
      'Sequenza prioritaria delle date confermate
      Select Case Dlg.Selection
        Case 1
          If Dt.GetValue("DataConferma") <> String.Empty Then
            ' Keeps the month and day of the stored confirmation and moves them into the year
            ' chosen in the dialog.
            DateReq = CDate(Dlg.YearSelected & "/" & CDate(Dt.GetValue("DataConferma")).Month.ToString("00") & "/" & CDate(Dt.GetValue("DataConferma")).Day.ToString("00"))
          Else
            ' With no stored confirmation, a fixed month and day in the chosen year is used, and
            ' NoDateReq picks the longer final message; it is never reset within the run.
            DateReq = CDate(Dlg.YearSelected & "/07/25")
            NoDateReq = True
          End If
        Case 2
          DateReq = Dlg.DateSelected
      End Select
      cn.SetValue("DataConferma", DateReq) 'Data Confermata
      cn.SetValue("Ottimizza", Dt.GetValue("Ottimizza"))
      cn.SetValue("ResourceType", CStr(1)) 'Tipologia risorse
      cn.SetValue("NumeroCommessa", Dt.GetValue("NumeroCommessa"))
      cn.UpdateRecord("Ordini") 'Inserimento record con update della tabella Ordini
      'Aggiorno nell'ordine l'id delle cassette associate.
      StrSql = "UPDATE tblReport SET Ordine=" & CStr(RecordId + Index) & " WHERE Tblreport.Codice= " & CStr(Utils.CIntEx(Dt.GetValue("IdRecord")))

      Utils.ExecuteQuery(StrSql)

      'Aggiornamento record
      Dt.MoveNext()
      Me.GraphicLabel2.Text = AppHelper.Translate("Trattamento record @N del totale di @M").Replace("@N", Index.ToString).Replace("@M", Dt.Rows.ToString)
      Application.DoEvents()
    Next
    'Aggiorno il soggetto responsabile 
    StrSql = "UPDATE Utenti SET MaxRelease=" & CStr(OrderAdd + Index - 1) & " WHERE Anno = " & CStr(Year)
    Utils.ExecuteQuery(StrSql)

    Me.Cursor = System.Windows.Forms.Cursors.Arrow
    If NoDateReq = False Then
      AppHelper.ShowFormattedMessage("Creati @N nuovi ordini da produzione a partire dall'ordine @M per l'anno @Y", MsgBoxStyle.Information, "Attenzione", CStr(Dt.Rows), ", ", CStr(OrderAdd + Index - 1), Year.ToString)
    Else
      AppHelper.ShowFormattedMessage("Creati @N nuovi ordini da produzione a partire dall'ordine @M per l'anno @Y dei quali @L senza data precisa", MsgBoxStyle.Information, "Attenzione", CStr(Dt.Rows), ", ", CStr(OrderAdd + Index - 1), Year.ToString, ", ")
    End If
    Me.GraphicLabel2.Text = String.Empty
  End Sub


  Private Sub ButtonExport_Click()
    If Grid.Rows.Count > 0 Then
      Cursor.Current = Cursors.WaitCursor


      Dim o As DataGridViewColumn
      Dim ExportTable As DataTable
      ErrorLog = String.Empty
      CountError = 0
      ' The table is copied so that dropping hidden columns leaves the grid's own source intact;
      ' the grid must be bound to a DataTable whose column names match the grid column names.
      ExportTable = CType(Me.Grid.DataSource, DataTable).Copy
      For Each o In Me.Grid.Columns
        If o.Visible = False Then
          ExportTable.Columns.Remove(o.Name)
        End If
      Next


      Exc = New Office.ExcelObject
      If Exc.Start Then
        Me.Bar.Visible = True
        ' Set before Export so the OnProcessing values handled by UpdateProgress stay within the
        ' bar's range.
        Me.Bar.Maximum = ExportTable.Rows.Count
        Exc.Export(ExportTable, 1, 1)
        Exc.Show()
        Exc = Nothing
        Me.Bar.Visible = False
        Cursor.Current = Cursors.Arrow

      Else
        Cursor.Current = Cursors.Arrow
        AppHelper.ShowFormattedMessage("Impossibile esportare il risultato della ricerca in Excel", MsgBoxStyle.Exclamation, "Windows Excel")
      End If
    Else
      AppHelper.ShowFormattedMessage("Non vi sono dati contenuti nella griglia da esportare", MsgBoxStyle.Exclamation, "Attenzione")
    End If
  End Sub

  Private Sub FindButton_Click()

    Cursor.Current = Cursors.WaitCursor
    Dim StrSql As String
    If Me.CheckBox1.Checked = True Then
      StrSql = "SELECT Ordini.IDRecord, Ordini.NumeroOrdine, Ordini.CodiceOrdine, Ordini.Ripetizione, Ordini.Codice, " &
      "Ordini.NumeroCommessa, Ordini.DataOrdine, Ordini.ResourceType, Ordini.TipoOrdine, Ordini.StatoConferma, Ordini.DataConferma " &
      "FROM Ordini " &
      "WHERE Ordini.IDRecord IS NOT NULL"
    Else
      StrSql = "SELECT Ordini.IDRecord, Ordini.NumeroOrdine, Ordini.CodiceOrdine, Ordini.Ripetizione, Ordini.Codice, " &
      "Ordini.NumeroCommessa, Ordini.DataOrdine, Ordini.ResourceType, Ordini.TipoOrdine, Ordini.StatoConferma, Ordini.DataConferma " &
      "FROM Ordini " &
      "WHERE Ordini.IDRecord IS NOT NULL"
    End If

    ' Carries the same filters as StrSql, so the total below matches the grid rows; ORDER BY is
    ' appended to StrSql only.
    Dim StrSum As String = "SELECT Sum(Ordini.TotaleCommessa)  As SumCommessa " &
    "FROM Ordini " &
    "WHERE Ordini.IDRecord IS NOT NULL"

    For Each Ctrl As Control In CtrlList

      ' For dates the control's Tag must hold the column and its comparison operator, since only
      ' the quoted value is appended.
      If TypeOf Ctrl Is Digital.Controls.DateBox Then
        Dim arg As String = CType(Ctrl, Digital.Controls.DateBox).DateValue
        If arg <> String.Empty Then StrSql += " AND " & Ctrl.Tag & "'" & arg.Replace("'", "''") & "'"
        If arg <> String.Empty Then StrSum += " AND " & Ctrl.Tag & "'" & arg.Replace("'", "''") & "'"
      End If


      If TypeOf Ctrl Is Digital.Controls.ComboBoxEx Then
        Dim arg As Digital.Controls.ItemObject = CType(Ctrl, Digital.Controls.ComboBoxEx).SelectedItem
        ' For combos the Tag is the bare column name; an empty Data value means no filter, and
        ' only ResourceType is compared unquoted as a number.
        Select Case Ctrl.Tag
          Case "ResourceType"
            If arg.Data <> String.Empty Then StrSql += " AND " & Ctrl.Tag & " = " & arg.Data
            If arg.Data <> String.Empty Then StrSum += " AND " & Ctrl.Tag & " = " & arg.Data
          Case "Origine", "StatoConferma"
            If arg.Data <> String.Empty Then StrSql += " AND " & Ctrl.Tag & " = '" & arg.Data.Replace("'", "''") & "'"
            If arg.Data <> String.Empty Then StrSum += " AND " & Ctrl.Tag & " = '" & arg.Data.Replace("'", "''") & "'"
        End Select
      End If

      ' NumberBox is excluded here so numbers get the numeric branch below instead of a LIKE
      ' match; the * wildcards match the text anywhere in the column.
      If TypeOf Ctrl Is Digital.Controls.TextBoxEx And Not TypeOf Ctrl Is Digital.Controls.NumberBox Then
        Dim arg As String = CType(Ctrl, Digital.Controls.TextBoxEx).Text
        If arg <> String.Empty Then StrSql += " AND " & Ctrl.Tag & " LIKE '*" & arg.Replace("'", "''") & "*'"
        If arg <> String.Empty Then StrSum += " AND " & Ctrl.Tag & " LIKE '*" & arg.Replace("'", "''") & "*'"
      End If

      If TypeOf Ctrl Is Digital.Controls.NumberBox Then
        Dim arg As String = CType(Ctrl, Digital.Controls.NumberBox).Text
        Dim num As Double
        ' Text is parsed in the current culture and written back invariant, so "3,5" typed under
        ' an Italian culture reaches the query as 3.5; text that fails to parse adds no filter.
        If arg <> String.Empty AndAlso Double.TryParse(arg, num) Then
          Dim numText As String = num.ToString(CultureInfo.InvariantCulture)
          StrSql += " AND " & Ctrl.Tag & numText & " "
          StrSum += " AND " & Ctrl.Tag & numText & " "
        End If
      End If
    Next

    StrSql &= " ORDER BY Ordini.IDRecord"

    Dt.SQL(StrSql)
    AppHelper.LoadGridFromDatabase(Grid, Dt)
    Me.GraphicLabel2.Text = Dt.Rows & " trovati"
    ' CDblEx turns the single summed value into a Double, shown with thousands grouping and two
    ' decimals.
    TotalLabel.Text = Utils.CDblEx(Utils.GetItem(StrSum)).ToString("#,##0.00")
    Cursor.Current = Cursors.Arrow


  End Sub


#Region " COMBO BOX "

  Private Sub Frm001_Translate()
    ' Opens the connection that later searches and order generation use; TimeOut is set to -1
    ' here.
    Dt.Start(ApplicationData.DbEnv)
    Dt.TimeOut = -1
    Me.ComboBox1.LoadData("Ordini")
    ComboBox1.SelectedIndex = 1

    ' Items display translated text but filter on their Data value, and an empty Data value means
    ' the filter is not applied.
    Me.ComboBox2.Items.Add(New ItemObject(AppHelper.Translate("Tutti"), "Manuale"))
    Me.ComboBox2.Items.Add(New ItemObject(AppHelper.Translate("Commessa ClipLab"), "Commessa ClipLab"))
    Me.ComboBox2.Items.Add(New ItemObject(AppHelper.Translate("<vuoto>"), String.Empty))
    Me.ComboBox2.SelectedIndex = 0
    Me.ComboBox3.Items.Add(New ItemObject(AppHelper.Translate("<Tutti>"), String.Empty))
    Me.ComboBox3.Items.Add(New ItemObject(AppHelper.Translate("Attivi"), "Manuale"))
    Me.ComboBox3.Items.Add(New ItemObject(AppHelper.Translate("Passivi"), "Commessa ClipLab"))
    Me.ComboBox3.SelectedIndex = 0
    For Each Ctrl As Control In CtrlList
      If TypeOf Ctrl Is Digital.Controls.DateBox Then
        ' Each DateBox ends up empty and each NumberBox cleared, so the first search applies no
        ' date or number filter.
        CType(Ctrl, Digital.Controls.DateBox).DateValue = CStr(Date.Today)
        CType(Ctrl, Digital.Controls.DateBox).DateValue = String.Empty
      End If

      If TypeOf Ctrl Is Digital.Controls.NumberBox Then
        CType(Ctrl, Digital.Controls.NumberBox).Text = String.Empty
      End If

    Next

  End Sub

#End Region

End Class
