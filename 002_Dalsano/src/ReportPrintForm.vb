Option Strict Off

Imports Digital
Imports DataDynamics.ActiveReports
Imports Dalsano.AppHelper
Imports Digital.Utils.Utils
Imports Digital.ApplicationData

''' <summary>
''' Form where the user picks a report model in ComboBoxEx1, then builds, previews and exports it. A
''' caller first uses one of the public PrintReport overloads to fill the list and set the codes.
''' The Print button then runs the private PrintReport.
''' </summary>
Public Class ReportPrintForm
  Inherits Digital.Forms.FrmGraphics

  ''' <summary>
  ''' Shared buffer for every query text this form builds. Each step overwrites it before calling
  ''' DB.SQL or loading the list.
  ''' </summary>
  Private ReportSQL As String
  ''' <summary>
  ''' Set by the public PrintReport overloads and appended to the second query of the private
  ''' PrintReport as the Cod filter.
  ''' </summary>
  Private SelectedCodeName As String
  ''' <summary>
  ''' Set only by the three-argument overload. When it is not empty, it adds a Rend or Fase
  ''' condition to the second query.
  ''' </summary>
  Private SelectedValue2 As String
  ''' <summary>
  ''' Filled from utils.GetResultText after a print that had a Codifica. The Word export uses it, so
  ''' it keeps whatever value the last such print left.
  ''' </summary>
  Private ReportName As String
  Private DB As New Database.DBase

  Private rep As DataDynamics.ActiveReports.ActiveReport3
  Private AllFields() As String = {"Res_Indirette", "Stima_Oneri_SicurezzaSIC", "Stima_Oneri_Sicurezza", "Spese_Tecniche", "Sub_TOT_ElementoSIC", "Sub_TOT_Elemento", "Sub_TOT_Capitolo", "Spese_Generali", "Utile_Impresa", "IVA", "Totale_Appalto_SIC", "Totale_Appalto"}
  Private utils As New ReportBuilder

  ''' <summary>
  ''' Becomes True after a completed print or any export and is never reset. DocumentPrinted returns
  ''' it.
  ''' </summary>
  Private saved As Boolean

  ' Names of the A4 report tables (table Rep, columns Rep and Fo, see PrintReport(Sector, CodeValue)).
  ' The SQL texts and the source-type codes are not known from the code; they stay empty.
  Private Const FieldCodifica As String = "Codifica"
  Private Const FieldRep As String = "Rep"
  Private Const FieldTipoFonte As String = "Fo"
  Private Const sqlA4Section As String = ""
  Private Const sqlA4ApprovalReport As String = ""
  Private Const sqlA4OrderBy As String = ""
  Private Const LAVORI_A_MISURA As String = ""
  Private Const LAVORI_A_CORPO As String = ""
  Private Const LAVORI_IN_ECONOMIA As String = ""
  Private Const ENTE As String = ""
  Private Const SOCIETA As String = ""
  Private Const PERSONA As String = ""
  Private Const OrdinatoAlfabeticamente_And_Fasi As String = ""

  ' Caption of the messages of this form.
  Private ReadOnly Property GetSystemMessage() As String
    Get
      Return Application.ProductName
    End Get
  End Property

  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

  Private Sub FrmReplx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    GuideButton.Visible = False
  End Sub

  Private Sub Translate(ByRef obj As Control) Handles Me.OnTranslate
    obj.Text = AppHelper.Translate(obj.Text)
  End Sub

  Private Sub CancelButton_OnButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.OnButtonClick
    Me.Close()
  End Sub

  Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
    PrintReport()
  End Sub

  Private Sub WordButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordButton.Click
    ReportExport.SaveTextFile(ReportName)
    saved = True
  End Sub

  Private Sub HtmlButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HtmlButton.Click
    ' rep is assigned only inside the private PrintReport. Exports therefore depend on an earlier
    ' print.
    ReportExport.ExportHtml(rep)
    saved = True
  End Sub

  Private Sub PdfButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PdfButton.Click
    ReportExport.ExportPdf(rep)
    saved = True
  End Sub

#Region " Codice main "

  Private Sub PrintReport()

    Dim Value As Digital.Controls.ItemObject

    Value = ComboBoxEx1.SelectedItem

    ' Stops before any database work when nothing, or an item with empty text, is selected.
    If Value Is Nothing OrElse Value.Text = String.Empty Then
      AppHelper.ShowFormattedMessage("Selezionare un elemento", MsgBoxStyle.Exclamation, GetSystemMessage, New String() {})
      Return
    End If

    Cursor.Current = Cursors.WaitCursor

    Dim obj As Form = Tag

    DB.Start(DbEnv)
    DB.FillSchema = False
    DB.TimeOut = 3600

    ' The first query finds the selected item's report row by its Data value. Codifica, Rep and Fo
    ' are all read from that result.
    ReportSQL = sqlA4Section & Value.Data
    DB.SQL(ReportSQL)
    Dim Codifica As String = DB.GetValue(FieldCodifica)
    Dim ReportFile As String = DB.GetValue(FieldRep)
    ' The report layout is created from the file named in Rep before the data query runs.
    Me.rep = utils.CreateReport(ReportFile)

    Dim FO As String = DB.GetValue(FieldTipoFonte)

    ' Fo chooses the shape of the second query. Any other value leaves ReportSQL as the first
    ' query, which is then run again.
    Select Case FO
      Case LAVORI_A_MISURA _
      , LAVORI_A_CORPO _
      , ENTE _
      , SOCIETA _
      , PERSONA _
      , LAVORI_IN_ECONOMIA
        ReportSQL = sqlA4ApprovalReport & FO & sqlA4OrderBy & Me.SelectedCodeName
      Case OrdinatoAlfabeticamente_And_Fasi
        ReportSQL = sqlA4ApprovalReport & FO & "' AND Cod = '" & Me.SelectedCodeName & "' OR Cod = '" & Me.SelectedCodeName & "'"
        If Me.SelectedValue2 <> String.Empty Then
          ' The caller form is taken from Tag. FrmRend2 filters on Rend and switches the builder
          ' to alternate mode; any other caller filters on Fase.
          If Tag IsNot Nothing AndAlso DirectCast(Tag, Form).Name = "FrmRend2" Then
            ReportSQL = ReportSQL & " AND Rend = " & Me.SelectedValue2
          Else
            ReportSQL = ReportSQL & " AND Fase = " & Me.SelectedValue2
          End If
        End If
    End Select


    DB.SQL(ReportSQL)
    ' An empty result ends the print with the wait cursor restored. rep has already been replaced
    ' but was not run.
    If DB.Rows = 0 Then
      AppHelper.ShowFormattedMessage("No data to export", MsgBoxStyle.Exclamation, GetSystemMessage, New String() {})
      Cursor.Current = Cursors.Arrow
      Return
    End If
    Dim FilterList As String = String.Empty
    ' With no Codifica, the builder is not reconfigured. The data source is then whatever result
    ' table the ReportBuilder already holds.
    If Codifica <> String.Empty Then
      ' Example: a Codifica of "X.txt" reads DocsPath\A4\X.txt as the filter text.
      FilterList = utils.ReadFileText(AppHelper.Settings.DocsPath & "\A4\" & Codifica)
      If Tag IsNot Nothing AndAlso DirectCast(Tag, Form).Name = "FrmRend2" Then
        utils.SetUseAlternate(True)
      End If
      ' The code, text and database must be set before BuildResultTable. GetResultText is only
      ' read after the build.
      utils.SetCurrentCode(FO)
      utils.SetResultText(FilterList)
      utils.SetDatabase(DB)
      utils.BuildResultTable()
      ReportName = utils.GetResultText()
    End If
    rep.DataSource = utils.GetResultTable()
    ' The viewer is bound to the document before Run, so Run fills the document it shows.
    Me.ReportViewer.Document = rep.Document
    rep.Run()

    Descr1.Text = Codifica
    ModelLabel.Visible = True
    Descr1.Visible = True
    saved = True

    Cursor.Current = Cursors.Arrow
    ' Fields the builder could not resolve are reported and copied to the clipboard as one string.
    If utils.GetMissingFields() <> String.Empty Then
      AppHelper.ShowFormattedMessage("Attenzione: le modifiche ai seguenti prezzi non sono state salvate: " _
                & utils.GetMissingFields() & ". Tali valori verranno inseriti in formato stampabile.", _
                MsgBoxStyle.Exclamation, GetSystemMessage, New String() {})
      Clipboard.SetText(utils.GetMissingFields())
    End If

  End Sub


#End Region

#Region "Innesti esterni"

  ''' <summary>
  ''' Sector is a comma list. "A,B" gives SelectFields "Cod,'A','B')", and the list query ends in
  ''' "Cod,'A','B'))".
  ''' </summary>
  Public Sub PrintReport(ByVal Sector As String, ByVal CodeValue As String)
    ReportSQL = "SELECT Rep FROM Rep WHERE Fo='" & AppHelper.Settings.ComputoDb & "'"
    Dim Fo As String = GetItem(ReportSQL)

    Dim SelectFields As String = "Cod"
    Dim sects As String() = Sector.Split(",")
    Dim sect As String
    For Each sect In sects
      SelectFields &= ",'" & sect & "'"
    Next
    SelectFields = SelectFields & ")"
    ReportSQL = sqlA4Section & SelectFields & ")"
    ComboBoxEx1.LoadData(ReportSQL)

    ' The first loaded entry is removed. Index 0 is selected only when something remains.
    ComboBoxEx1.Items.RemoveAt(0)
    If ComboBoxEx1.Items.Count > 0 Then ComboBoxEx1.SelectedIndex = 0
    SelectedCodeName = CodeValue
  End Sub

  ''' <summary>
  ''' Fills the list like the two-argument overload but skips the Rep lookup. It also stores
  ''' CodeValue2 for the Rend/Fase filter.
  ''' </summary>
  Public Sub PrintReport(ByVal Sector As String, ByVal CodeValue As String, _
                         ByVal CodeValue2 As String)
    Dim SelectFields As String = "Cod"
    Dim sects As String() = Sector.Split(",")
    Dim sect As String
    For Each sect In sects
      SelectFields &= ",'" & sect & "'"
    Next
    SelectFields = SelectFields & ")"
    ReportSQL = sqlA4Section & SelectFields & ")"
    ComboBoxEx1.LoadData(ReportSQL)

    ComboBoxEx1.Items.RemoveAt(0)
    If ComboBoxEx1.Items.Count > 0 Then ComboBoxEx1.SelectedIndex = 0
    SelectedCodeName = CodeValue
    SelectedValue2 = CodeValue2
  End Sub

  Public ReadOnly Property DocumentPrinted() As Boolean
    Get
      Return saved
    End Get
  End Property

#End Region

End Class
