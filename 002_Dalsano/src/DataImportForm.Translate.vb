Partial Class DataImportForm

    ''' <summary>
    ''' Translates the caption and the controls of the form.
    ''' </summary>
    Private Overloads Sub Translate()
        AppHelper.TranslateForm(Me)
    End Sub

End Class
