' Builds a code from a sender RFC, an issuer RFC, a date, a four-character folio and a receipt
' type. The constructor splits the date into day, month, month letter (through mesLetra) and
' two-digit year. It calls DateToCode only when all four text inputs are non-empty, takes the 16th
' character of the result as the check character, and validates the result with IsValidCode. If
' any input is missing, the code stays empty and _isValid stays False.
Partial Public NotInheritable Class DateCode
    Private _text As String = String.Empty
    Private _senderRfc As String = String.Empty
    Private _issuerRfc As String = String.Empty
    Private _code As String = String.Empty
    Private _day As Short = 0
    Private _month As Short = 0
    Private _monthLetter As String = String.Empty
    Private _year As Short = 0
    Private _folio As String = String.Empty
    Private _checkChar As String = String.Empty
    Private _isValid As Boolean = False
    Private _flag As Boolean = False

    Public Sub New()

    End Sub

    Public Sub New(ByVal rfcEnvio As String, ByVal RFCEmisor As String, ByVal fecha As DateTime, ByVal folioString As String, ByVal tipoComprobante As String)

        Me._senderRfc = rfcEnvio
        Me._issuerRfc = RFCEmisor

        If tipoComprobante = StringTable.Resolve(-1070176520) _
        Or tipoComprobante = StringTable.Resolve(-1070176528) Then
            tipoComprobante = tipoComprobante

        End If

        ' A folio of any other length leaves _folio empty, which means no code is computed; "ab12"
        ' becomes "AB12".
        If Len(folioString) = 4 Then
            Me._folio = UCase(folioString)
        End If

        Me._day = DatePart(DateInterval.Day, fecha)
        Me._month = DatePart(DateInterval.Month, fecha)
        Me._monthLetter = mesLetra(Me._month)
        ' Keeps the last two digits of the year as text and converts them to a Short, so a year
        ' ending in 07 is stored as 7.
        Me._year = Microsoft.VisualBasic.Right(DatePart(DateInterval.Year, fecha), 2)

        If rfcEnvio <> String.Empty And _
        RFCEmisor <> String.Empty And _
        tipoComprobante <> String.Empty And _
        Me._folio <> String.Empty Then

            Me._code = DateToCode(rfcEnvio, RFCEmisor, fecha, tipoComprobante, Me._folio)

            ' Mid counts from 1; if the code is shorter than 16 characters, the check character is
            ' an empty string.
            Me._checkChar = Mid(Me._code, 16, 1)

        End If

        If Me._code <> String.Empty Then
            Me._isValid = IsValidCode(Me._code)
        End If


    End Sub

End Class
