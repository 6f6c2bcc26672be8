''' <summary>
''' A search form that opens the database connection on load and sets both year boxes to the current
''' year. Find builds a query from the number boxes in GroupBox1, loads the result, appends a
''' summary row totalling "Stampe" and binds it to the grid. Cell formatting shows that summary row
''' in bold, and the Excel button exports the grid's bound DataTable.
''' </summary>
Public Class ReportSearchForm

    Private DBase As Digital.Database.DBase

    Sub New()

        DBase = New Digital.Database.DBase

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

    End Sub
#Region "Protected Method"

    ''' <summary>
    ''' Every control raised through OnTranslate gets its own text replaced by the translated text.
    ''' </summary>
    Private Sub TranslateControl(ByRef e As Control) Handles MyBase.OnTranslate
        e.Text = AppHelper.Translate(e.Text)
    End Sub

    Private Overloads Sub OnLoad(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles Me.Load

        OnLoad()

    End Sub

    Private Sub OnCellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) _
Handles Grid.CellFormatting

        ' Only the appended total row has an empty Articolo, so only that row is bolded, and only
        ' from the second column on.
        If Convert.ToString(Grid.Rows(e.RowIndex).Cells("Articolo").Value) = String.Empty And e.ColumnIndex > 0 Then

            Dim obj As Font = e.CellStyle.Font

            e.CellStyle.Font = New Font(obj.FontFamily, obj.Size, FontStyle.Bold, obj.Unit)

        End If

    End Sub

    Private Sub OnExcelButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles ExcelButton.Click

        If Grid.Rows.Count > 0 Then

            AppHelper.ExportDataTable(DirectCast(Grid.DataSource, DataTable))

        Else

            AppHelper.ShowFormattedMessage("Non ci sono dati disponibili", MsgBoxStyle.Exclamation, String.Empty, New String() {})

        End If

    End Sub

    Private Sub OnFindButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles FindButton.Click

        OnFindButtonClick()

    End Sub


#End Region

#Region "Private Method"

    Private Sub OnFindButtonClick()

        ' Visualizza la clessidra
        Cursor.Current = Cursors.WaitCursor

        Dim nCols As Control
        Dim nText As String

        Dim nSQL As String = "Select Articolo, testo, anno from TESTI_802 Where ("

        For Each nCols In Me.GroupBox1.Controls

            If TypeOf nCols Is Digital.Controls.NumberBox Then
                nText = DirectCast(nCols, Digital.Controls.NumberBox).Value
                ' Only non-empty, all-digit values are used; each one adds its Tag text followed
                ' by the digits, then " OR ".
                If nText <> String.Empty AndAlso nText.All(AddressOf Char.IsDigit) Then nSQL &= (" " & nCols.Tag & nText & " OR ")
            End If

        Next

        nSQL = nSQL & " Articolo=0) order by Anno, Articolo"

        DBase.SQL(nSQL)

        Dim nDataTable As DataTable = DBase.GetDataTable

        Dim nRiga As System.Data.DataRow

        Dim nTot As Double

        For Each nRiga In nDataTable.Rows

            nTot = nTot + nRiga("Stampe")

        Next nRiga

        ' The total row is added after the sum, so it is not counted in nTot.
        nRiga = nDataTable.NewRow
        nRiga("Articolo") = String.Empty
        nRiga("Tipologia") = "---- Numero totale moduli stampati ----"
        nRiga("Stampe") = nTot

        nDataTable.Rows.Add(nRiga)

        Digital.Utils.Utils.FillGrid(Grid, nDataTable)

        For Each col As DataGridViewColumn In Grid.Columns

            AppHelper.ApplyColumnSettings(col)

            ' Copies each grid header into the matching DataTable column caption.
            nDataTable.Columns(col.Name).Caption = col.HeaderText

        Next

        GraphicLabel2.Text = DBase.Rows & " records trovati"

        ' Sostituisce la clessidra al puntatore del mouse
        Cursor.Current = Cursors.Arrow

    End Sub

    Private Overloads Sub OnLoad()

        ' The connection is started here, before any search can run.
        DBase.Start(Digital.ApplicationData.DbEnv)

        NumberBox1.Value = Today.Year
        NumberBox2.Value = Today.Year

    End Sub

#End Region

End Class
