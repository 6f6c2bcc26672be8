' Search dialog that looks up records in an external database and hands one chosen row back to the
' caller. On load it reads a connection string and a query template from a settings file under the
' common application data folder, and picks a data provider from the ConnectionType text before
' connecting. Each search puts the three text box values into the template, runs it, and shows the
' result in the grid. Open_Database reads ConnectionType during Load, so it has to be set before
' the dialog is shown.
Imports Digital.Database
Imports Digital.Utils

Public Class DlgImport
	Private _table As DataTable
	Private _env As DBaseEnv
	Private _db As DBase
	Private _ddlCommand As String
	Private _dsn As String
	Public Sub New()
		InitializeComponent()
	End Sub
	''' <summary>
	''' Holds the provider hint that Open_Database searches for "ibmdb2", "sqlserver" or
	''' "microsoft.jet.".
	''' </summary>
	Public Property ConnectionType() As String
		Set(ByVal value As String)
			_dsn = value
		End Set
		Get
			Return _dsn
		End Get
	End Property
	Private Sub Exit_Form(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
		Me.DialogResult = Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub
	Private Sub Cancel_Form(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
		Me.DialogResult = Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub
	Private Sub Search(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchButton.Click
		SearchKey()
	End Sub
	''' <summary>
	''' Closes with OK only when a grid row is selected, so Selection has a row to read.
	''' </summary>
	Private Sub Grid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
		If Grid.SelectedRows.Count > 0 Then
			Me.DialogResult = Windows.Forms.DialogResult.OK
			Me.Close()
		End If
	End Sub
	Private Sub SearchKey()
		If TextBox1.Text = String.Empty And TextBox2.Text = String.Empty And TextBox3.Text = String.Empty Then
			AppHelper.ShowFormattedMessage("Specificare valori per la ricerca dati prima di invocare la funzione.", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
		Else
			Me.Cursor = Cursors.WaitCursor
			' Starts from the stored template on every search so earlier values never remain. A
			' key is upper-cased and its quotes doubled, so "d'a" becomes "D''A". An empty box
			' replaces its placeholder with nothing.
			Dim _sql As String = _ddlCommand
			If TextBox1.Text <> String.Empty Then
				_sql = _sql.Replace(":ckey1", TextBox1.Text.ToUpper().Replace("'", "''"))
			Else
				_sql = _sql.Replace(":ckey1", String.Empty)
			End If
			If TextBox2.Text <> String.Empty Then
				_sql = _sql.Replace(":ckey2", TextBox2.Text.ToUpper().Replace("'", "''"))
			Else
				_sql = _sql.Replace(":ckey2", String.Empty)
			End If
			If TextBox3.Text <> String.Empty Then
				_sql = _sql.Replace(":ckey3", TextBox3.Text.ToUpper().Replace("'", "''"))
			Else
				_sql = _sql.Replace(":ckey3", String.Empty)
			End If
			_db.SQL(_sql)
			' OK is enabled only when the query returned at least one row.
			Me.OkButton.Enabled = _db.Rows > 0
			_table = _db.GetDataTable()
			Dim _col As DataColumn
			For Each _col In _table.Columns
				_col.Caption = AppHelper.GetColumnCaption(_col.ColumnName)
			Next
			Utils.FillGrid(Grid, _table)
			Dim _guiCol As DataGridViewColumn
			For Each _guiCol In Grid.Columns
				AppHelper.ApplyColumnSettings(_guiCol)
			Next

			Me.Cursor = Cursors.Arrow
		End If
	End Sub
	Private Sub Open_Database()
		Dim _str_conn As String
		Dim _file As String
		AppHelper.TranslateForm(Me)
		'File di Access di Archivio
		_file = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData).ToString & DALSANO_TR_ADDRESS
		If System.IO.File.Exists(_file) = False Then
			AppHelper.ShowFormattedMessage("Archivio principale ancora non allineato con la banca dati centrale.", MsgBoxStyle.Critical, "Attenzione", New String() {})
			Exit Sub
		End If
		_str_conn = AppHelper.ReadSectionValue(_file, DALSANO_CNX_DBASE_CONMEMSTR)
		_ddlCommand = AppHelper.ReadSectionValue(_file, DALSANO_CNX_DBASE_DDLCMDSTR)
		' These checks are independent, so when several substrings match, the last one wins and
		' Jet overrides SQL Server or DB2.
		If _dsn.ToLower().IndexOf("ibmdb2") >= 0 Then
			_env = New DBaseEnv(DataProviderType.OleDB400)
		End If
		If _dsn.ToLower().IndexOf("sqlserver") >= 0 Then
			_env = New DBaseEnv(DataProviderType.Sql)
		End If
		If _dsn.ToLower().IndexOf("microsoft.jet.") >= 0 Then
			_env = New DBaseEnv(DataProviderType.OleDB)
		End If
		' None of the three substrings matched, so no provider was created.
		If _env Is Nothing Then
			AppHelper.ShowFormattedMessage("Caricamento della origine dati non riuscito.", MsgBoxStyle.Critical, "Attenzione", New String() {})
			Exit Sub
		End If
		If _env.StartConnection(_str_conn) = False Then
			AppHelper.ShowFormattedMessage("Connessione ad origine dati non riuscita.", MsgBoxStyle.Critical, "Attenzione", New String() {})
			Exit Sub
		End If
		_db = New DBase()
		_db.Start(_env)
		' Searching becomes possible only after the file, the provider and the connection have all
		' succeeded.
		Me.SearchButton.Enabled = True
	End Sub
	Private Sub Import_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Call Open_Database()
	End Sub
	Public ReadOnly Property Selection() As DataTable
		Get
			' Clone copies only the column schema. The returned table holds just the first
			' selected row, and AcceptChanges marks it as unchanged.
			Dim _selection As DataTable = _table.Clone()
			Dim _row As DataRow = _selection.NewRow()
			Dim _col As DataColumn
			For Each _col In _table.Columns
				_row(_col.ColumnName) = Grid.SelectedRows(0).Cells(_col.ColumnName).Value
			Next
			_selection.Rows.Add(_row)
			_selection.AcceptChanges()
			Return (_selection)
		End Get
	End Property
End Class
