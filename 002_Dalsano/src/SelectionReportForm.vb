''' <summary>
''' Lists rows of the concessio table, lets the user filter them by year, export them, and print a
''' report for one row or letters for all rows. On load the shared Db connection is started; the
''' find button then runs LoadData, which rebuilds the query, refills the grid and enables the
''' buttons by row count. After a confirmed print, the matching date column is set to today and
''' LoadData runs again, so the grid shows the new dates and red rows.
''' </summary>
Public Class SelectionReportForm

    Private Db As New Digital.Database.DBase

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Replaces the caption of each control passed by the OnTranslate event with its translated
    ''' text.
    ''' </summary>
    Private Sub Translate(ByRef e As System.Windows.Forms.Control) Handles Me.OnTranslate

        e.Text = AppHelper.Translate(e.Text)

    End Sub

    Private Sub InitData(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StartDatabase()

    End Sub

    Private Sub Button_Click(ByVal e As System.Object, ByVal s As System.EventArgs) Handles FindButton.Click

        LoadData()

    End Sub

    '' Stampa l'elenco attualmente visualizzato
    Private Sub Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelButton.Click

        If Grid.Rows.Count > 0 Then

            ' The cast needs the grid's DataSource to be a DataTable; the export takes every
            ' loaded row, not just the selected ones.
            AppHelper.ExportDataTable(CType(Grid.DataSource, DataTable))

        Else

            AppHelper.ShowFormattedMessage("Nessuna concessione da stampare", MsgBoxStyle.Exclamation, "Dalsano")

        End If

    End Sub

    Private Sub Assurance_Click(ByVal e As System.Object, ByVal s As System.EventArgs) Handles WarningButton.Click

        If Grid.SelectedRows.Count = 0 Then

            AppHelper.ShowFormattedMessage("Selezionare una concessione da stampare", MsgBoxStyle.Exclamation, "Dalsano")

        Else

            Dim Preview As New FrmPreview()

            Preview.Tag = Me
            Preview.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

            ' Only the first selected row's CODCONCESS goes to the report, so with several rows
            ' selected just one is printed.
            Preview.PrintReport("Report804.srpx", Grid.SelectedRows(0).Cells("CODCONCESS").Value)

            AppHelper.ShowFormDialog(Preview)

            ' dtstarevers is stamped only when the preview says the document was printed; closing
            ' without printing leaves the row unchanged.
            If Preview.DocumentPrinted Then

                Dim Query As String = "UPDATE concessio SET dtstarevers=CURDATE() WHERE codconcess=" & Grid.SelectedRows(0).Cells("CODCONCESS").Value

                Digital.Utils.Utils.ExecuteQuery(Query)

                LoadData()

            End If
            Preview.Dispose()

        End If

    End Sub

    Private Sub Warning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WarningsButton.Click

        If Grid.Rows.Count = 0 Then

            AppHelper.ShowFormattedMessage("Nessuna concessione da stampare", MsgBoxStyle.Exclamation, "Dalsano")

        Else

            Dim Codes As String = String.Empty

            Dim Form As New PrinterSelectionDialog()

            Dim n As Integer

            ' Joins every row's code with commas, e.g. codes 12, 15, 20 give "12,15,20,". The
            ' Substring below removes the trailing comma. The grid has at least one row here, so
            ' the string is never empty.
            For n = 0 To Grid.Rows.Count - 1

                Codes += Grid.Rows(n).Cells("CODCONCESS").Value & ","

            Next

            Codes = Codes.Substring(0, Codes.Length - 1)

            Form.SelectedItems = Codes

            Form.ShowDialog()

            If Form.DocumentPrinted Then

                ' Stamps dtinviolett on the same set of codes handed to the dialog.
                Dim Query As String = "UPDATE concessio SET dtinviolett=CURDATE() WHERE codconcess IN (" & Codes & ")"

                Digital.Utils.Utils.ExecuteQuery(Query)

                LoadData()

            End If
            Form.Dispose()

        End If

    End Sub

    Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles Grid.CellFormatting

        ' A row whose dtinviolett holds a value is drawn in red.
        If Not Grid.Rows(e.RowIndex).Cells("DTINVIOLETT").Value Is System.DBNull.Value Then

            e.CellStyle.ForeColor = Color.Red

        End If

    End Sub

    Private Sub Grid_Enter(ByVal e As System.Object, ByVal s As DataGridViewCellEventArgs) Handles Grid.RowEnter

        ' ACUMGIORNI is empty when dtinviolett is NULL, because TO_DAYS of NULL is NULL. The print
        ' buttons are therefore enabled only while the entered row has no date, overriding the
        ' row-count setting made in LoadData.
        WarningButton.Enabled = (Convert.ToString(Grid.Rows(s.RowIndex).Cells("ACUMGIORNI").Value) = "")
        WarningsButton.Enabled = (Convert.ToString(Grid.Rows(s.RowIndex).Cells("ACUMGIORNI").Value) = "")

    End Sub

    Private Sub LoadData()

        Cursor.Current = Cursors.WaitCursor

        Dim Query As String = "SELECT codconcess, dtinviolett, intera, partita, cognome, nome, CONCAT(cognome, ' ', nome) AS RAGSOC "

        ' Rearranges a yyyy-mm-dd value into dd-mm-yyyy by position: characters 9-10, then 6-7,
        ' then 1-4.
        Query += ",CONCAT(SUBSTR(dtstarevers,9,2), '-', SUBSTR(dtstarevers,6,2), '-',SUBSTR(dtstarevers,1,4)) AS DATAREVERS "
        Query += ",CONCAT(SUBSTR(dtinviolett,9,2), '-', SUBSTR(dtinviolett,6,2), '-',SUBSTR(dtinviolett,1,4)) AS DATAVIOLETT "
        ' Days from today to dtinviolett: positive for a future date, negative for a past one.
        Query += ",maplotto, TO_DAYS(dtinviolett) - TO_DAYS(CURDATE()) AS ACUMGIORNI "
        Query += "FROM concessio "

        ' With a year entered, the query also keeps only rows whose dtinviolett is after today;
        ' otherwise all rows are listed.
        If Not NumberBox2.Text = String.Empty Then

            Query += "WHERE TO_DAYS(dtinviolett)-TO_DAYS(CURDATE()) > 0 AND annocompet=" & Val(NumberBox2.Value)

        End If

        Query += " ORDER BY dtstarevers"

        Db.SQL(Query)

        AppHelper.LoadGridFromDatabase(Grid, Db)
        ' The raw date column stays in the grid because the CellFormatting handler reads it, but
        ' it is hidden from view.
        Grid.Columns("DTINVIOLETT").Visible = False

        GraphicLabel2.Text = Db.Rows & " Concessioni soggette "

        ExcelButton.Enabled = Grid.Rows.Count > 0
        WarningButton.Enabled = Grid.Rows.Count > 0
        WarningsButton.Enabled = Grid.Rows.Count > 0

        Cursor.Current = Cursors.Arrow

    End Sub

    Private Sub StartDatabase()

        ' Must run before LoadData uses Db; the form's Load event calls it first.
        Db.Start(Digital.ApplicationData.DbEnv)

    End Sub
End Class
