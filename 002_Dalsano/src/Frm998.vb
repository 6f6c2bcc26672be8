''' <summary>
''' Lets the user pick an .xls path and then writes a fixed set of paired field names into an Excel
''' file at that path. BrowseButton fills FileBox and enables SaveButton, which runs fSave; fSave
''' builds and saves the ExcelFile, keeps the path in UploadLabel.Tag for the link handler, and
''' shows a translated confirmation. OnTranslate swaps each control's text for its translation.
''' </summary>
Public Class Frm998

    Private Sub Frm998_OnTranslate(ByRef a_rControl As System.Windows.Forms.Control) Handles Me.OnTranslate
        a_rControl.Text = UserTools.fgetTranslation(a_rControl.Text)
    End Sub
    Private Sub BrowseButton_Click(ByVal a_db As System.Object, ByVal a_evt As System.EventArgs) Handles BrowseButton.Click
        Dim l_dlgSave As New SaveFileDialog

        With l_dlgSave
            Try
                ' The dialog opens in the user's Documents folder.
                l_dlgSave.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                l_dlgSave.Filter = "Excel files (*.xls)|*.xls"
                ' The suggested name carries today's date in dd_MM_yyyy form, so each day proposes
                ' a different default.
                l_dlgSave.FileName = "Elenco_cimiteri_al_" & Date.Today.ToString("dd_MM_yyyy") & ".xls"
                ' SaveButton is enabled only after a path is accepted; cancelling leaves FileBox
                ' and SaveButton as they were.
                If l_dlgSave.ShowDialog = DialogResult.OK Then
                    FileBox.Text = l_dlgSave.FileName
                    SaveButton.Enabled = True
                End If
                l_dlgSave.Dispose()
            Finally
                l_dlgSave.Dispose()
            End Try
        End With
    End Sub
    Private Sub SaveButton_Click(ByVal a_db As System.Object, ByVal a_evt As System.EventArgs) Handles SaveButton.Click
        fSave()
    End Sub
    Private Sub UploadLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles UploadLabel.LinkClicked
        ' The path is wrapped in quotes so a folder name with spaces reaches explorer.exe as one
        ' argument; the Tag is set only by fSave, which also makes this link visible.
        Process.Start("explorer.exe", """" & CStr(UploadLabel.Tag) & """")
    End Sub
    Private Sub fSave()
        ' An empty path does nothing.
        If FileBox.Text = String.Empty Then Exit Sub
        Dim l_strFileName As String = FileBox.Text
        ' The Finally block restores the arrow cursor even if Save throws; there is no Catch, so
        ' the exception still propagates.
        Me.Cursor = Cursors.WaitCursor
        Try

        Dim l_oExcel As New ExcelFile
        ' Every record holds only fixed strings, with nothing taken from the form.
        l_oExcel.pAddRecord("REGIONE", "PROVINCIA")
        l_oExcel.pAddRecord("NOME_IMPIANTO", "CODICE_IDENTIFICATIVO")
        l_oExcel.pAddRecord("VIA", "CAP")
        l_oExcel.pAddRecord("INDIRIZZO", "CODICE_ISTAT")
        l_oExcel.pAddRecord("COMUNE", "CODICE_FISCALE")
        l_oExcel.pAddRecord("ENTE", "ENTE_GESTIONE")
        l_oExcel.pAddRecord("TIPOLOGIA_1", "TIPO_GESTIONE_1_CIMITERIALE")
        l_oExcel.pAddRecord("SOTTOTIPOLOGIA", "SOTTOTIPO_CIMITERIALE")
        l_oExcel.pAddRecord("EST_COORD_X", "EST_COORD_Y")
        l_oExcel.pAddRecord("EPSG", "ANNO_DI_ANALISI_CIMITERIALE")
        l_oExcel.pAddRecord("STATO", "SUPERFICIE_TOTALE_CIMITERO")
        l_oExcel.pAddRecord("TOTALE_POSTI_SALME_TERRA", "TOTALE_LAPIDI_TERRA")
        l_oExcel.pAddRecord("TOTALE_POSTI_SALME_INUMABILI_IN_TERRA", "TOTALE_NON_NUMERATI_TERRA")
        l_oExcel.pAddRecord("TOTALE_POSTI_SALME_INUMABILI_IN_FOSSA_COMUNE", "TOTALE_NON_NUMERATI_TERRA")
        l_oExcel.pAddRecord("TOTALE_POSTI_SALME_ARREDO", "TOTALE_LAPIDI_ARREDO")
        l_oExcel.pAddRecord("TOTALE_POSTI_SALME_INUMABILI_IN_ARREDO", "TOTALE_NON_NUMERATI_ARREDO")
        l_oExcel.pAddRecord("TOTALE_POSTI_SALME_INUMABILI_IN_FOSSA_COMUNE", "TOTALE_NON_NUMERATI_ARREDO")
        l_oExcel.pAddRecord("TOTALE_POSTI_SALME_ELEVAZIONE", "TOTALE_LAPIDI_ELEVAZIONE")
        l_oExcel.pAddRecord("TOTALE_POSTI_SALME_INUMABILI_IN_ELEVAZIONE", "TOTALE_NON_NUMERATI_ELEVAZIONE")

        l_oExcel.Save(l_strFileName)

        UploadLabel.Tag = l_strFileName
        UploadLabel.Visible = True
        ' %1 is replaced after translation, so the file path itself is never passed to the
        ' translator.
        MsgLabel.Text = UserTools.fgetTranslation("Lo_stato_informativo_è_stato_salvato_nel_file %1").Replace("%1", l_strFileName)
        MsgLabel.Visible = True
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
End Class
