' Stand-in for the Excel automation server (COM "Excel.Application", late bound by Digital.Office.ExcelObject):
' only the members that file calls. CreateObject("Excel.Application") finds this class by its full name when
' Excel.dll sits in the application folder. Cells are kept in memory; SaveAs writes the active sheet as CSV
' text and Workbooks.Open reads such a file back.
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace Excel

    Public Class Application

        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks(Me)
        Private MySelection As Range

        Friend ReadOnly Property ActiveSheet As Worksheet
            Get
                Return Workbooks.Active.Worksheets.Active
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Workbooks.Active.Worksheets
            End Get
        End Property

        ' All the cells of the active sheet.
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(ActiveSheet, 1, 1, Excel.Range.MaxRow, Excel.Range.MaxColumn)
            End Get
        End Property

        Public Function Range(ByVal Address As String) As Excel.Range
            Return ActiveSheet.Range(Address)
        End Function

        Public Property Selection As Range
            Get
                Return MySelection
            End Get
            Friend Set(ByVal value As Range)
                MySelection = value
            End Set
        End Property

        Public Sub Quit()
            Workbooks.List.Clear()
            MySelection = Nothing
        End Sub

    End Class

    Public Class Workbooks

        Friend ReadOnly App As Application
        Friend ReadOnly List As New List(Of Workbook)
        Private Made As Integer

        Friend Sub New(ByVal app As Application)
            Me.App = app
        End Sub

        ' The workbook added or opened last is the active one.
        Friend ReadOnly Property Active As Workbook
            Get
                Return List(List.Count - 1)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Workbook
            Get
                If TypeOf Index Is String Then Return List.Find(Function(b) String.Compare(b.Name, Index, True) = 0)
                Return List(CInt(Index) - 1)
            End Get
        End Property

        Public Function Add() As Workbook
            Made += 1
            Dim book As New Workbook(Me, "Book" & Made)
            book.Worksheets.Add()
            List.Add(book)
            Return book
        End Function

        ' Reads a CSV file (as SaveAs writes it) into a new workbook with one sheet named after the file.
        Public Function Open(ByVal FileName As String) As Workbook
            Dim book As New Workbook(Me, Path.GetFileName(FileName))
            Dim sheet = book.Worksheets.Add()
            sheet.Name = Path.GetFileNameWithoutExtension(FileName)
            Dim sep = CultureInfo.CurrentCulture.TextInfo.ListSeparator
            Dim text = File.ReadAllText(FileName)
            Dim row = 1, col = 1, i = 0
            Dim field As New StringBuilder
            Dim quoted = False
            While i < text.Length
                Dim ch = text(i)
                If quoted Then
                    If ch = """"c AndAlso i + 1 < text.Length AndAlso text(i + 1) = """"c Then
                        field.Append(ch) : i += 1
                    ElseIf ch = """"c Then
                        quoted = False
                    Else
                        field.Append(ch)
                    End If
                ElseIf ch = """"c Then
                    quoted = True
                ElseIf String.CompareOrdinal(text, i, sep, 0, sep.Length) = 0 Then
                    If field.Length > 0 Then sheet.Cell(row, col).Value = field.ToString
                    field.Clear() : col += 1 : i += sep.Length - 1
                ElseIf ch = vbCr OrElse ch = vbLf Then
                    If field.Length > 0 Then sheet.Cell(row, col).Value = field.ToString
                    field.Clear() : col = 1 : row += 1
                    If ch = vbCr AndAlso i + 1 < text.Length AndAlso text(i + 1) = vbLf Then i += 1
                Else
                    field.Append(ch)
                End If
                i += 1
            End While
            If field.Length > 0 Then sheet.Cell(row, col).Value = field.ToString
            List.Add(book)
            Return book
        End Function

    End Class

    Public Class Workbook

        Friend ReadOnly Books As Workbooks
        Friend Name As String
        Public ReadOnly Property Worksheets As Sheets

        Friend Sub New(ByVal books As Workbooks, ByVal name As String)
            Me.Books = books
            Me.Name = name
            Worksheets = New Sheets(Me)
        End Sub

        Public Sub Close()
            Books.List.Remove(Me)
        End Sub

        ' Writes the cells of the active sheet, as displayed, as CSV text with the culture's list separator.
        Public Sub SaveAs(ByVal FileName As String)
            Dim sheet = Worksheets.Active
            Dim sep = CultureInfo.CurrentCulture.TextInfo.ListSeparator
            Using w As New StreamWriter(FileName, False, New UTF8Encoding(True))
                For r = 1 To sheet.LastRow
                    For c = 1 To sheet.LastColumn
                        If c > 1 Then w.Write(sep)
                        Dim t = New Range(sheet, r, c, r, c).Text
                        If t.Contains(sep) OrElse t.Contains("""") OrElse t.Contains(vbCr) OrElse t.Contains(vbLf) Then
                            t = """" & t.Replace("""", """""") & """"
                        End If
                        w.Write(t)
                    Next
                    w.Write(vbCrLf)
                Next
            End Using
            Name = Path.GetFileName(FileName)
        End Sub

        ' Prints the active sheet on the default printer, laid out with its PageSetup and column widths.
        Public Sub PrintOut()
            Dim sheet = Worksheets.Active
            Dim setup = sheet.PageSetup
            Dim row = 1
            Using doc As New Printing.PrintDocument, f As New System.Drawing.Font("Arial", 10)
                doc.DefaultPageSettings.Landscape = (setup.Orientation = 2)
                ' Margins are in points; PrintDocument wants hundredths of an inch.
                doc.DefaultPageSettings.Margins.Left = CInt(setup.LeftMargin * 100 / 72)
                doc.DefaultPageSettings.Margins.Right = CInt(setup.RightMargin * 100 / 72)
                AddHandler doc.PrintPage,
                    Sub(s, e)
                        Dim zoom = CSng(setup.Zoom / 100)
                        e.Graphics.ScaleTransform(zoom, zoom)
                        Dim y = e.MarginBounds.Top / zoom
                        While row <= sheet.LastRow AndAlso y + f.Height <= e.MarginBounds.Bottom / zoom
                            Dim x = e.MarginBounds.Left / zoom
                            For c = 1 To sheet.LastColumn
                                e.Graphics.DrawString(New Range(sheet, row, c, row, c).Text, f, Brushes.Black, x, y)
                                ' A column width counts characters of the standard font, about 7 pixels each.
                                x += CSng(sheet.Width(c) * 7)
                            Next
                            y += f.Height
                            row += 1
                        End While
                        e.HasMorePages = row <= sheet.LastRow
                    End Sub
                doc.Print()
            End Using
        End Sub

    End Class

End Namespace
