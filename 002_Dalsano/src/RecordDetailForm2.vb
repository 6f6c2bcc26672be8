Imports Digital.Database
Imports Digital.Utils
''' <summary>
''' A data-entry form for the "posta" table, driven by lifecycle events that the form raises.
''' OnCustomInit builds the record filter from IdRecord and IdFascicolo. OnInsertModifyData fills
''' the numbering fields before a save, and OnUpdateData then writes a composed code with a check
''' value. OnLoadData refills ItemsListView for the current row. Deletion is split across two
''' events: OnDelete captures the record id into CurrentRecordId and OnDeleteData uses it, so
''' OnDelete must fire first.
''' </summary>
Public Class RecordDetailForm2

    Public IdRecord As String
    Public IdFascicolo As String
    ''' <summary>
    ''' Written only in OnDelete and read only in OnDeleteData, because OnDeleteData receives no
    ''' arguments.
    ''' </summary>
    Dim CurrentRecordId As Integer
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        StartEmpty = True
        TableName = "posta"

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Every open MDI sibling named "Frm701" is refreshed on close, and the cast assumes each of
    ''' them is a DetailForm.
    ''' </summary>
    Private Sub FrmBase_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim frm As Form
        For Each frm In Me.MdiParent.MdiChildren
            If frm.Name = "Frm701" Then
                CType(frm, DetailForm).ReloadData()
            End If
        Next
    End Sub

    Private Sub FrmBase_OnTranslate(ByRef Obj As System.Windows.Forms.Control) Handles Me.OnTranslate
        Obj.Text = AppHelper.Translate(Obj.Text)
    End Sub

    Private Sub FrmBase_OnCustomInit(ByRef Val As String) Handles Me.OnCustomInit
        ' An IdRecord containing ":" filters on id_process, otherwise on num_pratica. For example,
        ' IdRecord "15" with IdFascicolo "3" gives "num_pratica = 15 And idfascicolo = 3". With
        ' both empty, Val is left untouched.
        If Not IdRecord = String.Empty Then
            If IdRecord.Contains(":") Then
                Val = "id_process = " & IdRecord
            Else
                Val = "num_pratica = " & IdRecord
            End If
        End If
        If Not IdFascicolo = String.Empty Then
            ' " And " is added only when the IdRecord clause was written first.
            Val += IIf(Not IdRecord = String.Empty, " And ", String.Empty) & "idfascicolo = " & IdFascicolo
        End If
    End Sub


    Private Sub FrmBase_OnDelete(ByRef Val As Boolean) Handles Me.OnDelete
        CurrentRecordId = CInt(rs.GetValue("num_pratica"))
    End Sub

    Private Sub FrmBase_OnDeleteData() Handles Me.OnDeleteData
        Utils.ExecuteQuery("Delete from pratica where num_pratica = " & CurrentRecordId.ToString)

    End Sub

    Private Sub FrmBase_OnInsertModifyData(ByVal Val As Boolean) Handles Me.OnInsertModifyData
        ' When Val is True, a checked ActiveCheckBox zeroes the year and record number instead of
        ' asking AppHelper for a record id for the chosen year.
        If Val Then
            CodeNumberBox.Value = AppHelper.GetNextSequence(TableName)
            If Not ActiveCheckBox.Checked Then
                RecordNumberBox.Value = AppHelper.GetOrCreateId(CInt(YearNumberBox.Value))
            Else
                YearNumberBox.Value = 0
                RecordNumberBox.Value = 0
            End If
            SequenceNumberBox.Value = AppHelper.GetNextNumber(CInt(OrderNumberBox.Value), TableName)
        End If
    End Sub

    Private Sub FrmBase_OnLoadData() Handles Me.OnLoadData
        ' Edit and preview act on the current row, so they are enabled only when the recordset has
        ' rows.
        EditButton.Enabled = (rs.Rows > 0)
        PreviewButton.Enabled = (rs.Rows > 0)

        ActiveCheckBox.Enabled = True
        Dim dbp As New DBase
        dbp.Start(Digital.ApplicationData.DbEnv)
        dbp.FillSchema = False
        Dim sqlp As String
        If rs.Rows > 0 Then
            sqlp = "select * from posta where id_process = " & rs.GetValue("num_pratica") & " and tipo_posta = 1"
        Else
            ' Under SQL rules a comparison with null is never true, so this returns no rows and
            ' the list is cleared.
            sqlp = "select * from posta where num_pratica = null"
        End If

        dbp.SQL(sqlp)
        ItemsListView.DataSource(dbp.GetDataTable)
        dbp.CloseDb()
        dbp = Nothing


    End Sub

    Private Sub FrmBase_OnNewData() Handles Me.OnNewData
        ' A placeholder only, since OnInsertModifyData replaces it with AppHelper.GetNextSequence
        ' before saving.
        CodeNumberBox.Value = -1  'non digitabile!
        CodeNumberBox.ReadOnly = True
        YearNumberBox.Value = DateAndTime.Today.Year
        YearNumberBox.ReadOnly = True
        RecordNumberBox.Value = 0
        RecordNumberBox.ReadOnly = True
        OrderNumberBox.Value = DateAndTime.Today.Year
        OrderNumberBox.ReadOnly = True
        SequenceNumberBox.Value = 0
        SequenceNumberBox.ReadOnly = True
        CategoryComboBox.SelectedIndex = CategoryComboBox.FindString("Entrata")
        ActiveCheckBox.Enabled = True
        If Not IdFascicolo = String.Empty Then
            ProgressiveNumberBox.Value = IdFascicolo
        End If

        ItemsListView.Items.Clear()
        EditButton.Enabled = False
        PreviewButton.Enabled = False
    End Sub

    Private Sub FrmBase_OnPrepareToModify() Handles Me.OnPrepareToModify
        EditButton.Enabled = False
        PreviewButton.Enabled = False
        ActiveCheckBox.Enabled = False
        If rs.GetValue("cc") = "1" Then CategoryComboBox.Enabled = False
    End Sub

    Private Sub FrmBase_OnSetControls() Handles Me.OnSetControls
        CategoryComboBox.LoadData("idclas = 1 and ravviso=1")
    End Sub

    Private Sub FrmBase_OnUpdateData(ByVal Val As Boolean) Handles Me.OnUpdateData
        If Val Then
            Dim sq As String = "select * from pratica where id_mail = " + ProgressiveNumberBox.Value
            ' The first value returned for rows whose id_mail equals ProgressiveNumberBox is
            ' converted to the item number used in the code.
            Dim itemNumber As Integer = Utils.CIntEx(Utils.GetItem(sq))
            ' The code is built from padded fields. With code 42, month 3 and item 7, it reads
            ' 00042, then the year's last two digits padded to four, then 0003, 00042 and 0007,
            ' for 22 digits in all.
            Dim code As String = Format(CInt(CodeNumberBox.Value), "00000") & Format(CInt(DateAndTime.Today.Year.ToString.Substring(2)), "0000") _
                & Format(DateAndTime.Today.Month, "0000") & Format(CInt(CodeNumberBox.Value), "00000") & Format(itemNumber, "0000")
            ' Decimal is used because 22 digits exceed the Long range. The remainder, from 0 to
            ' 92, is appended as four more digits.
            Dim checkValue As Integer = CDec(code) Mod 93
            code &= checkValue.ToString("0000")

            LookupLabelEx.Text = code
            ' The composed code is stored on the row whose num_pratica equals CodeNumberBox.
            Dim updateSql As String = "Update " & TableName & " Set  num_competenza = '" & code & "' Where num_pratica = " & CodeNumberBox.Value
            Utils.ExecuteQuery(updateSql)
        End If
    End Sub

    Private Sub ElementLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ElementLink.LinkClicked
        Dim frms As New DetailForm
        ' While editing or inserting, DetailForm opens as a dialog with its lookup disabled, and
        ' its chosen code is copied back. Otherwise it opens as an MDI child and nothing is copied
        ' back.
        If Status = FormStatus.Edit Or Status = FormStatus.Insert Then
            frms.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
            frms.StartPosition = FormStartPosition.CenterParent
            frms.CurrentCode = ProgressiveNumberBox.Value
            frms.GetLookupLink.Enabled = False
            frms.ShowDialog()
            ProgressiveNumberBox.Value = frms.CurrentCode
            frms.Dispose()


        Else
            frms.CurrentCode = ProgressiveNumberBox.Value
            AppHelper.OpenChildForm(Me.MdiParent, frms, True)

        End If


    End Sub

    Private Sub EditButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditButton.Click
        Dim frm As New FascicoloItemsForm
        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        frm.StartPosition = FormStartPosition.CenterParent
        ' The items dialog works on the current row's ids.
        frm.IdRecord = CInt(rs.GetValue("num_pratica"))
        frm.IdFascicolo = CInt(rs.GetValue("idfascicolo"))
        frm.ShowDialog()
        frm.Dispose()
        ' The handler is called directly so the list shows any changes made in the dialog.
        FrmBase_OnLoadData()
    End Sub

    Private Sub PreviewButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreviewButton.Click
        Dim frm As New FrmPreview
        ' Tag carries this form to the preview.
        frm.Tag = Me
        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        frm.PrintReport("Prot corr", rs.GetValue("num_pratica"))
        AppHelper.ShowFormDialog(frm)
        frm.Dispose()
    End Sub

    Private Sub ItemsListView_OnColumnAdding(ByRef Col As ColumnHeader) Handles ItemsListView.OnColumnAdding
        ' Each column header of ItemsListView gets the shared header settings as it is added.
        AppHelper.ApplyHeaderSettings(Col)
    End Sub

End Class
