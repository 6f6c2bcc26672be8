''' <summary>
''' A search form that builds a SQL filter from the tagged controls in CtrlList, loads the matching
''' records into Grid, and shows the row count and the sum of com_amount. Loading starts Db and
''' resets the filters, and Find then adds one condition for each filled control, using the
''' control's Tag as the column part. From the grid, one selected row can be opened in a detail form
''' or in a form chosen by its REC_ID, or the grid's rows can be exported. During an export, the
''' warning and progress events from Exp feed PrintFileName, Count and Bar, and any collected
''' warnings are shown once the export call returns.
''' </summary>
Public Class Frm433

    ''' <summary>
    ''' LoadFilters starts Db, and each Find reuses it; after a Find it also holds the result set
    ''' that is walked to compute the total.
    ''' </summary>
    Private Db As New Digital.Database.DBase
    Private WithEvents Exp As New ReportExporter(ReportExporter.ExportFormat.Excel)

    ''' <summary>
    ''' Collects warning texts raised by Exp during one export, despite its name; it is shown as a
    ''' message afterwards if not empty.
    ''' </summary>
    Private PrintFileName As String
    ''' <summary>
    ''' Number of warning texts appended to PrintFileName so far; it is reset before each export.
    ''' </summary>
    Private Count As Integer

    ''' <summary>
    ''' Runs for controls that the base form does not translate by itself, replacing the visible
    ''' text with its translation.
    ''' </summary>
    Private Sub Translate(ByRef Control As System.Windows.Forms.Control) Handles MyBase.OnTranslate
        'translate not automatic vb.net control
        Control.Text = AppHelper.Translate(Control.Text)
    End Sub
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form
        InitializeComponent()

    End Sub
    Private Sub Frm40301_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Find uses Db, so Db must be started here before any search can run.
        LoadFilters()
    End Sub

    Private Sub DocButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DocButton.Click
        If Grid.SelectedRows.Count = 1 Then
            Dim Req As String = CStr(Grid.SelectedRows(0).Cells("REC_ID").Value)
            ' The hidden REC_ID column picks the form to open, and dui_number is passed to it as
            ' CurrentCode; any other REC_ID value does nothing.
            Select Case Req
                Case "Offer"
                    Dim Frm As New CustomerForm
                    Dim Cd As String = CStr(Grid.SelectedRows(0).Cells("dui_number").Value)
                    Frm.CurrentCode = Cd
                    OpenChildForm(Me.MdiParent, Frm, False)
                Case "Order"
                    Dim Frm As New DocumentForm
                    Dim Cd As String = CStr(Grid.SelectedRows(0).Cells("dui_number").Value)
                    Frm.CurrentCode = Cd
                    OpenChildForm(Me.MdiParent, Frm, False)
                Case "Release"
                    Dim Frm As New DocumentSearchForm
                    Dim Cd As String = CStr(Grid.SelectedRows(0).Cells("dui_number").Value)
                    Frm.CurrentCode = Cd
                    OpenChildForm(Me.MdiParent, Frm, False)
                Case "Report"
                    Dim Frm As New CodeSearchForm
                    Dim Cd As String = CStr(Grid.SelectedRows(0).Cells("dui_number").Value)
                    Frm.CurrentCode = Cd
                    OpenChildForm(Me.MdiParent, Frm, False)
            End Select
        Else
            ShowFormattedMessage("SelectARow", MsgBoxStyle.Exclamation, "Error")
        End If
    End Sub

    Private Sub ExcelButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExcelButton.Click
        If Grid.Rows.Count > 0 Then
            ' CType throws if the grid was bound to anything other than a DataTable.
            ExportDataTable(CType(Grid.DataSource, DataTable))
        Else
            ShowFormattedMessage("ThereAreNoData", MsgBoxStyle.Exclamation, "Error")
        End If
    End Sub
    Private Sub ExportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportButton.Click

        If AccessType = Digital.Forms.FormManager.FormAccess.RO Then
            ShowFormattedMessage("NotAllowed", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End If
        If Grid.SelectedRows.Count = 0 Then
            ShowFormattedMessage("NoRowSelected", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End If
        Dim Dlg As New CodeSelectionDialog
        Dlg.DefaultValues = "Excel"
        If Dlg.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If


        Dim row As DataGridViewRow
        Dim selection As String = Dlg.Selection
        ' Builds the list from the Code column of every grid row, not only the selected ones;
        ' codes 5 and 7 give "(5;7)".
        Dim IdList As String = "("
        For Each row In Grid.Rows
            IdList &= row.Cells("Code").Value.ToString & ";"
        Next
        ' Drops the trailing ";" before closing the bracket; the selection check above guarantees
        ' at least one row.
        IdList = IdList.Substring(0, IdList.Length - 1) & ")"

        ' Resets the warning collector so that messages from an earlier export are not shown
        ' again.
        Count = 0
        Me.PrintFileName = String.Empty
        Me.Bar.Visible = True

        ' Exp raises its progress and warning events while these calls run, so Bar and
        ' PrintFileName are updated before the code below executes.
        Select Case selection
            Case "Excel"
                Exp.ExportTextFiles(IdList)
            Case "Offer"
                Exp.ExportExcel(IdList)
            Case "Report"
                Dim Frmrpt As New InvoicePrintForm

                Frmrpt.PrintType = "ToGrid"
                Frmrpt.Selection = IdList
                OpenChildForm(Me.MdiParent, Frmrpt, False)
        End Select
        Me.Bar.Visible = False
        If PrintFileName <> String.Empty Then
            ShowFormattedMessage(PrintFileName, MsgBoxStyle.Exclamation, "Error")
        End If

    End Sub

    Private Sub Find_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FindButton.Click
        Find()
    End Sub

    Private Sub Open_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenButton.Click
        If Grid.SelectedRows.Count = 1 Then
            Dim Frm As New DocumentDetailForm
            Frm.IdRecord = CStr(Grid.SelectedRows(0).Cells("Code").Value)
            OpenChildForm(Me.MdiParent, Frm, False)
        Else
            ShowFormattedMessage("SelectARow", MsgBoxStyle.Exclamation, "Error")
        End If

    End Sub

    ''' <summary>
    ''' Despite its name, this handles TextBoxEx3 and lets only the digits 0 to 9 and control keys through.
    ''' </summary>
    Private Sub NumberBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxEx3.KeyPress
        If Not Char.IsControl(e.KeyChar) And (e.KeyChar < "0" Or e.KeyChar > "9") Then
            e.Handled = True
        End If
    End Sub

    Private Sub CountRecord(ByVal Text As String) Handles Exp.RecordWarning
        ' Appends texts while Count is 0 through 10, so at most 11 are kept, separated by
        ' AcapoMsg; later texts only add AcapoEndMsg when the text does not yet contain
        ' AcapoMoreMsg.
        If Count <= 10 Then
            If Count > 0 Then
                PrintFileName &= Digital.ApplicationData.AcapoMsg
            End If
            PrintFileName &= Text
            Count += 1
        Else
            If Not PrintFileName.Contains(Digital.ApplicationData.AcapoMoreMsg) Then
                PrintFileName &= Digital.ApplicationData.AcapoEndMsg
            End If

        End If
    End Sub
    Private Sub Bar_Bar(ByVal Value As Integer, ByVal TotValue As Integer) Handles Exp.ProgressChanged

        ' Maximum is set before Value, because a ProgressBar throws when Value lies outside its
        ' range.
        Me.Bar.Maximum = TotValue
        Me.Bar.Value = Value
    End Sub
    Private Sub Find()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' "1=1" lets every filter below start with " AND" without checking whether it is the
        ' first.
        Dim Condition As String = "WHERE 1=1 "
        Dim Total As Double = 0
        For Each Ctr As Control In CtrlList

            If TypeOf Ctr Is Digital.Controls.DateBox Then
                Dim dte As String = CType(Ctr, Digital.Controls.DateBox).DateValue
                If dte <> String.Empty Then
                    ' Single quotes are doubled so the value stays inside the SQL literal.
                    ' A tag starting with "<=" is an upper bound on the column after it.
                    If CStr(Ctr.Tag).StartsWith("<=") Then
                        Condition = Condition & " AND (" & CStr(Ctr.Tag).Substring(2) & "<='" & dte.Replace("'", "''") & "')"
                    Else
                        Condition = Condition & " AND (" & Ctr.Tag & ">='" & dte.Replace("'", "''") & "')"
                    End If
                End If

            End If
            If TypeOf Ctr Is Digital.Controls.ComboBoxEx Then
                Dim Itm As Digital.Controls.ItemObject = CType(CType(Ctr, Digital.Controls.ComboBoxEx).SelectedItem, Digital.Controls.ItemObject)
                If Itm.Data <> String.Empty Then
                    ' Only the part of the item data before the first "/" is compared; data
                    ' "A1/Desc" gives " AND (col='A1')".
                    Condition += " AND (" & Ctr.Tag & "='" & Itm.Data.Split("/"c)(0).Replace("'", "''") & "')"
                End If
            End If
            If TypeOf Ctr Is Digital.Controls.TextBoxEx And Not TypeOf Ctr Is Digital.Controls.NumberBox Then
                Dim dte As String = CType(Ctr, Digital.Controls.TextBoxEx).Text
                If dte <> String.Empty Then
                    Condition = Condition & " AND (" & Ctr.Tag & " like ' %" & dte.Replace("'", "''") & "%')"
                End If
            End If
            If TypeOf Ctr Is Digital.Controls.NumberBox Then
                Dim dte As String = CType(Ctr, Digital.Controls.NumberBox).Text
                Dim num As Decimal
                ' NumberStyles.None accepts only plain digits, so the Tag must carry both the
                ' column and the operator; Tag "amount>=" with text "100" gives " AND
                ' (amount>=100)".
                If dte <> String.Empty AndAlso Decimal.TryParse(dte, System.Globalization.NumberStyles.None, System.Globalization.CultureInfo.InvariantCulture, num) Then
                    Condition = Condition & " AND (" & Ctr.Tag & dte & ")"
                End If
            End If

        Next


        Condition &= " ORDER BY det_date_from;"
        Db.SQL(Condition)
        LoadGridFromDatabase(Grid, Db)
        Grid.Columns("REC_ID").Visible = False
        Grid.Columns("dui_number").Visible = False

        GraphicLabel2.Text = CStr(Db.Rows) & " Row(s)"
        ' Reads com_amount from the current record and then moves forward, once for each row that
        ' Db reports.
        For i As Integer = 0 To Db.Rows - 1
            Total += Digital.Utils.Utils.CDblEx(Db.GetValue("com_amount"))
            Db.MoveNext()
        Next

        ' The format gives thousands separators and two decimals; 1234.5 shows as "1,234.50".
        TotalLabel.Text = Total.ToString("#,##0.00")


        System.Windows.Forms.Cursor.Current = Cursors.Arrow

    End Sub

    Private Sub LoadFilters()
        Db.Start(Digital.ApplicationData.DbEnv)
        ComboBox2.LoadData("013")
        ' Index 1 makes the second loaded item the default filter value.
        ComboBox2.SelectedIndex = 1
        For Each Ctr As Control In CtrlList
            If TypeOf Ctr Is Digital.Controls.DateBox Then
                CType(Ctr, Digital.Controls.DateBox).DateValue = String.Empty
                CType(Ctr, Digital.Controls.DateBox).Value = Date.Today
            End If
            If TypeOf Ctr Is Digital.Controls.NumberBox Then
                CType(Ctr, Digital.Controls.NumberBox).Text = String.Empty
            End If
        Next

    End Sub

End Class
