' Handles the user actions of a record-editing form built on FrmBase: double-clicks in its lists,
' context-menu commands, attachment browsing and copying, code calculation, data import and
' creating linked records. The current record is held in the shared recordset rs, and its "Id"
' value drives most queries and the child forms opened from here. Status decides which actions are
' allowed. Related records open as MDI children of the same parent through
' AppHelper.OpenChildForm, given either a single id or an "Id IN (...)" filter built from a query.
' Attachment handling happens in two steps: BrowseForAttachment stores the full source path in
' Button53.Tag and the bare file name in TextBox42, and CopyAttachedFile copies that file into the
' data folder when the base form raises OnUpdateData.
Imports System.IO
Imports Digital.Controls

Partial Public Class DataEntryForm4
    Inherits Digital.Forms.FrmBase

#Region "Variables"
#End Region

#Region "Property"
    ''' <summary>
    ''' The getter reads the "Id" column of the row rs currently points to, while the setter only
    ''' stores the value in _currentCode.
    ''' </summary>
    Public Property [CurrentCode]() As String
        Get
            Return rs.GetValue("Id")
        End Get
        Set(ByVal Value As String)
            _currentCode = Value
        End Set
    End Property
#End Region

#Region "Functions FrmBase"
    ''' <summary>
    ''' Runs when the base form raises OnUpdateData. It copies only when both the file name and the
    ''' source path are set, which happens after a successful browse in BrowseForAttachment. A copy
    ''' error is shown to the user and is not rethrown.
    ''' </summary>
    Private Sub CopyAttachedFile(ByVal e As Boolean) Handles Me.OnUpdateData
        If TextBox42.Text <> String.Empty And Button53.Tag <> String.Empty Then
            ' The target is the data folder plus the file name, so "C:\Data" and "scan.jpg" give
            ' "C:\Data\scan.jpg". If a file with that name is already there, it is kept and not
            ' overwritten.
            If Not System.IO.File.Exists(AppHelper.Settings.DataFolder & "\" & TextBox42.Text) Then
                Try
                    System.IO.File.Copy(Button53.Tag, AppHelper.Settings.DataFolder & "\" & TextBox42.Text)
                Catch ex As Exception
                    AppHelper.ShowFormattedMessage("Impossibile copiare il file " & Button53.Tag & vbCrLf & "Nella cartella " & AppHelper.Settings.DataFolder, MsgBoxStyle.Exclamation, "Attenzione")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every column added to any of the four lists gets its header settings from AppHelper, so all
    ''' the lists are formatted the same way.
    ''' </summary>
    Private Sub ApplyColumnHeader(ByRef e As Windows.Forms.ColumnHeader) Handles MainList.OnColumnAdding, DetailList.OnColumnAdding, SubList.OnColumnAdding, HistoryList.OnColumnAdding
        AppHelper.ApplyHeaderSettings(e)
    End Sub

    ''' <summary>
    ''' No Handles clause is attached. It colours a row light salmon when the sub-item at index 8 is
    ''' "U".
    ''' </summary>
    Private Sub HighlightPendingItem(ByRef e As ListViewItem)
        If e.SubItems(8).Text = "U" Then e.BackColor = Color.LightSalmon
    End Sub
#End Region

#Region "Evento doppio click Delegati"
    ''' <summary>
    ''' Opens a ConcessionListForm for the record whose id is the first-column text of the selected
    ''' MainList row.
    ''' </summary>
    Private Sub OpenSelectedDocument(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainList.DoubleClick
        If MainList.Items.Count > 0 Then
            Dim IdR As String = MainList.SelectedItems(0).Text
            Dim d As New ConcessionListForm
            d.CurrentCode = IdR
            AppHelper.OpenChildForm(Me.MdiParent, d, False)
        End If
    End Sub
#End Region

#Region "Evento doppio click Comitati"
    ''' <summary>
    ''' Same pattern as MainList, but the id from DetailList opens a DetailForm.
    ''' </summary>
    Private Sub OpenSelectedRecord(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailList.DoubleClick
        If DetailList.Items.Count > 0 Then
            Dim IdR As String = DetailList.SelectedItems(0).Text
            Dim d As New DetailForm
            d.CurrentCode = IdR
            AppHelper.OpenChildForm(Me.MdiParent, d, False)
        End If
    End Sub
#End Region

#Region "Lista Parenti"
    ''' <summary>
    ''' Builds the tag that OpenSelectedDetail decodes: a type letter from sub-item 9 followed by
    ''' the id from sub-item 8. For example, "U" and "42" give "U42".
    ''' </summary>
    Private Sub BuildItemTag(ByRef e As ListViewItem) Handles SubList.OnRowAdding
        e.Tag = e.SubItems(9).Text & e.SubItems(8).Text
    End Sub

    Private Sub OpenSelectedDetail(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubList.DoubleClick
        Dim IdP As String
        ' The first character of the tag is the type letter, and the rest of the tag is the record
        ' id.
        Dim Tp As String = SubList.SelectedItems(0).Tag.ToString.Substring(0, 1)
        IdP = SubList.SelectedItems(0).Tag.ToString.Substring(1)
        ' U, M and L open their forms through IdRecord, while B passes the id through
        ' IdBollettino. Any other letter opens nothing.
        Select Case Tp
            Case "U"
                Dim d As New PaymentRecordForm
                d.IdRecord = IdP
                AppHelper.OpenChildForm(Me.MdiParent, d, False)
            Case "M"
                Dim d As New RecordDetailForm2
                d.IdRecord = IdP
                AppHelper.OpenChildForm(Me.MdiParent, d, False)
            Case "L"
                Dim d As New DocumentDetailForm
                d.IdRecord = IdP
                AppHelper.OpenChildForm(Me.MdiParent, d, False)
            Case "B"
                Dim d As New ConcessionForm
                d.IdBollettino = IdP
                AppHelper.OpenChildForm(Me.MdiParent, d, False)
        End Select
    End Sub

#End Region

#Region "Elenca Malati"
    Private Sub OpenSelectedTypedForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles HistoryList.DoubleClick
        Dim IdP As String
        Dim Tp As String = HistoryList.SelectedItems(0).Tag.ToString.Substring(0, 1)
        IdP = HistoryList.SelectedItems(0).Tag.ToString.Substring(1)
        Select Case Tp
            Case "A"
                Dim d As New CustomerForm
                d.CurrentCode = IdP
                AppHelper.OpenChildForm(Me.MdiParent, d, False)
            Case "P"
                Dim d As New DocumentForm
                d.CurrentCode = IdP
                AppHelper.OpenChildForm(Me.MdiParent, d, False)
            Case "S"
                Dim d As New DocumentSearchForm
                d.CurrentCode = IdP
                AppHelper.OpenChildForm(Me.MdiParent, d, False)
            Case "I"
                Dim d As New CodeSearchForm
                d.CurrentCode = IdP
                AppHelper.OpenChildForm(Me.MdiParent, d, False)
            Case "U"
                Dim d As New ReportListForm
                d.CurrentCode = IdP
                AppHelper.OpenChildForm(Me.MdiParent, d, False)
        End Select
    End Sub

    ''' <summary>
    ''' The tag is the type letter from sub-item 4 followed by the id from sub-item 0. For example,
    ''' "P" and "17" give "P17", which opens a DocumentForm with CurrentCode "17".
    ''' </summary>
    Private Sub BuildItemTagAlternate(ByRef e As ListViewItem) Handles HistoryList.OnRowAdding
        e.Tag = e.SubItems(4).Text & e.SubItems(0).Text
    End Sub
#End Region

#Region "Modifica dati - menu contestuale"
    ''' <summary>
    ''' Passing Nothing makes ShowContextMenu take the branch that anchors the menu to EditButton
    ''' instead of the mouse.
    ''' </summary>
    Private Sub ShowContextMenuOnClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditButton.Click
        ShowContextMenu(Nothing)
    End Sub

    ''' <summary>
    ''' The menu appears only when the form is not inserting or updating and rs has at least one
    ''' row. With mouse arguments it opens only on a right click, offset 130,150 from the cursor.
    ''' Without them it opens above and to the right of EditButton.
    ''' </summary>
    Private Sub ShowContextMenu(ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not (Status = FormStatus.EditUpdate) And Not (Status = FormStatus.EditInsert) Then
            If e IsNot Nothing Then
                If e.Button = MouseButtons.Right And rs.Rows > 0 Then
                    ListContextMenu.Show(New Point(MousePosition.X + 130, MousePosition.Y + 150))
                End If
            ElseIf rs.Rows > 0 Then
                ListContextMenu.Show(EditButton, New Point(0, 0), ToolStripDropDownDirection.AboveRight)
            End If
        End If
    End Sub
#End Region

#Region "Carica modifica e salva l'immagine"
    ''' <summary>
    ''' Works only in insert or update mode. Tag is cleared before the dialog, so a cancelled dialog
    ''' leaves it empty and CopyAttachedFile then skips the copy.
    ''' </summary>
    Private Sub BrowseForAttachment(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button53.Click
        If Me.Status = FormStatus.EditInsert Or Me.Status = FormStatus.EditUpdate Then
            Dim d As New System.Windows.Forms.OpenFileDialog()
            d.Title = "Cerca l'immagine"
            d.Filter = "File immagine JPG (*.jpg)|*.jpg|File Immagine BMP (*.bmp)|*.bmp|File Immagine GIF (*.gif)|*.gif|File Immagine PNG (*.png)|*.png|Tutti i file|*.*"
            Button53.Tag = String.Empty
            If d.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Keeps only the text after the last backslash, so "C:\img\a.jpg" becomes "a.jpg"
                ' for the name field. The full path goes into the preview and into Tag.
                Dim LastImg As String = d.FileName.Substring(d.FileName.LastIndexOf("\") + 1)
                TextBox42.Text = LastImg
                PictureBox43.ImageLocation = d.FileName
                PictureBox43.Visible = True
                Button53.Tag = d.FileName
            End If
            ' The dialog is disposed whether or not a file was chosen.
            d.Dispose()
        End If
    End Sub
#End Region

#Region "Button di Ricerca"

    ''' <summary>
    ''' A click on SaveButton runs the code calculation.
    ''' </summary>
    Private Sub OnCalculateClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        CalculateCode()
    End Sub

    ''' <summary>
    ''' A click on CancelButton runs the import. The button's Tag also supplies the dialog's
    ''' connection type.
    ''' </summary>
    Private Sub OnImportClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ImportSelectedRow()
    End Sub

#End Region

#Region "Evento click Context Menu"
    ''' <summary>
    ''' Each menu item carries its action number in Tag. An empty Tag does nothing; otherwise the
    ''' number goes to RunMenuAction.
    ''' </summary>
    Private Sub OnMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddMenuItem.Click, EditMenuItem.Click, DeleteMenuItem.Click, ExportMenuItem.Click, PrintMenuItem.Click, CloseMenuItem.Click, HelpMenuItem.Click, SearchMenuItem.Click, RefreshMenuItem.Click, SaveMenuItem.Click
        If CType(sender, System.Windows.Forms.ToolStripMenuItem).Tag.ToString <> String.Empty Then RunMenuAction(CInt(CType(sender, System.Windows.Forms.ToolStripMenuItem).Tag))
    End Sub

    ''' <summary>
    ''' Opens its own DBase connection for the link-table queries and closes it at the end. Actions
    ''' 1–3 are refused unless Status is None. Actions 4–7 collect the ids linked to the current
    ''' record into an "Id IN (...)" filter. Action 8 opens a form chosen by type letter. Action 9
    ''' increments a counter kept in Config.
    ''' </summary>
    Private Sub RunMenuAction(ByVal e As Integer)
        Dim i As Integer
        Dim db As New Digital.Database.DBase
        db.Start(Digital.ApplicationData.DbEnv)
        Dim Filtro As String
        Dim Str As String
        Select Case e
            Case 1
                If Status <> FormStatus.None Then AppHelper.ShowFormattedMessage("Operazione non consentita durante la modifica dei dati.", MsgBoxStyle.Information, "Attenzione") : Exit Sub
                ' The returned form is cast to the expected type, then receives this form and the
                ' current record id through Open.
                Dim d As ConcessionListForm = AppHelper.OpenChildFormByName(Me.MdiParent, GetType(ConcessionListForm).Name)
                d.Open(Me, rs.GetValue("Id"))
            Case 2
                If Status <> FormStatus.None Then AppHelper.ShowFormattedMessage("Operazione non consentita durante la modifica dei dati.", MsgBoxStyle.Information, "Attenzione") : Exit Sub
                Dim d As ConfigurationForm = AppHelper.OpenChildFormByName(Me.MdiParent, GetType(ConfigurationForm).Name)
                d.Open(Me, rs.GetValue("Id"))
            Case 3
                If Status <> FormStatus.None Then AppHelper.ShowFormattedMessage("Operazione non consentita durante la modifica dei dati.", MsgBoxStyle.Information, "Attenzione") : Exit Sub
                Dim d As RecordDetailForm = AppHelper.OpenChildFormByName(Me.MdiParent, GetType(RecordDetailForm).Name)
                d.Open(Me, rs.GetValue("Id"))
            Case 4
                Filtro = "SELECT Idb AS Id FROM DelCom WHERE IdR=" & rs.GetValue("Id")
                db.SQL(Filtro)
                If db.Rows > 0 Then
                    Str = "Id IN ("
                    ' Each pass reads the "Id" of the current row and then calls MoveNext, once
                    ' per row returned.
                    For i = 0 To db.Rows - 1
                        Str &= db.GetValue("Id") & ","
                        db.MoveNext()
                    Next
                    ' Drops the trailing comma. For example, ids 3 and 8 give "Id IN (3,8," and
                    ' then "Id IN (3,8)". Rows > 0 guarantees there is a comma to remove.
                    Str = Str.Substring(0, Str.Length - 1) & ")"
                    Dim d As DetailForm = AppHelper.OpenChildFormByName(Me.MdiParent, GetType(DetailForm).Name)
                    d.Open(Me, Str)
                Else
                    AppHelper.ShowFormattedMessage("Nessun comitato associato.", MsgBoxStyle.Exclamation, "Attenzione")
                End If
            Case 5
                Filtro = "SELECT Idf AS Id FROM FrmCor WHERE IdR=" & rs.GetValue("Id")
                db.SQL(Filtro)
                If db.Rows > 0 Then
                    Str = "Id IN ("
                    For i = 0 To db.Rows - 1
                        Str &= db.GetValue("Id") & ","
                        db.MoveNext()
                    Next
                    Str = Str.Substring(0, Str.Length - 1) & ")"
                    ' Cases 5–7 put the filter string into the same property that the list
                    ' double-clicks fill with a single id, while case 4 hands it over through
                    ' Open.
                    Dim d As New RecordDetailForm2
                    d.IdRecord = Str
                    AppHelper.OpenChildForm(Me.MdiParent, d, False)
                Else
                    AppHelper.ShowFormattedMessage("Nessuna formazione associata.", MsgBoxStyle.Exclamation, "Attenzione")
                End If
            Case 6
                Filtro = "SELECT Idb AS Id FROM Bollettini WHERE IdR = " & rs.GetValue("Id")
                db.SQL(Filtro)
                If db.Rows > 0 Then
                    Str = "Id IN ("
                    For i = 0 To db.Rows - 1
                        Str &= db.GetValue("Id") & ","
                        db.MoveNext()
                    Next
                    Str = Str.Substring(0, Str.Length - 1) & ")"
                    Dim d As New ConcessionForm
                    d.IdBollettino = Str
                    AppHelper.OpenChildForm(Me.MdiParent, d, False)
                Else
                    AppHelper.ShowFormattedMessage("Nessun bollettino associato.", MsgBoxStyle.Exclamation, "Attenzione")
                End If
            Case 7
                Filtro = "SELECT IdM AS Id FROM Baltes WHERE IdR=" & rs.GetValue("Id")
                db.SQL(Filtro)
                If db.Rows > 0 Then
                    Str = "Id IN ("
                    For i = 0 To db.Rows - 1
                        Str &= db.GetValue("Id") & ","
                        db.MoveNext()
                    Next
                    Str = Str.Substring(0, Str.Length - 1) & ")"
                    Dim d As New PaymentRecordForm
                    d.IdRecord = Str
                    AppHelper.OpenChildForm(Me.MdiParent, d, False)
                Else
                    AppHelper.ShowFormattedMessage("Nessun pagamento associato.", MsgBoxStyle.Exclamation, "Attenzione")
                End If
            Case 8
                Filtro = "SELECT Idf AS Id, TipoP FROM FrmCor WHERE IdR = " & rs.GetValue("Id")
                db.SQL(Filtro)
                If db.Rows > 0 Then
                    Select Case db.GetValue("TipoP")
                        Case "A"
                            Dim d As New CustomerForm
                            d.CurrentCode = db.GetValue("Id")
                            AppHelper.OpenChildForm(Me.MdiParent, d, False)
                        Case "P"
                            Dim d As New DocumentForm
                            d.CurrentCode = db.GetValue("Id")
                            AppHelper.OpenChildForm(Me.MdiParent, d, False)
                        Case "S"
                            Dim d As New DocumentSearchForm
                            d.CurrentCode = db.GetValue("Id")
                            AppHelper.OpenChildForm(Me.MdiParent, d, False)
                        Case "I"
                            Dim d As New CodeSearchForm
                            d.CurrentCode = db.GetValue("Id")
                            AppHelper.OpenChildForm(Me.MdiParent, d, False)
                    End Select
                Else
                    AppHelper.ShowFormattedMessage("Nessun corso associato.", MsgBoxStyle.Exclamation, "Attenzione")
                End If
            Case 9
                ' Answering No leaves everything unchanged.
                If AppHelper.ShowFormattedMessage("Creare un nuovo progressivo per questo record?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Attenzione") = MsgBoxResult.No Then Exit Sub
                Filtro = "SELECT ValInt FROM Config WHERE ValReff=10"
                ' Reads the counter stored in the Config row with ValReff 10 and adds one, so a
                ' stored 41 gives 42.
                i = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(Filtro)) + 1
                Filtro = "UPDATE Config SET "
                ' The extra condition makes the update depend on the current Id being positive.
                ' For example, Id 15 gives "WHERE ValReff = 10 AND (0 < 15)".
                Filtro = Filtro & "ValInt=" & i.ToString & " WHERE ValReff = 10 AND (0 < " & rs.GetValue("Id") & ")"
                Digital.Utils.Utils.ExecuteQuery(Filtro)
                ' Adds a Progressivi row whose IdP is the current record id.
                Filtro = "INSERT INTO Progressivi (IdP) SELECT " & rs.GetValue("Id")
                Digital.Utils.Utils.ExecuteQuery(Filtro)
                ' The recordset is refreshed and the form reloaded, so the change shows before
                ' ConfigurationForm opens on the new counter value.
                rs.Refresh()
                LoadData()
                Dim d As New ConfigurationForm
                d.CurrentCode = i
                AppHelper.OpenChildForm(Me.MdiParent, d, False)
                AppHelper.ShowFormattedMessage("Nuovo progressivo creato.", MsgBoxStyle.Information, "Attenzione")
        End Select
        ' Reached by every action that does not exit early, and closes the connection opened at
        ' the top.
        db.CloseDb()
        db = Nothing
    End Sub
#End Region

#Region "Controllo duplicati"

    ''' <summary>
    ''' Runs when focus leaves TextBox05 during an insert, and only if the trimmed text is longer
    ''' than 10 characters. Single quotes are doubled for the SQL literal. A match only shows a
    ''' warning and does not block the insert.
    ''' </summary>
    Private Sub CheckDuplicateCode(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox05.LostFocus
        Dim IdRecord As Integer
        If Status = FormStatus.EditInsert And TextBox05.Text.Trim.Length > 10 Then
            Dim Str As String = "SELECT ID FROM Malattie Where Nome='" & TextBox05.Text.Replace("'", "''") & "'"
            IdRecord = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(Str))
            If IdRecord > 0 Then
                AppHelper.ShowFormattedMessage("Malattia già inserita nel database.", MsgBoxStyle.Exclamation, "Attenzione")
            End If
        End If
    End Sub
#End Region

#Region "Caricamento per ricerca Regione"
    ''' <summary>
    ''' Looks up the RegNaz code for the Nazioni row chosen in CategoryCombo and selects the
    ''' ComboBox23 entry whose Data equals it. If nothing matches, ComboBox23 keeps its current
    ''' selection.
    ''' </summary>
    Private Sub SelectComboItemByData(ByVal sender As Object, ByVal e As System.EventArgs) Handles CategoryCombo.SelectedIndexChanged
        Dim Str As String
        Dim i As Integer
        Dim id As ItemObject
        id = CType(CategoryCombo.SelectedItem, ItemObject)
        If Not id Is Nothing AndAlso id.Data <> String.Empty Then
            Dim Codice As String
            Str = "SELECT RegNaz FROM Nazioni WHERE Id=" & id.Data
            Codice = Digital.Utils.Utils.GetItem(Str)
            For i = 0 To ComboBox23.Items.Count - 1
                If CType(ComboBox23.Items(i), ItemObject).Data = Codice Then
                    ComboBox23.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub
#End Region

#Region "Carica Referto"
    ''' <summary>
    ''' Opens the stored Referto file from the data folder through the shell, so the program
    ''' associated with its file type handles it. A non-zero rs.Rows counts as True.
    ''' </summary>
    Private Sub OpenAttachedFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox43.DoubleClick
        If rs.Rows Then
            If rs.GetValue("Referto") = String.Empty Then Exit Sub
            Dim pp As New System.Diagnostics.ProcessStartInfo
            pp.FileName = AppHelper.Settings.DataFolder & "\" & rs.GetValue("Referto")
            pp.UseShellExecute = True
            pp.WorkingDirectory = AppHelper.Settings.DataFolder
            Dim p As Process = Process.Start(pp)
            ' When the shell reuses an existing process, Process.Start can return Nothing, so it
            ' is disposed only if a process came back.
            If p IsNot Nothing Then p.Dispose()
        End If
    End Sub
#End Region

#Region "Calcolo codice"
    ''' <summary>
    ''' Needs a selection in DropDown55, both text fields and a date, and otherwise stops with a
    ''' warning. The date text is converted with CDate, and ComboBox23's selected Data is passed on
    ''' with it. TextBox05 is overwritten only when SearchCode returns a non-empty code.
    ''' </summary>
    Private Sub CalculateCode()
        Dim Smu As String
        Dim d As New DateCode
        If DropDown55.SelectedItem Is Nothing Or TextBox18.Text = String.Empty Or TextBox19.Text = String.Empty Or DateBox25.DateValue = String.Empty Then AppHelper.ShowFormattedMessage("Compilare tutti i campi obbligatori.", MsgBoxStyle.Exclamation, "Attenzione") : Exit Sub
        Dim IdRecord As String = CType(DropDown55.SelectedItem, ItemObject).Data
        Dim Str As String = "SELECT Id FROM Utenti WHERE Id=" & IdRecord
        ' IdRecord becomes whatever the Utenti lookup returns, which is then passed to
        ' SearchCode.
        IdRecord = Digital.Utils.Utils.GetItem(Str)
        Smu = d.SearchCode(TextBox18.Text, TextBox19.Text, CDate(DateBox25.DateValue), CType(ComboBox23.SelectedItem, ItemObject).Data, IdRecord)
        If Smu <> String.Empty Then TextBox05.Text = Smu
    End Sub
#End Region

#Region "Importa Dati"
    ''' <summary>
    ''' Adds one record built from the first row selected in DlgImport. The Utenti lookups use the
    ''' "smu" and "cf" columns when present and fall back to "0". The id comes from
    ''' AppHelper.GetNextSequence(TableName).
    ''' </summary>
    Private Sub ImportSelectedRow()
        Dim d As New DlgImport
        d.ConnectionType = CancelButton.Tag
        If d.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim i As Integer
            Dim Str As String
            Dim Mu As String = String.Empty
            Dim Smu As String = String.Empty
            Dim dt As DataTable = d.Selection
            Dim dr As DataRow = dt.Rows(0)
            If dt.Columns.Contains("smu") Then Str = "SELECT ID FROM Utenti WHERE Id= '" & dr("smu").ToString.Replace("'", "''") & "'" : Mu = Digital.Utils.Utils.GetItem(Str)
            If Mu = String.Empty Then Mu = "0"
            If dt.Columns.Contains("cf") Then Str = "SELECT ID FROM Utenti WHERE Id= '" & dr("cf").ToString.Replace("'", "''") & "'" : Smu = Digital.Utils.Utils.GetItem(Str)
            If Smu = String.Empty Then Smu = "0"
            If Smu = String.Empty Then Str = "SELECT ValStr FROM Config WHERE Id=2" : Smu = Digital.Utils.Utils.GetItem(Str)
            i = AppHelper.GetNextSequence(TableName)
            rs.NewRecord()
            rs.SetValue("Id", CStr(i))
            rs.SetValue("Nome", dr("Nome"))
            rs.SetValue("Cognome", dr("Cognome"))
            rs.SetValue("LuogoN", dr("Nato"))
            ' The birth date is stored as yyyyMMdd, so 5 March 1980 becomes "19800305".
            rs.SetValue("DataN", CDate(dr("Nata")).ToString("yyyyMMdd"))
            rs.SetValue("Indirizzo", dr("Indirizzo"))
            rs.SetValue("CF", dr("CF"))
            ' Imported records are marked with Motivo "IM" and InseritoDa "M".
            rs.SetValue("Motivo", "IM")
            rs.SetValue("SMU", Smu)
            rs.SetValue("MU", Mu)
            rs.SetValue("CAP", dr("Cap"))
            rs.SetValue("DataAmm", dr("Ammissione"))
            rs.SetValue("Tel", dr("Telefono"))
            rs.SetValue("InseritoDa", "M")
            rs.UpdateRecord(TableName)
            ' After the record is written, the Progressivi row for the new id is tagged with this
            ' form's table name, and the form reloads.
            Str = "UPDATE Progressivi SET Tabella='" & TableName & "' WHERE IdR=" & CStr(i)
            rs.SQL(Str)
            LoadData()
        End If
    End Sub

#End Region

#Region "Collegamenti"
    ''' <summary>
    ''' In None or Find mode it opens a separate DataEntryForm. While editing it opens one as a
    ''' modal dialog, writes the saved id into the rs field named by the link's Tag, and refreshes
    ''' the matching dropdown.
    ''' </summary>
    Private Sub OnStatusLinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles FirstLink.LinkClicked, SecondLink.LinkClicked, ThirdLink.LinkClicked, FourthLink.LinkClicked
        Dim lnk As LinkLabel = CType(sender, LinkLabel)
        Select Case Status
            Case FormStatus.None, FormStatus.Find
                Dim d As New DataEntryForm
                AppHelper.OpenChildForm(Me.MdiParent, d, False)
            Case FormStatus.EditInsert, FormStatus.EditUpdate
                Using dlg As New DataEntryForm
                    dlg.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
                    dlg.ShowDialog()
                    Dim combo As DropDownEx = Nothing
                    Dim NewId As Integer = CInt(dlg.NumberBox1.Value)
                    ' A dialog closed without saving keeps the -1 of its new record.
                    If NewId = -1 Then Exit Sub
                    rs.SetValue(CStr(lnk.Tag), CStr(NewId))
                    ' Tags MU, SMU, MS and MP map to DropDown54 to DropDown57. Any other tag still
                    ' sets the rs field but refreshes no dropdown.
                    Select Case lnk.Tag
                        Case "MU"
                            combo = DropDown54
                        Case "SMU"
                            combo = DropDown55
                        Case "MS"
                            combo = DropDown56
                        Case "MP"
                            combo = DropDown57
                    End Select
                    If combo IsNot Nothing Then
                        ' The dropdown is reloaded filtered to the new id and that entry is then
                        ' selected. For example, id 57 gives the filter "Id=57" and then
                        ' SelectItemByData("57").
                        combo.LoadData("Id=" & CStr(NewId))
                        combo.SelectItemByData(CStr(NewId))
                    End If
                End Using
        End Select
    End Sub
#End Region

End Class
