Imports Digital.Controls
Imports Digital.Database
Imports Digital.Utils
Imports Digital.Print

Namespace Forms
Public Class FrmBase
    Inherits FrmTool
    ''' <summary>
    ''' One column of the search grid and the printed list; SetColumnInfo fills it. LoadGrid uses
    ''' Tag as the grid column name and applies Visible, Caption, Width and Align. PrintData uses
    ''' Pos as the horizontal print position of each visible column.
    ''' </summary>
    Public Class ColumnInfo
        Public Index As Integer
        Public Visible As Boolean
        Public Caption As String
        Public Align As ContentAlignment
        Public Tag As String
        Public Pos As Integer
        Public Width As Integer
        Public Status As Boolean
    End Class

    ''' <summary>
    ''' Several handlers take ByRef arguments so that a subscribing form can write back into the
    ''' flow. Examples are a cancel flag, an extra WHERE condition, a replaced query or data table,
    ''' or a display title.
    ''' </summary>
    Public Delegate Sub BeforeLoadDataHandler()
    Public Delegate Sub ClearControlHandler(ByVal ControlName As String, ByRef Apply As Boolean)
    Public Delegate Sub CustomInitHandler(ByRef Condition As String)
    Public Delegate Sub DeleteDataHandler()
    Public Delegate Sub DeleteHandler(ByRef Flag As Boolean)
    Public Delegate Sub EnableControlHandler(ByVal ControlName As String, ByRef Apply As Boolean)
    Public Delegate Sub FindDataHandler(ByRef Condition As String)
    Public Delegate Sub FormInitHandler(ByRef StopSql As Boolean)
    Public Delegate Sub FormStartupHandler(ByRef Sender As FrmBase)
    Public Delegate Sub InsertModifyDataHandler(ByVal Flag As Boolean)
    Public Delegate Sub LoadGridHandler(ByRef Source As DataTable)
    Public Delegate Sub LoadDataHandler()
    Public Delegate Sub NewDataHandler()
    Public Delegate Sub MissingDataHandler(ByVal ControlName As String, ByRef Title As String)
    Public Delegate Sub PrepareToFindHandler()
    Public Delegate Sub PrepareToModifyHandler()
    Public Delegate Sub QueryHandler(ByRef SqlQuery As String)
    Public Delegate Sub UpdateDataHandler(ByVal State As Boolean)
    Public Delegate Sub SetControlsHandler()
    Public Delegate Sub VerifyDataHandler(ByRef Cancel As Boolean)

    Public Event OnBeforeLoadData As BeforeLoadDataHandler 'Esegue prima del caricamento dei dati sulla form
    ''' <summary>
    ''' Raised for each control while FormManager clears controls, with the control name and a ByRef
    ''' Apply flag that the handler can change.
    ''' </summary>
    Public Event OnClear As ClearControlHandler
    Public Event OnCustomInit As CustomInitHandler
    ''' <summary>
    ''' Raised by DeleteData after the user confirms; a handler sets the flag to True to stop the
    ''' delete.
    ''' </summary>
    Public Event OnDelete As DeleteHandler
    Public Event OnDeleteData As DeleteDataHandler
    Public Event OnEnable As EnableControlHandler
    ''' <summary>
    ''' The handler can return extra SQL, which FindData appends after the conditions built from the
    ''' controls.
    ''' </summary>
    Public Event OnFindData As FindDataHandler
    ''' <summary>
    ''' Setting StopSql to True makes FormInit skip the initial query, SetControls and
    ''' EnableControls.
    ''' </summary>
    Public Event OnFormInit As FormInitHandler
    Public Event OnFormStartup As FormStartupHandler
    Public Event OnInsertModifyData As InsertModifyDataHandler
    Public Event OnLoadData As LoadDataHandler
    ''' <summary>
    ''' Receives a copy of the record set's table before the Bookmark column is added, so the
    ''' handler can change or replace what the grid shows.
    ''' </summary>
    Public Event OnLoadGrid As LoadGridHandler
    Public Event OnNewData As NewDataHandler
    ''' <summary>
    ''' The handler can set Title to a readable field name, which VerifyData puts in quotes after
    ''' the message.
    ''' </summary>
    Public Event OnMissingData As MissingDataHandler
    Public Event OnPrepareToFind As PrepareToFindHandler
    Public Event OnPrepareToModify As PrepareToModifyHandler
    ''' <summary>
    ''' Raised with every query just before it runs (initial load, search and reload after insert),
    ''' so a handler can rewrite it.
    ''' </summary>
    Public Event OnQuery As QueryHandler
    Public Event OnSetControls As SetControlsHandler
    ''' <summary>
    ''' Receives True only after a successful insert, False after a successful modify; not raised
    ''' when the update fails.
    ''' </summary>
    Public Event OnUpdateData As UpdateDataHandler
    ''' <summary>
    ''' The last check in VerifyData; setting Cancel to True keeps the form in insert or modify
    ''' mode.
    ''' </summary>
    Public Event OnVerifyData As VerifyDataHandler

    ''' <summary>
    ''' Table used in every SELECT built here and passed to DeleteRecord and UpdateRecord; it must
    ''' be set before FormInit runs.
    ''' </summary>
    Public TableName As String
    ''' <summary>
    ''' Title and body fonts for PrintData; each is applied only when the name is not empty and the
    ''' size is above zero.
    ''' </summary>
    Public FontTitleName As String
    Public FontTitleSize As Integer
    Public FontBodyName As String
    Public FontBodySize As Integer

    Protected WithEvents Frm As New FormManager 'Classe della form
    Protected Records As DBase 'Oggetto database
    ''' <summary>
    ''' Holds one of the FormManager status constants (read, new, modify, find, grid), which drive
    ''' button guards, colours and the toolbar.
    ''' </summary>
    Protected Status As Byte 'Stato della form
    ''' <summary>
    ''' Controls that FormManager reports as primary keys, filled by SetControls. NewData,
    ''' VerifyData and InsertModifyData rely on it, so it is Nothing until SetControls has run.
    ''' </summary>
    Protected PrimaryKeys As List(Of Control)
    ''' <summary>
    ''' When True and no custom condition is supplied, FormInit loads no rows, so the form opens
    ''' blank.
    ''' </summary>
    Protected StartEmpty As Boolean
    ''' <summary>
    ''' True while LoadData or SetControls write into controls, so change handlers can tell code
    ''' changes from user input.
    ''' </summary>
    Protected ChangeByCode As Boolean
    Protected ColInfo As New List(Of ColumnInfo)
    Protected PrintOrientation As Report.DocOrientation

    ''' <summary>
    ''' Chooses whether OnLoadForm starts loading through the BackgroundWorker or calls
    ''' AsyncLoadForm directly.
    ''' </summary>
    Protected ThreadOnLoad As Boolean
    ''' <summary>
    ''' Text placed between the column name and the quoted value in the text conditions built by
    ''' FindData.
    ''' </summary>
    Protected LikeOper As String

    ''' <summary>
    ''' When True, database error messages are appended to the user warning after a failed delete or
    ''' save.
    ''' </summary>
    Protected DebugMode As Boolean

    Public Sub New()
        InitializeComponent()
        Me.PrintOrientation = Report.DocOrientation.Vertical
        ' Defaults come from ApplicationData, so every derived form starts with the
        ' application-wide settings.
        Me.ThreadOnLoad = ApplicationData.AsyncFormLoad
        Me.LikeOper = "%" '~ITA:DISABLE
        If ApplicationData.ServerType = DataProviderType.PostgreSQL Then
            Me.LikeOper = "%" '~ITA:DISABLE
        End If
    End Sub

    ''' <summary>
    ''' Loading happens after the form is shown. The wait cursor set here is cleared at the end of
    ''' AsyncLoadForm, which is why it is not reset in this method.
    ''' </summary>
    Private Sub FrmBase_OnLoadForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.OnLoadForm
        'il codice della form viene eseguiro in concorrenza con il caricamento della form
        If IsDesignTime() Then Exit Sub

        Application.UseWaitCursor = True '~ITA:DISABLE
        ' The status label shows a message from ApplicationData while the data loads.
        GraphicLabel2.Text = ApplicationData.Messages(0)
        If ThreadOnLoad Then
            Worker.RunWorkerAsync()
        Else
            AsyncLoadForm()
        End If

        GuideButton.Visible = ApplicationData.HelpVisible
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts go through ButtonsClick, so the same status guards apply as for the
    ''' toolbar buttons.
    ''' </summary>
    Private Sub FrmBase_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.F3
                ButtonsClick(FormManager.IdFind)
            Case Keys.F4
                ButtonsClick(FormManager.IdNew)
            Case Keys.F6
                ButtonsClick(FormManager.IdGrid)
            Case Keys.Enter
                ' Enter never confirms on a form that has any multiline TextBoxEx, even when focus
                ' is elsewhere, so Enter can still add new lines in such boxes.
                For Each c As Control In Me.CtrlList
                    If TypeOf c Is TextBoxEx Then
                        If DirectCast(c, TextBoxEx).Multiline Then
                            Exit Sub
                        End If
                    End If
                Next
                ButtonsClick(FormManager.IdOk)
            Case Keys.Escape
                ButtonsClick(FormManager.IdCancel)
        End Select
    End Sub

    Private Sub Worker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Worker.DoWork
        ' The work only reports progress. ProgressChanged is raised on the thread that started the
        ' worker, so AsyncLoadForm still runs on the UI thread, after the form has appeared.
        Worker.ReportProgress(1)
    End Sub

    Private Sub Worker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles Worker.ProgressChanged
        'avviene quando la form viene creata
        AsyncLoadForm()
    End Sub

    Private Sub FrmBase_OnToolbarItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Me.OnToolbarItemClicked
        ' In read mode every toolbar button is accepted. In grid mode only the grid button is
        ' accepted, so the user must leave the grid before doing anything else.
        If (Status = FormManager.StatusGrid And e.ClickedItem.Tag = FormManager.IdGrid) Or Status = FormManager.StatusRead Then
            ButtonsClick(e.ClickedItem.Tag)
        End If
    End Sub

    Private Sub FrmBase_OnButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.OnButtonClick
        ' Form buttons carry their FormManager id in Tag, which is read late-bound here.
        ButtonsClick(sender.Tag)
    End Sub

    ''' <summary>
    ''' Double-clicking a grid row switches back to the detail view positioned on that row; see
    ''' FormMode.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        FormMode()
    End Sub

    Private Sub Frm_OnClear(ByVal ControlName As String, ByRef Apply As Boolean) Handles Frm.OnClear
        'vedi FrmBase
        RaiseEvent OnClear(ControlName, Apply)
    End Sub

    Private Sub Frm_OnEnable(ByVal ControlName As String, ByRef Apply As Boolean) Handles Frm.OnEnable
        'vedi FrmBase
        RaiseEvent OnEnable(ControlName, Apply)
    End Sub

    ''' <summary>
    ''' FormManager asks the form to show its messages, so the dialog is owned by the UI thread.
    ''' </summary>
    Private Sub Frm_OnMsgBox(ByRef Prompt As String, ByRef Buttons As MsgBoxStyle, ByRef Title As String) Handles Frm.OnMsgBox
        MsgBox(Prompt, Buttons, Title)
    End Sub

    Public Property AsyncLoad() As Boolean
        Get
            Return ThreadOnLoad
        End Get
        Set(value As Boolean)
            ThreadOnLoad = value
        End Set
    End Property

    ''' <summary>
    ''' Callers can compare this value with ModuleStatus to tell insert from modify.
    ''' </summary>
    Public ReadOnly Property GetStatus() As Byte
        Get
            Return Status
        End Get
    End Property

    ''' <summary>
    ''' The form's DBase (Records) under the names the forms use.
    ''' </summary>
    Protected Property rs() As DBase
        Get
            Return Records
        End Get
        Set(ByVal Value As DBase)
            Records = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only view of the same DBase as rs, for derived forms.
    ''' </summary>
    Protected ReadOnly Property RecordSet() As DBase
        Get
            Return Records
        End Get
    End Property

    ''' <summary>
    ''' Exposes the FormManager new and modify constants so code outside the form can test
    ''' GetStatus.
    ''' </summary>
    Public Enum ModuleStatus
        Insert = FormManager.StatusNew
        Modify = FormManager.StatusModify
    End Enum

    Public Enum ToolbarButtonsIndex
        Refresh = FormManager.IdRefresh
    End Enum

    ''' <summary>
    ''' Public read-only access to the form's DBase, for code outside the form.
    ''' </summary>
    Public ReadOnly Property ResultSet() As DBase
        Get
            Return Records
        End Get
    End Property

    ''' <summary>
    ''' Fixed startup order: toolbar, access rights, startup settings, then FormInit opens the
    ''' database and runs the first query. After that, LoadData fills the controls, the status label
    ''' is set, and OnFormStartup is raised last so handlers see a fully loaded form.
    ''' </summary>
    Private Sub AsyncLoadForm()
        'caricamento della form
        Call Frm.SetToolbar(Me, Tool, Images)

        'Verifica il diritto di accesso
        If AccessType = FormManager.FormAccess.FormNotSet Then
            ' The access key is the form name without its first three characters; for example,
            ' FrmCustomers is looked up as Customers.
            AccessType = Frm.GetAccessType(Name.Substring(3))
        End If

        ' Lets the UI repaint between the slow steps, since this work runs on the UI thread.
        Application.DoEvents() '~ITA:DISABLE

        'Imposta le caratteristiche iniziali della form
        Call Frm.FormStartup(Me, GraphicLabel1)

        Call FormInit()

        Application.DoEvents() '~ITA:DISABLE

        Call LoadData()

        Call Frm.SetStatusForm(GraphicLabel2, OkButton, ExitButton, Status)

        ' The same name, without the three-character prefix, becomes the title label text.
        If Not IsDesignTime() Then GraphicLabel1.Text = Name.Substring(3)

        Application.UseWaitCursor = False '~ITA:DISABLE

        RaiseEvent OnFormStartup(Me)
    End Sub

    ''' <summary>
    ''' Colours depend on status. In insert and modify, only required fields turn yellow. In find,
    ''' key and search fields turn cyan. In read, every field is reset to white. In grid status no
    ''' colour is assigned.
    ''' </summary>
    Protected Sub BackGroundColor()
        'imposta il colore per i controlli in base allo stato
        Dim StatusColor As Color

        Select Case Status
            Case FormManager.StatusNew, FormManager.StatusModify
                'solo campi obbligatori
                StatusColor = Color.Yellow
            Case FormManager.StatusRead
                'background iniziale
                StatusColor = Color.White
            Case FormManager.StatusFind
                'background in ricerca
                StatusColor = Color.Cyan
        End Select

        For i As Integer = 0 To CtrlList.Count - 1
            ' Matches the exact runtime type name, so a control that derives from one of these
            ' types is not coloured.
            Select Case CtrlList.Item(i).GetType.Name
                Case "TextBoxEx"
                    'textbox
                    Dim txt As TextBoxEx = CtrlList(i)

                    If (Status = FormManager.StatusNew Or Status = FormManager.StatusModify) AndAlso txt.NotNull Then
                        txt.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusFind AndAlso (txt.PrimaryKey Or txt.SearchKey) Then
                        txt.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusRead Then
                        txt.BackColor = StatusColor
                    End If

                Case "NumberBox"
                    'numberbox
                    Dim num As NumberBox = CtrlList(i)

                    If (Status = FormManager.StatusNew Or Status = FormManager.StatusModify) AndAlso num.NotNull Then
                        num.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusFind AndAlso (num.PrimaryKey Or num.SearchKey) Then
                        num.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusRead Then
                        num.BackColor = StatusColor
                    End If

                Case "ComboBoxEx"
                    'combo
                    Dim cb As ComboBoxEx = CtrlList(i)

                    If (Status = FormManager.StatusNew Or Status = FormManager.StatusModify) AndAlso cb.NotNull Then
                        cb.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusFind AndAlso (cb.PrimaryKey Or cb.SearchKey) Then
                        cb.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusRead Then
                        cb.BackColor = StatusColor
                    End If

                Case "DropDownEx"
                    'dropdownex
                    Dim ddl As DropDownEx = CtrlList(i)

                    If (Status = FormManager.StatusNew Or Status = FormManager.StatusModify) AndAlso ddl.NotNull Then
                        ddl.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusFind AndAlso (ddl.PrimaryKey Or ddl.SearchKey) Then
                        ddl.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusRead Then
                        ddl.BackColor = StatusColor
                    End If

                Case "DateBox"
                    'data
                    Dim dt As DateBox = CtrlList(i)

                    If (Status = FormManager.StatusNew Or Status = FormManager.StatusModify) AndAlso dt.NotNull Then
                        dt.BackColor = StatusColor
                    End If

                    ' Date fields never count as primary key here, only as search keys, unlike
                    ' text, number and combo fields.
                    If Status = FormManager.StatusFind AndAlso dt.SearchKey Then
                        dt.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusRead Then
                        dt.BackColor = StatusColor
                    End If

                Case "DateTimeBox"
                    'data/ora
                    Dim dt As DateTimeBox = CtrlList(i)

                    If (Status = FormManager.StatusNew Or Status = FormManager.StatusModify) AndAlso dt.NotNull Then
                        dt.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusFind AndAlso dt.SearchKey Then
                        dt.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusRead Then
                        dt.BackColor = StatusColor
                    End If

                ' Check boxes have no required-field colouring; they change only in find and read
                ' modes.
                Case "CheckBoxEx"
                    'checkbox
                    Dim chk As CheckBoxEx = CtrlList(i)

                    If Status = FormManager.StatusFind AndAlso chk.SearchKey Then
                        chk.BackColor = StatusColor
                    End If

                    If Status = FormManager.StatusRead Then
                        chk.BackColor = StatusColor
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Central dispatcher for toolbar buttons, form buttons and shortcut keys. Every path except
    ''' closing the form ends in SetStatusForm, so the label and buttons match the final Status.
    ''' </summary>
    Protected Sub ButtonsClick(ByVal Index As Integer)
        'simula il click sulla toolbar e sui pulsanti della form
        Select Case Index
            ' The navigation buttons move the record pointer and then reload the controls from the
            ' new current row.
            Case FormManager.IdMoveNext
                Records.MoveNext()
                Call LoadData()
            Case FormManager.IdMoveLast
                Records.MoveLast()
                Call LoadData()
            Case FormManager.IdMovePrevious
                Records.MovePrevious()
                Call LoadData()
            Case FormManager.IdMoveFirst
                Records.MoveFirst()
                Call LoadData()
            Case FormManager.IdNew
                ' Insert is allowed only from read mode with the detail panel showing; Status
                ' changes only if NewData succeeds.
                If Status <> FormManager.StatusRead Or GridPanel.Visible = True Then
                    Exit Sub
                End If

                If Me.NewData = True Then
                    Status = FormManager.StatusNew
                    Call BackGroundColor()
                End If
            Case FormManager.IdDelete
                ' Delete and modify also need a current row; with zero rows the request is
                ' ignored.
                If Status <> FormManager.StatusRead Or GridPanel.Visible = True Or Records.Rows = 0 Then
                    Exit Sub
                End If

                Call DeleteData()
            Case FormManager.IdModify
                If Status <> FormManager.StatusRead Or GridPanel.Visible = True Or Records.Rows = 0 Then
                    Exit Sub
                End If

                If Me.PrepareToModify = True Then
                    Status = FormManager.StatusModify
                    Call BackGroundColor()
                End If
            Case FormManager.IdFind
                ' Find is always allowed; PrepareToFind clears the fields so the user can type
                ' search values.
                Call PrepareToFind()
                Status = FormManager.StatusFind
                Call BackGroundColor()
            Case FormManager.IdOk
                ' Only one of the three blocks runs, because each successful block sets Status to
                ' read before the next test. If a check fails, the method exits, so the form stays
                ' in edit mode with the user's input intact.
                If Status = FormManager.StatusNew Then
                    'inserimento nuovo dato
                    If VerifyData() = False Then
                        Exit Sub
                    End If
                    InsertModifyData(True)
                    Status = FormManager.StatusRead
                    Call BackGroundColor()
                    Call Frm.EnableToolbar(Tool, OkButton, True)
                End If

                If Status = FormManager.StatusModify Then
                    'modifica dati
                    If VerifyData() = False Then
                        Exit Sub
                    End If
                    InsertModifyData(False)
                    Status = FormManager.StatusRead
                    Call BackGroundColor()
                    Call Frm.EnableToolbar(Tool, OkButton, True)
                End If

                If Status = FormManager.StatusFind Then
                    'ricerca dati
                    Call FindData()
                    Status = FormManager.StatusRead
                    Call BackGroundColor()
                    Call Frm.EnableToolbar(Tool, OkButton, True)
                End If
            Case FormManager.IdCancel
                ' Cancel in read mode closes the form, leaving before the final status update.
                If Status = FormManager.StatusRead Then
                    Me.Close()
                    Exit Sub
                End If

                ' Cancel in grid mode returns to the detail view. FormMode sets read status, so
                ' the block below is skipped.
                If Status = FormManager.StatusGrid Then
                    Call FormMode()
                End If

                ' Leaving insert, modify or find throws away the typed values: controls are locked
                ' and the current row is loaded again.
                If Status = FormManager.StatusNew Or Status = FormManager.StatusModify Or Status = FormManager.StatusFind Then
                    Status = FormManager.StatusRead
                    Call BackGroundColor()
                    Call EnableControls(False)
                    Call LoadData()
                End If

                Call Frm.EnableToolbar(Tool, OkButton, True)
            Case FormManager.IdRefresh
                Records.Refresh()
                Call LoadData()
            Case FormManager.IdPrint
                Call PrintData(True)
            Case FormManager.IdPreview
                Call PrintData(False)
            Case FormManager.IdGrid
                Call FormMode()
            Case FormManager.IdHelp
        End Select

        Call Frm.SetStatusForm(GraphicLabel2, OkButton, ExitButton, Status)
    End Sub

    ''' <summary>
    ''' Clears every managed control and leaves it disabled.
    ''' </summary>
    Protected Sub ClearData()
        Call Frm.ClearControls(CtrlList)
        Call EnableControls(False)
    End Sub

    ''' <summary>
    ''' Order of checks: full-control access, user confirmation, then the OnDelete cancel flag. The
    ''' record is reloaded in every case that reaches the delete, whether it succeeded or failed.
    ''' </summary>
    Protected Sub DeleteData()
        'Visualizzare una dialog di conferma prima di completare la Delete
        If Not Frm.CheckAccess(AccessType, FormManager.FormAccess.FormFullControl) Then
            Exit Sub
        End If

        If MsgBox(ApplicationData.Messages(1), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, ApplicationData.Messages(6)) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim Canceled As Boolean
        RaiseEvent OnDelete(Canceled)
        If Canceled Then
            Exit Sub
        End If

        Records.DeleteRecord(TableName)
        ' After a failed delete the record set is refreshed to drop any pending change before
        ' warning the user.
        If Records.IsError Then
            Records.Refresh()
            MsgBox(ApplicationData.Messages(2) & IIf(DebugMode, ControlChars.NewLine & "(" & Records.LastErrorMsg, String.Empty), MsgBoxStyle.Exclamation, ApplicationData.Messages(6))
        Else
            RaiseEvent OnDeleteData()
        End If
        Call LoadData()
    End Sub

    Protected Sub EnableControls(ByVal Flag As Boolean)
        Call Frm.EnableFormControls(CtrlList, Flag)
    End Sub

    ''' <summary>
    ''' Builds the search from the values typed into key and search fields. Text values double their
    ''' single quotes, so AB'C becomes 'AB''C'. Primary key columns also build the ORDER BY list;
    ''' for keys CODE and YEAR it ends as ORDER BY CODE, YEAR once the trailing comma and space are
    ''' removed.
    ''' </summary>
    Protected Sub FindData()
        'costruisce la query per la ricerca dati
        Cursor.Current = Cursors.WaitCursor

        Dim sql As String
        sql = "SELECT * FROM " & TableName & " WHERE "
        Dim Condition As String = String.Empty
        Dim Order As String = "ORDER BY "
        For Each c As Control In CtrlList
            If TypeOf c Is TextBoxEx Then
                Dim t As TextBoxEx = c
                If (t.PrimaryKey Or t.SearchKey) Then
                    If t.Text.Trim() <> String.Empty Then
                        sql += "" & t.Tag & " " & Me.LikeOper & "'" & Replace(t.Text, "'", "''") & "' AND "
                    End If

                    If t.PrimaryKey Then
                        Order += t.Tag & ", "
                    End If
                End If
            End If

            If TypeOf c Is NumberBox Then
                Dim n As NumberBox = c
                If (n.PrimaryKey Or n.SearchKey) Then
                    If n.Text.Trim <> String.Empty Then
                        sql += "" & n.Tag & "=" & n.DatabaseValue & " "
                    End If

                    If n.PrimaryKey Then
                        Order += n.Tag & ", "
                    End If
                End If
            End If

            If TypeOf c Is ComboBoxEx Then
                Dim cb As ComboBoxEx = c
                If (cb.PrimaryKey Or cb.SearchKey) Then
                    Dim data As ItemObject = cb.SelectedItem
                    If data IsNot Nothing Then
                        If data.Data.Trim <> String.Empty Then
                            ' Numeric combo codes go unquoted, string codes quoted with single
                            ' quotes doubled.
                            sql += "" & cb.Tag & "=" & IIf(cb.CodeDataType = ComboBoxEx.CodeDataTypeValues.NumericType, data.Data, "'" & Replace(data.Data, "'", "''") & "'") & " "
                        End If

                        If cb.PrimaryKey Then
                            Order += cb.Tag & ", "
                        End If
                    End If
                End If
            End If

            If TypeOf c Is DateBox Then
                Dim d As DateBox = c
                If d.PrimaryKey Or d.SearchKey Then
                    If d.DateValue <> String.Empty Then
                        sql += "" & d.Tag & "='" & d.NumericValue & "' AND "
                    End If

                    If d.PrimaryKey Then
                        Order += d.Tag & ", "
                    End If
                End If
            End If

            If TypeOf c Is DateTimeBox Then
                Dim d As DateTimeBox = c
                If d.PrimaryKey Or d.SearchKey Then
                    If d.DateValue <> String.Empty Then
                        sql += "" & d.Tag & "='" & d.DateValue & "' AND "
                    End If

                    If d.PrimaryKey Then
                        Order += d.Tag & ", "
                    End If
                End If
            End If

            If TypeOf c Is CheckBoxEx Then
                Dim d As CheckBoxEx = c
                If d.SearchKey Then
                    ' A search check box always adds a condition, as '1' when checked or '0' when
                    ' not.
                    sql += "" & d.Tag & "='" & IIf(d.Checked, "1", "0") & "' AND "
                End If
            End If
        Next

        ' Custom conditions are appended after the control conditions, so a handler should end its
        ' text in the same way when combining.
        RaiseEvent OnFindData(Condition)
        sql += Condition

        ' Removes the five-character trailing " AND " left by the last condition.
        If sql.EndsWith(" AND ") Then sql = sql.Substring(0, sql.Length - 5)

        sql += " " & Order.Substring(0, Order.Length - 2)

        RaiseEvent OnQuery(sql)

        Records.SQL(sql)

        Cursor.Current = Cursors.Default

        ' With no rows the user is told so, and LoadData then shows an empty form; otherwise the
        ' first match becomes current.
        If Records.Rows = 0 Then
            MsgBox(ApplicationData.Messages(3), MsgBoxStyle.Information, ApplicationData.Messages(6))
        Else
            Call Records.MoveFirst()
        End If

        Call LoadData()
    End Sub

    ''' <summary>
    ''' Toggles between the detail panel and the grid, and is allowed only from read or grid status.
    ''' The Bookmark column added by LoadGrid links a grid row to the record set position in both
    ''' directions.
    ''' </summary>
    Protected Sub FormMode()
        'attiva la modalita griglia agenda
        If Status <> FormManager.StatusRead And Status <> FormManager.StatusGrid Then
            Exit Sub
        End If

        ' Layout is suspended so hiding one panel and showing the other repaints only once.
        SuspendLayout()

        If GridPanel.Visible = True Then
            GridPanel.Visible = False
            MainPanel.Visible = True

            If Records.Rows > 0 Then
                ' The hidden Bookmark value of the selected row moves the record set to that row
                ' before the detail view loads it.
                Call Records.SetBookmark(Grid.CurrentRow.Cells("Bookmark").Value)
                LoadData()
            Else
                Call ClearData()
            End If

            Call Frm.EnableToolbar(Tool, OkButton, True)
            Status = FormManager.StatusRead
        Else
            'visualizza griglia
            MainPanel.Visible = False
            GridPanel.Visible = True

            ' The whole toolbar is disabled except the grid button, which is the only way back
            ' apart from Cancel.
            Call Frm.EnableToolbar(Tool, OkButton, False)
            Call Frm.EnableToolbarButton(Tool, FormManager.IdGrid, True)
            Status = FormManager.StatusGrid

            Call LoadGrid()

            Grid.Focus()

            If Records.Rows > 0 Then
                ' The row matching the current bookmark is selected. Column 1 is used when column
                ' 0 is hidden, because a DataGridView cannot make a cell in a hidden column
                ' current.
                Grid.CurrentCell = IIf(Grid.Columns.Item(0).Visible, Grid.Item(0, Records.GetBookmark), Grid.Item(1, Records.GetBookmark))
            End If
        End If

        Call Frm.SetStatusForm(GraphicLabel2, OkButton, ExitButton, Status)

        ResumeLayout()
    End Sub

    ''' <summary>
    ''' Opens a new DBase on the application's environment, then builds and runs the first query. A
    ''' custom condition from OnCustomInit is added as the WHERE clause; without one, StartEmpty
    ''' makes it WHERE 1=2. The ORDER BY comes from primary key controls, as in FindData.
    ''' </summary>
    Protected Sub FormInit()
        'inizializza la form di default
        Dim str As String = String.Empty
        Records = New DBase
        Records.Start(ApplicationData.DbEnv)

        Dim Canceled As Boolean = False

        ' OnFormInit runs before OnCustomInit. Its flag only skips the query and control setup;
        ' the DBase has already been created.
        RaiseEvent OnFormInit(Canceled)
        RaiseEvent OnCustomInit(str)

        Dim sqlq As String
        If StartEmpty And str = String.Empty Then
            sqlq = "SELECT * FROM " & TableName & " WHERE 1=2"
        Else
            sqlq = "SELECT * FROM " & TableName
            If str <> String.Empty Then
                sqlq += " WHERE " & str
            End If
        End If

        Dim order As String = "ORDER BY "
        For Each c As Control In CtrlList
            If TypeOf c Is TextBoxEx AndAlso DirectCast(c, TextBoxEx).PrimaryKey Then
                order += c.Tag & ", "
            End If

            If TypeOf c Is NumberBox AndAlso DirectCast(c, NumberBox).PrimaryKey Then
                order += c.Tag & ", "
            End If

            If TypeOf c Is ComboBoxEx AndAlso DirectCast(c, ComboBoxEx).PrimaryKey Then
                order += c.Tag & ", "
            End If

            If TypeOf c Is DateBox AndAlso DirectCast(c, DateBox).PrimaryKey Then
                order += c.Tag & ", "
            End If

            If TypeOf c Is DateTimeBox AndAlso DirectCast(c, DateTimeBox).PrimaryKey Then
                order += c.Tag & ", "
            End If
        Next

        sqlq += " " & order.Substring(0, order.Length - 2)

        If Not Canceled Then
            RaiseEvent OnQuery(sqlq)

            Records.SQL(sqlq)
            If Records.IsError Then
                'mostra gli errori della query iniziale per visualizzare dati
                'ad esempio:campi non codificati sul db
                MsgBox("Query error: " & Records.LastErrorMsg, MsgBoxStyle.Critical, Me.Text)
            End If

            ' SetControls must follow the query because it reads lengths and keys from the loaded
            ' record set.
            Call SetControls()
            Call EnableControls(False)
        End If
    End Sub

    ''' <summary>
    ''' Flag True inserts and False modifies. Control values are copied into the record set and
    ''' written to TableName. After a successful insert the record set is queried again on the
    ''' primary key values so the new row becomes current, and LoadData then shows it.
    ''' </summary>
    Protected Sub InsertModifyData(ByVal Flag As Boolean)
        If Flag Then
            Records.NewRecord()
        Else
            Records.ModifyRecord()
        End If

        ' Raised after the record set enters insert or modify mode and before control values are
        ' copied into it.
        RaiseEvent OnInsertModifyData(Flag)

        Cursor.Current = Cursors.WaitCursor

        Call Frm.SetDataValue(Records, CtrlList)
        Records.UpdateRecord(TableName)

        Cursor.Current = Cursors.Arrow

        If Records.IsError Then
            Records.Refresh()
            MsgBox(ApplicationData.Messages(2) & IIf(DebugMode, ControlChars.NewLine & "(" & Records.LastErrorMsg, String.Empty), MsgBoxStyle.Exclamation, ApplicationData.Messages(6))
            ' Clearing Flag after an error skips the key reselect below.
            Flag = False
        End If

        If Not Records.IsError Then
            RaiseEvent OnUpdateData(Flag)
        End If

        ' Each primary key adds a column=value pair to the reselect; the last separator is cut off
        ' with Remove before the query runs.
        If Flag Then
            Dim ok As String = String.Empty
            Dim sql As String
            sql = "SELECT * FROM " & TableName & " WHERE "
            For i As Integer = 0 To PrimaryKeys.Count - 1
                If TypeOf PrimaryKeys(i) Is TextBoxEx Then
                    Dim t As TextBoxEx = PrimaryKeys(i)
                    ok += t.Tag & "='" & Replace(t.Text, "'", "''") & ", "
                End If

                If TypeOf PrimaryKeys(i) Is NumberBox Then
                    Dim t As NumberBox = PrimaryKeys(i)
                    ok += t.Tag & "=" & t.Text & ", "
                End If

                If TypeOf PrimaryKeys(i) Is ComboBoxEx Then
                    Dim t As ComboBoxEx = PrimaryKeys(i)
                    ok += t.Tag & "='" & Replace(DirectCast(t.SelectedItem, ItemObject).Data, "'", "''") & ", "
                End If

                If TypeOf PrimaryKeys(i) Is DateBox Then
                    Dim t As DateBox = PrimaryKeys(i)
                    ok += t.Tag & "='" & t.DateValue & ", "
                End If

                If TypeOf PrimaryKeys(i) Is DateTimeBox Then
                    Dim t As DateTimeBox = PrimaryKeys(i)
                    ok += t.Tag & "='" & t.DateValue & ", "
                End If

                If TypeOf PrimaryKeys(i) Is CheckBoxEx Then
                    Dim t As CheckBoxEx = PrimaryKeys(i)
                    ok += t.Tag & "='" & IIf(t.Checked, "1", "0") & ", "
                End If
            Next
            sql += ok.Remove(ok.Length - 4, 4)

            Cursor.Current = Cursors.WaitCursor
            RaiseEvent OnQuery(sql)
            Records.SQL(sql)
            Cursor.Current = Cursors.Arrow
        End If


        Call EnableControls(False)
        Call LoadData()
    End Sub

    ''' <summary>
    ''' Shows the current row. ClearData comes first so fields missing from the row do not keep old
    ''' values, and it also locks the controls. OnBeforeLoadData and OnLoadData surround the copy
    ''' from the record set.
    ''' </summary>
    Protected Sub LoadData()
        'carica i dati della riga
        ChangeByCode = True
        Call ClearData()

        RaiseEvent OnBeforeLoadData()
        Call Frm.LoadDataValue(Records, CtrlList)
        RaiseEvent OnLoadData()

        ChangeByCode = False
    End Sub

    ''' <summary>
    ''' Builds the grid from a copy of the record set's table, so the added Bookmark column does not
    ''' touch Records. Bookmarks number the rows from 0 in table order, matching the positions used
    ''' by GetBookmark and SetBookmark.
    ''' </summary>
    Protected Sub LoadGrid()
        'carica i dati della ricerca nella griglia
        Dim ds As DataTable = Records.GetDataTable.Copy
        RaiseEvent OnLoadGrid(ds)

        ds.Columns.Add("Bookmark", Type.GetType("System.Int32"))

        Dim num As Integer = 0
        For Each r As DataRow In ds.Rows()
            r("Bookmark") = num
            num += 1
        Next

        Grid.DataSource = ds
        'nasconde o mostra le colonne in griglia
        For i As Integer = 0 To ColInfo.Count - 1
            Dim c As String = ColInfo(i).Tag
            Grid.Columns(c).Visible = ColInfo(i).Visible
            Grid.Columns(c).HeaderText = ColInfo(i).Caption
            Grid.Columns(c).Width = ColInfo(i).Width
            Grid.Columns(c).DefaultCellStyle.Alignment = ColInfo(i).Align
        Next

        Grid.Columns("Bookmark").Visible = False
    End Sub

    ''' <summary>
    ''' Returns False without changing anything when the user lacks read/write access; otherwise it
    ''' clears and unlocks the fields for a new record. Focusing PrimaryKeys(0) requires at least
    ''' one key control.
    ''' </summary>
    Protected Function NewData() As Boolean
        'prepara la form per l'inserimento di un nuovo dato
        If Not Frm.CheckAccess(AccessType, FormManager.FormAccess.FormReadWrite) Then
            Return False
        End If

        Call ClearData()
        Call EnableControls(True)

        Call Frm.EnableToolbar(Tool, OkButton, False)

        ' The return value is set before OnNewData, so the function returns True whatever the
        ' handler does.
        NewData = True
        RaiseEvent OnNewData()

        PrimaryKeys(0).Focus()

        For Each c As Control In PrimaryKeys
            If TypeOf c Is NumberBox Then
                Dim n As NumberBox = c
                ' An auto-increment key is shown as [Auto] and locked, so the user cannot type a
                ' value the database will assign.
                If n.AutoIncrement Then
                    n.Text = "[Auto]"
                    n.ReadOnly = True
                End If
            End If
        Next
    End Function

    Protected Sub PrepareToFind()
        'prepara la form alla ricerca  di dati
        Call ClearData()
        Call EnableControls(True)

        Call Frm.EnableToolbar(Tool, OkButton, False)

        For Each c As Control In CtrlList
            If TypeOf c Is TextBoxEx Then
                If DirectCast(c, TextBoxEx).PrimaryKey = True Then
                    ' Text key fields are unlocked because PrepareToModify sets them read-only and
                    ' they must be editable to search on.
                    DirectCast(c, TextBoxEx).ReadOnly = False
                End If
            End If
        Next

        RaiseEvent OnPrepareToFind()
    End Sub

    ''' <summary>
    ''' Returns False (the default) when access is denied. Unlike NewData, the current values are
    ''' kept so the user edits the loaded row.
    ''' </summary>
    Protected Function PrepareToModify() As Boolean
        'prepara la form alla modifica di un dato
        If Not Frm.CheckAccess(AccessType, FormManager.FormAccess.FormReadWrite) Then
            Exit Function
        End If

        Call EnableControls(True)
        Call Frm.EnableToolbar(Tool, OkButton, False)

        For Each c As Control In PrimaryKeys
            If TypeOf c Is TextBoxEx Then
                ' Text key fields are locked during modify; other key control types are left as
                ' EnableControls set them.
                DirectCast(c, TextBoxEx).ReadOnly = True
            End If
        Next

        PrepareToModify = True
        RaiseEvent OnPrepareToModify()
    End Function

    ''' <summary>
    ''' Flag True sends to the printer, False opens a preview. Visible ColInfo columns print as a
    ''' bold header, then one line per row. The record set is walked from the first row and its
    ''' bookmark is restored afterwards, so the form stays on the same row.
    ''' </summary>
    Protected Sub PrintData(ByVal Flag As Boolean)
        'stampa la griglia ricerca
        If Records.Rows = 0 Then
            Exit Sub
        End If

        Dim p As New Digital.Print.Report(Text)
        p.Orientation = PrintOrientation

        ' The report is abandoned if initialisation against this form fails.
        If Not p.Init(Me) Then
            Exit Sub
        End If

        p.Title(Text)

        If Not (FontTitleName = String.Empty) And FontTitleSize > 0 Then
            p.Font(FontTitleName, FontTitleSize)
        End If

        For i As Integer = 0 To ColInfo.Count - 1
            If ColInfo(i).Visible Then
                p.PrintString(ColInfo(i).Pos, ColInfo(i).Caption, FontStyle.Bold, HorizontalAlignment.Left, 0)
            End If
        Next

        p.NewLine()

        If Not (FontBodyName = String.Empty) And FontBodySize > 0 Then
            p.Font(FontBodyName, FontBodySize)
        End If

        Dim j As Integer
        Dim pos As Integer = Records.GetBookmark
        Records.MoveFirst()
        For i As Integer = 0 To Records.Rows - 1
            For j = 0 To ColInfo.Count - 1
                If ColInfo(j).Visible Then
                    p.PrintString(ColInfo(j).Pos, Records.GetValue(ColInfo(j).Tag), FontStyle.Regular, HorizontalAlignment.Left, 0)
                End If
            Next
            p.NewLine()
            Records.MoveNext()
        Next

        p.EndPage()

        Records.SetBookmark(pos)

        If Flag Then
            p.Start()
        Else
            p.Preview()
        End If
        p.EndReport()
    End Sub

    ''' <summary>
    ''' Call once per grid column. The order of calls sets the order of columns in ColInfo, and so
    ''' the order of header and row cells in the printed report.
    ''' </summary>
    Public Sub SetColumnInfo(ByVal Index As Integer, ByVal Visible As Boolean, ByVal Caption As String, ByVal Align As ContentAlignment, ByVal Pos As Integer, ByVal Width As Integer, ByVal Tag As String)
        Dim tmp As New ColumnInfo
        With tmp
            .Index = Index
            .Visible = Visible
            .Caption = Caption
            .Align = Align
            .Tag = Tag
            .Pos = Pos
            .Width = Width
            .Status = True
        End With

        ColInfo.Add(tmp)
    End Sub

    ''' <summary>
    ''' Sets field lengths from the record set and collects the primary key controls. ChangeByCode
    ''' is raised around it because setting properties can trigger change events.
    ''' </summary>
    Protected Sub SetControls()
        'imposta le caratteristiche iniziali dei controlli in base al DB
        ChangeByCode = True

        Call Frm.SetMaxLength(Records, CtrlList)

        PrimaryKeys = Frm.GetPrimaryControls(CtrlList)

        'set grid width
        Grid.RowHeadersWidth = 30
        Grid.AllowUserToResizeRows = False

        RaiseEvent OnSetControls()

        ' A form with no key control gets a warning, because NewData focuses PrimaryKeys(0) and
        ' VerifyData builds the duplicate check from the key list.
        If PrimaryKeys.Count = 0 Then
            MsgBox("No Key defined!" & vbCrLf & "Please set at least one!", MsgBoxStyle.Critical, "Control Error")
        End If

        ChangeByCode = False
    End Sub

    ''' <summary>
    ''' Returns True only if every required field has a value, an insert does not duplicate an
    ''' existing key, and no OnVerifyData handler cancels. The first failure shows a message,
    ''' focuses the control and returns False.
    ''' </summary>
    Protected Function VerifyData() As Boolean
        Dim Cancel As Boolean
        Dim s As String = String.Empty

        'controlla che i capi obbligatori siano compilati
        Dim OK As Boolean = False
        For i As Integer = 0 To CtrlList.Count - 1

            'controllo text
            If TypeOf CtrlList.Item(i) Is TextBoxEx Then
                Dim txtbox As TextBoxEx = CtrlList.Item(i)
                If txtbox.Text.Trim() = String.Empty And txtbox.NotNull Then
                    RaiseEvent OnMissingData(txtbox.Tag, s)
                    ' The title from OnMissingData is quoted after the message; for example, Code
                    ' becomes 'Code'.
                    If s <> String.Empty Then
                        s = " '" & s & "'"
                    End If
                    MsgBox(ApplicationData.Messages(4) & s, MsgBoxStyle.Exclamation, ApplicationData.Messages(6))
                    txtbox.Focus()
                    Exit Function
                End If
            End If

            'controllo numberbox
            If TypeOf CtrlList.Item(i) Is NumberBox Then
                Dim numbox As NumberBox = CtrlList.Item(i)
                If numbox.Text = String.Empty And numbox.NotNull Then
                    RaiseEvent OnMissingData(numbox.Tag, s)
                    If s <> String.Empty Then
                        s = " '" & s & "'"
                    End If
                    MsgBox(ApplicationData.Messages(4) & s, MsgBoxStyle.Exclamation, ApplicationData.Messages(6))
                    numbox.Focus()
                    Exit Function
                End If
            End If

            If TypeOf CtrlList.Item(i) Is ComboBoxEx Then
                Dim cb As ComboBoxEx = CtrlList.Item(i)
                If cb.Text = String.Empty And cb.NotNull Then
                    RaiseEvent OnMissingData(cb.Tag, s)
                    If s <> String.Empty Then
                        s = " '" & s & "'"
                    End If
                    MsgBox(ApplicationData.Messages(4) & s, MsgBoxStyle.Exclamation, ApplicationData.Messages(6))
                    cb.Focus()
                    Exit Function
                End If
            End If

            If TypeOf CtrlList.Item(i) Is DateBox Then
                Dim dd As DateBox = CtrlList.Item(i)

                If dd.Text.Trim() = String.Empty And dd.NotNull Then
                    RaiseEvent OnMissingData(dd.Tag, s)
                    If s <> String.Empty Then
                        s = " '" & s & "'"
                    End If
                    MsgBox(ApplicationData.Messages(4) & s, MsgBoxStyle.Exclamation, ApplicationData.Messages(6))
                    dd.Focus()
                    Exit Function
                End If
            End If

            If TypeOf CtrlList.Item(i) Is DateTimeBox Then
                Dim dd As DateTimeBox = CtrlList.Item(i)

                If dd.Text.Trim() = String.Empty And dd.NotNull Then
                    RaiseEvent OnMissingData(dd.Tag, s)
                    If s <> String.Empty Then
                        s = " '" & s & "'"
                    End If
                    MsgBox(ApplicationData.Messages(4) & s, MsgBoxStyle.Exclamation, ApplicationData.Messages(6))
                    dd.Focus()
                    Exit Function
                End If
            End If

        Next

        Dim sql As String

        ' Duplicates are checked only for inserts; a modify keeps its key fields locked.
        If Status = FormManager.StatusNew Then
            'verifica se nell'aggiunta di un record esiste gia la sua chiave
            sql = "SELECT COUNT(*) FROM " & TableName & " WHERE "
            For i As Integer = 0 To PrimaryKeys.Count - 1

                If TypeOf PrimaryKeys.Item(i) Is TextBoxEx Then
                    Dim txtbox As TextBoxEx = PrimaryKeys.Item(i)
                    sql += "" & txtbox.Tag & "='" & Replace(txtbox.Text, "'", "''") & "' AND "
                End If

                If TypeOf PrimaryKeys.Item(i) Is NumberBox Then
                    Dim numbox As NumberBox = PrimaryKeys.Item(i)
                    sql += "" & numbox.Tag & "=" & numbox.Text & " "
                End If

                If TypeOf PrimaryKeys.Item(i) Is ComboBoxEx Then
                    Dim cb As ComboBoxEx = PrimaryKeys.Item(i)
                    If cb.CodeDataType = ComboBoxEx.CodeDataTypeValues.StringType Then
                        sql += "" & cb.Tag & "='" & Replace(DirectCast(cb.SelectedItem, ItemObject).Data, "'", "''") & "' AND "
                    Else
                        sql += "" & cb.Tag & "=" & DirectCast(cb.SelectedItem, ItemObject).Data & " "
                    End If
                End If

                If TypeOf PrimaryKeys.Item(i) Is DateBox Then
                    Dim dd As DateBox = PrimaryKeys.Item(i)
                    sql += "" & dd.Tag & "='" & dd.DateValue & "' AND "
                End If

                If TypeOf PrimaryKeys.Item(i) Is DateTimeBox Then
                    Dim dd As DateTimeBox = PrimaryKeys.Item(i)
                    sql += "" & dd.Tag & "='" & dd.DateValue & "' AND "
                End If

                If TypeOf PrimaryKeys.Item(i) Is CheckBoxEx Then
                    Dim ck As CheckBoxEx = PrimaryKeys.Item(i)
                    sql += "" & ck.Tag & "='" & IIf(ck.Checked, "1", "0") & "' AND "
                End If
            Next

            If sql.EndsWith(" AND ") Then sql = sql.Substring(0, sql.Length - 5)

            ' A count above zero means a row with the same key already exists, so the insert is
            ' refused and the first key field gets focus.
            If CInt(GetItem(sql)) > 0 Then
                MsgBox(ApplicationData.Messages(5), MsgBoxStyle.Exclamation, ApplicationData.Messages(6))
                PrimaryKeys.Item(0).Focus()
                Exit Function
            End If
        End If

        'esegue verifiche aggiuntive al salvataggio dei dati
        OK = True
        ' Custom checks run only after the built-in checks pass.
        RaiseEvent OnVerifyData(Cancel)
        If Cancel Then
            OK = False
        End If

        'esito
        Return OK
    End Function
End Class
End Namespace
