' Data-entry form over FrmBase for the CodiceMat table that numbers records from a per-table
' sequence and passes the control captions it is handed through AppHelper.Translate.
Imports Digital.Forms

Public Class NumberedRecordDialog
    Inherits FrmBase
    Public Sub New()
        Me.InitializeComponent()
        TableName = "CodiceMat"
    End Sub

    Private Sub InsertModifyData(ByVal IsInsert As Boolean) Handles MyBase.OnInsertModifyData
        If IsInsert Then
            ' Only inserts draw the next number; a modification keeps the existing value.
            NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
        End If
    End Sub
    Private Sub NewData() Handles MyBase.OnNewData
        NumberBox1.Value = CStr(-1)
        NumberBox1.ReadOnly = True
    End Sub
    Private Sub Translate(ByRef ctrl As Control) Handles MyBase.OnTranslate
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub
End Class
