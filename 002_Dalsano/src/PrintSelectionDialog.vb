' Shows a dialog that lets the user pick an installed printer and a document template, then prints
' one report for each Id in SelectedItems. LoadFormData runs on Load. It fills PrinterBox and
' DocBox and opens dbWindows, the database connection that PrintDoc later reuses. On OK, each
' comma-separated Id goes through PrintDoc, which reads that Id's tblConfig row and builds the
' report from the selected template. The report is then printed on the chosen printer.
Imports System
Imports System.Drawing.Printing
Imports System.Windows.Forms.Form

Public Class PrintSelectionDialog

    Private ReportData As ReportBuilder
    Private dbWindows As Digital.Database.DBase
    ''' <summary>
    ''' Comma-separated tblConfig Ids, supplied by the caller before OK is pressed.
    ''' </summary>
    Private _SelectedItems As String
    ''' <summary>
    ''' Becomes True only after the OK loop has passed every item to PrintDoc, even when some items
    ''' were skipped as non-numeric.
    ''' </summary>
    Private _DocumentPrinted As Boolean

#Region "Proprieta'"

    Public Property SelectedItems() As String
        Get
            Return _SelectedItems
        End Get
        Set(ByVal value As String)
            _SelectedItems = value
        End Set
    End Property
    Public ReadOnly Property DocumentPrinted() As Boolean
        Get
            Return _DocumentPrinted
        End Get
    End Property
#End Region

    Private Sub PrintSelectionDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadFormData()
    End Sub
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' For example, "12, 7" splits into "12" and " 7". PrintDoc trims each item, so both Ids
        ' print.
        Dim Items() As String = _SelectedItems.Split(","c)
        Dim sqlS As String
        For Each sqlS In Items
            Me.PrintDoc(sqlS)
        Next
        _DocumentPrinted = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub PrintDoc(ByVal mSql As String)
        Dim rpt As New RptBase()
        Dim ItemC As Digital.Controls.ItemObject
        ' The same DocBox template is used for every Id in the loop.
        ItemC = DocBox.SelectedItem

        'definizione del Report
        rpt.PageSettings.Margins.Left = 0.7
        rpt.PageSettings.Margins.Right = 0.7
        rpt.Document.Name = "Stampa A4 Generica"

        DirectCast(rpt.Document.Printer, Printing.PrintDocument).PrinterSettings.PrinterName = PrinterBox.Text
        rpt.PageSettings.PaperKind = Printing.PaperKind.A4

        'Recupero la configurazione
        Dim xmlDoc As String
        Dim itemId As Long
        ' Items that are not integers are silently skipped. Rebuilding the Id with the invariant
        ' culture means only digits reach the query.
        If Not Long.TryParse(mSql.Trim(), Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture, itemId) Then
            Return
        End If
        Dim sSql As String = String.Format("SELECT * FROM tblConfig WHERE Id={0}", itemId.ToString(Globalization.CultureInfo.InvariantCulture))
        ' The query runs on the shared connection before that connection is handed to ReportData
        ' at SetDatabase.
        Me.dbWindows.SQL(sSql)

        Me.ReportData = New ReportBuilder

        'Recupero il template
        xmlDoc = ReportData.ReadFileText(AppHelper.Settings.cv & "\dbx\" & ItemC.Data)
        ReportData.SetCurrentCode("tblDocet")
        ReportData.SetResultText(xmlDoc)
        ReportData.SetDatabase(Me.dbWindows)
        ReportData.BuildResultTable()
        'Associazione del datasource
        rpt.DataSource = ReportData.GetResultTable

        'Esecuzione e stampa
        rpt.Run()

        rpt.Document.Print(False, False)
        rpt.Dispose()
        rpt = Nothing
    End Sub

    Private Sub LoadFormData()
        Dim V As String
        For Each V In Printing.PrinterSettings.InstalledPrinters
            Me.PrinterBox.Items.Add(V)
        Next
        Me.PrinterBox.SelectedIndex = 0

        Dim I As Integer
        Me.dbWindows = New Digital.Database.DBase
        Me.dbWindows.Start(Digital.ApplicationData.DbEnv)

        'Carico la combo dei documenti 
        Dim sSql As String = "SELECT * FROM tblConfig WHERE Tipo='OM'"

        Me.dbWindows.SQL(sSql)

        ' Rows fixes the count, and MoveNext moves the cursor to the next row, so each row becomes
        ' one DocBox item.
        For I = 0 To Me.dbWindows.Rows - 1
            Me.DocBox.Items.Add(New Digital.Controls.ItemObject(Me.dbWindows.GetValue("Before"), Me.dbWindows.GetValue("After")))
            Me.dbWindows.MoveNext()
        Next

        Me.DocBox.SelectedIndex = 0

        ' Translation runs after both combos are filled.
        AppHelper.TranslateForm(Me)
    End Sub
End Class
