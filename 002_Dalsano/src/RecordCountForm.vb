''' <summary>
''' Edits category records through handlers for the form's own events: when controls are set up, it
''' fills the equipment and brand combos; when a record loads, it reloads the second combo as linked
''' to the first by EQUIP_COD; new records start with a -1 number that the next sequence replaces on
''' insert.
''' </summary>
Public Class RecordCountForm

  ' Categories table; equipment and brand lists for the two combos.
  Private Const TB_CAT As String = "TB_CAT"
  Private Const TB_EQ As String = "SELECT * FROM TB_EQ"
  Private Const TB_MAN As String = "SELECT * FROM TB_MAN"

  Public Sub New()
    InitializeComponent()
    ' Sets the table that the sequence is read from on insert.
    TableName = TB_CAT
  End Sub

  Private Sub DoChanges(ByVal insert As Boolean) Handles Me.OnInsertModifyData
    ' On a modify, the existing number stays as it is.
    If insert Then NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
  End Sub

  Private Sub LoadAllData() Handles Me.OnLoadData
    ' Keeps the record's stored value, from the field named by ComboBoxEx2's Tag, as the brand
    ' selection.
    AppHelper.ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "EQUIP_COD", rs.GetValue(ComboBoxEx2.Tag))
  End Sub

  Private Sub NewData() Handles Me.OnNewData
    NumberBox1.Value = -1
    NumberBox1.ReadOnly = True
  End Sub

  Private Sub LoadTablesCombo() Handles Me.OnSetControls
    ComboBoxEx1.LoadData(TB_EQ)
    ComboBoxEx2.LoadData(TB_MAN)
  End Sub

  Private Sub Translate(ByRef c As System.Windows.Forms.Control) Handles Me.OnTranslate
    c.Text = AppHelper.Translate(c.Text)
  End Sub

  Private Sub SetCombo(sender As Object, e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
    ' Only selections not made by code reload ComboBoxEx2.
    If Not ChangeByCode Then
      AppHelper.ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "EQUIP_COD", DirectCast(ComboBoxEx1.SelectedItem, Digital.Controls.ItemObject).Data)
    End If
  End Sub

End Class
