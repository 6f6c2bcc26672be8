''' <summary>
''' Shows a filtered item list for a chosen warehouse and prints or previews it as a two-column
''' report. On load the form starts the main database, looks up the environment code for the current
''' settings and fills ComboBox1 with warehouses. Picking a warehouse refills ComboBox2 to ComboBox4
''' with queries built from that code and the warehouse code. OkButton builds a query from the
''' tagged combos in GroupBox1, runs it on dbV and binds the grid. The print buttons then walk that
''' same dbV result set. The form owns dbV and closes it when the form closes.
''' </summary>
Public Class ItemReportForm

#Region " Dichiarazioni "

    ' Database
    Private dbV As New Digital.Database.DBase

    ' Codice database principale
    Private _codEnv As String

#End Region
#Region " New "

    ' Costruttore
    Public Sub New()
        Me.InitializeComponent()
    End Sub

#End Region
#Region " Traduzione "

    ' Traduzione
    Private Sub LocalTranslate(ByRef ctlControl As Control) Handles MyBase.OnTranslate

        ' Traduco
        ctlControl.Text = AppHelper.Translate(ctlControl.Text)

    End Sub

#End Region
#Region " Eventi "

    ' En: Form closed

    Private Sub FrmCustom212_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
    Handles Me.FormClosed

        ' Closes the database started in LoadData; once dbV is set to Nothing no handler on this
        ' form can use it again.
        dbV.CloseDb()
        dbV = Nothing

    End Sub

    ''' <summary>
    ''' Runs LoadData on load, restarting the database and reloading the warehouse list.
    ''' </summary>
    Private Sub FrmCustom212_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        Call LoadData()

    End Sub

    Private Sub FrmCustom212OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles OkButton.Click

        ' Rebuilds the query from the current selections and reloads the grid; printing later
        ' reads the rows this leaves in dbV.
        Call LoadPage()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ComboBox1.SelectedIndexChanged

        Dim strMag As String

        Cursor = Cursors.WaitCursor

        ' Data holds the warehouse code; an empty code means no warehouse, so the dependent lists
        ' are cleared instead of queried.
        strMag = CType(ComboBox1.SelectedItem, Digital.Controls.ItemObject).Data

        If strMag <> String.Empty Then
            ' The three queries differ only in their leading part, so each list is filtered by
            ' both _codEnv and the chosen warehouse.
            ComboBox2.LoadData(StringTable.Resolve(-1070087841) & _codEnv & StringTable.Resolve(-1070109749) & strMag & StringTable.Resolve(-1070133258))
            ComboBox3.LoadData(StringTable.Resolve(-1070075640) & _codEnv & StringTable.Resolve(-1070109749) & strMag & StringTable.Resolve(-1070133258))
            ComboBox4.LoadData(StringTable.Resolve(-1070087728) & _codEnv & StringTable.Resolve(-1070109749) & strMag & StringTable.Resolve(-1070133258))
        Else
            ComboBox2.Items.Clear()
            ComboBox3.Items.Clear()
            ComboBox4.Items.Clear()
        End If

        Cursor = Cursors.Arrow

    End Sub

    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        ' True sends the report to the printer, while the preview button passes False to open a
        ' preview.
        Call PrintData(True)
    End Sub

    Private Sub PreviewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewButton.Click
        Call PrintData(False)
    End Sub

#End Region
#Region "Funzioni"

    Private Sub LoadPage()

        Cursor.Current = Cursors.WaitCursor

        Dim itmSel As Digital.Controls.ItemObject
        ' The filter starts from a fixed prefix, gets one condition for each selected combo and is
        ' closed by a fixed suffix after the loop.
        Dim strFilter As String = StringTable.Resolve(-1070302007)

        ' Compongo il filtro
        For Each ctlCtl As Control In GroupBox1.Controls
            ' Only ComboBoxEx controls with a Tag take part, and the Tag becomes the column name
            ' in the condition.
            If TypeOf ctlCtl Is Digital.Controls.ComboBoxEx And ctlCtl.Tag <> String.Empty Then
                itmSel = CType(CType(ctlCtl, Digital.Controls.ComboBoxEx).SelectedItem, Digital.Controls.ItemObject)
                ' A combo with no selection or an empty Data adds no condition, so leaving every
                ' combo empty runs the bare query.
                If itmSel IsNot Nothing AndAlso itmSel.Data <> String.Empty Then
                    ' Se l'oggetto contiene dei numeri
                    If CType(ctlCtl, Digital.Controls.ComboBoxEx).CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric Then
                        ' Numeric codes are appended with different surrounding text than other
                        ' codes, so the value's form matches the column type.
                        strFilter = strFilter & StringTable.Resolve(-1070155807) & ctlCtl.Tag & StringTable.Resolve(-1070072077) & itmSel.Data & StringTable.Resolve(-1070173066)
                        ' Se l'oggetto contiene delle stringhe
                    Else
                        strFilter = strFilter & StringTable.Resolve(-1070155807) & ctlCtl.Tag & StringTable.Resolve(-1070156246) & itmSel.Data & StringTable.Resolve(-1070114638)
                    End If
                End If
            End If
        Next

        strFilter &= StringTable.Resolve(-1070301425)

        ' Eseguo la SQL
        dbV.SQL(strFilter)

        ' Collego la griglia al database e ne imposto la proprietà
        AppHelper.LoadGridFromDatabase(Grid, dbV)

        ' Imposto l'etichetta per il numero di righe trovato
        GraphicLabel2.Text = dbV.Rows & StringTable.Resolve(-1070074810)

        ' Abilito i pulsanti
        If dbV.Rows > 0 Then
            ' The buttons are only enabled here and never disabled, so PrintData repeats the
            ' zero-row check itself.
            PrintButton.Enabled = True
            PreviewButton.Enabled = True
        End If

        Cursor.Current = Cursors.Arrow

    End Sub

    Private Sub PrintData(ByVal blnPrinter As Boolean)

        Dim I As Integer
        Dim intCtr1 As Integer
        Dim intCtr2 As Integer

        ' Se non ho righe non eseguo
        If dbV.Rows = 0 Then Exit Sub

        ' Rewinds the result set shared with the grid, because a previous print leaves the cursor
        ' past the rows it read.
        dbV.MoveFirst()

        Dim rptF As New Digital.Print.Report(Me.Text)

        rptF.Orientation = Digital.Print.Report.DocOrientation.Portrait
        ' If Init fails, nothing is printed and the report is not ended.
        If Not rptF.Init(Me) Then Exit Sub

        rptF.Header = True
        ' The title always holds ComboBox3's text, then adds ComboBox4 and ComboBox2 only when
        ' they show text, each behind the same separator.
        Dim strTitle As String = StringTable.Resolve(-1070184819) & ComboBox3.Text

        If ComboBox4.Text <> String.Empty Then
            strTitle &= StringTable.Resolve(-1070158084) & ComboBox4.Text
        End If
        If ComboBox2.Text <> String.Empty Then
            strTitle &= StringTable.Resolve(-1070158084) & ComboBox2.Text
        End If

        rptF.Title(strTitle)

        rptF.NewLine()

        ' Header is on only while the title is written, so the data rows print without it.
        rptF.Header = False

        For I = 0 To dbV.Rows - 1 Step 2

            ' Cella 1
            rptF.Font(StringTable.Resolve(-1070160964), 6)
            ' The left cell starts at x 5, with fields at 10, 25 and 50 and a light grey rule from
            ' 5 to 95.
            intCtr1 = 5
            intCtr2 = rptF.CurrentY
            rptF.PrintString(intCtr1 + 5, dbV.GetValue(StringTable.Resolve(-1070156450)), FontStyle.Regular, HorizontalAlignment.Left, 0)
            rptF.PrintString(intCtr1 + 20, dbV.GetValue(StringTable.Resolve(-1070161186)), FontStyle.Regular, HorizontalAlignment.Left, 0)
            rptF.PrintString(intCtr1 + 45, dbV.GetValue(StringTable.Resolve(-1070161204)), FontStyle.Regular, HorizontalAlignment.Left, 0)
            rptF.Color(Color.LightGray)
            rptF.PrintLine(intCtr1, intCtr1 + 90)
            rptF.Color(Color.Black)

            dbV.MoveNext()

            ' Cella 2
            intCtr1 = 100
            ' The right cell repeats the layout from x 100, with fields at 105, 120 and 145. It
            ' prints on the same line because NewLine is called only after both cells.
            rptF.PrintString(intCtr1 + 5, dbV.GetValue(StringTable.Resolve(-1070156450)), FontStyle.Regular, HorizontalAlignment.Left, 0)
            rptF.PrintString(intCtr1 + 20, dbV.GetValue(StringTable.Resolve(-1070161186)), FontStyle.Regular, HorizontalAlignment.Left, 0)
            rptF.PrintString(intCtr1 + 45, dbV.GetValue(StringTable.Resolve(-1070161204)), FontStyle.Regular, HorizontalAlignment.Left, 0)
            rptF.Color(Color.LightGray)
            rptF.PrintLine(intCtr1, intCtr1 + 90)
            rptF.Color(Color.Black)

            rptF.NewLine()
            dbV.MoveNext()

        Next

        If blnPrinter Then
            rptF.Start()
        Else
            rptF.Preview()
        End If

        ' Chiudo il report
        rptF.EndReport()

        ' Rilascio le risorse
        rptF = Nothing

    End Sub

    Private Sub LoadData()

        ' Inizio il database principale
        dbV.Start(Digital.ApplicationData.DbEnv)

        ' Ricavo il codice database principale di questa gestione
        Dim strQuery As String = StringTable.Resolve(-1070072844) & AppHelper.Settings.cp & StringTable.Resolve(-1070176498)
        ' GetItem returns the environment code for the current settings; an empty code shows a
        ' warning and stops before any warehouse is loaded.
        _codEnv = Digital.Utils.Utils.GetItem(strQuery)
        ' Se il codice è disabilitato esco 
        If _codEnv = String.Empty Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070073263), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
            Exit Sub
        End If

        ' Carico i magazzini
        ComboBox1.LoadData(StringTable.Resolve(-1070073153) & _codEnv & StringTable.Resolve(-1070133258))

        ' Selecting the first warehouse raises SelectedIndexChanged, which fills the three
        ' dependent combos.
        ComboBox1.SelectedIndex = 0

    End Sub

#End Region

End Class
