' Record-entry form whose handlers share one database connection: it is opened in InitCombo on
' Load and closed when the form closes. A chain of combo boxes narrows a selection. Each change
' reloads the next combo with a query built from the choices above it, and the last combo runs a
' lookup that must return exactly one row. That lookup sets dNewStatus and fills ResultsGrid, and
' the selected grid row's key is held in dOggetto. SaveRecord uses FieldsWhere to find or create a
' header row from TopGroup and then a detail row from DetailsGroup, filling new rows through
' FieldsLoader. InsertPerson adds linked person rows. ExportData uses a separate connection to
' report pending lists, write a delimited file and optionally run a follow-up statement.
Partial Public Class RecordForm

    ''' <summary>
    ''' Shared connection used by every handler except ExportData. Handlers run a query and read its
    ''' values straight away, before the next SQL call on the same object.
    ''' </summary>
    Private dDatabase As New Digital.Database.DBase
    ''' <summary>
    ''' Looked up in InitCombo from AppHelper.Settings.cp and used to filter the category and mode
    ''' queries. If the lookup comes back empty, InitCombo stops before loading any combo.
    ''' </summary>
    Private dCode As String
    ''' <summary>
    ''' Key of the chosen grid row, read from the hidden key column. It is set by the shift lookup,
    ''' by RowEnter and by the people button, and SaveRecord refuses to save while it is empty.
    ''' </summary>
    Private dOggetto As String
    ''' <summary>
    ''' Key of the last document row created by SaveRecord. When a duplicate detail is confirmed, it
    ''' is combined with dNewStatus in the statement SaveRecord runs. ResetGuide clears it.
    ''' </summary>
    Private dStatus As String
    ''' <summary>
    ''' Key returned by the single-row shift lookup. It drives the grid queries and is written into
    ''' each person row by InsertPerson.
    ''' </summary>
    Private dNewStatus As String
    ''' <summary>
    ''' Integer loaded in InitCombo. If that lookup is empty it stays 0, and InsertPerson still
    ''' writes it into several fields of every person row.
    ''' </summary>
    Private dTemp As Integer

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs for each control the base form raises OnTranslate for, replacing the control's caption
    ''' with its translation.
    ''' </summary>
    Private Sub InitTranslate(ByRef e As System.Windows.Forms.Control) _
    Handles MyBase.OnTranslate
        e.Text = AppHelper.Translate(e.Text)
    End Sub

    ''' <summary>
    ''' Closes the shared connection and drops the reference, so no later event on this form can
    ''' reach a closed connection.
    ''' </summary>
    Private Sub DbClose(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed
        dDatabase.CloseDb()
        dDatabase = Nothing
    End Sub

    ''' <summary>
    ''' Combos are loaded on Load rather than in the constructor because InitCombo also starts the
    ''' shared connection that every later handler needs.
    ''' </summary>
    Private Sub FormInit(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Load

        'carico le combo nel form
        InitCombo()

    End Sub

    ''' <summary>
    ''' One handler for all six cascade combos; the sender's Name selects the branch. Each branch
    ''' loads the next combo from the current selections and clears everything below it. Setting
    ''' SelectedIndex = 0 on a freshly loaded combo changes its index, which raises
    ''' SelectedIndexChanged and re-enters this handler for the next level, so one pick can ripple
    ''' down to the shift lookup.
    ''' </summary>
    Private Sub FormInitCategoria(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles SubjectComboBox.SelectedIndexChanged, CategoryComboBox.SelectedIndexChanged, ModeComboBox.SelectedIndexChanged,
            LevelComboBox.SelectedIndexChanged, ClassComboBox.SelectedIndexChanged, ShiftComboBox.SelectedIndexChanged

        ' Each level value defaults to an empty string when its combo is empty or has no
        ' selection, so deeper parts of a query receive an empty string rather than failing.
        Dim mCat2 As String = String.Empty
        Dim mCat As String
        Dim mCat3 As String = String.Empty
        Dim mCat4 As String = String.Empty
        Dim mCat5 As String = String.Empty
        Dim mCat6 As String = String.Empty
        Dim mCombo As String = String.Empty
        Dim mSql As String
        Dim mFind As String

        mCombo = DirectCast(sender, Digital.Controls.ComboBoxEx).Name
        Me.Cursor = Cursors.WaitCursor

        ' Precondition: CategoryComboBox must have a selected item, because its Data is read
        ' without a null check.
        mCat = DirectCast(CategoryComboBox.SelectedItem, Digital.Controls.ItemObject).Data

        If ModeComboBox.Items.Count > 0 And ModeComboBox.SelectedItem IsNot Nothing Then
            mCat2 = DirectCast(ModeComboBox.SelectedItem, Digital.Controls.ItemObject).Data
        End If

        If ClassComboBox.Items.Count > 0 And ClassComboBox.SelectedItem IsNot Nothing Then
            mCat3 = DirectCast(ClassComboBox.SelectedItem, Digital.Controls.ItemObject).Data
        End If

        If LevelComboBox.Items.Count > 0 And LevelComboBox.SelectedItem IsNot Nothing Then
            mCat4 = DirectCast(LevelComboBox.SelectedItem, Digital.Controls.ItemObject).Data
        End If

        If SubjectComboBox.Items.Count > 0 And SubjectComboBox.SelectedItem IsNot Nothing Then
            mCat5 = DirectCast(SubjectComboBox.SelectedItem, Digital.Controls.ItemObject).Data
        End If

        If ShiftComboBox.Items.Count > 0 And ShiftComboBox.SelectedItem IsNot Nothing Then
            mCat6 = DirectCast(ShiftComboBox.SelectedItem, Digital.Controls.ItemObject).Data
        End If

        Select Case mCombo

            ' Branch that loads ModeComboBox from dCode and the category. It sets no index, so the
            ' chain pauses until a mode is picked. With an empty category, all five lower combos
            ' and the grid are wiped instead.
            Case StringTable.Resolve(-1070168179)
                If mCat <> String.Empty Then
                    ModeComboBox.LoadData(StringTable.Resolve(-1070075640) & dCode &
                                          StringTable.Resolve(-1070109749) & mCat &
                                          StringTable.Resolve(-1070133258))
                Else
                    ModeComboBox.Items.Clear()
                    ClassComboBox.Items.Clear()
                    LevelComboBox.Items.Clear()
                    SubjectComboBox.Items.Clear()
                    ShiftComboBox.Items.Clear()
                    ResultsGrid.DataSource = Nothing
                End If

            ' Loads ClassComboBox from category and mode, then selects its first item to continue
            ' the chain. An empty mode leaves everything unchanged.
            Case StringTable.Resolve(-1070168206)
                If mCat2 <> String.Empty Then
                    ClassComboBox.LoadData(StringTable.Resolve(-1070075561) & mCat &
                                           StringTable.Resolve(-1070110181) & mCat2 &
                                           StringTable.Resolve(-1070132397))
                    ClassComboBox.SelectedIndex = 0
                    LevelComboBox.Items.Clear()
                    SubjectComboBox.Items.Clear()
                    ShiftComboBox.Items.Clear()
                    ResultsGrid.DataSource = Nothing
                End If

            ' Same pattern one level down: the class is added to the filter and LevelComboBox is
            ' loaded and selected.
            Case StringTable.Resolve(-1070168265)
                If mCat3 <> String.Empty Then
                    LevelComboBox.LoadData(StringTable.Resolve(-1070075430) & mCat &
                                           StringTable.Resolve(-1070110181) & mCat2 &
                                           StringTable.Resolve(-1070184945) & mCat3 &
                                           StringTable.Resolve(-1070132397))
                    LevelComboBox.SelectedIndex = 0
                    SubjectComboBox.Items.Clear()
                    ShiftComboBox.Items.Clear()
                    ResultsGrid.DataSource = Nothing
                End If

            ' Adds the level to the filter and loads SubjectComboBox; deeper combos and the grid
            ' are reset.
            Case StringTable.Resolve(-1070074307)
                If mCat4 <> String.Empty Then
                    SubjectComboBox.LoadData(StringTable.Resolve(-1070075859) & mCat &
                                             StringTable.Resolve(-1070110181) & mCat2 &
                                             StringTable.Resolve(-1070184945) & mCat3 &
                                             StringTable.Resolve(-1070184462) & mCat4 &
                                             StringTable.Resolve(-1070132397))
                    SubjectComboBox.SelectedIndex = 0
                    ShiftComboBox.Items.Clear()
                    ResultsGrid.DataSource = Nothing
                End If

            ' Uses all five values chosen so far to load ShiftComboBox. Selecting its first item
            ' re-enters this handler for the shift branch.
            Case StringTable.Resolve(-1070074718)
                If mCat5 <> String.Empty Then
                    mSql = StringTable.Resolve(-1070075736) & mCat &
                           StringTable.Resolve(-1070110181) & mCat2 &
                           StringTable.Resolve(-1070184945) & mCat3 &
                           StringTable.Resolve(-1070184462) & mCat4 &
                           StringTable.Resolve(-1070109712) & mCat5 &
                           StringTable.Resolve(-1070075036)
                    ShiftComboBox.LoadData(mSql)
                    ShiftComboBox.SelectedIndex = 0
                    ResultsGrid.DataSource = Nothing
                End If

            ' Shift branch. FindButton is hidden first. For one specific shift value it is shown
            ' and enabled instead, and the lookup is skipped; the cursor is reset by hand because
            ' the Exit Sub bypasses the reset at the end.
            Case StringTable.Resolve(-1070074355)
                FindButton.Visible = False
                If mCat6 = StringTable.Resolve(-1070075007) Then
                    FindButton.Visible = True
                    FindButton.Enabled = True
                    Me.Cursor = Cursors.Arrow
                    Exit Sub
                End If
                ' The lookup filters on all six values. Only exactly one matching row counts as
                ' success; 0 or 2+ rows produce a message with that count as its argument.
                If mCat6 <> String.Empty Then
                    mFind = StringTable.Resolve(-1070074949) & mCat &
                            StringTable.Resolve(-1070110181) & mCat2 &
                            StringTable.Resolve(-1070184945) & mCat3 &
                            StringTable.Resolve(-1070184462) & mCat4 &
                            StringTable.Resolve(-1070109712) & mCat5 &
                            StringTable.Resolve(-1070184537) & mCat6 &
                            StringTable.Resolve(-1070176498)

                    dDatabase.SQL(mFind)
                    If dDatabase.Rows = 1 Then
                        ' The key from the single row becomes dNewStatus, and a second query keyed
                        ' on it fills the grid. The key column stays in the data for RowEnter but
                        ' is hidden from view.
                        dNewStatus = dDatabase.GetValue(StringTable.Resolve(-1070170979))
                        mFind = StringTable.Resolve(-1070074930) & dNewStatus
                        dDatabase.SQL(mFind)
                        ResultsGrid.DataSource = dDatabase.GetDataTable
                        ResultsGrid.Columns(StringTable.Resolve(-1070170979)).Visible = False

                        ' dOggetto is preset only when the grid has exactly one row; otherwise it
                        ' is cleared and set when the user enters a row.
                        If dDatabase.Rows = 1 Then
                            dOggetto = dDatabase.GetValue(StringTable.Resolve(-1070170979))
                        Else
                            dOggetto = String.Empty
                        End If

                        ' Unlocks the action buttons only after a successful lookup; ResetGuide
                        ' locks them again.
                        PeopleButton.Enabled = True
                        AddDocumentButton.Enabled = True
                        NewRecordButton.Enabled = True
                    Else
                        AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070075330),
                                                       MsgBoxStyle.Exclamation,
                                                       StringTable.Resolve(-1070178145),
                                                       New String() {CStr(dDatabase.Rows)})
                    End If
                End If

        End Select

        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub GridRowChange(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles ResultsGrid.RowEnter
        ' Keeps dOggetto in step with the row the user enters by reading the hidden key column of
        ' that row.
        dOggetto = CStr(ResultsGrid.Rows(e.RowIndex).Cells(StringTable.Resolve(-1070170979)).Value)
    End Sub

    Private Sub InsertButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles AddDocumentButton.Click
        ' SaveRecord performs its own validation and shows messages, so the click needs no checks
        ' here.
        SaveRecord()
    End Sub

    Private Sub ExportButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ExportButton.Click
        ExportData()
    End Sub

    ''' <summary>
    ''' Builds a search string from category through subject (not shift) and hands it to
    ''' SearchDialog.
    ''' </summary>
    Private Sub FindClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles FindButton.Click

        Dim mCat2 As String = String.Empty
        Dim mCat As String
        Dim mForm As SearchDialog
        Dim mCat3 As String = String.Empty
        Dim mCat5 As String
        Dim mCat4 As String = String.Empty

        mCat5 = String.Empty
        mForm = New SearchDialog

        mCat = DirectCast(CategoryComboBox.SelectedItem, Digital.Controls.ItemObject).Data
        If ModeComboBox.Items.Count > 0 And ModeComboBox.SelectedItem IsNot Nothing Then
            mCat2 = DirectCast(ModeComboBox.SelectedItem, Digital.Controls.ItemObject).Data
        End If
        If ClassComboBox.Items.Count > 0 And ClassComboBox.SelectedItem IsNot Nothing Then
            mCat3 = DirectCast(ClassComboBox.SelectedItem, Digital.Controls.ItemObject).Data
        End If
        If LevelComboBox.Items.Count > 0 And LevelComboBox.SelectedItem IsNot Nothing Then
            mCat4 = DirectCast(LevelComboBox.SelectedItem, Digital.Controls.ItemObject).Data
        End If
        If SubjectComboBox.Items.Count > 0 And SubjectComboBox.SelectedItem IsNot Nothing Then
            mCat5 = DirectCast(SubjectComboBox.SelectedItem, Digital.Controls.ItemObject).Data
        End If

        mForm.SearchData = StringTable.Resolve(-1070075207) & mCat &
                           StringTable.Resolve(-1070075221) & mCat2 &
                           StringTable.Resolve(-1070075180) & mCat3 &
                           StringTable.Resolve(-1070075139) & mCat4 &
                           StringTable.Resolve(-1070075162) & mCat5

        ' On OK the subject branch of FormInitCategoria is run directly, with SubjectComboBox as
        ' sender. That rebuilds the shift list from the database and selects its first entry,
        ' which in turn re-runs the shift branch. The e argument is never read there, so Nothing
        ' is acceptable.
        If mForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            'forzo l'aggiornamento della combo
            FormInitCategoria(SubjectComboBox, Nothing)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        mForm.Dispose()

    End Sub

    Private Sub ViewComboButton(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles PeopleButton.Click

        ' InsertPerson(False) reads SecondaryDropDown.SelectedItem.Data without a null check, so
        ' the click is ignored until something is selected.
        If SecondaryDropDown.SelectedItem Is Nothing Then Exit Sub
        InsertPerson(False)

        ' After the top-field person is added, the grid is reloaded with a different query from
        ' the one the shift lookup uses, still keyed on dNewStatus.
        Dim mFind As String = StringTable.Resolve(-1070072573) & dNewStatus
        dDatabase.SQL(mFind)
        ResultsGrid.DataSource = dDatabase.GetDataTable
        ResultsGrid.Columns(StringTable.Resolve(-1070170979)).Visible = False
        If dDatabase.Rows = 1 Then
            dOggetto = dDatabase.GetValue(StringTable.Resolve(-1070170979))
        End If
        ' Disabled after one insert, so each successful lookup allows a single person from the top
        ' fields.
        PeopleButton.Enabled = False
    End Sub

    Private Sub NewButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles NewRecordButton.Click

        ' InsertPerson(True) validates and reports missing input itself. The same four checks are
        ' repeated here only to decide whether to refresh the grid and clear the fields, so after
        ' a rejected entry the typed values are kept.
        InsertPerson(True)
        If TextBoxEx6.Text.Trim = String.Empty Or TextBoxEx7.Text.Trim = String.Empty Or
           SearchEndDateBox.Text = String.Empty Or SearchDateBox.Text = String.Empty Then Exit Sub
        Dim mFind As String = StringTable.Resolve(-1070074930) & dNewStatus
        dDatabase.SQL(mFind)
        ResultsGrid.DataSource = dDatabase.GetDataTable
        ResultsGrid.Columns(StringTable.Resolve(-1070170979)).Visible = False
        TextBoxEx6.Text = String.Empty
        TextBoxEx7.Text = String.Empty
        SearchEndDateBox.Text = String.Empty
        SearchDateBox.Text = String.Empty
    End Sub

    Private Sub NewDocClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles NewDocumentButton.Click
        ResetGuide()
    End Sub

    ''' <summary>
    ''' Seven text boxes are trimmed and upper-cased on leaving them, so later code generation,
    ''' comparisons and saved values see the normalized text.
    ''' </summary>
    Private Sub TextUpperCase(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TextBoxEx2.LostFocus, TextBoxEx1.LostFocus, TextBoxEx4.LostFocus, TextBoxEx3.LostFocus,
            TextBoxEx5.LostFocus, TextBoxEx7.LostFocus, TextBoxEx6.LostFocus
        DirectCast(sender, Digital.Controls.TextBoxEx).Text = DirectCast(sender, Digital.Controls.TextBoxEx).Text.ToUpper().Trim()
    End Sub

    Private Sub SearchEndDateKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles SearchEndDateBox.KeyPress
        ' When the key matching the resolved character is pressed, the whole box text is replaced
        ' with a fixed resolved value.
        If CStr(e.KeyChar) = StringTable.Resolve(-1070178479) Then
            DirectCast(sender, DateTextBox).Text = StringTable.Resolve(-1070072460)
        End If
    End Sub

    Private Sub SearchDateKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles SearchDateBox.KeyPress
        ' Same shortcut as the end-date box but with its own fixed value.
        If CStr(e.KeyChar) = StringTable.Resolve(-1070178479) Then
            DirectCast(sender, DateTextBox).Text = StringTable.Resolve(-1070072477)
        End If
    End Sub

    Private Sub StartDateLostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles StartDateBox.LostFocus
        ' Needs a SecondaryDropDown selection, both name boxes and a start date before generating
        ' a code. The conditions use Or, so all are evaluated, but none of them dereferences the
        ' selection.
        If SecondaryDropDown.SelectedItem Is Nothing Or TextBoxEx1.Text = String.Empty Or TextBoxEx2.Text = String.Empty Or StartDateBox.GetDate() = String.Empty Then Exit Sub

        Dim mFind As String
        Dim mCode As New DateCode
        Dim mCategoria As String = DirectCast(SecondaryDropDown.SelectedItem, Digital.Controls.ItemObject).Text
        ' The selected item's text goes through the same delimiter replacement that FieldsWhere
        ' applies to text values, is wrapped into a lookup, and GetItem resolves it to the value
        ' passed to SearchCode.
        Dim mCar As String = StringTable.Resolve(-1070072430) &
                             mCategoria.Replace(StringTable.Resolve(-1070176498), StringTable.Resolve(-1070174706)) &
                             StringTable.Resolve(-1070176498)
        mCategoria = Digital.Utils.Utils.GetItem(mCar)

        ' CDate on the raw box text requires text that parses as a date. The fourth argument is a
        ' two-way flag: the first value when TextBoxEx2 ends with a given suffix and its whole
        ' text is not found inside an exception string, otherwise the second. SaveRecord and
        ' InsertPerson compute the same flag.
        mFind = mCode.SearchCode(TextBoxEx1.Text, TextBoxEx2.Text, CDate(StartDateBox.Text),
                         CStr(IIf(TextBoxEx2.Text.EndsWith(StringTable.Resolve(-1070176536)) And Not StringTable.Resolve(-1070072355).Contains(TextBoxEx2.Text),
                                  StringTable.Resolve(-1070176528), StringTable.Resolve(-1070176520))),
                         mCategoria)
        ' An empty result leaves whatever code TextBoxEx4 already holds.
        If mFind <> String.Empty Then
            TextBoxEx4.Text = mFind
        End If

    End Sub

    ''' <summary>
    ''' Clears every tagged control in the three groups; Tag marks the bound fields, the same tags
    ''' FieldsLoader uses as field names. In VB a Tag of Nothing compares equal to an empty string,
    ''' so untagged labels and buttons keep their text.
    ''' </summary>
    Private Sub ResetGuide()
        Dim ctl As Control

        For Each ctl In TopGroup.Controls
            If ctl.Tag <> String.Empty Then ctl.Text = String.Empty
        Next
        For Each ctl In DetailsGroup.Controls
            If ctl.Tag <> String.Empty Then ctl.Text = String.Empty
        Next
        For Each ctl In ActionsGroup.Controls
            If ctl.Tag <> String.Empty Then ctl.Text = String.Empty
        Next

        'rimuovo i risultati
        ResultsGrid.DataSource = Nothing
        ' Resetting these two indexes may raise SelectedIndexChanged and re-enter the cascade when
        ' the index actually changes.
        SubjectComboBox.SelectedIndex = 0
        ShiftComboBox.SelectedIndex = 0

        ' With the buttons disabled and the state fields cleared, nothing can be saved or added
        ' until a new shift lookup succeeds.
        PeopleButton.Enabled = False
        AddDocumentButton.Enabled = False
        NewRecordButton.Enabled = False

        dStatus = String.Empty
        dOggetto = String.Empty
        dNewStatus = String.Empty
        GraphicLabel2.Text = String.Empty

        AddDocumentButton.Text = AppHelper.Translate(StringTable.Resolve(-1070074054))

        TextBoxEx1.Focus()

    End Sub

    ''' <summary>
    ''' Runs on its own DBase instance started from the same environment, so the shared connection's
    ''' current result set is left untouched.
    ''' </summary>
    Private Sub ExportData()

        Dim mN As Integer
        Dim mData As DataTable
        Dim mFileName As String = String.Empty
        Dim mList As String = String.Empty
        Me.Cursor = Cursors.WaitCursor
        Dim mI As Integer
        Dim mDatabase As New Digital.Database.DBase
        mDatabase.Start(Digital.ApplicationData.DbEnv)

        ' Each pre-check query lists the key column values after a prefix, with a separator
        ' between values. For 3 rows the loop appends a separator after rows 0 and 1 only, giving
        ' prefix, v1, separator, v2, separator, v3.
        Dim mSql As String = StringTable.Resolve(-1070072828)
        mDatabase.SQL(mSql)
        If mDatabase.Rows > 0 Then
            mList = StringTable.Resolve(-1070072647)
            For mI = 0 To mDatabase.Rows - 1
                mList += mDatabase.GetValue(StringTable.Resolve(-1070170979))
                If mI < mDatabase.Rows - 1 Then
                    mList += StringTable.Resolve(-1070174699)
                End If
                mDatabase.MoveNext()
            Next
            AppHelper.ShowFormattedMessage(mList, MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
        End If

        ' The second list overwrites mList when it has rows, so mList is non-empty if either check
        ' found rows.
        mSql = StringTable.Resolve(-1070072577)
        mDatabase.SQL(mSql)
        If mDatabase.Rows > 0 Then
            mList = StringTable.Resolve(-1070071942)
            For mI = 0 To mDatabase.Rows - 1
                mList += mDatabase.GetValue(StringTable.Resolve(-1070170979))
                If mI < mDatabase.Rows - 1 Then
                    mList += StringTable.Resolve(-1070174699)
                End If
                mDatabase.MoveNext()
            Next
            AppHelper.ShowFormattedMessage(mList, MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
        End If
        Me.Cursor = Cursors.Arrow

        ' Any pending list makes the user confirm before exporting; with none, the question is
        ' skipped.
        If mList <> String.Empty AndAlso
           AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070071879),
                                          MsgBoxStyle.YesNo Or MsgBoxStyle.Question,
                                          StringTable.Resolve(-1070178145), New String() {}) = MsgBoxResult.No Then
            Exit Sub
        End If

        'elaborazione del file di esportazione
        Using mSaveFileDialog As New SaveFileDialog
            mSaveFileDialog.DefaultExt = StringTable.Resolve(-1070112686)
            mSaveFileDialog.Filter = StringTable.Resolve(-1070071852)
            If mSaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                mFileName = mSaveFileDialog.FileName
            End If
            mSaveFileDialog.Dispose()
        End Using

        ' An empty file name means the save dialog was cancelled.
        If mFileName = String.Empty Then Exit Sub

        'carico il datatable e lo salvo
        mSql = StringTable.Resolve(-1070071821)
        mDatabase.SQL(mSql)
        mData = mDatabase.GetDataTable

        ' File layout: one fixed line, then a header of column names each followed by the
        ' delimiter, then one line per row. The row loop counts 1 to Rows while MoveNext advances
        ' the cursor, and it assumes mDatabase.Columns matches the DataTable's columns.
        Using mFile As New System.IO.StreamWriter(mFileName)
            mFile.WriteLine(StringTable.Resolve(-1070072235))
            mFile.Write(StringTable.Resolve(-1070159531))
            For mN = 0 To mDatabase.Columns - 1
                mFile.Write(mData.Columns(mN).ColumnName & StringTable.Resolve(-1070158280))
            Next
            mFile.Write(StringTable.Resolve(-1070170491))

            For mI = 1 To mDatabase.Rows
                For mN = 0 To mDatabase.Columns - 1
                    ' Columns whose type name matches the resolved type string are written with a
                    ' fixed date format; an empty value writes only the delimiter, so column
                    ' positions stay aligned. All other values are written as returned.
                    Select Case mData.Columns(mN).DataType.ToString
                        Case StringTable.Resolve(-1070168813)
                            If mDatabase.GetValue(mN) <> String.Empty Then
                                mFile.Write(Format(CDate(mDatabase.GetValue(mN)), StringTable.Resolve(-1070176815)) & StringTable.Resolve(-1070158280))
                            Else
                                mFile.Write(StringTable.Resolve(-1070158280))
                            End If
                        Case Else
                            mFile.Write(mDatabase.GetValue(mN) & StringTable.Resolve(-1070158280))
                    End Select
                Next
                mFile.Write(StringTable.Resolve(-1070170491))
                mDatabase.MoveNext()
                ' Progress shows the current row, a separator and the total, for example 3 and 10
                ' after the third of ten rows. DoEvents lets the label repaint during the loop.
                GraphicLabel2.Text = mI.ToString & StringTable.Resolve(-1070177868) & mDatabase.Rows.ToString
                Application.DoEvents()
            Next
            mFile.Close()
            mFile.Dispose()
        End Using

        Me.Cursor = Cursors.Arrow

        ' After writing, the user may choose to run one more statement on the export connection
        ' before it is closed.
        If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070156750) & mFileName & StringTable.Resolve(-1070072199),
                                          MsgBoxStyle.YesNo Or MsgBoxStyle.Question,
                                          StringTable.Resolve(-1070178145), New String() {}) = MsgBoxResult.Yes Then
            mSql = StringTable.Resolve(-1070072178)
            mDatabase.Execute(mSql)
        End If
        mDatabase.CloseDb()
        mDatabase = Nothing

    End Sub

    ''' <summary>
    ''' Copies each filled control in the group into the current record, using its Tag as the field
    ''' name. Combos need a tag and a non-empty Data; number boxes write Value and date boxes
    ''' GetDate(). Empty controls leave their field untouched. Values set before the call can be
    ''' overwritten by a control with the same tag, except the excluded text tag.
    ''' </summary>
    Private Sub FieldsLoader(ByRef GroupBox As Control,
                             ByRef db As Digital.Database.DBase)

        Dim Combo As Digital.Controls.ComboBoxEx
        Dim ctl As Control
        Dim Date1 As DateTextBox
        Dim Iteration As Digital.Controls.ItemObject
        Dim num As Digital.Controls.NumberBox
        Dim text As Digital.Controls.TextBoxEx

        For Each ctl In GroupBox.Controls
            If TypeOf ctl Is Digital.Controls.ComboBoxEx And ctl.Tag <> String.Empty Then
                Combo = DirectCast(ctl, Digital.Controls.ComboBoxEx)
                Iteration = DirectCast(Combo.SelectedItem, Digital.Controls.ItemObject)
                If Iteration IsNot Nothing AndAlso Iteration.Data <> String.Empty Then
                    db.SetValue(CStr(Combo.Tag), Iteration.Data)
                End If
            End If
            ' NumberBox and DateTextBox are excluded here because they have their own branches
            ' below.
            If TypeOf ctl Is Digital.Controls.TextBoxEx And Not TypeOf ctl Is Digital.Controls.NumberBox And Not TypeOf ctl Is DateTextBox Then
                text = DirectCast(ctl, Digital.Controls.TextBoxEx)
                ' Text boxes tagged with the field that SaveRecord sets explicitly are skipped, so
                ' the value set before this call survives.
                If Not text.Text = String.Empty And text.Tag <> StringTable.Resolve(-1070183767) Then
                    db.SetValue(CStr(text.Tag), text.Text)
                End If
            End If
            If TypeOf ctl Is Digital.Controls.NumberBox Then
                num = DirectCast(ctl, Digital.Controls.NumberBox)
                If num.Text <> String.Empty Then
                    db.SetValue(CStr(num.Tag), num.Value)
                End If
            End If
            If TypeOf ctl Is DateTextBox Then
                Date1 = DirectCast(ctl, DateTextBox)
                If Date1.Text <> String.Empty Then
                    db.SetValue(CStr(Date1.Tag), Date1.GetDate())
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds a filter fragment from the group's filled controls, each condition starting with the
    ''' same connector string. Combos and dates always take part when filled; text and number boxes
    ''' only when SearchKey is set. With nothing eligible the result is an empty string, and the
    ''' caller's query runs unfiltered. For two filled fields the result is
    ''' connector+tagA+operator+value followed by connector+tagB+operator+value.
    ''' </summary>
    Private Function FieldsWhere(ByRef GroupBox As Control) As String

        Dim Combo As Digital.Controls.ComboBoxEx
        Dim ctl As Control
        Dim date1 As DateTextBox
        Dim Iteration As Digital.Controls.ItemObject
        Dim num As Digital.Controls.NumberBox
        Dim str As String = String.Empty
        Dim text As Digital.Controls.TextBoxEx

        For Each ctl In GroupBox.Controls
            If TypeOf ctl Is Digital.Controls.ComboBoxEx And ctl.Tag <> String.Empty Then
                Combo = DirectCast(ctl, Digital.Controls.ComboBoxEx)
                Iteration = DirectCast(Combo.SelectedItem, Digital.Controls.ItemObject)
                If Iteration IsNot Nothing AndAlso Iteration.Data <> String.Empty Then
                    ' Numeric combos and number boxes compare without a delimiter around the
                    ' value; every other value is wrapped in the delimiter string.
                    If Combo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric Then
                        str = str & StringTable.Resolve(-1070155807) & ctl.Tag & StringTable.Resolve(-1070072077) & Iteration.Data
                    Else
                        str = str & StringTable.Resolve(-1070155807) & ctl.Tag & StringTable.Resolve(-1070156246) & Iteration.Data & StringTable.Resolve(-1070176498)
                    End If
                End If
            End If
            If TypeOf ctl Is Digital.Controls.TextBoxEx And Not TypeOf ctl Is Digital.Controls.NumberBox And Not TypeOf ctl Is DateTextBox Then
                text = DirectCast(ctl, Digital.Controls.TextBoxEx)
                If Not text.Text = String.Empty And text.SearchKey Then
                    ' Occurrences of the trailing delimiter string inside typed text are replaced
                    ' before wrapping, and date text gets the same treatment.
                    str += StringTable.Resolve(-1070155807) & text.Tag & StringTable.Resolve(-1070156246) &
                           text.Text.Replace(StringTable.Resolve(-1070176498), StringTable.Resolve(-1070174706)) &
                           StringTable.Resolve(-1070176498)
                End If
            End If
            If TypeOf ctl Is Digital.Controls.NumberBox Then
                num = DirectCast(ctl, Digital.Controls.NumberBox)
                If Not num.Text = String.Empty And num.SearchKey Then
                    str += StringTable.Resolve(-1070155807) & num.Tag & StringTable.Resolve(-1070072077) & num.Value
                End If
            End If
            If TypeOf ctl Is DateTextBox Then
                date1 = DirectCast(ctl, DateTextBox)
                If date1.Text <> String.Empty Then
                    str += StringTable.Resolve(-1070155807) & date1.Tag & StringTable.Resolve(-1070156246) &
                           date1.GetDate().Replace(StringTable.Resolve(-1070176498), StringTable.Resolve(-1070174706)) &
                           StringTable.Resolve(-1070176498)
                End If
            End If
        Next

        Return str

    End Function

    Private Sub SaveRecord()

        Dim mDocID As Integer
        Dim mNote As String
        Dim ctl As Control
        Dim mExpiry As Date
        Dim mID As Integer
        Dim mSql As String
        Dim mYears As Integer

        ' Every tagged TopGroup control except one reserved tag must be filled before anything is
        ' written.
        For Each ctl In TopGroup.Controls
            If ctl.Tag <> String.Empty And ctl.Tag <> StringTable.Resolve(-1070159071) And ctl.Text = String.Empty Then
                AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070072085), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
                Exit Sub
            End If
        Next

        If dOggetto = String.Empty Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070073598), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
            Exit Sub
        End If

        ' StatusComboBox and GroupComboBox are read without null checks; InitCombo selects their
        ' first item, which this check relies on.
        If DocumentComboBox.SelectedItem Is Nothing OrElse
           DirectCast(StatusComboBox.SelectedItem, Digital.Controls.ItemObject).Data = String.Empty OrElse
           DirectCast(GroupComboBox.SelectedItem, Digital.Controls.ItemObject).Data = String.Empty OrElse
           DirectCast(DocumentComboBox.SelectedItem, Digital.Controls.ItemObject).Data = String.Empty Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070073507), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Header lookup: an existing row's key is reused; otherwise a new key is taken from the
        ' sequence and used for the row written to the same-named table.
        mSql = StringTable.Resolve(-1070073485) & FieldsWhere(TopGroup)
        dDatabase.SQL(mSql)
        If dDatabase.Rows > 0 Then
            mID = CInt(dDatabase.GetValue(StringTable.Resolve(-1070170979)))
        Else
            mID = AppHelper.GetNextSequence(StringTable.Resolve(-1070170842))
            ' NewRecord follows the query just run on this object, the same order InsertPerson
            ' uses.
            dDatabase.NewRecord()
            dDatabase.SetValue(StringTable.Resolve(-1070170979), CStr(mID))
            ' Same suffix and exception flag as StartDateLostFocus, computed from TextBoxEx2.
            dDatabase.SetValue(StringTable.Resolve(-1070119187),
                               CStr(IIf(TextBoxEx2.Text.EndsWith(StringTable.Resolve(-1070176536)) And Not StringTable.Resolve(-1070072355).Contains(TextBoxEx2.Text),
                                        StringTable.Resolve(-1070176528), StringTable.Resolve(-1070176520))))
            dDatabase.SetValue(StringTable.Resolve(-1070119247), StringTable.Resolve(-1070178300))
            If SecondaryDropDown.Text <> String.Empty Then
                dDatabase.SetValue(StringTable.Resolve(-1070154929), SecondaryDropDown.Text)
            End If
            If PrimaryDropDown.Text <> String.Empty Then
                dDatabase.SetValue(StringTable.Resolve(-1070120434), PrimaryDropDown.Text)
            End If
            dDatabase.SetValue(StringTable.Resolve(-1070183767), StringTable.Resolve(-1070073460))
            FieldsLoader(TopGroup, dDatabase)
            dDatabase.UpdateRecord(StringTable.Resolve(-1070170842))
        End If

        ' Detail lookup within this header. A match asks whether to run a statement that combines
        ' dStatus and dNewStatus; dStatus is empty until a document has been created since the
        ' last reset.
        mSql = StringTable.Resolve(-1070073411) & CStr(mID) & FieldsWhere(DetailsGroup)
        dDatabase.SQL(mSql)
        If dDatabase.Rows > 0 Then
            If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070073408) & dDatabase.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070073354),
                                              MsgBoxStyle.YesNo Or MsgBoxStyle.Question,
                                              StringTable.Resolve(-1070178145), New String() {}) = MsgBoxResult.Yes Then
                mSql = StringTable.Resolve(-1070180889) & dStatus & StringTable.Resolve(-1070174699) & dNewStatus & StringTable.Resolve(-1070174640)
                dDatabase.Execute(mSql)
                GraphicLabel2.Text = AppHelper.Translate(StringTable.Resolve(-1070073821)).Replace(StringTable.Resolve(-1070160380), dNewStatus)
            End If
        Else
            ' Expiry is the received date plus the years looked up for the chosen group: a lookup
            ' of 5 adds five years. DateAdd by year moves 29 February to 28 February in a non-leap
            ' target year. Both CInt and CDate need non-empty, parseable input.
            mYears = CInt(Digital.Utils.Utils.GetItem(StringTable.Resolve(-1070124475) & DirectCast(GroupComboBox.SelectedItem, Digital.Controls.ItemObject).Data))
            mExpiry = DateAdd(DateInterval.Year, mYears, CDate(ReceivedDateBox.GetDate()))
            mDocID = AppHelper.GetNextSequence(StringTable.Resolve(-1070183642))
            dDatabase.NewRecord()
            dDatabase.SetValue(StringTable.Resolve(-1070170979), CStr(mDocID))
            dDatabase.SetValue(StringTable.Resolve(-1070183201), StringTable.Resolve(-1070178140))
            ' The header key goes into two fields, and dOggetto links the document to the chosen
            ' grid row.
            dDatabase.SetValue(StringTable.Resolve(-1070183523), CStr(mID))
            dDatabase.SetValue(StringTable.Resolve(-1070183537), CStr(mID))
            dDatabase.SetValue(StringTable.Resolve(-1070183500), dOggetto)
            dDatabase.SetValue(StringTable.Resolve(-1070183178), StringTable.Resolve(-1070178132))
            dDatabase.SetValue(StringTable.Resolve(-1070183242), StringTable.Resolve(-1070178132))
            dDatabase.SetValue(StringTable.Resolve(-1070183446), CStr(mExpiry))
            dDatabase.SetValue(StringTable.Resolve(-1070183733), StringTable.Resolve(-1070178132))
            dDatabase.SetValue(StringTable.Resolve(-1070183906), StringTable.Resolve(-1070177876))
            ' The note starts with fixed text. TextBoxEx8 is appended with the file delimiter
            ' replaced, and FieldsLoader then skips this field so the note is kept.
            mNote = StringTable.Resolve(-1070073460)
            If TextBoxEx8.Text <> String.Empty Then
                mNote = mNote & StringTable.Resolve(-1070073792) & TextBoxEx8.Text.Replace(StringTable.Resolve(-1070158280), StringTable.Resolve(-1070183041))
            End If
            dDatabase.SetValue(StringTable.Resolve(-1070183767), mNote)
            dDatabase.SetValue(StringTable.Resolve(-1070179575), StringTable.Resolve(-1070177820))
            FieldsLoader(DetailsGroup, dDatabase)
            dDatabase.UpdateRecord(StringTable.Resolve(-1070183642))
            ' The new document key is remembered for the duplicate-detail statement above.
            dStatus = CStr(mDocID)
            mSql = StringTable.Resolve(-1070073744)
            ' mYears is reused to hold the count from the same query InitCombo uses for its
            ' startup label.
            mYears = CInt(Digital.Utils.Utils.GetItem(mSql))
            GraphicLabel2.Text = AppHelper.Translate(StringTable.Resolve(-1070073683)).Replace(StringTable.Resolve(-1070160380), dStatus).Replace(StringTable.Resolve(-1070167410), mYears.ToString)
            ' Prepares the next entry under the same header: the grid is cleared and the subject
            ' and shift combos return to their first item.
            ResultsGrid.DataSource = Nothing
            AddDocumentButton.Text = AppHelper.Translate(StringTable.Resolve(-1070073072))
            SubjectComboBox.SelectedIndex = 0
            ShiftComboBox.SelectedIndex = 0
            SubjectComboBox.Focus()
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' ok True takes a new person from TextBoxEx6/7 and the two search date boxes, validating them
    ''' first. ok False takes TextBoxEx1/2 and the start date. Both callers are buttons that only a
    ''' successful shift lookup enables, so dNewStatus links the person to that lookup.
    ''' </summary>
    Private Sub InsertPerson(ByVal ok As Boolean)
        If ok Then
            If TextBoxEx6.Text.Trim = String.Empty Or
               TextBoxEx7.Text.Trim = String.Empty Or
               SearchEndDateBox.Text = String.Empty Or
               SearchDateBox.Text = String.Empty Then
                AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070073043),
                                               MsgBoxStyle.Exclamation,
                                               Me.Text, New String() {})
                Exit Sub
            End If
        End If

        Dim mID As Integer = AppHelper.GetNextSequence(StringTable.Resolve(-1070171682))
        Dim mSql As String = StringTable.Resolve(-1070072967)

        'creo il nuovo ID Record
        dDatabase.SQL(mSql)
        dDatabase.NewRecord()
        dDatabase.SetValue(StringTable.Resolve(-1070170979), CStr(mID))

        dDatabase.SetValue(StringTable.Resolve(-1070161186), CStr(IIf(ok, TextBoxEx6.Text, TextBoxEx1.Text)))
        dDatabase.SetValue(StringTable.Resolve(-1070161204), CStr(IIf(ok, TextBoxEx7.Text, TextBoxEx2.Text)))
        dDatabase.SetValue(StringTable.Resolve(-1070170908), StringTable.Resolve(-1070193618))
        dDatabase.SetValue(StringTable.Resolve(-1070170998), CStr(IIf(ok, SearchEndDateBox.GetDate(), StartDateBox.GetDate())))
        If ok Then
            dDatabase.SetValue(StringTable.Resolve(-1070154911), SearchDateBox.GetDate())
        End If
        dDatabase.SetValue(StringTable.Resolve(-1070155029), dNewStatus)
        dDatabase.SetValue(StringTable.Resolve(-1070106492), CStr(dTemp))
        dDatabase.SetValue(StringTable.Resolve(-1070072950), CStr(dTemp))
        dDatabase.SetValue(StringTable.Resolve(-1070120434), StringTable.Resolve(-1070175799))
        dDatabase.SetValue(StringTable.Resolve(-1070154896), StringTable.Resolve(-1070175799))

        ' The code written to this field is 1 for a person from the new-record fields and 4 for
        ' one from the top fields.
        If ok Then
            dDatabase.SetValue(StringTable.Resolve(-1070072903), CStr(1))
        Else
            dDatabase.SetValue(StringTable.Resolve(-1070072903), CStr(4))
        End If
        dDatabase.SetValue(StringTable.Resolve(-1070171844), CStr(1))

        ' The same suffix and exception flag as elsewhere, computed from whichever second name box
        ' supplied the person.
        If ok Then
            dDatabase.SetValue(StringTable.Resolve(-1070119187),
                               CStr(IIf(TextBoxEx7.Text.EndsWith(StringTable.Resolve(-1070176536)) And Not StringTable.Resolve(-1070072355).Contains(TextBoxEx7.Text),
                                        StringTable.Resolve(-1070176528), StringTable.Resolve(-1070176520))))
        Else
            dDatabase.SetValue(StringTable.Resolve(-1070119187),
                               CStr(IIf(TextBoxEx2.Text.EndsWith(StringTable.Resolve(-1070176536)) And Not StringTable.Resolve(-1070072355).Contains(TextBoxEx2.Text),
                                        StringTable.Resolve(-1070176528), StringTable.Resolve(-1070176520))))
        End If

        ' A top-field person carries the SecondaryDropDown data and text; a new-record person gets
        ' dTemp and a fixed value instead.
        If Not ok Then
            dDatabase.SetValue(StringTable.Resolve(-1070106403), DirectCast(SecondaryDropDown.SelectedItem, Digital.Controls.ItemObject).Data)
            dDatabase.SetValue(StringTable.Resolve(-1070154929), SecondaryDropDown.Text)
        Else
            dDatabase.SetValue(StringTable.Resolve(-1070106403), CStr(dTemp))
            dDatabase.SetValue(StringTable.Resolve(-1070154929), StringTable.Resolve(-1070175799))
        End If

        dDatabase.SetValue(StringTable.Resolve(-1070179575), StringTable.Resolve(-1070177820))
        dDatabase.SetValue(StringTable.Resolve(-1070072915), StringTable.Resolve(-1070136233))
        dDatabase.SetValue(StringTable.Resolve(-1070072869), StringTable.Resolve(-1070073460))

        ' The table written here is named by the same string as the sequence that supplied the
        ' key.
        dDatabase.UpdateRecord(StringTable.Resolve(-1070171682))

        If ok Then
            GraphicLabel2.Text = AppHelper.Translate(StringTable.Resolve(-1070072887)).Replace(StringTable.Resolve(-1070160380),
                                 TextBoxEx6.Text & StringTable.Resolve(-1070173066) & TextBoxEx7.Text)
        Else
            GraphicLabel2.Text = AppHelper.Translate(StringTable.Resolve(-1070072887)).Replace(StringTable.Resolve(-1070160380),
                                 TextBoxEx1.Text & StringTable.Resolve(-1070173066) & TextBoxEx2.Text)
        End If

    End Sub

    Private Sub InitCombo()

        ' Starts the shared connection before anything else reads from it.
        dDatabase.Start(Digital.ApplicationData.DbEnv)
        Dim mCount As Integer
        Dim mValue As String
        Dim mFind As String = StringTable.Resolve(-1070072844) & AppHelper.Settings.cp & StringTable.Resolve(-1070176498)

        dCode = Digital.Utils.Utils.GetItem(mFind)
        ' Without dCode, the form stays open but no combo is loaded.
        If dCode = String.Empty Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070073263), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
            Exit Sub
        End If

        StatusComboBox.LoadData(StringTable.Resolve(-1070124766))
        StatusComboBox.SelectedIndex = 0

        GroupComboBox.LoadData(StringTable.Resolve(-1070123348))
        GroupComboBox.SelectedIndex = 0

        CategoryComboBox.LoadData(StringTable.Resolve(-1070073153) & dCode & StringTable.Resolve(-1070133258))
        ' Selecting the first category raises SelectedIndexChanged, so the cascade loads the mode
        ' list during Load.
        CategoryComboBox.SelectedIndex = 0

        ' DocumentComboBox gets no default selection, which is why SaveRecord checks it for
        ' Nothing.
        DocumentComboBox.LoadData(StringTable.Resolve(-1070169196))

        mValue = Digital.Utils.Utils.GetItem(StringTable.Resolve(-1070073112))
        ' A missing value only shows a critical message; loading continues and dTemp stays 0.
        If mValue = String.Empty Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070086825), MsgBoxStyle.Critical, StringTable.Resolve(-1070178145), New String() {})
        Else
            dTemp = CInt(mValue)
        End If

        mFind = StringTable.Resolve(-1070073744)
        ' CInt requires the count query to return a number; it is shown on the status label at
        ' startup.
        mCount = CInt(Digital.Utils.Utils.GetItem(mFind))
        GraphicLabel2.Text = mCount.ToString & StringTable.Resolve(-1070086816)

        CountBox.Text = String.Empty
        QuantityBox.Text = String.Empty
        AmountBox.Text = String.Empty
    End Sub

End Class
