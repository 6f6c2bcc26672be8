Public Class CounterEntryForm2
    Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Add cualquier inicialización después de la llamada a  InitializeComponent().
        TableName = "TAREAS"
    End Sub
    Private Sub INSERT_MODIFY_DATA(ByVal modal As Boolean) Handles MyBase.OnInsertModifyData
        If modal Then
            ' Replaces the -1 placeholder set in NEW_DATA with the next sequence value for
            ' TableName, but only when modal is True.
            NumberBox1.Value = AppHelper.GetNextSequence(TableName)
        End If
    End Sub
    Private Sub NEW_DATA() Handles MyBase.OnNewData
        NumberBox1.Value = -1
        NumberBox1.ReadOnly = True
    End Sub
    Private Sub TRANSLATE(ByRef SendingControl As System.Windows.Forms.Control) Handles MyBase.OnTranslate
        SendingControl.Text = AppHelper.Translate(SendingControl.Text)
    End Sub
End Class
