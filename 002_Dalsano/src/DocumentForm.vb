Imports Digital.Controls
Imports Digital.Forms
Imports Digital.Utils.Utils

Public Class DocumentForm
    ''' <summary>
    ''' Holds the code assigned through CurrentCode. When it is not empty, OnCustomInit turns it
    ''' into a filter so the form opens on that one document.
    ''' </summary>
    Private WC As String

#Region " Event Handlers "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.StartEmpty = True
        ' "docsof" is the table behind the form, and it is also the key that OnInsertModifyData
        ' passes to AppHelper.GetNextSequence.
        Me.TableName = "docsof"
    End Sub

    Private Sub OnCustomTranslate(ByRef Ctrl As Control) Handles MyBase.OnTranslate
        Ctrl.Text = AppHelper.Translate(Ctrl.Text)
    End Sub
    ''' <summary>
    ''' The ByRef parameter shadows the field, so Me.WC is needed to read the stored code, and the
    ''' filter goes back to the base form through the parameter. For example, CurrentCode = "15"
    ''' yields " WHERE DocCod = 15". An empty code leaves the parameter untouched.
    ''' </summary>
    Private Sub OnCustomInit(ByRef WC As String) Handles MyBase.OnCustomInit
        If Me.WC <> String.Empty Then
            WC = " WHERE DocCod = " & Me.WC
        End If
    End Sub
    Private Sub OnDelete(ByRef Cancel As Boolean) Handles MyBase.OnDelete
        ' Cancel is passed by reference, so the helper can stop the base form's deletion of the
        ' current row.
        DatabaseMaintenance.ConfirmAndDeleteData(rs.GetValue("DocCod"), Cancel)
    End Sub
    Private Sub OnFindData(ByRef SQL As String) Handles MyBase.OnFindData
        SQL = "SELECT * FROM docsof"
    End Sub
    ''' <summary>
    ''' On insert only, the code box gets the table's next sequence value before
    ''' MasterCtrl.UpdateCode runs. A Yes answer then runs the SQL stored as Data in the first combo
    ''' item.
    ''' </summary>
    Private Sub OnInsertModifyData(ByVal IsInsert As Boolean) Handles MyBase.OnInsertModifyData
        If IsInsert Then
            MasterCtrl.TextBox1.Value = AppHelper.GetNextSequence(TableName)
            MasterCtrl.UpdateCode()
            If AppHelper.ShowFormattedMessage("", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text) = MsgBoxResult.Yes Then
                Dim SQL As String = "" & DirectCast(MasterCtrl.ComboBox1.Items(0), ItemObject).Data
                ExecuteQuery(SQL)
            End If
        End If
    End Sub
    Private Sub OnLoadData() Handles MyBase.OnLoadData
        ' Both lists are cleared first, so an empty result shows no rows left over from the
        ' previous record.
        Me.ListView1.Items.Clear()
        Me.ListView2.Items.Clear()
        ' Both buttons are enabled only when rs has a row, since each of their handlers reads
        ' DocCod from rs.
        If rs.Rows > 0 Then
            MasterCtrl.SetForm(rs)
            LoadListViews()
            Me.Button1.Enabled = True
            Me.Button2.Enabled = True
        Else
            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
        End If
    End Sub
    Private Sub OnNewData() Handles MyBase.OnNewData
        ' -1 is shown read-only as the code of a new record until OnInsertModifyData assigns the
        ' sequence value.
        MasterCtrl.TextBox1.Value = -1
        MasterCtrl.TextBox1.ReadOnly = True
        MasterCtrl.DateBox1.DateValue = Today.ToShortDateString
        MasterCtrl.DateBox2.DateValue = Today.ToShortDateString
        MasterCtrl.SetTextBox()
    End Sub
    Private Sub OnSetControls() Handles MyBase.OnSetControls
        rs.ShowErrorMsg = True
        MasterCtrl.SetForm(rs, "docsof")
        Dim DipendID As Integer
        Dim SQL As String = "SELECT ffrag_userID FROM umana LIMIT 1"
        ' The access check uses the value read from the first row of umana. Above 20 the form
        ' becomes read-only, while 20 or less leaves access as it was.
        DipendID = CIntEx(GetItem(SQL))
        If DipendID > 20 Then
            Me.UserAccessType = FormManager.FormAccess.ReadOnly
        End If
    End Sub
    Private Sub OnButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim CFrm As New FrmPreview
        CFrm.Tag = Me
        CFrm.FormBorderStyle = FormBorderStyle.Sizable
        CFrm.PrintReport("docsof", rs.GetValue("DocCod"))
        AppHelper.ShowFormDialog(CFrm)
        CFrm.Dispose()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The detail form opens only when Status is 0 and rs has at least one row. Failing either
        ' check shows a message and returns.
        If Me.Status <> 0 Then
            AppHelper.ShowFormattedMessage("Il record č in modifica" & vbNewLine & "Impossibile definire i documenti", MsgBoxStyle.Information, "Errore")
            Exit Sub
        Else
            If rs.Rows = 0 Then
                AppHelper.ShowFormattedMessage("Nessun record al momento disponibile" & vbNewLine & "Impossibile definire i documenti", MsgBoxStyle.Information, "Errore")
                Exit Sub
            End If
        End If

        Dim Frm As New DocumentDetailForm
        Frm.DocCode = rs.GetValue("DocCod")
        Frm.FrmCaller = Me.Name
        AppHelper.OpenChildForm(MdiParent, Frm, False)
    End Sub
    Private Sub Link(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim Frm As DataEntryForm
        Dim LL As LinkLabel = DirectCast(sender, LinkLabel)
        ' In Find or None the entry form opens as a non-modal child. In Insert or Edit it is shown
        ' modally, and its NumberBox1 value is written into the rs field named by the link label's
        ' Tag.
        Select Case Status
            Case FormStatus.Find, FormStatus.None
                Frm = New DataEntryForm : AppHelper.OpenChildForm(MdiParent, Frm, False)
            Case FormStatus.Insert, FormStatus.Edit
                Using EntryFrm As New DataEntryForm
                    EntryFrm.FormBorderStyle = FormBorderStyle.Fixed3D
                    EntryFrm.ShowDialog()
                    Dim DD As DropDownEx = Nothing
                    Dim I As Integer = EntryFrm.NumberBox1.Value
                    rs.SetValue(LL.Tag, I)
                    ' Only the "ImmobileCod" tag maps to a dropdown, which is reloaded with the
                    ' matching immobile row and set to that item. Other tags update rs only.
                    Select Case LL.Tag
                        Case "ImmobileCod" : DD = Me.DropDownEx1
                    End Select
                    If DD IsNot Nothing Then
                        DD.LoadData("SELECT * FROM immobile WHERE IDImmobile = " & I)
                        DD.SelectItemByData(I)
                    End If
                End Using
        End Select
    End Sub
    Private Sub OnAddColumn(ByRef DbC As System.Windows.Forms.ColumnHeader) Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding
        AppHelper.ApplyHeaderSettings(DbC)
    End Sub
#End Region

#Region " Private Methods "
    ''' <summary>
    ''' Uses its own DBase connection on DbEnv to fill ListView1 from docsof and ListView2 from
    ''' docsofad for the current DocCod, then closes it. Returns at once when rs is empty.
    ''' </summary>
    Private Sub LoadListViews()
        Dim docID As String
        Dim Db As New Digital.Database.DBase
        If rs.Rows = 0 Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        docID = rs.GetValue("DocCod")
        Db.Start(Digital.ApplicationData.DbEnv)
        Dim Seid As String
        Dim SQL As String = "SELECT RedTipo FROM redazion WHERE RedCod = " & docID.ToString
        Seid = GetItem(SQL)
        If Seid = "4" Then
            SQL = "SELECT * FROM docsof WHERE DocCod = " & docID.ToString
        Else
            SQL = "SELECT * FROM docsof WHERE DocCod = " & docID.ToString
        End If
        Db.SQL(SQL)
        Me.ListView1.DataSource(Db.GetDataTable)
        SQL = "SELECT * FROM docsofad WHERE RedCod = " & docID.ToString
        Db.SQL(SQL)
        Me.ListView2.DataSource(Db.GetDataTable)
        Db.CloseDb() : Db = Nothing
        Cursor.Current = Cursors.Arrow
    End Sub
    Public Sub RefreshData()
        ' Lets other forms reload this one by replaying the Find action through ButtonsClick.
        ButtonsClick(FormEvents.Find)
    End Sub
#End Region

#Region " Properties "
    ''' <summary>
    ''' The getter reads DocCod from the current row. The setter only stores WC, so a set value
    ''' takes effect at the next custom init, not immediately.
    ''' </summary>
    Public Property CurrentCode() As String
        Get
            Return rs.GetValue("DocCod")
        End Get
        Set(ByVal Value As String)
            WC = Value
        End Set
    End Property
#End Region
End Class
