''' <summary>
''' Form over the Dalsano_formularios table: base-class events fill its fields, and a new record
''' shows -1 until insertion assigns the table's next sequence number.
''' </summary>
Public Class DataEntryForm
    Inherits Digital.Forms.FrmBase

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()
        TableName = "Dalsano_formularios"
    End Sub

#End Region

#Region " Form events "

    Private Sub DataEntryForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only modal display triggers ButtonsClick(1) on load.
        If Me.Modal Then ButtonsClick(1)
    End Sub

    Private Sub InsertModifyData(ByVal Inserting As Boolean) Handles Me.OnInsertModifyData
        ' Modifying keeps the existing number; only inserts draw one.
        If Inserting Then NumberBox1.Value = AppHelper.GetNextSequence(Me.TableName)
    End Sub

    Private Sub NewData() Handles Me.OnNewData
        ' -1 marks a record not yet numbered.
        NumberBox1.Value = -1
        NumberBox1.ReadOnly = True
        ComboBox1.SelectItemByData(AppHelper.AppPaths.nao)
    End Sub

    Private Sub SetControls() Handles Me.OnSetControls
        ComboBox1.LoadData("Tabelas")
    End Sub

    Private Sub Translate(ByRef ctl As System.Windows.Forms.Control) Handles Me.OnTranslate
        ctl.Text = AppHelper.Translate(ctl.Text)
    End Sub

#End Region
End Class
