Imports Digital
Public Class FrmPreview
    Inherits Digital.Forms.FrmGraphics

    ''' <summary>
    ''' Query text shared by ShowPreview and both PrintReport overloads. Each one overwrites it with
    ''' its own query just before passing it to Db or CodeComboBox.
    ''' </summary>
    Private sqlstr As String

    ''' <summary>
    ''' One DBase instance is reused for every preview. ShowPreview starts it again each time and
    ''' then hands it to oDoc through SetDatabase, so the builder reads from the template query's
    ''' result.
    ''' </summary>
    Private Db As Database.DBase = New Database.DBase
    Private oDoc As ReportBuilder = New ReportBuilder
    ''' <summary>
    ''' Set True by a preview, by the save button and by the return value of RunReport. Exposed to
    ''' callers through DocumentPrinted.
    ''' </summary>
    Private isDocumentPrinted As Boolean
    ''' <summary>
    ''' Holds the data_blob of the last previewed document. PdfButton passes it to
    ''' ReportExport.RunReport, so it is Nothing until a preview has run.
    ''' </summary>
    Private htmlOut As String
#Region " Component Designer generated code "

    Public Sub New()
        MyBase.New()

        'Required by the Windows Form Designer
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    Private Sub FrmPreview_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        GuideButton.Visible = False

    End Sub

    ''' <summary>
    ''' The base form raises this for controls, and each control's text is replaced by its
    ''' AppHelper.Translate result.
    ''' </summary>
    Private Sub FrmPreview_OnTranslate(ByRef root As Control) Handles MyBase.OnTranslate
        root.Text = AppHelper.Translate(root.Text)
    End Sub

    ''' <summary>
    ''' Any button routed through the base form's OnButtonClick closes the form.
    ''' </summary>
    Private Sub FrmPreview_OnButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.OnButtonClick
        Me.Close()

    End Sub

    Private Sub PreviewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewButton.Click
        ShowPreview()

    End Sub

    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        Me.TextViewer.PrintDocument()
    End Sub

    Private Sub WordButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordButton.Click
        'show The file dialog

        Using oDlg As New SaveFileDialog
            ' The viewer writes to whatever path is chosen under this filter. Cancelling writes
            ' nothing.
            oDlg.Filter = "(*.Pdf)|*.Pdf"
            If oDlg.ShowDialog() = DialogResult.OK Then
                Me.TextViewer.SaveFileAs(oDlg.FileName)
            End If
            oDlg.Dispose()
        End Using
        ' Reached whether or not the dialog was confirmed.
        isDocumentPrinted = True

    End Sub

    Private Sub PdfButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PdfButton.Click
        Me.isDocumentPrinted = ReportExport.RunReport(oDoc, Me.htmlOut)

    End Sub

    Private Sub ShowPreview()
        Dim Tb As Digital.Controls.ItemObject
        Dim TmpForm As System.Windows.Forms.Form
        Dim pagePath As String
        Dim pageContent As String = String.Empty

        ' The item's Text is empty when no real document is chosen. Its Data is the ml_documenti
        ' id used in the query below.
        Tb = Me.CodeComboBox.SelectedItem
        If Tb.Text = String.Empty Then
            AppHelper.ShowFormattedMessage("Occorre selezionare un documento", MsgBoxStyle.Exclamation, "Compilazione file")
            Exit Sub
        End If

        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' The calling form is read from Tag. Its Name later picks the SI1 filter form and the
        ' alternate builder mode.
        TmpForm = Me.Tag

        With Db
            .Start(ApplicationData.DbEnv)
            .FillSchema = False
            .TimeOut = 3600

        End With


        ' GetValue reads columns from this query's result. For codes not matched in the Select
        ' Case below, sqlstr still holds this query, so the later Db.SQL re-runs it.
        sqlstr = "select filepath, data_blob, codice from ml_documenti where id = " & Tb.Data
        Db.SQL(sqlstr)

        pagePath = Db.GetValue("FilePath")

        htmlOut = Db.GetValue("Data_Blob")

        Dim str As String = Db.GetValue("codice")
        Select Case str
            Case "ME4A", "ME4B", "ME4C", "ME5", "ME26", "IT1"

                sqlstr = "Select * from SchedeInculturato where IdTipoDoc=" & str & "-" & Me.allegatiCode

            Case "SI1"
                ' htmlOut2 is only set by the three-argument PrintReport. When it is non-empty,
                ' callers named FrmSchedaDiProgettazioneST widen the match with "or doc_code", and
                ' all other callers narrow it with "and value".
                sqlstr = "Select * from SchedeInculturato where IdTipoDoc=" & str & "-" & Me.allegatiCode & "-" & Me.allegatiCode & "'"
                If Me.htmlOut2 <> String.Empty Then
                    If Not TmpForm Is Nothing AndAlso TmpForm.Name = "FrmSchedaDiProgettazioneST" Then
                        sqlstr = sqlstr & " or it_filters.doc_code='" & Me.htmlOut2
                    Else
                        sqlstr = sqlstr & " and it_filters.value='" & Me.htmlOut2
                    End If
                End If
        End Select


        Db.SQL(sqlstr)
        ' With no rows, the viewer, buttons and flag stay as they were, and the wait cursor is
        ' reset before leaving.
        If Db.Rows = 0 Then
            AppHelper.ShowFormattedMessage("Non è stato trovato nessun modello!", MsgBoxStyle.Exclamation, "Compilazione file")
            Windows.Forms.Cursor.Current = Cursors.Arrow
            Exit Sub
        End If


        ' When the path is "Unknown", no template is built, and the viewer reloads whatever
        ' TmpData held from an earlier preview.
        If Not pagePath = "Unknown" Then

            ' pagePath is relative to the FBPath setting.
            pageContent = oDoc.ReadFileText(AppHelper.Settings.FBPath & "\" & pagePath)

            If Not pageContent = String.Empty Then

                If Not TmpForm Is Nothing AndAlso TmpForm.Name = "FrmSchedaDiProgettazioneST" Then
                    oDoc.SetUseAlternate(True)
                End If

                ' The builder needs its code, template text and database set before
                ' BuildResultTable. GetResultText then returns the filled text.
                oDoc.SetCurrentCode(str)
                oDoc.SetResultText(pageContent)
                oDoc.SetDatabase(Db)
                oDoc.BuildResultTable()

                TmpData = oDoc.GetResultText()
            Else
                MsgBox(oDoc.GetErrorMessage(), MsgBoxStyle.Critical, Me.Text)
            End If
        End If

        Me.TextViewer.LoadFromText(TmpData)
        Me.Descr1.Text = pagePath

        ModelLabel.Visible = True
        Descr1.Visible = True
        ' The flag and export buttons are set even when the template file came back empty.
        Me.isDocumentPrinted = True

        'Enable Printing Options.
        Me.WordButton.Enabled = True
        Me.PdfButton.Enabled = True
        Me.PrintButton.Enabled = True

        Windows.Forms.Cursor.Current = Cursors.Arrow

        ' Missing fields are both shown and copied to the clipboard so the user can paste them
        ' elsewhere.
        If Not oDoc.GetMissingFields() = String.Empty Then
            AppHelper.ShowFormattedMessage("oDoc", MsgBoxStyle.Exclamation, "Compilazione file", "Messaggi: " & vbCrLf & oDoc.GetMissingFields())
            Windows.Forms.Clipboard.SetText(oDoc.GetMissingFields())
        End If

    End Sub

    ''' <summary>
    ''' It's used to customize the preview procedure depending on the caller.
    ''' </summary>
    ''' <param name="Sector"></param>
    ''' <remarks></remarks>
    Public Sub PrintReport(ByVal Sector As String, ByVal CodeValue As String)
        ' Fills the document list for the caller's sectors and records CodeValue for the queries
        ' ShowPreview builds.
        Dim rstr As String
        Dim str As String

        sqlstr = "Select filepath, descrizione from ml_tipogruppidoc where codice = " & AppHelper.Settings.q_Like_String & "'"
        str = Digital.Utils.Utils.GetItem(sqlstr)
        rstr = ""
        ' Builds the IN list. For Sector "A,B" the loop gives "'A', 'B', ", and the last two
        ' characters are cut before ")" is appended. An empty Sector still yields "'')".
        For Each st As String In Sector.Split(",")
            rstr = rstr & "'" & st & "', "
        Next
        rstr = rstr.Substring(0, rstr.Length - 2) & ")"


        sqlstr = "select  filepath, descrizione, mc2.codice, mc2.filepath as filepath_content_type, descr as description from ml_documenti left join  ML_TIPOGRUPPIDOC mc2 on id_tipogruppodoc = mc2.id, ml_tipodoc where ml_tipodoc.code = tipo and tipo in " & rstr & " and attivo = 'Y' order by filepath"


        Me.CodeComboBox.LoadData(sqlstr)
        ' The first loaded item is dropped, then the next is selected. The query must return at
        ' least two items or these calls throw.
        Me.CodeComboBox.Items.RemoveAt(0)
        Me.CodeComboBox.SelectedIndex = 0

        Me.allegatiCode = CodeValue
    End Sub
    Private allegatiCode As String
    ''' <summary>
    ''' Extra filter value used only for the SI1 code. The two-argument overload leaves any earlier
    ''' value in place.
    ''' </summary>
    Private htmlOut2 As String
    ''' <summary>
    ''' It's used to customize the preview procedure depending on the caller.
    ''' </summary>
    ''' <param name="Sector"></param>
    ''' <param name="CodeValue"></param>
    ''' <remarks></remarks>
    Public Sub PrintReport(ByVal Sector As String, ByVal CodeValue As String, ByVal CodeValue2 As String)

        ' Same IN-list construction as the two-argument overload, without the ml_tipogruppidoc
        ' lookup.
        Dim rstr As String
        rstr = ""
        For Each st As String In Sector.Split(",")
            rstr = rstr & "'" & st & "', "
        Next
        rstr = rstr.Substring(0, rstr.Length - 2) & ")"


        sqlstr = "select  filepath, descrizione, mc2.codice, mc2.filepath as filepath_content_type, descr as description from ml_documenti left join  ML_TIPOGRUPPIDOC mc2 on id_tipogruppodoc = mc2.id, ml_tipodoc where ml_tipodoc.code = tipo and tipo in " & rstr & " and attivo = 'Y' order by filepath"

        Me.CodeComboBox.LoadData(sqlstr)
        Me.CodeComboBox.Items.RemoveAt(0)
        Me.CodeComboBox.SelectedIndex = 0

        Me.allegatiCode = CodeValue
        Me.htmlOut2 = CodeValue2


    End Sub

    ''' <summary>
    ''' Filled text from the last successful build. It persists between previews.
    ''' </summary>
    Private TmpData As String

    ''' <summary>
    ''' Lets the caller check, after the form closes, whether a preview or export took place.
    ''' </summary>
    Public ReadOnly Property DocumentPrinted() As Boolean
        Get
            Return Me.isDocumentPrinted
        End Get

    End Property

End Class
