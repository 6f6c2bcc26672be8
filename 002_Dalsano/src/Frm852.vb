' A form that shows three date-ranged account reports in three grid tabs, each ending with a bold
' total row, and exports the selected tab's table. On load it opens the shared database connection
' and sets a default range from January 1 to today. The search button fills all three grids in
' turn through that one connection and then enables export. Closing the form closes the
' connection.
Option Explicit On
Imports System.Data
Imports System.Data.SqlClient
Imports Digital
Imports Digital.Utils
Imports Digital.Controls

Public Class Frm852

    ''' <summary>
    ''' One connection, started in InitForm on load, reused by every query in Stampa and closed when
    ''' the form closes.
    ''' </summary>
    Private MyDB As Database.DBase


    Public Sub New()
        MyDB = New Database.DBase()
        InitializeComponent()
    End Sub
    Private Sub Form_OnTranslate(ByRef Ctrl As System.Windows.Forms.Control) Handles MyBase.OnTranslate
        Ctrl.Text = TranslateText(Ctrl.Text)
    End Sub
    Private Sub Close_Forms(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MyDB.CloseDb()
        ' After this, any handler that still uses MyDB would meet Nothing.
        MyDB = Nothing
    End Sub
    Private Sub Start_Form(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        InitForm()
    End Sub
    Private Sub ExcelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelButton.Click
        Dim MyGrid As DataGridView = Nothing
        ' Tab positions 0, 1 and 2 map to Grid1, Grid2 and Grid3.
        Select Case MyTab.SelectedIndex
            Case 0
                MyGrid = Grid1
            Case 1
                MyGrid = Grid2
            Case 2
                MyGrid = Grid3
        End Select
        If MyGrid.Rows.Count > 0 Then
            ' Exports the grid's bound table, total row included, whose column captions Stampa
            ' copied from the grid headers.
            DRptPrint(CType(MyGrid.DataSource, DataTable))
        Else
            DMsgBox("Il documento non contiene dati da esportare", MsgBoxStyle.Exclamation, "ESPORTA DOCUMENTO")
        End If
    End Sub
    Private Sub FindButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindButton.Click
        Call Stampa()
    End Sub
    Private Sub TabControl1_SelectedIndexChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyTab.SelectedIndexChanged
        Dim Index As Integer = MyTab.SelectedIndex
        ' Only the first tab gets the economic-situation label, and every other tab shows the
        ' balance-sheet label.
        Select Case Index
            Case 0
                Label1.Text = TranslateText("Situazione Economica al giorno")
            Case Else
                Label1.Text = TranslateText("Situazione Patrimoniale al giorno")
        End Select
    End Sub

    Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles Grid1.CellFormatting, Grid2.CellFormatting, Grid3.CellFormatting, Grid3.CellFormatting
        Dim MyGrid As DataGridView = CType(sender, DataGridView)
        ' The total row is found by its translated "TOTALE" text in the account column, so this
        ' must match the text Stampa writes through the same translation. Every cell of that row
        ' becomes bold.
        If CStrEx(MyGrid.Rows(e.RowIndex).Cells("M_CONTO_CO").Value) = TranslateText("TOTALE") Then
            Dim MyFont As System.Drawing.Font = e.CellStyle.Font
            e.CellStyle.Font = New System.Drawing.Font(MyFont.FontFamily, MyFont.Size, FontStyle.Bold, MyFont.Unit)
        End If
    End Sub

    Private Sub Stampa()
        Dim Row As DataRow
        Dim DataTable1 As DataTable
        Dim DataGrid As DataGridView
        Dim Tot As Double
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim MyQuery As String
        ' The dates go into the query text by string replacement, so the embedded query must
        ' contain @DATA_INI and @DATA_FIN. The three sections repeat the same steps with queries
        ' 852a, 852b and 852c.
        MyQuery = GetEmbeddedQuery("RptElenco", "852a")
        MyQuery = MyQuery.Replace("@DATA_INI", DateBox1.DateValue)
        MyQuery = MyQuery.Replace("@DATA_FIN", DateBox2.DateValue)
        MyDB.SQL(MyQuery)
        DataTable1 = MyDB.GetDataTable()
        Tot = 0.0
        ' Values are summed before each is rounded to 2 decimals, so the total can differ from the
        ' shown figures. For example, 1.004 + 1.004 shows as 1.00 and 1.00, but the total is
        ' 2.008, which rounds to 2.01.
        For Each Row In DataTable1.Rows
            Tot += Row("M_COSTO_CE")
            Row("M_COSTO_CE") = Math.Round(Row("M_COSTO_CE"), 2)
        Next
        ' Commits the rounding edits, so the total row added next is the only row still marked as
        ' added.
        DataTable1.AcceptChanges()
        Row = DataTable1.NewRow
        Row("M_CONTO_CO") = TranslateText("TOTALE")
        Row("M_COSTO_CE") = Math.Round(Tot, 2)
        DataTable1.Rows.Add(Row)
        FillGrid(Grid1, DataTable1)
        ' Copying each grid header onto its table column caption makes the export use the grid's
        ' headings.
        For Each datacol As DataGridViewColumn In Grid1.Columns
            DataType(datacol)
            DataTable1.Columns(datacol.Name).Caption = datacol.HeaderText
        Next
        ' The account column takes the grid width left beside the amount column, minus a 100-pixel
        ' margin.
        Grid1.Columns("M_CONTO_CO").Width = Grid1.Width - Grid1.Columns("M_COSTO_CE").Width - 100
        '
        ' PATRIMONIO NETTO
        '
        MyQuery = GetEmbeddedQuery("RptElenco", "852b")
        MyQuery = MyQuery.Replace("@DATA_INI", DateBox1.DateValue)
        MyQuery = MyQuery.Replace("@DATA_FIN", DateBox2.DateValue)
        MyDB.SQL(MyQuery)
        DataTable1 = MyDB.GetDataTable()
        Tot = 0.0
        For Each Row In DataTable1.Rows
            Tot += Row("M_COSTO_CE")
            Row("M_COSTO_CE") = Math.Round(Row("M_COSTO_CE"), 2)
        Next
        DataTable1.AcceptChanges()
        Row = DataTable1.NewRow
        Row("M_CONTO_CO") = TranslateText("TOTALE")
        Row("M_COSTO_CE") = Math.Round(Tot, 2)
        DataTable1.Rows.Add(Row)
        DataGrid = Grid2
        ' FillGrid gets the grid through a local variable, which is then assigned back to Grid2.
        FillGrid(DataGrid, DataTable1)
        Grid2 = DataGrid
        For Each datacol As DataGridViewColumn In Grid2.Columns
            DataType(datacol)
            DataTable1.Columns(datacol.Name).Caption = datacol.HeaderText
        Next
        Grid2.Columns("M_CONTO_CO").Width = Grid2.Width - Grid2.Columns("M_COSTO_CE").Width - 100
        '
        ' RENDICONTO FINANZIARIO
        '
        MyQuery = GetEmbeddedQuery("RptElenco", "852c")
        MyQuery = MyQuery.Replace("@DATA_INI", DateBox1.DateValue)
        MyQuery = MyQuery.Replace("@DATA_FIN", DateBox2.DateValue)
        MyDB.SQL(MyQuery)
        DataTable1 = MyDB.GetDataTable()
        Tot = 0.0
        For Each Row In DataTable1.Rows
            Tot += Row("M_COSTO_CE")
            Row("M_COSTO_CE") = Math.Round(Row("M_COSTO_CE"), 2)
        Next
        DataTable1.AcceptChanges()
        Row = DataTable1.NewRow
        Row("M_CONTO_CO") = TranslateText("TOTALE")
        Row("M_COSTO_CE") = Math.Round(Tot, 2)
        DataTable1.Rows.Add(Row)
        DataGrid = Grid3
        FillGrid(DataGrid, DataTable1)
        Grid3 = DataGrid
        For Each datacol As DataGridViewColumn In Grid3.Columns
            DataType(datacol)
            DataTable1.Columns(datacol.Name).Caption = datacol.HeaderText
        Next
        Grid3.Columns("M_CONTO_CO").Width = Grid3.Width - Grid3.Columns("M_COSTO_CE").Width - 100
        ' Export becomes available only after a search has filled the grids.
        ExcelButton.Enabled = True
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Arrow
    End Sub
    Private Sub InitForm()
        MyDB.Start(ApplicationData.DbEnv)
        ' The default start is January 1 of the current year, built from the text "year/01/01".
        DateBox1.Value = CDate(Today.Year & "/01/01")
        DateBox2.Value = Date.Today
    End Sub
End Class
