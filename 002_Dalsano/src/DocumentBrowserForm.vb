' The form lets a user pick a stored document template, edit it in an embedded editor, and preview
' it filled with data on a second tab. The Load event opens one database connection, which every
' handler shares and which is closed when the form closes. Selecting a document loads its template
' file into Editor and keeps its code in sCodi for page size and PDF export. Entering tab 1 runs
' PreviewDocument, which merges the editor's RTF through the ReportBuilder and shows the result in
' Viewer.
Imports Digital.Forms
Imports Digital.Controls
Imports Digital.Database
Imports TXTextControl
Imports System.IO
Imports System.Text

Public Class DocumentBrowserForm
    ''' <summary>
    ''' Created in CarregaCombos before any list selection fires a handler that queries it, and
    ''' released in TancaConnexio.
    ''' </summary>
    Dim Conn As DBase
    ''' <summary>
    ''' Reused across previews, so PdfButton exports whatever the last PreviewDocument built.
    ''' </summary>
    Dim oDoc As New ReportBuilder
    ''' <summary>
    ''' Code of the selected document, set in CarregaPartesText, used for the editor page size and
    ''' for PDF export.
    ''' </summary>
    Dim sCodi As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub TranslateControl(ByRef C As Control) Handles MyBase.OnTranslate
        C.Text = AppHelper.Translate(C.Text)
    End Sub

    Private Sub TancaConnexio(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Conn.CloseDb()
        Conn = Nothing
    End Sub

    Private Sub CarregaTipusAdnex(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CarregaCombos()
    End Sub

    Private Sub PdfButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PdfButton.Click
        ReportExport.RunReport(oDoc, sCodi)
    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' Only operational access saves; any other mode shows the same message that the query-mode
        ' tooltip uses.
        If AccessType = FormManager.FormAccess.Operational Then
            Editor.SaveDocument()
        Else
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070329972), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
        End If
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Goes through the save handler so the access check still applies; closing then triggers
        ' TancaConnexio.
        SaveButton_Click(SaveButton, Nothing)
        Me.Close()
    End Sub

    Private Sub CarregaPartesText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsBox.SelectedIndexChanged
        Dim oTag As ItemObject

        oTag = DocsBox.SelectedItem
        ' Unsaved edits to the outgoing document are offered for saving; in non-operational mode
        ' they are dropped without asking.
        If Editor.IsDirty() And AccessType = FormManager.FormAccess.Operational Then
            If AppHelper.ShowFormattedMessage("El texto ha sido modificado, ¿Desea grabarlo?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145), New String() {}) = MsgBoxResult.Ok Then
                Editor.SaveDocument()
            End If
        End If

        ' A blank entry clears the editor and label but leaves sCodi at the previous document's
        ' code.
        If oTag.Text = String.Empty Then
            GraphicLabel2.Text = String.Empty
            Editor.ClearDocument()
            Exit Sub
        End If
        Dim sSql As String = "select doc_git,TEXTDOCS,codi from manresformat where doc_git=" & oTag.Data
        Conn.SQL(sSql)

        Dim sPath As String
        Dim sTexto As String = Conn.GetValue(StringTable.Resolve(-1070085511))
        sCodi = Conn.GetValue(StringTable.Resolve(-1070085625))

        ' Path is the templates folder plus the stored file name; if it does not exist the editor
        ' keeps the previous document.
        sPath = AppHelper.Settings.Templates & "\" & sTexto
        If IO.File.Exists(sPath) Then
            GraphicLabel2.Text = sTexto
            ' Page size is applied before loading so the file is laid out with this document's
            ' settings.
            Editor.SetPageSize(sCodi)
            Editor.LoadFile(sPath)
            CType(Editor.GetEditor(), Control).Focus()
        Else
            AppHelper.ShowFormattedMessage("No 'exceeix la Ruta ", MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {sTexto})
        End If

    End Sub

    Private Sub CarregaTag(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryBox.SelectedIndexChanged
        Dim sSql As String
        ' The translated catch-all entry appended in CarregaCombos lists every row; any other
        ' group filters with single quotes doubled, so O'Brien becomes O''Brien.
        If ((CategoryBox.Text <> AppHelper.Translate(StringTable.Resolve(-1070330326)))) Then
            sSql = "select * from Manlabelvars where GroupText='" & Replace(CategoryBox.Text, "'", "''") & "' order by GroupText"
        Else
            sSql = "select * from Manlabelvars"
        End If
        Conn.SQL(sSql)
        GridTag.DataSource = Conn.GetDataTable()
        ' Definicio takes the grid width minus 55, leaving room for the 50-pixel Code column.
        GridTag.Columns("Definicio").Width = GridTag.Width - 55
        GridTag.Columns("Definicio").HeaderText = AppHelper.Translate("Definicion")
        GridTag.Columns("Code").Width = 50
        GridTag.Columns("Code").HeaderText = "Codigo"
    End Sub

    Private Sub Tab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab.SelectedIndexChanged
        ' The preview is rebuilt each time tab 1 is entered, so it reflects the current editor
        ' text.
        Select Case Tab.SelectedIndex
            Case 0
                PdfButton.Visible = False
            Case 1
                PreviewDocument()
                PdfButton.Visible = True
        End Select
    End Sub

    Private Sub PreviewDocument()
        Me.Cursor = Cursors.WaitCursor

        Dim sTempFile As String
        Dim oTag As ItemObject
        oTag = DocsBox.SelectedItem
        Dim Codi_Doc, desti As String
        Dim ssql As String = "select codigo,dnimes,sexo from fundat where holi=1 and coos=" & oTag.Data

        Conn.SQL(ssql)

        Dim tip As String
        Dim llibre As String = Conn.GetValue("codigo")
        Codi_Doc = Conn.GetValue("DNIMES")
        desti = Conn.GetValue("sexo")
        Dim proteg As String
        Dim objWriter As StreamWriter

        ' The book code picks the document type; an unknown code shows an error and continues with
        ' an empty type.
        Select Case llibre
            Case "AGPP", "ADSP"
                tip = StringTable.Resolve(-1070183642)
            Case StringTable.Resolve(-1070083009)
                tip = "Informes"
            Case StringTable.Resolve(-1070082951)
                tip = StringTable.Resolve(-1070178487)
            Case StringTable.Resolve(-1070082874)
                tip = StringTable.Resolve(-1070082874)
            Case StringTable.Resolve(-1070082888)
                tip = "Informes"
            Case Else
                tip = String.Empty
                AppHelper.ShowFormattedMessage("No existe archivo asignado ADD INFORME", MsgBoxStyle.Critical, StringTable.Resolve(-1070127976), New String() {})
        End Select

        ' The "Informes" type selects rows by the mapped sexo value, other types by the type
        ' string.
        If tip <> "Informes" Then
            ssql = "select mrg,cod, valor from  manresformat where cod<>'" & _
                Replace(llibre, "'", "''") & "' and docs_agrupats=" & tip & "'"
        Else
            Select Case desti
                Case StringTable.Resolve(-1070178008)
                    proteg = StringTable.Resolve(-1070176528)
                Case Else
                    proteg = desti
            End Select
            ssql = StringTable.Resolve(-1070331470) & Replace(proteg, "'", "''") & StringTable.Resolve(-1070173538)
        End If
        Conn.SQL(ssql)
        ' With no rows the preview stops before oDoc is touched, restoring the cursor first.
        If Conn.Rows = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070331824), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If

        ' Order matters: code, editor RTF and connection are set before BuildResultTable, whose
        ' output GetResultText returns.
        oDoc.SetCurrentCode(llibre)
        oDoc.SetResultText(Editor.ConvertToRtf())
        oDoc.SetDatabase(Conn)
        oDoc.BuildResultTable()
        ' The merged text goes through a temp file in the system default encoding; the writer is
        ' closed before Viewer reads it, and Finally disposes it even if loading throws.
        sTempFile = Path.GetTempFileName
        objWriter = New StreamWriter(sTempFile, False, Encoding.Default)
        Try
            objWriter.Write(oDoc.GetResultText())
            objWriter.Close()
            objWriter.Dispose()
            Viewer.Load(sTempFile, StreamType.RichTextFormat)
            File.Delete(sTempFile)
        Finally
            If Not objWriter Is Nothing Then
                CType(objWriter, IDisposable).Dispose()
            End If
        End Try

        Me.Cursor = Cursors.Arrow
        ' Fields the builder could not fill are reported and also copied to the clipboard.
        If oDoc.GetMissingFields() <> String.Empty Then
            AppHelper.ShowFormattedMessage("ESTE INFORME NO ESTA ADAPTADO AL PACIENTE: ", MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {StringTable.Resolve(-1070170491) & oDoc.GetMissingFields() & StringTable.Resolve(-1070170491)})
            System.Windows.Forms.Clipboard.SetText(oDoc.GetMissingFields())
        End If
    End Sub

    Private Sub CarregaCombos()
        Conn = New DBase
        Conn.FillSchema = False
        Conn.Start(Digital.ApplicationData.DbEnv)

        Dim sSql As String = StringTable.Resolve(-1070331741)

        DocsBox.LoadData(sSql)
        ' Setting index 0 fires CarregaPartesText, which needs Conn, so the connection is opened
        ' above first.
        DocsBox.SelectedIndex = 0

        sSql = StringTable.Resolve(-1070331073)
        CategoryBox.LoadData(sSql)
        ' The first loaded item is replaced by the translated catch-all entry at the end;
        ' selecting index 0 then fires CarregaTag.
        CategoryBox.Items.RemoveAt(0)
        CategoryBox.Items.Add(AppHelper.Translate(StringTable.Resolve(-1070330326)))
        CategoryBox.SelectedIndex = 0

        If AccessType = FormManager.FormAccess.Query Then
            ToolTips.SetToolTip(SaveButton, AppHelper.Translate(StringTable.Resolve(-1070329972)))
        End If
    End Sub

End Class
