''' <summary>
''' Modal dialog that offers a code value in a combo box and, on OK, stores the chosen item's Data
''' in Selection. DefaultValues must be set before the form loads, because the Load handler builds
''' its one-row query from it. After Cancel, Selection keeps whatever it held before.
''' </summary>
Public Class CodeSelectionDialog
    Private _selection As String
    Private _defaultvalues As String

    Private Sub CodeSelectionDialog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim sql As String
        ' Nothing compares equal to String.Empty in VB, so an unset default also produces a NULL
        ' Data column instead of a quoted empty string.
        If _defaultvalues = String.Empty Then
            sql = "SELECT NULL AS Data, '' AS Display "
        Else
            ' Single quotes are doubled so the value stays inside the SQL literal, e.g. a'b
            ' becomes 'a''b'.
            sql = "SELECT '" & _defaultvalues.Replace("'", "''") & "' AS Data, '' AS Display "
        End If
        ComboBox2.LoadData(sql)
        ' The first loaded item is dropped before index 0 is selected, so the list must still hold
        ' an item afterwards.
        ComboBox2.Items.RemoveAt(0)
        ComboBox2.SelectedIndex = 0
        AppHelper.TranslateForm(Me)
    End Sub

    Private Sub OkButton_Click(sender As System.Object, e As System.EventArgs) Handles OkButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me._selection = CType(ComboBox2.SelectedItem, Digital.Controls.ItemObject).Data
        Me.Close()
    End Sub
    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Public Property DefaultValues() As String
        Get
            Return _defaultvalues
        End Get
        Set(ByVal value As String)
            _defaultvalues = value
        End Set
    End Property
    Public ReadOnly Property Selection() As String
        Get
            Return Me._selection
        End Get
    End Property
End Class
