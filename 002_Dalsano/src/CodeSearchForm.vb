' Handles the base form's events to run a single-record screen. CurrentCode's setter stores a code
' that GetFilter later turns into a filter. doAfterLoad copies each load into MasterCtrl and fills
' two list views through SetDetail. The two buttons then print a preview or open a detail child
' form for the same key. Both buttons are enabled only after a load that returns rows, and
' SetControls may switch the form to read-only access.
Option Strict On

Imports Digital
Imports Digital.Controls
Imports Digital.Utils
Imports Digital.Database
Imports Digital.ApplicationData

Public Class CodeSearchForm
    Inherits Digital.Forms.FrmBase

    Public Sub New()

        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

        ' Add any initialization after the Me.InitializeComponent() call.
        Me.StartEmpty = True
        Me.TableName = StringTable.Resolve(-1070182010)

    End Sub

    ''' <summary>
    ''' Set only through CurrentCode; while it holds an empty string, GetFilter leaves e untouched.
    ''' </summary>
    Private n_Codice As String

#Region "Private Methods"

    Private Sub Translate(ByRef e As Windows.Forms.Control) Handles Me.OnTranslate
        e.Text = AppHelper.Translate(e.Text)
    End Sub

    Private Sub GetFilter(ByRef e As String) Handles Me.OnCustomInit
        If Not n_Codice = String.Empty Then
            e = StringTable.Resolve(-1070120016) & n_Codice
        End If
    End Sub

    Private Sub ConfirmDelete(ByRef e As Boolean) Handles Me.OnDelete
        DatabaseMaintenance.ConfirmAndDeleteData(rs.GetValue(StringTable.Resolve(-1070170979)), e)
    End Sub

    Private Sub GetFindFilter(ByRef e As String) Handles Me.OnFindData
        e = StringTable.Resolve(-1070101256)
    End Sub

    ''' <summary>
    ''' Only a true flag assigns a fresh sequence number for TableName and moves focus; a false flag
    ''' leaves the ordinal as it was.
    ''' </summary>
    Private Sub SetNextNumber(ByVal e As Boolean) Handles Me.OnInsertModifyData
        If e Then
            Me.MasterCtrl.OrdinalNumber.Value = CStr(AppHelper.GetNextSequence(TableName))
            Me.MasterCtrl.FocusFirst()
        End If
    End Sub

    Private Sub doAfterLoad() Handles Me.OnLoadData
        ' Both lists are cleared first, so a load that returns no rows does not leave the previous
        ' record's detail on screen.
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        If rs.Rows > 0 Then
            Me.MasterCtrl.SetToControls(rs)
            Me.SetDetail()
            Me.Button1.Enabled = True
            Me.Button2.Enabled = True
        Else
            Button1.Enabled = False
            Button2.Enabled = False
        End If
    End Sub

    Private Sub doNewData() Handles Me.OnNewData
        ' The -1 value is made read-only here; SetNextNumber replaces it with a real sequence
        ' number when OnInsertModifyData passes true.
        MasterCtrl.OrdinalNumber.Value = CStr(-1)
        MasterCtrl.OrdinalNumber.ReadOnly = True
        MasterCtrl.DataEmissione.DateValue = Today.ToShortDateString
        MasterCtrl.DataBanca.DateValue = Today.ToShortDateString
        MasterCtrl.Clear()
    End Sub

    Private Sub SetControls() Handles Me.OnSetControls

        rs.ShowErrorMsg = True

        MasterCtrl.SetFromControls(rs, StringTable.Resolve(-1070176520))

        Me.ComboBox1.LoadData(StringTable.Resolve(-1070100687))
        Me.ComboBox2.LoadData(StringTable.Resolve(-1070100628))

        ComboBox3.Items.Add(New ItemObject(AppHelper.Translate(StringTable.Resolve(-1070100521)), StringTable.Resolve(-1070178132)))
        ComboBox3.Items.Add(New ItemObject(AppHelper.Translate(StringTable.Resolve(-1070100504)), StringTable.Resolve(-1070178140)))
        Me.ComboBox4.LoadData(StringTable.Resolve(-1070100981))

        Dim i As Integer
        Dim query As String = StringTable.Resolve(-1070103206)
        ' CIntEx turns the looked-up item into an integer; a result of 21 or more switches the
        ' form to read-only access, while 20 or less keeps the current access.
        i = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(query))

        If i > 20 Then
            Me.UserAccessType = Digital.Forms.FormManager.FormAccess.ReadOnly
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As New FrmPreview
        ' The preview gets this form as its Tag and prints with the current key; it is disposed
        ' once the modal dialog returns.
        f.Tag = Me
        f.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        f.PrintReport(StringTable.Resolve(-1070176520), rs.GetValue(StringTable.Resolve(-1070170979)))
        AppHelper.ShowFormDialog(f)
        f.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Status must be zero and a row must be loaded before the detail form opens; either failed
        ' check shows an information message and returns.
        If Me.Status <> 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070114820), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
            Exit Sub
        End If

        If rs.Rows = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070103199), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
            Exit Sub
        End If

        Dim f As New DocumentDetailForm
        f.DocCode = rs.GetValue(StringTable.Resolve(-1070170979))
        ' The caller's name is passed so the child form knows which form opened it.
        f.FrmCaller = Me.Name
        AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), f, False)

    End Sub

    Private Sub InitColumn(ByRef e As System.Windows.Forms.ColumnHeader) Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding
        AppHelper.ApplyHeaderSettings(e)
    End Sub

    ''' <summary>
    ''' Reads the current key and looks up a single item for it. Which of two queries fills
    ''' ListView1 depends on whether that item equals a fixed string. ListView2 always uses a third
    ''' query with the same key, and one DBase connection serves both queries before being closed.
    ''' </summary>
    Private Sub SetDetail()
        Dim code As String
        Dim db As New DBase

        ' Returns before Start is called when nothing is loaded.
        If rs.Rows = 0 Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        code = rs.GetValue(StringTable.Resolve(-1070170979))

        db.Start(DbEnv)

        Dim uniteName As String
        Dim sql As String = StringTable.Resolve(-1070103167) & code.ToString

        uniteName = Digital.Utils.Utils.GetItem(sql)

        If uniteName = StringTable.Resolve(-1070178016) Then
            sql = StringTable.Resolve(-1070103044) & code.ToString
        Else
            sql = StringTable.Resolve(-1070103448) & code.ToString
        End If

        db.SQL(sql)

        Me.ListView1.DataSource(db.GetDataTable)

        sql = StringTable.Resolve(-1070102758) & code.ToString
        db.SQL(sql)

        Me.ListView2.DataSource(db.GetDataTable)

        db.CloseDb()
        db = Nothing

        Cursor.Current = Cursors.Arrow

    End Sub

#End Region

    Public Sub RefreshData()
        ' Forwards to the base class's ButtonsClick with index 12.
        Me.ButtonsClick(12)
    End Sub


    ''' <summary>
    ''' The getter reads the key from the loaded row, while the setter only stores n_Codice, so
    ''' reading right after setting returns the loaded row's key, not the value just set.
    ''' </summary>
    Public Property CurrentCode() As String
        Get
            Return Me.rs.GetValue(StringTable.Resolve(-1070170979))
        End Get
        Set(ByVal value As String)
            n_Codice = value
        End Set
    End Property

End Class
