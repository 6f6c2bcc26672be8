''' <summary>
''' Entry form for the cfgclasse table: a new record shows -1 in a read-only number box, which the
''' insert/modify handler replaces with the next sequence value when its flag is True.
''' </summary>
Public Class TableEntryForm

    Private Sub New_OnInsertModifyData(ByVal e As Boolean) Handles MyBase.OnInsertModifyData
        If (e) Then
            NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
        End If

    End Sub

    Private Sub New_OnNewData() Handles MyBase.OnNewData
        ' Read-only, so users never type their own key.
        NumberBox1.Value = CStr(-1)
        NumberBox1.ReadOnly = True
    End Sub

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        TableName = "cfgclasse"
    End Sub

    Private Sub NumberBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumberBox2.LostFocus
        ' Only in new or modify mode, so browsing never overwrites TextBox2.
        If Status = FormStatus.NewData Or Status = FormStatus.ModifyData Then
            Dim Ut As New LookupTables
            TextBox2.Text = Ut.LeftString(CDbl(NumberBox2.Value)).ToUpper
        End If
    End Sub

    Private Sub Translate(ByRef Control As System.Windows.Forms.Control) Handles MyBase.OnTranslate
        ' Each caption is passed through AppHelper.Translate in place.
        Control.Text = AppHelper.Translate(Control.Text)
    End Sub

End Class
