''' <summary>
''' Builds the designer controls, sets the table name, and translates each control's text when
''' OnTranslate fires.
''' </summary>
Public Class NumberEntryForm

#Region " Init "
    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        TableName = "988"
    End Sub
#End Region

#Region " Translate "
    Private Sub Tr(ByRef e As Control) Handles MyBase.OnTranslate
        ' Overwrites the control's existing text with its translation.
        e.Text = AppHelper.Translate(e.Text)
    End Sub
#End Region

End Class
