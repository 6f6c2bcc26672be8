' Reads a DXF drawing with the netDxf library, turns its polylines, lines and texts into
' LayerShape records, checks that the drawing carries the required layers, and writes each shape
' to the database. LoadDrawing fixes the order: LoadFromFile fills pEnts, pPolys and pSotLayers,
' GetExtent and FilterLayers cut the shapes down to the box of one reference layer, TranslatePolys
' and ScaleShapes normalise the coordinates, and SaveShapesToDatabase runs one command per shape.
' The hsSotLay table is built in the constructor from the current program and links each fixed
' layer key to the layer name the drawing must use. Both the layer check and the filter go through
' that table. Progress, warnings and errors reach callers only through the four events.
Imports netDxf

Partial Public NotInheritable Class DxfLayerValidator

#Region " Events "

    ''' <summary>
    ''' Callers learn outcomes only through these events: DisplayError is raised on failed loads,
    ''' EseguiQuery carries status messages, Modificato carries warnings with a value put into the
    ''' text, and SetMaxIstruzioni reports progress as a current count and a total.
    ''' </summary>
    Public Event DisplayError As ErrorHandler
    Public Event EseguiQuery As MessageHandler
    Public Event Modificato As WarningHandler
    Public Event SetMaxIstruzioni As ProgressHandler

#End Region

#Region " Enviroment "

    ''' <summary>
    ''' Raw entities gathered from every layout of the loaded document; cleared at each LoadDrawing.
    ''' </summary>
    Private pEnts As Generic.List(Of DxfObject)
    ''' <summary>
    ''' Distinct layer names of the shapes in pPolys, lowercased at load; rebuilt by
    ''' rebuildLayerList after filtering so it matches the surviving shapes.
    ''' </summary>
    Private pSotLayers As Generic.List(Of String)
    ''' <summary>
    ''' Shapes built from the drawing; they are filtered, translated and scaled in place before
    ''' saving.
    ''' </summary>
    Private pPolys As Generic.List(Of LayerShape)
    ''' <summary>
    ''' Lower corner of the reference layer's bounding box; each TranslatePolys resets it to (1,1).
    ''' </summary>
    Private pMinPoint As Point2D
    ''' <summary>
    ''' Upper corner of that box, not its size; every translate and scale updates it so the filter
    ''' and the scale factor stay consistent with the points.
    ''' </summary>
    Private pExtPoint As Point2D
    ''' <summary>
    ''' Maps each fixed layer key to the name the drawing must use for it. Lookups by value
    ''' (ContainsValue) match drawing names, and lookups by key (Item) fetch the expected name.
    ''' </summary>
    Private hsSotLay As Hashtable

#End Region

    Public Sub New()
        Me.pEnts = New Generic.List(Of DxfObject)
        Me.pSotLayers = New Generic.List(Of String)
        Me.pPolys = New Generic.List(Of LayerShape)
        Me.hsSotLay = New Hashtable

        ' Both branches add the same seven keys. For the first program each key maps to itself, so
        ' drawing names and keys coincide. For the second, only the first key maps to itself, and
        ' the other six expect different drawing names, which SaveShapesToDatabase maps back to
        ' keys. Any other program leaves the table empty.
        Select Case AppHelper.Settings.CurrentProgram
            Case StringTable.Resolve(-1070176658)
                With Me.hsSotLay
                    .Add(StringTable.Resolve(-1070160510), StringTable.Resolve(-1070160510))
                    .Add(StringTable.Resolve(-1070160569), StringTable.Resolve(-1070160569))
                    .Add(StringTable.Resolve(-1070160601), StringTable.Resolve(-1070160601))
                    .Add(StringTable.Resolve(-1070160490), StringTable.Resolve(-1070160490))
                    .Add(StringTable.Resolve(-1070160635), StringTable.Resolve(-1070160635))
                    .Add(StringTable.Resolve(-1070160451), StringTable.Resolve(-1070160451))
                    .Add(StringTable.Resolve(-1070160486), StringTable.Resolve(-1070160486))
                End With
            Case StringTable.Resolve(-1070147028)
                With Me.hsSotLay
                    .Add(StringTable.Resolve(-1070160510), StringTable.Resolve(-1070160510))
                    .Add(StringTable.Resolve(-1070160569), StringTable.Resolve(-1070161463))
                    .Add(StringTable.Resolve(-1070160601), StringTable.Resolve(-1070161415))
                    .Add(StringTable.Resolve(-1070160490), StringTable.Resolve(-1070161431))
                    .Add(StringTable.Resolve(-1070160635), StringTable.Resolve(-1070161435))
                    .Add(StringTable.Resolve(-1070160451), StringTable.Resolve(-1070161901))
                    .Add(StringTable.Resolve(-1070160486), StringTable.Resolve(-1070161906))
                End With
        End Select

    End Sub

#Region " Esporta in SQL "

    ''' <summary>
    ''' Numbers database rows per layer label. Whenever the label column differs from the previous
    ''' row's value, Start restarts at 1 and Tipo is chosen for that label. The numbering therefore
    ''' follows contiguous runs, so labels A, A, B, B, A get 1, 2, 1, 2, 1. A label that matches no
    ''' case keeps the previous Tipo, or the empty string on the first row.
    ''' </summary>
    Public Sub LogDatabaseLayers()
        Dim LayLabel As String = String.Empty
        Dim Start As Integer
        Dim Db As Digital.Database.DBase
        Dim sqlCmd, TmpCod As String
        Dim Tipo As String = String.Empty

        Db = New Digital.Database.DBase
        sqlCmd = StringTable.Resolve(-1070147034)
        ' TmpCod is fetched once, before the connection opens, and is appended to every command in
        ' the loop.
        TmpCod = Digital.Utils.Utils.GetItem(sqlCmd)

        Db.Start(Digital.ApplicationData.DbEnv)
        Db.Execute(StringTable.Resolve(-1070146923))
        sqlCmd = StringTable.Resolve(-1070146937)

        Db.SQL(sqlCmd)
        ' The For bound reads Db.Rows once. GetValue reads the current row, so MoveNext must stay
        ' the last step of each pass.
        For cmdRow As Integer = 0 To Db.Rows - 1
            If Not Db.GetValue(StringTable.Resolve(-1070160631)) = LayLabel Then
                LayLabel = Db.GetValue(StringTable.Resolve(-1070160631))
                Start = 1
                Select Case LayLabel
                    ' Three labels map to a different Tipo string; the other four use the label
                    ' itself as Tipo.
                    Case StringTable.Resolve(-1070160635)
                        Tipo = StringTable.Resolve(-1070160588)
                    Case StringTable.Resolve(-1070160601)
                        Tipo = StringTable.Resolve(-1070160555)
                    Case StringTable.Resolve(-1070160569)
                        Tipo = StringTable.Resolve(-1070160521)
                    Case StringTable.Resolve(-1070160486)
                        Tipo = StringTable.Resolve(-1070160486)
                    Case StringTable.Resolve(-1070160490)
                        Tipo = StringTable.Resolve(-1070160490)
                    Case StringTable.Resolve(-1070160510)
                        Tipo = StringTable.Resolve(-1070160510)
                    Case StringTable.Resolve(-1070160451)
                        Tipo = StringTable.Resolve(-1070160451)
                End Select
            End If

            ' Each row issues one command that combines Tipo, the running Start number, another
            ' column of the same row and TmpCod.
            sqlCmd = StringTable.Resolve(-1070160471) & Tipo & StringTable.Resolve(-1070160420) & Start.ToString & StringTable.Resolve(-1070160386) & Db.GetValue(StringTable.Resolve(-1070160412)) & StringTable.Resolve(-1070174666) & TmpCod & StringTable.Resolve(-1070160875)
            Db.Execute(sqlCmd)
            Start += 1
            Db.MoveNext()
        Next
        RaiseEvent EseguiQuery(AppHelper.Translate(StringTable.Resolve(-1070160882)))
        Db.CloseDb()
        Db = Nothing
    End Sub

#End Region

#Region " Carica Entità Selezionate "

    ''' <summary>
    ''' Returns False when the file cannot be read or the required layers are missing, and then
    ''' nothing is written. On success the steps must run in this order: extent before filter,
    ''' because the filter uses the box; translate before scale, so the box starts at 1 and its X
    ''' corner is width + 1; translate again; then save.
    ''' </summary>
    Public Function LoadDrawing(ByVal Path As String) As Boolean
        Me.pEnts.Clear()
        Me.pSotLayers.Clear()
        Me.pPolys.Clear()

        If Me.LoadFromFile(Path) Then
            ' The reference layer is the first key, which both program tables map to itself, so it
            ' is also its drawing name. It is compared exactly against the lowercased layer names.
            Call Me.GetExtent(StringTable.Resolve(-1070160510))
            Call Me.FilterLayers(StringTable.Resolve(-1070160510))
            Call Me.TranslatePolys()
            ' Example: a box spanning X 100 to 599 becomes 1 to 500 after the first translate, so
            ' the factor is 1000 / 500 = 2. Scaling puts the box at 2 to 1000, and the second
            ' translate moves it to 1 to 999, with the minimum back at (1,1).
            Call Me.ScaleShapes(1000 / Me.pExtPoint.X)
            Call Me.TranslatePolys()
            Call Me.SaveShapesToDatabase()

            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Converts every supported entity into a LayerShape, collects the distinct layer names, then
    ''' checks four required layer keys through hsSotLay. Returns True only when all four are
    ''' present; the other messages are side effects raised through events.
    ''' </summary>
    Private Function LoadFromFile(ByVal Path As String) As Boolean
        Dim Result As Boolean
        Dim tmpPl As LayerShape
        Dim Doc As DxfDocument

        RaiseEvent EseguiQuery(AppHelper.Translate(StringTable.Resolve(-1070160843)))
        ' When DxfDocument.Load returns Nothing, the method raises an error and stops before
        ' anything is collected.
        Doc = DxfDocument.Load(Path)
        If Doc Is Nothing Then
            RaiseEvent DisplayError(AppHelper.Translate(StringTable.Resolve(-1070160806)))
            Return False
        End If

        ' Entities referenced by every layout go into pEnts before any of them is converted.
        For Each Layout As netDxf.Objects.Layout In Doc.Layouts
            Me.pEnts.AddRange(Doc.Layouts.GetReferences(Layout.Name))
        Next

        For Each ent As DxfObject In Me.pEnts
            ' Dispatches on the runtime type name. Entity types that no case matches are skipped
            ' and never reach pPolys or the layer list.
            Select Case ent.GetType.Name
                ' Both polyline branches build CloseLine shapes from the vertex X and Y only. A
                ' shape counts as closed when the entity says so or when its ends lie within 0.01
                ' on both axes.
                Case StringTable.Resolve(-1070160771)
                    Dim pLw As netDxf.Entities.LwPolyline = CType(ent, netDxf.Entities.LwPolyline)
                    tmpPl = New LayerShape
                    tmpPl.Kind = PolyType.CloseLine
                    tmpPl.LayerName = pLw.Layer.Name.ToLower

                    For p As Integer = 0 To pLw.Vertexes.Count - 1
                        Dim tmpPoint As Point2D
                        tmpPoint = New Point2D
                        tmpPoint.X = pLw.Vertexes.Item(p).Location.X
                        tmpPoint.Y = pLw.Vertexes.Item(p).Location.Y
                        tmpPl.Points.Add(tmpPoint)
                        ' Signature appends each point's ToString text, so shapes with the same
                        ' points in the same order get equal signatures.
                        tmpPl.Signature &= tmpPoint.ToString
                    Next
                    If Point2D.IsOpenLine(tmpPl.LastPoint(), tmpPl.FirstPoint()) Or pLw.IsClosed Then tmpPl.IsClosed = True
                    Me.pPolys.Add(tmpPl)

                Case StringTable.Resolve(-1070160786)
                    Dim pPol As netDxf.Entities.Polyline = CType(ent, netDxf.Entities.Polyline)
                    tmpPl = New LayerShape
                    tmpPl.Kind = PolyType.CloseLine
                    tmpPl.LayerName = pPol.Layer.Name.ToLower

                    For p As Integer = 0 To pPol.Vertexes.Count - 1
                        Dim tmpPoint As Point2D
                        tmpPoint = New Point2D
                        tmpPoint.X = pPol.Vertexes.Item(p).Location.X
                        tmpPoint.Y = pPol.Vertexes.Item(p).Location.Y
                        tmpPl.Points.Add(tmpPoint)
                        tmpPl.Signature &= tmpPoint.ToString
                    Next
                    If Point2D.IsOpenLine(tmpPl.LastPoint(), tmpPl.FirstPoint()) Or pPol.IsClosed Then tmpPl.IsClosed = True
                    Me.pPolys.Add(tmpPl)

                Case StringTable.Resolve(-1070160739)
                    ' A line becomes a two-point HatchInfo shape, start point then end point, and
                    ' its IsClosed flag is never set.
                    Dim pln As netDxf.Entities.Line = CType(ent, netDxf.Entities.Line)

                    tmpPl = New LayerShape
                    tmpPl.Kind = PolyType.HatchInfo
                    tmpPl.LayerName = pln.Layer.Name.ToLower

                    Dim PLp As Point2D
                    PLp = New Point2D
                    PLp.X = pln.StartPoint.X
                    PLp.Y = pln.StartPoint.Y
                    tmpPl.Points.Add(PLp)
                    tmpPl.Signature &= PLp.ToString
                    PLp = New Point2D
                    PLp.X = pln.EndPoint.X
                    PLp.Y = pln.EndPoint.Y
                    tmpPl.Points.Add(PLp)
                    tmpPl.Signature &= PLp.ToString
                    Me.pPolys.Add(tmpPl)

                Case StringTable.Resolve(-1070160760)
                    ' MText and Text become one-point Etichetta shapes at their insertion
                    ' position, carrying the entity's text value.
                    Dim pMt As netDxf.Entities.MText = CType(ent, netDxf.Entities.MText)

                    tmpPl = New LayerShape
                    tmpPl.Kind = PolyType.Etichetta
                    tmpPl.LayerName = pMt.Layer.Name.ToLower

                    Dim PLp As Point2D
                    PLp = New Point2D
                    PLp.X = pMt.Position.X
                    PLp.Y = pMt.Position.Y
                    tmpPl.Points.Add(PLp)
                    tmpPl.Text = pMt.Value
                    tmpPl.Signature &= PLp.ToString
                    Me.pPolys.Add(tmpPl)

                Case StringTable.Resolve(-1070160764)
                    Dim pTxt As netDxf.Entities.Text = CType(ent, netDxf.Entities.Text)
                    tmpPl = New LayerShape
                    tmpPl.Kind = PolyType.Etichetta
                    tmpPl.LayerName = pTxt.Layer.Name.ToLower

                    Dim PLp As Point2D
                    PLp = New Point2D
                    PLp.X = pTxt.Position.X
                    PLp.Y = pTxt.Position.Y
                    tmpPl.Points.Add(PLp)
                    tmpPl.Text = pTxt.Value
                    tmpPl.Signature &= PLp.ToString
                    Me.pPolys.Add(tmpPl)
            End Select
        Next

        ' Only layers of converted shapes enter pSotLayers, so a layer that holds only skipped
        ' entity types counts as absent.
        For Each PInfo As LayerShape In Me.pPolys
            If Not Me.pSotLayers.Contains(PInfo.LayerName) Then
                Me.pSotLayers.Add(PInfo.LayerName)
            End If
        Next

        ' The first four keys in constructor order are required. The drawing name expected for
        ' each one is fetched from hsSotLay by key.
        If Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160510)))) And Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160569)))) And _
            Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160490)))) And Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160601)))) Then

            ' Inside this branch the four required tests always pass, so each required layer gets
            ' one status message. The fifth and sixth keys add a message only when present, and
            ' the seventh is never reported.
            If Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160510)))) Then
                RaiseEvent EseguiQuery(AppHelper.Translate(StringTable.Resolve(-1070160705)))
            End If
            If Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160569)))) Then
                RaiseEvent EseguiQuery(AppHelper.Translate(StringTable.Resolve(-1070160678)))
            End If
            If Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160490)))) Then
                RaiseEvent EseguiQuery(AppHelper.Translate(StringTable.Resolve(-1070160646)))
            End If
            If Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160601)))) Then
                RaiseEvent EseguiQuery(AppHelper.Translate(StringTable.Resolve(-1070160666)))
            End If
            If Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160451)))) Then
                RaiseEvent EseguiQuery(AppHelper.Translate(StringTable.Resolve(-1070160124)))
            End If
            If Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160635)))) Then
                RaiseEvent EseguiQuery(AppHelper.Translate(StringTable.Resolve(-1070160096)))
            End If

            Result = True
        Else
            ' Each missing required layer gets its own warning, and then one error closes the
            ' failed check.
            If Not Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160510)))) Then
                RaiseEvent Modificato(AppHelper.Translate(StringTable.Resolve(-1070160049)))
            End If
            If Not Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160569)))) Then
                RaiseEvent Modificato(AppHelper.Translate(StringTable.Resolve(-1070160018)))
            End If
            If Not Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160490)))) Then
                RaiseEvent Modificato(AppHelper.Translate(StringTable.Resolve(-1070159998)))
            End If
            If Not Me.pSotLayers.Contains(CStr(Me.hsSotLay.Item(StringTable.Resolve(-1070160601)))) Then
                RaiseEvent Modificato(AppHelper.Translate(StringTable.Resolve(-1070159966)))
            End If
            RaiseEvent DisplayError(AppHelper.Translate(StringTable.Resolve(-1070159932)))

            Result = False
        End If

        If Result Then
            ' After a successful check, every drawing layer whose name is not a value in hsSotLay
            ' gets a warning, with its name put in place of the placeholder. FilterLayers later
            ' drops the shapes on those layers.
            For Each Entità As String In Me.pSotLayers
                If Not Me.hsSotLay.ContainsValue(Entità) Then
                    RaiseEvent Modificato(AppHelper.Translate(StringTable.Resolve(-1070159901)).Replace(StringTable.Resolve(-1070160380), Entità))
                End If
            Next
        End If

        Doc = Nothing
        Return Result
    End Function

    ''' <summary>
    ''' Computes the bounding box of all points on one layer. It starts from sentinels of
    ''' ±4294967296 (2^32), so the first point sets both corners. If no shape is on that layer, the
    ''' sentinels stay with the minimum above the maximum, and FilterLayers then rejects every
    ''' shape.
    ''' </summary>
    Private Sub GetExtent(ByVal Layer As String)
        Dim Max, Min As Point2D
        Min.X = 4294967296.0
        Min.Y = 4294967296.0
        Max.X = -4294967296.0
        Max.Y = -4294967296.0

        For Each Elem As LayerShape In Me.pPolys
            For Each P As Point2D In Elem.Points
                ' The layer test sits inside the point loop but depends only on Elem, so shapes on
                ' other layers add nothing to the box.
                If Elem.LayerName = Layer Then
                    If P.X < Min.X Then Min.X = P.X
                    If P.Y < Min.Y Then Min.Y = P.Y
                    If P.X > Max.X Then Max.X = P.X
                    If P.Y > Max.Y Then Max.Y = P.Y
                End If
            Next
        Next

        Me.pMinPoint = Min
        Me.pExtPoint = Max
    End Sub

    ''' <summary>
    ''' Multiplies every point and both box corners by the same factor, so the box still describes
    ''' the shapes. Called outside LoadDrawing, it leaves the minimum at (Scale, Scale) rather than
    ''' (1,1).
    ''' </summary>
    Public Sub ScaleShapes(ByVal Scale As Double)
        Dim p As Integer
        Dim Pt As Point2D

        For Each Elem As LayerShape In Me.pPolys
            For p = 0 To Elem.Points.Count - 1
                ' Point2D is a structure, so the list returns a copy. The changed copy must be
                ' written back, or the list keeps the old point.
                Pt = Elem.Points(p)
                Pt.X = Pt.X * Scale
                Pt.Y = Pt.Y * Scale
                Elem.Points(p) = Pt
            Next
        Next

        Me.pMinPoint.X = Me.pMinPoint.X * Scale
        Me.pMinPoint.Y = Me.pMinPoint.Y * Scale
        Me.pExtPoint.X = Me.pExtPoint.X * Scale
        Me.pExtPoint.Y = Me.pExtPoint.Y * Scale
    End Sub

    ''' <summary>
    ''' Shifts every point so the box's lower corner lands at (1,1): each coordinate becomes value −
    ''' min + 1. For example, with min (100, 50) the point (130, 80) becomes (31, 31).
    ''' </summary>
    Private Sub TranslatePolys() 'correzione offset
        Dim p As Integer
        Dim Pt As Point2D

        For Each Elem As LayerShape In Me.pPolys
            For p = 0 To Elem.Points.Count - 1
                Pt = Elem.Points(p)
                Pt.X = (Pt.X - Me.pMinPoint.X) + 1
                Pt.Y = (Pt.Y - Me.pMinPoint.Y) + 1
                Elem.Points(p) = Pt
            Next
        Next

        ' The upper corner is updated before the minimum is reset because it needs the old
        ' minimum; reversing the order would leave the corner unshifted.
        Me.pExtPoint.X = (Me.pExtPoint.X - Me.pMinPoint.X) + 1
        Me.pExtPoint.Y = (Me.pExtPoint.Y - Me.pMinPoint.Y) + 1
        Me.pMinPoint.X = 1
        Me.pMinPoint.Y = 1
    End Sub

    ''' <summary>
    ''' Replaces pPolys with the references from NewList and recomputes the distinct layer names
    ''' from them, so pSotLayers matches the filtered shapes.
    ''' </summary>
    Private Sub rebuildLayerList(ByVal NewList As Generic.List(Of LayerShape))
        Me.pPolys.Clear()

        For Each tmp As LayerShape In NewList
            Me.pPolys.Add(tmp)
        Next

        Me.pSotLayers.Clear()
        For Each Layer As LayerShape In Me.pPolys
            If Not Me.pSotLayers.Contains(Layer.LayerName) Then
                Me.pSotLayers.Add(Layer.LayerName)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Keeps a shape only if every point lies inside the box, edges included, and its layer name is
    ''' a value in hsSotLay. A single point outside drops the whole shape: with a box from (0,0) to
    ''' (10,10), a line from (5,5) to (11,5) is removed.
    ''' </summary>
    Private Sub FilterLayers(ByVal Filter As String)
        Dim minX As Double = Me.pMinPoint.X
        Dim maxX As Double = Me.pExtPoint.X
        Dim minY As Double = Me.pMinPoint.Y
        Dim maxY As Double = Me.pExtPoint.Y
        Dim NewRebold As New Generic.List(Of LayerShape)

        For Each Layer As LayerShape In Me.pPolys
            Dim Del As Boolean = False
            For Each P As Point2D In Layer.Points
                If P.X < minX Or P.X > maxX Or P.Y < minY Or P.Y > maxY Then
                    Del = True
                End If
            Next

            ' Membership is tested against values, the program-specific drawing names, because
            ' names are mapped back to keys only at save time.
            If Not Me.hsSotLay.ContainsValue(Layer.LayerName) Then
                Del = True
            End If

            If Not Del Then
                NewRebold.Add(Layer)
            End If
        Next
        Me.rebuildLayerList(NewRebold)
    End Sub

#End Region

#Region " Generatore di Oggetti "

    ''' <summary>
    ''' Writes each shape in pPolys as one database command, numbered from 1 in list order, and
    ''' reports progress after each command. Layer names are first mapped from drawing names back to
    ''' keys, except for the first program, where the two are equal. Failed commands are counted
    ''' through Db.IsError and reported once as a warning.
    ''' </summary>
    Public Sub SaveShapesToDatabase()
        Dim Counter, Errors As Integer
        Dim Geometry As String
        Dim p As Integer
        Dim Shape As LayerShape
        Dim Pt As Point2D
        Dim Db As New Digital.Database.DBase
        Dim sqlCmd, Cod As String
        Dim Total As Integer
        Dim sotLayer As DictionaryEntry

        If AppHelper.Settings.CurrentProgram <> StringTable.Resolve(-1070176658) Then
            ' LayerShape is a class, so setting Shape.LayerName inside this loop changes the shape
            ' held in pPolys.
            For Each Shape In Me.pPolys
                For Each sotLayer In Me.hsSotLay
                    If Shape.LayerName = sotLayer.Value Then
                        Shape.LayerName = CStr(sotLayer.Key)
                    End If
                Next
            Next
        End If

        Db.Start(Digital.ApplicationData.DbEnv)
        Db.Execute(StringTable.Resolve(-1070160322))
        sqlCmd = StringTable.Resolve(-1070147034)
        ' Cod closes every geometry fragment built below.
        Cod = Digital.Utils.Utils.GetItem(sqlCmd)
        Total = Me.pPolys.Count

        For Each Shape In Me.pPolys
            Counter += 1
            ' Counter is the shape's 1-based number in this run.
            sqlCmd = StringTable.Resolve(-1070160293) & Counter.ToString & StringTable.Resolve(-1070174699)
            sqlCmd = sqlCmd & StringTable.Resolve(-1070176498) & Shape.LayerName & StringTable.Resolve(-1070174666)
            ' A Nothing text, which lines and polylines always have, gets one fragment, and an
            ' empty text gets another. Any other text is wrapped in the same delimiter that opens
            ' the layer name, with each occurrence of that delimiter inside the text replaced so
            ' the value cannot end early.
            If Shape.Text Is Nothing Then
                sqlCmd &= StringTable.Resolve(-1070185810)
            Else
                sqlCmd += IIf(Shape.Text <> String.Empty, StringTable.Resolve(-1070176498) & Shape.Text.Replace(StringTable.Resolve(-1070176498), StringTable.Resolve(-1070174706)) & StringTable.Resolve(-1070176498), StringTable.Resolve(-1070173470)) & StringTable.Resolve(-1070174699)
            End If

            Select Case Shape.Kind
                Case PolyType.CloseLine
                    ' And binds tighter than Or in VB, so this reads: the closed flag is set, or
                    ' both end gaps are under 0.01.
                    If Shape.IsClosed Or Math.Abs(Shape.Points(Shape.Points.Count - 1).X - Shape.Points(0).X) < 0.01 And Math.Abs(Shape.Points(Shape.Points.Count - 1).Y - Shape.Points(0).Y) < 0.01 Then
                        sqlCmd &= StringTable.Resolve(-1070160248)
                        Geometry = StringTable.Resolve(-1070160252)
                        ' Every point but the last is written, and the last is written only if it
                        ' lies more than 0.01 from the first on either axis. The first point is
                        ' then appended, so the ring always ends exactly on its start. Example:
                        ' (0,0), (10,0), (10,10), (0.005,0) writes 0,0 then 10,0 then 10,10 then
                        ' 0,0.
                        For p = 0 To Shape.Points.Count - 1
                            Pt = Shape.Points(p)
                            If p < Shape.Points.Count - 1 Then
                                ' The string that ends each point is also replaced inside the
                                ' number text, so a formatted coordinate cannot contain the point
                                ' terminator.
                                Geometry = Geometry & Pt.X.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070173066) & Pt.Y.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070183041)
                            Else
                                If Math.Abs(Pt.X - Shape.Points(0).X) > 0.01 Or Math.Abs(Pt.Y - Shape.Points(0).Y) > 0.01 Then
                                    Geometry = Geometry & Pt.X.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070173066) & Pt.Y.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070183041)
                                End If
                            End If
                        Next
                        Pt = Shape.Points(0)
                        Geometry = Geometry & Pt.X.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070173066) & Pt.Y.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070160222) & Cod & StringTable.Resolve(-1070174640)
                    Else
                        sqlCmd &= StringTable.Resolve(-1070160162)
                        ' Open shapes list every point, then drop the last character, which the
                        ' loop appended after the final point.
                        Geometry = StringTable.Resolve(-1070160182)
                        For p = 0 To Shape.Points.Count - 1
                            Pt = Shape.Points(p)
                            Geometry = Geometry & Pt.X.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070173066) & Pt.Y.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070183041)
                        Next
                        Geometry = Geometry.Substring(0, Geometry.Length - 1)
                        Geometry = Geometry & StringTable.Resolve(-1070160150) & Cod & StringTable.Resolve(-1070174640)
                    End If

                Case PolyType.HatchInfo
                    ' Lines use the same open form as unclosed polylines.
                    sqlCmd &= StringTable.Resolve(-1070160162)
                    Geometry = StringTable.Resolve(-1070160182)
                    For p = 0 To Shape.Points.Count - 1
                        Pt = Shape.Points(p)
                        Geometry = Geometry & Pt.X.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070173066) & Pt.Y.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070183041)
                    Next
                    Geometry = Geometry.Substring(0, Geometry.Length - 1)
                    Geometry = Geometry & StringTable.Resolve(-1070160150) & Cod & StringTable.Resolve(-1070174640)

                Case PolyType.Etichetta
                    sqlCmd &= StringTable.Resolve(-1070160155)
                    ' Labels write only their single position point.
                    Geometry = StringTable.Resolve(-1070161647)
                    Pt = Shape.Points(0)
                    Geometry = Geometry & Pt.X.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070173066) & Pt.Y.ToString.Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070160150) & Cod & StringTable.Resolve(-1070174640)

                Case Else
                    Geometry = String.Empty
            End Select

            ' Geometry follows the attribute fragments; when Geometry is empty, only the closing
            ' fragment is added.
            sqlCmd = sqlCmd & Geometry & StringTable.Resolve(-1070174640)
            Db.Execute(sqlCmd)
            ' A failed command does not stop the loop; failures are counted and reported after it.
            If Db.IsError Then
                Errors += 1
            End If
            ' Progress is raised after each command, so the last report carries Counter equal to
            ' Total.
            RaiseEvent SetMaxIstruzioni(Counter, Total)
        Next

        If Errors > 0 Then
            RaiseEvent Modificato(AppHelper.Translate(StringTable.Resolve(-1070161604)).Replace(StringTable.Resolve(-1070160380), Errors.ToString))
        End If

        ' Two counts are fetched through GetItem after the writes. The first is always reported,
        ' and the second only becomes a warning when it is above zero.
        sqlCmd = StringTable.Resolve(-1070161619)
        Total = CInt(Digital.Utils.Utils.GetItem(sqlCmd))
        RaiseEvent EseguiQuery(AppHelper.Translate(StringTable.Resolve(-1070161548)).Replace(StringTable.Resolve(-1070160380), Total.ToString))

        sqlCmd = StringTable.Resolve(-1070161507)
        Total = CInt(Digital.Utils.Utils.GetItem(sqlCmd))
        If Total > 0 Then
            RaiseEvent Modificato(AppHelper.Translate(StringTable.Resolve(-1070161502)).Replace(StringTable.Resolve(-1070160380), Total.ToString))
        End If

        RaiseEvent EseguiQuery(AppHelper.Translate(StringTable.Resolve(-1070160882)))
        Db.CloseDb()
        Db = Nothing
    End Sub

#End Region

#Region " Private Structures "

    ''' <summary>
    ''' Set by LoadFromFile: polylines give CloseLine, lines give HatchInfo and texts give
    ''' Etichetta. SaveShapesToDatabase picks the geometry form from this value.
    ''' </summary>
    Private Enum PolyType
        CloseLine
        HatchInfo
        Etichetta
    End Enum

    Partial Private Structure Point2D
        ''' <summary>
        ''' As a structure, Point2D is copied on every assignment, and both fields default to zero.
        ''' </summary>
        Public X As Double
        Public Y As Double

        Public Overrides Function ToString() As String
            ' Formats X and Y with the current number format between fixed strings; the result
            ' feeds only Signature.
            Return StringTable.Resolve(-1070174691) & Me.X.ToString & StringTable.Resolve(-1070174699) & Me.Y.ToString & StringTable.Resolve(-1070174640)
        End Function

        ''' <summary>
        ''' True when the end point comes back to the start point (both gaps under 0.01, the
        ''' tolerance of the save step), so the shape is taken as closed.
        ''' </summary>
        Public Shared Function IsOpenLine(ByVal p1 As Point2D, ByVal p2 As Point2D) As Boolean
            Return Math.Abs(p1.X - p2.X) < 0.01 And Math.Abs(p1.Y - p2.Y) < 0.01
        End Function
    End Structure

    Partial Private NotInheritable Class LayerShape
        Public Id As Integer
        ''' <summary>
        ''' Points keep the entity's vertex order. Text stays Nothing for non-text shapes, which
        ''' SaveShapesToDatabase uses to choose the text fragment.
        ''' </summary>
        Public Points As Generic.List(Of Point2D)
        Public Kind As PolyType
        Public IsClosed As Boolean
        Public LayerName As String
        Public Text As String
        Public Signature As String

        Public Sub New()
            Me.Points = New Generic.List(Of Point2D)
        End Sub

        ''' <summary>
        ''' FirstPoint and LastPoint index the list directly, so they need at least one point.
        ''' </summary>
        Public Function FirstPoint() As Point2D
            Return Me.Points(0)
        End Function

        Public Function LastPoint() As Point2D
            Return Me.Points(Me.Points.Count - 1)
        End Function
    End Class

#End Region

    ''' <summary>
    ''' Event signatures: the three text handlers pass a translated message, and ProgressHandler
    ''' passes the current count, then the maximum.
    ''' </summary>
    Public Delegate Sub MessageHandler(ByVal Descrizione As String)
    Public Delegate Sub ErrorHandler(ByVal Descrizione As String)
    Public Delegate Sub WarningHandler(ByVal Descrizione As String)
    Public Delegate Sub ProgressHandler(ByVal Valore As Integer, ByVal Massimo As Integer)

End Class
