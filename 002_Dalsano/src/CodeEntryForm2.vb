' Binds the form to its table and fills NumberBox1 from form events: the next table sequence when
' insert/modify reports True, and "-1" with read-only on new data. Translation events pass each
' control's text through AppHelper.Translate.
Partial Public Class CodeEntryForm2
    Inherits Digital.Forms.FrmBase

    Public Sub New()
        InitializeComponent()
        TableName = "Tab602Estumulatori"
    End Sub

    Private Sub FillInfo(ByVal e As Boolean) Handles Me.OnInsertModifyData
        If e Then
            NumberBox1.Value = AppHelper.GetNextSequence(TableName)
        End If
    End Sub

    Private Sub FillInfo() Handles Me.OnNewData
        NumberBox1.Value = "-1"
        NumberBox1.ReadOnly = True
    End Sub

    Private Sub FillInfo(ByRef ctrl As Control) Handles Me.OnTranslate
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub

End Class
