#Region "Imports"

Imports System.IO
Imports System.Data
Imports System.Windows.Forms

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Export.Html
Imports DataDynamics.ActiveReports.Export.Pdf

#End Region ' Imports

''' <summary>
''' Groups the export routines: running a report to PDF, writing map layers to DXF, saving reports
''' as HTML or PDF, and saving text to an .rtf file. Each one asks for a target path in a
''' SaveFileDialog and returns quietly when the dialog gives back an empty file name.
''' </summary>
Module ReportExport

#Region "String tables"

    ' The small string tables a(n) and e(n) are hidden strings: they are not decoded and
    ' return "" for every key.
    Private Function a(ByVal n As Integer) As String
        Return ""
    End Function

    Private Function e(ByVal n As Integer) As String
        Return ""
    End Function

#End Region ' String tables

#Region "Import/Export"

    ''' <summary>
    ''' Creates the report for FileName, binds it to d's result table, runs it and passes it to
    ''' ExportPdf. Returns True when Run and ExportPdf raise nothing, including when the user
    ''' cancels the PDF dialog. On any exception it shows a critical message and returns the default
    ''' False.
    ''' </summary>
    Public Function RunReport(ByRef d As ReportBuilder, ByVal FileName As String) As Boolean

        Dim Rpt As New RptBase

        Rpt = d.CreateReport(FileName)
        Rpt.DataSource = d.GetResultTable

        Try
            Rpt.Run()
            ExportPdf(Rpt)
            RunReport = True
        Catch ex As Exception
            MsgBox(AppHelper.Translate(e(1016)) & a(40) & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, a(0))
        End Try
        ' Runs after both the success path and the Catch path, because the Catch handles the
        ' exception instead of passing it on.
        Rpt.Dispose()

    End Function

    ''' <summary>
    ''' Builds a DXF document with one layer per name, then queries each layer's table. It turns
    ''' each row's geometry text into a polyline, a line or a text entity. It writes the file, then
    ''' reads it back and rewrites it with every "String" replaced.
    ''' </summary>
    Public Sub ExportDxf()

        Dim f As String
        Dim sdlg As SaveFileDialog
        Dim docDXF As New DXFLibrary.Document
        Dim tables As New DXFLibrary.Tables
        Dim table As DXFLibrary.Table
        Dim layer As DXFLibrary.Layer
        Dim line As DXFLibrary.Line
        Dim lines() As String  'Store the string values for each line
        Dim polyline As DXFLibrary.PolyLine
        Dim points() As Point2
        Dim i As Integer
        Dim j As Integer
        Dim fs As FileStream
        Dim layName As String
        Dim txt As DXFLibrary.Text
        ' Parallel arrays: index i pairs the table name used in the query with the DXF layer name,
        ' so both arrays must keep the same length and order.
        Dim LayerList() As String = {"ZONA", "QUARTIERI", "LOCALITA", "ASSI_VIARI", "CIVICI", "EDIFICI"}
        Dim LayerNameList() As String = {"Zona", "Quartieri", "Localita", "Assi stradali", "Civici", "Edifici"}

        sdlg = New SaveFileDialog
        sdlg.Title = "Esporta tematismi in formato DXF"
        sdlg.DefaultExt = "dxf"
        sdlg.Filter = "File DXF (*.dxf)|*.dxf"
        sdlg.ShowDialog()
        f = sdlg.FileName
        sdlg.Dispose()
        ' A cancelled dialog leaves FileName empty, so nothing is written.
        If f = String.Empty Then Exit Sub

        ' Set tables into document 
        docDXF.SetTables(tables)

        'add table
        table = New DXFLibrary.Table("LAYER")
        tables.addTable(table)

        'Add layer
        For i = 0 To LayerList.Length - 1
            ' Every layer gets the same arguments (30S and "CONTINUOUS"), so only the name differs
            ' between layers.
            layer = New DXFLibrary.Layer(LayerNameList(i), 30S, "CONTINUOUS")
            table.AddTableEntry(layer)
        Next

        Dim db As New Digital.Database.DBase
        db.ShowErrorMsg = True
        db.Start(Digital.ApplicationData.DbEnv)
        For i = 0 To LayerList.Length - 1
            layName = LayerNameList(i)
            ' EDIFICI is the only layer exported as text labels; every other layer is exported as
            ' geometry.
            If LayerList(i) <> "EDIFICI" Then
                db.SQL(a(36) & LayerList(i) & a(26))
                ' Reads the current row and then calls MoveNext at the end of each pass, so each
                ' of the db.Rows rows is visited once.
                For j = 0 To db.Rows - 1
                    ' Upper-casing lets the StartsWith tests match the stored geometry text
                    ' however it was cased.
                    Dim mySTR As String = db.GetValue(a(8)).ToUpper
                    If mySTR.StartsWith(a(39)) Then
                        polyline = New DXFLibrary.PolyLine(layName)
                        mySTR = mySTR.Substring(a(25).Length)
                        ' After the leading prefix and the two trailing characters are cut off,
                        ' the rest is read as comma-separated pairs of space-separated
                        ' coordinates. For example, "1.5 2,3 4" gives the points (1.5, 2) and (3,
                        ' 4).
                        mySTR = mySTR.Substring(0, mySTR.Length - 2)
                        lines = mySTR.Split(","c)
                        ReDim points(lines.Length - 1)
                        For k As Integer = 0 To lines.Length - 1
                            ' The dot is replaced before CDbl, which parses using the current
                            ' culture. A pair without a space raises an exception that is not
                            ' caught here, so the export stops before any file is written.
                            points(k).X = CDbl(lines(k).Split(" "c)(0).Replace(".", a(2)))
                            points(k).Y = CDbl(lines(k).Split(" "c)(1).Replace(".", a(2)))
                            polyline.AddVertex(points(k).X, points(k).Y)
                        Next
                        docDXF.add(polyline)
                    End If
                    ' This test runs on mySTR even after the polyline branch above has trimmed it,
                    ' so in that case it sees the trimmed text.
                    If mySTR.StartsWith(a(27)) Then
                        mySTR = mySTR.Substring(a(19).Length)
                        ' Only one trailing character is cut here, against two in the polyline
                        ' branch.
                        mySTR = mySTR.Substring(0, mySTR.Length - 1)
                        lines = mySTR.Split(","c)
                        ReDim points(lines.Length - 1)
                        For k As Integer = 0 To lines.Length - 1
                            points(k).X = CDbl(lines(k).Split(" "c)(0).Replace(".", a(2)))
                            points(k).Y = CDbl(lines(k).Split(" "c)(1).Replace(".", a(2)))
                        Next
                        ' Only the first two points are used. With three pairs the third is
                        ' ignored, and a single pair raises an exception at points(1).
                        line = New DXFLibrary.Line(layName, points(0).X, points(0).Y, points(1).X, points(1).Y)
                        docDXF.add(line)
                    End If
                    db.MoveNext()
                Next
            Else
                db.SQL(a(34) & LayerList(i) & a(26))
                For j = 0 To db.Rows - 1
                    Dim mySTR As String = db.GetValue(a(8)).ToUpper
                    If mySTR.StartsWith(a(39)) Then
                        mySTR = mySTR.Substring(a(25).Length)
                        mySTR = mySTR.Substring(0, mySTR.Length - 2)
                        lines = mySTR.Split(","c)
                        ReDim points(lines.Length - 1)
                        For k As Integer = 0 To lines.Length - 1
                            points(k).X = CDbl(lines(k).Split(" "c)(0).Replace(".", a(2)))
                            points(k).Y = CDbl(lines(k).Split(" "c)(1).Replace(".", a(2)))
                        Next
                        ' The label is anchored at the first vertex only; the other parsed
                        ' vertices are not used.
                        txt = New DXFLibrary.Text(db.GetValue(a(38)), points(0).X, points(0).Y, 1, layName)
                        docDXF.add(txt)
                    End If
                    db.MoveNext()
                Next
            End If
        Next ' Loop layers

        ' FileMode.Create replaces any existing file at this path.
        fs = New FileStream(f, FileMode.Create)
        DXFLibrary.Writer.Write(docDXF, fs)
        fs.Close() 'Closes the file stream 

        ' bug - inserimento " character
        Dim bugstr As String
        ' This must follow fs.Close so that the reader sees the complete output. The whole file is
        ' held in memory, and Replace changes every case-sensitive occurrence of "String" anywhere
        ' in the text.
        Using rs As New StreamReader(f)
            bugstr = rs.ReadToEnd
            rs.Close()
            rs.Dispose()
            bugstr = bugstr.Replace("String", a(40))
        End Using
        ' A StreamWriter opened on a path overwrites the file, so the edited text replaces the
        ' original content.
        Using ws As New StreamWriter(f)
            ws.Write(bugstr)
            ws.Close()
            ws.Dispose()
        End Using

        AppHelper.ShowFormattedMessage(e(1013), MsgBoxStyle.Information, a(1), f)

    End Sub

    ''' <summary>
    ''' Value type, so ReDim fills the array with points whose X and Y are zero until they are
    ''' assigned.
    ''' </summary>
    Public Structure Point2
        Public X As Double
        Public Y As Double
    End Structure

    ''' <summary>
    ''' Exports a report into html format file (web page).
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExportHtml(ByRef Rpt As ActiveReport3)

        Dim he As New HtmlExport

        ' A missing report shows a warning and no file is written.
        If Rpt Is Nothing Then
            AppHelper.ShowFormattedMessage(e(1026), MsgBoxStyle.Exclamation, e(857))
        Else
            Dim f As String
            Using sdlg As New SaveFileDialog
                With sdlg
                    .InitialDirectory = AppHelper.AppPaths.Doc
                    .DefaultExt = "html"
                    .Filter = "Pagine web|*.html"
                    ' The dialog result is not checked; a cancel is detected only through the
                    ' empty FileName below.
                    .ShowDialog()
                    f = .FileName
                    .Dispose()
                End With
                If f = String.Empty Then Exit Sub
            End Using
            Cursor.Current = Cursors.WaitCursor
            he.Export(Rpt.Document, f)
            he.Dispose()
            Cursor.Current = Cursors.Arrow
            AppHelper.ShowFormattedMessage(e(1013), MsgBoxStyle.Information, e(857), f)

        End If
    End Sub

    ''' <summary>
    ''' Exports a report into pdf format file (portable document file).
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExportPdf(ByRef Rpt As ActiveReport3)

        Dim pdfe As New PdfExport

        ' Same flow as ExportHtml, but with the PDF exporter and a .pdf filter.
        If Rpt Is Nothing Then
            AppHelper.ShowFormattedMessage(e(1026), MsgBoxStyle.Exclamation, e(857))
        Else
            Dim f As String
            Using sdlg As New SaveFileDialog
                With sdlg
                    .InitialDirectory = AppHelper.AppPaths.Doc
                    .DefaultExt = "pdf"
                    .Filter = "File PDF (*.pdf)|*.pdf"
                    .ShowDialog()
                    f = .FileName
                    .Dispose()
                End With
                If f = String.Empty Then Exit Sub
            End Using
            Cursor.Current = Cursors.WaitCursor
            pdfe.Export(Rpt.Document, f)
            pdfe.Dispose()
            Cursor.Current = Cursors.Arrow
            AppHelper.ShowFormattedMessage(e(1013), MsgBoxStyle.Information, e(857), f)

        End If
    End Sub

    ''' <summary>
    ''' Exports a text into rich text format (rtf) file.
    ''' </summary>
    ''' <param name="t"></param>
    ''' <remarks></remarks>
    Public Sub SaveTextFile(ByRef t As String)

        ' In Visual Basic, Nothing compares equal to String.Empty, so a null text also takes the
        ' warning branch.
        If t = String.Empty Then
            AppHelper.ShowFormattedMessage(e(1026), MsgBoxStyle.Exclamation, e(857))
        Else
            Dim f As String
            Using sdlg As New SaveFileDialog
                With sdlg
                    .InitialDirectory = AppHelper.AppPaths.Doc
                    .DefaultExt = "rtf"
                    .Filter = "Rich Text (*.rtf)|*.rtf"
                    .ShowDialog()
                    f = .FileName
                    .Dispose()
                End With
                If f = String.Empty Then Exit Sub
            End Using
            Cursor.Current = Cursors.WaitCursor
            Using sw As New StreamWriter(f)
                ' t is written unchanged, so the .rtf file holds rich text only if t already
                ' contains RTF markup.
                sw.Write(t)
                sw.Close()
                sw.Dispose()
            End Using
            Cursor.Current = Cursors.Arrow
            ' Unlike the other exports, this confirmation is built from a(41), the path and a(42)
            ' rather than from a translated e() key.
            AppHelper.ShowFormattedMessage(a(41) & f & a(42), MsgBoxStyle.Information, e(857))
        End If

    End Sub

#End Region ' Import/Export

End Module
