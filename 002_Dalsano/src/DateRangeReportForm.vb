' A form for reviewing contracts in a date range and reassigning their GEN_CODE values. On load it
' opens the database handle, sets default ranges and fills ListView2 with every CI_VARI row. Find
' reads the contracts that match both ranges into the grid and fills ListView1 with their joined
' CI_VARI codes. The three buttons share one handler that checks the list selections, runs UPDATE
' statements against PA_CONTRACT and then calls Find again so the grid and lists show the new
' data. Every query goes through the single DV handle, so each new DV.SQL call replaces the result
' the previous call left behind.
Imports Digital


Public Class DateRangeReportForm

    ''' <summary>
    ''' One shared database handle. Initialize starts it, and Find and Button then reuse it for
    ''' every query.
    ''' </summary>
    Private DV As New Database.DBase

    ' *************************************************************************************************
    '   New
    ' *************************************************************************************************
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ' *************************************************************************************************
    '   Translate
    ' *************************************************************************************************
    Private Sub Translate(ByRef c As System.Windows.Forms.Control) Handles MyBase.OnTranslate

        ' The form raises this for each control, so every caption is swapped for its translated
        ' text.
        c.Text = AppHelper.Translate(c.Text)

    End Sub

    ' *************************************************************************************************
    '   Initialize
    ' *************************************************************************************************
    Private Sub Initialize(ByVal s As Object, ByVal e As EventArgs) Handles Me.Load

        Initialize()

    End Sub

    ' *************************************************************************************************
    '   Find
    ' *************************************************************************************************
    Private Sub Find(ByVal s As Object, ByVal e As EventArgs) Handles FindButton.Click

        Find()

    End Sub

    ' *************************************************************************************************
    '   Button
    ' *************************************************************************************************
    Private Sub Button(ByVal s As Object, ByVal e As EventArgs) Handles UpdateButton.Click, AddButton.Click, RemoveButton.Click

        ' The button's Tag string picks the action. Only "PROGRAM_RUN", "GEN_UPDATE" and
        ' "GEN_DELETE" are checked, so any other tag skips validation and updates but still
        ' refreshes and shows the completion message.
        Button(s.tag)

    End Sub

    ' ****************************************************************************************************
    '   Translate
    ' ****************************************************************************************************
    Private Sub Translate(ByRef c As System.Windows.Forms.ColumnHeader) Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding

        ' The caption comes from the column tag, not from the header text.
        c.Text = AppHelper.GetColumnCaption(c.Tag)

        ' Only these three tags get fixed widths. Any other column keeps the width it was added
        ' with.
        Select Case c.Tag

            Case "GEN_CODE"
                c.Width = 60

            Case "GEN_DESCRIPTION"
                c.Width = 180

            Case "GEN_STATUS"
                c.Width = 60

        End Select

    End Sub

    ' ****************************************************************************************************
    '   Find
    ' ****************************************************************************************************
    Private Sub Find()

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Both bounds of the contract date range must be filled before any query is built.
        If DateBox1.Text = String.Empty Or DateBox2.Text = String.Empty Then
            AppHelper.ShowFormattedMessage("Bisogna definire un intervallo di data", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Attenzione")
            Exit Sub
        End If

        If DateBox3.Text = String.Empty Or DateBox4.Text = String.Empty Then
            AppHelper.ShowFormattedMessage("Bisogna definire un intervallo di tempo", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Attenzione")
            Exit Sub
        End If

        ' CON_DATE is bounded by the first two boxes and PER_CODE by the third and fourth. The
        ' DateValue of each box is placed inside quotes in the SQL text.
        Dim SQL As String = "" & _
            "SELECT * " & _
            "FROM   PA_CONTRACT " & _
            "WHERE  CON_DATE BETWEEN '" + DateBox1.DateValue + "' AND '" + DateBox2.DateValue + "' " & _
            "AND    PER_CODE BETWEEN '" + DateBox3.DateValue + "' AND '" + DateBox4.DateValue + "' ORDER BY CON_DATE"

        DV.SQL(SQL)

        ' Ritorna una DataTable per mostrarla in un DataGridView -------------------------------------------

        AppHelper.LoadGridFromDatabase(Grid, DV)

        ' This runs before the second query, so the count is the number of contract rows loaded
        ' into the grid.
        GraphicLabel2.Text = DV.Rows & " elementi trovati"

        ' Joins each matching contract to its CI_VARI row. The result has one entry per contract,
        ' so a code used by three contracts appears three times in ListView1.
        SQL = "" & _
            "SELECT CI_VARI.GEN_CODE AS GEN_CODE, CI_VARI.GEN_DESCRIPTION AS GEN_DESCRIPTION  " & _
            "FROM CI_VARI, PA_CONTRACT " & _
            "WHERE PA_CONTRACT.GEN_CODE = CI_VARI.GEN_CODE AND CON_DATE BETWEEN '" + DateBox1.DateValue + "' AND '" + DateBox2.DateValue + "' " & _
            "AND    PER_CODE BETWEEN '" + DateBox3.DateValue + "' AND '" + DateBox4.DateValue + "' ORDER BY CI_VARI.GEN_CODE"

        DV.SQL(SQL)

        ' This result replaces the contract query in DV. That is why the grid and the row count
        ' are read first.
        ListView1.DataSource(DV.GetDataTable())

        Windows.Forms.Cursor.Current = Cursors.Arrow

    End Sub

    ' ****************************************************************************************************
    '   Initialize
    ' ****************************************************************************************************
    Private Sub Initialize()

        ' Must run before any DV.SQL call, and Find and Button depend on it having run on Load.
        DV.Start(ApplicationData.DbEnv)
        DateBox1.DateValue = DateTime.Today
        DateBox2.DateValue = DateTime.Today
        ' Defaults the second range to the whole current year, from Y-01-01 to Y-12-31 for year Y.
        DateBox3.DateValue = CDate(Today.Year & "-01-01")
        DateBox4.DateValue = CDate(Today.Year & "-12-31")

        ' ListView2 is loaded once here with every CI_VARI row. Find never reloads it.
        Dim SQL As String = "" & _
            "SELECT *  " & _
            "FROM CI_VARI ORDER BY GEN_CODE"

        DV.SQL(SQL)

        ListView2.DataSource(DV.GetDataTable())

    End Sub

    ' ****************************************************************************************************
    '   Button
    ' ****************************************************************************************************
    Private Sub Button(ByVal Event_ As String)

        ' Each action needs its own selection. PROGRAM_RUN needs a row in both lists, GEN_UPDATE
        ' needs one in ListView2 and GEN_DELETE needs one in ListView1.
        If Event_ = "PROGRAM_RUN" Then

            If ListView1.SelectedItems.Count = 0 Or ListView2.SelectedItems.Count = 0 Then
                AppHelper.ShowFormattedMessage("Selezionare un assegnatario e una variante", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Attenzione")
                Exit Sub
            End If

        ElseIf Event_ = "GEN_UPDATE" Then

            If ListView2.SelectedItems.Count = 0 Then
                AppHelper.ShowFormattedMessage("Selezionare un assegnatario", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Attenzione")
                Exit Sub
            End If

        ElseIf Event_ = "GEN_DELETE" Then
            If ListView1.SelectedItems.Count = 0 Then
                AppHelper.ShowFormattedMessage("Selezionare una variante", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Attenzione")
                Exit Sub
            End If
        End If

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SQL As String

        ' The range filter that PROGRAM_RUN and GEN_DELETE append after their SET clause. It is
        ' built from the same four boxes as Find.
        Dim DR_ As String = "" & _
            "WHERE  CON_DATE " & _
            "BETWEEN '" & DateBox1.DateValue & "' AND '" & DateBox2.DateValue & "' " & _
            "AND    PER_CODE BETWEEN '" & DateBox3.DateValue & "' AND '" & DateBox4.DateValue & "';"

        Select Case Event_

            Case "PROGRAM_RUN"

                ' Only the first selected item in each list is used.
                Dim PER_CODE As String = ListView1.SelectedItems(0).Text
                Dim GEN_CODE As String = ListView2.SelectedItems(0).Text

                ' Doubling single quotes keeps a value such as O'Neil from ending the SQL literal
                ' early.
                SQL = "UPDATE PA_CONTRACT SET GEN_CODE = '" + Replace(GEN_CODE, "'", "''") + "' WHERE PER_CODE = '" + Replace(PER_CODE, "'", "''") + "' "

                SQL = SQL & DR_

                Digital.Utils.Utils.ExecuteQuery(SQL)

            Case "GEN_DELETE"

                ' Stops when ListView1 holds exactly one entry. With two or more, the selected
                ' code is written to the contracts in the range.
                If ListView1.Items.Count = 1 Then
                    Windows.Forms.Cursor.Current = Cursors.Arrow
                    AppHelper.ShowFormattedMessage("Non è possibile inserire un altro variante dello stesso periodo", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
                    Exit Sub
                End If

                Dim GEN_CODE As String = ListView1.SelectedItems(0).Text

                SQL = "UPDATE PA_CONTRACT SET GEN_CODE = '" + Replace(GEN_CODE, "'", "''") + "' "

                SQL = SQL & DR_

                Digital.Utils.Utils.ExecuteQuery(SQL)

            Case "GEN_UPDATE"

                ' The selected ListView2 text is used as the PER_CODE value for the updates below.
                Dim PER_CODE As String = ListView2.SelectedItems(0).Text

                Dim Count As Integer

                ' Stops the action if that code matches the text of any entry currently shown in
                ' ListView1.
                For Count = 0 To ListView1.Items.Count - 1

                    If ListView1.Items(Count).Text = PER_CODE Then
                        Windows.Forms.Cursor.Current = Cursors.Arrow
                        AppHelper.ShowFormattedMessage("Non è possibile rimouovere una variante ancora in uso ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
                        Exit Sub
                    End If

                Next

                ' Reloads the contracts in the range into DV so their GEN_CODE values can be read
                ' row by row.
                SQL = "" & _
                    "SELECT * " & _
                    "FROM PA_CONTRACT " & _
                    "WHERE  CON_DATE " & _
                    "BETWEEN '" & DateBox1.DateValue & "' AND '" & DateBox2.DateValue & "' " & _
                    "AND    PER_CODE BETWEEN '" & DateBox3.DateValue & "' AND '" & DateBox4.DateValue & "';"

                DV.SQL(SQL)

                ' Each pass writes the current row's GEN_CODE to the same PER_CODE rows and then
                ' advances DV. With three rows holding A, B and C, the updates run in turn and
                ' leave C.
                For Count = 0 To DV.Rows - 1

                    SQL = "UPDATE PA_CONTRACT SET GEN_CODE = '" & Replace(DV.GetValue("GEN_CODE"), "'", "''") & "' WHERE PER_CODE = '" & Replace(PER_CODE, "'", "''") & "' "

                    Digital.Utils.Utils.ExecuteQuery(SQL)

                    DV.MoveNext()

                Next

        End Select

        ' Find reruns the range queries so the grid, the count label and ListView1 show the
        ' updated data before the completion message appears.
        Find()

        Windows.Forms.Cursor.Current = Cursors.Arrow

        AppHelper.ShowFormattedMessage("Aggiornamento terminato", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Me.Text)

    End Sub

End Class
