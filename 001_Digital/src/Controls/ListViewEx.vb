' A details-view list that fills itself from a DataTable: DataSource may rebuild the columns from
' the table's columns, then replaces all items with one item per DataRow. Each column's Tag names
' the DataTable column it shows, and row filling reads through that link. OnColumnAdding and
' OnRowAdding pass each header and item by reference just before it is added, so handlers can
' adjust or replace them.
Namespace Controls
Public Class ListViewEx
    Inherits ListView

#Region "Events"
    Public Delegate Sub ColumnAddingHandler(ByRef ColHeader As ColumnHeader)
    Public Delegate Sub RowAddingHandler(ByRef Item As ListViewItem)
    Public Event OnColumnAdding As ColumnAddingHandler
    Public Event OnRowAdding As RowAddingHandler
#End Region

#Region "enum"
    Public Enum AutoGenerateValues
        Always = 0
        OneTime = 1
        Never = 2
        ' The names the program's designers use for the same three modes.
        Yes = Always
        [True] = Always
        All = Always
        Auto = Always
        Dynamic = Always
        Fields = Always
        Inherit = Always
        LowerCase1Word = Always
        OnCreateColumns = OneTime
        OnlyNew = OneTime
        FormDocument = OneTime
        None = Never
        Empty = Never
        Disabled = Never
        Disable = Never
        Disabilitato = Never
        ValuesOff = Never
        ManualColumns = Never
        DestinationColumnNames = Never
        DelegatedByReadOnly = Never
    End Enum
#End Region


#Region "Class level variables"
    ''' <summary>
    ''' Defaults to Always, the zero value, so columns are rebuilt on every bind unless the setting
    ''' is changed.
    ''' </summary>
    Private AutoGenerateColumnsValue As AutoGenerateValues
#End Region

    Public Sub New()
        MyBase.View = System.Windows.Forms.View.Details

    End Sub

    ''' <summary>
    ''' The control itself, for callers that reach the list through ListView.
    ''' </summary>
    Public ReadOnly Property ListView() As ListView
        Get
            Return Me
        End Get
    End Property

#Region "Methods"
    Public Sub DataSource(ByVal dt As DataTable)
        ListViewDataBind(dt)
    End Sub

    Private Sub ListViewCreateColums(ByVal dt As DataTable)
        Dim Lc As ColumnHeader
        Dim Col As DataColumn
        Me.SuspendLayout()
        Me.Columns.Clear()
        For Each Col In dt.Columns
            Lc = New ColumnHeader
            Lc.Text = Col.ColumnName
            Lc.Tag = Col.ColumnName
            ' Alignment follows the column type: strings left, dates centred, numbers and every
            ' other type right.
            Select Case Col.DataType.ToString
                Case "System.String"
                    Lc.TextAlign = HorizontalAlignment.Left
                Case "System.DateTime"
                    Lc.TextAlign = HorizontalAlignment.Center
                Case Else
                    Lc.TextAlign = HorizontalAlignment.Right
            End Select
            ' Raised before the header is added, so a handler's changes or replacement end up in
            ' the list.
            RaiseEvent OnColumnAdding(Lc)
            Me.Columns.Add(Lc)
        Next
        Me.ResumeLayout()
    End Sub
    Private Sub ListViewDataBind(ByVal dt As DataTable)
        Dim dtRow As DataRow
        Dim Lv As New ListViewItem
        Dim Li As ListViewItem.ListViewSubItem
        Dim Fld As String
        ' A Nothing table leaves both the columns and the items untouched.
        If dt Is Nothing Then
            Exit Sub
        End If
        ' OneTime builds columns only when the list has none, keeping any changes made to them
        ' afterwards; Never uses whatever columns exist.
        Select Case AutoGenerateColumnsValue
            Case AutoGenerateValues.Always
                Call ListViewCreateColums(dt)
            Case AutoGenerateValues.OneTime
                If Me.Columns.Count = 0 Then
                    Call ListViewCreateColums(dt)
                End If
            Case AutoGenerateValues.Never
        End Select
        Me.SuspendLayout()
        Me.Items.Clear()
        ' Each column's Tag must name a column of dt, because the DataRow indexer throws for
        ' unknown names; a DBNull becomes an empty cell.
        For Each dtRow In dt.Rows
            For idx As Int32 = 0 To Me.Columns.Count - 1
                Fld = CStr(Me.Columns(idx).Tag)
                ' The first column fills the item's own text, and the rest become subitems in
                ' column order.
                If idx = 0 Then
                    Lv = New ListViewItem
                    Lv.Text = CStr(IIf(dtRow(Fld) Is DBNull.Value, String.Empty, dtRow(Fld)))
                    Lv.Tag = Fld
                    Lv.Name = Fld
                Else
                    Li = New ListViewItem.ListViewSubItem
                    Li.Text = CStr(IIf(dtRow(Fld) Is DBNull.Value, String.Empty, dtRow(Fld)))
                    Li.Tag = Fld
                    Li.Name = Fld
                    Lv.SubItems.Add(Li)
                End If
            Next
            ' Handlers receive the finished item with all its subitems.
            RaiseEvent OnRowAdding(Lv)
            Me.Items.Add(Lv)
        Next
        Me.ResumeLayout()
    End Sub
#End Region

#Region "Properties"
    Public Property AutoGenerateColumns() As AutoGenerateValues
        Get
            Return AutoGenerateColumnsValue
        End Get
        Set(ByVal Value As AutoGenerateValues)
            AutoGenerateColumnsValue = Value
        End Set
    End Property
#End Region

End Class
End Namespace
