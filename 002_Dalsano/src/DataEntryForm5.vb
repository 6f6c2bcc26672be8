Public Class DataEntryForm5


#Region " Constructors "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.TableName = "tNewRevision"
    End Sub

    Private Sub OnInsertModifyDataHandler(ByVal isNew As Boolean) Handles Me.OnInsertModifyData
        ' Insert new record
        If isNew Then
            ' A new record's placeholder -1 is replaced here, at save time, by the next sequence
            ' value for this table.
            NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
        End If
    End Sub


    Private Sub OnNewDataHandler() Handles Me.OnNewData
        ' Set default new field value
        NumberBox1.Value = CStr(-1)
        ' The code is assigned on save, so the user must not type one.
        NumberBox1.ReadOnly = True
    End Sub

    Private Sub OnSetControlsHandler() Handles Me.OnSetControls
        ComboBox1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Tecnica"), "1"))
        ComboBox1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Ammnistrativa"), "2"))
        ComboBox1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Tecnico-Amministrativa"), "3"))

    End Sub

    Private Sub DoTranslate(ByRef ctrl As Control) Handles Me.OnTranslate
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub

#End Region

End Class
