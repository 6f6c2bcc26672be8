Imports Digital.Utils

''' <summary>
''' Editor form for one record of the table named in TableName, kept in the base form's record set
''' rs. It handles the base form's events for translating, deleting, saving, new and edit modes, and
''' fills two lists of related rows. Its buttons and list double-clicks open other child forms for
''' the current record.
''' </summary>
Public Class DetailForm

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.StartEmpty = True
        ' TableName is reused by AppHelper.GetNextSequence when saving and as the table in the SQL
        ' built by Open.
        Me.TableName = StringTable.Resolve(-1070181662)

    End Sub

#Region " Form Base - Standard Functions "
    ''' <summary>
    ''' Only the CurrentCode setter writes this. FormCustomInit is the only reader, and the property
    ''' getter does not return it.
    ''' </summary>
    Private _CurrentCode As String
    ''' <summary>
    ''' Loaded by FormSetControls from a query keyed on AppHelper.Settings.cr and written into every
    ''' saved row by FormInsertModifyData. It stays 0 if FormSetControls has not run first.
    ''' </summary>
    Private idTipoFascicoloDefault As Integer

    Private Sub FormTranslate(ByRef value As System.Windows.Forms.Control) Handles MyBase.OnTranslate
        value.Text = AppHelper.Translate(value.Text)
    End Sub
    Private Sub FormCustomInit(ByRef value As String) Handles MyBase.OnCustomInit
        ' value is ByRef, so the base form gets the resolved prefix joined to the code. If
        ' _CurrentCode is empty, value is left as the caller passed it.
        If _CurrentCode <> String.Empty Then value = StringTable.Resolve(-1070120016) & _CurrentCode
    End Sub
    ''' <summary>
    ''' Two count queries, both keyed on the same field of the current row, are added together. At
    ''' zero nothing happens here. Otherwise the user is asked Yes/No: No sets the ByRef Cancel flag
    ''' for the base form, and Yes runs three more statements, keyed on the same value, before the
    ''' base form goes on.
    ''' </summary>
    Private Sub FormDelete(ByRef Cancel As Boolean) Handles MyBase.OnDelete

        Dim count As Integer
        Dim sql As String
        sql = StringTable.Resolve(-1070178892) & Me.rs.GetValue(StringTable.Resolve(-1070170979))
        count = Utils.GetItem(sql)
        ' FormPrepareToModify runs this same count, and a non-zero result there locks DropDownEx1
        ' and LinkLabel1.
        sql = StringTable.Resolve(-1070272758) & Me.rs.GetValue(StringTable.Resolve(-1070170979))
        count += Utils.GetItem(sql)
        If count > 0 Then
            If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070272703), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145), New String() {}) = MsgBoxResult.No Then
                Cancel = True
            Else
                sql = StringTable.Resolve(-1070272527) & Me.rs.GetValue(StringTable.Resolve(-1070170979))
                Utils.ExecuteQuery(sql)
                sql = StringTable.Resolve(-1070273015) & Me.rs.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070174640)
                Utils.ExecuteQuery(sql)
                sql = StringTable.Resolve(-1070272867) & Me.rs.GetValue(StringTable.Resolve(-1070170979))
                Utils.ExecuteQuery(sql)
            End If
        End If

    End Sub

    ''' <summary>
    ''' For a new row, NumberBox1 takes the next sequence for TableName in place of the -1 set by
    ''' FormNewData. New and modified rows both get idTipoFascicoloDefault in that field, replacing
    ''' what the row held.
    ''' </summary>
    Private Sub FormInsertModifyData(ByVal NewData As Boolean) Handles MyBase.OnInsertModifyData

        'Inserisce il numero progressivo
        If NewData Then Me.NumberBox1.Value = AppHelper.GetNextSequence(Me.TableName)
        Me.rs.SetValue(StringTable.Resolve(-1070180115), idTipoFascicoloDefault)

    End Sub
    Private Sub FormLoadData() Handles MyBase.OnLoadData

        Me.ReloadData()

    End Sub
    Private Sub FormNewData() Handles MyBase.OnNewData

        ' -1 is only shown until save assigns the real sequence. ReadOnly stops the user typing a
        ' number.
        Me.NumberBox1.Value = -1
        Me.NumberBox1.ReadOnly = True
        Me.ListView1.Items.Clear()
        Me.DropDownEx1.Items.Clear()
        Me.DateBox1.DateValue = Today.ToShortDateString
        Me.DateBox2.DateValue = Today.ToShortDateString
        Me.DateBox3.DateValue = Today.ToShortDateString
        ' No row is saved yet, so the child forms opened by these buttons would have no key to
        ' receive.
        Me.Button1.Enabled = False
        Me.Button2.Enabled = False
        Me.Button3.Enabled = False

    End Sub
    ''' <summary>
    ''' In edit mode the three buttons stay off. The dropdown and link are enabled only when the
    ''' count query returns 0; for example, a count of 3 disables both.
    ''' </summary>
    Private Sub FormPrepareToModify() Handles MyBase.OnPrepareToModify

        Me.Button1.Enabled = False
        Me.Button2.Enabled = False
        Me.Button3.Enabled = False
        Dim count As Integer
        Dim sql As String
        sql = StringTable.Resolve(-1070272758) & Me.rs.GetValue(StringTable.Resolve(-1070170979))
        count = Utils.GetItem(sql)
        Me.DropDownEx1.Enabled = (count = 0)
        Me.LinkLabel1.Enabled = (count = 0)

    End Sub
    Private Sub FormSetControls() Handles MyBase.OnSetControls

        'la combobox in cui scegliere. L'item scelto determina la data di 
        'scadenza la valorizzazione automatica della data di scadenza.
        'Notare che qui è stata solo posta la fonte dei dati.
        Me.ComboBoxEx2.LoadData(StringTable.Resolve(-1070272861))
        Me.ComboBoxEx3.LoadData(StringTable.Resolve(-1070274279))

        Dim sql As String

        sql = StringTable.Resolve(-1070274220) & AppHelper.Settings.cr
        Me.idTipoFascicoloDefault = Utils.GetItem(sql)

    End Sub

#Region " Grid "
    ''' <summary>
    ''' In Empty status, DataEntryForm4 opens as an MDI child with the current row's value.
    ''' Otherwise it is shown modally with its EditButton hidden, and the value is passed only when
    ''' rs has rows.
    ''' </summary>
    Private Sub NewRecord(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        Dim f As New DataEntryForm4
        If Status = EditorStatus.Empty Then
            f.CurrentCode = Me.rs.GetValue(StringTable.Resolve(-1070326600))
            AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), CType(f, Digital.Forms.FrmEmpty), False)
        Else
            With f
                .FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
                .StartPosition = FormStartPosition.CenterParent
                .EditButton.Visible = False
                If rs.Rows > 0 Then .CurrentCode = Me.rs.GetValue(StringTable.Resolve(-1070326600))
                .ShowDialog()
                ' The returned code is written back only while this form is editing or inserting.
                ' The dropdown is reloaded, filtered by that code, so it can be selected.
                If (Status = EditorStatus.Modify Or Status = EditorStatus.Inserted) AndAlso .CurrentCode <> String.Empty Then
                    Me.rs.SetValue(StringTable.Resolve(-1070326600), .CurrentCode)
                    Me.DropDownEx1.LoadData(StringTable.Resolve(-1070169940) & .CurrentCode)
                    Me.DropDownEx1.SelectItemByData(.CurrentCode)
                End If
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here.
                .Dispose()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Acts only in Empty status with a loaded row. The message differs for each of the two failing
    ''' cases.
    ''' </summary>
    Private Sub AddNewRecord(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Me.Status <> EditorStatus.Empty Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070114820), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
        ElseIf rs.Rows = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070103199), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
        Else
            'lancia il form altrimenti
            Dim frm As New Frm702
            ' The new Frm702 receives the current row's key as IdFascicolo.
            frm.IdFascicolo = Me.rs.GetValue(StringTable.Resolve(-1070170979))
            AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), CType(frm, Digital.Forms.FrmEmpty), False)
        End If

    End Sub
    ''' <summary>
    ''' Same checks as AddNewRecord, but it opens RecordDetailForm2.
    ''' </summary>
    Private Sub AddNewMovimentoFascicolo(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

        If Me.Status <> EditorStatus.Empty Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070114820), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
        ElseIf rs.Rows = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070103199), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
        Else
            'lancia il form altrimenti
            Dim frm As New RecordDetailForm2
            frm.IdFascicolo = Me.rs.GetValue(StringTable.Resolve(-1070170979))
            AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), CType(frm, Digital.Forms.FrmEmpty), False)
        End If

    End Sub
    ''' <summary>
    ''' After the user confirms a message that includes today's date,
    ''' DatabaseMaintenance.CopyRowsToDaily copies from the current key and returns an integer. rs
    ''' is then requeried with that integer.
    ''' </summary>
    Private Sub AddNewDragEx(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click

        If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070274150) & Today.ToShortDateString & StringTable.Resolve(-1070274476), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145), New String() {}) = MsgBoxResult.No Then Return

        Dim codice As Integer = DatabaseMaintenance.CopyRowsToDaily(CInt(Me.rs.GetValue(StringTable.Resolve(-1070170979))))
        Dim sql As String = StringTable.Resolve(-1070274433) & codice.ToString
        rs.SQL(sql)

        ' LoadData runs before PrepareToModify, so the count query there reads the newly loaded
        ' row. Status is then forced to Modify, and NumberBox1 stays read-only.
        Me.LoadData()
        Me.PrepareToModify()
        Me.Status = EditorStatus.Modify
        Me.NumberBox1.ReadOnly = True
        Me.BackGroundColor()

    End Sub
    ''' <summary>
    ''' Both lists share this handler. The sender's Name picks which form to open, and nothing opens
    ''' unless the form is in Empty status and the clicked list has items.
    ''' </summary>
    Private Sub OpenDataGrid1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick, ListView2.DoubleClick
        If Me.Status <> EditorStatus.Empty Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070114820), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
            Return
        End If
        If CType(sender, Digital.Controls.ListViewEx).Items.Count = 0 Then Return
        Select Case CType(sender, Digital.Controls.ListViewEx).Name
            Case Me.ListView1.Name
                Dim frm As New Frm702
                ' If an MDI child with the same Name is already open, a message is shown instead,
                ' so each form type has one instance at a time.
                For Each f As Form In Me.MdiParent.MdiChildren
                    If f.Name = frm.Name Then
                        AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070274424), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
                        Return
                    End If
                Next
                ' The selected item's first-column text becomes IdRecord.
                Dim idRecord As String = Me.ListView1.SelectedItems(0).Text
                frm.IdFascicolo = Me.rs.GetValue(StringTable.Resolve(-1070170979))
                frm.IdRecord = idRecord
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), CType(frm, Digital.Forms.FrmEmpty), False)

            Case Me.ListView2.Name
                Dim frm As New RecordDetailForm2
                For Each f As Form In Me.MdiParent.MdiChildren
                    If f.Name = frm.Name Then
                        AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070274424), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
                        Return
                    End If
                Next
                Dim idRecord As String = Me.ListView2.SelectedItems(0).Text
                frm.IdFascicolo = Me.rs.GetValue(StringTable.Resolve(-1070170979))
                frm.IdRecord = idRecord
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), CType(frm, Digital.Forms.FrmEmpty), False)

        End Select

    End Sub
    Private Sub AdjustColumn(ByRef value As ColumnHeader) Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding
        AppHelper.ApplyHeaderSettings(value)
    End Sub
#End Region

    ''' <summary>
    ''' ChangeByCode skips changes made by code, such as while a record loads. The selected item's
    ''' Data looks up a number of years, which is added to DateBox2 to give DateBox3. For example, 5
    ''' years from 1 March gives 1 March five years later.
    ''' </summary>
    Private Sub ComboBoxEx2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEx2.SelectedIndexChanged

        If Me.ChangeByCode Then Return
        Dim newTime As Integer
        Dim valueKey As Digital.Controls.ItemObject = Me.ComboBoxEx2.SelectedItem
        If valueKey Is Nothing Then Return
        If valueKey.Data <> String.Empty Then
            'Estrae l'anzata in anni
            Dim sql As String = StringTable.Resolve(-1070124475) & valueKey.Data
            ' The CDblEx result goes into an Integer, so a fractional value is rounded by Visual
            ' Basic's banker's rounding: 2.5 becomes 2.
            newTime = Utils.CDblEx(Utils.GetItem(sql))
            'Modifica la data di scadenza
            Me.DateBox3.DateValue = DateAdd(DateInterval.Year, newTime, Me.DateBox2.Value)
        End If

    End Sub
    ''' <summary>
    ''' Runs the same years lookup when the start date changes, so DateBox3 follows DateBox2.
    ''' </summary>
    Private Sub DateBox2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateBox2.ValueChanged

        If Me.ChangeByCode Then Return
        Dim newTime As Integer
        Dim valueKey As Digital.Controls.ItemObject = Me.ComboBoxEx2.SelectedItem
        If valueKey Is Nothing Then Return
        If valueKey.Data <> String.Empty Then
            'Estrae l'anzata in anni
            Dim sql As String = StringTable.Resolve(-1070124475) & valueKey.Data
            newTime = Utils.CDblEx(Utils.GetItem(sql))
            'Modifica la data di scadenza
            Me.DateBox3.Value = DateAdd(DateInterval.Year, newTime, Me.DateBox2.Value)
        End If

    End Sub

#End Region
    ''' <summary>
    ''' Dispatches on the caller's Name and acts only in Empty or Insert status. If the query for
    ''' Value finds no row, a new record is started; otherwise the found row is loaded.
    ''' </summary>
    Public Overloads Sub Open(ByVal FrmCaller As Windows.Forms.Form, ByVal Value As String)

        Select Case FrmCaller.Name
            Case StringTable.Resolve(-1070136632)
                If Me.Status = EditorStatus.Empty Or Me.Status = EditorStatus.Insert Then
                    Dim sql As String = StringTable.Resolve(-1070274370) & Value & StringTable.Resolve(-1070174640)
                    Me.rs.SQL(sql)
                    If Me.rs.Rows = 0 Then Me.ButtonsClick(EditorButton.NewRecord) Else Me.LoadData()
                End If

            Case StringTable.Resolve(-1070137246), StringTable.Resolve(-1070120046)
                If Me.Status = EditorStatus.Empty Or Me.Status = EditorStatus.Insert Then
                    Dim sql As String
                    ' The middle of the SQL, resolved from the string table, is chosen by whether
                    ' Value contains a resolved substring.
                    If Value.IndexOf(StringTable.Resolve(-1070174691)) = -1 Then
                        sql = StringTable.Resolve(-1070180206) & Me.TableName & StringTable.Resolve(-1070159134) & Value
                    Else
                        sql = StringTable.Resolve(-1070180206) & Me.TableName & StringTable.Resolve(-1070273732) & Value
                    End If
                    Me.rs.SQL(sql)
                    If Me.rs.Rows = 0 Then Me.ButtonsClick(EditorButton.NewRecord) Else Me.LoadData()
                End If

        End Select

    End Sub
    ''' <summary>
    ''' The buttons follow whether rs has rows, while LinkLabel1 is always enabled. The dropdown and
    ''' both lists are filled from the current row, and without rows both lists are cleared.
    ''' </summary>
    Public Sub ReloadData()

        Me.Button1.Enabled = Me.rs.Rows > 0
        Me.Button2.Enabled = Me.rs.Rows > 0
        Me.Button3.Enabled = Me.rs.Rows > 0
        Me.LinkLabel1.Enabled = True

        If Me.rs.Rows > 0 Then

            Me.DropDownEx1.LoadData(StringTable.Resolve(-1070169940) & Me.rs.GetValue(StringTable.Resolve(-1070326600)))
            Me.DropDownEx1.SelectItemByData(Me.rs.GetValue(StringTable.Resolve(-1070326600)))

            ' The two list queries use their own DBase connection, which is closed afterwards, so
            ' the query in rs is left unchanged.
            Dim db As New Digital.Database.DBase
            db.Start(Digital.ApplicationData.DbEnv)
            Dim sql As String

            sql = StringTable.Resolve(-1070273756) & Me.rs.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070273561)
            db.SQL(sql)
            Me.ListView1.DataSource(db.GetDataTable)

            sql = StringTable.Resolve(-1070273992) & Me.rs.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070271146)
            db.SQL(sql)
            Me.ListView2.DataSource(db.GetDataTable)

            db.CloseDb()
            db = Nothing

        Else

            Me.ListView1.Items.Clear()
            Me.ListView2.Items.Clear()

        End If

    End Sub

    ''' <summary>
    ''' The getter reads the field from rs, while the setter stores only _CurrentCode for
    ''' FormCustomInit, so a value that is set is not what the getter returns.
    ''' </summary>
    Public Property CurrentCode() As String
        Get
            Return Me.rs.GetValue(StringTable.Resolve(-1070170979))
        End Get
        Set(ByVal Value As String)
            _CurrentCode = Value
        End Set
    End Property

    ''' <summary>
    ''' The link that opens the lookup record (LinkLabel1); a caller that shows this form modally
    ''' turns it off.
    ''' </summary>
    Public Function GetLookupLink() As LinkLabel
        Return Me.LinkLabel1
    End Function

End Class
