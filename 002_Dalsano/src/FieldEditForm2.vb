''' <summary>
''' Edit form for the ARTICOLI table, driven by base-class events: a new record shows id -1 in a
''' read-only box, an insert replaces it with the table's next sequence value, and combo labels and
''' control captions pass through AppHelper.Translate.
''' </summary>
Public Class FieldEditForm2


    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        TableName = "ARTICOLI"
    End Sub

    Private Sub InsertModifyData(ByVal IsInsert As Boolean) Handles MyBase.OnInsertModifyData
        If IsInsert Then
            ' Only inserts draw a sequence number, so modifications keep the id already shown.
            IdBox.Value = CStr(AppHelper.GetNextSequence(TableName))
        End If
    End Sub

    Private Sub NewRecord() Handles MyBase.OnNewData
        IdBox.Value = CStr(-1)
        IdBox.ReadOnly = True
    End Sub

    Private Sub SetControls() Handles MyBase.OnSetControls
        '<SetComboItems AutoGeneration="On">
        TypeCombo.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("LBLYES"), "1"))
        TypeCombo.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("LBLNO"), "0"))
        ' The three choice entries share one translated label and differ only in their stored
        ' value.
        TypeCombo.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("LBLCHOICE"), "Scelta 1"))
        TypeCombo.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("LBLCHOICE"), "Scelta 2"))
        TypeCombo.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("LBLCHOICE"), "Scelta 3"))
        '</SetComboItems>
    End Sub

    Private Sub Translate(ByRef c As Control) Handles MyBase.OnTranslate
        c.Text = AppHelper.Translate(c.Text)
    End Sub

End Class
