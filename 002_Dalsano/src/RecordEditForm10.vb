''' <summary>
''' Edits records of the utenti table as handlers for the base form's events: captions are
''' translated, new records start with code -1 and the default box checked, the combo gets two
''' options valued "0" and "1", and saving can assign the next sequence number.
''' </summary>
Public Class RecordEditForm10

    Sub New()
        InitializeComponent()
        TableName = "utenti"
    End Sub

    Private Sub Translate(ByRef obj As System.Windows.Forms.Control) Handles Me.OnTranslate
        obj.Text = AppHelper.Translate(obj.Text)
    End Sub

    Private Sub Form_InsertModifyData(ByVal addInsertCode As Boolean) Handles Me.OnInsertModifyData
        ' Only an insert draws a new number from the table's sequence.
        If addInsertCode Then QuantityBox.Value = CStr(AppHelper.GetNextSequence(TableName))
        Dim item As String
        Dim uso As String = "TBF" & AppHelper.Settings.cp & " AND HLP = "
        item = Digital.Utils.Utils.GetItem(uso)
        RecordSet.SetValue("utenti:des", item)
    End Sub

    Private Sub Insert_Base() Handles Me.OnNewData
        QuantityBox.Value = CStr(-1)
        ' Read-only, so the code comes only from this form's code.
        QuantityBox.ReadOnly = True
        DefaultCheck.Checked = True
    End Sub

    Private Sub SetControls() Handles Me.OnSetControls
        ComboBoxEx1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Lista prezzi di vendita"), "0"))
        ComboBoxEx1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Lista prezzi di costo"), "1"))
    End Sub
End Class
