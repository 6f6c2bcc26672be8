Imports Digital.Forms
Imports Digital.Controls
Imports Digital.Database

''' <summary>Pagamenti in bolletta</summary>
Public Class BulletinSearchForm

    Inherits FrmGraphics

    ''' <summary>
    ''' GridData holds the search results; RefreshDialog starts it on the application database, and
    ''' Find then runs its query through it and fills the Grid from it.
    ''' </summary>
    Private GridData As New DBase

    ''' <summary>
    ''' Declared WithEvents so that Exp_ProgressChanged and Exp_RecordWarning receive its events
    ''' while ExportButton_Click runs an export.
    ''' </summary>
    Private WithEvents Exp As New ReportExporter(ReportExporter.ExportFormat.Restricted)

    ''' <summary>
    ''' Collects the warning messages raised during one export, separated by line breaks;
    ''' ExportButton_Click clears it first and shows it at the end if it is not empty.
    ''' </summary>
    Private spErrorPrint As String

    ''' <summary>
    ''' Counts the warnings already added to spErrorPrint, so Exp_RecordWarning can stop adding them
    ''' after a fixed number.
    ''' </summary>
    Private ErrorCount As Integer

    Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The base form raises OnTranslate with a control, and that control's Text is replaced in
    ''' place by its translation.
    ''' </summary>
    Private Sub BulletinSearchForm_Translate(ByRef Item As Control) Handles MyBase.OnTranslate

        Item.Text = AppHelper.Translate(Item.Text)

    End Sub

    ''' <summary>
    ''' Runs RefreshDialog on load, so the database and the filter defaults are ready before Find
    ''' can be used.
    ''' </summary>
    Private Sub BulletinSearchForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        RefreshDialog()

    End Sub

    ''' <summary>Eventi del bottone Cerca</summary>
    Private Sub FindButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindButton.Click

        'Esegue la query
        Find()

    End Sub

    Private Sub DocButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocButton.Click

        'Se è selezionata una riga della Grid
        If Grid.SelectedRows.Count = 1 Then

            Dim MyConcessionListForm As ConcessionListForm
            ' The child form is opened by its name and cast to ConcessionListForm, so the name
            ' string must refer to that form type.
            MyConcessionListForm = CType(AppHelper.OpenChildFormByName(CType(MdiParent, MainMdiForm), "ConcessionListForm"), ConcessionListForm)

            MyConcessionListForm.Open(Me, CStr(Grid.SelectedRows(0).Cells("IdConcessione").Value))
        Else
            AppHelper.ShowFormattedMessage("Selezionare una riga dalla Grid", MsgBoxStyle.Exclamation, "Attenzione")
        End If

    End Sub

    ''' <summary>Esegui il FileTransfer del Dbase verso Excel</summary>
    Private Sub ExcelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExcelButton.Click

        'Se il Dbase non è vuoto
        If Grid.Rows.Count > 0 Then

            'Copia il ds su Foglio di EXcel
            AppHelper.ExportDataTable(CType(Grid.DataSource, DataTable))
        Else
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070077059), MsgBoxStyle.Exclamation, "Attenzione")
        End If

    End Sub


    Private Sub ExportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportButton.Click


        ' Read-only users are stopped here, before the selection dialog is shown.
        If Me.AccessType = FormManager.FormAccess.[ReadOnly] Then

            AppHelper.ShowFormattedMessage("Permesso negato", MsgBoxStyle.Exclamation, "Attenzione")
            Exit Sub

        End If

        ' Export needs at least one selected row, but the list built below reads the Data cell of
        ' every row in Grid.Rows.
        If Grid.SelectedRows.Count = 0 Then

            AppHelper.ShowFormattedMessage("Selezionare almeno una riga dalla Grid", MsgBoxStyle.Exclamation, "Attenzione")
            Exit Sub

        End If

        Dim SelectionDialog As CodeSelectionDialog = New CodeSelectionDialog
        ' The doubled quotes produce literal quote characters around the three semicolon-separated
        ' choices.
        SelectionDialog.DefaultValues = """Stampa Pagamenti Totali;Stampa Pagamenti Riepilogativo;Stampa Pagamenti Dettaglio"""

        ' Cancel leaves the form and the warning state unchanged.
        If SelectionDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Dim Selection As String = SelectionDialog.Selection
        ' Builds a parenthesised, comma-separated list of Data values. For example, rows with Data
        ' 12 and 15 give "(12," then "(12,15," and, once the trailing comma is removed, "(12,15)".
        Dim PagInBollette As String = "("
        For Each dr As DataGridViewRow In Grid.Rows
            PagInBollette = PagInBollette & dr.Cells("Data").Value.ToString & ","
        Next
        PagInBollette = PagInBollette.Substring(0, PagInBollette.Length - 1) & ")"

        ' The warning state is reset so that messages from an earlier export are not shown again;
        ' Bar stays visible while Exp reports progress.
        ErrorCount = 0
        spErrorPrint = String.Empty
        Bar.Visible = True

        ' If Selection matches none of the cases, nothing is exported, and the bar is simply
        ' hidden again.
        Select Case Selection

            Case StringTable.Resolve(-1070176536)
                Exp.ExportTextFiles(PagInBollette)

            Case StringTable.Resolve(-1070178040)
                Exp.ExportExcel(PagInBollette)

            Case StringTable.Resolve(-1070176520)

                ' The print form receives the same Data list as the exports, through its Selection
                ' property.
                Dim PrintForm As InvoicePrintForm = New InvoicePrintForm
                PrintForm.PrintType = StringTable.Resolve(-1070178024)
                PrintForm.Selection = PagInBollette
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), PrintForm, False)

        End Select

        Bar.Visible = False
        ' All the warnings collected during the export are shown together in a single message box.
        If spErrorPrint <> String.Empty Then AppHelper.ShowFormattedMessage(spErrorPrint, MsgBoxStyle.Exclamation, "Attenzione")

    End Sub

    ''' <summary>Eventi del bottone Apri</summary>
    Private Sub OpenButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenButton.Click

        ' Exactly one selected row is required, because the concession and bulletin identifiers
        ' are read from that row.
        If Grid.SelectedRows.Count = 1 Then

            Dim Concession As ConcessionForm = New ConcessionForm
            Concession.IdConcessione = CStr(Grid.SelectedRows(0).Cells("IdConcessione").Value)
            ' The row's Data cell is the value passed to the form as the bulletin identifier.
            Concession.IdBollettino = Grid.SelectedRows(0).Cells("Data").Value.ToString
            AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), Concession, False)
        Else
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070077431), MsgBoxStyle.Exclamation, "Attenzione")
        End If

    End Sub


    ''' <summary>
    ''' Only digits and control keys such as backspace are accepted; any other key is discarded by
    ''' setting Handled.
    ''' </summary>
    Private Sub TextBoxEx3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxEx3.KeyPress
        If Not Char.IsControl(e.KeyChar) And (e.KeyChar < "0" Or e.KeyChar > "9") Then
            e.Handled = True
        End If
    End Sub

    Private Sub Exp_ProgressChanged(ByVal Value As Integer, ByVal Max As Integer) Handles Exp.ProgressChanged

        ' Maximum is set before Value, so a value above the previous maximum is already in range
        ' when it is assigned.
        Bar.Maximum = Max
        Bar.Value = Value

    End Sub

    Private Sub Exp_RecordWarning(ByVal Message As String) Handles Exp.RecordWarning

        ' Up to 11 messages are kept (ErrorCount 0 through 10). After that, the Contains test
        ' makes sure the "more errors hidden" notice is appended only once.
        If ErrorCount <= 10 Then
            If ErrorCount > 0 Then spErrorPrint &= vbCrLf
            spErrorPrint &= Message
            ErrorCount += 1
        Else
            If spErrorPrint.Contains("Ulteriori errori sono nascosti") = False Then spErrorPrint &= vbCrLf & "Ulteriori errori sono nascosti ..."
        End If

    End Sub

    ''' <summary>
    ''' Builds two queries in step: Where for the grid rows and TotalSQL for the total. Each filter
    ''' control in CtrlList with a non-empty value appends " AND " plus its Tag plus the value to
    ''' both queries, so the rows and the total always use the same filters.
    ''' </summary>
    Private Sub Find()

        Cursor.Current = Cursors.WaitCursor

        Dim Where As String = StringTable.Resolve(-1070077367)
        Dim TotalSQL As String = StringTable.Resolve(-1070074454)

        For Each Ctrl As Control In CtrlList
            If TypeOf Ctrl Is DateBox Then
                Dim mDate As String = CType(Ctrl, DateBox).DateValue
                ' An empty DateValue adds no condition, which is the state RefreshDialog leaves
                ' every DateBox in.
                If mDate <> String.Empty Then Where &= " AND " & Ctrl.Tag & StringTable.Resolve(-1070176498) & mDate & StringTable.Resolve(-1070114638)
                If mDate <> String.Empty Then TotalSQL &= " AND " & Ctrl.Tag & StringTable.Resolve(-1070176498) & mDate & StringTable.Resolve(-1070114638)
            End If
            If TypeOf Ctrl Is ComboBoxEx Then
                Dim cb As ItemObject = CType(CType(Ctrl, ComboBoxEx).SelectedItem, ItemObject)
                Dim mTag As Object = CType(Ctrl, ComboBoxEx).Tag
                ' The combo's Tag chooses between two forms of condition. In the else branch only
                ' the text before the first "/" is used, so Data "12/abc" yields 12.
                If mTag = StringTable.Resolve(-1070130014) Then
                    If cb.Data <> String.Empty Then Where &= " AND " & Ctrl.Tag & StringTable.Resolve(-1070156246) & cb.Data & StringTable.Resolve(-1070176498)
                    If cb.Data <> String.Empty Then TotalSQL &= " AND " & Ctrl.Tag & StringTable.Resolve(-1070156246) & cb.Data & StringTable.Resolve(-1070176498)
                Else
                    If cb.Data <> String.Empty Then Where &= " AND " & Ctrl.Tag & StringTable.Resolve(-1070074850) & cb.Data.Split("/"c)(0)
                    If cb.Data <> String.Empty Then TotalSQL &= " AND " & Ctrl.Tag & StringTable.Resolve(-1070074850) & cb.Data.Split("/"c)(0)
                End If
            End If
            ' NumberBox controls are excluded here and handled in the next block, where the value
            ' is placed directly after the Tag with nothing in between.
            If TypeOf Ctrl Is TextBoxEx And Not TypeOf Ctrl Is NumberBox Then
                Dim mData As String = CType(Ctrl, TextBoxEx).Text
                If mData <> String.Empty Then Where &= " AND " & Ctrl.Tag & StringTable.Resolve(-1070074857) & mData & StringTable.Resolve(-1070134576)
                If mData <> String.Empty Then TotalSQL &= " AND " & Ctrl.Tag & StringTable.Resolve(-1070074857) & mData & StringTable.Resolve(-1070134576)
            End If
            If TypeOf Ctrl Is NumberBox Then
                Dim mNumber As String = CType(Ctrl, NumberBox).Text
                If mNumber <> String.Empty Then Where &= " AND " & Ctrl.Tag & mNumber & StringTable.Resolve(-1070173066)
                If mNumber <> String.Empty Then TotalSQL &= " AND " & Ctrl.Tag & mNumber & StringTable.Resolve(-1070173066)
            End If
        Next

        Where &= " ORDER BY DbPagInBoll.IDCONCESSIONE"

        ' Only Where receives the ORDER BY clause; TotalSQL stays unordered because it is read as
        ' a single value.
        GridData.SQL(Where)

        'Aggiorna la Grid
        AppHelper.LoadGridFromDatabase(Grid, GridData)

        'Aggiorna le Statistiche
        GraphicLabel2.Text = GridData.Rows & " Record"
        ' GetItem fetches the single result of TotalSQL, which CDblEx converts to a Double before
        ' it is formatted for the label.
        TotalLabel.Text = Digital.Utils.Utils.CDblEx(Digital.Utils.Utils.GetItem(TotalSQL)).ToString(StringTable.Resolve(-1070159479))

        Cursor.Current = Cursors.Arrow

    End Sub

    Private Sub RefreshDialog()

        ' Must run before Find, because GridData is used there; the Load handler guarantees this
        ' order.
        GridData.Start(Digital.ApplicationData.DbEnv)

        'Utente
        ComboBox2.LoadData(StringTable.Resolve(-1070130922))
        ' Index 1 is selected, so the loaded list must contain at least two items.
        ComboBox2.SelectedIndex = 1

        'TipoPagamento
        ComboBox3.Items.Add(New ItemObject(AppHelper.Translate("Tutti i Bollettini"), String.Empty))
        ' The data values carry literal double quotes (for example "P" with its quotes), while
        ' "Tutti i Bollettini" has empty data, so Find adds no condition for it.
        ComboBox3.Items.Add(New ItemObject(AppHelper.Translate("Solo Bollettini Pagati"), Chr(34) & "P" & Chr(34)))
        ComboBox3.Items.Add(New ItemObject(AppHelper.Translate("Solo Bollettini Annullati"), Chr(34) & "A" & Chr(34)))
        ComboBox3.SelectedIndex = 0

        'Valori di Default per tutti i Controlli
        For Each Ctrl As Control In CtrlList
            If TypeOf Ctrl Is DateBox Then
                ' Clearing DateValue means no date filter applies until the user enters a date;
                ' Value only sets the date the control displays.
                CType(Ctrl, DateBox).DateValue = String.Empty
                CType(Ctrl, DateBox).Value = Date.Today
            End If
            If TypeOf Ctrl Is NumberBox Then
                CType(Ctrl, NumberBox).Text = String.Empty
            End If
        Next

    End Sub

End Class
