' Windows form for linking and unlinking entries of table 608_newRelPosRelLog_Date to the record
' in IdRecord. The reload routine fills ListView1 from the date table, filtered by the two text
' boxes, and fills ListView2 from 608_newRelPosRelLog. The insert and delete routines each build
' SQL from the first selected item, set _changed and then reload both lists. Callers set IdRecord
' before showing the form and read Changed afterwards.
Imports Digital
Imports Digital.Database
Imports Digital.Utils.Utils


Public Class RecordLinkForm

   ''' <summary>
   ''' Must be assigned before the form loads, because Load runs the reload routine that builds its
   ''' queries from this value.
   ''' </summary>
   Public IdRecord As Integer

   ''' <summary>
   ''' Set by the insert and delete routines and exposed through Changed, so the caller can tell
   ''' whether any link was altered.
   ''' </summary>
   Private _changed As Boolean

   Public Sub New()

      ' Chiamata richiesta da Progettazione Windows Form.
      InitializeComponent()

   End Sub


   Private Sub Comp_Translate(ByRef Sender As System.Windows.Forms.Control) Handles Me.OnTranslate
      Sender.Text = AppHelper.Translate(Sender.Text)
   End Sub

   Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      RicaricaButton_Click()
   End Sub

   Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
      If ListView1.SelectedItems.Count = 0 Then
         AppHelper.ShowFormattedMessage("Non è stato selezionato alcun elemento dalla lista", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
         Return
      End If

      ' Only the first selected item is used. Single quotes are doubled so that text such as
      ' O'Neil stays inside the literal as O''Neil.
      Dim SQL As String = "DELETE FROM 608_newRelPosRelLog_Date WHERE id_report IS NULL AND id_doc IS NULL AND id_grp=" & IdRecord & " AND id_sub_list='" & Replace(ListView1.SelectedItems(0).Text, "'", "''") & "'"
      ExecuteQuery(SQL)
      _changed = True
      RicaricaButton_Click()
   End Sub

   Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
      Me.Close()
   End Sub

   Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
      If ListView2.SelectedItems.Count = 0 Then
         AppHelper.ShowFormattedMessage("Non è stato selezionato alcun elemento dalla lista", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
         Return
      End If

      ' An INSERT with a SELECT of constants adds one row pairing IdRecord with the item's text.
      Dim SQL As String = "INSERT INTO 608_newRelPosRelLog_Date" _
                          & " (id_grp, id_sub_list)" _
                          & " SELECT " & IdRecord.ToString() & ", '" & Replace(ListView2.SelectedItems(0).Text, "'", "''") & "'"


      ExecuteQuery(SQL)
      _changed = True

      ' Reloads so both lists show the new row.
      RicaricaButton_Click()
   End Sub

   Private Sub OldRelationsListView_ColumnAdding(ByRef Sender As System.Windows.Forms.ColumnHeader) Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding

      AppHelper.ApplyHeaderSettings(Sender)

   End Sub

   Public ReadOnly Property Changed() As Boolean
      Get
         Return _changed
      End Get
   End Property


   Private Sub RicaricaButton_Click() Handles SearchButton.Click

      Dim DB As New DBase()
      DB.Start(ApplicationData.DbEnv)

      Dim SQL As String

      ' When both filters are empty, the whole of 608_newRelPosRelLog is loaded instead of the
      ' filtered date rows.
      If TextBox1.Text = String.Empty And TextBox2.Text = String.Empty Then
         SQL = "SELECT * FROM 608_newRelPosRelLog"
      Else
         SQL = "SELECT * FROM 608_newRelPosRelLog_Date WHERE id_report IS NULL AND id_doc IS NULL AND id_grp=" & IdRecord.ToString() & " AND date_removed IS NULL"

         If TextBox1.Text <> String.Empty Then
            ' The % on both sides makes the text match anywhere in the value, so typing 05 matches
            ' any value containing 05.
            SQL = SQL + " AND date_arrived LIKE '%" + Replace(TextBox1.Text, "'", "''") + "%'"
         End If

         If TextBox2.Text <> String.Empty Then
            SQL = SQL + " AND date_published LIKE '%" + Replace(TextBox2.Text, "'", "''") + "%'"
         End If

         SQL = SQL + " ORDER BY date_arrived DESC,date_published DESC"
      End If

      DB.SQL(SQL)


      ListView1.DataSource(DB.GetDataTable)

      ' The same DB object is reused for this second query after the first result has been bound.
      SQL = "SELECT * FROM 608_newRelPosRelLog where Id_grp='" & IdRecord.ToString() & "'"

      DB.SQL(SQL)

      ListView2.DataSource(DB.GetDataTable)


   End Sub

   Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
      ' Clears the placeholder on focus so it isn't applied as a LIKE filter.
      If TextBox1.Text = "mm/yyyy" Then
         TextBox1.Text = String.Empty
      End If
   End Sub


End Class
