' Combines a tree and a list into one explorer-style control. Assigning TreeViewDataSource stores
' the DataSet and at once rebuilds the tree from its first relation: one root node, one node per
' parent row, and under each the child rows whose ValueMember column matches. Tree selection and
' click events are raised again with the node's depth, and the list's column-adding and
' double-click events are passed through. DisplayMember, ValueMember and RootNodeDescription are
' read only during the rebuild, so they must be set before the data source.
Imports System.Windows.Forms

Namespace CompoundControls

Public Class ExplorerView
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ListControl.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Always
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Public Events
    Public Event OnNodeMouseClick As NodeMouseClickHandler
    Public Event OnAfterSelect As AfterSelectHandler
    Public Event OnColumnAdding As ColumnAddingHandler
    Public Event OnListViewDoubleClick As DoubleClickHandler

    'Internal Variables
    Dim DisplayMemberValue As String
    Dim ValueMemberValue As String
    Dim RootDescrValue As String
    Dim TreeviewDataset As DataSet

    ''' <summary>
    ''' Empties both views but keeps the stored DataSet reference.
    ''' </summary>
    Public Sub Clear()
        TreeControl.Nodes.Clear()
        ListControl.Items.Clear()
    End Sub

    Private Sub LoadTreeview()
        Dim NodeToAdd, MainNode, RootNode As TreeNode
        Dim DataRowToAdd As DataRow
        Dim RelationSet As DataRelation
        Dim MainDataRow As DataRow
        Dim DatarowArray() As DataRow
        Dim j As Integer

        RootNode = New TreeNode

        'Exit if Dataset is empty
        If TreeviewDataset Is Nothing Then
            Exit Sub
        End If

        TreeControl.Nodes.Clear()

        'Assign description to the common root
        RootNode.Text = RootDescrValue

        'For the time being only the first relation is returned.
        'This restricts the class to a very simple familiy tree made by two levels,
        'parent and child.

        RelationSet = TreeviewDataset.Relations.Item(0)

        ' Each parent row becomes a second-level node tagged with its DataRow, so handlers can
        ' reach the row through the node's Tag.
        For Each MainDataRow In RelationSet.ParentTable.Rows
            NodeToAdd = New TreeNode
            NodeToAdd.Text = MainDataRow.Item(DisplayMemberValue)
            NodeToAdd.Tag = MainDataRow
            'Find the related data rows from the child datatable
            DatarowArray = RelationSet.ChildTable.Select(ValueMember & " = '" & MainDataRow.Item(ValueMember).ToString().Replace("'", "''") & "'")
            For j = 0 To DatarowArray.Length - 1
                DataRowToAdd = DatarowArray(j)
                MainNode = New TreeNode
                ' DisplayMember must name a column present in the child table as well as in the
                ' parent table.
                MainNode.Text = DataRowToAdd.Item(DisplayMemberValue)
                MainNode.Tag = DataRowToAdd
                NodeToAdd.Nodes.Add(MainNode)
            Next
            RootNode.Nodes.Add(NodeToAdd)
        Next
        TreeControl.Nodes.Add(RootNode)

    End Sub

    ''' <summary>
    ''' Depth counts the parents up to the top node: the common root is 0, parent rows are 1 and
    ''' child rows are 2.
    ''' </summary>
    Private Sub TreeControl_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeControl.AfterSelect
        Dim Depth As Integer
        Dim CurNode As TreeNode

        CurNode = e.Node

        'Get current depth on the treeview
        While CurNode.Parent IsNot Nothing
            Depth += 1
            CurNode = CurNode.Parent
        End While

        RaiseEvent OnAfterSelect(Depth, e)
    End Sub

    ''' <summary>
    ''' Uses the same depth rule as TreeControl_AfterSelect.
    ''' </summary>
    Private Sub TreeControl_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeControl.NodeMouseClick
        Dim Depth As Integer
        Dim CurNode As TreeNode

        CurNode = e.Node

        'Get current depth on the treeview
        While CurNode.Parent IsNot Nothing
            Depth += 1
            CurNode = CurNode.Parent
        End While

        RaiseEvent OnNodeMouseClick(Depth, e)

    End Sub

    ''' <summary>
    ''' The header is passed by reference, so a handler of OnColumnAdding can change or replace the
    ''' header the list passed in.
    ''' </summary>
    Private Sub ListControl_OnColumnAdding(ByRef ColHeader As System.Windows.Forms.ColumnHeader) Handles ListControl.OnColumnAdding
        RaiseEvent OnColumnAdding(ColHeader)
    End Sub

    Private Sub ListControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListControl.DoubleClick
        RaiseEvent OnListViewDoubleClick()
    End Sub

#Region "Properties"
    Public Property RootNodeDescription() As String
        Get
            Return RootDescrValue
        End Get
        Set(ByVal Value As String)
            RootDescrValue = Value
        End Set
    End Property

    Public Property TreeViewDataSource() As DataSet
        Get
            Return TreeviewDataset
        End Get
        Set(ByVal Value As DataSet)
            TreeviewDataset = Value
            LoadTreeview()
        End Set
    End Property

    Public Property DisplayMember() As String
        Get
            Return DisplayMemberValue
        End Get
        Set(ByVal Value As String)
            DisplayMemberValue = Value
        End Set
    End Property

    Public Property ValueMember() As String
        Get
            Return ValueMemberValue
        End Get
        Set(ByVal Value As String)
            ValueMemberValue = Value
        End Set
    End Property

#End Region

    'Event delegates
    Public Delegate Sub NodeMouseClickHandler(ByVal Depth As Integer, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
    Public Delegate Sub AfterSelectHandler(ByVal Depth As Integer, ByVal e As System.Windows.Forms.TreeViewEventArgs)
    Public Delegate Sub ColumnAddingHandler(ByRef ColHeader As System.Windows.Forms.ColumnHeader)
    Public Delegate Sub DoubleClickHandler()

End Class

End Namespace
