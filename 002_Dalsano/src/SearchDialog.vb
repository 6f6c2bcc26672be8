Imports Digital.Database

''' <summary>
''' Modal result list for RecordForm's category search: SearchData is the query the caller builds
''' from the chosen category levels; its rows are shown in a grid. OK or Cancel closes it.
''' </summary>
Public Class SearchDialog
    Inherits System.Windows.Forms.Form

    Public SearchData As String = String.Empty

    Private WithEvents ResultsGrid As New DataGridView
    Private WithEvents OkButton As New Button
    Private WithEvents CancelButton_ As New Button

    Public Sub New()
        Me.Size = New Size(600, 400)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        ResultsGrid.Dock = DockStyle.Top
        ResultsGrid.Height = 320
        ResultsGrid.ReadOnly = True
        ResultsGrid.AllowUserToAddRows = False
        OkButton.Text = "OK"
        OkButton.DialogResult = DialogResult.OK
        OkButton.Location = New Point(420, 330)
        CancelButton_.Text = "Annulla"
        CancelButton_.DialogResult = DialogResult.Cancel
        CancelButton_.Location = New Point(500, 330)
        Me.Controls.AddRange(New Control() {ResultsGrid, OkButton, CancelButton_})
        Me.AcceptButton = OkButton
        Me.CancelButton = CancelButton_
    End Sub

    Private Sub SearchDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = AppHelper.Translate(Me.Text)
        If SearchData = String.Empty Then Exit Sub
        Dim db As New DBase
        db.Start(Digital.ApplicationData.DbEnv)
        db.SQL(SearchData)
        ResultsGrid.DataSource = db.GetDataTable()
        db.CloseDb()
    End Sub

End Class
