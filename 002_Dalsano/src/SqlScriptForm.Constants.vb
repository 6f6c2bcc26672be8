Partial Class SqlScriptForm

    Private NotInheritable Class DigitalConst
        ''' <summary>Title of the messages of this form.</summary>
        Public Const DIGITAL As String = "Digital"
    End Class

    Private NotInheritable Class ENUM_AP
        ''' <summary>
        ''' The query that reads the sector number (the password of RunScript), a column aliased
        ''' "value". The query is not known: empty, so the sector reads as 0.
        ''' </summary>
        Public Const IDSET As String = ""
    End Class

End Class
