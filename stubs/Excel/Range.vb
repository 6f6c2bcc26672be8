' Stand-in for the Excel automation server: a block of cells of a sheet, with its font and borders.
Imports System.Text

Namespace Excel

    Public Class Range

        ' The sheet size of the Excel the caller was written for (its widest range is "A:IV").
        Friend Const MaxRow As Integer = 65536
        Friend Const MaxColumn As Integer = 256
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly Row1, Column1, Row2, Column2 As Integer
        Private ReadOnly FitColumns As Boolean

        Friend Sub New(ByVal sheet As Worksheet, ByVal row1 As Integer, ByVal column1 As Integer, ByVal row2 As Integer, ByVal column2 As Integer, Optional ByVal fitColumns As Boolean = True)
            Me.Sheet = sheet
            Me.Row1 = row1
            Me.Column1 = column1
            Me.Row2 = row2
            Me.Column2 = column2
            Me.FitColumns = fitColumns
        End Sub

        ' "A1", "B2:D5", "A:IV" (whole columns) or "3:4" (whole rows); "$" marks are ignored.
        Friend Shared Function Parse(ByVal sheet As Worksheet, ByVal address As String) As Range
            Dim parts = address.Replace("$", "").ToUpper.Split(":"c)
            Dim r1, c1, r2, c2 As Integer
            Ref(parts(0), r1, c1)
            Ref(parts(parts.Length - 1), r2, c2)
            Return New Range(sheet, If(r1 = 0, 1, r1), If(c1 = 0, 1, c1), If(r2 = 0, MaxRow, r2), If(c2 = 0, MaxColumn, c2))
        End Function

        Private Shared Sub Ref(ByVal s As String, ByRef row As Integer, ByRef column As Integer)
            For Each ch In s.Trim
                If Char.IsLetter(ch) Then column = column * 26 + Asc(ch) - 64 Else row = row * 10 + Asc(ch) - 48
            Next
        End Sub

        ' The cells of the range, made as needed; whole rows or columns stop at the last used one.
        Friend Iterator Function Area() As IEnumerable(Of Cell)
            Dim lastRow = If(Row2 = MaxRow, Sheet.LastRow, Row2)
            Dim lastColumn = If(Column2 = MaxColumn, Sheet.LastColumn, Column2)
            For r = Row1 To lastRow
                For c = Column1 To lastColumn
                    Yield Sheet.Cell(r, c)
                Next
            Next
        End Function

        ' The upper-left cell, which gives the values read from the range.
        Friend Function First() As Cell
            Return If(Sheet.Find(Row1, Column1), New Cell)
        End Function

        Public Property Value As Object
            Get
                ' A range of several cells gives only its upper-left value here, whereas Excel
                ' returns a two-dimensional array of all the values.
                Return First.Value
            End Get
            Set(ByVal value As Object)
                ' On whole rows or columns the value reaches only up to the last used row and
                ' column, whereas Excel fills every cell of the block.
                For Each c In Area() : c.Value = value : Next
            End Set
        End Property

        ' Formulas are not evaluated, so a cell's formula is the text it holds.
        Public ReadOnly Property Formula As String
            Get
                Return If(First.Value Is Nothing, "", CStr(First.Value))
            End Get
        End Property

        ' The value as displayed with the cell's number format.
        Public ReadOnly Property Text As String
            Get
                Dim c = First()
                If c.Value Is Nothing Then Return ""
                Dim f = c.NumberFormat
                If TypeOf c.Value Is Date AndAlso f <> "General" Then Return CDate(c.Value).ToString(DateFormat(f))
                If f <> "General" AndAlso f <> "@" AndAlso Not TypeOf c.Value Is String AndAlso IsNumeric(c.Value) Then
                    Return CDbl(c.Value).ToString(f)
                End If
                Return CStr(c.Value)
            End Get
        End Property

        ' Excel writes months as m, and minutes as m after h or before s; .NET wants M for months.
        Private Shared Function DateFormat(ByVal f As String) As String
            Dim sb As New StringBuilder
            Dim i = 0
            While i < f.Length
                Dim j = i
                While j < f.Length AndAlso Char.ToLower(f(j)) = "m"c
                    j += 1
                End While
                If j = i Then
                    sb.Append(f(i))
                    i += 1
                Else
                    Dim minute = f.Substring(0, i).TrimEnd(":"c, " "c).ToLower.EndsWith("h") OrElse f.Substring(j).TrimStart(":"c, " "c).ToLower.StartsWith("s")
                    sb.Append(If(minute, "m"c, "M"c), j - i)
                    i = j
                End If
            End While
            Return sb.ToString
        End Function

        Public Property NumberFormat As String
            Get
                Return First.NumberFormat
            End Get
            Set(ByVal value As String)
                For Each c In Area() : c.NumberFormat = value : Next
            End Set
        End Property

        Public Property HorizontalAlignment As Integer
            Get
                Return First.HorizontalAlignment
            End Get
            Set(ByVal value As Integer)
                For Each c In Area() : c.HorizontalAlignment = value : Next
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public ReadOnly Property Borders As Borders
            Get
                Return New Borders(Me)
            End Get
        End Property

        ' Excel keeps only the upper-left value of merged cells.
        Public Sub Merge()
            ' Nothing marks the block as merged, unlike Excel, which afterwards treats it as one
            ' cell.
            Dim keep = Sheet.Cell(Row1, Column1)
            For Each c In Area()
                If c IsNot keep Then c.Value = Nothing
            Next
        End Sub

        Public Sub [Select]()
            Sheet.Owner.Book.Books.App.Selection = Me
        End Sub

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Sheet, Row1, Column1, Row2, Column2, True)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Sheet, Row1, Column1, Row2, Column2, False)
            End Get
        End Property

        ' Columns get the width of their longest displayed text in the range. Row heights are not kept, so
        ' Rows.Autofit has nothing to change.
        Public Sub Autofit()
            ' A range taken from neither Columns nor Rows fits its columns here, while Excel
            ' raises an error for AutoFit on such a range.
            If Not FitColumns Then Return
            Dim widths As New Dictionary(Of Integer, Double)
            For Each k In Sheet.Data.Keys
                Dim r = CInt(k \ 65536), c = CInt(k Mod 65536)
                If r >= Row1 AndAlso r <= Row2 AndAlso c >= Column1 AndAlso c <= Column2 Then
                    Dim w As Double = 0
                    widths.TryGetValue(c, w)
                    ' The width counts only the characters of the displayed text and ignores font
                    ' name, size and bold, which Excel's AutoFit measures.
                    widths(c) = Math.Max(w, New Range(Sheet, r, c, r, c).Text.Length)
                End If
            Next
            For Each c In widths.Keys
                If widths(c) > 0 Then Sheet.Widths(c) = widths(c) + 1
            Next
        End Sub

        Public Property ColumnWidth As Double
            Get
                Return Sheet.Width(Column1)
            End Get
            Set(ByVal value As Double)
                For c = Column1 To Column2 : Sheet.Widths(c) = value : Next
            End Set
        End Property

    End Class

    Public Class Font

        Private ReadOnly Owner As Range

        Friend Sub New(ByVal owner As Range)
            Me.Owner = owner
        End Sub

        Public Property Name As String
            Get
                Return Owner.First.FontName
            End Get
            Set(ByVal value As String)
                For Each c In Owner.Area() : c.FontName = value : Next
            End Set
        End Property

        Public Property Size As Double
            Get
                Return Owner.First.FontSize
            End Get
            Set(ByVal value As Double)
                For Each c In Owner.Area() : c.FontSize = value : Next
            End Set
        End Property

        Public Property Bold As Boolean
            Get
                Return Owner.First.Bold
            End Get
            Set(ByVal value As Boolean)
                For Each c In Owner.Area() : c.Bold = value : Next
            End Set
        End Property

        Public Property ColorIndex As Integer
            Get
                Return Owner.First.ColorIndex
            End Get
            Set(ByVal value As Integer)
                For Each c In Owner.Area() : c.ColorIndex = value : Next
            End Set
        End Property

    End Class

    Public Class Borders

        Private ReadOnly Owner As Range

        Friend Sub New(ByVal owner As Range)
            Me.Owner = owner
        End Sub

        Public Property Weight As Integer
            Get
                Return Owner.First.BorderWeight
            End Get
            Set(ByVal value As Integer)
                For Each c In Owner.Area() : c.BorderWeight = value : Next
            End Set
        End Property

    End Class

    ' One cell: its value and format. The defaults are Excel's (General format, xlGeneral alignment,
    ' automatic color, no border).
    Friend Class Cell
        Public Value As Object
        Public NumberFormat As String = "General"
        Public HorizontalAlignment As Integer = 1
        Public FontName As String = "Arial"
        Public FontSize As Double = 10
        Public Bold As Boolean
        Public ColorIndex As Integer = -4105
        Public BorderWeight As Integer
    End Class

End Namespace
