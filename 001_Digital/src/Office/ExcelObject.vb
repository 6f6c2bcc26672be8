' Drives a hidden Excel instance through late-bound COM calls to write DataTables into worksheets,
' format cells and pages, read sheets back into DataTables, print and save. Start or Open must
' succeed first, because they fill the Excel, Workbook and Sheet fields. Every cell, format and
' page method then acts on whichever worksheet Sheet points to at call time, and AddSheet,
' SetSheet and the DataSet Import move that pointer. Export and Import report progress cell by
' cell through OnProcessing, and several methods catch COM failures and keep the message for
' LastError instead of throwing. Dispose closes the workbook and quits the application.
Namespace Office
    Public Class ExcelObject
        Public Delegate Sub CellErrorHandler(ByVal Row As Integer, ByVal Col As Integer, ByVal ErrMessage As String)
        Public Delegate Sub ProcessingHandler(ByVal Row As Integer, ByVal Col As Integer)
        Public Delegate Sub SheetProcessingHandler(ByVal Sheet As Integer, ByVal SheetName As String)
        ''' <summary>
        ''' Raised by CellText when writing a cell fails, so a bulk Export carries on past that cell
        ''' instead of stopping.
        ''' </summary>
        Public Event OnCellError As CellErrorHandler
        ''' <summary>
        ''' Raised once per cell by Export, with zero-based DataTable row and column, and by Import,
        ''' with offsets from the start cell, so the first data row reports 1.
        ''' </summary>
        Public Event OnProcessing As ProcessingHandler
        ''' <summary>
        ''' Raised by the DataSet Import before each worksheet is read, with its one-based index and
        ''' its name.
        ''' </summary>
        Public Event OnProcessingSheet As SheetProcessingHandler
        ''' <summary>
        ''' Late-bound COM objects; Sheet is the worksheet that every cell, format and page-setup
        ''' method writes to.
        ''' </summary>
        Private Excel, Workbook, Sheet As Object
        Private LastErr As String
        ''' <summary>
        ''' Worksheet count set by Start and Open and increased by AddSheet; the DataSet Import
        ''' loops over exactly this many sheets.
        ''' </summary>
        Private NumSheet As Integer
        ''' <summary>
        ''' Set only by Start, so Export refuses to run on a workbook loaded with Open.
        ''' </summary>
        Private Initialized As Boolean
        Private MyFontName As String
        Private MyFontSize As String
        ''' <summary>
        ''' Set by either ColumnWidth overload; once true, Export skips its final AutoFit so
        ''' explicit widths are kept.
        ''' </summary>
        Private WidthChanged As Boolean
        ''' <summary>
        ''' Creates a new workbook and trims it to a single sheet so NumSheet can start at 1; any
        ''' COM failure is stored in LastErr and reported as False.
        ''' </summary>
        Public Function Start() As Boolean
            Try
                Excel = CreateObject("Excel.Application")
                Excel.Visible = False
                Workbook = Excel.Workbooks.Add()
                Sheet = Workbook.Worksheets(1)
                ' Deletes the highest-index sheet on each pass until only one remains.
                While (Excel.Workbooks(1).Worksheets.Count > 1)
                    Excel.Workbooks(1).Worksheets(Excel.Workbooks(1).Worksheets.Count).Delete()
                End While
                NumSheet = 1
                Initialized = True
                ' Defaults used by Export for its header row; the FontName and FontSize properties
                ' can replace them after Start.
                MyFontName = Constants.Withoutf8FontName
                MyFontSize = 10
                Return True
            Catch ex As Exception
                LastErr = ex.Message
                Return False
            End Try
        End Function
        Public Sub AddSheet(Optional ByVal Name As String = "")
            ' The current sheet is passed as the After argument, so the new sheet is inserted
            ' after it and becomes the target of later cell calls.
            Sheet = Excel.Worksheets.Add(, Sheet)
            If Name <> String.Empty Then
                Sheet.Name = Name
            End If
            NumSheet += 1
        End Sub
        Public Sub AutoFit()
            ' Works on the application's active sheet and selection rather than on the Sheet
            ' field, fitting every column and row, then selects the Constants.AllColumns range.
            Excel.Cells.Select()
            Excel.Selection.Columns.Autofit()
            Excel.Selection.Rows.Autofit()
            Excel.Range(Constants.AllColumns).Select()
        End Sub
        Public Sub Borders(ByVal Value As String)
            Sheet.Range(Value).Borders.Weight = 1
        End Sub
        Public Sub Merge(ByVal Value As String)
            Sheet.Range(Value).Merge()
        End Sub
        ''' <summary>
        ''' Loads an existing file into a new hidden instance and targets its first worksheet;
        ''' unlike Start it counts the sheets already in the file and leaves Initialized unchanged.
        ''' </summary>
        Public Function Open(ByVal FileName As String) As Boolean
            Try
                Excel = CreateObject("Excel.Application")
                Excel.Visible = False
                Workbook = Excel.Workbooks.Open(FileName)
                Sheet = Workbook.Worksheets(1)
                NumSheet = Excel.Workbooks(1).Worksheets.Count
                Return True
            Catch ex As Exception
                LastErr = ex.Message
                Return False
            End Try
        End Function
        Public Sub CellAlign(ByVal Row As Integer, ByVal Col As Integer, ByVal Value As HorizontalAlignment)
            ' The three numbers are the Excel alignment codes this Select pairs with centre, left
            ' and right; any other HorizontalAlignment value leaves the cell unchanged.
            Select Case Value
                Case HorizontalAlignment.Center
                    Sheet.Cells(Row, Col).HorizontalAlignment = -4108
                Case HorizontalAlignment.Left
                    Sheet.Cells(Row, Col).HorizontalAlignment = -4132
                Case HorizontalAlignment.Right
                    Sheet.Cells(Row, Col).HorizontalAlignment = -4152
            End Select
        End Sub
        Public Sub CellAlign(ByVal Row As Integer, ByVal Col As String, ByVal Value As HorizontalAlignment)
            ' The letter overloads convert the column with Asc(Col) - 64, so only the first
            ' character is read and it must be an uppercase A to Z: "C" gives 67 - 64 = 3.
            CellAlign(Row, Asc(Col) - 64, Value)
        End Sub
        Public Sub CellColor(ByVal Row As Integer, ByVal Col As Integer, ByVal FontColor As Color)
            Sheet.Cells(Row, Col).Font.ColorIndex = ColorIndex(FontColor)
        End Sub
        Public Sub CellColor(ByVal Row As Integer, ByVal Col As String, ByVal FontColor As Color)
            Sheet.Cells(Row, Asc(Col) - 64).Font.ColorIndex = ColorIndex(FontColor)
        End Sub
        Public Sub CellFormat(ByVal Row As Integer, ByVal Col As Integer, ByVal Value As String)
            Sheet.Cells(Row, Col).NumberFormat = Value
        End Sub
        Public Sub CellFormat(ByVal Row As Integer, ByVal Col As String, ByVal Value As String)
            Sheet.Cells(Row, Asc(Col) - 64).NumberFormat = Value
        End Sub
        Public Sub CellInteger(ByVal Row As Integer, ByVal Col As Integer, ByVal Number As Integer)
            ' Resets the format to General first, so a cell earlier marked as text shows the value
            ' as a number.
            Sheet.Cells(Row, Col).NumberFormat = "General"
            Sheet.Cells(Row, Col) = Number
        End Sub
        Public Sub CellInteger(ByVal Row As Integer, ByVal Col As String, ByVal Number As Integer)
            CellInteger(Row, Asc(Col) - 64, Number)
        End Sub
        Public Sub CellDecimal(ByVal Row As Integer, ByVal Col As Integer, ByVal Number As Double)
            ' Writes the value without touching NumberFormat, so the cell keeps whatever format it
            ' already had.
            Sheet.Cells(Row, Col) = Number
        End Sub
        Public Sub CellDecimal(ByVal Row As Integer, ByVal Col As String, ByVal Number As Double)
            CellDecimal(Row, Asc(Col) - 64, Number)
        End Sub
        Public Sub CellDate(ByVal Row As Integer, ByVal Col As Integer, ByVal Value As Date)
            ' Dates from 1 January 1995 on are stored as real Excel dates shown as dd/mm/yyyy;
            ' earlier ones, Date.MinValue included, are written as the culture-dependent text from
            ' Value.ToString.
            If Value >= CDate("01/01/1995") Then
                Sheet.Cells(Row, Col).NumberFormat = "dd/mm/yyyy"
                Sheet.Cells(Row, Col) = Value
            Else
                Sheet.Cells(Row, Col) = Value.ToString
            End If
        End Sub
        Public Sub CellDate(ByVal Row As Integer, ByVal Col As String, ByVal Value As Date)
            CellDate(Row, Asc(Col) - 64, Value)
        End Sub
        Public Sub CellFont(ByVal Row As Integer, ByVal Col As Integer, ByVal FontName As String, ByVal FontSize As Integer, ByVal Bold As Boolean, ByVal FontColor As Color)
            Sheet.Cells(Row, Col).Font.Name = FontName
            Sheet.Cells(Row, Col).Font.Size = FontSize
            Sheet.Cells(Row, Col).Font.Bold = Bold
            Sheet.Cells(Row, Col).Font.ColorIndex = ColorIndex(FontColor)
        End Sub
        Public Sub CellText(ByVal Row As Integer, ByVal Col As Integer, ByVal Text As String)
            Try
                If (Text <> String.Empty) Then
                    ' A value starting with a digit gets the text format "@" before it is written,
                    ' so Excel keeps it as typed; "0123" keeps its leading zero instead of
                    ' becoming 123.
                    If Char.IsDigit(Text.Substring(0, 1)) Then Sheet.Cells(Row, Col).NumberFormat = "@"
                End If
                Sheet.Cells(Row, Col) = Text
            Catch ex As Exception
                ' Failures are reported through OnCellError and not rethrown.
                RaiseEvent OnCellError(Row, Col, ex.Message)
            End Try
        End Sub
        Public Sub CellText(ByVal Row As Integer, ByVal Col As String, ByVal Text As String)
            CellText(Row, Asc(Col) - 64, Text)
        End Sub
        Public Sub CellText(ByVal Row As Integer, ByVal Col As Integer, ByVal Text As String, ByVal FontName As String, ByVal FontSize As Integer, ByVal Bold As Boolean, ByVal FontColor As Color)
            ' The text is written first and the font applied afterwards, so the font settings are
            ' still set when the write failed and was only reported.
            CellText(Row, Col, Text)
            Sheet.Cells(Row, Col).Font.Name = FontName
            Sheet.Cells(Row, Col).Font.Size = FontSize
            Sheet.Cells(Row, Col).Font.Bold = Bold
            Sheet.Cells(Row, Col).Font.ColorIndex = ColorIndex(FontColor)
        End Sub
        Public Sub ClearMemory()
            Try
                ' Lists every process named Constants.ExcelPkgName and ends those with no main
                ' window handle and an empty window title; any error here is swallowed.
                Dim prs() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName(Constants.ExcelPkgName)
                Dim p As System.Diagnostics.Process
                Dim i As Integer
                For i = 0 To prs.Length - 1
                    p = prs(i)
                    If p.MainWindowHandle = IntPtr.Zero And p.MainWindowTitle = String.Empty Then
                        p.Kill()
                    End If
                Next
            Catch ex As Exception
            End Try
        End Sub
        Public Sub ColumnWidth(ByVal Index As Integer, ByVal Width As Double)
            Sheet.Columns(Index).ColumnWidth = Width
            WidthChanged = True
        End Sub
        Public Sub ColumnWidth(ByVal Index As String, ByVal Width As Double)
            Index = Index.ToUpper.Trim()
            Dim ArrayPosition As Integer
            Dim Extra As Integer
            Dim Letter As String
            Dim Number As Integer
            ' Reads the letters as a base-26 number from the right: for "AB", B gives 2 * 26^0 = 2
            ' and A gives 1 * 26^1 = 26, so column 28.
            For ArrayPosition = Index.Length - 1 To 0 Step -1
                Letter = Index.Substring(ArrayPosition, 1)
                Extra = Asc(Letter) - 64
                Number += Extra * 26 ^ (Index.Length - 1 - ArrayPosition)
            Next
            Sheet.Columns(Number).ColumnWidth = Width
            WidthChanged = True
        End Sub
        Private Function ColorIndex(ByVal Value As Color) As Integer
            ' Maps a few named colors to fixed Excel palette indices; any other Color, Black
            ' included, falls through to 1.
            Select Case (Value)
                Case Color.Red
                    Return 3
                Case Color.DarkRed
                    Return 30
                Case Color.Blue
                    Return 5
                Case Color.Green
                    Return 4
                Case Color.Yellow
                    Return 6
                Case Color.Magenta
                    Return 7
                Case Color.Cyan
                    Return 8
                Case Color.Maroon
                    Return 9
                Case Color.DarkGreen
                    Return 10
                Case Color.Violet
                    Return 13
                Case Color.Gray
                    Return 16
                Case Color.LightGray
                    Return 15
                Case Else
                    Return 1
            End Select
        End Function
        ''' <summary>
        ''' Releases the sheet reference, closes the workbook and quits the application, in that
        ''' order; Start or Open must have succeeded, since Workbook and Excel are otherwise
        ''' Nothing.
        ''' </summary>
        Public Sub Dispose()
            Sheet = Nothing
            Workbook.Close()
            Workbook = Nothing
            Excel.Quit()
            Excel = Nothing
        End Sub
        Public Sub Export(ByVal dt As DataTable, ByVal StartRow As Integer, ByVal StartCol As Integer)
            ' Only a workbook made with Start passes; otherwise a message box is shown and nothing
            ' is written.
            If Not Initialized Then
                MsgBox("Error al exportar a Excel", MsgBoxStyle.Critical, Application.CompanyName)
                Exit Sub
            End If
            Dim r, c As Integer
            For c = 0 To dt.Columns.Count - 1
                ' The header goes in StartRow and the data from StartRow + 1.
                CellText(StartRow, StartCol + c, dt.Columns(c).Caption, MyFontName, MyFontSize, True, Color.Black)
            Next
            ' Null cells are left empty but still raise OnProcessing like any other cell.
            For r = 0 To dt.Rows.Count - 1
                For c = 0 To dt.Columns.Count - 1
                    If dt.Rows(r)(c) IsNot DBNull.Value Then
                        ' The column's .NET type name picks the writer; types not matched by the
                        ' Constants cases are converted with CType to String and written as text.
                        Select Case (dt.Columns(c).DataType.ToString)
                            Case Constants.StringFieldType
                                CellText(StartRow + r + 1, StartCol + c, CType(dt.Rows(r)(c), String))
                            Case Constants.CharFieldType, Constants.ShortFieldType
                                CellInteger(StartRow + r + 1, StartCol + c, CType(dt.Rows(r)(c), Integer))
                            Case Constants.LongFieldType, Constants.SingleFieldType
                                CellDecimal(StartRow + r + 1, StartCol + c, CType(dt.Rows(r)(c), Double))
                            Case Constants.DateTimeFieldType
                                CellDate(StartRow + r + 1, StartCol + c, CType(dt.Rows(r)(c), Date))
                            Case Else
                                CellText(StartRow + r + 1, StartCol + c, CType(dt.Rows(r)(c), String))
                        End Select
                    End If
                    RaiseEvent OnProcessing(r, c)
                Next
            Next
            ' AutoFit runs only if no ColumnWidth call has been made on this object.
            If Not WidthChanged Then AutoFit()
        End Sub
        Public Function Import(ByRef dt As DataTable, ByVal StartRow As Integer, ByVal StartCol As Integer) As Boolean
            ' dt is ByRef so a new table can be handed back when Nothing is passed; the table is
            ' named after the current sheet.
            If dt Is Nothing Then dt = New DataTable
            dt.TableName = SheetName
            Try
                Dim Col As Integer = StartCol
                Dim c As String = Sheet.Cells(StartRow, Col).Text
                ' Header cells are read left to right until the first empty one; every column gets
                ' the Constants.StringFieldType type and the displayed Text, so numbers and dates
                ' arrive as formatted strings. A repeated header name makes Columns.Add throw,
                ' which ends the import with False.
                While c <> String.Empty
                    dt.Columns.Add(c, System.Type.GetType(Constants.StringFieldType))
                    Col += 1
                    c = Sheet.Cells(StartRow, Col).Text
                End While
                ' Example: with StartCol 1, headers in A1:C1 and D1 empty, Col stops at 4, so
                ' LastCol is 3.
                Dim LastCol As Integer = Col - 1
                Col = StartCol
                Dim Row As Integer = StartRow + 1
                c = Sheet.Cells(Row, Col).Text
                ' A row is read only while its first column is non-empty, so the first blank cell
                ' there ends the table even if later rows hold data; empty cells in other columns
                ' become empty strings.
                While c <> String.Empty
                    Dim r As DataRow = dt.NewRow
                    For Col = StartCol To LastCol
                        c = Sheet.Cells(Row, Col).Text
                        r.Item(Col - StartCol) = c
                        RaiseEvent OnProcessing(Row - StartRow, Col - StartCol)
                    Next
                    dt.Rows.Add(r)
                    Col = StartCol
                    Row += 1
                    c = Sheet.Cells(Row, Col).Text
                End While
                Return True
            Catch ex As Exception
                ' Columns and rows already added stay in dt when an exception ends the read.
                LastErr = ex.Message
                Return False
            End Try
        End Function
        Public Function Import(ByRef ds As DataSet) As Boolean
            If ds Is Nothing Then ds = New DataSet
            Dim NtDt As DataTable
            Dim Ok As Boolean
            ' Each sheet is made current in turn, so the table name Import assigns follows it, and
            ' Sheet is left on the last sheet processed. Reading stops at the first failing sheet,
            ' and with NumSheet at 0 the result is False.
            For c As Integer = 1 To NumSheet
                Sheet = Excel.Workbooks(1).Worksheets(c)
                SheetName = Sheet.Name
                RaiseEvent OnProcessingSheet(c, SheetName)
                NtDt = New DataTable
                Ok = Import(NtDt, 1, 1)
                If Not Ok Then Exit For
                ds.Tables.Add(NtDt)
            Next
            Return Ok
        End Function
        Public Function GetCell(ByVal Row As Integer, ByVal Col As Integer) As String
            ' Returns the cell's underlying Value converted to String, unlike Import, which reads
            ' the displayed Text.
            Return Sheet.Cells(Row, Col).Value
        End Function
        Public Function GetFormula(ByVal Row As Integer, ByVal Col As Integer) As String
            ' Excel returns the formula text, or the constant itself for a cell without a formula.
            Return Sheet.Cells(Row, Col).Formula
        End Function
        Public Sub LeftMargin(ByVal Value As Integer)
            Sheet.PageSetup.LeftMargin = Value
        End Sub
        Public ReadOnly Property LastError() As String
            Get
                Return LastErr
            End Get
        End Property
        Public Sub Orientation(ByVal Value As Integer)
            Sheet.PageSetup.Orientation = Value
        End Sub
        Private Declare Auto Function SetDefaultPrinter Lib "winspool.drv" (ByVal PrinterName As String) As Boolean
        ''' <summary>
        ''' Makes the named printer the Windows default for the PrintOut call, then restores the
        ''' previous default read from PrinterSettings; an empty name prints to the current default.
        ''' Errors go only to LastErr, as there is no return value.
        ''' </summary>
        Public Sub Print(ByVal PrinterName As String)
            Dim p As New Printing.PrinterSettings()
            Dim OldDflt As String = p.PrinterName
            Try
                If PrinterName <> String.Empty Then SetDefaultPrinter(PrinterName)
                Workbook.PrintOut()
                If PrinterName <> String.Empty Then SetDefaultPrinter(OldDflt)
            Catch ex As Exception
                LastErr = ex.Message
            End Try
        End Sub
        Public Sub RightMargin(ByVal Value As Integer)
            Sheet.PageSetup.RightMargin = Value
        End Sub
        Public Sub Show()
            Excel.Visible = True
        End Sub
        Public Sub SetSheet(ByVal Index As Integer)
            ' Index is Excel's one-based worksheet index; NumSheet is not changed.
            Sheet = Workbook.Worksheets(Index)
        End Sub
        Public Function Save(ByVal FileName As String) As Boolean
            Try
                ' Failures return False with the message kept for LastError.
                Workbook.SaveAs(FileName)
                Return True
            Catch ex As Exception
                LastErr = ex.Message
                Return False
            End Try
        End Function
        Public Property SheetName() As String
            Get
                ' With no sheet set, the getter returns an empty string and the setter does
                ' nothing.
                If Sheet IsNot Nothing Then Return Sheet.Name
                Return String.Empty
            End Get
            Set(ByVal value As String)
                If Sheet IsNot Nothing Then Sheet.Name = value
            End Set
        End Property
        Public ReadOnly Property SheetsCount() As Integer
            Get
                Return NumSheet
            End Get
        End Property
        Public Property FontName() As String
            Get
                Return MyFontName
            End Get
            Set(ByVal Value As String)
                MyFontName = Value
            End Set
        End Property
        Public Property FontSize() As Integer
            Get
                Return MyFontSize
            End Get
            Set(ByVal Value As Integer)
                MyFontSize = Value
            End Set
        End Property
        Public Sub Zoom(ByVal Value As Integer)
            Sheet.PageSetup.Zoom = Value
        End Sub
    End Class
End Namespace
