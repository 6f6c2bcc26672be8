Partial Class Frm940

    ''' <summary>
    ''' Hidden-string table Language.String(n) of this form. The strings are not known: String
    ''' returns "" for every key (number or text).
    ''' </summary>
    Private NotInheritable Class Language
        Public Shared Function [String](ByVal Key As Object) As String
            Return String.Empty
        End Function
    End Class

    ''' <summary>
    ''' Shows a message box; Args replace the numbered placeholders of Message
    ''' (AppHelper.ShowFormattedMessage).
    ''' </summary>
    Private Function Warn(ByVal Message As String, ByVal Style As MsgBoxStyle, ByVal Title As String, ByVal ParamArray Args() As String) As MsgBoxResult
        Return AppHelper.ShowFormattedMessage(Message, Style, Title, Args)
    End Function

    ''' <summary>
    ''' Asks the user for a text; an empty string when cancelled.
    ''' </summary>
    Private Function Input(ByVal Prompt As String, ByVal Title As String) As String
        Return InputBox(Prompt, Title)
    End Function

End Class
