''' <summary>
''' Edits rows of the Comuni table through the base form's record handling, and lets the user shift
''' a stored point geometry by a chosen step. OnSetControls reads the street key into mIdStrada.
''' Loading a row fills Descr1 and mId and enables the move group, while new, find and modify modes
''' disable it. Each of the four direction buttons passes its Tag to _Move. _Move reads the WKB
''' geometry for the current IDCOMUNE, shifts it, writes it back to strade as WKT, then reloads the
''' form.
''' </summary>
Public Class MovePointForm
    Inherits Digital.Forms.FrmBase
#Region " Declarations "

    ''' <summary>
    ''' Holds the ID of the last loaded record; new records show it in Descr1, and updates write it
    ''' into strade.comuni.
    ''' </summary>
    Private mId As String
    ''' <summary>
    ''' Set in _OnSetControls and used as the IdStrada filter by both updates and moves.
    ''' </summary>
    Private mIdStrada As Integer

#End Region

#Region " Constructor "

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TableName = GetData.SQL.[Comuni]
    End Sub

#End Region


#Region " Event Handler "

    Private Sub _OnQuery(ByRef s As String) Handles Me.OnQuery
        ' The key is named pkId in the query text, so it is rewritten to the ID column.
        s = s.Replace("pkId", "ID")
    End Sub

    Private Sub _OnTranslate(ByRef c As Control) Handles Me.OnTranslate
        c.Text = AppHelper.Translate(c.Text)
    End Sub

    Private Sub _OnInsertModifyData(ByVal IsNew As Boolean) Handles Me.OnInsertModifyData
        If IsNew Then
            IdBox.Value = AppHelper.GetNextSequence(TableName)
        End If
    End Sub
    Private Sub LoadObjectName() Handles Me.OnLoadData
        ' With no rows, mId and the move group keep their previous state.
        If rs.Rows = 0 Then Exit Sub
        Descr1.Text = rs.GetValue(RecordFields.ID)
        mId = rs.GetValue(RecordFields.ID)
        StepBox.ReadOnly = False
        MoveGroup.Enabled = True
    End Sub
    Private Sub _OnNewData() Handles Me.OnNewData
        'Metto l'ID a -1 così in inserimento lo riconosce come nuovo
        IdBox.Value = -1
        IdBox.ReadOnly = True
        Descr1.Text = mId
        MoveGroup.Enabled = False

    End Sub
    Private Sub _OnPrepareToFind() Handles Me.OnPrepareToFind
        MoveGroup.Enabled = False
    End Sub
    Private Sub _OnPrepareToModify() Handles Me.OnPrepareToModify
        MoveGroup.Enabled = False
    End Sub
    Private Sub _OnUpdateData(ByVal IsNew As Boolean) Handles Me.OnUpdateData
        Dim sqlstr As String
        ' Quotes in mId are doubled so the SQL string literal stays valid.
        sqlstr = "Update strade set comuni = '" & Replace(mId, "'", "''") & "' where IdStrada = " & mIdStrada.ToString() & " and IdComune = " & IdBox.Value
        rs.Execute(sqlstr)
    End Sub
    Private Sub _OnSetControls() Handles Me.OnSetControls
        Dim k As String = GetData.Keys.Strade
        mIdStrada = Digital.Utils.Utils.GetItem(k)
    End Sub

#End Region


#Region " Routines "

    Private Sub CopiaId(ByVal sender As Object, ByVal e As EventArgs) Handles Descr1.DoubleClick
        Clipboard.SetText("update strade set comuni = '" & rs.GetValue("DESCRIZIONE").Replace("_Comuni", "_strade") & "' where ID = '" & Descr1.Text & "' where IdStrada = " & CStr(mIdStrada) & ";")
    End Sub

    Private Sub _Move(ByVal direction As String)

        Dim dbc As Digital.Database.DBase = New Digital.Database.DBase
        dbc.Start(Digital.ApplicationData.DbEnv)
        dbc.FillSchema = False
        Dim IdRow As Integer
        Dim sql As String


        ' The IDCOMUNE value of the current row is used in both the select and the update.
        IdRow = CInt(rs.GetValue("IDCOMUNE"))


        sql = "Select " & AppSettings.GeoDBField & " from Comuni where IdComune = " & IdRow.ToString

        dbc.SQL(sql)
        Dim bytes() As Byte
        ' Column 0 is the only column selected, which is the geometry as WKB bytes.
        bytes = dbc.GetBinayValue(0)
        Dim geom As SharpMap.Geometries.Geometry

        geom = SharpMap.Converters.WellKnownBinary.GeometryFromWKB.Parse(bytes)

        ' The assignment needs the parsed geometry to be a Point; any other geometry type fails
        ' the cast at run time.
        Dim p As SharpMap.Geometries.Point = geom
        ' Dots become commas, so "0.5" is read as 0.5 under a culture that uses a comma as decimal
        ' separator.
        Dim MoveAmount As Double = StepBox.Text.Replace(".", ",")


        ' "dx" adds MoveAmount to Y, "giu" subtracts it from Y, "up" adds it to X, and "sx"
        ' subtracts it from X; any other tag leaves the point unchanged, but it is still written
        ' back.
        Select Case direction

            Case "dx"
                p.Y += MoveAmount
            Case "giu"
                p.Y -= MoveAmount
            Case "up"
                p.X += MoveAmount
            Case "sx"
                p.X -= MoveAmount
        End Select
        Dim wkt As String = SharpMap.Converters.WellKnownText.GeometryToWKT.Write(p)

        sql = "Update strade set comuni = '" & wkt & "' where IdStrada = " & mIdStrada.ToString() & " and IdComune = " & IdRow.ToString()
        dbc.Execute(sql)
        dbc.CloseDb()
        dbc = Nothing
        ' Refreshing before LoadData makes the form show the moved record; the step is then set
        ' again so it stays for the next click.
        rs.Refresh()
        LoadData()
        StepBox.Value = MoveAmount

    End Sub


#End Region


    Private Sub _Move(ByVal sender As Object, ByVal e As EventArgs) Handles UpButton.Click, LeftButton.Click, RightButton.Click, DownButton.Click
        ' Each button's Tag carries its direction string.
        _Move(sender.Tag)
    End Sub



End Class
