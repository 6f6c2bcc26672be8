Imports System.IO
Imports Digital
Imports Digital.Database
Imports Digital.Office
Imports Digital.Utils.Utils

Partial Public NotInheritable Class ReportExporter
    ''' <summary>
    ''' Raised once per exported record with the number of records done and the query's row count,
    ''' so a form can drive a progress bar; e.g. the third of 40 rows reports (3, 40).
    ''' </summary>
    Public Event ProgressChanged As ProgressCallback
    ''' <summary>
    ''' Raised with a text when a record lacks a field the export needs; the record is still
    ''' written, with that cell left empty.
    ''' </summary>
    Public Event RecordWarning As MessageCallback

    ''' <summary>
    ''' Scratch query text shared by every method. Each one sets it right before running it, because
    ''' helpers called in between overwrite it.
    ''' </summary>
    Private sqlQuery As String
    ''' <summary>
    ''' Chosen once in the constructor. It selects the master and detail tables, and which query
    ''' each helper and each per-record update uses.
    ''' </summary>
    Private _estructura As ExportFormat
    ''' <summary>
    ''' Master and detail table names for the chosen format. They stay Nothing if the constructor
    ''' gets a value outside the three cases.
    ''' </summary>
    Private tabla As String
    Private tablaDetalle As String
    ''' <summary>
    ''' Filled by GeneraCabecera2 from the company record and read by AsignaFactura. A header must
    ''' therefore be generated before the first invoice is formatted.
    ''' </summary>
    Private encabezado As ReportHeader

    ''' <summary>
    ''' Only the table names vary here; the per-record queries are chosen later from _estructura
    ''' inside each method.
    ''' </summary>
    Public Sub New(ByVal formato As ExportFormat)
        _estructura = formato

        Select Case _estructura
            Case ExportFormat.VentaMedica
                tabla = StringTable.Resolve(-1070156652)
                tablaDetalle = StringTable.Resolve(-1070156631)

            Case ExportFormat.VentaFiscal
                tabla = StringTable.Resolve(-1070156594)
                tablaDetalle = StringTable.Resolve(-1070156562)

            Case ExportFormat.CompraLocal
                tabla = StringTable.Resolve(-1070156018)
                tablaDetalle = StringTable.Resolve(-1070155985)

        End Select
    End Sub

    ''' <summary>
    ''' Writes the records selected by codfacs into one or more text files built from templates. It
    ''' validates the structure file, asks for the output path and fills one template per record.
    ''' Once a chunk passes 4500 characters, the next record starts a new chunk with a fresh header.
    ''' Each record is updated after use, then one file is written per chunk and the paths are
    ''' listed in a message. codfacs is appended as-is to the query text.
    ''' </summary>
    Public Sub ExportTextFiles(ByVal codfacs As String)
        Dim nFilas As Integer
        Dim codtext As List(Of String)
        Dim archivo As String
        Dim file As StreamWriter
        Dim facturas As String
        Dim v As Integer
        Dim posicion As Integer
        ' True when the next record must open a new chunk with a header; it starts True so the
        ' first record gets one.
        Dim saveInfo As Boolean

        codtext = New List(Of String)()
        Dim db As New DBase

        ' Stops before the dialog when the structure file is missing or has the wrong line count,
        ' so no file is created.
        If Not EstructuraFactura() Then Exit Sub

        Dim texto As String
        Dim mEstructura As String
        Dim f As String
        Using o As New SaveFileDialog
            archivo = String.Empty
            o.DefaultExt = StringTable.Resolve(-1070161862)
            o.Filter = "Archivo de Texto|*.txt"
            o.Title = "Digite el archivo de Salida"
            If o.ShowDialog = Windows.Forms.DialogResult.OK Then archivo = o.FileName

            o.Dispose()
        End Using
        ' Cancelling the dialog leaves archivo empty and ends the export without touching the
        ' database.
        If archivo = String.Empty Then Exit Sub

        saveInfo = True
        Cursor.Current = Cursors.WaitCursor

        ' Read once. AsignaFactura receives the string by value and only returns a replaced copy,
        ' so the template stays intact for the next record.
        mEstructura = ReadFromFile("Factura")
        db.Start(ApplicationData.DbEnv)
        sqlQuery = StringTable.Resolve(-1070180206) & Me.tabla & StringTable.Resolve(-1070161766) & codfacs
        db.SQL(sqlQuery)
        ' The upper bound is evaluated once, and the cursor advances only through MoveNext at the
        ' end of the body, so each pass handles the current row.
        For v = 0 To db.Rows - 1
            If saveInfo Then
                ' Also fills encabezado, which AsignaFactura needs for the consecutive, location
                ' and author.
                texto = GeneraCabecera2()
                codtext.Add(texto)
                saveInfo = False
            End If
            f = AsignaFactura(mEstructura, db)
            codtext(posicion) = codtext(posicion) & f
            nFilas = nFilas + 1
            If codtext(posicion).Length > 4500 Then
                codtext(posicion) = codtext(posicion) & vbNewLine & nFilas.ToString("000000")
                nFilas = 1
                posicion = posicion + 1
                saveInfo = True
            End If
            ' Runs an update per record keyed on its Codigo after the record has been formatted,
            ' always with the same prefix whatever the format.
            sqlQuery = StringTable.Resolve(-1070161741) & db.GetValue("Codigo")
            ExecuteQuery(sqlQuery)
            db.MoveNext()
            ' Reported after MoveNext, so v + 1 counts records already done.
            RaiseEvent ProgressChanged(v + 1, db.Rows)
        Next

        db.CloseDb()
        db = Nothing
        ' Closes the last chunk with its count unless the last record already closed it. With no
        ' rows, codtext stays empty and no file is written.
        If Not saveInfo Then codtext(posicion) = codtext(posicion) & vbNewLine & nFilas.ToString("000000")
        facturas = String.Empty
        For c As Integer = 0 To codtext.Count - 1
            If c > 0 Then
                ' Later chunks get their number before the extension. The last four characters are
                ' cut, which drops a three-letter extension with its dot, and the number plus the
                ' resolved default extension is added. For "ventas.txt", the second chunk goes to
                ' "ventas2" plus that extension.
                texto = archivo.Substring(0, archivo.Length - 4) & (c + 1).ToString & StringTable.Resolve(-1070161862)
            Else
                texto = archivo
            End If
            file = New StreamWriter(texto)
            file.Write(codtext(c))
            file.Close()
            ' Collects each written path on its own line for the closing message.
            facturas = facturas & vbCrLf & texto
        Next
        Cursor.Current = Cursors.Arrow
        AppHelper.ShowFormattedMessage("Archivo salida " & facturas, MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
    End Sub

    ''' <summary>
    ''' Fills an Excel sheet with one row per record selected by codfac: a bold header row, then
    ''' data from row 2, with detail lines spread over columns 19 onward. Each record is updated
    ''' after it is written, with a query chosen by format, and the workbook is shown at the end.
    ''' </summary>
    Public Sub ExportExcel(ByVal codfac As String)
        Dim data As String
        Dim columna As Integer
        Dim ex As New ExcelObject
        Dim bd As Boolean
        Dim i As Integer
        Dim cp As String
        Dim nomPago As String
        Dim fila As Integer
        Dim db As New DBase

        ' The fiscal question is asked only for the two sale formats. For CompraLocal, bd stays
        ' False, and AddItemTab ignores it for that format anyway.
        If _estructura <> ExportFormat.CompraLocal Then
            If AppHelper.ShowFormattedMessage("Desea generar facturas en Excel Fiscal (N/S)?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145), New String() {}) = MsgBoxResult.Yes Then bd = True
        End If

        db.Start(ApplicationData.DbEnv)
        Cursor.Current = Cursors.WaitCursor
        ex.Start()

        ' Widths for 40 columns: column 1 at 20, columns 4, 6, 7 and 11 at 10, columns 12 and 13
        ' at 15, and the rest at 50.
        For i = 1 To 40
            Select Case i
                Case 1
                    ex.ColumnWidth(i, 20)
                Case 4, 6, 7, 11
                    ex.ColumnWidth(i, 10)
                Case 12, 13
                    ex.ColumnWidth(i, 15)
                Case Else
                    ex.ColumnWidth(i, 50)
            End Select
        Next

        ex.CellText(1, 1, "Codigo Prov", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 2, "Nombre", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 3, "Rif/Cedula", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 4, "Dirección Fiscal", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 5, "Direc Alternativa", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 6, "Zona", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 7, "Telefonos", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 8, "Facturar A", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 9, "Rif/Cedula", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 10, "Direccion", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 11, "Telefonos", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 12, "Codigo Prod", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 13, "Descripcion Prod", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 14, "Precio Unid", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 15, "Cantidad", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 16, "Bultos", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 17, "Total Base", "Arial", 10, True, Drawing.Color.Black)
        ex.CellText(1, 18, "Total Iva", "Arial", 10, True, Drawing.Color.Black)

        ' Columns 19 to 28 are headed NoSerieLote01/Venc through NoSerieLote10/Venc, one per
        ' detail line.
        columna = 19
        For i = 1 To 10
            ex.CellText(1, columna, "NoSerieLote" & i.ToString("00") & "/Venc", "Arial", 10, True, Drawing.Color.Black)
            columna += 1
        Next

        db.Start(ApplicationData.DbEnv)
        sqlQuery = StringTable.Resolve(-1070180206) & Me.tabla & StringTable.Resolve(-1070161766) & codfac
        db.SQL(sqlQuery)
        Dim sqlPago As String
        For i = 0 To db.Rows - 1
            cp = db.GetValue("Codigo")
            nomPago = db.GetValue(StringTable.Resolve(-1070161237))
            ' The sheet row is the record index plus 2 because row 1 holds the headers. Warnings
            ' quote this same number so a user can find the row.
            fila = i + 2
            'Datos Del Proveedor
            ex.CellText(fila, 1, db.GetValue(StringTable.Resolve(-1070179221)))
            ex.CellText(fila, 2, db.GetValue(StringTable.Resolve(-1070161186)) & " " & db.GetValue(StringTable.Resolve(-1070161204)))
            ex.CellText(fila, 3, db.GetValue(StringTable.Resolve(-1070161209)))
            ' An empty value leaves column 4 blank and raises a warning naming the row and the
            ' record's name.
            If db.GetValue(StringTable.Resolve(-1070161161)) <> String.Empty Then
                ex.CellText(fila, 4, db.GetValue(StringTable.Resolve(-1070161161)))
            Else
                RaiseEvent RecordWarning(StringTable.Resolve(-1070175764) & (i + 2).ToString & StringTable.Resolve(-1070161183) & db.GetValue(StringTable.Resolve(-1070161186)) & " " & db.GetValue(StringTable.Resolve(-1070161204)) & StringTable.Resolve(-1070174640))
            End If
            ex.CellText(fila, 5, db.GetValue(StringTable.Resolve(-1070180115)))
            ex.CellText(fila, 6, db.GetValue(StringTable.Resolve(-1070158577)))
            ex.CellText(fila, 7, "VACIO")
            'Cliente o Medico al que se la va
            ex.CellText(fila, 8, db.GetValue(StringTable.Resolve(-1070161186)) & " " & db.GetValue(StringTable.Resolve(-1070161204)))
            ex.CellText(fila, 9, db.GetValue(StringTable.Resolve(-1070161209)))
            ex.CellText(fila, 10, db.GetValue(StringTable.Resolve(-1070161161)) & " " & db.GetValue(StringTable.Resolve(-1070180115)) & " " & db.GetValue(StringTable.Resolve(-1070158577)))
            ex.CellFormat(fila, 11, "000###.00")
            ' Column 11 gets the amount from Costo, using the pattern set on the line before.
            ex.CellDecimal(fila, 11, Costo(cp))
            ex.CellInteger(fila, 12, CInt(db.GetValue(StringTable.Resolve(-1070158550))))
            sqlPago = db.GetValue(StringTable.Resolve(-1070178771))
            ' An empty date leaves column 13 blank with a warning. A non-empty one must parse with
            ' CDate, or the export stops with an exception.
            If sqlPago <> String.Empty Then
                ex.CellDate(fila, 13, CDate(sqlPago))
            Else
                RaiseEvent RecordWarning(StringTable.Resolve(-1070175764) & (i + 2).ToString & StringTable.Resolve(-1070158497) & db.GetValue(StringTable.Resolve(-1070161186)) & " " & db.GetValue(StringTable.Resolve(-1070161204)) & StringTable.Resolve(-1070174640))
            End If
            ex.CellText(fila, 14, StringTable.Resolve(-1070158485) & CDate(db.GetValue(StringTable.Resolve(-1070179144))).ToShortDateString)
            ex.CellText(fila, 15, StringTable.Resolve(-1070158435) & db.GetValue(StringTable.Resolve(-1070158450)) & StringTable.Resolve(-1070158413) & db.GetValue(StringTable.Resolve(-1070158374)))
            ex.CellText(fila, 16, StringTable.Resolve(-1070158485) & CDate(db.GetValue(StringTable.Resolve(-1070179144))).ToShortDateString)
            ex.CellText(fila, 17, StringTable.Resolve(-1070158385) & db.GetValue(StringTable.Resolve(-1070158450)))
            ex.CellText(fila, 18, StringTable.Resolve(-1070158351) & db.GetValue(StringTable.Resolve(-1070158374)))
            ' Detail lines come back as one string joined by "#". Each piece fills the next column
            ' from 19 on, so an eleventh line lands past the last header.
            data = AddItemTab(nomPago, False, bd)
            columna = 19
            For Each word As String In data.Split("#"c)
                ex.CellText(fila, columna, word)
                columna += 1
            Next
            RaiseEvent ProgressChanged(i + 1, db.Rows)
            ' The follow-up query prefix depends on the format; the record's Codigo completes it.
            Select Case _estructura
                Case ExportFormat.VentaFiscal
                    sqlQuery = StringTable.Resolve(-1070161741) & db.GetValue("Codigo")
                Case ExportFormat.VentaMedica
                    sqlQuery = StringTable.Resolve(-1070158361) & db.GetValue("Codigo")
                Case ExportFormat.CompraLocal
                    sqlQuery = StringTable.Resolve(-1070158758) & db.GetValue("Codigo")
            End Select
            ExecuteQuery(sqlQuery)
            db.MoveNext()
        Next
        db.CloseDb()
        db = Nothing
        Cursor.Current = Cursors.Arrow
        ' Shown only after all rows are written and the database is closed.
        ex.Show()
    End Sub

    ''' <summary>
    ''' Writes the same columns as ExportExcel to a semicolon-separated file the user picks, with a
    ''' header line first and one CRLF-terminated line per record. Values are written as they come
    ''' from the database, so a value holding a semicolon shifts the following columns. Each record
    ''' is updated after it is written, by format, as in ExportExcel.
    ''' </summary>
    Public Sub ExportDelimited(ByVal codfac As String)
        Dim data As String
        Dim columna As Integer
        Dim archivo As String
        Dim bd As Boolean
        Dim i As Integer
        Dim cp As String
        Dim nomPago As String
        Dim fila As Integer

        Dim db As New DBase
        ' Asked before the file dialog, so a user who later cancels has still answered it.
        If _estructura <> ExportFormat.CompraLocal Then
            If AppHelper.ShowFormattedMessage("Desea generar facturas en Excel Fiscal (N/S)?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145), New String() {}) = MsgBoxResult.Yes Then bd = True
        End If

        Dim sqlPago As String
        Dim file As StreamWriter
        Using o As New SaveFileDialog
            archivo = String.Empty
            o.DefaultExt = "csv"
            o.Filter = "Archivo Excel (Texto PuntoComa)|*.csv"
            o.Title = "Digite el archivo de Salida"
            If o.ShowDialog = Windows.Forms.DialogResult.OK Then archivo = o.FileName

            o.Dispose()
        End Using
        If archivo = String.Empty Then Exit Sub

        db.Start(ApplicationData.DbEnv)
        Cursor.Current = Cursors.WaitCursor

        file = New StreamWriter(archivo)
        file.Write("Codigo Prov;")
        file.Write("Nombre;")
        file.Write("Rif/Cedula;")
        file.Write("Dirección Fiscal;")
        file.Write("Direc Alternativa;")
        file.Write("Zona;")
        file.Write("Telefonos;")
        file.Write("Facturar A;")
        file.Write("Rif/Cedula;")
        file.Write("Direccion;")
        file.Write("Telefonos;")
        file.Write("Codigo Prod;")
        file.Write("Descripcion Prod;")
        file.Write("Precio Unid ;")
        file.Write("Cantidad;")
        file.Write("Bultos;")
        file.Write("Total Base;")
        file.Write("Total Iva;")
        columna = 19
        For i = 1 To 10
            file.Write("NoSerieLote" & i.ToString("00") & "/Venc;")
            columna += 1
        Next
        file.Write(vbCrLf)

        db.Start(ApplicationData.DbEnv)
        sqlQuery = StringTable.Resolve(-1070180206) & Me.tabla & StringTable.Resolve(-1070161766) & codfac
        db.SQL(sqlQuery)
        For i = 0 To db.Rows - 1
            cp = db.GetValue("Codigo")
            nomPago = db.GetValue(StringTable.Resolve(-1070161237))
            fila = i + 2
            'Datos Del Proveedor
            file.Write(db.GetValue(StringTable.Resolve(-1070179221)) & ";")
            file.Write(db.GetValue(StringTable.Resolve(-1070161186)) & " " & db.GetValue(StringTable.Resolve(-1070161204)) & ";")
            file.Write(db.GetValue(StringTable.Resolve(-1070161209)) & ";")
            file.Write(db.GetValue(StringTable.Resolve(-1070161161)) & ";")
            ' Unlike ExportExcel, the address is written even when empty, and the warning follows
            ' it.
            If db.GetValue(StringTable.Resolve(-1070161161)) = String.Empty Then
                RaiseEvent RecordWarning(StringTable.Resolve(-1070175764) & (i + 2).ToString & StringTable.Resolve(-1070161183) & db.GetValue(StringTable.Resolve(-1070161186)) & " " & db.GetValue(StringTable.Resolve(-1070161204)) & StringTable.Resolve(-1070174640))
            End If
            file.Write(db.GetValue(StringTable.Resolve(-1070180115)) & ";")
            file.Write(db.GetValue(StringTable.Resolve(-1070158577)) & ";")
            ' This export also warns on an empty zone value, which ExportExcel does not check.
            If db.GetValue(StringTable.Resolve(-1070158577)) = String.Empty Then
                RaiseEvent RecordWarning(StringTable.Resolve(-1070175764) & (i + 2).ToString & StringTable.Resolve(-1070158288) & db.GetValue(StringTable.Resolve(-1070161186)) & " " & db.GetValue(StringTable.Resolve(-1070161204)) & StringTable.Resolve(-1070174640))
            End If
            file.Write("VACIO;")
            'Cliente o Medico al que se la va
            file.Write(db.GetValue(StringTable.Resolve(-1070161186)) & " " & db.GetValue(StringTable.Resolve(-1070161204)) & ";")
            file.Write(db.GetValue(StringTable.Resolve(-1070161209)) & ";")
            file.Write(db.GetValue(StringTable.Resolve(-1070161161)) & " " & db.GetValue(StringTable.Resolve(-1070180115)) & " " & db.GetValue(StringTable.Resolve(-1070158577)) & ";")
            file.Write(StringTable.Resolve(-1070158259))
            file.Write(Costo(cp))
            file.Write(CInt(db.GetValue(StringTable.Resolve(-1070158550))) & ";")
            sqlPago = db.GetValue(StringTable.Resolve(-1070178771))
            ' An empty date still writes the separator, so the columns after it keep their place.
            If sqlPago <> String.Empty Then
                file.Write(CDate(sqlPago) & ";")
            Else
                file.Write(";")
                RaiseEvent RecordWarning(StringTable.Resolve(-1070175764) & (i + 2).ToString & StringTable.Resolve(-1070158497) & db.GetValue(StringTable.Resolve(-1070161186)) & " " & db.GetValue(StringTable.Resolve(-1070161204)) & StringTable.Resolve(-1070174640))
            End If
            file.Write(StringTable.Resolve(-1070158485) & CDate(db.GetValue(StringTable.Resolve(-1070179144))).ToShortDateString & ";")
            file.Write(StringTable.Resolve(-1070158435) & db.GetValue(StringTable.Resolve(-1070158450)) & StringTable.Resolve(-1070158413) & db.GetValue(StringTable.Resolve(-1070158374)) & ";")
            file.Write(StringTable.Resolve(-1070158485) & CDate(db.GetValue(StringTable.Resolve(-1070179144))).ToShortDateString & ";")
            file.Write(StringTable.Resolve(-1070158385) & db.GetValue(StringTable.Resolve(-1070158450)) & ";")
            file.Write(StringTable.Resolve(-1070158351) & db.GetValue(StringTable.Resolve(-1070158374)) & ";")
            data = AddItemTab(nomPago, False, bd)
            columna = 19
            ' Each "#"-separated detail piece becomes its own semicolon-terminated field.
            For Each word As String In data.Split("#"c)
                file.Write(word & ";")
                columna += 1
            Next
            RaiseEvent ProgressChanged(i + 1, db.Rows)
            Select Case _estructura
                Case ExportFormat.VentaFiscal
                    sqlQuery = StringTable.Resolve(-1070161741) & db.GetValue("Codigo")
                Case ExportFormat.VentaMedica
                    sqlQuery = StringTable.Resolve(-1070158361) & db.GetValue("Codigo")
                Case ExportFormat.CompraLocal
                    sqlQuery = StringTable.Resolve(-1070158758) & db.GetValue("Codigo")
            End Select
            ExecuteQuery(sqlQuery)
            ' Ends the record line only after the follow-up update has run.
            file.Write(vbCrLf)
            db.MoveNext()
        Next
        db.CloseDb()
        db = Nothing
        file.Close()
        file.Dispose()
        Cursor.Current = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Returns the value of the query for codigo padded to at least four digits; e.g. 7 gives
    ''' "0007" and 12345 stays "12345". Converting the raw text is left to CLngEx.
    ''' </summary>
    Private Function ConsultaConsecutivo(ByVal codigo As String) As String
        sqlQuery = StringTable.Resolve(-1070158215) & codigo
        Dim n As Long
        Dim s As String = GetItem(sqlQuery)
        n = CLngEx(s)
        s = n.ToString("0000")
        Return s
    End Function

    ''' <summary>
    ''' Fills one invoice template from the current row of db without moving the cursor. It inserts
    ''' customer name, identifier and address, a detail block padded to a fixed line count, the tax
    ''' amounts and total, a control number with a check part, the consecutive, and the date and
    ''' record code. encabezado must have been filled by GeneraCabecera2 first.
    ''' </summary>
    Private Function AsignaFactura(ByVal formato As String, ByRef db As DBase) As String
        Dim control As String
        Dim i As Integer
        Dim codpago As String
        Dim nomPago As String = db.GetValue(StringTable.Resolve(-1070161237))
        codpago = db.GetValue("Codigo")
        formato = formato.Replace(StringTable.Resolve(-1070158145), db.GetValue(StringTable.Resolve(-1070161186)) & " " & db.GetValue(StringTable.Resolve(-1070161204)))
        formato = formato.Replace(StringTable.Resolve(-1070158164), db.GetValue(StringTable.Resolve(-1070161209)))
        formato = formato.Replace(StringTable.Resolve(-1070158114), db.GetValue(StringTable.Resolve(-1070161161)) & " " & db.GetValue(StringTable.Resolve(-1070180115)) & " " & db.GetValue(StringTable.Resolve(-1070158577)))
        Dim digito As Integer
        Dim detalle, total As String
        ' i has not been assigned yet, so the numbering on the next line always prints 1.
        detalle = StringTable.Resolve(-1070158132)
        detalle = detalle & (i + 1).ToString & StringTable.Resolve(-1070158084) & db.GetValue(StringTable.Resolve(-1070161186)) & " " & db.GetValue(StringTable.Resolve(-1070161204)) & vbCrLf
        detalle = detalle & db.GetValue(StringTable.Resolve(-1070161209)) & vbCrLf
        detalle = detalle & db.GetValue(StringTable.Resolve(-1070161161)) & " " & db.GetValue(StringTable.Resolve(-1070180115)) & " " & db.GetValue(StringTable.Resolve(-1070158577)) & vbCrLf
        detalle = detalle & Format(CInt(db.GetValue(StringTable.Resolve(-1070161237))), StringTable.Resolve(-1070158090)) & StringTable.Resolve(-1070158084) & db.GetValue(StringTable.Resolve(-1070158550)) & StringTable.Resolve(-1070158084) & db.GetValue(StringTable.Resolve(-1070159587)) & StringTable.Resolve(-1070158084) & db.GetValue(StringTable.Resolve(-1070159614)) & StringTable.Resolve(-1070158084) & db.GetValue(StringTable.Resolve(-1070180160)) & StringTable.Resolve(-1070158084) & db.GetValue(StringTable.Resolve(-1070183446)) & vbCrLf
        detalle &= StringTable.Resolve(-1070159576)
        ' The detail list, numbered and in the percentage layout, is appended with its row
        ' separators turned into line breaks.
        detalle &= AddItemTab(nomPago, True, True).Replace(StringTable.Resolve(-1070159531), vbCrLf)

        ' Pads the block with line breaks so the template keeps a fixed layout. A block that
        ' splits into 5 pieces on "#" gets 9 more breaks (i from 5 to 13), while one with 14 or
        ' more pieces gets none.
        For i = detalle.Split("#"c).Length To 13
            detalle &= vbCrLf
        Next
        formato = formato.Replace(StringTable.Resolve(-1070159539), detalle)
        formato = formato.Replace(StringTable.Resolve(-1070159492), CStr(TaxBaseImponible(codpago)))
        formato = formato.Replace(StringTable.Resolve(-1070159505), CStr(TaxExento(codpago)))
        formato = formato.Replace(StringTable.Resolve(-1070159461), CStr(TaxIva(codpago)))

        ' The total is formatted once and reused both whole and split into its integer and decimal
        ' parts below.
        total = Costo(codpago).ToString(StringTable.Resolve(-1070159479))
        formato = formato.Replace(StringTable.Resolve(-1070159484), total)

        control = db.GetValue(StringTable.Resolve(-1070179221))
        ' The check part is control modulo 93, written with two digits. For example, control 1000
        ' gives 1000 - 10 * 93 = 70, so the field becomes 100070. control must convert to a Long.
        digito = CInt(CLng(control) - Math.Floor(CLng(control) / 93) * 93)
        control &= digito.ToString("00")
        formato = formato.Replace(StringTable.Resolve(-1070159437), control)
        ' Runs one query per invoice, using the owner stored in encabezado.
        formato = formato.Replace(StringTable.Resolve(-1070159398), ConsultaConsecutivo(encabezado.Owner))

        ' Needs the formatted total to contain a comma. "1234,50" gives 1234 and 50, padded to
        ' four and two digits; without a comma, the second split index throws.
        formato = formato.Replace(StringTable.Resolve(-1070159424), CInt(total.Split(","c)(0)).ToString("0000"))
        formato = formato.Replace(StringTable.Resolve(-1070159373), CInt(total.Split(","c)(1)).ToString("00"))

        formato = formato.Replace(StringTable.Resolve(-1070159386), encabezado.Location)
        ' The year and date come from the clock at export time, not from the record.
        formato = formato.Replace(StringTable.Resolve(-1070159851), CStr(Today.Year))
        formato = formato.Replace(StringTable.Resolve(-1070159870), encabezado.Author)
        formato = formato.Replace(StringTable.Resolve(-1070159809), Today.ToShortDateString)
        formato = formato.Replace(StringTable.Resolve(-1070159828), codpago)

        Return formato
    End Function

    ''' <summary>
    ''' Builds the header text that starts each chunk. It reads two template files and loads the
    ''' first row of the company record for the configured code. Number, owner, author and location
    ''' are stored in encabezado for later invoices, then name, identifiers and the dated address
    ''' block are substituted. It opens and closes its own connection on each call.
    ''' </summary>
    Private Function GeneraCabecera2() As String
        Dim s As String
        Dim rs As New DBase
        rs.Start(ApplicationData.DbEnv)
        rs.FillSchema = False
        Dim txtDir As String = ReadFromFile(StringTable.Resolve(-1070159777))
        s = ReadFromFile(StringTable.Resolve(-1070159804))

        sqlQuery = StringTable.Resolve(-1070159767) & AppHelper.Settings.cp & StringTable.Resolve(-1070176498)
        rs.SQL(sqlQuery)

        ' Only the first row returned is read.
        encabezado.ReportNumber = rs.GetValue(StringTable.Resolve(-1070159091))
        encabezado.Owner = rs.GetValue(StringTable.Resolve(-1070170979))
        encabezado.Author = rs.GetValue(StringTable.Resolve(-1070159044))
        encabezado.Location = rs.GetValue(StringTable.Resolve(-1070180115))

        s = s.Replace(StringTable.Resolve(-1070158145), rs.GetValue(StringTable.Resolve(-1070161186)) & " " & rs.GetValue(StringTable.Resolve(-1070161204)))

        s = s.Replace(StringTable.Resolve(-1070159051), rs.GetValue(StringTable.Resolve(-1070159071)))
        s = s.Replace(StringTable.Resolve(-1070159013), rs.GetValue(StringTable.Resolve(-1070159017)))
        s = s.Replace(StringTable.Resolve(-1070159039), rs.GetValue(StringTable.Resolve(-1070158978)))
        s = s.Replace(StringTable.Resolve(-1070158999), encabezado.ReportNumber)
        ' The second template is dated with today's date and then inserted whole into the first
        ' one.
        txtDir = txtDir.Replace(StringTable.Resolve(-1070159809), Today.ToShortDateString)
        s = s.Replace(StringTable.Resolve(-1070159001), txtDir)

        rs.CloseDb()
        rs = Nothing
        Return s
    End Function

    ''' <summary>
    ''' Taxable base for an invoice, by format. VentaMedica and CompraLocal use the same prefixes as
    ''' Costo, so for those formats both return the same amount.
    ''' </summary>
    Private Function TaxBaseImponible(ByVal codpago As String) As Double
        Select Case _estructura
            Case ExportFormat.VentaFiscal
                sqlQuery = StringTable.Resolve(-1070158955) & codpago
            Case ExportFormat.VentaMedica
                sqlQuery = StringTable.Resolve(-1070158876) & codpago
            Case ExportFormat.CompraLocal
                sqlQuery = StringTable.Resolve(-1070159323) & codpago
        End Select
        Dim d As Double = CDblEx(GetItem(sqlQuery))
        Return d
    End Function

    ''' <summary>
    ''' The exempt amount is queried only for VentaFiscal; other formats return 0 without querying.
    ''' </summary>
    Private Function TaxExento(ByVal codpago As String) As Double
        Dim d As Double
        Select Case _estructura
            Case ExportFormat.VentaFiscal

                sqlQuery = StringTable.Resolve(-1070159201) & codpago
                d = CDblEx(GetItem(sqlQuery))

        End Select
        Return d
    End Function

    ''' <summary>
    ''' Lists the detail rows of an invoice as one string, each row ended by the resolved separator.
    ''' num gives numbered lines. Otherwise, the sale formats use por to pick between two layouts,
    ''' and CompraLocal writes one field per row. The final separator is cut off before returning.
    ''' </summary>
    Private Function AddItemTab(ByVal codpago As String, ByVal num As Boolean, ByVal por As Boolean) As String
        Dim rsp As New DBase

        Dim s As String = String.Empty
        rsp.Start(ApplicationData.DbEnv)
        rsp.FillSchema = False
        sqlQuery = StringTable.Resolve(-1070180206) & tablaDetalle & StringTable.Resolve(-1070159134) & codpago
        rsp.SQL(sqlQuery)
        ' Runs from 1 to Rows, so an invoice with no detail rows returns an empty string.
        For i As Integer = 1 To rsp.Rows
            If num Then
                s = s & i.ToString & StringTable.Resolve(-1070158084) & rsp.GetValue(StringTable.Resolve(-1070161186)) & " " & rsp.GetValue(StringTable.Resolve(-1070161204)) & StringTable.Resolve(-1070158084) & rsp.GetValue(StringTable.Resolve(-1070156521)) & StringTable.Resolve(-1070177868) & rsp.GetValue(StringTable.Resolve(-1070156484)) & StringTable.Resolve(-1070159531)
            Else
                Select Case _estructura
                    Case ExportFormat.VentaFiscal, ExportFormat.VentaMedica
                        If por Then
                            s = s & rsp.GetValue(StringTable.Resolve(-1070161186)) & " " & rsp.GetValue(StringTable.Resolve(-1070161204)) & StringTable.Resolve(-1070158084) & rsp.GetValue(StringTable.Resolve(-1070156521)) & StringTable.Resolve(-1070177868) & rsp.GetValue(StringTable.Resolve(-1070156484)) & StringTable.Resolve(-1070156510) & rsp.GetValue(StringTable.Resolve(-1070156450)) & StringTable.Resolve(-1070159531)
                        Else
                            s = s & rsp.GetValue(StringTable.Resolve(-1070156521)) & StringTable.Resolve(-1070177868) & rsp.GetValue(StringTable.Resolve(-1070156484)) & StringTable.Resolve(-1070184795) & rsp.GetValue(StringTable.Resolve(-1070156450)) & StringTable.Resolve(-1070159531)
                        End If
                    Case ExportFormat.CompraLocal
                        s = s & rsp.GetValue(StringTable.Resolve(-1070180190)) & StringTable.Resolve(-1070159531)
                End Select

            End If
            rsp.MoveNext()
        Next


        rsp.CloseDb()
        rsp = Nothing
        ' Only one character is cut, so this relies on the separator being a single character.
        If s.EndsWith(StringTable.Resolve(-1070159531)) Then
            s = s.Substring(0, s.Length - 1)
        End If
        Return s
    End Function

    ''' <summary>
    ''' VAT is queried only for VentaFiscal; other formats return 0 without querying.
    ''' </summary>
    Private Function TaxIva(ByVal codpago As String) As Double
        Dim d As Double
        Select Case _estructura
            Case ExportFormat.VentaFiscal

                sqlQuery = StringTable.Resolve(-1070156469) & codpago
                d = CDblEx(GetItem(sqlQuery))

        End Select
        Return d
    End Function

    ''' <summary>
    ''' Amount for invoice nf, chosen by format. The exports use it as a cell value, and
    ''' AsignaFactura uses it as the total.
    ''' </summary>
    Private Function Costo(ByVal nf As String) As Double
        Select Case _estructura
            Case ExportFormat.VentaFiscal
                sqlQuery = StringTable.Resolve(-1070156326) & nf
            Case ExportFormat.VentaMedica
                sqlQuery = StringTable.Resolve(-1070158876) & nf
            Case ExportFormat.CompraLocal
                sqlQuery = StringTable.Resolve(-1070159323) & nf
        End Select
        Dim d As Double = CDblEx(GetItem(sqlQuery))
        Return d
    End Function

    ''' <summary>
    ''' Reads a template from the folder in Settings.cv. The name is appended to "Structure" with no
    ''' separator added, so cv must end with one. A missing file shows a critical message naming the
    ''' path and returns an empty string, in which no placeholder is found.
    ''' </summary>
    Private Function ReadFromFile(ByVal codigo As String) As String
        Dim s As String
        If File.Exists(AppHelper.Settings.cv & "Structure" & codigo) Then
            Dim reader As New StreamReader(AppHelper.Settings.cv & "Structure" & codigo)
            s = reader.ReadToEnd
            reader.Close()
        Else
            s = String.Empty
            AppHelper.ShowFormattedMessage(vbNewLine & AppHelper.Settings.cv & "Structure" & codigo & Space(5), MsgBoxStyle.Critical, StringTable.Resolve(-1070178145), New String() {})
        End If
        Return s
    End Function

    ''' <summary>
    ''' Checks that the structure file splits into exactly 42 pieces on carriage returns, that is,
    ''' it holds 41 CR characters. A missing file reads as empty, gives 1 piece and fails, so the
    ''' user sees two messages.
    ''' </summary>
    Private Function EstructuraFactura() As Boolean
        Dim s As String = ReadFromFile(StringTable.Resolve(-1070159777))
        If s.Split(CChar(vbCr)).Length <> 42 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070156719), MsgBoxStyle.Critical, StringTable.Resolve(-1070178145), New String() {})
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Invoice structure to export. Standard, Restricted and Excel are the names the export forms
    ''' use; they stand for the three structures (full fiscal sale, medical sale without exempt and
    ''' VAT amounts, local purchase without the "Excel Fiscal" question).
    ''' </summary>
    Public Enum ExportFormat
        VentaMedica
        VentaFiscal
        CompraLocal
        ''' <summary>
        ''' The aliases share the value of the structure they name, so Standard and VentaFiscal
        ''' select the same branches everywhere.
        ''' </summary>
        Standard = VentaFiscal
        Restricted = VentaMedica
        Excel = CompraLocal
    End Enum

    ''' <summary>
    ''' actual is the number of records done, and total is the row count of the query.
    ''' </summary>
    Public Delegate Sub ProgressCallback(ByVal actual As Integer, ByVal total As Integer)

    Public Delegate Sub MessageCallback(ByVal mensaje As String)

    ''' <summary>
    ''' Header data read once per chunk and used by AsignaFactura for each invoice in that chunk.
    ''' </summary>
    Private Structure ReportHeader
        Dim ReportNumber As String
        Dim Location As String
        Dim Owner As String
        Dim Author As String
    End Structure
End Class
