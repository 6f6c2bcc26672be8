''' <summary>
''' Table name and lookup key used by MovePointForm.
''' </summary>
Public NotInheritable Class GetData

    Public NotInheritable Class SQL
        ''' <summary>FrmBase table of the form; the same table _Move reads the geometry from.</summary>
        Public Const Comuni As String = "Comuni"
    End Class

    Public NotInheritable Class Keys
        ''' <summary>Query for Digital.Utils.Utils.GetItem (a column named value): the street id.</summary>
        Public Const Strade As String = "SELECT IdStrada AS value FROM strade"
    End Class

End Class

''' <summary>
''' Field names of the Comuni record shown in MovePointForm.
''' </summary>
Public NotInheritable Class RecordFields
    Public Const ID As String = "ID"
End Class
