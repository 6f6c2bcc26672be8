''' <summary>
''' Lets the user pick a code and writes it to every IscrizioneTares row whose IdIscrizione appears
''' in Selection, a comma-separated id list the caller must set before OK is clicked. Load fills the
''' combo box. OK asks for confirmation, then builds and runs one UPDATE and closes with
''' DialogResult OK. Cancel closes without touching the data.
''' </summary>
Public Class ExecuteQueryDialog
    Private _selection As String

    Private Sub ExecuteQueryDialog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim sql As String = "SELECT '' AS Data, '' AS Display "
        ComboBox2.LoadData(sql)
        ComboBox2.Items.RemoveAt(0)
        ComboBox2.SelectedIndex = 0
        AppHelper.TranslateForm(Me)
    End Sub

    Private Sub OkButton_Click(sender As System.Object, e As System.EventArgs) Handles OkButton.Click
        ' The prompt shows how many comma-separated entries Selection has, e.g. "3,8,11" gives 3.
        ' Answering No leaves the dialog open.
        If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070321416), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, _
                  StringTable.Resolve(-1070178145), CStr(Me._selection.Split(","c).Length)) = MsgBoxResult.No Then Exit Sub
        Dim item As Digital.Controls.ItemObject = CType(ComboBox2.SelectedItem, Digital.Controls.ItemObject)
        Dim sql As String = "UPDATE IscrizioneTares SET CodiceCartella = '" & item.Data.Replace("'", "''") & "'"
        ' The marker "@NULL" clears DataCartella. Any other code stamps today's date as eight
        ' digits, year first.
        If item.Data <> "@NULL" Then
            sql &= ", DataCartella = '" & Today.ToString("yyyyMMdd") & "'"
        Else
            sql &= ", DataCartella = NULL"
        End If
        ' Ids pass through IdList, so a non-numeric entry throws before any SQL runs.
        sql &= " WHERE IdIscrizione IN (" & IdList(_selection) & ")"
        Me.Cursor = Cursors.WaitCursor
        Digital.Utils.Utils.ExecuteQuery(sql)
        Me.Cursor = Cursors.Arrow
        AppHelper.ShowFormattedMessage("Fatto", MsgBoxStyle.Information, Text)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Parses each comma-separated part as a Long using invariant culture and rejoins the parts, so
    ''' " 4, 12" becomes "4,12". An empty part or a value outside the Long range makes Long.Parse
    ''' throw.
    ''' </summary>
    Private Shared Function IdList(ByVal values As String) As String
        Dim ids As New System.Collections.Generic.List(Of String)
        For Each part As String In values.Split(","c)
            ids.Add(Long.Parse(part.Trim(), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture))
        Next
        Return String.Join(",", ids)
    End Function

    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Property Selection() As String
        Get
            Return Me._selection
        End Get
        Set(ByVal value As String)
            Me._selection = value
        End Set
    End Property
End Class
