' Shows the rows of a caller-supplied SQL query in a grid and lets the user pick one, returning
' its output code and short description. The caller sets Sql, and optionally Title and HeaderText,
' before the form loads. Load then runs the query through a DBase, fills the grid via LoadGrid and
' shows a row count. A double-click or a button press goes through ButtonClick, which fills Code
' and Descr only for a picked row and then closes the form, so the caller reads them afterwards.
Imports Digital.Database

Namespace Forms
Public Class Lookup

#Region " Declarations "

    ''' <summary>
    ''' Handlers get a text by reference and may replace it, which lets the host translate both
    ''' message texts before they are shown.
    ''' </summary>
    Public Delegate Sub TranslateHandler(ByRef Text As String)

    Public Event OnTranslate As TranslateHandler

    Private SqlValue As String
    Private CodeValue As String
    Private DescrValue As String
    Private Captions(2) As String
    Private TitleValue As String

    ''' <summary>
    ''' Opened in Load and kept so that ButtonClick can move its bookmark to the row picked in the
    ''' grid.
    ''' </summary>
    Private rs As DBase

#End Region

#Region " Form logic "

    Private Sub Lookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sa() As Object = New Object() {XlatDatabase.Constants.ConstantsCode, XlatDatabase.Constants.ConstantsRowsFound}
        RaiseEvent OnTranslate(sa(0))
        RaiseEvent OnTranslate(sa(1))

        If TitleValue <> String.Empty Then
            Text = TitleValue
        End If

        rs = New DBase
        rs.Start(ApplicationData.DbEnv)
        rs.SQL(SqlValue)
        LoadGrid()

        ' One row shows the second translated text after the count, while zero or several rows
        ' show the first.
        If rs.Rows = 1 Then
            MsgLabel.Text = rs.Rows & XlatDatabase.Constants.ConstantsRecordFound & sa(1)
        Else
            MsgLabel.Text = rs.Rows & XlatDatabase.Constants.ConstantsRecordFound & sa(0)
        End If

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Buttons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click, ExitButton.Click
        ' Each button passes its Tag, so a tag of 100 picks the current row and any other tag
        ' closes with empty results.
        ButtonClick(sender.Tag)
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        ButtonClick(100)
    End Sub

#End Region

#Region " Functions "

    Private Sub ButtonClick(ByVal Index As Integer)

        ' Cleared first so that cancelling, or picking from an empty result, leaves Code and Descr
        ' empty.
        CodeValue = String.Empty
        DescrValue = String.Empty

        Select Case Index

            Case 100

                If rs.Rows > 0 Then
                    ' The grid may be sorted: the picked row's place in the table is its place in rs.
                    rs.SetBookmark(CType(Grid.DataSource, DataTable).Rows.IndexOf(CType(Grid.CurrentRow.DataBoundItem, DataRowView).Row))
                    CodeValue = rs.GetValue(XlatDatabase.Fields.F0080_OutputCode)
                    DescrValue = rs.GetValue(XlatDatabase.Fields.F0100_DescrShort)
                End If

            Case 101

        End Select

        Close()
    End Sub

    Private Sub LoadGrid()

        Dim objDT As DataTable = rs.GetDataTable
        Grid.DataSource = objDT

        For i As Integer = 0 To Grid.Columns.Count - 1

            ' Unset captions are Nothing, which VB compares equal to an empty string, so those
            ' columns keep their data column names.
            If Captions(i) <> String.Empty Then
                Grid.Columns(i).HeaderText = Captions(i)
            End If

            Select Case objDT.Columns(i).DataType.ToString()
                Case XlatDatabase.DTypes.Integer, XlatDatabase.DTypes.Decimal
                    Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case XlatDatabase.DTypes.Logic
                    Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case Else
                    Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End Select
        Next

        ' Column 1 takes the width left after column 0 and a 70-pixel margin, so a 500-wide grid
        ' with a 100-wide first column gives it 330.
        Grid.Columns(1).Width = Grid.Width - Grid.Columns(0).Width - 70
    End Sub

#End Region

#Region " Properties "

    Public ReadOnly Property Code() As String
        Get
            Return CodeValue
        End Get
    End Property

    Public ReadOnly Property Descr() As String
        Get
            Return DescrValue
        End Get
    End Property

    Public Property HeaderText() As String()
        Get
            Return Captions
        End Get
        Set(ByVal Value As String())
            Captions = Value
        End Set
    End Property

    Public Property Sql() As String
        Get
            Return SqlValue
        End Get
        Set(ByVal Value As String)
            SqlValue = Value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return TitleValue
        End Get
        Set(ByVal Value As String)
            TitleValue = Value
        End Set
    End Property

#End Region

End Class
End Namespace
