' Fills in the form's numeric key and its combo box list: a new record shows -1 in a read-only
' box, and saving an insert replaces it with the table's next sequence value.
Imports Digital.Forms

Public Class RecordEditForm5
    Inherits FrmBase

    Public Sub New()
        InitializeComponent()
        TableName = StringTable.Resolve(-1070090010)
    End Sub

    Private Sub FrmInsertModifyData(ByVal Insert As Boolean) Handles Me.OnInsertModifyData
        If Insert Then
            ' Only inserts draw a sequence value, so modifying keeps the key already shown.
            Me.NumberBox1.Value = AppHelper.GetNextSequence(TableName)
        End If
    End Sub

    Private Sub FrmNewData() Handles Me.OnNewData
        Me.NumberBox1.Value = -1
        Me.NumberBox1.ReadOnly = True
    End Sub

    Private Sub LoadNotificationList() Handles Me.OnSetControls
        Me.ComboBox1.LoadData(StringTable.Resolve(-1070084169))
    End Sub

    Private Sub FrmTranslate(ByRef Control As System.Windows.Forms.Control) Handles Me.OnTranslate
        Control.Text = AppHelper.Translate(Control.Text)
    End Sub

End Class
