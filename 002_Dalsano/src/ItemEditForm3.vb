Imports Digital.Forms
Imports Digital.Controls

Public Class ItemEditForm3
       Public Sub New()
           InitializeComponent()
           ' TableName also serves as the sequence key when a new record is inserted.
           TableName = StringTable.Resolve(-1070102853)
       End Sub

       Private Sub Translate(ByRef Control As Control) Handles Me.OnTranslate
           Control.Text = AppHelper.Translate(Control.Text)
       End Sub
       Private Sub Form_InsertModifyData(ByVal IsNew As Boolean) Handles Me.OnInsertModifyData
           If IsNew Then
               ' A new record gets its number from the next sequence value for TableName.
               NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
           End If

           RecordSet.SetValue("BANCA", DropDown1.Text)
       End Sub
       Private Sub Form_LoadData() Handles Me.OnLoadData
           If RecordSet.Rows > 0 Then
               ' Doubling single quotes lets the IBAN code sit inside the SQL string literal, and
               ' only the matching bank row is loaded before it is selected.
               DropDown1.LoadData("SELECT * FROM banche WHERE " + DropDown1.ValueMember + " = '" + RecordSet.GetValue("CODICE_IBAN").Replace("'", "''") + "'")
               DropDown1.SelectItemByData(RecordSet.GetValue("CODICE_IBAN"))
           End If
       End Sub

       Private Sub Form_NewData() Handles Me.OnNewData
           ' The value -1 stays until insert assigns the sequence number, and read-only stops the
           ' user typing one.
           NumberBox1.Value = -1
           NumberBox1.ReadOnly = True
       End Sub

   End Class
