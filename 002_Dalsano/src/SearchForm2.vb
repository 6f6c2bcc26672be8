Option Explicit On
Option Infer Off

Imports Digital
Imports Digital.Controls
Imports Digital.Database
Imports Digital.ApplicationData


''' <summary>
''' Lets the user filter rows of a taxes table, list the matches in a grid, open the selected row in
''' another child form, or export the results. On Load, InitForm starts the shared DB object, clears
''' the date filters and loads the combo box. FindButton then calls Fill, which builds a WHERE
''' clause from the filter controls in GroupBox1, runs it through DB and loads the grid. OpenButton
''' reads a cell of the one selected row to choose which form to open, and passes it the row's
''' Code_Value.
''' </summary>
Public Class SearchForm2

#Region " Code Added by the Form's designer "
    ''' <summary>
    ''' Shared by InitForm, which starts it, and Fill, which queries it and reads Rows, so Fill
    ''' depends on Load having run first.
    ''' </summary>
    Dim DB As New DBase
    Public Sub New()
        MyBase.New()
        ' El Script de inicialización del formulario adicione cualquier 
        ' otro código que requiera para su inicialización debajo de esta llamada
        InitializeComponent()
    End Sub
#End Region

#Region " Código Específico del Formulario "

    ''' <summary>
    ''' The base form raises this for its controls, and each control's text is replaced by its
    ''' translation.
    ''' </summary>
    Private Sub TranslateControls(ByRef Ctrl As Control) Handles MyBase.OnTranslate

        Ctrl.Text = AppHelper.Translate(Ctrl.Text)

    End Sub

    Private Sub SearchForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitForm()
    End Sub

    Private Sub OpenButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenButton.Click
        ' Only exactly one selected row opens a form; no selection or several selected rows show a
        ' warning instead.
        If Grid.SelectedRows.Count = 1 Then
            ' This cell value only chooses the branch; each branch rereads Code from the
            ' Code_Value column and hands it to the new form as CurrentCode.
            Dim Code As String = CStr(Grid.SelectedRows(0).Cells("").Value)
            Dim CustomerFrm As CustomerForm
            Dim DocumentFrm As DocumentForm
            Dim DocumentSearchFrm As DocumentSearchForm
            Dim CodeSearchFrm As CodeSearchForm
            Dim ReportListFrm As ReportListForm
            Select Case Code
                Case ""
                    CustomerFrm = New CustomerForm
                    Code = CStr(Grid.SelectedRows(0).Cells("Code_Value").Value)
                    CustomerFrm.CurrentCode = Code
                    ' The child form is opened under the MDI parent, cast to MainMdiForm.
                    AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), CustomerFrm, False)
                Case ""
                    DocumentFrm = New DocumentForm
                    Code = CStr(Grid.SelectedRows(0).Cells("Code_Value").Value)
                    DocumentFrm.CurrentCode = Code
                    AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), DocumentFrm, False)
                Case ""
                    DocumentSearchFrm = New DocumentSearchForm
                    Code = CStr(Grid.SelectedRows(0).Cells("Code_Value").Value)
                    DocumentSearchFrm.CurrentCode = Code
                    AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), DocumentSearchFrm, False)
                Case ""
                    CodeSearchFrm = New CodeSearchForm
                    Code = CStr(Grid.SelectedRows(0).Cells("Code_Value").Value)
                    CodeSearchFrm.CurrentCode = Code
                    AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), CodeSearchFrm, False)
                Case ""
                    ReportListFrm = New ReportListForm
                    Code = CStr(Grid.SelectedRows(0).Cells("Code_Value").Value)
                    ReportListFrm.CurrentCode = Code
                    AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), ReportListFrm, False)
            End Select
        Else
            AppHelper.ShowFormattedMessage("", MsgBoxStyle.Exclamation, "")
        End If
    End Sub

    Private Sub FindButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindButton.Click
        Fill()
    End Sub

    Private Sub ToExcel(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExcelButton.Click
        ' Nothing is exported before the grid has a data source; the cast expects that source to
        ' be a DataTable.
        If Me.Grid.DataSource Is Nothing Then Exit Sub
        AppHelper.ExportDataTable(CType(Grid.DataSource, DataTable))
    End Sub

    ''' <summary>
    ''' Each filter control in GroupBox1 adds a condition on the column named by its Tag, and empty
    ''' filters are skipped. For example, a combo box with Tag x and data A'B gives "where (x =
    ''' 'A''B') and (1 = 1)".
    ''' </summary>
    Private Sub Fill()

        Cursor.Current = Cursors.WaitCursor

        Dim W As Control
        Dim V As ItemObject
        Dim D As String
        Dim S As String = "select * from public.tbtax_taxes where"

        For Each W In Me.GroupBox1.Controls
            If TypeOf W Is ComboBoxEx Then
                V = DirectCast(DirectCast(W, ComboBoxEx).SelectedItem, ItemObject)
                If Not V Is Nothing Then
                    ' Doubling single quotes keeps the value inside the SQL string literal.
                    If V.Data <> String.Empty Then S = S & " (" & W.Tag & " = '" & V.Data.Replace("'", "''") & "') and "
                End If
            End If
            If TypeOf W Is DateBox Then
                D = DirectCast(W, DateBox).DateValue
                ' A date box adds a condition only when its DateValue is non-empty, and the column
                ' is cast with ::date first.
                If D <> String.Empty Then S = S & " (" & W.Tag & "::date = #" & D & "#) and "
            End If
            If TypeOf W Is TextBox Then
                D = DirectCast(W, TextBox).Text
                If D <> String.Empty Then S = S & " (" & W.Tag & " = #" & D.Replace("'", "''").Replace("#", "''") & "#) and "
            End If
        Next

        ' Each condition ends in "and", so this term closes the clause; with no filters the query
        ' returns every row.
        S += " (1 = 1) "

        DB.FillSchema = False
        DB.SQL(S)
        AppHelper.LoadGridFromDatabase(Me.Grid, DB)
        ' For example, with 12 rows the label reads "Documents Found: 12", after the @X@
        ' placeholder in the translated text is replaced.
        Me.GraphicLabel2.Text = AppHelper.Translate("Documents Found: @X@").Replace("@X@", CStr(DB.Rows))
        Cursor.Current = Cursors.Arrow

    End Sub

    Private Sub InitForm()
        ' The connection must start before any Fill call, and this runs from Load.
        DB.Start(DbEnv)
        Dim W As Control
        ' Each date box is set to today and then cleared, so it adds no date condition in Fill
        ' until the user picks a date.
        For Each W In Me.GroupBox1.Controls
            If TypeOf W Is DateBox Then
                DirectCast(W, DateBox).Value = CDate(Today.ToShortDateString)
                DirectCast(W, DateBox).DateValue = String.Empty
            End If
        Next

        Me.ComboBox1.LoadData("Tax_Root")

        Me.DateBox1.DateValue = Today.ToShortDateString
        Me.DateBox2.DateValue = Today.ToShortDateString
        Me.DateBox3.DateValue = Today.ToShortDateString
        Me.DateBox4.DateValue = Today.ToShortDateString
        Me.DateBox1.DateValue = String.Empty
        Me.DateBox2.DateValue = String.Empty
        Me.DateBox3.DateValue = String.Empty
        Me.DateBox4.DateValue = String.Empty
    End Sub

#End Region

End Class
