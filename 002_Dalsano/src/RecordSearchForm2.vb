''' <summary>
''' A search form: it fills lookup combos, builds a query from whichever filter controls the user
''' filled in, and shows the result rows in Grid, while the other buttons open related child forms
''' for the single selected row. Load calls Find, which starts DBase, clears the filters, fills the
''' combos and reads TableID. Choosing in ComboBox4 uses that TableID to reload five dependent
''' combos. FindButton runs DoSearch, which walks CtrlList, appends one condition per filled
''' control, queries DBase and binds Grid. DBase stays open for the life of the form and is closed
''' only in FormClosed, so Find must run before any search.
''' </summary>
Public Class RecordSearchForm2

    ''' <summary>
    ''' One database object for the whole form: started in Find, queried by DoSearch, closed and
    ''' released when the form closes.
    ''' </summary>
    Private DBase As New Digital.Database.DBase
    ''' <summary>
    ''' Empty until Find reads it from a settings-based query; ComboBox4 and the dependent combos
    ''' splice it into their lookup queries.
    ''' </summary>
    Private TableID As String

    Sub New()

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

    End Sub

    Private Sub Me_OnTranslate(ByRef sender As System.Windows.Forms.Control) Handles MyBase.OnTranslate

        ' Each control's text is replaced in place by AppHelper.Translate's result for it.
        sender.Text = AppHelper.Translate(sender.Text)

    End Sub

    Private Sub Me_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Column order is saved before DBase is released; after this line the field is Nothing, so
        ' nothing on the form may query it again.
        AppHelper.SaveColumnOrder(Me, Grid)
        DBase.CloseDb()
        DBase = Nothing

    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only prepares the filters; the grid stays empty until the user runs a search.
        Find()

    End Sub

    Private Sub FindButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindButton.Click

        DoSearch()

    End Sub

    Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton.Click

        ' Exactly one selected row is required; zero or several rows show the warning instead.
        If Grid.SelectedRows.Count = 1 Then
            ' The child form is found by name and treated as a ConcessionListForm; Open gets this
            ' form plus the code read from the selected row.
            Dim Riordino As ConcessionListForm = AppHelper.OpenChildFormByName(MdiParent, StringTable.Resolve(-1070154831))
            Dim Code As String = Grid.SelectedRows(0).Cells(StringTable.Resolve(-1070170979)).Value
            Riordino.Open(Me, Code)
        Else
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070086447), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
        End If

    End Sub

    Private Sub ExcelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelButton.Click

        AppHelper.ExportDataTable(Grid.DataSource)

    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged

        ' The wait cursor covers the reload of the five dependent combos and is set back to the
        ' arrow at the end.
        Me.Cursor = Cursors.WaitCursor
        'fill the dependent combos
        Dim Data As String = CType(ComboBox4.SelectedItem, Digital.Controls.ItemObject).Data
        ' An item whose Data is empty, such as a blank entry, clears the dependent combos instead
        ' of querying with an empty key.
        If Data <> String.Empty Then
            ComboBox5.LoadData(StringTable.Resolve(-1070086413) & TableID & StringTable.Resolve(-1070109749) & Data & StringTable.Resolve(-1070087886))
            ComboBox6.LoadData(StringTable.Resolve(-1070087841) & TableID & StringTable.Resolve(-1070109749) & Data & StringTable.Resolve(-1070133258))
            ' Unlike the other four dependent combos, ComboBox7's query uses only TableID, not the
            ' selected Data.
            ComboBox7.LoadData(StringTable.Resolve(-1070087790) & TableID & StringTable.Resolve(-1070133258))
            ComboBox8.LoadData(StringTable.Resolve(-1070075640) & TableID & StringTable.Resolve(-1070109749) & Data & StringTable.Resolve(-1070133258))
            ComboBox9.LoadData(StringTable.Resolve(-1070087728) & TableID & StringTable.Resolve(-1070109749) & Data & StringTable.Resolve(-1070133258))
        Else
            ComboBox5.Items.Clear()
            ComboBox6.Items.Clear()
            ComboBox7.Items.Clear()
            ComboBox8.Items.Clear()
            ComboBox9.Items.Clear()
        End If
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Find()

        ' DBase is started here, once per form, before DoSearch ever uses it.
        DBase.Start(Digital.ApplicationData.DbEnv)
        'reset input
        For Each ctrl As Control In GroupBox1.Controls
            ' Only DateBoxes directly inside GroupBox1 are reset: Value becomes today, then
            ' DateValue is emptied so no date filter is active.
            If TypeOf ctrl Is Digital.Controls.DateBox Then
                DirectCast(ctrl, Digital.Controls.DateBox).Value = Today.ToShortDateString
                DirectCast(ctrl, Digital.Controls.DateBox).DateValue = String.Empty
            End If
        Next
        ComboBox1.LoadData(StringTable.Resolve(-1070123517))
        ComboBox2.LoadData(StringTable.Resolve(-1070123393))

        ' The blank first item has empty Data, and selecting it leaves DoSearch adding no
        ' condition for ComboBox3; the other two items pair translated text with a fixed data
        ' value.
        ComboBox3.Items.Add(New Digital.Controls.ItemObject(String.Empty, String.Empty))
        ComboBox3.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070087377)), StringTable.Resolve(-1070177820)))
        ComboBox3.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070087332)), StringTable.Resolve(-1070178016)))
        ComboBox3.SelectedIndex = 0
        'fill the dates dateboxes
        DateBox1.DateValue = Today.ToShortDateString
        DateBox2.DateValue = Today.ToShortDateString
        DateBox3.DateValue = Today.ToShortDateString
        DateBox4.DateValue = Today.ToShortDateString
        DateBox5.DateValue = Today.ToShortDateString
        DateBox6.DateValue = Today.ToShortDateString
        DateBox1.DateValue = String.Empty
        DateBox2.DateValue = String.Empty
        DateBox3.DateValue = String.Empty
        DateBox4.DateValue = String.Empty
        DateBox5.DateValue = String.Empty
        DateBox6.DateValue = String.Empty
        ' Cleared so the number filter adds nothing to the first search.
        NumberBox1.Text = String.Empty
        'fill primary combo
        Dim SQL As String = StringTable.Resolve(-1070072844) & AppHelper.Settings.cp & StringTable.Resolve(-1070176498)
        ' GetItem runs the query and returns a single value, kept in TableID for the combo queries
        ' below and in the ComboBox4 handler.
        TableID = Digital.Utils.Utils.GetItem(SQL)
        ComboBox4.LoadData(StringTable.Resolve(-1070073153) & TableID & StringTable.Resolve(-1070133258))
        ComboBox10.LoadData(StringTable.Resolve(-1070124766))
        ComboBox11.LoadData(StringTable.Resolve(-1070123348))

    End Sub

    Private Sub DeadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeadButton.Click

        If Grid.SelectedRows.Count = 1 Then
            Dim Detail As New ConfigurationForm
            ' The cell read here is one of the two columns DoSearch hides; hidden columns still
            ' hold their values, so this lookup works.
            Dim Code As String = Grid.SelectedRows(0).Cells(StringTable.Resolve(-1070183500)).Value
            Detail.CurrentCode = Code
            AppHelper.OpenChildForm(MdiParent, Detail, False)
        Else
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070130359), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
        End If

    End Sub

    Private Sub HoleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HoleButton.Click

        If Grid.SelectedRows.Count = 1 Then
            Dim Notifica As New RecordDetailForm
            Dim Code As String = Grid.SelectedRows(0).Cells(StringTable.Resolve(-1070155029)).Value
            Notifica.CurrentCode = Code
            AppHelper.OpenChildForm(MdiParent, Notifica, False)
        Else
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070130359), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
        End If

    End Sub

    Private Sub MapButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapButton.Click

        ' The map form is created before the row check; when a check fails it is never opened.
        Dim Map As New CemeteryMapForm
        If Grid.SelectedRows.Count = 1 Then
            Dim Code As String = Grid.SelectedRows(0).Cells(StringTable.Resolve(-1070155029)).Value
            ' The selected code is appended to a fixed query; an empty result from GetItem shows a
            ' warning instead of the map, otherwise CIntEx turns it into the integer SelectedCode.
            Dim IDWork As String = StringTable.Resolve(-1070108110) & Code
            IDWork = Digital.Utils.Utils.GetItem(IDWork)
            If IDWork <> String.Empty Then
                Map.SelectedCode = Digital.Utils.Utils.CIntEx(IDWork)
                AppHelper.OpenChildForm(MdiParent, Map, True)
            Else
                AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070114378), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
            End If
        Else
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070130359), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
        End If

    End Sub

    Private Sub DoSearch()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Starts from a fixed base query; every filled control in CtrlList appends one condition
        ' using its Tag as the field, and empty controls add nothing, so with no filters the query
        ' runs unrestricted.
        Dim SQL As String = StringTable.Resolve(-1070088161)
        For Each ctrl As Control In CtrlList
            If TypeOf ctrl Is Digital.Controls.ComboBoxEx Then
                Dim CtrlCbo As Digital.Controls.ComboBoxEx = ctrl
                Dim WhereClause As Digital.Controls.ItemObject = CtrlCbo.SelectedItem
                ' Skipped when nothing is selected or the item's Data is empty, as with
                ' ComboBox3's blank first entry.
                If Not WhereClause Is Nothing AndAlso WhereClause.Data <> String.Empty Then
                    Select Case CtrlCbo.Tag
                        ' One specific Tag value gets its own clause shape; every other combo uses
                        ' the same shape as the number filter.
                        Case StringTable.Resolve(-1070179575)
                            'complex search on state
                            SQL = SQL & StringTable.Resolve(-1070155807) & CtrlCbo.Tag & StringTable.Resolve(-1070156246) & WhereClause.Data & StringTable.Resolve(-1070114638)
                        Case Else
                            SQL = SQL & StringTable.Resolve(-1070155807) & ctrl.Tag & StringTable.Resolve(-1070072077) & WhereClause.Data & StringTable.Resolve(-1070173066)
                    End Select
                End If
            End If
            If TypeOf ctrl Is Digital.Controls.DateBox Then
                Dim CtrlCbo As Digital.Controls.DateBox = ctrl
                Dim DateValue As String = CtrlCbo.DateValue
                If DateValue <> String.Empty Then
                    SQL = SQL & StringTable.Resolve(-1070155807) & ctrl.Tag & StringTable.Resolve(-1070176498) & DateValue & StringTable.Resolve(-1070114638)
                End If
            End If
            ' NumberBox is itself a TextBox, so it is excluded here and handled by its own branch
            ' below.
            If TypeOf ctrl Is System.Windows.Forms.TextBox And Not TypeOf ctrl Is Digital.Controls.NumberBox Then
                Dim CtrlTB As System.Windows.Forms.TextBox = ctrl
                Dim Text As String = CtrlTB.Text
                If Text <> String.Empty Then
                    ' Before the text is embedded in the condition, one resolved string in it is
                    ' replaced by another.
                    SQL = SQL & StringTable.Resolve(-1070155807) & ctrl.Tag & StringTable.Resolve(-1070074857) & Text.Replace(StringTable.Resolve(-1070176498), StringTable.Resolve(-1070174706)) & StringTable.Resolve(-1070134576)
                End If
            End If
            If TypeOf ctrl Is Digital.Controls.NumberBox Then
                Dim CtrlTB As System.Windows.Forms.TextBox = ctrl
                Dim Text As String = CtrlTB.Text
                Dim Number As Long
                ' Trimmed text is parsed as a Long in the current culture and written back in the
                ' invariant culture; for example " 42 " becomes 42 and is appended as "42". Text
                ' that fails to parse, such as "4a", is skipped silently.
                If Text <> String.Empty AndAlso Long.TryParse(Text.Trim(), Globalization.NumberStyles.Integer, Globalization.CultureInfo.CurrentCulture, Number) Then
                    SQL = SQL & StringTable.Resolve(-1070155807) & ctrl.Tag & StringTable.Resolve(-1070072077) & Number.ToString(Globalization.CultureInfo.InvariantCulture) & StringTable.Resolve(-1070173066)
                End If
            End If
        Next
        ' The closing part is appended only after all conditions.
        SQL &= StringTable.Resolve(-1070114645)
        DBase.FillSchema = False
        DBase.SQL(SQL)
        AppHelper.LoadGridFromDatabase(Grid, DBase)
        ' Restored after loading, so the order saved when the form last closed applies to the
        ' freshly built columns.
        AppHelper.RestoreColumnOrder(Me, Grid)
        ' Both key columns stay in the grid, hidden, because the Dead, Hole and Map buttons read
        ' them.
        Grid.Columns(StringTable.Resolve(-1070183500)).Visible = False
        Grid.Columns(StringTable.Resolve(-1070155029)).Visible = False
        ' The placeholder in the translated label text is replaced by the number of rows the query
        ' returned.
        GraphicLabel2.Text = AppHelper.Translate(StringTable.Resolve(-1070114606)).Replace(StringTable.Resolve(-1070160380), DBase.Rows)
        System.Windows.Forms.Cursor.Current = Cursors.Arrow

    End Sub
End Class
