' Handles numbering and caption translation like the dialog, but for the Materiali table and its
' sequence.
Imports Digital.Forms

Public Class NumberedRecordForm
    Inherits FrmBase
    Public Sub New()
        Me.InitializeComponent()
        TableName = "Materiali"
    End Sub
    Private Sub InsertModifyData(ByVal IsInsert As Boolean) Handles MyBase.OnInsertModifyData
        If IsInsert Then
            NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
        End If
    End Sub
    Private Sub NewData() Handles MyBase.OnNewData
        ' A read-only -1 placeholder, so the user cannot type the number; an insert replaces it.
        NumberBox1.Value = CStr(-1)
        NumberBox1.ReadOnly = True
    End Sub
    Private Sub Translate(ByRef ctrl As Control) Handles MyBase.OnTranslate
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub
End Class
