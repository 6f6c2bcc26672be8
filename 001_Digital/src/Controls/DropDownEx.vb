' Looks up rows as the user types: text of at least MinSearchLength characters queries TableName
' for rows whose LookupMember starts with it and loads ValueMember and DisplayMember pairs. It
' then opens the list or picks the single match. Leaving the control reruns the query and keeps
' only the first match as the one item, or empties the text when nothing matches. PrevText and
' InternalChange stop the typing handler from querying again for unchanged or self-set text.
Option Explicit On
Option Strict On

Imports Digital.Database
Imports Digital.Utils
Imports Digital.ApplicationData

Namespace Controls
    Public Class DropDownEx
        Inherits ComboBoxEx

#Region "Class level variables"
        Dim TableNameValue As String
        Dim LookupMemberValue As String
        Dim MinSearchLenValue As Int32 = 1
        Dim InternalChange As Boolean
        Dim PrevText As String
        Dim LikeOper As String
#End Region

        Public Sub New()
            Me.DropDownStyle = ComboBoxStyle.DropDown
            If IsDesignTime() Then
                Exit Sub
            End If
            ' ILIKE matches regardless of case on PostgreSQL; other providers get LIKE.
            Select Case DbEnv.DataProviderType
                Case DataProviderType.PostgreSQL
                    LikeOper = "ILIKE"
                Case Else
                    LikeOper = "LIKE"
            End Select
        End Sub

#Region "Event handler"
        Private Sub DropDownEx_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
            Dim OldValue As String
            If IsDesignTime() Then
                Exit Sub
            End If
            If InternalChange Then Exit Sub
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then Exit Sub
            ' Keys that leave the text as last searched, such as Shift or Home, run no query.
            If PrevText = Me.Text Then
                Exit Sub
            End If
            ' Resetting PrevText lets the same text query again after the box was cleared.
            If Me.Text.Length = 0 Then
                Me.DroppedDown = False
                Me.Items.Clear()
                PrevText = String.Empty
                Exit Sub
            End If
            ' Short text is remembered but not searched; with the default of 1, every character
            ' typed queries.
            If Me.Text.Length < Me.MinSearchLength Then
                PrevText = Me.Text
                Exit Sub
            End If
            If Me.ValueMember = String.Empty Or
                Me.DisplayMember = String.Empty Or
                TableNameValue = String.Empty Then Exit Sub
            Dim Sql As String
            Cursor.Current = Cursors.WaitCursor
            InternalChange = True
            OldValue = Me.Text
            ' Quotes are doubled and '%' is appended with ||, giving a prefix match: typing O'B
            ' yields LIKE 'O''B' || '%'.
            Sql = "SELECT " & Me.ValueMember & "," & Me.DisplayMember & " FROM " & TableNameValue & " WHERE " & LookupMember & " " & LikeOper & " '" & Me.Text.Replace("'", "''") & "' || '%' ORDER BY " & LookupMember
            Call Me.LoadData(Sql)
            ' The first loaded entry is removed before counting. Then exactly one row is selected
            ' and the list closed, while none or several rows keep the typed text, and several
            ' also open the list.
            If Me.Items.Count > 0 Then
                Me.Items.RemoveAt(0)
                If Me.Items.Count > 1 Then
                    Me.DroppedDown = True
                End If
            End If
            If Me.Items.Count = 1 Then
                Me.SelectedIndex = 0
                Me.DroppedDown = False
            Else
                Me.Text = OldValue
            End If
            ' The caret moves to the end so typing continues after the restored or selected text.
            PrevText = Me.Text
            Me.SelectionStart = Me.Text.Length
            InternalChange = False
            Cursor.Current = Cursors.Arrow
        End Sub

        Private Sub DropDownEx_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
            If IsDesignTime() Then
                Exit Sub
            End If
            Dim I As ItemObject
            Dim Sql As String
            Dim DbCat As New DBase

            If Me.Items.Count = 0 Then ' Cancel
                Me.Items.Clear()
                Me.Text = String.Empty
                Exit Sub
            End If
            If Me.Text = String.Empty Then ' Cancel
                Me.Items.Clear()
                Me.Text = String.Empty
                Exit Sub
            End If
            If Me.ValueMember = String.Empty Or
                Me.DisplayMember = String.Empty Or
                TableNameValue = String.Empty Then Exit Sub
            ' Reruns the same prefix query on a fresh DBase, so the result does not depend on what
            ' the list holds.
            Call DbCat.Start(DbEnv)
            Sql = "SELECT " & Me.ValueMember & "," & Me.DisplayMember & " FROM " & TableNameValue & " WHERE " & LookupMember & " " & LikeOper & " '" & Me.Text.Replace("'", "''") & "' || '%' ORDER BY " & LookupMember
            DbCat.SQL(Sql)
            ' The values DbCat.GetValue returns become the only item and its selection; with no
            ' row the text is cleared.
            If DbCat.Rows >= 1 Then
                I = New ItemObject(DbCat.GetValue(Me.DisplayMember), DbCat.GetValue(Me.ValueMember))
                Me.Items.Clear()
                Me.Items.Add(I)
                Me.SelectedItem = I
                PrevText = Me.Text
            Else
                Me.Items.Clear()
                Me.Text = String.Empty
            End If
        End Sub
#End Region

#Region "Properties"

        Public Property LookupMember() As String
            Get
                Return LookupMemberValue
            End Get
            Set(ByVal Value As String)
                LookupMemberValue = Value
            End Set
        End Property
        Public Property MinSearchLength() As Int32
            Get
                Return MinSearchLenValue
            End Get
            Set(ByVal Value As Int32)
                MinSearchLenValue = Value
            End Set
        End Property
        Public Property TableName() As String
            Get
                Return TableNameValue
            End Get
            Set(ByVal Value As String)
                TableNameValue = Value
            End Set
        End Property
#End Region

    End Class
End Namespace
