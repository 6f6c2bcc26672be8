Imports Digital
Imports Digital.ApplicationData

Public Class DeceasedLinkForm

    ''' <summary>
    ''' Must be set before the form loads, since every insert, delete and list query uses it.
    ''' </summary>
    Public IdRecord As Integer
    ''' <summary>
    ''' Must be set before the form loads; it selects the view row that supplies the comune and
    ''' cemetery codes.
    ''' </summary>
    Public IdDefunto As Integer
    Dim IdComune As Integer
    Dim IdCimitero As Integer

    Dim oDBase As New Database.DBase
    Dim Sql_Command As String
    Dim uChanged As Boolean


    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    '-------------------------------------------------------------------------------
    ' Standard translation
    '-------------------------------------------------------------------------------
    Private Sub FrmInit(ByRef sender As System.Windows.Forms.Control) Handles Me.OnTranslate
        sender.Text = AppHelper.Translate(sender.Text)
    End Sub

    Private Sub FrmInit(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Build Table conteining Records from DB
        oDBase.Start(DbEnv)

        'Inserisco nella finestra il codice identificativo della Scheda Defunto corrente (identificato da Iddefunto)
        'Serve per poi poter recuperare le codifiche del Comune e del Cimitero a cui questo appartiene
        Sql_Command = "SELECT * FROM VIEW_INFO_DEFUNTO where ID_DFT = " + CStr(IdDefunto)
        ' ID_COM and ID_CIM must be read before RefreshListBox, because its queries are built from
        ' them.
        oDBase.SQL(Sql_Command)

        'Codifica del Comune
        IdComune = oDBase.GetValue("ID_COM")
        'Codifica del Cimitero a cui la scheda dovrà essere aggiunta
        IdCimitero = oDBase.GetValue("ID_CIM")

        'Riempimento tabella contenente le schede deafunto di tutti i cimiteri appartenenti al comune
        RefreshListBox()

    End Sub

    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddButton.Click
        'Verfica che sia stata scelto un cimitero su cui aggiungere la scheda
        If Place.SelectedRowId() = -1 Then
            AppHelper.ShowFormattedMessage("Please select a record", MsgBoxStyle.Exclamation, "Notice", New String() {})
            Exit Sub
        End If

        'Costruisco la query per inserire un nuovo record nella tabella dei legami
        Dim SqlCommand As String = "insert into TB_INTER_DFT_DFT values " + _
                    "(" + CStr(IdRecord) + "," + _
                    CStr(Place.SelectedRowId()) + ")"

        Digital.Utils.Utils.ExecuteQuery(SqlCommand)

        'Aggiorna dati della listview
        uChanged = True
        RefreshListBox()
    End Sub

    Private Sub Ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click

        'Chiude DB
        oDBase.CloseDb()

        'Chiude Form
        Me.Close()
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveButton.Click

        'Verfica che sia stata scelto un campo da cancellare
        Select Case ListView2.SelectedItems.Count
            Case 0
                AppHelper.ShowFormattedMessage("Please select a record", MsgBoxStyle.Exclamation, "Notice", New String() {})
                Exit Sub
            Case Else
        End Select

        Dim LinkedId As Long
        ' MultiSelect is off, so only the first selected row counts. Text that is not a number
        ' leaves LinkedId at 0, and the delete then targets ID_DFT_2 = 0.
        Long.TryParse(ListView2.SelectedItems(0).Text, LinkedId)

        Dim SqlCommand As String = "delete from TB_INTER_DFT_DFT where " + _
                                    "ID_DFT_1 = " + IdRecord.ToString + " and " + _
                                    "ID_DFT_2 = " + LinkedId.ToString

        Call Digital.Utils.Utils.ExecuteQuery(SqlCommand)

        'Aggiorna dati della listview
        uChanged = True
        RefreshListBox()

    End Sub

    ''' <summary>
    ''' Columns are generated from the data table, so header settings are applied to each one as it
    ''' is added.
    ''' </summary>
    Private Sub ListView2_OnColumnAdding(ByRef sender As System.Windows.Forms.ColumnHeader) Handles ListView2.OnColumnAdding
        AppHelper.ApplyHeaderSettings(sender)
    End Sub

    ''' <summary>
    ''' True once any add or remove has run on this form instance; it is never reset.
    ''' </summary>
    Public ReadOnly Property Changed() As Boolean
        Get
            Return uChanged
        End Get
    End Property

    Private Sub RefreshListBox()

        'Costruzione delle stringhe di ricerca
        Sql_Command = "select * from view_lin_pty where id_pty in " + _
                                            "(SELECT ID_DFT_2 as ID_PTY FROM VIEW_LEGAMI_LIN_PTY " + _
                                            "WHERE ID_DFT_1 = " + IdRecord.ToString + " and ID_COM = " + CStr(IdComune) + ")"

        Place.FillList(Sql_Command)

        Sql_Command = "" + CStr(IdComune) + "" + IdRecord.ToString + "" + CStr(IdCimitero) + ""

        oDBase.SQL(Sql_Command)
        ListView2.DataSource(oDBase.GetDataTable())

        'Colorazione della riga del record selezionato (nel caso fosse presenta) in Grigio
        Dim i As Integer
        For i = 0 To ListView2.Items.Count - 1
            If ListView2.Items(i).Text = IdRecord.ToString Then
                ListView2.Items(i).BackColor = Color.LightGray
            End If
        Next

    End Sub

End Class
