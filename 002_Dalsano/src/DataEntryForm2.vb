Public Class DataEntryForm2
    Sub New()
        MyBase.New()
        InitializeComponent()
        ' TableName also keys the sequence lookup in FrmInsertModifyData.
        Me.TableName = "刊例客戶"
    End Sub

    Private Sub FrmInsertModifyData(ByVal doit As Boolean) Handles Me.OnInsertModifyData
        If doit Then
            ' Only when doit is true does the record get a new number from the table's sequence;
            ' otherwise its existing number is kept.
            Me.IdNumberBox.Value = CStr(AppHelper.GetNextSequence(Me.TableName))
        End If
        ' Runs on every save, whatever doit is.
        RecordSet.SetValue("合約備註", Me.TypeComboBox.Text)
    End Sub

    Private Sub FrmNewData() Handles Me.OnNewData
        ' New records show -1 in a locked box until a save with doit true assigns the real number.
        IdNumberBox.Value = CStr(-1)
        IdNumberBox.ReadOnly = True
    End Sub

    Private Sub FrmSetControls() Handles Me.OnSetControls
        Me.TypeComboBox.LoadData("刊例客戶")
    End Sub

    Private Sub FrmTranslate(ByRef ctl As Control) Handles Me.OnTranslate
        ctl.Text = AppHelper.Translate(ctl.Text)
    End Sub
End Class
