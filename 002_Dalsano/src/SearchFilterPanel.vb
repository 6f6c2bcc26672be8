' Panel placed on an FrmBase child of a MainMdiForm. Its two link handlers read the parent's
' ResultSet and status and open a related form for the current record. Its public loaders fill the
' drop-downs and combo boxes from a record set supplied by the caller. ImpostaInUso selects an
' entry in ComboBox4, so it should run after LoadLists has filled that box.
Imports Digital.Forms
Imports Digital.Database

Partial Public NotInheritable Class SearchFilterPanel
    Inherits System.Windows.Forms.UserControl

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim oRs2 As DBase = CType(Me.ParentForm, FrmBase).ResultSet
        Dim state2 As Byte = CType(Me.ParentForm, FrmBase).GetStatus
        ' Linking is refused while the parent is inserting or editing, so the opened form never
        ' gets the code of an unsaved record.
        If state2 = FormStatus.Insert Or state2 = FormStatus.Edit Then
            AppHelper.ShowFormattedMessage("Associazione non disponibile in questa modalità", MsgBoxStyle.Information, "Dalsano", New String() {})
        Else
            ' With an empty result set nothing happens and no message is shown.
            If oRs2.Rows > 0 Then
                Dim frm301 As New Dalsano.ConfigurationForm
                Dim frmWin2 As Form
                ' Any open child with the same Name as the new form is closed first, so only one
                ' instance stays open.
                For Each frmWin2 In Me.ParentForm.MdiParent.MdiChildren
                    If frmWin2.Name = frm301.Name Then
                        frmWin2.Close()
                    End If
                Next
                ' CurrentCode is set before the form opens, taken from the current row's idazienda
                ' value.
                frm301.CurrentCode = oRs2.GetValue("idazienda")
                AppHelper.OpenChildForm(CType(Me.ParentForm.MdiParent, Dalsano.MainMdiForm), frm301, False)

            End If
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim oRs2 As DBase = CType(Me.ParentForm, FrmBase).ResultSet
        Dim state2 As Byte = CType(Me.ParentForm, FrmBase).GetStatus
        If state2 = FormStatus.Insert Or state2 = FormStatus.Edit Then
            AppHelper.ShowFormattedMessage("Associazione non disponibile in questa modalità", MsgBoxStyle.Information, "Dalsano", New String() {})
        Else
            If oRs2.Rows > 0 Then
                ' Same steps as the other link, but this opens DataEntryForm4, keyed by RIFERMENT.
                Dim frm501 As New Dalsano.DataEntryForm4
                Dim frmWin2 As Form
                For Each frmWin2 In Me.ParentForm.MdiParent.MdiChildren
                    If frmWin2.Name = frm501.Name Then
                        frmWin2.Close()
                    End If
                Next
                frm501.CurrentCode = oRs2.GetValue("RIFERMENT")
                AppHelper.OpenChildForm(CType(Me.ParentForm.MdiParent, Dalsano.MainMdiForm), frm501, False)

            End If
        End If
    End Sub

#Region " Relazione padre-figli "

    Public Sub _FieldRelation()
        ' Each text box is tied to its matching DateBox through the same resolved string.
        DatabaseMaintenance.BuildTextCode(TextBox2, Me.DateBox2, StringTable.Resolve(-1070182010))
        DatabaseMaintenance.BuildTextCode(TextBox3, Me.DateBox3, StringTable.Resolve(-1070182010))
        DatabaseMaintenance.BuildTextCode(TextBox4, Me.DateBox4, StringTable.Resolve(-1070182010))
    End Sub

#End Region

#Region " Carica le liste di valori "

    Public Sub LoadChildLists(ByRef rs As Digital.Database.DBase)
        ' The list loads from a resolved text followed by the record's value, and then the entry
        ' whose data equals that value is selected.
        Me.DropDown1.LoadData(StringTable.Resolve(-1070169940) & rs.GetValue("RIFERMENT"))
        Me.DropDown1.SelectItemByData(rs.GetValue("RIFERMENT"))
        Me.DropDown2.LoadData(StringTable.Resolve(-1070169880) & rs.GetValue("idazienda"))
        Me.DropDown2.SelectItemByData(rs.GetValue("idazienda"))
    End Sub

    Public Sub LoadLists(ByRef rs As Digital.Database.DBase, ByVal provenienza As String)
        Me.ComboBox1.LoadData(StringTable.Resolve(-1070169290) & provenienza & StringTable.Resolve(-1070169225))
        Me.ComboBox2.LoadData(StringTable.Resolve(-1070169196))
        Me.ComboBox3.LoadData(StringTable.Resolve(-1070169143))
        Me.ComboBox4.LoadData(StringTable.Resolve(-1070169588))
        ' The first loaded item is dropped; this throws if the load left the box empty.
        Me.ComboBox4.Items.RemoveAt(0)
        Me.ComboBox5.LoadData(StringTable.Resolve(-1070169484))
    End Sub

    Public Sub ImpostaInUso()
        Dim statuto As String = StringTable.Resolve(-1070169398) & AppHelper.Settings.UserId.ToString
        ' FindString returns -1 when no item starts with the looked-up text, which leaves
        ' ComboBox4 with no selection.
        Me.ComboBox4.SelectedIndex = Me.ComboBox4.FindString(Digital.Utils.Utils.GetItem(statuto))
    End Sub

#End Region

End Class
