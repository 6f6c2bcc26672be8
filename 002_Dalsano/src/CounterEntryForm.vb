Imports Digital

Public Class CounterEntryForm

    Public Sub New()

        ' Chiamata richiesta da  Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata InitializeComponent().
        TableName = "tb_ConfRequest"

    End Sub

    Private Sub CodeToDescription(ByRef e As Control) Handles MyBase.OnTranslate
        e.Text = AppHelper.Translate(e.Text)
    End Sub

    Private Sub FrmBaseOnInsertModifyData(ByVal isnew As Boolean) Handles MyBase.OnInsertModifyData
        If isnew Then
            ' Only new records get a sequence number; edited records keep their existing code.
            Me.NumberBox1.Value = AppHelper.GetNextSequence(TableName)
        End If
    End Sub

    Private Sub FrmBaseOnNewData() Handles MyBase.OnNewData
        ' Placeholder until save assigns the real code; read-only so the user cannot type one.
        Me.NumberBox1.Value = -1
        Me.NumberBox1.ReadOnly = True
    End Sub


End Class
