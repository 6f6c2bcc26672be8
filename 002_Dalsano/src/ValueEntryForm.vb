Imports Digital

Public Class ValueEntryForm
    Public Sub New()

        ' Chiamata richiesta da  Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata InitializeComponent().
        TableName = "tb_cfgTypeClosing"

    End Sub

    Private Sub FrmBaseOnInsertModifyData(ByVal isnew As Boolean) Handles MyBase.OnInsertModifyData
        If isnew Then
            ' The code is drawn at save, not when the blank record opens, and only for new
            ' records.
            Me.NumberBox1.Value = AppHelper.GetNextSequence(TableName)
        End If
    End Sub

    Private Sub FrmBaseOnNewData() Handles MyBase.OnNewData
        ' Read-only placeholder until that save.
        Me.NumberBox1.Value = -1
        Me.NumberBox1.ReadOnly = True
    End Sub

    Private Sub CodeToDescription(ByRef e As Control) Handles MyBase.OnTranslate
        e.Text = AppHelper.Translate(e.Text)
    End Sub

End Class
