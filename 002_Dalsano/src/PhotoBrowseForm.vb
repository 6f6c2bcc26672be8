' Pairs image files in a chosen folder with property records: the folder listing keeps only files
' whose names match no stored Photos value, and a map click loads one property into the grid.
' Previewing a listed file and picking a property, in either order, enables the OK button. The
' SAVE action clears that property's Photos value for the previewed name and resets the selection.
Imports System.IO
Imports Digital.Forms
Imports Digital.Database


Public Class PhotoBrowseForm

    ''' <summary>
    ''' Opened in Start_ and released in Close_; every query in the form goes through this one
    ''' object.
    ''' </summary>
    Private db As New Digital.Database.DBase

    Private photoPath As String
    ''' <summary>
    ''' Zero means no property is chosen, which keeps SelectImage from enabling OkButton.
    ''' </summary>
    Private propertyId As Integer

    Private Sub Translate(ByRef e As Control) Handles Me.OnTranslate

        e.Text = AppHelper.Translate(e.Text)

    End Sub

    Private Sub PhotoBrowseForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Start_()

    End Sub

    Private Sub Close_() Handles MyBase.FormClosed

        db.CloseDb()
        db = Nothing

    End Sub


    Private Sub ButtonClicked(sender As Object, e As System.EventArgs) Handles Me.OnButtonClick

        ' Assumes the sender is a Button; only the tag "SAVE" triggers an action.
        If CType(sender, Button).Tag = "SAVE" Then

            Delete_()

        End If

    End Sub

    Private Sub Browse(sender As Object, e As System.EventArgs) Handles BrowseButton.Click

        Dim FolderBrowserDialog As New FolderBrowserDialog
        ' In Visual Basic a Nothing string equals String.Empty, so on first use the dialog opens
        ' with no preset folder.
        If photoPath <> String.Empty Then FolderBrowserDialog.SelectedPath = photoPath

        If FolderBrowserDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then

            photoPath = FolderBrowserDialog.SelectedPath

            Select_()

        End If

    End Sub

    Private Sub OnRefresh(sender As Object, e As System.EventArgs) Handles RefreshButton.Click

        ' Does nothing until a folder has been chosen, so Select_ never builds a DirectoryInfo
        ' from an unset path.
        If photoPath <> String.Empty Then Select_()

    End Sub

    Private Sub OnAddNew(sender As Object, e As System.EventArgs) Handles Button1.Click

        Dim e_ As New RecordDetailForm

        e_.CurrentCode = propertyId
        AppHelper.OpenChildForm(CType(MdiParent, MainMdiForm), e_, False)

    End Sub

    Private Sub SelectImpros(ByVal i As Integer) Handles Map.ItemClick

        Select_(i)

    End Sub

    Private Sub SelectImage(sender As Object, e As System.EventArgs) Handles PhotoListBox.Click

        Cursor = Cursors.WaitCursor

        PhotoBox.Load(photoPath & "\" & PhotoListBox.Text)

        ImageLabel.Text = PhotoListBox.Text
        ' With the matching check in Select_(Integer), the button is enabled only once both an
        ' image and a property are chosen, whichever comes last.
        If propertyId > 0 Then OkButton.Enabled = True

        Cursor = Cursors.Arrow

    End Sub

    Private Sub OnSelect(sender As Object, e As System.EventArgs) Handles Grid.DoubleClick

        Dim strID As String = Grid.CurrentRow.Cells("Id").Value

        Dim e_ As New ConfigurationForm
        ' Closes any open child with the same form name first, so only one configuration form
        ' remains.
        For Each i As Form In MdiParent.MdiChildren
            If i.Name = e_.Name Then
                i.Close()
            End If
        Next
        e_.CurrentCode = strID


        AppHelper.OpenChildForm(CType(MdiParent, MainMdiForm), e_, False)

    End Sub

#Region "INTERNAL SUB-ROUTINES"

    Private Sub Select_(ByVal i As Integer)

        Cursor = Cursors.WaitCursor

        Dim strSQL As String = "SELECT *" & _
                               " FROM Properti" & _
                               " WHERE Properti.Id=" & i.ToString
        db.FillSchema = False
        db.SQL(strSQL)
        Grid.DataSource = db.GetDataTable

        Grid.Columns("AdDo").Width = 80
        Grid.Columns("AdUp").Width = 80
        Grid.Columns("CodeOneida").Width = 80

        Grid.Columns("Id").Visible = False
        Grid.Columns("CodeOneida").Visible = False
        Grid.Columns("ParcelleID").Visible = False
        Grid.Columns("Photos").Visible = False

        Grid.Columns("Id").Visible = False

        ' This Id is the one Delete_ puts in its UPDATE.
        propertyId = db.GetValue("Id")

        MapLabel.Text = db.GetValue("CodeOneida") & " (X: " & db.GetValue("ParcelleID")

        If db.GetValue("Photos") <> String.Empty Then MapLabel.Text &= ", Y: " & db.GetValue("Photos") & ")"

        If PhotoBox.Image IsNot Nothing Then OkButton.Enabled = True

        Cursor = Cursors.Arrow

    End Sub

    Private Sub Select_()

        Application.UseWaitCursor = True


        PhotoListBox.Items.Clear()


        Dim strF As String = String.Empty

        Dim strSQL As String = "SELECT *" & _
                               " FROM Properti" & _
                               " WHERE Properti.Photos IS NOT NULL" & _
                               " AND Properti.Photos <> ''" & _
                               " ORDER BY Properti.Photos"


        db.SQL(strSQL)

        ' MoveNext advances the row that GetValue reads; for stored values a.jpg and b.jpg, strF
        ' ends as "a.jpg|b.jpg|".
        For i As Integer = 0 To db.Rows - 1

            strF &= db.GetValue("Photos") & "|"
            db.MoveNext()

        Next

        Dim Folder As New DirectoryInfo(photoPath)
        Dim Files() As FileInfo = Folder.GetFiles("*")


        Dim n As Integer = 0
        ' String.Contains compares ordinally, so A.JPG on disk does not match a stored a.jpg and
        ' stays listed.
        For Each Photo As FileInfo In Files
            ' Each name is matched whole between pipes, so only a file whose name equals a
            ' stored Photos value is left out.
            If Not ("|" & strF).Contains("|" & Photo.Name & "|") Then

                PhotoListBox.Items.Add(Photo.Name)
                n = n + 1

            End If
        Next

        GraphicLabel2.Text = PhotoListBox.Items.Count & " remaining"

        Application.UseWaitCursor = False


    End Sub

    Private Sub Start_()


        db.Start(Digital.ApplicationData.DbEnv)

        Map.SetSelectedFeature(1000 * 1000 * 1000)

        OkButton.Text = AppHelper.Translate("NEW")
        OkButton.Enabled = False

    End Sub

    Private Sub Delete_()

        ' Doubling single quotes keeps a name with an apostrophe inside the SQL literal, e.g.
        ' O'Neil.jpg becomes 'O''Neil.jpg'. The row must match both the name and propertyId.
        Dim strSQL As String = "UPDATE Properti SET Properti.Photos=NULL" & _
                                " WHERE Properti.Photos='" & PhotoListBox.Text.Replace("'", "''") & "'" & _
                                " AND Properti.Id=" & propertyId.ToString
        db.Execute(strSQL)

        PhotoBox.Image = Nothing

        PhotoListBox.Items.Remove(PhotoListBox.Text)
        GraphicLabel2.Text = PhotoListBox.Items.Count & " remaining"

        Grid.DataSource = Nothing
        ' Because propertyId is now zero, the image auto-selected below cannot re-enable OkButton
        ' until another map item is clicked.
        propertyId = 0

        OkButton.Enabled = False

        If PhotoListBox.Items.Count > 0 Then
            PhotoListBox.SelectedIndex = 0
            ' Previews the first remaining file, so the user can go on without clicking the list.
            SelectImage(PhotoListBox, Nothing)
        End If

    End Sub

#End Region

End Class
