' Edits records of table T021CHIUSURE through handlers for the base form's events. OnNewData puts
' a -1 placeholder code into MasterCtrl, and OnInsertModifyData swaps it for a sequence value when
' the record is new. OnLoadData binds the current record and fills two list views with its
' materials and costs. OnDelete can remove related child rows before the record itself is deleted.
' CurrentCode's setter stores a filter that OnCustomInit adds to the query.
Imports Digital
Imports Digital.Utils
Imports Digital.Controls
Imports Digital.Forms

Public Class CustomerForm
#Region "Variables"
    'variabili per il filtro dei dati
    Dim CodeFilter As String
#End Region
#Region "Properties"
    ''' <summary>
    ''' Reading returns CODE from the current record, but assigning only stores CodeFilter for
    ''' FilterQuery, so the getter does not return the value that was set.
    ''' </summary>
    Public Property CurrentCode() As String
        Get
            Return rs.GetValue("CODE")
        End Get
        Set(ByVal value As String)
            CodeFilter = value
        End Set
    End Property
#End Region
#Region "Methods"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.StartEmpty = True
        TableName = "T021CHIUSURE"
    End Sub

    Private Sub TranslateControlText(ByRef ctrl As Control) Handles Me.OnTranslate
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub

    ''' <summary>
    ''' Runs only when a filter was assigned, and doubles any single quotes in the value before
    ''' adding it to the query text.
    ''' </summary>
    Private Sub FilterQuery(ByRef sql As String) Handles Me.OnCustomInit
        If CodeFilter <> String.Empty Then
            sql = " AND CODE = '" & CodeFilter.Replace("'", "''")
        End If
    End Sub

    ''' <summary>
    ''' Counts rows in T021CHIUSURE for the current code, and asks the user only when there are
    ''' some. Answering No sets cancelled and leaves before any child rows are touched. Otherwise
    ''' the matching T036COSTI and T035MATERIALI rows are deleted first.
    ''' </summary>
    Private Sub OnDeleteRecord(ByRef cancelled As Boolean) Handles Me.OnDelete
        Dim rows As Integer
        Dim sql As String = "SELECT COUNT(*) FROM T021CHIUSURE WHERE CODE = " & rs.GetValue("CODE")
        rows = Digital.Utils.Utils.GetItem(sql)
        If rows > 0 Then
            Dim res As MsgBoxResult = AppHelper.ShowFormattedMessage("Cancellare tutti i record figli correlati?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Dalsano", New String() {})
            If res = MsgBoxResult.No Then cancelled = True : Exit Sub
            sql = "DELETE FROM T036COSTI WHERE CODE = " & rs.GetValue("CODE") & StringTable.Resolve(-1070174640)
            Digital.Utils.Utils.ExecuteQuery(sql)
            sql = "DELETE FROM T035MATERIALI WHERE CODE = " & rs.GetValue("CODE")
            Digital.Utils.Utils.ExecuteQuery(sql)
        End If
    End Sub

    Private Sub DefaultFilter(ByRef sql As String) Handles Me.OnFindData
        sql = "CODE = ?"
    End Sub

    Private Sub AssignDefaultValues(ByVal IsNew As Boolean) Handles Me.OnInsertModifyData
        If IsNew = True Then
            ' The next sequence value for this table replaces the -1 placeholder set in
            ' ResetToNewRecord.
            MasterCtrl.CODE.Value = AppHelper.GetNextSequence(Me.TableName)
            MasterCtrl.UpdateValues()
        End If
    End Sub
    Private Sub ResetToNewRecord() Handles Me.OnNewData
        MasterCtrl.CODE.Value = -1
        MasterCtrl.CODE.ReadOnly = True ' setta codice NON modificabile
        MasterCtrl.DAT_INS.DateValue = Today.ToShortDateString
        MasterCtrl.DAT_VAL.DateValue = Today.ToShortDateString
        MasterCtrl.Clear()
    End Sub

    ''' <summary>
    ''' Binds the record set to MasterCtrl with the P028CHIUSURE layout. When T021CHIUSURE holds
    ''' more than 20 rows, the user's access drops to read-only.
    ''' </summary>
    Private Sub SetFormControls() Handles Me.OnSetControls
        Me.rs.ShowErrorMsg = True
        MasterCtrl.Set(rs, "P028CHIUSURE")
        Dim sql As String = "SELECT COUNT(*) FROM T021CHIUSURE"
        Dim cont As Integer = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(sql))
        If cont > 20 Then
            UserAccessType = FormManager.FormAccess.ReadOnly
        End If
    End Sub
    ''' <summary>
    ''' Richiama la stampa della scheda
    ''' </summary>
    ''' 
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The preview gets this form in Tag and prints report P028CHIUSURE for the current code.
        ' It is disposed once the modal dialog returns.
        Dim frmp As New FrmPreview
        frmp.Tag = Me
        frmp.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        frmp.PrintReport("P028CHIUSURE", rs.GetValue("CODE"))
        AppHelper.ShowFormDialog(frmp)
        frmp.Dispose()
    End Sub
    ''' <summary>
    ''' Analisi dei materiali
    ''' </summary>
    ''' 
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Refuses to run while Status is non-zero, meaning unsaved changes, or when there is no
        ' record. Otherwise it opens the detail form as an MDI child for the current code.
        If Status <> 0 Then AppHelper.ShowFormattedMessage("Prima di eseguire l'operazione è necessario salvare le modifiche.", MsgBoxStyle.Information, "Dalsano", New String() {}) : Exit Sub

        If rs.Rows = 0 Then AppHelper.ShowFormattedMessage("Inserire o selezionare almeno un record prima di continuare.", MsgBoxStyle.Information, "Dalsano", New String() {}) : Exit Sub

        Dim frm430 As New DocumentDetailForm
        frm430.DocCode = rs.GetValue("CODE")
        frm430.FrmCaller = Me.Name
        AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), frm430, False)
    End Sub

    Private Sub AssignColumnText(ByRef col As ColumnHeader) Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding
        AppHelper.ApplyHeaderSettings(col)
    End Sub

    ''' <summary>
    ''' Does nothing when there is no record. Materials come from P029MATERIALI by CHIUSURA only
    ''' when PUOCESSOTERMINATO in T018CANTIERE is "N". For any other value, including an empty
    ''' result, they come from T035MATERIALI. Costs always come from T036COSTI.
    ''' </summary>
    Private Sub LoadCurrentData()
        Dim sqlQuery As String
        Dim cod As String
        Dim db As New Database.DBase
        If rs.Rows = 0 Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        cod = rs.GetValue("CODE")
        db.Start(ApplicationData.DbEnv)

        sqlQuery = "SELECT PUOCESSOTERMINATO FROM T018CANTIERE WHERE CODE = " & cod.ToString
        Dim isp As String = Digital.Utils.Utils.GetItem(sqlQuery)
        If isp = "N" Then
            sqlQuery = "SELECT * FROM P029MATERIALI WHERE CHIUSURA = " & cod.ToString
        Else
            sqlQuery = "SELECT * FROM T035MATERIALI WHERE CODE = " & cod.ToString
        End If


        db.SQL(sqlQuery)
        ListView1.DataSource(db.GetDataTable)
        sqlQuery = "SELECT * FROM T036COSTI WHERE CODE = " & cod.ToString
        db.SQL(sqlQuery)
        ListView2.DataSource(db.GetDataTable)
        db.CloseDb()
        db = Nothing
        Cursor.Current = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Both lists are cleared first so an empty record set leaves no stale rows. The two buttons
    ''' are enabled only while a record exists.
    ''' </summary>
    Private Sub LoadFormData() Handles Me.OnLoadData
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        If rs.Rows > 0 Then
            MasterCtrl.Set(rs)
            LoadCurrentData()
            Button1.Enabled = True
            Button2.Enabled = True
        Else
            Button1.Enabled = False
            Button2.Enabled = False
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Lets outside callers reload the form by triggering the toolbar's Refresh action.
    ''' </summary>
    Public Sub RefreshData()
        ButtonsClick(Digital.Forms.FrmBase.ToolbarButtonsIndex.Refresh)
    End Sub
End Class
