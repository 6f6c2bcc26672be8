Partial Public NotInheritable Class DateCode

    ' The code has 16 characters: 2 of the sender id, 3 of the issuer id, the day (2 digits),
    ' the month letter, the year (2 digits), the first letter of the type, the 4-character folio
    ' and a check character computed from the first 15.

    ''' <summary>
    ''' The code for the two ids, the date, the type and the 4-character folio; "" when any part
    ''' is missing or the folio does not have 4 characters.
    ''' </summary>
    Public Function SearchCode(ByVal rfcEnvio As String, ByVal RFCEmisor As String, ByVal fecha As DateTime, ByVal tipoComprobante As String, ByVal folioString As String) As String
        Dim d As New DateCode(rfcEnvio, RFCEmisor, fecha, folioString, tipoComprobante)
        If d._isValid Then Return d._code
        Return String.Empty
    End Function

    ''' <summary>
    ''' The months 1 to 12 as the letters A to L.
    ''' </summary>
    Private Shared Function mesLetra(ByVal Month As Integer) As String
        Return Chr(Asc("A"c) + Month - 1)
    End Function

    Private Function DateToCode(ByVal rfcEnvio As String, ByVal RFCEmisor As String, ByVal fecha As DateTime, ByVal tipoComprobante As String, ByVal folio As String) As String
        Dim s As String = Letters(rfcEnvio, 2) & Letters(RFCEmisor, 3) & _
                          Me._day.ToString("00") & Me._monthLetter & Me._year.ToString("00") & _
                          Letters(tipoComprobante, 1) & folio
        Return s & CheckChar(s)
    End Function

    ''' <summary>
    ''' True for a 16-character code whose last character is the check character of the rest.
    ''' </summary>
    Private Shared Function IsValidCode(ByVal Code As String) As Boolean
        If Len(Code) <> 16 Then Return False
        Return Mid(Code, 16, 1) = CheckChar(Left(Code, 15))
    End Function

    ' The first Count letters and digits of Text in capitals, padded with X.
    Private Shared Function Letters(ByVal Text As String, ByVal Count As Integer) As String
        Dim s As String = String.Empty
        For Each c As Char In UCase(Text)
            If Char.IsLetterOrDigit(c) Then s &= c
            If s.Length = Count Then Exit For
        Next
        Return s.PadRight(Count, "X"c)
    End Function

    ' Weighted sum of the character codes (weight = position) modulo 36, as 0-9 or A-Z.
    Private Shared Function CheckChar(ByVal Text As String) As String
        Const Digits As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim Sum As Integer
        For i As Integer = 1 To Len(Text)
            Sum += i * AscW(Mid(Text, i, 1))
        Next
        Return Digits.Substring(Sum Mod 36, 1)
    End Function

End Class
