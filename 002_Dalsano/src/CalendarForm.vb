''' <summary>
''' Month-view form that loads the current user's project header and two lists for the calendar's
''' selected month, and opens other child forms of the main MDI window from its buttons and list
''' rows. m_db is opened in Form_Load, shared by LoadWorkers and LoadList, and closed in FormClosed,
''' so any query method must run between those two events. On load, LoadWorkers fills the labels and
''' the project and client settings, LoadList fills both lists, and DeleteMasterWorkers removes
''' Activity rows. The second list keeps each row's record ID in its Tag, which the delete and
''' double-click handlers read.
''' </summary>
Public Class CalendarForm
    Inherits Digital.Forms.FrmGraphics

    Private m_db As New Digital.Database.DBase
    Private m_sCurrentSearch As String

    Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Walks every row of Documents and closes any open child form whose name matches the row's ID.
    ''' It uses its own DBase connection rather than m_db. DoEvents runs on each pass so the
    ''' progress label repaints during the loop.
    ''' </summary>
    Private Sub CalendarForm_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        Dim Child As Form
        Dim DbLocalDocument As New Digital.Database.DBase
        DbLocalDocument.Start(Digital.ApplicationData.DbEnv)
        DbLocalDocument.SQL("select ID from Documents")
        For Index As Integer = 0 To DbLocalDocument.Rows - 1 Step 1
            Child = AppHelper.OpenChildFormByName(DirectCast(ParentForm, MainMdiForm), DbLocalDocument.GetValue("ID"))
            If Not Child Is Nothing Then
                Child.Close()
            End If
            DbLocalDocument.MoveNext()
            ' Index is zero-based, so the first pass shows 0 against the total row count.
            GraphicLabel1.Text = Index.ToString + " su " + CStr(DbLocalDocument.Rows)
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Called for each control with the control passed ByRef; its current text is used as the
    ''' lookup key for its translation.
    ''' </summary>
    Private Sub CalendarForm_OnTranslate(ByRef ControlToTranslate As System.Windows.Forms.Control) Handles MyBase.OnTranslate
        ControlToTranslate.Text = AppHelper.Translate(ControlToTranslate.Text)
    End Sub

    Private Sub CalendarForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        m_db.CloseDb()
        m_db = Nothing
    End Sub
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The font is replaced only when the DPI string differs from 96x96.
        If Digital.ApplicationData.CurrentDPI <> "96x96" Then Me.Font = Digital.ApplicationData.AppFont.GetFont(Me)

        Me.Cursor = Cursors.WaitCursor
        ' The connection must be started before the three calls below, because LoadWorkers and
        ' LoadList query through m_db.
        m_db.Start(Digital.ApplicationData.DbEnv)

        LoadWorkers()
        LoadList()
        ' Runs after the lists are filled, so Activity rows it deletes stay visible until LoadList
        ' runs again.
        DeleteMasterWorkers()
        Me.Cursor = Cursors.Arrow

        OkButton.Visible = False
        ExitButton.Visible = False

        ' Stretches the tabs box to the calendar box's height and keeps its own width.
        TabsGroupBox.Size = New System.Drawing.Size(TabsGroupBox.Width, CalendarGroupBox.Height)

        AppHelper.ShowHelp(Me)

    End Sub

    Private Sub EntriesList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EntriesList.DoubleClick

        Dim selectedCode As String
        Dim concessionList As ConcessionListForm
        Dim customer As CustomerForm
        Dim document As DocumentForm
        Dim documentSearch As DocumentSearchForm
        Dim codeSearch As CodeSearchForm
        Dim reportList As ReportListForm
        Dim detail As DetailForm
        Dim recordEntry As RecordEntryForm3

        ' Exactly one selected row is required. An empty item text would make Substring throw
        ' ArgumentOutOfRangeException.
        If Not EntriesList.SelectedItems.Count = 1 Then Exit Sub
        selectedCode = EntriesList.SelectedItems(0).Text
        ' The first character picks the target form, and the remaining text becomes its code. For
        ' example, a row reading €123 opens a CustomerForm with CurrentCode 123. Any prefix not
        ' listed here does nothing.
        Select Case selectedCode.Substring(0, 1)
            Case "$"
                ' The $ case reuses a form found by name instead of creating one, and hands it
                ' this form plus the code through Open.
                concessionList = DirectCast(AppHelper.OpenChildFormByName(DirectCast(MdiParent, MainMdiForm), "frmSituazioneCommessa"), ConcessionListForm)
                concessionList.Open(Me, selectedCode.Substring(1))
            Case "€"
                customer = New CustomerForm
                customer.CurrentCode = selectedCode.Substring(1)
                AppHelper.OpenChildForm(DirectCast(MdiParent, MainMdiForm), customer, False)
            Case "é"
                document = New DocumentForm
                document.CurrentCode = selectedCode.Substring(1)
                AppHelper.OpenChildForm(DirectCast(MdiParent, MainMdiForm), document, False)
            Case "="
                documentSearch = New DocumentSearchForm
                documentSearch.CurrentCode = selectedCode.Substring(1)
                AppHelper.OpenChildForm(DirectCast(MdiParent, MainMdiForm), documentSearch, False)
            Case "/"
                codeSearch = New CodeSearchForm
                codeSearch.CurrentCode = selectedCode.Substring(1)
                AppHelper.OpenChildForm(DirectCast(MdiParent, MainMdiForm), codeSearch, False)
            Case "%"
                reportList = New ReportListForm
                reportList.CurrentCode = selectedCode.Substring(1)
                AppHelper.OpenChildForm(DirectCast(MdiParent, MainMdiForm), reportList, False)
            Case "Ì"
                detail = New DetailForm
                detail.CurrentCode = selectedCode.Substring(1)
                AppHelper.OpenChildForm(DirectCast(MdiParent, MainMdiForm), detail, False)
            Case "@"
                recordEntry = New RecordEntryForm3
                recordEntry.CurrentCode = selectedCode.Substring(1)
                AppHelper.OpenChildForm(DirectCast(MdiParent, MainMdiForm), recordEntry, False)
        End Select

    End Sub

    Private Sub SecondEntriesList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondEntriesList.DoubleClick

        If SecondEntriesList.SelectedItems.Count <> 1 Then Exit Sub
        Dim editForm As New RecordEditForm2
        ' The Tag holds the ID copied from the hidden third column in LoadList.
        editForm.IdRecord = CStr(SecondEntriesList.SelectedItems(0).Tag)
        AppHelper.OpenChildForm(DirectCast(MdiParent, MainMdiForm), editForm, False)

    End Sub

    ''' <summary>
    ''' Both lists route each new column header through the same shared settings.
    ''' </summary>
    Private Sub tline_OnColumnAdding(ByRef columnToAdd As System.Windows.Forms.ColumnHeader) Handles EntriesList.OnColumnAdding, SecondEntriesList.OnColumnAdding
        AppHelper.ApplyHeaderSettings(columnToAdd)
    End Sub

    Private Sub Calendar_DateChanged1(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles Calendar.DateChanged
        ' Fires on every selection change and re-runs both list queries.
        LoadList()
    End Sub

    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ImageButton1.Click, ImageButton2.Click, ImageButton3.Click, ImageButton4.Click, _
        ImageButton5.Click, ImageButton6.Click, ImageButton7.Click


        ' Seven buttons share this handler. Each button's Tag names the child form to open, and a
        ' button without a Tag throws here.
        AppHelper.OpenChildFormByName(DirectCast(MdiParent, MainMdiForm), sender.Tag.ToString())

    End Sub

    Private Sub NewButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewButton.Click
        Dim editForm As RecordEditForm2
        ' DirectCast throws InvalidCastException if the form opened under this name is not a
        ' RecordEditForm2.
        editForm = DirectCast(AppHelper.OpenChildFormByName(DirectCast(MdiParent, MainMdiForm), "frmContatori"), RecordEditForm2)
        editForm.AddData()
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        DeleteWorkers()
    End Sub
#Region "GRID - LOAD - DETAIL"
    Public Sub LoadList()
        Dim Row As Integer
        ' Year and month are joined without zero padding, so month 7 gives Year/7 rather than
        ' Year/07. This key filters both queries.
        m_sCurrentSearch = "SELECT * FROM Projects Where DateStamp=" + CStr(Calendar.SelectionStart.Year) + "/" + CStr(Calendar.SelectionStart.Month)
        m_db.SQL(m_sCurrentSearch)


        EntriesList.DataSource(m_db.GetDataTable)

        m_sCurrentSearch = "SELECT * FROM Activity Where Col1='" + CStr(Calendar.SelectionStart.Year) + "/" + CStr(Calendar.SelectionStart.Month) + "'"

        m_db.SQL(m_sCurrentSearch)

        SecondEntriesList.DataSource(m_db.GetDataTable)

        SecondEntriesList.SuspendLayout()
        ' Copies the third column of each row into its Tag before the column is removed, so the ID
        ' survives for the delete and edit handlers.
        For Row = 0 To SecondEntriesList.Items.Count - 1
            SecondEntriesList.Items(Row).Tag = SecondEntriesList.Items(Row).SubItems(2).Text
        Next
        SecondEntriesList.Columns.RemoveAt(2)
        SecondEntriesList.ResumeLayout()
    End Sub

    Private Sub DeleteWorkers()

        ' When several rows are selected, only the first one is deleted.
        If SecondEntriesList.SelectedItems.Count = 0 Then Exit Sub

        ' Answering No leaves the data untouched. Any other answer deletes the row and then
        ' reloads both lists.
        If AppHelper.ShowFormattedMessage("Conferma l'eliminazione del record", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "", New String() {}) = MsgBoxResult.No Then Exit Sub

        m_sCurrentSearch = "DELETE FROM Activity WHERE ID=" & SecondEntriesList.SelectedItems(0).Tag
        Digital.Utils.Utils.ExecuteQuery(m_sCurrentSearch)
        LoadList()
    End Sub

    ''' <summary>
    ''' Reads the search record with ID 1 for the current user. Apostrophes in the user ID are
    ''' doubled so they stay inside the quoted string literal.
    ''' </summary>
    Private Sub LoadWorkers()

        m_sCurrentSearch = "SELECT * FROM AnagraphicSearch Where ID='1' AND IdOrigin='" + Replace(AppHelper.Settings.CurrentUserId, "'", "''") + "'"
        m_db.SQL(m_sCurrentSearch)
        ' The translated templates carry %s and %S placeholders, which are filled from the
        ' record's fields.
        DescriptionLabel1.Text = AppHelper.Translate("Cliente: ").Replace("%s", m_db.GetValue("Field1")).Replace("%S", m_db.GetValue("Field2"))
        DescriptionLabel2.Text = AppHelper.Translate("Luogo: ").Replace("%s", m_db.GetValue("Field3"))
        DescriptionLabel3.Text = AppHelper.Translate("Codice: ").Replace("%s", m_db.GetValue("Code"))
        ' Runs a second lookup, using the record's ID as the Activity_States key.
        DescriptionLabel4.Text = AppHelper.Translate("Stato d'Avanzam.: ").Replace("%s", Digital.Utils.Utils.GetItem("SELECT Descr FROM Activity_States Where ID=" + m_db.GetValue("ID")))

        ' CInt throws if ID or Field9 is empty or not numeric. Later forms read these settings as
        ' the current project and client.
        AppHelper.Settings.CurrentIdProject = CInt(m_db.GetValue("ID"))
        AppHelper.Settings.CurrentProjectString = m_db.GetValue("Code")
        AppHelper.Settings.CurrentIdClient = CInt(m_db.GetValue("Field9"))

    End Sub


    ''' <summary>
    ''' Reads a stored value from TotalsVariables and, when it is not empty, inserts it as a WHERE
    ''' condition. The resulting delete removes Activity rows whose ID is not referenced by a
    ''' Materials row dated today.
    ''' </summary>
    Private Sub DeleteMasterWorkers()
        Dim Description As String

        m_sCurrentSearch = "SELECT Value FROM TotalsVariables"
        Description = Digital.Utils.Utils.GetItem(m_sCurrentSearch)

        If Not Description = String.Empty Then
            ' PostgreSQL compares the date as text in dd/MM/yyyy form. SQLite casts both sides to
            ' datetime before comparing.
            Select Case AppHelper.Settings.DbType
                Case ServerTypeEnum.PostgreSQL_8, ServerTypeEnum.PostgreSQL_9
                    m_sCurrentSearch = "DELETE FROM Activity WHERE ID NOT IN (SELECT ActivityID FROM Materials WHERE " + Description + " AND ActivityID IS NOT NULL AND Materials.Date='" + Today.ToString("dd/MM/yyyy") + "'"
                Case ServerTypeEnum.SQLite
                    m_sCurrentSearch = "DELETE FROM Activity WHERE ID NOT IN (SELECT ActivityID FROM Materials WHERE " + Description + " AND ActivityID IS NOT NULL AND CAST(Materials.Date AS datetime)=CAST('" + Today.ToString("dd/MM/yyyy") + "' AS datetime))"
            End Select
            Digital.Utils.Utils.ExecuteQuery(m_sCurrentSearch)
        End If

        m_sCurrentSearch = ""
        Description = Digital.Utils.Utils.GetItem(m_sCurrentSearch)

        If Not Description = String.Empty Then
            Select Case AppHelper.Settings.DbType
                Case ServerTypeEnum.PostgreSQL_8, ServerTypeEnum.PostgreSQL_9
                    m_sCurrentSearch = "" + Description + "" + Today.ToString("dd/MM/yyyy") + "'"
                Case ServerTypeEnum.SQLite
                    m_sCurrentSearch = "" + Description + "" + Today.ToString("dd/MM/yyyy") + "' AS datetime))"
            End Select
            Digital.Utils.Utils.ExecuteQuery(m_sCurrentSearch)

            Select Case AppHelper.Settings.DbType
                Case ServerTypeEnum.PostgreSQL_8, ServerTypeEnum.PostgreSQL_9
                    m_sCurrentSearch = "" + Description + "" + Today.ToString("dd/MM/yyyy") + "'"
                Case ServerTypeEnum.SQLite
                    m_sCurrentSearch = "" + Description + "" + Today.ToString("dd/MM/yyyy") + "' AS datetime))"
            End Select
            Digital.Utils.Utils.ExecuteQuery(m_sCurrentSearch)

            Select Case AppHelper.Settings.DbType
                Case ServerTypeEnum.PostgreSQL_8, ServerTypeEnum.PostgreSQL_9
                    m_sCurrentSearch = "" + Description + "" + Today.ToString("dd/MM/yyyy") + "'"
                Case ServerTypeEnum.SQLite
                    m_sCurrentSearch = "" + Description + "" + Today.ToString("dd/MM/yyyy") + "' AS datetime))"
            End Select
            Digital.Utils.Utils.ExecuteQuery(m_sCurrentSearch)
        End If
    End Sub
#End Region


End Class
