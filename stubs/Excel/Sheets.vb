' Stand-in for the Excel automation server: the sheets of a workbook, each holding its cells in memory.

Namespace Excel

    Public Class Sheets

        Friend ReadOnly Book As Workbook
        Friend ReadOnly List As New List(Of Worksheet)
        Friend Active As Worksheet

        Friend Sub New(ByVal book As Workbook)
            Me.Book = book
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                ' An unknown sheet name gives Nothing here, unlike Excel, which raises a
                ' subscript-out-of-range error.
                If TypeOf Index Is String Then Return List.Find(Function(s) String.Compare(s.Name, Index, True) = 0)
                Return List(CInt(Index) - 1)
            End Get
        End Property

        ' Without Before or After the new sheet goes before the active one. The new sheet becomes active.
        Public Function Add(Optional ByVal Before As Object = Nothing, Optional ByVal After As Object = Nothing) As Worksheet
            Dim n = 1
            While List.Exists(Function(s) String.Compare(s.Name, "Sheet" & n, True) = 0)
                n += 1
            End While
            Dim sheet As New Worksheet(Me, "Sheet" & n)
            If After IsNot Nothing Then
                List.Insert(List.IndexOf(After) + 1, sheet)
            ElseIf Before IsNot Nothing Then
                List.Insert(List.IndexOf(Before), sheet)
            Else
                List.Insert(Math.Max(0, List.IndexOf(Active)), sheet)
            End If
            Active = sheet
            Return sheet
        End Function

    End Class

    Public Class Worksheet

        Friend ReadOnly Owner As Sheets
        Public Property Name As String
        Public ReadOnly Property PageSetup As New PageSetup
        ' Cells by row * 65536 + column, and column widths in characters.
        Friend ReadOnly Data As New Dictionary(Of Long, Cell)
        Friend ReadOnly Widths As New Dictionary(Of Integer, Double)

        Friend Sub New(ByVal owner As Sheets, ByVal name As String)
            Me.Owner = owner
            Me.Name = name
        End Sub

        Friend Function Cell(ByVal Row As Integer, ByVal Column As Integer) As Cell
            Dim c As Cell = Nothing
            If Not Data.TryGetValue(Row * 65536L + Column, c) Then
                c = New Cell
                Data(Row * 65536L + Column) = c
            End If
            Return c
        End Function

        Friend Function Find(ByVal Row As Integer, ByVal Column As Integer) As Cell
            Dim c As Cell = Nothing
            Data.TryGetValue(Row * 65536L + Column, c)
            Return c
        End Function

        Friend ReadOnly Property LastRow As Integer
            Get
                Dim n = 0
                For Each k In Data.Keys
                    If Data(k).Value IsNot Nothing Then n = Math.Max(n, CInt(k \ 65536))
                Next
                Return n
            End Get
        End Property

        Friend ReadOnly Property LastColumn As Integer
            Get
                Dim n = 0
                For Each k In Data.Keys
                    If Data(k).Value IsNot Nothing Then n = Math.Max(n, CInt(k Mod 65536))
                Next
                Return n
            End Get
        End Property

        ' Excel's standard column width is 8.43 characters.
        Friend Function Width(ByVal Column As Integer) As Double
            Dim w As Double = 8.43
            Widths.TryGetValue(Column, w)
            Return w
        End Function

        Public Sub Delete()
            ' The sheet is removed at once, while Excel asks for confirmation when alerts are on.
            Dim i = Owner.List.IndexOf(Me)
            Owner.List.Remove(Me)
            If Owner.Active Is Me Then Owner.Active = Owner.List(Math.Max(0, i - 1))
        End Sub

        Public Function Range(ByVal Address As String) As Excel.Range
            Return Excel.Range.Parse(Me, Address)
        End Function

        ' Read as a Range; assigning stores the value into that cell.
        Public Property Cells(ByVal Row As Integer, ByVal Column As Integer) As Object
            Get
                Return New Range(Me, Row, Column, Row, Column)
            End Get
            Set(ByVal value As Object)
                Cell(Row, Column).Value = value
            End Set
        End Property

        Public Function Columns(ByVal Index As Integer) As Excel.Range
            Return New Range(Me, 1, Index, Excel.Range.MaxRow, Index)
        End Function

    End Class

    ' Margins in points, Orientation 1 portrait / 2 landscape, Zoom in percent; PrintOut uses them.
    Public Class PageSetup
        Public Property LeftMargin As Double = 54
        Public Property RightMargin As Double = 54
        Public Property Orientation As Integer = 1
        Public Property Zoom As Integer = 100
    End Class

End Namespace
