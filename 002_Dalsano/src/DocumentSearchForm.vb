' Drives a search-and-edit form over the OPN table through the inherited recordset rs, with
' MasterCtrl showing the current record. The base form raises events in turn: OnCustomInit can
' narrow the first query to one document, OnFindData limits searches to rows with OPN_STAT = 1,
' and OnLoadData refreshes the detail lists and buttons. Each record is keyed by OPN_NDOC, which
' is passed to delete, print, the detail form and the list queries. A value given to CurrentCode
' before loading is kept in _CurrentCode and used only by OnCustomInit.
Imports Digital.Forms
Imports Digital.ApplicationData
Imports Digital.Database
Imports Digital.Utils
Imports System.Globalization

Public Class DocumentSearchForm

#Region " Private "
    ''' <summary>
    ''' Written only by the CurrentCode setter and read only in OnCustomInit.
    ''' </summary>
    Dim _CurrentCode As String
#End Region

    Public Sub New()
        InitializeComponent()
        StartEmpty = True
        ' TableName is read again on insert to draw the next sequence number.
        TableName = "OPN"
    End Sub

#Region " Public "
    Public Sub RefreshData()
        ' Acts as if Find were pressed.
        Me.ButtonsClick(FormManager.Buttons.Find)
    End Sub

    Public Property CurrentCode() As String
        Get
            ' Returns OPN_NDOC of the current row, not the value stored by the setter.
            Return rs.GetValue("OPN_NDOC")
        End Get
        Set(ByVal value As String)
            _CurrentCode = value
        End Set
    End Property
#End Region

#Region " EventHandler "
    Private Sub DocumentSearchForm_OnTranslate(ByRef sender As Control) Handles Me.OnTranslate
        sender.Text = AppHelper.Translate(sender.Text)
    End Sub

    Private Sub DocumentSearchForm_OnCustomInit(ByRef QueryText As String) Handles Me.OnCustomInit
        Dim DocNumber As Long
        ' Example: " 42 " is trimmed and parsed to 42, giving "OPN_NDOC = 42". A value such as
        ' "A1" fails to parse and leaves QueryText unchanged. Parsing to Long means only digits
        ' and a sign reach the SQL text.
        If _CurrentCode <> String.Empty AndAlso TryParseDocNumber(_CurrentCode, DocNumber) Then
            QueryText = "OPN_NDOC = " & DocNumber.ToString(CultureInfo.InvariantCulture)
        End If
    End Sub

    Private Sub DocumentSearchForm_OnDelete(ByRef Cancel As Boolean) Handles Me.OnDelete
        ' Cancel is passed by reference, so ConfirmAndDeleteData can stop the delete.
        DatabaseMaintenance.ConfirmAndDeleteData(rs.GetValue("OPN_NDOC"), Cancel)
    End Sub

    Private Sub DocumentSearchForm_OnFindData(ByRef QueryText As String) Handles Me.OnFindData
        QueryText = "OPN_STAT = 1"
    End Sub

    Private Sub DocumentSearchForm_OnInsertModifyData(ByVal IsInsert As Boolean) Handles Me.OnInsertModifyData
        If IsInsert Then
            ' The -1 placeholder set in OnNewData is replaced here, only when IsInsert is true.
            MasterCtrl.TextBox1.Value = AppHelper.GetNextSequence(TableName)
            MasterCtrl.SuggestData()
        End If
    End Sub

    Private Sub DocumentSearchForm_OnLoadData() Handles Me.OnLoadData
        ' The lists are cleared first so an empty result does not keep the previous record's rows.
        SummaryList.Items.Clear()
        HistoryList.Items.Clear()
        If (rs.Rows > 0) Then
            MasterCtrl.ReadData(rs)
            ListViewData()
            PrintButton.Enabled = True
            OpenButton.Enabled = True
        Else
            ' With no rows, both buttons are disabled, which matches the empty-record check in
            ' OpenButton_Click.
            PrintButton.Enabled = False
            OpenButton.Enabled = False
        End If
    End Sub

    Private Sub DocumentSearchForm_OnNewData() Handles Me.OnNewData
        Me.MasterCtrl.TextBox1.Value = -1
        ' The number is read-only because it comes from the sequence on insert.
        Me.MasterCtrl.TextBox1.ReadOnly = True
        Me.MasterCtrl.DateBox1.DateValue = Today.ToShortDateString
        Me.MasterCtrl.DateBox2.DateValue = Today.ToShortDateString
        Me.MasterCtrl.InitData()
    End Sub

    Private Sub DocumentSearchForm_OnSetControls() Handles Me.OnSetControls
        Dim strValue As String
        Dim Code As Integer

        rs.ShowErrorMsg = True
        MasterCtrl.SetControls(rs, "CNO")
        strValue = "SELECT CNO_CODI FROM CNO WHERE CNO_NOME='AR_GG_RIC_IMP_FORN'"
        Code = Utils.CIntEx(Utils.GetItem(strValue))
        ' A configured value of 21 or more grants write access. At 20 or below, UserAccessType
        ' keeps whatever it already had.
        If (Code > 20) Then
            UserAccessType = FormManager.FormAccess.Write
        End If

    End Sub

    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        Dim frm As New FrmPreview

        ' Tag gives the preview a reference back to this form.
        frm.Tag = Me
        frm.FormBorderStyle = FormBorderStyle.Sizable
        frm.PrintReport("Frm406.PrescriberReportDefinitionFile.Text", rs.GetValue("OPN_NDOC"))
        AppHelper.ShowFormDialog(frm)
        ' Dispose runs after the modal dialog returns.
        frm.Dispose()
    End Sub

    Private Sub OpenButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenButton.Click
        ' Opening is refused while an edit is pending or while no record is loaded.
        If (Me.Status <> FormManager.StatusEnum.None) Then
            AppHelper.ShowFormattedMessage("Completare la modifica corrente prima di proseguire.", MsgBoxStyle.Information, "Avviso!", New String() {})
            Exit Sub
        End If
        If (rs.Rows = 0) Then
            AppHelper.ShowFormattedMessage("Selezionare il record da movimentare prima di proseguire.", MsgBoxStyle.Information, "Avviso!", New String() {})
            Exit Sub
        End If
        Dim Frm As New DocumentDetailForm
        Frm.DocCode = rs.GetValue("OPN_NDOC")
        Frm.FrmCaller = Me.Name
        AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), Frm, False)
    End Sub

    Private Sub Lv_ColumnAdding(ByRef sender As ColumnHeader) Handles SummaryList.OnColumnAdding, HistoryList.OnColumnAdding
        ' Both lists share the same header settings.
        AppHelper.ApplyHeaderSettings(sender)
    End Sub

#End Region

#Region " Private "

    Private Sub ListViewData()
        Dim Code As String
        Dim DocNumber As Long
        Dim db As New DBase

        If rs.Rows = 0 Then Exit Sub

        ' The key is re-parsed so that only a plain number is put into the SQL below. On failure
        ' the method returns before the wait cursor is set.
        If Not TryParseDocNumber(Convert.ToString(rs.GetValue("OPN_NDOC"), CultureInfo.InvariantCulture), DocNumber) Then Exit Sub

        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        Code = DocNumber.ToString(CultureInfo.InvariantCulture)

        db.Start(DbEnv)

        Dim CNO_NOME As String
        Dim SQL As String
        SQL = "SELECT CNO_CODI FROM CNO WHERE CNO_TIPO=3 AND CNO_CODI=" & Code.ToString
        CNO_NOME = Utils.GetItem(SQL)
        ' The result of the CNO_TIPO=3 lookup chooses which column SummaryList shows for the same
        ' code.
        If CNO_NOME = "0" Then
            SQL = "SELECT CNO_NOME FROM CNO WHERE CNO_CODI=" & Code.ToString
        Else
            SQL = "SELECT CNO_CODI FROM CNO WHERE CNO_CODI=" & Code.ToString
        End If
        db.SQL(SQL)

        SummaryList.DataSource(db.GetDataTable())

        SQL = "SELECT * FROM OPNTEC WHERE OPN_NDOC=" & Code.ToString

        db.SQL(SQL)

        HistoryList.DataSource(db.GetDataTable())

        ' The connection is closed after both tables have been read.
        db.CloseDb()
        db = Nothing

        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Arrow
    End Sub

    Private Shared Function TryParseDocNumber(ByVal value As String, ByRef result As Long) As Boolean
        If value Is Nothing Then Return False
        ' AllowLeadingSign alone permits neither surrounding whitespace nor separators. Trim
        ' removes the spaces, while "1,000" or "4.5" still fails. Nothing returns False.
        Return Long.TryParse(value.Trim(), NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture, result)
    End Function

#End Region
End Class
