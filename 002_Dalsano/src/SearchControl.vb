Public NotInheritable Class SearchControl

    ''' <summary>
    ''' Carries the id that SelectedCamId resolves for the selected row, or -1 when no row is
    ''' selected.
    ''' </summary>
    Public Delegate Sub ItemSelectedHandler(ByVal CamId As Integer)

    ''' <summary>
    ''' Raised only when a row becomes selected; deselecting a row raises nothing.
    ''' </summary>
    Public Event RowSelected As ItemSelectedHandler

    ''' <summary>
    ''' Set on BeforeCollapse and cleared on AfterExpand and NodeMouseClick. While it is True,
    ''' AfterSelect runs no search, so a selection change caused by collapsing a branch does not
    ''' fire a query.
    ''' </summary>
    Dim ExpandColFilter As Boolean
    Dim CurrentNode As Digital.Controls.ItemObject
    ''' <summary>
    ''' Shared by the load handler, ExecSearch, PopulateTree and SelectedCamId. Each assigns it
    ''' before use, so it only ever holds the statement most recently built.
    ''' </summary>
    Dim StrSql As String
    ''' <summary>
    ''' Extra condition set by BuildSearch and appended with AND by every later ExecSearch until it
    ''' is replaced; an empty string means no extra condition.
    ''' </summary>
    Dim ContratoSql As String
    ''' <summary>
    ''' Opened once in the load handler and reused by every ExecSearch; PopulateTree and FillList
    ''' open their own connections instead.
    ''' </summary>
    Dim db As New Digital.Database.DBase
    ''' <summary>
    ''' Last tree node selected that has a Tag. ExecSearch exits while it is Nothing, so no filtered
    ''' search runs before the first such selection.
    ''' </summary>
    Dim GlobalNodeSearch As TreeNode
    ''' <summary>
    ''' Flipped after each column click. It starts False, so the first click sorts DESC, the second
    ''' ASC, and so on.
    ''' </summary>
    Dim IsUp As Boolean

#Region " Inizializzazione "

    ''' <summary>
    ''' Load sequence: set the splitter, skip data access in the designer, build the tree, open db,
    ''' bind the unfiltered contract list, translate captions, then fill the status combo.
    ''' </summary>
    Private Sub InitControl1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '' Inizializzazione Controllo
        '' ---------------------------------------------------------------------------------
        Splitter.SplitterDistance = 250
        ' Cleared before the design-time exit, so it is empty even when the control is only shown
        ' in the designer.
        ContratoSql = String.Empty

        ' In the designer nothing below runs, so the tree, the list and the status combo stay
        ' empty there.
        If (Digital.Utils.Utils.IsDesignTime) Then Exit Sub

        '' Popolamento del Tree
        '' ---------------------------------------------------------------------------------
        Call PopulateTree()

        ' Opened only after PopulateTree, which builds the tree on its own two connections.
        db.Start(Digital.ApplicationData.DbEnv)

        ' Yields 13 columns, indexes 0 to 12. CT_PrevisionePagamento is the base price from
        ' dbo.CMVT_PrezzoBase minus advance plus withholdings; ISNULL turns a NULL sum into 0. For
        ' example, price 1000, advance 100 and withholdings 50 give 850; if withholdings is NULL
        ' the sum is NULL and the result is 1000.
        StrSql = "SELECT [CT_ContrId],[CT_ContrDataInizio],[CT_Impresa],[CT_Pagetot]" _
            & ",(Case When [CT_ContrIVA] = 1 THEN 'SI' Else 'NO' END) AS CT_ContrIVA" _
            & ",[CT_ContrRibasso],[CT_ContrRitenute],[CT_ContrAnticipo]" _
            & ",(dbo.CMVT_PrezzoBase(CT_ContrId) - (ISNULL((CT_ContrAnticipo + CT_ContrRitenute) ,0))) AS CT_PrevisionePagamento " _
            & ",CT_CodOperaPrincipale,CT_CodOrganismo,CT_CodAmministrazione, 0 AS CT_TipoAmministrazione FROM CMVT_Contratto " _
            & "ORDER BY CT_ContrId"

        db.SQL(StrSql)

        List.DataSource(db.GetDataTable)
        ' Index 12 is the constant CT_TipoAmministrazione column, which is kept in the data but
        ' given zero width. ExecSearch reads subitem 12 again, so any query bound to the list
        ' needs at least 13 columns.
        List.Columns(12).Width = 0

        Me.StatusLabel.Text = AppHelper.Translate(Me.StatusLabel.Text)
        Me.TabPage1.Text = AppHelper.Translate(Me.TabPage1.Text)
        Me.TabPage2.Text = AppHelper.Translate(Me.TabPage2.Text)

        ' The Data codes S, E and A are what ExecSearch tests. Setting SelectedIndex fires
        ' SelectedIndexChanged, but ExecSearch then returns at once because no node has been
        ' selected yet.
        Me.StatusBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Completa"), "S"))
        Me.StatusBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Alfabetica"), "E"))
        Me.StatusBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Amministrazione"), "A"))
        Me.StatusBox.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The root "Ambiti" node gets no Tag, so selecting it runs no search; category nodes and every
    ''' deeper node carry a slash-separated path Tag.
    ''' </summary>
    Private Sub TreeSearch_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeSearch.AfterSelect
        If Not (e.Node.Tag Is Nothing) And Not ExpandColFilter Then
            GlobalNodeSearch = e.Node
            ExecSearch("CatId")
        End If
    End Sub

    ''' <summary>
    ''' Passes the column's Tag plus the direction as the ORDER BY text of ExecSearch. The direction
    ''' is chosen before IsUp flips, so the same click sequence alternates DESC and ASC.
    ''' </summary>
    Private Sub ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles List.ColumnClick
        ExecSearch(CType(List.Columns(e.Column).Tag & IIf(IsUp, " ASC", " DESC"), String))
        IsUp = Not (IsUp)
    End Sub

    ''' <summary>
    ''' Ignores the deselect half of a selection change, so RowSelected fires once per newly
    ''' selected row.
    ''' </summary>
    Private Sub SetSelected(sender As Object, e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles List.ItemSelectionChanged
        If Not e.IsSelected Then Exit Sub
        Dim Obj As Integer = SelectedCamId()
        RaiseEvent RowSelected(Obj)
    End Sub

    Private Sub SetColumn(ByRef Column As System.Windows.Forms.ColumnHeader) Handles List.OnColumnAdding
        AppHelper.ApplyHeaderSettings(Column)
    End Sub

    ''' <summary>
    ''' Reruns the search with the default CatId order each time the text box loses focus; it still
    ''' does nothing until a tree node has been selected.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        ExecSearch("CatId")
    End Sub

    Private Sub StatusBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusBox.SelectedIndexChanged
        ' Skipped while the tree is empty, which is the case when the initial SelectedIndex is set
        ' in design mode.
        If TreeSearch.Nodes.Count > 0 Then ExecSearch("CatId")
    End Sub

    Private Sub TreeSearch_BeforeCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeSearch.BeforeCollapse
        ExpandColFilter = True
    End Sub

    Private Sub TreeSearch_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeSearch.AfterExpand

        ExpandColFilter = False
        ' A node is considered unloaded when its only child has empty text, which is the
        ' placeholder added by PopulateTree. Nodes already loaded, or leaves without a
        ' placeholder, are not queried again.
        If Not e.Node.Tag Is Nothing AndAlso e.Node.Nodes.Count = 1 AndAlso e.Node.Nodes.Item(0).Text = String.Empty Then
            PopulateTree(e.Node)
        End If

    End Sub

    Private Sub TreeSearch_NodeMouseClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeSearch.NodeMouseClick
        ExpandColFilter = False
    End Sub

#End Region

#Region " Metodi Base "

    ''' <summary>
    ''' pStato is placed verbatim after ORDER BY. The filter text is built in three parts: the
    ''' tab-dependent condition, the status condition, and then ContratoSql.
    ''' </summary>
    Private Sub ExecSearch(ByVal pStato As String)

        If (GlobalNodeSearch Is Nothing) Then Exit Sub
        Cursor = Cursors.WaitCursor

        Dim Ambito As String
        ' On the tab tagged "S" the condition comes from the selected node's path. On the other
        ' tab, TextBox1's text is wrapped in parentheses unchanged.
        If (Me.SearchTab.SelectedTab.Tag = "S") Then

            Ambito = CType(GlobalNodeSearch.Tag, String)
            ' The first path segment is matched against Cm_CatId. For example, the Tag "3/Zona
            ' A/Via Roma" (3 segments) gives AND (Cm_CatId LIKE '%3%') AND (CamConcat LIKE '%Zona
            ' A. Via Roma%'). A one-segment category Tag, or more than 7 segments, leaves only the
            ' Cm_CatId condition.
            StrSql = "AND (Cm_CatId LIKE '%" & SqlValue(Ambito.Split("/"c)(0))

            Select Case Ambito.Split("/"c).Length

                Case 2
                    StrSql &= "%') AND (CamConcat LIKE '%" & SqlValue(Ambito.Split("/"c)(1))
                Case 3
                    StrSql &= "%') AND (CamConcat LIKE '%" & SqlValue(Ambito.Split("/"c)(1)) & ". " & SqlValue(Ambito.Split("/"c)(2))
                Case 4
                    StrSql &= "%') AND (CamConcat LIKE '%" & SqlValue(Ambito.Split("/"c)(1)) & ". " & SqlValue(Ambito.Split("/"c)(2)) & "%' AND CamConcat LIKE '%" & SqlValue(Ambito.Split("/"c)(3))
                Case 5
                    StrSql &= "%') AND (CamConcat LIKE '%" & SqlValue(Ambito.Split("/"c)(1)) & ". " & SqlValue(Ambito.Split("/"c)(2)) & "%' AND CamConcat LIKE '%" & SqlValue(Ambito.Split("/"c)(3)) & "%' AND CamToponymy LIKE '%" & SqlValue(Ambito.Split("/"c)(4))
                Case 6
                    ' Unlike the other fields, CmFoglio has no leading %, so it is matched as a
                    ' prefix of the segment value.
                    StrSql &= "%') AND (CamConcat LIKE '%" & SqlValue(Ambito.Split("/"c)(1)) & ". " & SqlValue(Ambito.Split("/"c)(2)) & "%' AND CamConcat LIKE '%" & SqlValue(Ambito.Split("/"c)(3)) & "%' AND CamToponymy LIKE '%" & SqlValue(Ambito.Split("/"c)(4)) & "%' AND CmFoglio LIKE '" & SqlValue(Ambito.Split("/"c)(5))
                Case 7
                    StrSql &= "%') AND (CamConcat LIKE '%" & SqlValue(Ambito.Split("/"c)(1)) & ". " & SqlValue(Ambito.Split("/"c)(2)) & "%' AND CamConcat LIKE '%" & SqlValue(Ambito.Split("/"c)(3)) & "%' AND CamToponymy LIKE '%" & SqlValue(Ambito.Split("/"c)(4)) & "%' AND CmFoglio LIKE '" & SqlValue(Ambito.Split("/"c)(5)) & "%' AND CmCartella LIKE '%" & SqlValue(Ambito.Split("/"c)(6))
            End Select
            ' Closes whichever LIKE pattern and parenthesis the chosen case left open.
            StrSql &= "%') "

        Else
            StrSql = "AND (" & TextBox1.Text & ") "
        End If

        ' S adds nothing; E keeps rows whose C.CamData is more than 15 days before now; A keeps
        ' rows from the last 15 days.
        Dim tag As String = CType(Me.StatusBox.SelectedItem, Digital.Controls.ItemObject).Data
        If (tag = "S") Then
            ' no filtro
        ElseIf (tag = "E") Then
            StrSql &= "AND (C.CamData < DATEADD(day, -15, GETDATE())) "
        ElseIf (tag = "A") Then
            StrSql &= "AND (C.CamData >= DATEADD(day, -15, GETDATE())) "
        End If

        If ContratoSql <> String.Empty Then
            StrSql &= "AND " & ContratoSql
        End If
        ' Always last, so ColumnClick's column and direction end the statement.
        StrSql &= " ORDER BY " & pStato

        db.SQL(StrSql)
        List.DataSource(db.GetDataTable)

        Dim i As Integer
        ' Rows whose hidden column 12 text begins with "GroupMeter" get an orange background. This
        ' is recomputed after every rebind.
        For i = 0 To List.Items.Count - 1
            If List.Items(i).SubItems.Item(12).Text.StartsWith(("GroupMeter")) Then
                List.Items(i).BackColor = Color.FromArgb(255, 192, 128)
            End If
        Next

        ' Hidden again after each rebind, as in the load handler.
        List.Columns(12).Width = 0
        Cursor = Cursors.Arrow


    End Sub

    ''' <summary>
    ''' With no argument, builds the root node with two levels: categories, then their CMVT_Ambiti
    ''' descriptions. With a node, it replaces that node's placeholder with one level of children,
    ''' chosen by how many segments its Tag has.
    ''' </summary>
    Private Sub PopulateTree(Optional ByVal tvNode As TreeNode = Nothing)

        ' Index 0 is the outer level and index 1 the inner one. Two connections let the
        ' per-category query run while the outer result is still being walked with MoveNext.
        Dim Richieste(1) As TreeNode
        Dim ColTree As New TreeNode
        Dim Database(1) As Digital.Database.DBase
        Dim I, A As Integer

        Cursor = Cursors.WaitCursor

        For I = 0 To 1
            Database(I) = New Digital.Database.DBase()
            Database(I).Start(Digital.ApplicationData.DbEnv)
        Next

        If tvNode Is Nothing Then

            ColTree.Text = AppHelper.Translate("Ambiti")

            StrSql = "Select CatId, CatDesc From Categorie Order by CatId"
            Database(0).SQL(StrSql)

            For I = 0 To Database(0).Rows - 1

                Richieste(0) = New TreeNode
                Richieste(0).Text = Database(0).GetValue("CatDesc")
                Richieste(0).Tag = Database(0).GetValue("CatId")

                ' Runs once per category; SqlValue doubles quotes in the CatId before it is
                ' inserted into the statement.
                StrSql = "Select CmCatId, CmDesc, CmDesc AS CatId from CMVT_Ambiti where CmCatId = " & SqlValue(Database(0).GetValue("CatId"))
                Database(1).SQL(StrSql)

                For A = 0 To Database(1).Rows - 1

                    Richieste(1) = New TreeNode
                    Richieste(1).Text = Database(1).GetValue("CmDesc")
                    ' The second segment is CmDesc, aliased as CatId, which is the value the Case
                    ' 2 expansion query compares with CmDesc.
                    Richieste(1).Tag = Database(0).GetValue("CatId") & "/" & Database(1).GetValue("CatId")
                    Richieste(1).ToolTipText = "Click per ricerca"
                    ' Empty-text placeholder that makes the node expandable and that AfterExpand
                    ' recognises as "not loaded yet".
                    Richieste(1).Nodes.Add(New TreeNode(String.Empty))
                    Richieste(0).Nodes.Add(Richieste(1))
                    Database(1).MoveNext()

                Next

                ColTree.Nodes.Add(Richieste(0))
                Database(0).MoveNext()

            Next

            ColTree.ToolTipText = "Click per espandere"

            Me.TreeSearch.Nodes.Add(ColTree)

            ' Liberazione!!
            For I = 0 To 1
                Database(I).CloseDb()
                Database(I) = Nothing
            Next

        Else

            ' Segment counts 2 to 6 load, in turn: toponyms, fogli, cartelle, file names, and CmId
            ' leaves. Each child's Tag is the parent's Tag plus "/" and its own value. Every level
            ' skips rows whose CmFoglio is empty or 'Sede'.
            Dim Now As String() = tvNode.Tag.ToString().Split("/"c)
            ' Removes the placeholder first, so a branch with no matching rows ends up with no
            ' children and cannot be expanded again.
            tvNode.Nodes.Clear()

            Select Case Now.Length

                Case 2
                    StrSql = "SELECT DISTINCT CMVT_Ambiti.CmToponymy AS Descrizione, CMVT_Ambiti.CmToponymy AS CatId FROM CMVT_Ambiti WHERE ((((CMVT_Ambiti.CmCatId)='" & SqlValue(Now(0)) & "') AND ((CMVT_Ambiti.CmDesc)='" & SqlValue(Now(1)) & "')) AND ((CMVT_Ambiti.CmFoglio)<> '' AND (CMVT_Ambiti.CmFoglio)<> 'Sede'))"
                    Database(0).SQL(StrSql)

                    For I = 0 To Database(0).Rows - 1

                        Richieste(0) = New TreeNode
                        Richieste(0).Text = Database(0).GetValue("Descrizione")
                        Richieste(0).Tag = String.Concat(Now(0), "/", Now(1), "/", Database(0).GetValue("CatId"))
                        Richieste(0).ToolTipText = "Click per ricerca toponimo"
                        Richieste(0).Nodes.Add(New TreeNode(String.Empty))
                        tvNode.Nodes.Add(Richieste(0))
                        Database(0).MoveNext()

                    Next

                Case 3
                    StrSql = "SELECT DISTINCT CMVT_Ambiti.CmFoglio AS Descrizione, CMVT_Ambiti.CmFoglio AS CatId FROM CMVT_Ambiti WHERE ((((CMVT_Ambiti.CmCatId)='" & SqlValue(Now(0)) & "') AND ((CMVT_Ambiti.CmDesc)='" & SqlValue(Now(1)) & "') AND ((CMVT_Ambiti.CmToponymy)='" & SqlValue(Now(2)) & "')) AND ((CMVT_Ambiti.CmFoglio)<> '' AND (CMVT_Ambiti.CmFoglio)<> 'Sede'))"
                    Database(0).SQL(StrSql)

                    For I = 0 To Database(0).Rows - 1

                        Richieste(0) = New TreeNode
                        Richieste(0).Text = Database(0).GetValue("Descrizione")
                        Richieste(0).Tag = String.Concat(Now(0), "/", Now(1), "/", Now(2), "/", Database(0).GetValue("CatId"))
                        Richieste(0).ToolTipText = "Click per ricerca foglio"
                        Richieste(0).Nodes.Add(New TreeNode(String.Empty))
                        tvNode.Nodes.Add(Richieste(0))
                        Database(0).MoveNext()

                    Next

                Case 4
                    StrSql = "SELECT DISTINCT CMVT_Ambiti.CmCartella AS Descrizione, CMVT_Ambiti.CmCartella AS CatId FROM CMVT_Ambiti WHERE ((((CMVT_Ambiti.CmCatId)='" & SqlValue(Now(0)) & "') AND ((CMVT_Ambiti.CmDesc)='" & SqlValue(Now(1)) & "') AND ((CMVT_Ambiti.CmToponymy)='" & SqlValue(Now(2)) & "') AND ((CMVT_Ambiti.CmFoglio)='" & SqlValue(Now(3)) & "')) AND ((CMVT_Ambiti.CmFoglio)<> '' AND (CMVT_Ambiti.CmFoglio)<> 'Sede'))"
                    Database(0).SQL(StrSql)

                    For I = 0 To Database(0).Rows - 1

                        Richieste(0) = New TreeNode
                        Richieste(0).Text = Database(0).GetValue("Descrizione")
                        Richieste(0).Tag = String.Concat(Now(0), "/", Now(1), "/", Now(2), "/", Now(3), "/", Database(0).GetValue("CatId"))
                        Richieste(0).ToolTipText = "Click per ricerca cartella"
                        Richieste(0).Nodes.Add(New TreeNode(String.Empty))
                        tvNode.Nodes.Add(Richieste(0))
                        Database(0).MoveNext()

                    Next

                Case 5
                    StrSql = "SELECT CMVT_Ambiti.CmFilename AS Descrizione, CMVT_Ambiti.CmFilename AS CatId FROM CMVT_Ambiti WHERE ((((CMVT_Ambiti.CmCatId)='" & SqlValue(Now(0)) & "') AND ((CMVT_Ambiti.CmDesc)='" & SqlValue(Now(1)) & "') AND ((CMVT_Ambiti.CmToponymy)='" & SqlValue(Now(2)) & "') AND ((CMVT_Ambiti.CmFoglio)='" & SqlValue(Now(3)) & "') AND ((CMVT_Ambiti.CmCartella)='" & SqlValue(Now(4)) & "')) AND ((CMVT_Ambiti.CmFoglio)<>'' AND (CMVT_Ambiti.CmFoglio)<>'Sede')) GROUP BY CmFilename"
                    Database(0).SQL(StrSql)

                    For I = 0 To Database(0).Rows - 1

                        Richieste(0) = New TreeNode
                        Richieste(0).Text = Database(0).GetValue("Descrizione")
                        Richieste(0).Tag = String.Concat(Now(0), "/", Now(1), "/", Now(2), "/", Now(3), "/", Now(4), "/", Database(0).GetValue("CatId"))
                        Richieste(0).ToolTipText = "Click per ricerca file"
                        Richieste(0).Nodes.Add(New TreeNode(String.Empty))
                        tvNode.Nodes.Add(Richieste(0))
                        Database(0).MoveNext()

                    Next

                Case 6
                    StrSql = "SELECT CMVT_Ambiti.CmId AS Descrizione, CMVT_Ambiti.CmId AS CatId FROM CMVT_Ambiti WHERE ((((CMVT_Ambiti.CmCatId)='" & SqlValue(Now(0)) & "') AND ((CMVT_Ambiti.CmDesc)='" & SqlValue(Now(1)) & "') AND ((CMVT_Ambiti.CmToponymy)='" & SqlValue(Now(2)) & "') AND ((CMVT_Ambiti.CmFoglio)='" & SqlValue(Now(3)) & "') AND ((CMVT_Ambiti.CmCartella)='" & SqlValue(Now(4)) & "') AND ((CMVT_Ambiti.CmFilename)='" & SqlValue(Now(5)) & "')) AND ((CMVT_Ambiti.CmFoglio)<>'' AND (CMVT_Ambiti.CmFoglio)<>'Sede')) GROUP BY CmId"
                    Database(0).SQL(StrSql)

                    For I = 0 To Database(0).Rows - 1

                        Richieste(0) = New TreeNode
                        Richieste(0).Text = Database(0).GetValue("Descrizione")
                        Richieste(0).Tag = String.Concat(Now(0), "/", Now(1), "/", Now(2), "/", Now(3), "/", Now(4), "/", Now(5), "/", Database(0).GetValue("CatId"))
                        Richieste(0).ToolTipText = "Click per ricerca dettaglio"
                        ' No placeholder is added, so the seven-segment CmId nodes are leaves and
                        ' never trigger another query.
                        tvNode.Nodes.Add(Richieste(0))
                        Database(0).MoveNext()

                    Next

            End Select

        End If

        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside a quoted SQL literal; for example,
    ''' D'Angelo becomes D''Angelo.
    ''' </summary>
    Private Shared Function SqlValue(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

#End Region

    ''' <summary>
    ''' The condition is kept for all later searches, including tree selections and column sorts;
    ''' passing an empty string removes it.
    ''' </summary>
    Public Sub BuildSearch(ByVal Sql As String)

        ContratoSql = Sql
        ExecSearch("CatId")

    End Sub

    ''' <summary>
    ''' Returns the first column of the first selected row as an Integer, or -1 when nothing is
    ''' selected. CInt throws if that text is not numeric.
    ''' </summary>
    Public Function CountSelected() As Integer

        '' Risposta
        '' -----------------------------------------------------------------------------------
        Dim n As Integer = -1

        If (Me.List.SelectedItems.Count > 0) Then
            n = CInt(Me.List.SelectedItems(0).Text)
        End If

        Return (n)

    End Function

    ''' <summary>
    ''' Id in the first column of the selected row, -1 when none is selected.
    ''' </summary>
    Public Function SelectedRowId() As Integer
        Return CountSelected()
    End Function

    ''' <summary>
    ''' Fills the list with the rows of a whole query given by the caller.
    ''' </summary>
    Public Sub FillList(ByVal Sql As String)
        ' Uses its own connection, closed after binding. It leaves db, the hidden column 12 and
        ' the row colouring untouched.
        Dim d As New Digital.Database.DBase
        d.Start(Digital.ApplicationData.DbEnv)
        d.SQL(Sql)
        List.DataSource(d.GetDataTable)
        d.CloseDb()
    End Sub

    ''' <summary>
    ''' Maps the selected row's contract id to its Camid with a second query; returns -1 when no row
    ''' is selected.
    ''' </summary>
    Public Function SelectedCamId() As Integer

        '' Risposta
        '' -----------------------------------------------------------------------------------
        Dim n As Integer = -1

        If (Me.List.SelectedItems.Count > 0) Then
            ' The first-column text is appended unquoted, so it is compared as a number against
            ' CT_ContrId.
            StrSql = "SELECT Camid FROM CMVT_Contratto WHERE CT_ContrId = " & Me.List.SelectedItems(0).Text
            n = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(StrSql))
        End If

        Return (n)

    End Function

End Class
