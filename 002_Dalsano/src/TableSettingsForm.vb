' Edit form for one table: a new record shows a locked -1, replaced by the table's next sequence
' on insert, and control captions are translated.
Imports Digital
Imports System.Windows.Forms

Public Class TableSettingsForm

    Public Sub New()
        InitializeComponent()
        TableName = StringTable.Resolve(-1070179925)
    End Sub

    Private Sub Cargar(ByVal Nuevo As Boolean) Handles Me.OnInsertModifyData
        If Nuevo Then
            ' Runs only for new rows, so edited records keep their existing number.
            NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
        End If
    End Sub

    Private Sub NuevoRegistro() Handles Me.OnNewData
        NumberBox1.Value = CStr(-1)
        NumberBox1.ReadOnly = True
    End Sub


    Private Sub Traducir(ByRef this As Control) Handles Me.OnTranslate
        this.Text = AppHelper.Translate(this.Text)
    End Sub

End Class
