' Edit form for the s_nacionalidades table that shows a read-only placeholder number on new
' records, replaces it with the table's next sequence value when inserting, and translates control
' captions.
Imports Digital.Controls
Imports Digital.Forms
Public Class RecordEditForm9
    Inherits FrmBase
    Public Sub New()
        InitializeComponent()
        TableName = "s_nacionalidades"
    End Sub

    Private Sub InsertModifyData(ByVal bIsNew As Boolean) Handles MyBase.OnInsertModifyData
        If bIsNew Then
            ' Only new records take the next sequence value; modified records keep their existing
            ' number.
            GetNumberBox.Value = AppHelper.GetNextSequence(TableName)
        End If
    End Sub

    Private Sub NewData() Handles MyBase.OnNewData
        ' -1 holds the place until InsertModifyData assigns the real number; read-only stops the
        ' user typing one.
        GetNumberBox.Value = -1
        GetNumberBox.ReadOnly = True
    End Sub

    Private Sub Translate(ByRef ctrl As Control) Handles MyBase.OnTranslate
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub
End Class
