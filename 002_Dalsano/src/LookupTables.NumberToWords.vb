Partial Public NotInheritable Class LookupTables

    ''' <summary>
    ''' The number written in Italian words, e.g. 2024 gives "duemilaventiquattro". A fraction is
    ''' written as two-digit cents after a slash, as on cheques: 123.45 gives "centoventitre/45".
    ''' </summary>
    Public Function NumberToWords(ByVal Number As Double) As String
        Return New WorkBuffers().Words(Number)
    End Function

    ''' <summary>
    ''' The number in letters (written in words), as NumberToWords.
    ''' </summary>
    Public Function LeftString(ByVal Number As Double) As String
        Return NumberToWords(Number)
    End Function

    Partial Private NotInheritable Class WorkBuffers

        ''' <summary>
        ''' Fills the word tables: _units holds 0 to 19, _tens holds the tens from 20 (index 2).
        ''' </summary>
        Private Sub Initialize()
            Dim u() As String = {"zero", "uno", "due", "tre", "quattro", "cinque", "sei", "sette", "otto", "nove", _
                                 "dieci", "undici", "dodici", "tredici", "quattordici", "quindici", "sedici", "diciassette", "diciotto", "diciannove"}
            Dim t() As String = {"", "dieci", "venti", "trenta", "quaranta", "cinquanta", "sessanta", "settanta", "ottanta", "novanta"}
            u.CopyTo(_units, 0)
            t.CopyTo(_tens, 0)
        End Sub

        Friend Function Words(ByVal Number As Double) As String
            Dim Negative As Boolean = Number < 0
            Number = Math.Abs(Math.Round(Number, 2))
            Dim Whole As Long = CLng(Math.Floor(Number))
            Dim Cents As Integer = CInt(Math.Round((Number - Whole) * 100))
            Dim s As String = IIf(Whole = 0, _units(0), Group(Whole))
            If Cents > 0 Then s &= "/" & Cents.ToString("00")
            If Negative Then s = "meno " & s
            Return s
        End Function

        ' Whole numbers from 1 up: billions, millions, thousands, then the last three digits.
        Private Function Group(ByVal n As Long) As String
            Dim s As String = String.Empty
            Dim Part As Long

            Part = n \ 1000000000L
            If Part > 0 Then s &= IIf(Part = 1, "unmiliardo", Group(Part) & "miliardi")
            n = n Mod 1000000000L

            Part = n \ 1000000L
            If Part > 0 Then s &= IIf(Part = 1, "unmilione", Hundreds(CInt(Part)) & "milioni")
            n = n Mod 1000000L

            Part = n \ 1000L
            If Part > 0 Then s &= IIf(Part = 1, "mille", Hundreds(CInt(Part)) & "mila")
            n = n Mod 1000L

            If n > 0 Then s &= Hundreds(CInt(n))
            Return s
        End Function

        ' 1 to 999.
        Private Function Hundreds(ByVal n As Integer) As String
            Dim s As String = String.Empty
            Dim h As Integer = n \ 100
            Dim r As Integer = n Mod 100
            If h > 0 Then s = IIf(h = 1, "", _units(h)) & "cento"
            If r = 0 Then Return s
            If r < 20 Then Return s & _units(r)
            Dim tens As String = _tens(r \ 10)
            Dim unit As Integer = r Mod 10
            ' The tens lose their last vowel before uno and otto: ventuno, trentotto.
            If unit = 1 Or unit = 8 Then tens = tens.Substring(0, tens.Length - 1)
            If unit = 0 Then Return s & tens
            Return s & tens & _units(unit)
        End Function

    End Class

End Class
