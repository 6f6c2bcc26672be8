''' <summary>
''' Fills in a record form through base-class events: new records show -1 in a read-only number box,
''' and only an insert swaps it for the table's next sequence value.
''' </summary>
Public Class RecordEntryForm2


    Sub New()
        MyBase.New()


        InitializeComponent()


        TableName = StringTable.Resolve(-1070081753)
    End Sub

    Private Sub InsertModifyData(ByVal ins As Boolean) Handles MyBase.OnInsertModifyData
        If ins Then
            NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
        End If
    End Sub

    Private Sub SetNewData() Handles MyBase.OnNewData
        ' -1 stands in the box until an insert assigns the real number.
        NumberBox1.Value = -1
        NumberBox1.ReadOnly = True
    End Sub

    Private Sub SetControls() Handles MyBase.OnSetControls
        ComboBoxEx1.LoadData("Categorie")
    End Sub


    Private Sub TranslateControls(ByRef ctrl As Control) Handles MyBase.OnTranslate
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub
End Class
