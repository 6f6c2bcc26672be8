''' <summary>
''' Edits ResponsibleList rows through the base form's events. SetControls reads ODG_ZAP for the
''' current ID into PrevZaposlen, and InsertModifyData writes that value to the record, so it is
''' Nothing unless SetControls ran first.
''' </summary>
Public Class RecordEditForm4
    Inherits Digital.Forms.FrmBase
    Private PrevZaposlen As String
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        Me.TableName = "ResponsibleList"
    End Sub
    Private Sub InsertModifyData(ByVal IsNewData As Boolean) Handles MyBase.OnInsertModifyData
        If IsNewData Then
            Me.IdBox.Value = AppHelper.GetNextSequence(TableName)
        End If
        rs.SetValue("PrevZaposlen", PrevZaposlen)
        rs.ShowErrorMsg = True
    End Sub
    Private Sub NewData() Handles MyBase.OnNewData
        ' IdBox holds -1 until InsertModifyData gives a new record the next sequence value.
        Me.IdBox.Value = -1
        Me.IdBox.ReadOnly = True
    End Sub
    Private Sub SetControls() Handles MyBase.OnSetControls
        ' Single quotes in the ID are doubled so the value stays inside the SQL string literal.
        Dim Sql As String = "" _
        & " SELECT TOP 1 ODG_ZAP" _
        & "   FROM ResponsibleList" _
        & "  WHERE " & " ID='" & Replace(AppHelper.Settings.CurrentId, "'", "''") & "'"
        Me.PrevZaposlen = Digital.Utils.Utils.GetItem(Sql)
    End Sub
    Private Sub Translate(ByRef Con As Control) Handles MyBase.OnTranslate
        Con.Text = AppHelper.Translate(Con.Text)
    End Sub
End Class
