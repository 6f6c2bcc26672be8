' A detail form over the FT_CNTDOC table that opens empty and loads records filtered by document
' number or by reference, depending on which public field the caller set. New records get
' read-only defaults; the first save assigns sequence numbers, and the insert step then stores a
' computed reference code with a check value. Each load fills three amount labels and a list,
' drawing on one of two column sets and sources chosen by the record's SALDOEFFETTIVO flag. On
' close the form finds the MDI sibling whose Name equals FrmCaller and calls its RefreshData.
Partial Public Class DocumentDetailForm

    Inherits Digital.Forms.FrmBase
    Private mDocCode As String
    Public IdRecord As String
    Public FrmCaller As String

    Public Sub New()
        InitializeComponent()
        StartEmpty = True
        TableName = "FT_CNTDOC"
    End Sub

    ''' <summary>
    ''' Get returns the current record's NUMERO, not mDocCode. Set only stores the value, which
    ''' InitCustomControl uses as a filter and InitControls uses as the default for NumberBox4.
    ''' </summary>
    Public Property DocCode() As String
        Get
            Return Me.rs.GetValue("NUMERO")
        End Get
        Set(ByVal value As String)
            mDocCode = value
        End Set
    End Property


    Private Sub Form_Translate(ByRef ctrl As System.Windows.Forms.Control) Handles Me.OnTranslate
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub
    ''' <summary>
    ''' An unset String field equals String.Empty in VB comparison, so an unset field adds no
    ''' filter. IdRecord is checked second and wins when both are set: mDocCode "12" with IdRecord
    ''' "7" gives "RIFERIMENTO=7".
    ''' </summary>
    Private Sub InitCustomControl(ByRef filter As String) Handles Me.OnCustomInit
        If Me.mDocCode <> String.Empty Then
            filter = "NUMERO=" & Me.mDocCode
        End If
        If Me.IdRecord <> String.Empty Then
            filter = "RIFERIMENTO=" & Me.IdRecord
        End If
    End Sub
    ''' <summary>
    ''' Each caller key maps to one form type for the cast. A form whose Name matches but whose type
    ''' differs would make DirectCast throw.
    ''' </summary>
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim frm As Form
        For Each frm In Me.MdiParent.MdiChildren
            If frm.Name = Me.FrmCaller Then
                Select Case Me.FrmCaller
                    Case "FT_CNTDOCVENDITE"
                        DirectCast(frm, CustomerForm).RefreshData()
                    Case "FT_CNTDOCACQUISTI"
                        DirectCast(frm, DocumentForm).RefreshData()
                    Case "FT_CNTDOCRICEVUTI"
                        DirectCast(frm, DocumentSearchForm).RefreshData()
                    Case "FT_CNTORDCLIENTI"
                        DirectCast(frm, CodeSearchForm).RefreshData()
                    Case "FT_CNTORDFORNITORI"
                        DirectCast(frm, ReportListForm).RefreshData()
                End Select
            End If
        Next
    End Sub
    ''' <summary>
    ''' This runs only on the first save of a record. NumberBox3 is derived from the year in
    ''' NumberBox2, and NumberBox7 is the next number for the year in NumberBox6 within this table.
    ''' </summary>
    Private Sub InsertModifyData(ByVal first As Boolean) Handles Me.OnInsertModifyData
        If first Then
            Me.NumberBox1.Value = CStr(AppHelper.GetNextSequence(Me.TableName))
            Me.NumberBox3.Value = CStr(AppHelper.GetOrCreateId(CInt(Me.NumberBox2.Value)))
            Me.NumberBox7.Value = CStr(AppHelper.GetNextNumber(CInt(Me.NumberBox6.Value), Me.TableName))

        End If
    End Sub

    ''' <summary>
    ''' With no loaded row, both buttons are disabled and nothing else is queried.
    ''' </summary>
    Private Sub RefreshTest() Handles Me.OnLoadData
        If Me.rs.Rows = 0 Then
            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
        Else
            Me.Button1.Enabled = True
            Me.Button2.Enabled = True
            Dim dbDocuments As New Digital.Database.DBase
            dbDocuments.Start(Digital.ApplicationData.DbEnv)
            Dim strCommand As String
            strCommand = "SELECT * FROM FT_IMPORTI WHERE ID_DOCCNT=" & Me.rs.GetValue("NUMERO")
            dbDocuments.SQL(strCommand)
            ' With no FT_IMPORTI row, the three amount labels are cleared.
            If dbDocuments.Rows > 0 Then

                ' Flag "H" shows one set of three FT_IMPORTI columns and any other value shows the
                ' other set. Values are formatted to two decimals, so 12.5 becomes "12.50".
                If Me.rs.GetValue("SALDOEFFETTIVO") = "H" Then
                    Me.Descr2.Text = Format(CDbl(dbDocuments.GetValue("STATOFT_IMPSALDATI")), "0.00")
                    Me.Descr3.Text = Format(CDbl(dbDocuments.GetValue("STATOFT_IMPRESIDUI")), "0.00")
                    Me.Descr4.Text = Format(CDbl(dbDocuments.GetValue("STATOFT_VALUTAZIONE")), "0.00")
                Else
                    Me.Descr2.Text = Format(CDbl(dbDocuments.GetValue("STATOFT_IMP")), "0.00")
                    Me.Descr3.Text = Format(CDbl(dbDocuments.GetValue("STATOFT_IVA")), "0.00")
                    Me.Descr4.Text = Format(CDbl(dbDocuments.GetValue("STATOFT_TOT")), "0.00")
                End If

            Else
                Me.Descr2.Text = String.Empty
                Me.Descr3.Text = String.Empty
                Me.Descr4.Text = String.Empty
            End If
            ' The same flag picks the list source: FT_STATOFT keyed by ID_FATTURA_MTD, or
            ' FATTURET_PREVIEW keyed by RIFERIMENTO. Both are ordered by COMPETENZA ascending, and
            ' the connection opened above is reused and then closed.
            If Me.rs.GetValue("SALDOEFFETTIVO") = "H" Then
                strCommand = "SELECT DESCR,IMPORTO,COMPETENZA FROM FT_STATOFT WHERE ID_FATTURA_MTD=" & Me.rs.GetValue("RIFERIMENTO") & " ORDER BY COMPETENZA ASC"
            Else
                strCommand = "SELECT DESCR,STATOFT_TOT,COMPETENZA FROM FATTURET_PREVIEW WHERE RIFERIMENTO=" & Me.rs.GetValue("RIFERIMENTO") & " ORDER BY COMPETENZA ASC"
            End If
            dbDocuments.SQL(strCommand)
            Me.ListView1.DataSource(dbDocuments.GetDataTable)
            dbDocuments.CloseDb()
            dbDocuments = Nothing
        End If
    End Sub
    ''' <summary>
    ''' NUMERO starts at -1 until InsertModifyData assigns the real sequence on save. The year and
    ''' counter fields are read-only so that only generated values reach the database.
    ''' </summary>
    Private Sub InitControls() Handles Me.OnNewData

        Me.NumberBox1.Value = CStr(-1)
        Me.NumberBox1.ReadOnly = True
        Me.NumberBox2.Value = CStr(Today.Year)
        Me.NumberBox2.ReadOnly = True
        Me.NumberBox3.Value = CStr(0)
        Me.NumberBox3.ReadOnly = True
        Me.NumberBox6.Value = CStr(Today.Year)
        Me.NumberBox6.ReadOnly = True
        Me.NumberBox7.Value = CStr(0)
        Me.NumberBox7.ReadOnly = True
        Me.DateBox1.DateValue = Today.ToShortDateString()
        Me.ComboBoxEx1.SelectedIndex = Me.ComboBoxEx1.FindString("AZIENDA")
        If Me.mDocCode <> String.Empty Then
            Me.NumberBox4.Value = Me.mDocCode
        End If
        Me.ListView1.Items.Clear()
        Me.Button1.Enabled = False
        Me.Button2.Enabled = False
    End Sub

    ''' <summary>
    ''' While editing, the list and preview buttons stay off. Only RefreshTest re-enables them, and
    ''' only when a row is loaded.
    ''' </summary>
    Private Sub PrepareToModifyData() Handles Me.OnPrepareToModify
        Me.Button1.Enabled = False
        Me.Button2.Enabled = False
    End Sub
    Private Sub setControls() Handles Me.OnSetControls
        Me.ComboBoxEx1.LoadData("CFNAME DESC")
    End Sub
    ''' <summary>
    ''' On insert the code is built as: the GetItem result times 100 as 8 digits, the year as 4
    ''' digits, the month as 2, NUMERO as 8, and then the remainder mod 93 as 2 digits, 24 digits in
    ''' all. For example, NUMERO 42 contributes "00000042".
    ''' </summary>
    Private Sub updatedata(ByVal insert As Boolean) Handles Me.OnUpdateData
        If insert Then
            Dim sPLD As String = "LIST:CEE GRP:" & AppHelper.Settings.CompanyId & " D200:OK"
            Dim iNUmeroPartita As Integer = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(sPLD)) * 100
            Dim sNumero As String = Format(iNUmeroPartita, "00000000")
            Dim sNumeroPartita As String = sNumero & Today.Year.ToString & Format(Today.Month, "00") & Format(CInt(Me.NumberBox1.Value), "00000000")
            ' The 22-digit value is too large for Integer or Long, so it is converted with CDec.
            ' The remainder is 0 to 92 and always fits the "00" format.
            Dim iCheckDigit As Integer = CInt(CDec(sNumeroPartita) Mod 93)
            sNumeroPartita &= iCheckDigit.ToString("00")
            Me.Descr2.Text = sNumeroPartita
            Dim sqlins As String = "UPDATE " & Me.TableName & " SET NUMERODATA='" & sNumeroPartita & "' WHERE NUMERO=" & Me.NumberBox1.Value
            Digital.Utils.Utils.ExecuteQuery(sqlins)
        End If

    End Sub
    ''' <summary>
    ''' The link works only when no edit is pending, meaning Status is None. The letter read from
    ''' SS_TABS selects one of five forms, each opened with NumberBox4 as its code; any other letter
    ''' opens nothing.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If Me.Status <> DataStatus.None Then
            AppHelper.ShowFormattedMessage("Salvare il documento prima di visualizzare l'estratto conto", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
            Exit Sub
        End If
        Dim sqlready As String = "SELECT FRM_APERTURA FROM SS_TABS WHERE ID=" & Me.rs.GetValue("NUMERO")
        Dim sFrmAperture As String
        sFrmAperture = Digital.Utils.Utils.GetItem(sqlready)
        Select Case sFrmAperture
            Case "C"
                Dim frm As New CustomerForm
                frm.CurrentCode = Me.NumberBox4.Value
                AppHelper.OpenChildForm(DirectCast(Me.MdiParent, MainMdiForm), frm, False)
            Case "V"
                Dim frm As New DocumentForm
                frm.CurrentCode = Me.NumberBox4.Value
                AppHelper.OpenChildForm(DirectCast(Me.MdiParent, MainMdiForm), frm, False)
            Case "B"
                Dim frm As New DocumentSearchForm
                frm.CurrentCode = Me.NumberBox4.Value
                AppHelper.OpenChildForm(DirectCast(Me.MdiParent, MainMdiForm), frm, False)
            Case "F"
                Dim frm As New CodeSearchForm
                frm.CurrentCode = Me.NumberBox4.Value
                AppHelper.OpenChildForm(DirectCast(Me.MdiParent, MainMdiForm), frm, False)
            Case "H"
                Dim frm As New ReportListForm
                frm.CurrentCode = Me.NumberBox4.Value
                AppHelper.OpenChildForm(DirectCast(Me.MdiParent, MainMdiForm), frm, False)
        End Select
    End Sub
    ''' <summary>
    ''' When no row is loaded, the dialog is not shown. After the modal dialog closes, RefreshTest
    ''' reloads the amounts and the list so that item changes appear.
    ''' </summary>
    Private Sub OnClickDocumenti(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As New InvoiceItemsForm
        If Me.rs.Rows = 0 Then
            AppHelper.ShowFormattedMessage("Non esistono documenti con questo stato d'avanzamento", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
            Exit Sub
        End If
        frm.IdDoc = CInt(Me.rs.GetValue("NUMERO"))
        frm.IdFattura = CInt(Me.rs.GetValue("RIFERIMENTO"))
        AppHelper.ShowFormDialog(frm)
        RefreshTest()
    End Sub
    ''' <summary>
    ''' Tag gives the preview a reference back to this form. The report is printed for the record's
    ''' RIFERIMENTO, and the form is disposed once the modal dialog returns.
    ''' </summary>
    Private Sub OnClickPreview(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim frm As New FrmPreview
        frm.Tag = Me
        frm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        frm.PrintReport("FATTURA431", Me.rs.GetValue("RIFERIMENTO"))
        AppHelper.ShowFormDialog(frm)
        frm.Dispose()
    End Sub
    ''' <summary>
    ''' The shared header settings are applied to each column as the list adds it.
    ''' </summary>
    Private Sub InitControlList(ByRef col As System.Windows.Forms.ColumnHeader) Handles ListView1.OnColumnAdding
        AppHelper.ApplyHeaderSettings(col)
    End Sub
End Class
