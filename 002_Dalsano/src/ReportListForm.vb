' A record form over table CLORI_08 whose behaviour is driven by base-class events: it applies a
' code filter, loads the current record into MasterCtrl, fills two list views, and handles new,
' delete and access-level setup. When CurrentCode is set, the custom-init filter restricts the
' table to that code. LoadLvData runs its queries on one connection, keyed by the current row's
' CODICE. The print and detail buttons act on that same row and are disabled when no rows are
' loaded.
Imports Digital

Public Class ReportListForm
    Inherits Digital.Forms.FrmBase
    ''' <summary>
    ''' Stays empty unless CurrentCode is assigned, so by default no filter is imposed.
    ''' </summary>
    Private mDocCode As String

    Public Sub New()
        MyBase.New()

        'Questa chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata InitializeComponent()
        StartEmpty = True

        Me.TableName = "CLORI_08"
    End Sub

#Region " Private"
    'Elaborazioni
    Private Sub TranslateControl(ByRef ctrl As Control) Handles Me.OnTranslate
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub

    Private Sub sbFilterCode(ByRef Filter As String) Handles Me.OnCustomInit
        ' The code is appended unquoted, so a value of 15 gives the filter "CLORI_08.Codice=15".
        If mDocCode <> String.Empty Then
            Filter = "CLORI_08.Codice=" & mDocCode
        End If
    End Sub

    Private Sub sbDeleteData(ByRef Value As Boolean) Handles Me.OnDelete
        DatabaseMaintenance.ConfirmAndDeleteData(RecordSet.GetValue("CODICE"), Value)
    End Sub

    Private Sub sbGetFindText(ByRef text As String) Handles Me.OnFindData
        ' An empty find text is handed back for every search.
        text = ""
    End Sub

    Private Sub sbInsertModifyData(ByVal IsNew As Boolean) Handles Me.OnInsertModifyData
        If IsNew Then
            ' Only new records take the next sequence number for this table, which replaces the -1
            ' placeholder from sbNewData, and they are saved straight away.
            MasterCtrl.TextBoxEx1.Value = CStr(AppHelper.GetNextSequence(Me.TableName))
            MasterCtrl.SaveData()
        End If
    End Sub

    Private Sub sbLoadData() Handles Me.OnLoadData
        ' Both lists are cleared first, so an empty recordset leaves them blank instead of showing
        ' the previous record.
        Me.ListView1.Items.Clear()
        Me.ListView2.Items.Clear()
        If RecordSet.Rows > 0 Then
            MasterCtrl.LoadData(RecordSet)
            LoadLvData()
            Button1.Enabled = True
            Button2.Enabled = True
        Else
            Button1.Enabled = False
            Button2.Enabled = False
        End If
    End Sub

    'New
    Private Sub sbNewData() Handles MyBase.OnNewData
        ' The -1 placeholder stays read-only until an insert replaces it with a real sequence
        ' number.
        MasterCtrl.TextBoxEx1.Value = CStr(-1)
        MasterCtrl.TextBoxEx1.ReadOnly = True
        MasterCtrl.DateBox1.DateValue = Today.ToShortDateString
        MasterCtrl.DateBox2.DateValue = Today.ToShortDateString
        MasterCtrl.SetDefaultValues()
    End Sub

    Private Sub sbSetControls() Handles Me.OnSetControls
        Dim UserLevel As Integer
        RecordSet.ShowErrorMsg = True
        MasterCtrl.LoadData(RecordSet, "GET_INT_FASI_PROD")
        Dim sql As String = "ACCESSO"
        UserLevel = Utils.Utils.CIntEx(Utils.Utils.GetItem(sql))

        ' Levels above 20 force view-only access, while 20 or below keep the form's default
        ' access.
        If UserLevel > 20 Then
            Me.UserAccessType = Forms.FormManager.FormAccess.View
        End If
    End Sub
#End Region

    'Stampa
    Private Sub sbPrintData(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As New FrmPreview

        frm.Tag = Me
        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        frm.PrintReport("GET_INT_FASI_PROD", RecordSet.GetValue("CODICE"))

        AppHelper.ShowFormDialog(frm)
        frm.Dispose()
    End Sub

    Private Sub OpenLoadingFase(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The detail form opens only in selection state and only with a current row, whose CODICE
        ' it receives.
        If Status <> FormStatus.None Then
            AppHelper.ShowFormattedMessage("Disponibile solo a fase di selezione!", MsgBoxStyle.Information, "Lavorazioni ...", New String() {})
        Else
            If RecordSet.Rows = 0 Then
                AppHelper.ShowFormattedMessage("Nessuna lavorazione confermata!", MsgBoxStyle.Information, "Lavorazioni ...", New String() {})
            Else
                Dim frm As New DocumentDetailForm
                frm.DocCode = RecordSet.GetValue("CODICE")
                frm.FrmCaller = Me.Name
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), frm, False)
            End If
        End If
    End Sub

#Region " ListView Action"
    Private Sub sbSetColumnWidth(ByRef col As ColumnHeader) Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding
        AppHelper.ApplyHeaderSettings(col)
    End Sub

    Private Sub LoadLvData()
        Dim db As New Database.DBase
        ' This repeats the row check in sbLoadData, so a direct call with no rows does nothing.
        If RecordSet.Rows = 0 Then
            Return
        End If

        Cursor.Current = Cursors.WaitCursor
        Dim DocCode As String = RecordSet.GetValue("CODICE")

        db.Start(ApplicationData.DbEnv)
        'ThreadsMaterial 
        Dim text As String
        Dim sql As String = "GetThreadsMaterial" & DocCode.ToString
        text = Utils.Utils.GetItem(sql)
        ' This lookup result picks the query for ListView1, the "Scarichi" one on a match and the
        ' "Carichi" one otherwise, while ListView2 always gets the phases query.
        If text = "GET_INT_FASI_PROD" Then
            sql = "GetCloriMultipleScarichi" & DocCode.ToString
        Else
            sql = "GetCloriMultipleCarichi" & DocCode.ToString
        End If
        db.SQL(sql)
        Me.ListView1.DataSource(db.GetDataTable)

        ' FasiProduzione
        sql = "GetCloriMultipleFasi" & DocCode.ToString
        db.SQL(sql)
        Me.ListView2.DataSource(db.GetDataTable)

        db.CloseDb()
        db = Nothing

        Cursor.Current = Cursors.Arrow
    End Sub

#End Region

    Public Sub RefreshData()
        ' Refresh is routed through the base toolbar command, so the reload follows the same path
        ' as the toolbar button.
        ButtonsClick(Forms.FrmTool.ToolBarCommand.Refresh)
    End Sub

    Public Property CurrentCode() As String
        Get
            ' The getter reads the current row rather than mDocCode, so a value just assigned
            ' appears only after a reload applies the filter.
            Return RecordSet.GetValue("CODICE")
        End Get
        Set(ByVal Value As String)
            mDocCode = Value
        End Set
    End Property

End Class
