' Edits records of the table set in the constructor and shows their related rows. On load it
' queries a type table and a branch table, lists the type rows and builds a three-level tree from
' both. New records clear the list and tree, and an insert takes its key from the next sequence
' value.
Imports Digital
Imports Digital.Controls
Imports Digital.ApplicationData
Imports Digital.Database

Public Class ItemBrowserForm

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.TableName = Tabelle.tbl_Cimitero

    End Sub

#Region "Private"

    Private Sub SetControls() Handles MyBase.OnSetControls

        ComboBoxEx3.LoadData(Tabelle.tbl_ClientiModelli)

    End Sub

    Private Sub Translate(ByRef ctr As System.Windows.Forms.Control) Handles MyBase.OnTranslate
        ctr.Text = AppHelper.Translate(ctr.Text)

    End Sub

    Private Sub InsertModifyData(ByVal IsNew As Boolean) Handles MyBase.OnInsertModifyData

        If IsNew Then
            ' Only new records get a sequence key; edits keep their value.
            Me.NumberBox1.Value = AppHelper.GetNextSequence(TableName)
        End If

    End Sub

    Private Sub LoadData() Handles MyBase.OnLoadData

        Dim db As New DBase
        Dim ds As New DataSet
        Dim dt(2) As DataTable

        db.Start(DbEnv)

        db.SQL("SELECT * FROM [" & Tabelle.tbl_CimiteroTipo & "] WHERE [IdCimitero]" & RecordSet.GetValue("IdCimiteroTipo"))
        dt(0) = db.GetDataTable.Copy

        ' dt(2) is a second copy of the same result for the list. Its Tabelle.tbl_Cimitero column
        ' is dropped there only, because dt(0) still needs it for the relation and the tree
        ' filter.
        dt(2) = db.GetDataTable.Copy
        dt(2).Columns.Remove(Tabelle.tbl_Cimitero)

        Me.ListView1.DataSource(dt(2))

        db.SQL("SELECT * FROM [" & Tabelle.tbl_CimiteroRami & "] WHERE [IdCimitero]" & RecordSet.GetValue("IdCimiteroTipo"))
        dt(1) = db.GetDataTable.Copy
        dt(1).TableName = "RCimiteroRami"

        ds.Tables.Add(dt(0))
        ds.Tables.Add(dt(1))

        Dim rel As DataRelation

        ' The relation pairs two columns in each table, so both results must contain them.
        rel = New DataRelation("Table", New DataColumn() {dt(0).Columns(Tabelle.tbl_Cimitero), dt(0).Columns("IdCimiteroTipo")}, New DataColumn() {dt(1).Columns(Tabelle.tbl_Cimitero), dt(1).Columns("IdCimiteroTipo")})
        ds.Relations.Add(rel)

        FillTree(ds)

        db.CloseDb()
        db = Nothing

    End Sub

    Private Sub NewData() Handles MyBase.OnNewData
        ' The key shows -1 and cannot be typed until an insert assigns a sequence value.
        Me.NumberBox1.Value = -1
        Me.NumberBox1.ReadOnly = True

        Me.ListView1.Items.Clear()

        Me.TreeView1.Nodes.Clear()
    End Sub

    Private Sub OpenRami(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The button's Tag names the child form to open in the MDI parent.
        AppHelper.OpenChildFormByName(CType(Me.ParentForm, MainMdiForm), CStr(CType(sender, Button).Tag))

    End Sub

    Private Sub FillTree(ByVal ds As DataSet)

        Dim rw As DataRow
        Dim rws As DataRow()
        Dim rw1 As DataRow
        Dim t1Node As TreeNode
        Dim t2Node As TreeNode
        Dim t3Node As TreeNode

        t1Node = New TreeNode

        Me.TreeView1.Nodes.Clear()

        t1Node.Text = AppHelper.Translate("DATI RAMI IMPOSTATI")

        ' If Tables(0) is empty, the root node is added with no children.
        For Each rw In ds.Tables(0).Rows
            t2Node = New TreeNode
            t2Node.Text = CStr(rw("Denominazione"))
            t1Node.Nodes.Add(t2Node)

            ' Each child is matched on both key values of the current row.
            rws = ds.Tables(1).Select(CStr("[IdCimitero] = " & rw(Tabelle.tbl_Cimitero) & " AND [IdCimiteroTipo] = " & rw("IdCimiteroTipo")))

            For Each rw1 In rws
                t3Node = New TreeNode
                t3Node.Text = CStr(rw1("Denominazione"))
                t2Node.Nodes.Add(t3Node)

            Next

        Next

        Me.TreeView1.Nodes.Add(t1Node)

    End Sub

    Private Sub Ridim(ByRef sender As System.Windows.Forms.ColumnHeader) Handles ListView1.OnColumnAdding
        AppHelper.ApplyHeaderSettings(sender)
    End Sub
#End Region

End Class
