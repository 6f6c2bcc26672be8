Partial Class Frm998

    Private NotInheritable Class UserTools
        ''' <summary>
        ''' Returns Text as AppHelper.Translate gives it, for this form's UserTools calls.
        ''' </summary>
        Public Shared Function fgetTranslation(ByVal Text As String) As String
            Return AppHelper.Translate(Text)
        End Function
    End Class

End Class
