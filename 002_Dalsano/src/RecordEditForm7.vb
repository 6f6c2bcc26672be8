' Handles the events of an edit form whose grid lists rows from Method and whose two combos list
' users and NoSend entries. Choosing an entry in ComboBoxEx1 reloads ComboBoxEx2 through
' AppHelper.ReloadLinkedCombo.
Imports Digital

Public Class RecordEditForm7

    Public Sub New()
        InitializeComponent()
        TableName = ""
    End Sub

    Private Sub InsertModifyData(ByVal e As Boolean) Handles Me.OnInsertModifyData
        ' A sequence number is fetched only when the flag is True; on False the box keeps its
        ' value.
        If e = True Then NumberBox1.Value = AppHelper.GetNextSequence(TableName)
    End Sub

    Private Sub LoadData() Handles Me.OnLoadData
        AppHelper.ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "H_Company", rs.GetValue(ComboBoxEx2.Tag))
    End Sub

    Private Sub NewData() Handles Me.OnNewData
        ' -1 marks a record that has no number yet, and the box is locked so the user cannot type
        ' one.
        NumberBox1.Value = -1
        NumberBox1.ReadOnly = True
    End Sub

    Private Sub LoadGrid(ByRef z As DataTable) Handles MyBase.OnLoadGrid
        ' This local rs shadows the rs read in LoadData. The table is copied before CloseDb so the
        ' returned table does not depend on the closed connection.
        Dim rs As New Database.DBase
        rs.Start(ApplicationData.DbEnv)
        rs.SQL("SELECT O_Code, O_ID AS O_ID1, * FROM Method")
        z = rs.GetDataTable.Copy
        rs.CloseDb()
        rs = Nothing
    End Sub

    Private Sub LoadCombo() Handles Me.OnSetControls
        ComboBoxEx1.LoadData("SELECT O_ID, H_Company FROM V_DalsanoUsers ORDER BY H_Company")
        ComboBoxEx2.LoadData("SELECT O_ID, H_NoSend FROM NoSend ORDER BY H_Name1")
    End Sub

    Private Sub Translate(ByRef TT As Control) Handles Me.OnTranslate
        TT.Text = AppHelper.Translate(TT.Text)
    End Sub

    Private Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        ' ChangeByCode skips the reload while the selection is being set by code, so only the
        ' user's picks refill ComboBoxEx2.
        If ChangeByCode = False Then
            AppHelper.ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "H_Company", CType(ComboBoxEx1.SelectedItem, Controls.ItemObject).Data)
        End If
    End Sub

End Class
