''' <summary>
''' A sheet of two-column rows, added one row per pAddRecord call and saved as an Excel file,
''' built on Digital's ExcelObject.
''' </summary>
Public Class ExcelFile

    Private _Excel As New Digital.Office.ExcelObject
    Private _Row As Integer

    Public Sub pAddRecord(ByVal Name As String, ByVal Value As String)
        If _Row = 0 Then _Excel.Start()
        _Row += 1
        _Excel.CellText(_Row, 1, Name)
        _Excel.CellText(_Row, 2, Value)
    End Sub

    Public Sub Save(ByVal FileName As String)
        If _Row = 0 Then _Excel.Start()
        _Excel.Save(FileName)
        _Excel.Dispose()
        _Row = 0
    End Sub

End Class
