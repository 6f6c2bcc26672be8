''' <summary>
''' Texts, result columns and .NET type names used by the Lookup form.
''' </summary>
Public NotInheritable Class XlatDatabase
    Public Class Constants
        Public Const ConstantsRecordFound As String = " record "
        Public Const ConstantsCode As String = "trovati"
        Public Const ConstantsRowsFound As String = "trovato"
    End Class

    ''' <summary>Positions of the code and short description in the lookup query.</summary>
    Public Class Fields
        Public Const F0080_OutputCode As Integer = 0
        Public Const F0100_DescrShort As Integer = 1
    End Class

    Public Class DTypes
        Public Const [Integer] As String = "System.Int32"
        Public Const [Decimal] As String = "System.Decimal"
        Public Const Logic As String = "System.Boolean"
    End Class
End Class
