Imports Digital.Controls
Imports Digital.Database
Imports Digital.Forms

''' <summary>
''' Record-header panel of the document masters (CustomerForm, DocumentForm, DocumentSearchForm,
''' CodeSearchForm, ReportListForm): the record number (TextBox1, the form's primary key) and two
''' dates (DateBox1, DateBox2). The host FrmBase loads, saves and searches them like its own
''' controls; their field names are taken from the host table when the form initialises: the key
''' of the table (else its first column) and the first two date columns no other control of the
''' form is bound to.
''' </summary>
Public Class MasterControl

    Private WithEvents HostForm As FrmBase
    Private Records As DBase

    Public ReadOnly Property CODE() As NumberBox
        Get
            Return TextBox1
        End Get
    End Property

    Public ReadOnly Property OrdinalNumber() As NumberBox
        Get
            Return TextBox1
        End Get
    End Property

    Public ReadOnly Property TextBoxEx1() As NumberBox
        Get
            Return TextBox1
        End Get
    End Property

    Public ReadOnly Property DAT_INS() As DateBox
        Get
            Return DateBox1
        End Get
    End Property

    Public ReadOnly Property DataEmissione() As DateBox
        Get
            Return DateBox1
        End Get
    End Property

    Public ReadOnly Property DAT_VAL() As DateBox
        Get
            Return DateBox2
        End Get
    End Property

    Public ReadOnly Property DataBanca() As DateBox
        Get
            Return DateBox2
        End Get
    End Property

    Protected Overrides Sub OnParentChanged(ByVal e As System.EventArgs)
        MyBase.OnParentChanged(e)
        If HostForm Is Nothing AndAlso TypeOf FindForm() Is FrmBase Then HostForm = DirectCast(FindForm(), FrmBase)
    End Sub

    ' FrmBase builds its first query's ORDER BY from the key control's field, so the fields are
    ' bound here, before that query.
    Private Sub HostForm_OnFormInit(ByRef StopSql As Boolean) Handles HostForm.OnFormInit
        Dim db As New DBase
        db.Start(Digital.ApplicationData.DbEnv)
        db.FillSchema = True
        db.SQL("SELECT * FROM " & HostForm.TableName & " WHERE 1=2")
        If db.IsError Or db.Columns = 0 Then Exit Sub

        Dim keys() As String = db.GetPrimaryKey()
        TextBox1.Tag = IIf(keys.Length > 0, keys(0), db.GetField(0))

        Dim used As New List(Of String)
        Dim ctrls As New List(Of Control)
        Digital.Utils.Utils.CreateControlsList(HostForm, ctrls)
        For Each c As Control In ctrls
            If Not Me.Contains(c) AndAlso c.Tag IsNot Nothing Then used.Add(c.Tag.ToString.ToUpper)
        Next

        Dim dates As New List(Of DateBox)(New DateBox() {DateBox1, DateBox2})
        For i As Integer = 0 To db.Columns - 1
            Dim f As String = db.GetField(i)
            If dates.Count > 0 AndAlso db.GetDataType(f) = "System.DateTime" AndAlso Not used.Contains(f.ToUpper) Then
                dates(0).Tag = f
                dates.RemoveAt(0)
            End If
        Next
        db.CloseDb()
    End Sub

    ''' <summary>
    ''' Shows the current row of the host's record set in the panel and keeps the record set for
    ''' the Update calls. The name (report or table of the host) is not used by the panel.
    ''' </summary>
    Public Sub [Set](ByVal rs As DBase, Optional ByVal Name As String = "")
        Records = rs
        Dim list As New List(Of Control)
        Digital.Utils.Utils.CreateControlsList(Me, list)
        Call New FormManager().LoadDataValue(rs, list)
    End Sub

    Public Sub SetForm(ByVal rs As DBase, Optional ByVal Name As String = "")
        [Set](rs, Name)
    End Sub

    Public Sub SetControls(ByVal rs As DBase, ByVal Name As String)
        [Set](rs, Name)
    End Sub

    Public Sub SetFromControls(ByVal rs As DBase, ByVal Name As String)
        [Set](rs, Name)
    End Sub

    Public Sub LoadData(ByVal rs As DBase, Optional ByVal Name As String = "")
        [Set](rs, Name)
    End Sub

    Public Sub SetToControls(ByVal rs As DBase)
        [Set](rs)
    End Sub

    Public Sub ReadData(ByVal rs As DBase)
        [Set](rs)
    End Sub

    ''' <summary>
    ''' Writes the panel's values (the new record number set by the host) into the record set.
    ''' </summary>
    Public Sub UpdateValues()
        If Records Is Nothing Then Exit Sub
        Dim list As New List(Of Control)
        Digital.Utils.Utils.CreateControlsList(Me, list)
        Call New FormManager().SetDataValue(Records, list)
    End Sub

    Public Sub UpdateCode()
        UpdateValues()
    End Sub

    Public Sub SuggestData()
        UpdateValues()
    End Sub

    Public Sub SaveData()
        UpdateValues()
    End Sub

    ''' <summary>
    ''' New record: the host has set the number and the dates; the rest of the panel is emptied.
    ''' </summary>
    Public Sub Clear()
        ComboBox1.SelectedIndex = -1
    End Sub

    Public Sub SetTextBox()
        Clear()
    End Sub

    Public Sub InitData()
        Clear()
    End Sub

    Public Sub SetDefaultValues()
        Clear()
    End Sub

    Public Sub FocusFirst()
        DateBox1.Focus()
    End Sub

End Class
