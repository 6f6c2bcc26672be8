Imports Digital
Imports Digital.Controls
Imports Digital.Database

Public Class RecordSearchForm3
    Inherits Digital.Forms.FrmGraphics

    ''' <summary>
    ''' Shared database helper; Frm07_InitControl starts it on form load, and each search then
    ''' reuses it to run the query and fill the grid.
    ''' </summary>
    Private Oper As New DBase

#Region "Private"


    ''' <summary>
    ''' Handles the base form's OnTranslate event and replaces each control's caption with its
    ''' translated text.
    ''' </summary>
    Private Sub MyTranslate(ByRef ctr As Control) Handles MyBase.OnTranslate

        ctr.Text = AppHelper.Translate(ctr.Text)

    End Sub

#End Region

#Region "Event"

    Private Sub Frm07_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Frm07_InitControl()

    End Sub

    Private Sub OpenButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenButton.Click

        If Grid.SelectedRows.Count = 1 Then

            Dim CurrentCode As String
            Dim Child As DetailForm = New DetailForm

            ' Only one row can be open at a time; its "Data" cell value is passed to the detail
            ' form as the record code.
            CurrentCode = Grid.SelectedRows(0).Cells("Data").Value

            Child.CurrentCode = CurrentCode

            AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), Child, False)
        Else
            AppHelper.ShowFormattedMessage("Selezionare una riga.", MsgBoxStyle.Exclamation, String.Empty)
        End If

    End Sub

    Private Sub GenerateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateButton.Click

        If Grid.SelectedRows.Count > 0 Then

            Dim COde As String = String.Empty
            Dim i As Int32
            Dim Child As MoneyBatchForm

            ' Joins the "Data" cell of every grid row, not only the selected ones, with "|"
            ' separators; rows A, B and C build "A|B|C|".
            For i = 0 To Grid.RowCount - 1
                COde += Grid.Rows(i).Cells("Data").Value.ToString & "|"
            Next

            ' Drops the trailing "|", so "A|B|C|" becomes "A|B|C".
            COde = COde.Substring(0, COde.Length - 1)


            Child = New MoneyBatchForm

            Child.Values = COde
            AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), Child, False)
        Else

            AppHelper.ShowFormattedMessage("Selezionare almeno una riga.", MsgBoxStyle.Exclamation, String.Empty)


        End If


    End Sub

    Private Sub FindButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindButton.Click

        FindButton_Click()

    End Sub

    Private Sub ExcelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExcelButton.Click

        ' Nothing to export before the first search; the cast expects the grid's source to be a
        ' DataTable.
        If Me.Grid.DataSource Is Nothing Then Exit Sub
        AppHelper.ExportDataTable(CType(Grid.DataSource, DataTable))

    End Sub

#End Region

#Region "Procedure"

    Private Sub FindButton_Click()

        Dim Ctr As Control
        Dim Obj As ItemObject
        Dim Sel As String

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim Sql As String = "Select *From SchedaU "

        ' Each control's Tag names the column it filters, and each filled control appends one "and
        ' ..." condition to the query.
        For Each Ctr In CtrlList


            If TypeOf Ctr Is ComboBoxEx Then
                Obj = CType(Ctr, ComboBoxEx).SelectedItem

                ' The combo tagged "Compreso" is handled by value: "0" adds no condition, while
                ' "1" and "2" require an exact match.
                If Ctr.Tag <> "Compreso" Then
                    If Not Obj Is Nothing Then

                        If Obj.Data <> String.Empty Then Sql = Sql & "and " & Ctr.Tag & " like '%" & Obj.Data.Replace("'", "''") & "%' "

                    End If
                Else

                    Select Case Obj.Data
                        Case "0"
                        Case "1"
                            Sql = Sql & "And Compreso = '1' "
                        Case "2"
                            Sql = Sql & "And Compreso = '2' "
                    End Select
                End If
            End If


            If TypeOf Ctr Is DateBox Then
                Sel = CType(Ctr, DateBox).DateValue
                ' The value is placed right after the Tag inside quotes, so the Tag must carry the
                ' column and its comparison operator, for example "Col >= " with value X giving
                ' "and Col >= 'X' ".
                If Sel <> String.Empty Then Sql = Sql & "and " & Ctr.Tag & "'" & Sel & "' "
            End If

            ' Text boxes without a Tag are skipped; NumberBox controls are left to the branch
            ' below.
            If TypeOf Ctr Is TextBox And Not TypeOf Ctr Is NumberBox And Ctr.Tag <> String.Empty Then

                Sel = CType(Ctr, TextBox).Text.Trim

                If Sel <> String.Empty Then Sql = Sql & "and " & Ctr.Tag & " like '%" & Sel.Replace("'", "''") & "%' "

            End If

            If TypeOf Ctr Is NumberBox Then
                Sel = CType(Ctr, NumberBox).Text
                ' The number is appended unquoted right after the Tag, so here too the Tag
                ' supplies the operator.
                If Sel <> String.Empty Then Sql = Sql & "and " & Ctr.Tag & Sel
            End If


        Next

        ' When either distance box is filled, the record must also have a matching row in
        ' schedaue.
        If TextBoxEx2.Text.Trim <> String.Empty Or TextBoxEx3.Text.Trim <> String.Empty Then

            Sql += "And exists (Select ID From schedaue Where ("


            If TextBoxEx2.Text.Trim <> String.Empty Then
                Sql = Sql & "DistanzaCentro_ like '%" & TextBoxEx2.Text.Trim.Replace("'", "''") & "%' And "
            End If

            If TextBoxEx3.Text.Trim <> String.Empty Then
                Sql = Sql & "DistanzaLinea_ like '%" & TextBoxEx3.Text.Trim.Replace("'", "''") & "%' And "
            End If

            ' Removes the trailing "And " (four characters), so "...like '%x%' And " ends as
            ' "...like '%x%' ".
            Sql = Sql.Substring(0, Sql.Length - 4)
            ' Links the inner rows to the outer record when the first 11 characters of IDGuid
            ' equal Guidref_.
            Sql += ") AND (SUBSTRING(IDGuid,1,11)=Guidref_)) "

        End If

        Sql = Sql & "order by localita_ asc, VerificaData_ asc"

        Oper.FillSchema = False
        Oper.SQL(Sql)

        AppHelper.LoadGridFromDatabase(Grid, Oper)

        ' Shows how many rows the last query returned.
        GraphicLabel2.Text = Oper.Rows & " rows"


        System.Windows.Forms.Cursor.Current = Cursors.Arrow

    End Sub

    Private Sub Frm07_InitControl()

        ' Must run before any query on Oper, which is why the load handler calls this method
        ' first.
        Oper.Start(ApplicationData.DbEnv)

        'Fill GUI

        'Type
        ComboBox1.LoadData("select t.descrizione_ as text, t.localita_ as data from localit_ as t where  t.descrizione_<>'' order by t.descrizione_")
        ComboBox2.LoadData("select t.nome_ as text, t.id as data from userTable as t where tableid=3042 order by Nome_")
        ' The item values "1", "2" and "0" match the Case branches in FindButton_Click; index 0
        ' selects "Compreso" by default.
        ComboBox3.Items.Add(New ItemObject(AppHelper.Translate("Compreso"), "1"))
        ComboBox3.Items.Add(New ItemObject(AppHelper.Translate("Non Compreso"), "2"))
        ComboBox3.Items.Add(New ItemObject(AppHelper.Translate("Qualsiasi"), "0"))
        ComboBox3.SelectedIndex = 0

        'Date
        DateBox1.DateValue = Today.ToShortDateString
        ' Each date box is first set to today and then emptied below, so it starts blank and adds
        ' no filter until the user picks a date.
        DateBox2.DateValue = Today.ToShortDateString
        DateBox3.DateValue = Today.ToShortDateString
        DateBox4.DateValue = Today.ToShortDateString

        'Cleaning date
        DateBox1.DateValue = String.Empty
        DateBox2.DateValue = String.Empty
        DateBox3.DateValue = String.Empty
        DateBox4.DateValue = String.Empty

        'NumberBox
        NumberBox1.Text = String.Empty
        NumberBox2.Text = String.Empty

    End Sub

#End Region

End Class
