''' <summary>
''' Edits one tb_tombe record, which the base form's recordset rs holds, and reacts to the base
''' form's life-cycle events (OnLoadData, OnNewData, OnDelete, OnUpdateData and others), mostly
''' gated by Status. On load it records NRREGISTR in CurrentTomba, rebuilds the cascading combo
''' boxes filtered by the selected IDC/CDSTEFA pair, and fills six list views from related tables
''' keyed by NRPROT. BrowseButton.Tag carries the source image path from BrowseButton_Click or
''' Form_LoadData to Form_UpdateData, which copies the file into the photo folder. A value set
''' through CurrentCode becomes an NRPROT filter in Form_CustomInit, and CurrentTomba later decides
''' which tb_registro rows Form_DeleteData removes.
''' </summary>
Public Class RecordDetailForm

#Region "Declaration "

    ''' <summary>
    ''' Written only by the CurrentCode setter; when not empty, Form_CustomInit turns it into an
    ''' NRPROT filter, so it must be set before the base form raises OnCustomInit.
    ''' </summary>
    Private MnuForm As String

    ''' <summary>
    ''' NRREGISTR of the row last loaded by Form_LoadData (0 before any load); Form_DeleteData
    ''' deletes tb_registro rows by this value, so it reflects the last load, not the current edits.
    ''' </summary>
    Private CurrentTomba As Integer

#End Region

#Region "Constructor"
    ''' <summary>
    ''' TableName is set here because Open builds its SELECT from it and Form_InsertModifyData asks
    ''' AppHelper for the next sequence of that table.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        StartEmpty = True
        Me.TableName = "tb_tombe"
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' The getter reads NRPROT from the row loaded in rs, while the setter only stores the value in
    ''' MnuForm; reading the property back gives the loaded row's NRPROT, not the value just set.
    ''' </summary>
    Public Property CurrentCode() As String
        Get
            Return Me.rs.GetValue("NRPROT")
        End Get
        Set(ByVal value As String)
            MnuForm = value
        End Set
    End Property

#End Region

#Region "Methods"
    ''' <summary>
    ''' Open del form
    ''' </summary>
    ''' <param name="FrmCaller">Form chiamante</param>
    ''' <param name="Value">Valore chiave</param>
    ''' <remarks></remarks>
    Public Overloads Sub Open(ByVal FrmCaller As System.Windows.Forms.Form, ByVal Value As String)

        ' Acts only when the caller form is named Frm211 and Status is None or View; any other
        ' caller, or a call during insert or edit, does nothing and shows no message. Value is
        ' matched against NRPROT, NUMEXT and CDTOMB, with single quotes doubled so that O'B
        ' becomes 'O''B' in the SQL.
        Dim sSQL As String

        Select Case FrmCaller.Name
            Case "Frm211"
                If Status = FormStatus.None Or Status = FormStatus.View Then
                    sSQL = "SELECT * FROM " & Me.TableName & " where " & _
                        "NRPROT='" & Replace(Value, "'", "''") & "' " & _
                        "or NUMEXT='" & Replace(Value, "'", "''") & "' " & _
                        "or CDTOMB='" & Replace(Value, "'", "''") & "' " & _
                        "or NUMEXT='" & Replace(Value, "'", "''") & "'"
                    rs.SQL(sSQL)
                    ' rs.SQL has already replaced the recordset, so when nothing matches, rs holds
                    ' zero rows while the message is shown.
                    If rs.Rows > 0 Then
                        LoadData()

                    Else
                        AppHelper.ShowFormattedMessage("Record non trovato!", MsgBoxStyle.Exclamation, "Dalsano", New String() {})
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Shows the popup above and to the right of MenuButton only outside insert and edit and only
    ''' when a record is loaded; PopupMenuItem_Click repeats the status check before acting.
    ''' </summary>
    Private Sub MnuToolsPopUp()

        If Status <> FormStatus.Edit And Status <> FormStatus.Insert Then
            If rs.Rows > 0 Then
                PopupMenu.Show(MenuButton, New Point(0, 0), ToolStripDropDownDirection.AboveRight)
            End If

        End If
    End Sub

#End Region

#Region "Events"

    Private Sub Form_Translate(ByRef Ctrl As System.Windows.Forms.Control) Handles MyBase.OnTranslate
        Ctrl.Text = AppHelper.Translate(Ctrl.Text)
    End Sub

    ''' <summary>
    ''' Filter is ByRef and is left as passed when MnuForm is empty; the value is appended unquoted,
    ''' so "125" gives "NRPROT=125".
    ''' </summary>
    Private Sub Form_CustomInit(ByRef Filter As String) Handles MyBase.OnCustomInit
        If MnuForm <> String.Empty Then
            Filter = "NRPROT=" & MnuForm
        End If
    End Sub

    ''' <summary>
    ''' Reads the BLOCCA_CANC parameter and counts tb_defunti rows for the current NRPROT. With no
    ''' linked rows deletion goes ahead without a prompt. With linked rows and an empty setting the
    ''' user is asked and No sets Cancel; any non-empty setting blocks deletion outright, e.g. 2
    ''' linked rows and setting "1" gives the error message and Cancel = True.
    ''' </summary>
    Private Sub Form_Delete(ByRef Cancel As Boolean) Handles MyBase.OnDelete
        Dim Count As Integer
        Dim Setting As String
        Dim SQL As String = "SELECT VALORE FROM tb_parametri WHERE CHIAVE='BLOCCA_CANC'"

        Setting = Digital.Utils.Utils.GetItem(SQL)
        SQL = "SELECT COUNT(*) FROM tb_defunti WHERE NRPROT=" & rs.GetValue("NRPROT")
        Count = CInt(Digital.Utils.Utils.GetItem(SQL))
        If Count > 0 Then
            If Setting = String.Empty Then
                If AppHelper.ShowFormattedMessage("Alla tomba sono associati dei defunti. Continuare con la cancellazione?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Dalsano", New String() {}) = MsgBoxResult.No Then
                    Cancel = True
                End If
            Else
                AppHelper.ShowFormattedMessage("Impossibile cancellare: alla tomba sono associati dei defunti!", MsgBoxStyle.Exclamation, "Dalsano", New String() {})
                Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks whether to remove the tb_registro rows whose NRREGISTR equals CurrentTomba; answering
    ''' No leaves them in place and nothing else happens.
    ''' </summary>
    Private Sub Form_DeleteData() Handles MyBase.OnDeleteData
        If AppHelper.ShowFormattedMessage("Cancellare anche le registrazioni del registro n. " & CurrentTomba.ToString() & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Dalsano", New String() {}) = MsgBoxResult.No Then
            Exit Sub
        End If
        Digital.Utils.Utils.ExecuteQuery("DELETE FROM tb_registro WHERE NRREGISTR=" & CurrentTomba.ToString())
    End Sub

    ''' <summary>
    ''' Only inserts get a number, taken from AppHelper.GetNextSequence for tb_tombe and replacing
    ''' the -1 put there by Form_NewData; edits keep the existing value.
    ''' </summary>
    Private Sub Form_InsertModifyData(ByVal IsInsert As Boolean) Handles MyBase.OnInsertModifyData
        If IsInsert Then
            NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
        End If
    End Sub

    ''' <summary>
    ''' BrowseButton is always disabled after a load. With a row, the steps run in order: section
    ''' combo, six dependent combos, their selections, the six related lists, then the photo. Each
    ''' combo's Tag names the rs column whose value it selects. With no row only MenuButton is
    ''' disabled.
    ''' </summary>
    Private Sub Form_LoadData() Handles MyBase.OnLoadData
        BrowseButton.Enabled = False
        If rs.Rows > 0 Then
            MenuButton.Enabled = True
            CurrentTomba = CInt(rs.GetValue("NRREGISTR"))

            Dim i As Integer
            Dim db As Digital.Database.DBase
            Dim sWhere As String

            ' The section combo must be rebuilt first because the filter for the six dependent
            ' combos below is taken from the items selected in ComboBoxEx1 and ComboBoxEx2.
            AppHelper.ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "tb_sezioni", rs.GetValue(ComboBoxEx2.Tag))

            Dim Items(2) As Digital.Controls.ItemObject
            Items(0) = CType(ComboBoxEx1.SelectedItem, Digital.Controls.ItemObject)
            Items(1) = CType(ComboBoxEx2.SelectedItem, Digital.Controls.ItemObject)
            ' Leaving here when either combo has no selection skips all later steps, so the
            ' dependent combos, list views, tooltip, photo and BrowseButton.Tag keep their
            ' previous contents.
            If Items(0) Is Nothing Or Items(1) Is Nothing Then
                Exit Sub
            End If

            ' One filter string serves all six lookup tables; it is built from the Data of the two
            ' selected items, e.g. IDC 'A' and section '3' give WHERE IDC='A' AND CDSTEFA='3'.
            sWhere = " WHERE IDC='" & Items(0).Data & "' AND CDSTEFA='" & Items(1).Data & "'"
            ComboBoxEx3.LoadData("SELECT * FROM tb_lionati" & sWhere)
            ComboBoxEx4.LoadData("SELECT * FROM tb_localita" & sWhere)
            ComboBoxEx5.LoadData("SELECT * FROM tb_tafos" & sWhere)
            ComboBoxEx6.LoadData("SELECT * FROM tb_codtombe" & sWhere)
            ComboBoxEx8.LoadData("SELECT * FROM tb_tipitombe" & sWhere)
            ComboBoxEx9.LoadData("SELECT * FROM tb_tipielem" & sWhere)

            ' Selection is done only after the LoadData calls so the stored codes are present in
            ' the freshly filtered lists.
            ComboBoxEx3.SelectItemByData(rs.GetValue(ComboBoxEx3.Tag))
            ComboBoxEx4.SelectItemByData(rs.GetValue(ComboBoxEx4.Tag))
            ComboBoxEx5.SelectItemByData(rs.GetValue(ComboBoxEx5.Tag))
            ComboBoxEx6.SelectItemByData(rs.GetValue(ComboBoxEx6.Tag))
            ComboBoxEx8.SelectItemByData(rs.GetValue(ComboBoxEx8.Tag))
            ComboBoxEx9.SelectItemByData(rs.GetValue(ComboBoxEx9.Tag))

            ' A separate DBase connection is used for the related tables so that rs, which holds
            ' the record being shown, is not replaced by these queries.
            db = New Digital.Database.DBase
            db.Start(Digital.ApplicationData.DbEnv)
            db.FillSchema = False

            db.SQL("SELECT * FROM tb_defunti WHERE NRPROT=" & rs.GetValue("NRPROT"))
            ListView1.DataSource(db.GetDataTable())
            sWhere = String.Empty
            ' sWhere is reused here as the tooltip text: one "COGNOME NOME" line per tb_defunti
            ' row, joined with CRLF and with no break after the last line; with no rows the
            ' tooltip is empty.
            For i = 0 To db.Rows - 1
                sWhere = sWhere & db.GetValue("COGNOME") & " " & db.GetValue("NOME")
                If i < db.Rows - 1 Then
                    sWhere &= vbCrLf
                End If
                db.MoveNext()
            Next
            Tip.SetToolTip(PhotoBox, sWhere)

            ' Each db.SQL call replaces the previous result, which is why every table is handed to
            ' its list view before the next query runs.
            db.SQL("SELECT * FROM tb_manufatti WHERE NRPROT=" & rs.GetValue("NRPROT"))
            ListView2.DataSource(db.GetDataTable())
            db.SQL("SELECT * FROM tb_riesumazioni WHERE NRPROT=" & rs.GetValue("NRPROT"))
            ListView3.DataSource(db.GetDataTable())
            db.SQL("SELECT * FROM tb_esumazioni WHERE NRPROT=" & rs.GetValue("NRPROT") & " ORDER BY DTESUM")
            ListView4.DataSource(db.GetDataTable())
            db.SQL("SELECT * FROM tb_traslazioni WHERE NRPROT=" & rs.GetValue("NRPROT") & " ORDER BY DTTRAS")
            ListView5.DataSource(db.GetDataTable())
            db.SQL("SELECT * FROM tb_targhe WHERE NRPROT=" & rs.GetValue("NRPROT") & " ORDER BY IDTARGA")
            ListView6.DataSource(db.GetDataTable())
            db.CloseDb()
            db = Nothing

            ' The image path is PhotoFolder plus a backslash plus PHTOMB; an empty PHTOMB clears
            ' and hides the box. BrowseButton.Tag receives the same path, or empty, so
            ' Form_UpdateData finds the already stored file and does not copy it.
            If rs.GetValue("PHTOMB") <> String.Empty Then
                PhotoBox.ImageLocation = AppHelper.Settings.PhotoFolder & "\" & rs.GetValue("PHTOMB")
                PhotoBox.Visible = True
            Else
                PhotoBox.ImageLocation = String.Empty
                PhotoBox.Visible = False
            End If
            BrowseButton.Tag = PhotoBox.ImageLocation
        Else
            MenuButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The -1 is shown read-only until Form_InsertModifyData assigns the real sequence. TextBoxEx1
    ''' becomes read-only so the file name can only come from BrowseButton_Click, and MenuButton is
    ''' disabled so no related form opens for an unsaved record.
    ''' </summary>
    Private Sub Form_NewData() Handles MyBase.OnNewData
        NumberBox1.Value = CStr(-1)
        NumberBox1.ReadOnly = True
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        ListView3.Items.Clear()
        ListView4.Items.Clear()
        ListView5.Items.Clear()
        ListView6.Items.Clear()
        BrowseButton.Enabled = True
        TextBoxEx1.ReadOnly = True
        MenuButton.Enabled = False
    End Sub

    ''' <summary>
    ''' Puts the controls in the same state as Form_NewData for photo selection and the menu,
    ''' without touching the number or the lists.
    ''' </summary>
    Private Sub Form_PrepareToModify() Handles MyBase.OnPrepareToModify
        BrowseButton.Enabled = True
        TextBoxEx1.ReadOnly = True
        MenuButton.Enabled = False
    End Sub

    ''' <summary>
    ''' Only the cemetery combo and ComboBoxEx7 load full tables; the others use WHERE 1=0 so they
    ''' start empty and are filled by Form_LoadData or ComboBoxEx2_SelectedIndexChanged.
    ''' </summary>
    Private Sub Form_SetControls() Handles MyBase.OnSetControls
        ComboBoxEx1.LoadData("SELECT * FROM tb_cimiteri")
        ComboBoxEx2.LoadData("SELECT * FROM tb_sezioni WHERE 1=0")
        ComboBoxEx3.LoadData("SELECT * FROM tb_lionati WHERE 1=0")
        ComboBoxEx4.LoadData("SELECT * FROM tb_localita WHERE 1=0")
        ComboBoxEx5.LoadData("SELECT * FROM tb_tafos WHERE 1=0")
        ComboBoxEx6.LoadData("SELECT * FROM tb_codtombe WHERE 1=0")
        ComboBoxEx7.LoadData("SELECT * FROM tb_aree")
        ComboBoxEx8.LoadData("SELECT * FROM tb_tipitombe WHERE 1=0")
        ComboBoxEx9.LoadData("SELECT * FROM tb_tipielem WHERE 1=0")
    End Sub

    ''' <summary>
    ''' The copy runs only when a file name and a source path are both set and no file of that name
    ''' exists in PhotoFolder, so an existing file is never overwritten. A failed copy shows a
    ''' message but does not stop the update.
    ''' </summary>
    Private Sub Form_UpdateData(ByVal IsInsert As Boolean) Handles MyBase.OnUpdateData
        If Not TextBoxEx1.Text = String.Empty And BrowseButton.Tag <> String.Empty AndAlso Not System.IO.File.Exists(AppHelper.Settings.PhotoFolder & "\" & TextBoxEx1.Text) Then
            Try
                System.IO.File.Copy(CStr(BrowseButton.Tag), AppHelper.Settings.PhotoFolder & "\" & TextBoxEx1.Text)
            Catch ex As Exception
                AppHelper.ShowFormattedMessage("Impossibile copiare il file " & BrowseButton.Tag & " nella cartella " & AppHelper.Settings.PhotoFolder, MsgBoxStyle.Exclamation, "Dalsano", New String() {})
            End Try
        End If
    End Sub

    Private Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        If Not ChangeByCode Then
            ' Skipped while ChangeByCode is set, so only changes not flagged as made by code
            ' reload the section list for the chosen cemetery.
            AppHelper.ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "tb_sezioni", CType(ComboBoxEx1.SelectedItem, Digital.Controls.ItemObject).Data)
        End If
    End Sub

    Private Sub ComboBoxEx2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEx2.SelectedIndexChanged
        Dim Items(2) As Digital.Controls.ItemObject

        ' Dependent lists are rebuilt only in Insert, Edit or Search; in None or View a section
        ' change leaves them as loaded.
        If Not (Status = FormStatus.Insert) And Not (Status = FormStatus.Edit) And Not (Status = FormStatus.Search) Then
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        If Not ChangeByCode Then
            Items(0) = CType(ComboBoxEx1.SelectedItem, Digital.Controls.ItemObject)
            Items(1) = CType(ComboBoxEx2.SelectedItem, Digital.Controls.ItemObject)
            Dim sWhere As String
            ' If either code is empty, WHERE 1=0 empties all six dependent combos instead of
            ' listing rows for a partial filter.
            If Not (Items(0).Data = String.Empty) And Not (Items(1).Data = String.Empty) Then
                sWhere = " WHERE IDC='" & Items(0).Data & "' AND CDSTEFA='" & Items(1).Data & "'"
            Else
                sWhere = " WHERE 1=0"
            End If
            ComboBoxEx3.LoadData("SELECT * FROM tb_lionati" & sWhere)
            ComboBoxEx4.LoadData("SELECT * FROM tb_localita" & sWhere)
            ComboBoxEx5.LoadData("SELECT * FROM tb_tafos" & sWhere)
            ComboBoxEx6.LoadData("SELECT * FROM tb_codtombe" & sWhere)
            ComboBoxEx8.LoadData("SELECT * FROM tb_tipitombe" & sWhere)
            ComboBoxEx9.LoadData("SELECT * FROM tb_tipielem" & sWhere)
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Arrow
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        ' The dialog opens only in Insert or Edit, and Tag is cleared before it is shown. OK
        ' stores the name after the last backslash (C:\img\t1.jpg gives t1.jpg) for
        ' Form_UpdateData and previews the source file. Cancel clears name, path and preview but
        ' leaves PhotoBox visible.
        If Status = FormStatus.Insert Or Status = FormStatus.Edit Then
            Dim Dlg As New OpenFileDialog
            Dlg.Title = "Seleziona immagine"
            Dlg.Filter = "Immagini (*.jpg;*.bmp;*.gif;*.png)|*.jpg;*.bmp;*.gif;*.png"
            BrowseButton.Tag = String.Empty
            If Dlg.ShowDialog() = DialogResult.OK Then
                Dim FileName As String = Dlg.FileName.Substring(Dlg.FileName.LastIndexOf("\") + 1)
                TextBoxEx1.Text = FileName
                PhotoBox.ImageLocation = Dlg.FileName
                PhotoBox.Visible = True
                BrowseButton.Tag = Dlg.FileName
            Else
                TextBoxEx1.Text = String.Empty
                BrowseButton.Tag = String.Empty
                PhotoBox.ImageLocation = Nothing
            End If
            Dlg.Dispose()
        End If
    End Sub

    Private Sub MenuButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuButton.Click
        MnuToolsPopUp()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' CIntEx turns the NumberBox2 text into the object id. In Insert or Edit a maximized
        ' ObjectMapDialog opens, at zoom -1 when the id is 0, and its ObjectId is written back
        ' after it closes whatever the dialog result. Otherwise a CemeteryMapForm opens on that id
        ' as an MDI child.
        Dim ObjectId As Integer = Digital.Utils.Utils.CIntEx(NumberBox2.Text)
        If Status = FormStatus.Edit Or Status = FormStatus.Insert Then
            Dim Dlg As New ObjectMapDialog
            Dlg.ObjectId = ObjectId
            If ObjectId = 0 Then
                Dlg.Zoom = -1
            End If
            Dlg.WindowState = FormWindowState.Maximized
            Dlg.ShowDialog()
            NumberBox2.Text = CStr(Dlg.ObjectId)
        Else
            Dim FrmMap As New CemeteryMapForm
            FrmMap.SelectedCode = ObjectId
            AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), FrmMap, True)
        End If
    End Sub

    Private Sub ListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick, ListView2.DoubleClick, ListView3.DoubleClick
        ' Only ListView1 to ListView3 are wired here. Opening is refused while editing, and an
        ' empty list does nothing; the code passed on is the first column text of the first
        ' selected item.
        If Status <> FormStatus.None And Status <> FormStatus.View Then
            AppHelper.ShowFormattedMessage("Terminare la modifica prima di aprire un'altra scheda.", MsgBoxStyle.Information, "Dalsano", New String() {})
            Exit Sub
        End If

        If CType(sender, Digital.Controls.ListViewEx).Items.Count = 0 Then
            Exit Sub
        End If

        Dim Frm As Form
        Dim Code As String
        Dim FrmDefunti As ConfigurationForm
        Dim FrmConcessioni As ConcessionListForm
        Dim FrmDati As DataEntryForm4

        Select Case CType(sender, Digital.Controls.ListViewEx).Name
            Case "ListView1"
                FrmDefunti = New ConfigurationForm
                ' Any open child form with the same Name as a new ConfigurationForm is closed
                ' first, so only the newly created one stays open with this code.
                For Each Frm In Me.MdiParent.MdiChildren
                    If Frm.Name = FrmDefunti.Name Then
                        Frm.Close()
                    End If
                Next
                Code = ListView1.SelectedItems(0).Text
                FrmDefunti.CurrentCode = Code
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), FrmDefunti, False)
            Case "ListView2"
                Code = ListView2.SelectedItems(0).Text
                ' ConcessionListForm is fetched by name through AppHelper and then given this form
                ' as caller together with the code.
                FrmConcessioni = CType(AppHelper.OpenChildFormByName(CType(Me.MdiParent, MainMdiForm), "ConcessionListForm"), ConcessionListForm)
                FrmConcessioni.Open(Me, Code)
            Case "ListView3"
                FrmDati = New DataEntryForm4
                Code = ListView3.SelectedItems(0).Text
                FrmDati.CurrentCode = Code
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), FrmDati, False)
        End Select
    End Sub

    Private Sub ListView_ColumnAdding(ByRef Column As System.Windows.Forms.ColumnHeader) Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding, ListView3.OnColumnAdding, ListView4.OnColumnAdding, ListView5.OnColumnAdding, ListView6.OnColumnAdding
        ' The same header settings are applied to all six list views.
        AppHelper.ApplyHeaderSettings(Column)
    End Sub

    Private Sub PopupMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PopupMenuItem1.Click, PopupMenuItem2.Click, PopupMenuItem3.Click
        If Status <> FormStatus.None And Status <> FormStatus.View Then
            AppHelper.ShowFormattedMessage("Terminare la modifica prima di aprire un'altra scheda.", MsgBoxStyle.Information, "Dalsano", New String() {})
            Exit Sub
        End If

        Dim Frm As Form
        Dim FrmDefunti As ConfigurationForm
        Dim FrmConcessioni As ConcessionListForm
        Dim FrmDettaglio As DetailForm

        ' The menu item's Tag chooses the action: 1 opens a fresh ConfigurationForm for this
        ' NRPROT after closing any open one, 2 calls OpenEx on the ConcessionListForm, 3 replaces
        ' any open DetailForm. A Tag outside 1 to 3 does nothing.
        Select Case CInt(CType(sender, ToolStripMenuItem).Tag)
            Case 1
                FrmDefunti = New ConfigurationForm
                For Each Frm In Me.MdiParent.MdiChildren
                    If Frm.Name = FrmDefunti.Name Then
                        Frm.Close()
                    End If
                Next
                FrmDefunti.CurrentInterment = rs.GetValue("NRPROT")
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), FrmDefunti, False)
            Case 2
                FrmConcessioni = CType(AppHelper.OpenChildFormByName(CType(Me.MdiParent, MainMdiForm), "ConcessionListForm"), ConcessionListForm)
                FrmConcessioni.OpenEx(Me, rs.GetValue("NRPROT"))
            Case 3
                FrmDettaglio = New DetailForm
                AppHelper.CloseChildForm(CType(Me.MdiParent, MainMdiForm), FrmDettaglio.Name)
                ' DetailForm is shown as a child first and only then given this form and the
                ' NRPROT through Open.
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), FrmDettaglio, False)
                FrmDettaglio.Open(Me, rs.GetValue("NRPROT"))
        End Select
    End Sub

    Private Sub PhotoBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PhotoBox.DoubleClick
        ' Opens the stored photo with the shell's default program, but only when a record is
        ' loaded and PHTOMB is not empty. Process.Start may return Nothing when the shell hands
        ' the file to an already running program, hence the check. Disposing the handle does not
        ' close that program.
        If rs.Rows <> 0 Then
            If rs.GetValue("PHTOMB") = String.Empty Then
                Exit Sub
            End If
            Dim Info As New ProcessStartInfo
            Info.FileName = AppHelper.Settings.PhotoFolder & "\" & rs.GetValue("PHTOMB")
            Info.UseShellExecute = True
            Info.WorkingDirectory = AppHelper.Settings.PhotoFolder
            Dim Proc As Process = Process.Start(Info)
            If Proc IsNot Nothing Then
                Proc.Dispose()
            End If
        End If
    End Sub

#End Region

End Class
