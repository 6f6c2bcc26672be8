Imports System.Windows.Forms
Imports System.Data
Imports System.Data.DataRow

Namespace Utils
Public Class DynamicMenu
    Public Delegate Sub MenuItemHandler(ByVal MenuItem As ToolStripMenuItem)
    ''' <summary>
    ''' Image is ByRef so that a handler can supply the picture for the given tag. If it leaves
    ''' Image as Nothing, the item gets no icon.
    ''' </summary>
    Public Delegate Sub ImageRequestHandler(ByVal ImageTag As String, ByRef Image As System.Drawing.Image)
    Public Event OnMenuItem As MenuItemHandler
    Public Event OnImageRequest As ImageRequestHandler
    ''' <summary>
    ''' Set by either Create overload and read by CreateMenu. Its column names are lowercased first
    ''' so that lookups such as "tag", "padre" and "ordine" match.
    ''' </summary>
    Private MenuDataTable As DataTable
    Private MainMenu As MenuStrip
    '  Create sub menus through a recorsive function
    Private Sub CreateMenu(ByVal MenuRif As ToolStripMenuItem)
        Dim SelectCriteria As String
        Dim MenuItems As DataTable
        Dim MyImage As System.Drawing.Image
        Dim NewMenu As ToolStripMenuItem
        Dim NewSep As ToolStripSeparator
        ' Top-level items are rows whose padre is 'totale' or empty. Deeper levels are filtered by
        ' a criterion built from the parent's Tag followed by "root".
        If MenuRif Is Nothing Then
            SelectCriteria = "padre='totale' or padre=''"
        Else
            SelectCriteria = "='" & MenuRif.Tag & "root'"
        End If
        '  Select menu items with a given parent
        MenuItems = Utils.TableSelectOrderBy(MenuDataTable, SelectCriteria, "ordine")
        '  Add a new menu
        For Each MenuRow As DataRow In MenuItems.Rows
            ' Rows tagged "-----" become separators instead of menu items.
            If MenuRow("tag") <> "-----" Then
                NewMenu = New ToolStripMenuItem()
                NewMenu.Text = CType(MenuRow("descrizione"), String)
                NewMenu.Tag = MenuRow("tag")
                '  Load icon if assigned
                If MenuRow("icona") IsNot DBNull.Value Then
                    MyImage = Nothing
                    RaiseEvent OnImageRequest(CType(MenuRow("icona"), String), MyImage)
                    If MyImage IsNot Nothing Then
                        NewMenu.Image = MyImage
                    End If
                End If
                ' Items whose tag starts with TR_ or tr_ are still built and attached, but
                ' subscribers are not told about them.
                If Not NewMenu.Tag.ToString.StartsWith("TR_") And Not NewMenu.Tag.ToString.StartsWith("tr_") Then
                    RaiseEvent OnMenuItem(NewMenu)
                End If
                '  Attach menu to the parent
                If MenuRif Is Nothing Then
                    MainMenu.Items.Add(NewMenu)
                Else
                    MenuRif.DropDownItems.Add(NewMenu)
                End If
                ' Recursion fills each item's submenu depth-first, right after the item is
                ' attached.
                CreateMenu(NewMenu)
            Else
                NewSep = New ToolStripSeparator
                MenuRif.DropDownItems.Add(NewSep)
            End If
        Next
    End Sub

    '  Fetch menu data from a given table
    Private Sub LoadMenuTable(ByVal Value As String, ByRef MyMenu As MenuStrip)
        Dim A As New Database.DBase
        MenuDataTable = Nothing
        '  Connect to database
        A.Start(ApplicationData.DbEnv)
        ' A single word is treated as a table name. An empty Value passes this test and then fails
        ' at Chars(0).
        If Value.Split(" "c).Length = 1 Then
            '  Carica il menu mediante una query tradizionale
            If Char.IsLower(Value.Chars(0)) Then
                A.SQL("select * from " & Value & " order by ordine")
            Else
                A.SQL("select * from " & Value & """ order by ordine")
            End If
        ElseIf Value.StartsWith("select ") Or Value.ToLower.Contains("union select") Then
            A.SQL(Value)
        Else
            Exit Sub
        End If
        '  Print error if occurred
        If A.IsError Then
            MsgBox(A.LastErrorMsg, MsgBoxStyle.Critical, "Menu dinamico")
            Exit Sub
        End If
        MenuDataTable = A.GetDataTable
        For Each MyColumn As DataColumn In MenuDataTable.Columns
            MyColumn.ColumnName = MyColumn.ColumnName.ToLower
        Next
        A.CloseDb()
        A = Nothing
    End Sub

    '  Create Menu from a given table
    Public Sub Create(ByVal Table As DataTable, ByRef MyMenu As MenuStrip)
        MainMenu = MyMenu
        ' The caller's table is referenced, not copied, so its own columns are renamed to
        ' lowercase.
        MenuDataTable = Table
        For Each MyColumn As DataColumn In MenuDataTable.Columns
            MyColumn.ColumnName = MyColumn.ColumnName.ToLower
        Next
        '  Create the menu
        CreateMenu(Nothing)
    End Sub
    '  Create Menu 
    Public Sub Create(ByVal Value As String, ByRef MyMenu As MenuStrip)
        MainMenu = MyMenu
        ' Builds the menu only if loading produced a table.
        LoadMenuTable(Value, MyMenu)
        '  Crea il menu
        If MenuDataTable IsNot Nothing Then
            CreateMenu(Nothing)
        End If
    End Sub
    '  Return data table reference
    Public ReadOnly Property MenuTable() As DataTable
        Get
            ' Returns Nothing if the last string-based load failed or was rejected.
            Return MenuDataTable
        End Get
    End Property


End Class
End Namespace
