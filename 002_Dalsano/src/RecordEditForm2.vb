' Lets the user view, number and print a single record on top of FrmBase's data handling, reacting
' to its events. IdRecord narrows the record filter at custom init. A new record shows -1 until
' insert replaces it with the next sequence value. Deleting or saving reloads every open
' CalendarForm under the same MDI parent.
Imports Digital.Forms
Imports Digital.Controls

Partial Public Class RecordEditForm2
    Inherits FrmBase

    Public IdRecord As String

    Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        Me.TableName = ""
        Me.StartEmpty = False
    End Sub

    ''' <summary>
    ''' Filter is ByRef, so the assignment reaches the caller; when IdRecord is empty or Nothing,
    ''' the filter passed in stays unchanged.
    ''' </summary>
    Private Sub OnFilterData(ByRef Filter As String) Handles Me.OnCustomInit
        If Me.IdRecord <> String.Empty Then
            Filter = "" & Me.IdRecord
        End If
    End Sub

    Private Sub Form_Translate(ByRef TextLabel As System.Windows.Forms.Control) Handles Me.OnTranslate
        TextLabel.Text = AppHelper.Translate(TextLabel.Text)
    End Sub

    Private Sub Form_DeleteData() Handles Me.OnDeleteData
        UpdateCaller()
    End Sub

    Private Sub Form_InsertModifyData(ByVal NewData As Boolean) Handles Me.OnInsertModifyData
        If NewData Then
            ' Only inserts draw a sequence value for TableName; modifying a record keeps its
            ' existing number.
            Me.NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
        End If
    End Sub

    Private Sub Form_NewData() Handles MyBase.OnNewData
        ' The -1 stays visible until the insert handler replaces it, and read-only keeps the user
        ' from typing a number of their own.
        Me.NumberBox1.Value = CStr(-1)
        Me.NumberBox1.ReadOnly = True
    End Sub

    Private Sub Form_UpdateData(ByVal Saved As Boolean) Handles Me.OnUpdateData
        UpdateCaller()
    End Sub

    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        PrintRecord()
    End Sub

    Public Sub AddData()
        ButtonsClick(1)
    End Sub

    Private Sub PrintRecord()
        ' With no rows there is nothing to print, so the method returns before any report is
        ' built.
        If RecordSet.Rows = 0 Then
            Exit Sub
        End If
        Dim Lines() As String
        Dim Rpt As New Digital.Print.Report(Me.Text)
        Rpt.Orientation = Digital.Print.Report.DocOrientation.Portrait
        If Not Rpt.Init(Me) Then
            Exit Sub
        End If
        Rpt.Title(Me.Text)
        Rpt.NewLine()
        ' Picks the title font if one is set, otherwise the body font, otherwise keeps the current
        ' font.
        If Not FontTitleName = String.Empty And FontTitleSize > 0 Then
            Rpt.Font(FontTitleName, FontTitleSize)
        ElseIf Not FontBodyName = String.Empty And FontBodySize > 0 Then
            Rpt.Font(FontBodyName, FontBodySize)
        End If
        Rpt.PrintString(-1, RecordSet.GetValue("CI_SVIL.SV_DATA") & "" & RecordSet.GetValue("CI_SVIL.SV_DESC"), System.Drawing.FontStyle.Regular, System.Windows.Forms.HorizontalAlignment.Left, 0)
        Rpt.NewLine()
        If Not FontBodyName = String.Empty And FontBodySize > 0 Then
            Rpt.Font(FontBodyName, FontBodySize)
        End If
        Rpt.NewLine()
        Dim Body As String = RecordSet.GetValue("CI_SVIL.SV_TIT").Replace("", "")
        Dim Line As String
        ' Each tab-separated segment prints on its own line indented by 10; text without tabs
        ' prints as one line.
        Lines = Body.Split(New Char() {ControlChars.Tab})
        For Each Line In Lines
            Rpt.PrintString(10, Line, System.Drawing.FontStyle.Regular, System.Windows.Forms.HorizontalAlignment.Left, 0)
            Rpt.NewLine()
        Next
        Rpt.EndPage()
        Rpt.Preview()
        Rpt.EndReport()
    End Sub

    ''' <summary>
    ''' Both delete and save go through here, so open calendars reload their lists after either
    ''' change.
    ''' </summary>
    Private Sub UpdateCaller()
        Dim Frm As Form
        ' Requires MdiParent to be set. Only CalendarForm children are reloaded.
        For Each Frm In Me.MdiParent.MdiChildren
            If TypeOf Frm Is CalendarForm Then
                CType(Frm, CalendarForm).LoadList()
            End If
        Next
    End Sub

End Class
