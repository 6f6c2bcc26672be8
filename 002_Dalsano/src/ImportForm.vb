Option Strict On
Option Explicit On
Imports Digital
Imports Digital.Utils
Imports System.IO
Imports Digital.Database

Public Class ImportForm
    ''' <summary>
    ''' Code read by GetAliquotaIva when the form loads. The voci import writes it into new cartella
    ''' records as D_AZIENDALE and one more field. It stays 0 when no default IVA row is found.
    ''' </summary>
    Private CodiceProprieta As Integer
#Region " Base Method "
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata InitializeComponent()

    End Sub

    ''' <summary>
    ''' Procedura che traduce le Label dei vari controlli
    ''' </summary>
    ''' <param name="ctr">Controllo di cui bisogna tradurre le proprieta</param>
    ''' <remarks></remarks>
    Private Sub Frm_OnTranslate(ByRef ctr As System.Windows.Forms.Control) Handles Me.OnTranslate
        ' ctr is passed ByRef, and its Text is replaced in place by the translation of its current
        ' text.
        ctr.Text = AppHelper.Translate(ctr.Text)
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Loads CodiceProprieta before any import can start. If the IVA row is missing, a message
        ' is shown but the form still opens, and imports then write 0 for that code.
        MyClass.GetAliquotaIva()
    End Sub

    ''' <summary>
    ''' Lets the user pick the .txt import log. The OK button is enabled only after a file has been
    ''' chosen, so Importa never starts without a path from the dialog.
    ''' </summary>
    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        Using [of] As New OpenFileDialog
            [of].Filter = "File Log Importazione |*.txt"
            If [of].ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.PathTextBox.Text = [of].FileName
                Me.OkButton.Enabled = True
            End If
        End Using
    End Sub
    Private Sub ExcelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelButton.Click
        Dim MyItems As DataTable
        ' The grid gets a DataSource only at the end of a voci import that finds PDV rows. That is
        ' also the only place the Excel button is enabled, so the cast expects a DataTable.
        If Not Me.ResultGrid.DataSource Is Nothing Then
            MyItems = CType(Me.ResultGrid.DataSource, DataTable)
            Utils.ExcelExportFromDataTable(MyItems)
        End If
    End Sub
    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Runs the whole import synchronously on the UI thread. Progress stays visible through the
        ' DoEvents calls inside Importa.
        Importa()
    End Sub

#End Region
#Region " Custom Method"
    ''' <summary>
    ''' Effettua Importazione
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Importa()
        Dim i As Integer
        ' With no path chosen, the method returns before either database connection is opened.
        If Me.PathTextBox.Text = String.Empty Then Return

        ' Lenght holds the estimated number of data lines, used only in the progress label and
        ' never to bound the loops. i counts the lines actually processed.
        Dim N As Integer, Lenght As Integer, NFor As Integer
        Dim NAttoConto As Integer, NAttoCartella As Integer, NAttoVoce As Integer
        Dim Log As String, Log1 As String
        Dim f() As String, Filecontent As String
        Dim Anno As Integer, IsUpdated As Boolean
        ' DbImporta holds the open recordset that receives new records. In the cartelle branch,
        ' DbImportaTmp runs the lookups so they do not replace that recordset. In the voci branch,
        ' DbImporta does both, so each SQL call there replaces the recordset before the next
        ' NewRecord.
        Dim DbImporta As New Database.DBase
        Dim DbImportaTmp As New Database.DBase
        Dim Chiavi() As String

        DbImporta.ShowErrorMsg = True
        DbImporta.Start(ApplicationData.DbEnv)

        DbImportaTmp.ShowErrorMsg = True
        DbImportaTmp.Start(ApplicationData.DbEnv)

        Using Sr As New StreamReader(Me.PathTextBox.Text)
            Filecontent = Sr.ReadToEnd
            Sr.Close()
            Sr.Dispose()

            ' The file is read once just to count lines. Quotes are removed and the text is split
            ' on line feeds, and 2 is subtracted for the section line and the field-name line. For
            ' example, a section line, a field line and three data lines with a final newline
            ' split into six pieces, giving 4.
            Lenght = Filecontent.Replace(Chr(34), String.Empty).Split(Chr(10)).Length - 2
        End Using

        Log1 = "SELECT * FROM [DBDITTA]"
        ' Anno is the value Utils.GetItem returns for DBDITTA, converted with CInt, so a
        ' non-numeric result throws here before the file is reopened. Only whether it is positive
        ' matters below: it turns on the period matching in the cartelle branch.
        Anno = CInt(Utils.GetItem(Log1))

        Using Sr As New StreamReader(Me.PathTextBox.Text)
            Log = Sr.ReadLine
            ' The first line must begin with a double quote followed by RIGA. Otherwise the import
            ' stops with a message, and no record has been written.
            If Not Log.StartsWith(Chr(34) & "RIGA") Then
                AppHelper.ShowFormattedMessage("Formato Non Riconosciuto", MsgBoxStyle.Exclamation, "Attenzione")
                Sr.Close()
                Sr.Dispose()
                Return
            Else
                ' OK stays disabled for the rest of the run, so the DoEvents calls in the loops
                ' cannot start a second import through that button.
                Me.OkButton.Enabled = False
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            End If
            ' The quotes and the RIGA marker with its separator go; what is left names the section.
            Log = Log.Substring(5, Log.Length - 6)
            Filecontent = Sr.ReadLine
            ' The second line carries the column names between an outer pair of quotes. After
            ' trimming, f lists them in file order, and the cartelle branch maps data columns to
            ' fields by that position.
            Filecontent = Filecontent.Substring(1, Filecontent.Length - 2)

            f = Filecontent.Split(";"c)
            ' The remaining text of the section line picks the branch. Any other section name
            ' skips both branches, so nothing is written and the final message reports 0 records.
            Select Case Log
                Case "PIANO DEI CONTI CARTELLE"
                    ' This query opens the PDC recordset on DbImporta so that NewRecord and
                    ' UpdateRecord have a target. Its rows are never read.
                    Log1 = "SELECT * FROM PDC WHERE C1 = '" & Filecontent.Replace(Chr(34) & "21", String.Empty).Replace("'", "''") & "' AND TIPO = '" & _
                        Log & StringTable.Resolve(-1070314589)

                    DbImporta.SQL(Log1)
                    ' ReadLine returns Nothing at end of file, and VB treats Nothing as equal to
                    ' String.Empty. The loop therefore ends at the first blank line or at the end
                    ' of the file.
                    Do
                        IsUpdated = False
                        Filecontent = Sr.ReadLine
                        If Filecontent = String.Empty Then
                            Exit Do
                        End If
                        ' The last character of each data line is dropped before splitting on
                        ' semicolons. This lines Chiavi up with the names in f.
                        Filecontent = Filecontent.Substring(0, Filecontent.Length - 1)
                        Chiavi = Filecontent.Split(";"c)

                        ' When Anno is positive, three lookups decide between updating an existing
                        ' PDC row and inserting a new one. Filecontent is reused to hold the
                        ' fragment appended to the UPDATE's SET list, and stays empty when no
                        ' update applies. Apostrophes are stripped from the C1 and C2 keys but
                        ' doubled in the date values.
                        If Anno > 0 Then
                            Filecontent = String.Empty
                            Log1 = "SELECT * FROM PDC WHERE C1 = '" & Chiavi(1).Replace("'", String.Empty) & "' AND C2 = '" & _
                             Chiavi(2).Replace("'", String.Empty) & "' AND INIZIO = '" & Chiavi(4).Replace("'", "''") & _
                             "' AND FINE = '" & Chiavi(5).Replace("'", "''") & "'"

                            DbImportaTmp.SQL(Log1)
                            ' No exact match on C1, C2, INIZIO and FINE, so the next lookup tries
                            ' a row with the same start and end years. CDate throws if column 4 or
                            ' 5 is not a date.
                            If DbImportaTmp.Rows = 0 Then
                                Log1 = "SELECT * FROM PDC WHERE C1 = '" & Chiavi(1).Replace("'", String.Empty) & "' AND C2 = '" & _
                                    Chiavi(2).Replace("'", String.Empty) & "' AND YEAR(INIZIO) = " & _
                                    Microsoft.VisualBasic.Year(CDate(Chiavi(4))) & " AND YEAR(FINE) = " & _
                                    Microsoft.VisualBasic.Year(CDate(Chiavi(5)))

                                DbImportaTmp.SQL(Log1)
                                ' Still no match by year. An update is then chosen only when
                                ' columns 4 and 5 equal two fixed values and exactly one row
                                ' exists for C1 and C2.
                                If DbImportaTmp.Rows = 0 Then
                                    If Chiavi(4) = StringTable.Resolve(-1070304779) And Chiavi(5) = StringTable.Resolve(-1070181709) Then
                                        Log1 = "SELECT * FROM PDC WHERE C1 = '" & Chiavi(1).Replace("'", String.Empty) & "' AND C2 = '" & _
                                            Chiavi(2).Replace("'", String.Empty) & "'"
                                        DbImportaTmp.SQL(Log1)
                                        If DbImportaTmp.Rows = 1 Then
                                            Filecontent = "UPDATETRUE"
                                        End If
                                    End If
                                Else
                                    ' A row with the same years exists, so it is updated rather
                                    ' than duplicated.
                                    Filecontent = "UPDATEFALSE"
                                End If
                            Else
                                ' An exact period match is found, so that row gets its FINE closed
                                ' with column 6.
                                Filecontent = "FINEVALIDITA"
                            End If

                            ' An update runs only if the last lookup returned rows and a fragment
                            ' was chosen. If the fixed-value test fails, Filecontent stays empty
                            ' and the line is inserted instead. The row changed is the one whose
                            ' N_ATTO DbImportaTmp is positioned on, which is the first row of the
                            ' last lookup.
                            If DbImportaTmp.Rows > 0 And Filecontent <> String.Empty Then
                                Log1 = "UPDATE PDC SET FINE = '" & Chiavi(6).Replace("'", "''") & "'," & Filecontent _
                                & " WHERE N_ATTO =" & DbImportaTmp.GetValue("N_ATTO")
                                Utils.ExecuteQuery(Log1)
                                IsUpdated = True
                            End If

                        End If
                        ' Inserts use a fresh N_ATTO from the sequence named after the section.
                        ' Every other field takes the value in the same position of Chiavi, so a
                        ' data line must have at least as many columns as f.
                        If Not IsUpdated Then
                            N = AppHelper.GetNextSequence(Log)
                            DbImporta.NewRecord()

                            For NFor = 0 To f.Length - 1
                                If f(NFor) = "N_ATTO" Then
                                    DbImporta.SetValue(f(NFor), CStr(N))
                                Else
                                    DbImporta.SetValue(f(NFor), Chiavi(NFor))
                                End If
                            Next
                            DbImporta.UpdateRecord(Log)
                        End If
                        ' Counts every data line, whether it was updated or inserted.
                        i += 1

                        GraphicLabel2.Text = AppHelper.Translate("Record Letti: <Tot>/<Totale>").Replace("<Tot>", i.ToString).Replace("<Totale>", Lenght.ToString)
                        ' DoEvents lets the label repaint and keeps the window responsive during
                        ' long files.
                        Application.DoEvents()
                    Loop

                Case "PIANO DEI CONTI VOCI"
                    i = 0
                    Do
                        Filecontent = Sr.ReadLine
                        If Filecontent = String.Empty Then
                            Exit Do
                        End If
                        Filecontent = Filecontent.Substring(0, Filecontent.Length - 1)

                        Chiavi = Filecontent.Split(";"c)

                        ' Lines not starting with a quoted 21 create one voce each, first finding
                        ' or creating the conto (PDV) and the cartella it links to. Lines starting
                        ' with 21 attach extra data to the most recent voce.
                        If Not Filecontent.StartsWith(Chr(34) & "21") Then

                            Log1 = "SELECT * FROM PDV WHERE C_CARTELLA = '" & Chiavi(0).Replace("'", String.Empty) & _
                                "' AND C2 = '" & Chiavi(1).Replace("'", String.Empty) & "' AND C_CONTO = '" & _
                                Chiavi(2).Replace("'", "''") & "' AND C_SOTTOCONTO = '" & Chiavi(4).Replace("'", "''") & "' AND DESCRIZIONE = '" & Chiavi(6).Replace("'", "''") & _
                                "' AND D_AZIENDALE = '" & Chiavi(7).Replace("'", "''") & "' AND GG = '" & Chiavi(8).Replace("'", String.Empty) & "'"

                            DbImporta.SQL(Log1)
                            ' The conto is matched on seven columns. When none is found, a new one
                            ' is created with its own sequence number; otherwise the existing
                            ' N_ATTO is reused for the voce link.
                            If DbImporta.Rows = 0 Then
                                NAttoConto = AppHelper.GetNextSequence(StringTable.Resolve(-1070170842))
                                DbImporta.NewRecord()
                                DbImporta.SetValue("N_ATTO", CStr(NAttoConto))
                                DbImporta.SetValue("C_CARTELLA", Chiavi(0))
                                DbImporta.SetValue("C_VOCE", Chiavi(1))

                                DbImporta.SetValue("C_CONTO", Chiavi(2))
                                DbImporta.SetValue("D_CONTO", Chiavi(3))
                                DbImporta.SetValue("C_SOTTOCONTO", Chiavi(4))
                                DbImporta.SetValue("D_SOTTOCONTO", Chiavi(5))
                                DbImporta.SetValue("DESCRIZIONE", Chiavi(6))
                                DbImporta.SetValue("D_AZIENDALE", Chiavi(7))

                                DbImporta.SetValue("GG", Chiavi(8))

                                DbImporta.SetValue("ALIQUOTAIVA", Chiavi(9))
                                DbImporta.SetValue("D_ALIQUOTA", Chiavi(10))
                                DbImporta.UpdateRecord(StringTable.Resolve(-1070170842))
                            Else
                                NAttoConto = CInt(DbImporta.GetValue("N_ATTO"))
                            End If

                            ' The cartella is matched on columns 24, 25 and 23, and also on column
                            ' 26 when that column is not empty.
                            Log1 = StringTable.Resolve(-1070312002) & Chiavi(24).Replace("'", String.Empty) & "' AND C2 = '" & _
                                Chiavi(25).Replace("'", String.Empty) & StringTable.Resolve(-1070185578) & Chiavi(23).Replace("'", "''")
                            If Chiavi(26) <> String.Empty Then
                                Log1 = Log1 & "' AND C_SOTTOCONTO = '" & Chiavi(26).Replace("'", "''") & "'"
                            End If
                            DbImporta.SQL(Log1)
                            If DbImporta.Rows = 0 Then
                                ' The new cartella takes its N_ATTO from the cartelle sequence.
                                ' Its fields come from columns 23 to 31, fixed values and
                                ' CodiceProprieta, which must already be loaded.
                                NAttoCartella = AppHelper.GetNextSequence("PIANO DEI CONTI CARTELLE")
                                Log1 = StringTable.Resolve(-1070090318) & CStr(NAttoCartella)
                                DbImporta.SQL(Log1)
                                DbImporta.NewRecord()
                                DbImporta.SetValue("N_ATTO", CStr(NAttoCartella))
                                DbImporta.SetValue("C_CARTELLA", Chiavi(24))
                                DbImporta.SetValue("C_VOCE", Chiavi(25))
                                DbImporta.SetValue(StringTable.Resolve(-1070155029), Chiavi(23))
                                DbImporta.SetValue("C_SOTTOCONTO", Chiavi(26))
                                DbImporta.SetValue(StringTable.Resolve(-1070154911), Chiavi(27))
                                DbImporta.SetValue("DESCRIZIONE", StringTable.Resolve(-1070193618))
                                DbImporta.SetValue("C_CONTO", Chiavi(30))
                                DbImporta.SetValue("D_CONTO", Chiavi(31))
                                DbImporta.SetValue("D_AZIENDALE", CStr(CodiceProprieta))
                                DbImporta.SetValue("GG", StringTable.Resolve(-1070175799))
                                DbImporta.SetValue(StringTable.Resolve(-1070072950), CStr(CodiceProprieta))
                                DbImporta.SetValue(StringTable.Resolve(-1070154896), StringTable.Resolve(-1070175799))
                                DbImporta.SetValue("D_SOTTOCONTO", Chiavi(28))
                                DbImporta.SetValue(StringTable.Resolve(-1070072903), Chiavi(29))
                                DbImporta.SetValue(StringTable.Resolve(-1070171844), StringTable.Resolve(-1070178132))
                                DbImporta.SetValue(StringTable.Resolve(-1070179575), StringTable.Resolve(-1070177820))
                                DbImporta.SetValue(StringTable.Resolve(-1070072915), StringTable.Resolve(-1070136233))
                                DbImporta.SetValue(StringTable.Resolve(-1070072869), StringTable.Resolve(-1070074133))
                                DbImporta.UpdateRecord("PIANO DEI CONTI CARTELLE")
                            Else
                                NAttoCartella = CInt(DbImporta.GetValue("N_ATTO"))
                            End If

                            ' A voce is always inserted for this line, linking the NAttoConto and
                            ' NAttoCartella found or created above. Columns 12 to 22 and 32 fill
                            ' its own fields.
                            Log1 = StringTable.Resolve(-1070183608)
                            DbImporta.SQL(Log1)
                            ' NAttoVoce keeps this value for the following 21 lines until the next
                            ' voce is created.
                            NAttoVoce = AppHelper.GetNextSequence("PIANO DEI CONTI VOCI")
                            DbImporta.NewRecord()
                            DbImporta.SetValue("N_ATTO", CStr(NAttoVoce))
                            DbImporta.SetValue(StringTable.Resolve(-1070183201), StringTable.Resolve(-1070178140))
                            DbImporta.SetValue(StringTable.Resolve(-1070183178), StringTable.Resolve(-1070178132))
                            DbImporta.SetValue(StringTable.Resolve(-1070183523), CStr(NAttoConto))
                            DbImporta.SetValue(StringTable.Resolve(-1070183537), CStr(NAttoConto))
                            DbImporta.SetValue(StringTable.Resolve(-1070183500), CStr(NAttoCartella))
                            DbImporta.SetValue(StringTable.Resolve(-1070183518), Chiavi(13))
                            DbImporta.SetValue(StringTable.Resolve(-1070183457), Chiavi(15))
                            DbImporta.SetValue(StringTable.Resolve(-1070183484), Chiavi(14))
                            DbImporta.SetValue(StringTable.Resolve(-1070183446), Chiavi(16))
                            DbImporta.SetValue(StringTable.Resolve(-1070183242), StringTable.Resolve(-1070178132))
                            DbImporta.SetValue(StringTable.Resolve(-1070183906), StringTable.Resolve(-1070177876))
                            DbImporta.SetValue(StringTable.Resolve(-1070183934), Chiavi(17))
                            DbImporta.SetValue(StringTable.Resolve(-1070183883), Chiavi(18))
                            DbImporta.SetValue(StringTable.Resolve(-1070183325), Chiavi(12))
                            DbImporta.SetValue(StringTable.Resolve(-1070183733), StringTable.Resolve(-1070178132))
                            DbImporta.SetValue(StringTable.Resolve(-1070183226), Chiavi(19))
                            DbImporta.SetValue(StringTable.Resolve(-1070183832), Chiavi(20))
                            DbImporta.SetValue(StringTable.Resolve(-1070183780), Chiavi(21))
                            DbImporta.SetValue(StringTable.Resolve(-1070183807), Chiavi(22))
                            DbImporta.SetValue("TRIBUTO", StringTable.Resolve(-1070311990) & Chiavi(32))
                            DbImporta.SetValue(StringTable.Resolve(-1070179575), StringTable.Resolve(-1070177820))
                            DbImporta.UpdateRecord("PIANO DEI CONTI VOCI")
                        Else
                            ' A 21 line creates a cartella only when column 24 is filled. That
                            ' cartella is not linked to any voce here.
                            If Chiavi(24) <> String.Empty Then
                                NAttoCartella = AppHelper.GetNextSequence("PIANO DEI CONTI CARTELLE")
                                Log1 = StringTable.Resolve(-1070090318) & CStr(NAttoCartella)
                                DbImporta.SQL(Log1)
                                DbImporta.NewRecord()
                                DbImporta.SetValue("N_ATTO", CStr(NAttoCartella))
                                DbImporta.SetValue("C_CARTELLA", Chiavi(24))
                                DbImporta.SetValue("C_VOCE", Chiavi(25))
                                DbImporta.SetValue(StringTable.Resolve(-1070155029), Chiavi(23))
                                DbImporta.SetValue("C_SOTTOCONTO", Chiavi(26))
                                DbImporta.SetValue(StringTable.Resolve(-1070154911), Chiavi(27))
                                DbImporta.SetValue("DESCRIZIONE", StringTable.Resolve(-1070193618))
                                DbImporta.SetValue("C_CONTO", Chiavi(30))
                                DbImporta.SetValue("D_CONTO", Chiavi(31))
                                DbImporta.SetValue("D_AZIENDALE", CStr(CodiceProprieta))
                                DbImporta.SetValue("GG", StringTable.Resolve(-1070175799))
                                DbImporta.SetValue(StringTable.Resolve(-1070072950), CStr(CodiceProprieta))
                                DbImporta.SetValue(StringTable.Resolve(-1070154896), StringTable.Resolve(-1070175799))
                                DbImporta.SetValue("D_SOTTOCONTO", Chiavi(28))
                                DbImporta.SetValue(StringTable.Resolve(-1070072903), Chiavi(29))
                                DbImporta.SetValue(StringTable.Resolve(-1070171844), StringTable.Resolve(-1070178132))
                                DbImporta.SetValue(StringTable.Resolve(-1070179575), StringTable.Resolve(-1070177820))
                                DbImporta.SetValue(StringTable.Resolve(-1070072915), StringTable.Resolve(-1070136233))
                                DbImporta.SetValue(StringTable.Resolve(-1070072869), StringTable.Resolve(-1070074133))
                                DbImporta.UpdateRecord("PIANO DEI CONTI CARTELLE")
                            End If
                            ' NAttoVoce is the voce created by the nearest earlier non-21 line, or
                            ' 0 if none has been created in this run. A row keyed on it and column
                            ' 23 is inserted through Execute only when the lookup finds none, so
                            ' repeated 21 lines with the same key add nothing.
                            Log1 = StringTable.Resolve(-1070311996) & NAttoVoce.ToString & StringTable.Resolve(-1070180879) & Chiavi(23).Replace("'", "''")
                            DbImporta.SQL(Log1)
                            If DbImporta.Rows = 0 Then
                                Log1 = StringTable.Resolve(-1070180889) & NAttoVoce.ToString & StringTable.Resolve(-1070174699) & _
                                    Chiavi(23).Replace("'", "''") & StringTable.Resolve(-1070174640)
                                DbImporta.Execute(Log1)
                            End If
                        End If
                        ' Both kinds of line are counted.
                        i += 1
                        GraphicLabel2.Text = AppHelper.Translate("Record Letti: <Tot>/<Totale>").Replace("<Tot>", i.ToString).Replace("<Totale>", Lenght.ToString)
                        Application.DoEvents()
                    Loop

                    ' After a voci import, the whole PDV table is shown in the grid, not just the
                    ' rows added. The Excel export is enabled only when that table has rows.
                    Log1 = "SELECT * FROM PDV"

                    DbImporta.SQL(Log1)
                    If DbImporta.Rows > 0 Then
                        Me.ResultGrid.DataSource = DbImporta.GetDataTable
                        Me.ResultGrid.Columns("TRIBUTO").Width = 400

                        Me.ExcelButton.Enabled = True
                    End If

            End Select
            Sr.Close()
            Sr.Dispose()
        End Using

        ' DbImporta is closed here; DbImportaTmp is not closed in this method.
        DbImporta.CloseDb()
        DbImporta = Nothing
        ' OK stays disabled after the run, so a new import needs the file to be chosen again.
        OkButton.Enabled = False
        Me.Cursor = Cursors.Arrow
        GraphicLabel2.Text = AppHelper.Translate("Record Letti: <Tot>/<Totale>").Replace("<Tot>", i.ToString).Replace("<Totale>", Lenght.ToString)
        ' The final count is the number of data lines read in the section processed, including
        ' updated and skipped ones.
        AppHelper.ShowFormattedMessage("Record Letti: <Num>", MsgBoxStyle.Information, "Attenzione", i.ToString)

    End Sub

    Private Sub GetAliquotaIva()
        ' Reads the default IVA record for PDC. An empty result shows a critical message and
        ' leaves CodiceProprieta at 0. Any other result goes through CInt and must therefore be
        ' numeric.
        Dim IvaTmp As String = Utils.GetItem("SELECT * FROM IVA WHERE PDC = 'PDC' AND PREDEFINITO=1")
        If IvaTmp = String.Empty Then
            AppHelper.ShowFormattedMessage("Attenzione: Aliquota Iva non presente nel database Iva", MsgBoxStyle.Critical, "Attenzione")
        Else : Me.CodiceProprieta = CInt(IvaTmp)
        End If
    End Sub
#End Region

End Class
