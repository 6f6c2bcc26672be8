''' <summary>
''' Marks documents as received in the certificado, factura_siembra and remito_entrega tables, then
''' lists the ones still pending. Documents come in two ways: one number at a time through
''' NumberBox1, for the type chosen in DocTypeBox, or in bulk from a fixed-width file read line by
''' line. Both paths update the matching rows and add the matched id_documento to the shared lista.
''' Both then call WriteList, which queries every document whose id is not in lista. All queries go
''' through dbCimipar, which is opened on Load and closed on FormClosed, so every call must fall
''' between those two events.
''' </summary>
Public Class DocumentImportForm

    ''' <summary>
    ''' Holds the id_documento values matched since the last file run. Press appends to it, Read
    ''' clears it and then appends, and WriteList uses it to exclude documents. Duplicates are kept,
    ''' which only repeats a value in the NOT IN list.
    ''' </summary>
    Dim lista As New List(Of String)
    ''' <summary>
    ''' Shared database handle used by Press, Read and WriteList. Its lifetime runs from Start in
    ''' Load until it is set to Nothing in FormClosed.
    ''' </summary>
    Dim dbCimipar As New Digital.Database.DBase
    ''' <summary>
    ''' Receives each control from the OnTranslate event by reference and replaces its caption with
    ''' the translated text.
    ''' </summary>
    Private Sub DocumentImportForm_Translate(ByRef ctrl As System.Windows.Forms.Control) Handles Me.OnTranslate
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub
    Private Sub DocumentImportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The connection has to be started before any other handler runs a query.
        dbCimipar.Start(Digital.ApplicationData.DbEnv)

        NumberBox1.Text = String.Empty
        DateBox1.DateValue = Today
        ' The Data strings given here ("certificado", "factura_siembra", "remito_entrega") are the
        ' exact keys matched by the Select Case in Press, so both places must change together.
        DocTypeBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Certificado"), "certificado"))
        DocTypeBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Factura Siembra"), "factura_siembra"))
        DocTypeBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Remito de Entrega"), "remito_entrega"))
        ' Selecting the first item ensures SelectedItem is never Nothing when Press casts it.
        DocTypeBox.SelectedIndex = 0
    End Sub
    Private Sub DocumentImportForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        dbCimipar.CloseDb()
        dbCimipar = Nothing
    End Sub
    Private Sub NumberBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NumberBox1.KeyPress
        ' Enter submits the typed number, which lets a scanner or typist feed numbers one after
        ' another.
        If e.KeyChar = Chr(Keys.Enter) Then
            Press()
        End If
    End Sub
    Private Sub DocList_AddingColumn(ByRef clm As System.Windows.Forms.ColumnHeader) Handles DocList.OnColumnAdding
        AppHelper.ApplyHeaderSettings(clm)
    End Sub
    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Archivos DBF|*.dbf"
        ' RunButton is enabled only after a file has been picked, so Read is not reached until
        ' FileNameBox holds a chosen path.
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim a As String = ofd.FileName
            ofd.Dispose()
            FileNameBox.Text = a
            RunButton.Enabled = True
        End If
    End Sub
    Private Sub RunButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunButton.Click
        Read()
    End Sub
    ''' <summary>
    ''' Handles one number for the selected document type. It runs the receipt UPDATE that uses
    ''' DateBox1 as the document date, then looks up the sample number in the type's item table. If
    ''' the lookup finds a row, the id is added to lista and the list is refreshed. If not, the
    ''' number goes to ErrorBox and the method returns before WriteList.
    ''' </summary>
    Private Sub Press()
        Dim s As Integer
        Dim doc As String = String.Empty


        ' An empty box does nothing, so pressing Enter twice does not submit a second, blank
        ' number.
        If NumberBox1.Text = String.Empty Then Exit Sub
        s = NumberBox1.Value
        ' The box is cleared right after its value is read, so the next number starts from empty
        ' even when this one fails.
        NumberBox1.Text = String.Empty

        Dim sql As String
        Select Case CType(DocTypeBox.SelectedItem, Digital.Controls.ItemObject).Data
            Case "certificado"
                sql = "UPDATE certificado SET estado_certificado=3,cert_fec_recepcion='" & Format(Today(), "yyyy-MM-dd") & "' FROM numeracion_803 a WHERE doc_num=a.num_doc AND doc_fecha='" & DateBox1.DateValue & "' AND a.tot_num=" & s.ToString
                ' The update runs before the lookup below and is not conditional on it. The lookup
                ' only decides whether the id joins lista.
                Digital.Utils.Utils.ExecuteQuery(sql)
                sql = "SELECT b.id_documento FROM cert_item_202 a,certificado b WHERE a.id_certificado=b.id_certificado AND num_muestra=" & s.ToString
                dbCimipar.SQL(sql)
                ' Zero rows means the number is not a sample of any certificate. Focus returns to
                ' the input so the next number can be typed at once.
                If dbCimipar.Rows = 0 Then
                    ErrorBox.Items.Add(s.ToString)
                    AppHelper.ShowFormattedMessage("No se Grabo el Numero, No Esta en el Rango Batido", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error", New String() {})
                    NumberBox1.Focus()
                    Exit Sub
                End If
                doc = dbCimipar.GetValue("id_documento")
            Case "factura_siembra"
                sql = "UPDATE factura_siembra SET estado_factura=3,fact_fec_recepcion='" & Format(Today(), "yyyy-MM-dd") & "' FROM numeracion_803 a WHERE doc_num=a.num_doc AND doc_fecha='" & DateBox1.DateValue & "' AND a.tot_num=" & s.ToString
                Digital.Utils.Utils.ExecuteQuery(sql)
                sql = "SELECT b.id_documento FROM fact_item_202 a,factura_siembra b WHERE a.id_factura=b.id_factura AND num_muestra=" & s.ToString
                dbCimipar.SQL(sql)
                If dbCimipar.Rows = 0 Then
                    ErrorBox.Items.Add(s.ToString)
                    AppHelper.ShowFormattedMessage("No se Grabo el Numero, No Esta en el Rango Batido", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error", New String() {})
                    NumberBox1.Focus()
                    Exit Sub
                End If
                doc = dbCimipar.GetValue("id_documento")
            Case "remito_entrega"
                sql = "UPDATE remito_entrega SET estado_remito_entrega=3,rem_fec_recepcion='" & Format(Today(), "yyyy-MM-dd") & "' FROM numeracion_803 a WHERE doc_num=a.num_doc AND doc_fecha='" & DateBox1.DateValue & "' AND a.tot_num=" & s.ToString
                Digital.Utils.Utils.ExecuteQuery(sql)
                sql = "SELECT b.id_documento FROM rem_ent_item_202 a,remito_entrega b WHERE a.id_remito_ent=b.id_remito_ent AND num_muestra=" & s.ToString
                dbCimipar.SQL(sql)
                If dbCimipar.Rows = 0 Then
                    ErrorBox.Items.Add(s.ToString)
                    AppHelper.ShowFormattedMessage("No se Grabo el Numero, No Esta en el Rango Batido", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error", New String() {})
                    NumberBox1.Focus()
                    Exit Sub
                End If
                doc = dbCimipar.GetValue("id_documento")
        End Select

        lista.Add(doc)
        WriteList()
    End Sub
    Private Sub Read()
        ' Reads the file as text lines. It stops at end of file, at the first empty line, or at
        ' the first line whose length is not 200. ReadLine returns Nothing at end of file, and in
        ' Visual Basic Nothing compares equal to String.Empty, so both cases end the loop.
        If Not IO.File.Exists(FileNameBox.Text) Then
            AppHelper.ShowFormattedMessage("No Existe el Archivo en la Ruta" & vbCrLf & FileNameBox.Text & ".", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error", New String() {})
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' A new run starts from scratch, so ids and errors from earlier Press calls are discarded.
        lista.Clear()
        ErrorBox.Items.Clear()

        Dim sr As New IO.StreamReader(FileNameBox.Text)

        Dim campos(1) As String
        Dim registro As String
        Dim id As Integer
        Dim fueencontrado As Boolean
        Dim sql As String

        Do
            fueencontrado = False

            registro = sr.ReadLine
            If registro = String.Empty Then Exit Do
            If registro.Length <> 200 Then
                AppHelper.ShowFormattedMessage("Archivo Invalido, Fijarse que sea un DBF De Grabacion", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error", New String() {})
                Exit Do
            End If
            ' A line whose 14 characters from offset 19 are all spaces is skipped without lookup
            ' or error.
            If registro.Substring(19, 14) = Space(14) Then

            Else
                ' Takes six characters from offset 27 as the date and sixteen from offset 61 as
                ' the number. Offsets are zero-based.
                campos(0) = registro.Substring(27, 6)
                campos(1) = registro.Substring(61, 16)
                ' Turns the YYMMDD text into an ISO-style date by prefixing the century, so
                ' "YYMMDD" becomes "20YY-MM-DD".
                campos(0) = "20" & campos(0).Substring(0, 2) & "-" & campos(0).Substring(2, 2) & "-" & campos(0).Substring(4, 2)
                campos(0) = campos(0).Replace("'", "''")
                Dim numero As String = campos(1).Replace("'", "''")

                '* Busco Por Certificado
                sql = "SELECT a.id_documento,b.tot_num FROM certificado a,numeracion_803 b WHERE a.doc_num=b.num_doc AND a.doc_tipo=3 AND b.tot_num >='" & numero & "' AND b.tot_num <='" & numero & "' AND b.num_inicial <='" & numero & "'"
                dbCimipar.SQL(sql)
                If dbCimipar.Rows > 0 Then
                    lista.Add(dbCimipar.GetValue("id_documento"))
                    ' The tot_num found here, not the raw text field, selects the row for the
                    ' UPDATE.
                    id = dbCimipar.GetValue("tot_num")
                    sql = "UPDATE certificado SET estado_certificado=3,cert_fec_recepcion='" & Format(Today(), "yyyy-MM-dd") & "' FROM numeracion_803 a WHERE doc_num=a.num_doc AND doc_fecha='" & campos(0) & "' AND a.tot_num=" & id.ToString
                    Digital.Utils.Utils.ExecuteQuery(sql)
                    fueencontrado = True
                End If

                '* Busco Por Factura
                If Not fueencontrado Then
                    sql = "SELECT a.id_documento,b.tot_num FROM factura_siembra a,numeracion_803 b WHERE a.doc_num=b.num_doc AND a.doc_tipo=10 AND b.tot_num >='" & numero & "' AND b.tot_num <='" & numero & "'"
                    dbCimipar.SQL(sql)
                    If dbCimipar.Rows > 0 Then
                        lista.Add(dbCimipar.GetValue("id_documento"))
                        id = dbCimipar.GetValue("tot_num")
                        sql = "UPDATE factura_siembra SET estado_factura=3,fact_fec_recepcion='" & Format(Today(), "yyyy-MM-dd") & "' FROM numeracion_803 a WHERE doc_num=a.num_doc AND doc_fecha='" & campos(0) & "' AND a.tot_num=" & id.ToString
                        Digital.Utils.Utils.ExecuteQuery(sql)
                        fueencontrado = True
                    End If
                End If

                '* Busco Por Remito de Entraga
                If Not fueencontrado Then
                    sql = "SELECT a.id_documento,b.tot_num FROM remito_entrega a,numeracion_803 b WHERE a.doc_num=b.num_doc AND a.doc_tipo=15 AND b.tot_num >='" & numero & "' AND b.tot_num <='" & numero & "'"
                    dbCimipar.SQL(sql)
                    If dbCimipar.Rows > 0 Then
                        lista.Add(dbCimipar.GetValue("id_documento"))
                        id = dbCimipar.GetValue("tot_num")
                        sql = "UPDATE remito_entrega SET estado_remito_entrega=3,rem_fec_recepcion='" & Format(Today(), "yyyy-MM-dd") & "' FROM numeracion_803 a WHERE doc_num=a.num_doc AND doc_fecha='" & campos(0) & "' AND a.tot_num=" & id.ToString
                        Digital.Utils.Utils.ExecuteQuery(sql)
                        fueencontrado = True
                    End If
                End If

                ' A number matched by none of the three tables is reported by its raw 16-character
                ' field, padding included.
                If Not fueencontrado Then
                    ErrorBox.Items.Add(campos(1))
                End If
            End If
        Loop

        ' Everything is shown at once after the loop, and the cursor is restored, including when
        ' the loop stopped on an invalid line.
        sr.Close()
        sr.Dispose()
        Me.Cursor = Cursors.Arrow
        WriteList()
    End Sub

    Private Sub WriteList()
        ' Builds the exclusion clause from lista. For ids 7 and 9 the trailing comma is trimmed,
        ' giving "NOT IN ('7','9')". An empty list gives "IS NOT NULL", so every document is
        ' listed.
        Dim no As String = "NOT IN ("
        For Each i As String In lista
            no &= "'" & i.ToString & "',"
        Next
        If lista.Count = 0 Then
            no = "IS NOT NULL"
        Else
            no = no.Substring(0, no.Length - 1) & ")"
        End If

        ' Each of the three SELECTs joins its document table to numeracion_803, cuit and
        ' establecimiento. Each adds a translated type label and a "DE N:" prefix to num_inicial.
        ' The same exclusion clause is reused in all three, and the results are merged with UNION.
        Dim sql As String = "SELECT b.doc_fecha " & vbTab & "AS " & Chr(34) & "Fecha" & Chr(34) & ",d.e_nombre AS " & Chr(34) & "Establecimiento" & Chr(34) & ",'" & _
                            AppHelper.Translate("CERTIFICADO") & _
                            "'::bpchar AS " & Chr(34) & "Tipo" & Chr(34) & ",'DE N:'::bpchar || b.num_inicial AS " & Chr(34) & "Numeracion" & Chr(34) & _
                            " FROM certificado a,numeracion_803 b,cuit c,establecimiento d WHERE a.doc_num=b.num_doc AND b.id_cuit=c.id_cuit AND c.id_cuit=d.id_cuit AND a.id_documento " & _
                            no & " UNION "
        sql &= "SELECT b.doc_fecha " & vbTab & "AS " & Chr(34) & "Fecha" & Chr(34) & ",d.e_nombre AS " & Chr(34) & "Establecimiento" & Chr(34) & ",'" & _
               AppHelper.Translate("FACTURA") & _
               "'::bpchar AS " & Chr(34) & "Tipo" & Chr(34) & ",'DE N:'::bpchar || b.num_inicial AS " & Chr(34) & "Numeracion" & Chr(34) & _
               " FROM factura_siembra a,numeracion_803 b,cuit c,establecimiento d WHERE a.doc_num=b.num_doc AND b.id_cuit=c.id_cuit AND c.id_cuit=d.id_cuit AND a.id_documento " & _
               no & " UNION "
        sql &= "SELECT b.doc_fecha " & vbTab & "AS " & Chr(34) & "Fecha" & Chr(34) & ",d.e_nombre AS " & Chr(34) & "Establecimiento" & Chr(34) & ",'" & _
               AppHelper.Translate("Remito de Entrega") & _
               "'::bpchar AS " & Chr(34) & "Tipo" & Chr(34) & ",'DE N:'::bpchar || b.num_inicial AS " & Chr(34) & "Numeracion" & Chr(34) & _
               " FROM remito_entrega a,numeracion_803 b,cuit c,establecimiento d WHERE a.doc_num=b.num_doc AND b.id_cuit=c.id_cuit AND c.id_cuit=d.id_cuit AND a.id_documento " & _
               no

        dbCimipar.SQL(sql)

        ' The grid is bound to the result table, and the grid's column-adding handler formats each
        ' header.
        DocList.DataSource(dbCimipar.GetDataTable)

        ' The translated caption uses "&" as a placeholder, which is replaced by the number of
        ' pending rows.
        DocGroupBox.Text = AppHelper.Translate("Documentos a Batir").Replace("&", dbCimipar.Rows)
    End Sub

End Class
