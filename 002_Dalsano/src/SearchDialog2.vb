Imports Digital.Database

''' <summary>
''' Modal choice of the operator a paper protocol moves to (Frm702): the operators of SGDOPERA
''' with their office. PeopleCode is the chosen operator's CODE and DocCode its office
''' (PARENTCODE), as Frm702 reads them into OPERATDIA and UFFICIODIA.
''' </summary>
Public Class SearchDialog2
    Inherits System.Windows.Forms.Form

    Private WithEvents OperatorBox As New ComboBox
    Private WithEvents OkButton As New Button
    Private WithEvents CancelButton_ As New Button

    Public Sub New()
        Me.Size = New Size(420, 130)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        ' DropDownList lets the user only pick a row of the bound table, never type a name, so
        ' SelectedItem is either one of its DataRowView rows or Nothing.
        OperatorBox.DropDownStyle = ComboBoxStyle.DropDownList
        OperatorBox.Location = New Point(10, 12)
        OperatorBox.Width = 385
        OkButton.Text = "OK"
        OkButton.DialogResult = DialogResult.OK
        OkButton.Location = New Point(240, 50)
        CancelButton_.Text = "Annulla"
        CancelButton_.DialogResult = DialogResult.Cancel
        CancelButton_.Location = New Point(320, 50)
        Me.Controls.AddRange(New Control() {OperatorBox, OkButton, CancelButton_})
        Me.AcceptButton = OkButton
        Me.CancelButton = CancelButton_
    End Sub

    Private Sub SearchDialog2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim db As New DBase
        db.Start(Digital.ApplicationData.DbEnv)
        ' The shown text is the description and office joined, so a row with DESCRL "Rossi" and
        ' PARENTCODE 12 reads "Rossi - 12". CODE and PARENTCODE stay as their own columns for
        ' PeopleCode and DocCode.
        db.SQL("select concat(concat(DESCRL, ' - '), PARENTCODE) as DESCRL, CODE, PARENTCODE FROM SGDOPERA ORDER BY DESCRL")
        OperatorBox.DisplayMember = "DESCRL"
        OperatorBox.ValueMember = "CODE"
        ' Binding a DataTable makes each item a DataRowView, which is the type PeopleCode and
        ' DocCode cast SelectedItem to.
        OperatorBox.DataSource = db.GetDataTable()
        db.CloseDb()
    End Sub

    ' No choice, no move.
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' The button's DialogResult has already set OK; resetting it to None keeps ShowDialog from
        ' returning, so an empty operator list leaves only Annulla as a way out.
        If OperatorBox.SelectedItem Is Nothing Then Me.DialogResult = DialogResult.None
    End Sub

    Public ReadOnly Property PeopleCode() As Integer
        Get
            ' Read this only after the dialog closes with OK, when a row is selected; with no
            ' selection SelectedItem is Nothing and the field lookup fails. DocCode below has the
            ' same precondition.
            Return Digital.Utils.Utils.CIntEx(DirectCast(OperatorBox.SelectedItem, DataRowView)("CODE"))
        End Get
    End Property

    Public ReadOnly Property DocCode() As Integer
        Get
            Return Digital.Utils.Utils.CIntEx(DirectCast(OperatorBox.SelectedItem, DataRowView)("PARENTCODE"))
        End Get
    End Property

End Class
