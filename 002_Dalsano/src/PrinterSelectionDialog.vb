' Prints a batch of documents, chosen by number, on a printer and layout the user picks. On load,
' the form fills one combo with the installed printers and another with document types read from
' the database. Loading also opens the database connection that printing reuses. OK splits the
' caller's comma-separated SelectedItems and prints each number through a report filled by a query
' on that number and shaped by the selected type's XSLT file. DocumentPrinted turns true only
' after the OK path finishes.
Imports Digital.Controls
Imports System.Drawing.Printing

Public Class PrinterSelectionDialog

    Dim _FirmData As ReportBuilder
    Dim _Dbase As Digital.Database.DBase
    Dim _SelectedItems As String
    Dim _DocumentPrinted As Boolean

    Public Property SelectedItems() As String
        Get
            Return _SelectedItems
        End Get
        Set(ByVal Value As String)
            _SelectedItems = Value
        End Set
    End Property

    Public ReadOnly Property DocumentPrinted() As Boolean
        Get
            Return _DocumentPrinted
        End Get
    End Property

    Private Sub PrinterSelectionDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadCombo()

    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click

        Dim NumDoc As String
        ' Entries keep their surrounding spaces here, and PrintDocument trims them, so "12, 15,x"
        ' prints 12 and 15 and skips "x".
        Dim Items() As String = _SelectedItems.Split(","c)
        For Each NumDoc In Items

            PrintDocument(NumDoc)

        Next

        _DocumentPrinted = True

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub PrintDocument(ByVal NumDoc As String)

        Dim DocNumber As Long
        ' Parsing to Long drops entries that are not whole numbers and lets only a formatted
        ' number reach the WHERE clause below.
        If Not Long.TryParse(NumDoc.Trim(), DocNumber) Then Return

        Dim Rpt As RptBase = New RptBase
        Dim Item As ItemObject

        ' The same selected document type applies to every number in the batch.
        Item = CType(DocBox.SelectedItem, ItemObject)

        With Rpt

            .PageSettings.Margins.Left = 0.7F
            .PageSettings.Margins.Right = 0.7F
            .Document.Name = "Stampa"
            DirectCast(.Document.Printer, System.Drawing.Printing.PrintDocument).PrinterSettings.PrinterName = PrinterBox.Text
            .PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4

            ' Caricamento dati
            Dim StyleSheet As String
            Dim Sql As String = "SELECT * " & _
                                "FROM FirmaCruscotto " & _
                                "WHERE NumDoc = " & DocNumber.ToString()
            ' This reuses the connection opened in LoadCombo, so the form must have loaded before
            ' printing.
            _Dbase.SQL(Sql)

            _FirmData = New ReportBuilder
            StyleSheet = _FirmData.ReadFileText(AppHelper.AppPaths.MainPath & "\XSLT\" & Item.Data)
            _FirmData.SetCurrentCode("Firma")
            _FirmData.SetResultText(StyleSheet)
            _FirmData.SetDatabase(_Dbase)
            _FirmData.BuildResultTable()

            .DataSource = _FirmData.GetResultTable()
            .Run()

            .Document.Print(False, False)
            ' The report is disposed before the next number in the batch builds its own.
            .Dispose()

        End With

        Rpt = Nothing

    End Sub

    Private Sub LoadCombo()

        ' Printer combo
        Dim Printer As String
        AppHelper.TranslateForm(Me)

        For Each Printer In PrinterSettings.InstalledPrinters

            PrinterBox.Items.Add(Printer)

        Next

        PrinterBox.SelectedIndex = 0

        ' DocBox combo
        _Dbase = New Digital.Database.DBase
        ' This connection stays in _Dbase for the life of the form and is shared with
        ' PrintDocument.
        _Dbase.Start(Digital.ApplicationData.DbEnv)

        Dim Sql As String = "SELECT NomeStampante,TipoDoc,DescrizioneDoc " & _
                            "FROM FirmaStampantiAssociate AS FA " & _
                            "JOIN FirmaTipiDoc AS FT ON (FA.TipoDoc = FT.CodTipoDoc)"
        _Dbase.SQL(Sql)

        ' GetValue reads the current row, and MoveNext advances the cursor once per row.
        For Ctr As Integer = 0 To _Dbase.Rows - 1

            DocBox.Items.Add(New Digital.Controls.ItemObject(_Dbase.GetValue("TipoDoc"), _Dbase.GetValue("DescrizioneDoc")))
            _Dbase.MoveNext()

        Next

        ' The first document type is preselected, so PrintDocument has an item even if the user
        ' changes nothing.
        DocBox.SelectedIndex = 0

    End Sub
End Class
