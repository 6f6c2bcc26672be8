' Searches payment rows and pivots them into one grid row per SCHEDA value, for export to Excel.
' On load, ShowData fills the year-based boxes, opens the connection and loads the status list,
' and the Find button runs Search. Search fills a query template from the boxes, reads the rows
' and scans them to size the SCHEDA_n columns (intMaxMatrixScheda) and gather the SEQ_DEFAULT
' columns (htMatrix). CreaColonne then turns these into the schema of dtGriglia before the pivoted
' rows are filled in.
Partial Public Class ItemReportForm2
    Inherits Digital.Forms.FrmGraphics

    Private dbConn As New Digital.Database.DBase
    Private strSQL As String
    Private dtPagamenti As DataTable
    ''' <summary>
    ''' Result grid, rebuilt by CreaColonne on each search and exported as-is by the Excel button.
    ''' </summary>
    Private dtGriglia As DataTable
    ''' <summary>
    ''' intMaxMatrixScheda is never reset in Search, so it keeps the largest order count seen by any
    ''' earlier search on this form.
    ''' </summary>
    Private intMaxMatrixOrder, intMaxMatrixScheda As Integer

    ''' <summary>
    ''' Maps each distinct SEQ_DEFAULT to the first DEFAULT_DESC seen for it; cleared at the start
    ''' of each search and read by CreaColonne.
    ''' </summary>
    Private htMatrix As New Hashtable

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

#Region "Translation"
    Private Sub TranslateControl(ByRef ctl As Control) Handles MyBase.OnTranslate
        ctl.Text = AppHelper.Translate(ctl.Text)
    End Sub
#End Region

#Region "Private Sub/Function"

    Private Sub ItemReportForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ShowData()
    End Sub

    Private Sub FindButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindButton.Click
        Search()
    End Sub

    Private Sub ExcelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExcelButton.Click
        AppHelper.ExportDataTable(dtGriglia)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumberBox1.ValueChanged
        ' Reloads the four dependent boxes whenever the year changes.
        SetNumeriFatture(NumberBox1.Value)
    End Sub

    ''' <summary>
    ''' Left-pads the value's text with zeros to 12 characters, turns commas into zeros and appends
    ''' a check digit, giving 13 characters. Digits at odd positions 11, 9, ..., 1 weigh 3 and those
    ''' at even positions 10, ..., 0 weigh 1, and the check digit lifts the sum to the next multiple
    ''' of 10. For 5, "000000000005" gives 5*3 = 15, so the result is "0000000000055". The text must
    ''' be at most 12 characters long and hold only digits or commas.
    ''' </summary>
    Private Function GetStrPagato(ByVal Arrotonda As Double) As String
        Dim StrControllo As String
        Dim intSomma As Integer
        Dim intControllo As Integer
        Dim intIndice As Integer

        StrControllo = Arrotonda.ToString

        StrControllo = New String("0"c, 12 - StrControllo.Length) & StrControllo
        StrControllo = StrControllo.Replace(",", "0")

        intIndice = 11
        Do
            intSomma += CInt(StrControllo.Substring(intIndice, 1)) * 3
            intIndice -= 2
        Loop While intIndice >= 1

        intIndice = 10
        Do
            intSomma += CInt(StrControllo.Substring(intIndice, 1))
            intIndice -= 2
        Loop While intIndice >= 0
        ' A sum that is already a multiple of 10 gives a check digit of 0.
        intControllo = (Math.Ceiling(intSomma / 10) * 10) - intSomma
        Return StrControllo + intControllo.ToString
    End Function

    ''' <summary>
    ''' Columns are added in this order: 16 fixed ones, then SCHEDA_1..SCHEDA_n for the widest card,
    ''' then one per htMatrix key. A key equal to an existing column name would make Columns.Add
    ''' throw.
    ''' </summary>
    Private Sub CreaColonne()

        Dim dtColumn As DataColumn

        dtGriglia = New DataTable

        dtGriglia.Columns.Add("ASTWA", Type.GetType("System.String"))
        dtGriglia.Columns.Add("AZIEN", Type.GetType("System.String"))
        dtGriglia.Columns.Add("SUPPLIER", Type.GetType("System.String"))
        dtGriglia.Columns.Add("CODE1C", Type.GetType("System.String"))
        dtGriglia.Columns.Add("DATA_LAVORI", Type.GetType("System.String"))
        dtGriglia.Columns.Add("DELTA_TEMPO", Type.GetType("System.Int32"))
        dtGriglia.Columns.Add("RIBASSO", Type.GetType("System.String"))
        dtGriglia.Columns.Add("TOTALE_CERTIFICATO", Type.GetType("System.String"))
        dtGriglia.Columns.Add("IMPORTO", Type.GetType("System.Int32"))
        dtGriglia.Columns.Add("TOT_CONTRATTO", Type.GetType("System.Int32"))
        dtGriglia.Columns.Add("IMPORTO_RITENUTA_0,5", Type.GetType("System.Int32"))
        dtGriglia.Columns.Add("IMPORTO_ACCONTO", Type.GetType("System.Decimal"))
        dtGriglia.Columns.Add("IMPORTO_IVA", Type.GetType("System.Decimal"))
        dtGriglia.Columns.Add("IMPORTO_A_7Gg", Type.GetType("System.String"))
        dtGriglia.Columns.Add("SALDO", Type.GetType("System.String"))
        dtGriglia.Columns.Add("STATUS", Type.GetType("System.String"))

        ' Only the fixed columns exist at this point, so only they get captions from
        ' GetColumnCaption.
        For Each dtColumn In dtGriglia.Columns
            dtColumn.Caption = AppHelper.GetColumnCaption(dtColumn.ColumnName)
        Next dtColumn

        For intI As Integer = 1 To intMaxMatrixScheda
            dtColumn = New DataColumn("SCHEDA_" & intI.ToString, Type.GetType("System.String"))
            dtColumn.Caption = AppHelper.Translate("&Picklist;[Nr]").Replace("[Nr]", intI.ToString)
            dtGriglia.Columns.Add(dtColumn)
        Next intI


        Dim dEntry As DictionaryEntry
        Dim enumerator As IDictionaryEnumerator = htMatrix.GetEnumerator
        Dim dColumn As DataColumn

        ' Hashtable enumeration order is not insertion order, so these columns may not follow the
        ' query's row order.
        While enumerator.MoveNext
            dEntry = DirectCast(enumerator.Current, DictionaryEntry)
            dColumn = New DataColumn(dEntry.Key.ToString, Type.GetType("System.String"))
            dColumn.Caption = dEntry.Value
            dtGriglia.Columns.Add(dColumn)
        End While

    End Sub

    ''' <summary>
    ''' Takes the year and looks up each dependent box value by picklist code plus year, e.g.
    ''' "&amp;Picklist;0508;2024" for StartBox.
    ''' </summary>
    Private Sub SetNumeriFatture(ByVal Value As Integer)


        NumberBox1.Value = Value
        StartBox.Value = Digital.Utils.Utils.GetItem("&Picklist;0508;" & Value.ToString)
        NumberBox3.Value = Digital.Utils.Utils.GetItem("&Picklist;0509;" & Value.ToString)
        CodeBox.Value = Digital.Utils.Utils.GetItem("&Picklist;0510;" & Value.ToString)
        ToBox.Value = Digital.Utils.Utils.GetItem("&Picklist;0511;" & Value.ToString)

    End Sub

    Private Sub Search()

        Dim intOrdine, intScheda As Integer
        Dim drPagamenti As DataRow
        Dim drD As DataRow = Nothing

        Dim intOrdineCaricare As Int32 = 1

        ' Every parameter box must have text before the query template can be filled.
        If NumberBox1.Text = String.Empty Or StartBox.Text = String.Empty Or NumberBox3.Text = String.Empty Or CodeBox.Text = String.Empty Or ToBox.Text = String.Empty Then
            AppHelper.ShowFormattedMessage("MsgMancanoParametri", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        htMatrix.Clear()

        strSQL = Digital.Utils.Utils.GetEmbeddedQuery("sqlPagamenti", "Dalsano.SQL")

        ' intOrdineCaricare is fixed at 1 here.
        strSQL = strSQL.Replace("[NumeroFatture]", intOrdineCaricare.ToString)

        If NameBox.Text <> String.Empty Then
            ' Quotes are doubled and * becomes the SQL % wildcard, so "Ros*i" matches any
            ' astwa+azien containing "Ros%i".
            strSQL = strSQL.Replace("[TextNomeTecnico]", "astwa+azien like '%" & NameBox.Text.Replace("'", "''").Replace("*", "%") & "%'")
        Else
            strSQL = strSQL.Replace("[TextNomeTecnico]", String.Empty)
        End If

        ' The year fills both [AnnoPercentuale] and [AnnoOK].
        strSQL = strSQL.Replace("[AnnoPercentuale]", NumberBox1.Value)
        strSQL = strSQL.Replace("[Percentuale]", StartBox.Value)
        strSQL = strSQL.Replace("[Da7gg]", NumberBox3.Value)
        strSQL = strSQL.Replace("[AnnoOK]", NumberBox1.Value)
        strSQL = strSQL.Replace("[Acconto]", CodeBox.Value)
        strSQL = strSQL.Replace("[Anno]", ToBox.Value)
        strSQL = strSQL.Replace("[Status]", CType(CategoryBox.SelectedItem, Digital.Controls.ItemObject).Data)

        dbConn.SQL(strSQL)
        dtPagamenti = dbConn.GetDataTable

        If dtPagamenti.Rows.Count = 0 Then
            ResultGrid.DataSource = Nothing
            Cursor = Cursors.Arrow
            AppHelper.ShowFormattedMessage("MsgNoData", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If

        Dim intScheda2 As Integer = 0

        ' First pass: rows must arrive grouped by SCHEDA and, within it, by ODLN, since only
        ' changes between consecutive rows are counted. Rows SCHEDA 7 with ODLN 100,100,101 and
        ' then SCHEDA 8 with ODLN 200 give counts 2 and 1, so the maximum is 2.
        intScheda = CInt(dtPagamenti.Rows(0)("SCHEDA"))
        For Each drPagamenti In dtPagamenti.Rows
            If drPagamenti("SCHEDA") <> intScheda Then
                If intScheda2 > intMaxMatrixScheda Then
                    intMaxMatrixScheda = intScheda2
                End If

                intScheda = CInt(drPagamenti("SCHEDA"))
                intOrdine = drPagamenti("ODLN")
                intScheda2 = 1
            ElseIf drPagamenti("ODLN") <> intOrdine Then

                If intScheda2 > intMaxMatrixScheda Then
                    intMaxMatrixScheda = intScheda2
                End If

                intOrdine = drPagamenti("ODLN")
                intScheda2 += 1
            End If
        Next drPagamenti


        ' The last group is only checked here, after the loop ends.
        If intScheda2 > intMaxMatrixScheda Then
            intMaxMatrixScheda = intScheda2
        End If

        For Each drPagamenti In dtPagamenti.Rows
            If Not htMatrix.Contains(drPagamenti("SEQ_DEFAULT")) Then
                htMatrix.Add(drPagamenti("SEQ_DEFAULT"), drPagamenti("DEFAULT_DESC"))
            End If
        Next drPagamenti

        ' Schema is built only after both scans have set the column count and filled htMatrix.
        CreaColonne()
        intScheda2 = 0
        ' Starting from 0 makes the first row open a new grid row; a group is added to dtGriglia
        ' only when the next one starts, or after the loop.
        intScheda = 0
        dtGriglia.Clear()
        For Each drPagamenti In dtPagamenti.Rows
            If drPagamenti("SCHEDA") <> intScheda Then
                If Not drD Is Nothing Then
                    dtGriglia.Rows.Add(drD)
                End If
                intScheda = drPagamenti("SCHEDA")
                ' Reset so that the first ODLN of each card always fills SCHEDA_1.
                intOrdine = 0
                intScheda2 = 1
                drD = dtGriglia.NewRow
                drD("ASTWA") = drPagamenti("ASTWA")
                drD("AZIEN") = drPagamenti("AZIEN")
                drD("SUPPLIER") = drPagamenti("SUPPLIER")
                drD("CODE1C") = drPagamenti("CODE1C")
                drD("DATA_LAVORI") = drPagamenti("DATA_LAVORI")
                drD("DELTA_TEMPO") = drPagamenti("DELTA_TEMPO")
                ' RIBASSO holds DELTA_TEMPO run through GetStrPagato, not the raw number.
                drD("RIBASSO") = GetStrPagato(drPagamenti("DELTA_TEMPO"))
                drD("TOTALE_CERTIFICATO") = drPagamenti("TOTALE_CERTIFICATO")
                drD("IMPORTO") = drPagamenti("IMPORTO")
                drD("TOT_CONTRATTO") = drPagamenti("TOT_CONTRATTO")
                drD("IMPORTO_RITENUTA_0,5") = drPagamenti("IMPORTO_RITENUTA_0,5")
                drD("IMPORTO_ACCONTO") = drPagamenti("IMPORTO_ACCONTO")
                drD("IMPORTO_IVA") = drPagamenti("IMPORTO_IVA")
                drD("IMPORTO_A_7Gg") = drPagamenti("IMPORTO_A_7Gg")
                drD("SALDO") = drPagamenti("SALDO")
                drD("STATUS") = drPagamenti("STATUS")
            End If
            If drPagamenti("ODLN") <> intOrdine Then
                intOrdine = drPagamenti("ODLN")
                ' Each new order in the card goes to the next SCHEDA_n column, up to the maximum
                ' counted in the first pass.
                drD("SCHEDA_" & intScheda2) = drPagamenti("ODL_VIEW")
                intScheda2 += 1
            End If
            ' Each source row writes VALUE into its SEQ_DEFAULT column, and a later row with the
            ' same key in the same card overwrites it.
            drD(drPagamenti("SEQ_DEFAULT").ToString) = drPagamenti("VALUE")
        Next drPagamenti

        ' Adds the last card, which no following SCHEDA change would flush.
        If Not drD Is Nothing Then
            dtGriglia.Rows.Add(drD)
        End If

        Digital.Utils.Utils.FillGrid(ResultGrid, dtGriglia)

        GraphicLabel2.Text = AppHelper.Translate("&Picklist;0514;[Nr]").Replace("[Nr]", dtGriglia.Rows.Count.ToString)
        ExcelButton.Enabled = True
        Cursor = Cursors.Arrow

    End Sub

    Private Sub ShowData()

        SetNumeriFatture(Date.Today.Year)

        ' The connection must be started before any Search, which is why ShowData runs on Load.
        dbConn.TimeOut = 90000

        dbConn.Start(Digital.ApplicationData.DbEnv)

        CategoryBox.LoadData("SELECT ODL_STATUS, DESCRIPTION FROM FORCE4.ZSTATUS_ODL")
        ' The first loaded entry is dropped before the first remaining status is selected, so
        ' Search always has a selected item.
        CategoryBox.Items.RemoveAt(0)
        CategoryBox.SelectedIndex = 0

    End Sub

#End Region

End Class
