Partial Class Frm852

    Private Function TranslateText(ByVal Text As String) As String
        Return AppHelper.Translate(Text)
    End Function

    Private Function DMsgBox(ByVal Message As String, ByVal Style As MsgBoxStyle, ByVal Title As String) As MsgBoxResult
        Return AppHelper.ShowFormattedMessage(Message, Style, Title)
    End Function

    ''' <summary>
    ''' Exports the table of the current tab (Excel, text or XML, as chosen in DlgExcel).
    ''' </summary>
    Private Sub DRptPrint(ByVal Table As DataTable)
        AppHelper.ExportDataTable(Table)
    End Sub

    ''' <summary>
    ''' Applies the stored caption, width and visibility of the column.
    ''' </summary>
    Private Sub DataType(ByVal Column As DataGridViewColumn)
        AppHelper.ApplyColumnSettings(Column)
    End Sub

End Class
