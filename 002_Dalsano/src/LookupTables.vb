' Contains two nested buffer classes. The private WorkBuffers runs Initialize from its
' constructor. The public DigitBuffers holds arrays for words, units and tens, and its constructor
' fills a character array with the digits 0 to 9.
Partial Public NotInheritable Class LookupTables

    Partial Private NotInheritable Class WorkBuffers
        Private _units(19) As String
        Private _tens(9) As String

        Public Sub New()
            Initialize()
        End Sub
    End Class

    Public NotInheritable Class DigitBuffers
        ''' <summary>
        ''' A Visual Basic array bound is the highest index, so this array has 1004 slots and the
        ''' two below have 21 and 11.
        ''' </summary>
        Private _words(1003) As String
        Private _units(20) As String
        Private _tens(10) As String
        Private _flag As Boolean
        Private _digits As Char()

        Public Sub New()
            With Me
                ._digits = New Char() {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}
            End With
        End Sub
    End Class

End Class
