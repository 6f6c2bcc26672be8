Imports System.Text

''' <summary>
''' Classe per importare la struttura per AutoResource un settore degli esercizi commerciali
''' </summary>
Public Class SqlScriptForm


	''' <summary>
	''' Costruttore
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	''' <summary>
	''' Gestore pulsanti.
	''' Legge dall'oggetto Sender la proprietà Tag, che 
	''' rappresenta l'operazione da effettuare.
	''' </summary>
	Private Sub fButtonClick(ByVal Sender As Object, ByVal e As System.EventArgs) Handles MyBase.OnButtonClick
		Dim sButton As Object = Sender.Tag

		Select Case sButton
			Case 100
				Call RunScript()
			Case 101
				Me.Close()
		End Select
	End Sub


    Private Sub RunScript()

        'Recupero il settore degli esercizi commerciali
        Dim iSet As Integer = Digital.Utils.Utils.CIntEx(DirectCast(Digital.Utils.Utils.GetItem(ENUM_AP.IDSET), Object))

        'Richiedo la password
        Dim strPsw As String = InputBox("Insert_The_Password", String.Empty, String.Empty)

        ' The password is accepted only if its integer value equals the sector number.
        If (Digital.Utils.Utils.CIntEx(strPsw) <> iSet) Then

            'Password errata: esco
            AppHelper.ShowFormattedMessage("The_Password_Is_Wrong", MsgBoxStyle.Exclamation, DigitalConst.DIGITAL)
            Return

        End If

		Me.Cursor = Cursors.WaitCursor

		Dim qrySb As New StringBuilder(TextBox1.Text.Length)

		' Splitting on CR alone leaves each LF at the start of the next piece, and only lines
		' that begin with "--" (after leading whitespace) are dropped.
		For Each sLine As String In TextBox1.Text.Split(vbCr)
			If Not sLine.TrimStart().StartsWith("--", StringComparison.Ordinal) Then
				qrySb.AppendLine(sLine)
			End If
		Next
		strPsw = qrySb.ToString()

		Dim i As Integer = 0
		Dim dbase As New Digital.Database.DBase

		dbase.Start(Digital.ApplicationData.DbEnv)
		If AppHelper.Settings.DbgDB Then dbase.ShowErrorMsg = True

		' Statements are separated by '#', and pieces that are only whitespace are neither run nor
		' counted. The replacement is case-sensitive, so lowercase "insert into" is left as
		' written.
		For Each sQuery As String In strPsw.Replace("INSERT INTO", "REPLACE INTO").Split("#"c)
			If sQuery.Trim() <> String.Empty Then
				dbase.Execute(sQuery)
				i = i + 1
				GraphicLabel2.Text = AppHelper.Translate("Record_Is_Imported").Replace("[NUMB]", i.ToString())
				' This lets the progress label repaint during the loop.
				Application.DoEvents()
			End If
		Next sQuery

		dbase.CloseDb()
		dbase = Nothing

		Me.Cursor = Cursors.Arrow
		AppHelper.ShowFormattedMessage("End_Of_Elaboration" & i.ToString(), MsgBoxStyle.Information, DigitalConst.DIGITAL)
		Me.Close()

	End Sub

	Private Sub Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click

		Dim strFileName As String

		Dim dlg As New OpenFileDialog
		dlg.Filter = "Files di testo (*.sql)|*.sql"
		dlg.ShowDialog()
		strFileName = dlg.FileName
		dlg.Dispose()

		' A cancelled dialog leaves FileName empty.
		If strFileName = String.Empty Then
			Exit Sub
		End If

		Me.Cursor = Cursors.WaitCursor

		Dim myStreamReader As System.IO.StreamReader
		myStreamReader = New System.IO.StreamReader(strFileName)

		Me.TextBox1.Text = myStreamReader.ReadToEnd()

		myStreamReader.Close()
		myStreamReader.Dispose()

		Me.Cursor = Cursors.Arrow

	End Sub
End Class
