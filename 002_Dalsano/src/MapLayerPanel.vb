' Hosts a SharpMap map in a user control. Checked tree nodes become vector and label layers backed
' by Dalsano.DatabaseMap.PostGIS, and ShowMap rebuilds the whole map from them on every change.
' Panning, box zoom and the zoom combo all feed two shared values: aOffsetX/aOffsetY, a pixel
' position in the full-extent image, and aScala, the zoom. ShowMap applies both after
' ZoomToExtents. Clicks and dragged boxes fill aIdFeatures, the selection that ShowMap,
' FilterTab's property list, the edit commands and the public selection methods all read.
' InitControl, run from Load, must finish before ShowMap draws anything, because it builds the
' tree lists and sets bShow.
Imports SharpMap.Layers
Imports SharpMap.Data

''' <summary>
''' The control raises five events to its host and offers Add*Handler methods to subscribe to four
''' of them. All drawing goes through ShowMap, and all selection state lives in aIdFeatures, so a
''' change to either is seen by every command below.
''' </summary>
Public NotInheritable Class MapLayerPanel

#Region "Declarations"

    ''' <summary>
    ''' ListClick and MapClick pass the raw mouse event on. ItemClick carries a feature id, or -1
    ''' after a box selection. EditVertice carries the new edit state, and ChangeLayer carries
    ''' strLayer.
    ''' </summary>
    Public Event ListClick As ItemMouseHandler
    Public Event MapClick As MapMouseHandler
    Public Event ItemClick As FeatureHandler
    Public Event EditVertice As ToggleHandler
    Public Event ChangeLayer As LayerHandler

    ''' <summary>
    ''' Selected feature ids. ShowMap puts 1000000000 here when the list is empty, as a no-selection
    ''' placeholder, and DeleteSelected and ExportSelection stop when the first entry is that value.
    ''' CenterOnFeature centers on the first entry.
    ''' </summary>
    Private aIdFeatures As New List(Of Integer)
    ''' <summary>
    ''' Map center expressed as a pixel position in the full-extent image. ShowMap converts it with
    ''' ImageToWorld right after ZoomToExtents, before applying the zoom. Screen-pixel moves are
    ''' divided by snScale / Zoom to turn them into these units.
    ''' </summary>
    Private aOffsetX As Single
    Private aOffsetY As Single
    ''' <summary>
    ''' Zoom value that ShowMap applies. -1 means no map has been drawn yet, and the first ShowMap
    ''' replaces it with snScale.
    ''' </summary>
    Private aScala As Single
    ''' <summary>
    ''' Level-1 nodes whose checked state decides which vector layers ShowMap builds; lstTree2 does
    ''' the same for label layers. ShowMap walks these lists rather than the Tree control.
    ''' </summary>
    Private lstTree1 As New List(Of TreeNode)
    Private lstTree2 As New List(Of TreeNode)
    ''' <summary>
    ''' Rebuilt on each ShowMap. Map_MouseUp and SelectAtPoint look layers up here by name, so they
    ''' only find layers whose nodes were checked at the last redraw.
    ''' </summary>
    Private lstVector As New List(Of VectorLayer)
    Private lstLabel As New List(Of LabelLayer)
    ''' <summary>
    ''' ShowMap returns at once until InitControl sets this at its end, so resize events during
    ''' construction draw nothing.
    ''' </summary>
    Private bShow As Boolean
    ''' <summary>
    ''' Map_MouseDown sets exactly one of bMousePan, bMouseFirst and bDrawArea. Map_MouseUp clears
    ''' it and reads it to choose between pan or click-select, box zoom or box select, and area
    ''' drawing.
    ''' </summary>
    Private bMousePan As Boolean
    Private bMouseFirst As Boolean
    Private bZoomChanged As Boolean
    ''' <summary>
    ''' Pixel where the left button went down. Map_MouseUp compares it with the release pixel to
    ''' tell a click from a drag.
    ''' </summary>
    Private aMouseFirstPos As PointF
    ''' <summary>
    ''' Screen rectangle of the last reversible frame drawn. Width 0 means none is on screen, so
    ''' there is nothing to erase.
    ''' </summary>
    Private aMouseSize As Rectangle
    Private sqlCommand As String
    ''' <summary>
    ''' Each ShowMap disposes this map and creates a new one, so no reference to it should be kept
    ''' across redraws.
    ''' </summary>
    Private mpMap As SharpMap.Map
    ''' <summary>
    ''' When set, the next ShowMap recenters on the first selected feature and fills the zoom combo,
    ''' then clears the flag.
    ''' </summary>
    Private bDirty As Boolean        ' Necessario aggiornamento
    ''' <summary>
    ''' Taken from mpMap.Zoom right after ZoomToExtents in every ShowMap, so it is the zoom that
    ''' shows all layers whole. The ratio snScale / Zoom converts screen pixels into offset units.
    ''' </summary>
    Private snScale As Single        ' "Zoom" iniziale
    ''' <summary>
    ''' Offset that CenterOnFeature computed last; the box-zoom branch of Map_MouseUp measures its
    ''' shift from it.
    ''' </summary>
    Private ScreenX As Single
    Private ScreenY As Single
    Private connection As Digital.Database.ConnectionEx
    ''' <summary>
    ''' While True, ZoomBox_SelectedIndexChanged ignores index changes, so filling or syncing the
    ''' combo in code does not set the zoom or redraw.
    ''' </summary>
    Private bSetVisible As Boolean
    Private bEdit As Boolean        ' se attiva la funzione Edit
    ''' <summary>
    ''' Ids kept by StashSelection for RestoreSelection. The list grows across calls until
    ''' RestoreSelection clears it.
    ''' </summary>
    Private lstSelect As New List(Of Integer)
    ''' <summary>
    ''' Number that InitControl reads from the database; it is written alongside every geometry this
    ''' control creates or moves.
    ''' </summary>
    Private incEdit As Integer
    ''' <summary>
    ''' -128 if Shift was held at the last press, else 0; DlgMode records Ctrl the same way.
    ''' </summary>
    Private EditMode As Short
    Private DlgMode As Short
    ''' <summary>
    ''' Layer name used in ShowMap's per-id statements and sent with ChangeLayer. InitControl sets
    ''' it, and so does each selection.
    ''' </summary>
    Private strLayer As String
    Private bChanged As Boolean
    Private bDrawArea As Boolean
    Private PosMouseClick As Point          ' posizione click sinistro del Mouse
    ''' <summary>
    ''' World point under the last press, taken from the map currently drawn. It is the start corner
    ''' of box selections and drawn areas.
    ''' </summary>
    Private PtSelect As SharpMap.Geometries.Point
    ''' <summary>
    ''' Geometry type strings chosen in New from the server type. CalcFrame and area drawing splice
    ''' them into their statements.
    ''' </summary>
    Private strSharpType As String
    Private strDbType As String

    ' Dichiarazione Windows API con informazioni sullo stato dei tasti nella tastiera
    Public Declare Function GetKeyState Lib "user32.dll" (ByVal KeyEvent As Integer) As Short

#End Region

    Public Sub New()

        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' -1 tells ShowMap to adopt the full-extent zoom on the first draw, and tells
        ' SetSelectedFeature to skip syncing the combo until then.
        aScala = -1

        ' Inizializzazione preferenze GIS
        Select Case AppHelper.Settings.DBserverType
            Case Dalsano.ServerTypeEnum.PostgreSQL_8
                strSharpType = StringTable.Resolve(-1070155967)
                strDbType = StringTable.Resolve(-1070155920)
            Case Dalsano.ServerTypeEnum.PostgreSQL_9
                strSharpType = StringTable.Resolve(-1070155888)
                strDbType = StringTable.Resolve(-1070155902)
            Case Dalsano.ServerTypeEnum.SQLite
                strSharpType = StringTable.Resolve(-1070155967)
                strDbType = StringTable.Resolve(-1070155920)
        End Select

        ' Map_MouseDown has no Handles clause, so it is wired here. Its first parameter is the
        ' world position supplied by the map control's event.
        AddHandler Map.MouseDown, AddressOf Map_MouseDown
    End Sub

#Region "Eventi"

    ''' <summary>
    ''' Load builds the tree, lists and combos, but InitControl itself does not call ShowMap. It
    ''' only arms bShow and bDirty for the next redraw.
    ''' </summary>
    Private Sub MapLayerPanel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Digital.Utils.Utils.IsDesignTime() Then Exit Sub

        ' Inizializzazione interfaccia grafica
        InitControl()
    End Sub

    ''' <summary>
    ''' Each resize rebuilds the map at the new size of Map. Before InitControl has run, ShowMap
    ''' returns at once because bShow is False.
    ''' </summary>
    Private Sub MapLayerPanel_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If Digital.Utils.Utils.IsDesignTime() Then Exit Sub

        ShowMap()
    End Sub

    ''' <summary>
    ''' The eight arrow buttons share this handler. InitControl gives each one a Tag made of a
    ''' number followed by one of two suffixes, one for horizontal moves and one for vertical moves.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftButton2.Click, LeftButton.Click, RightButton.Click, RightButton2.Click, UpButton2.Click, UpButton.Click, DownButton.Click, DownButton2.Click
        Dim OffsetH As Single
        Dim OffsetV As Single
        Dim strTag As String = CStr(CType(sender, ToolStripButton).Tag)

        ' The tag number is in screen pixels and is divided by snScale / Zoom to reach offset
        ' units. With snScale 1000 and Zoom 250 the ratio is 4, so a tag number of 40 moves
        ' aOffsetX by 10.
        If strTag.EndsWith(StringTable.Resolve(-1070166384)) Then
            OffsetH = CSng(CInt(strTag.Replace(StringTable.Resolve(-1070166384), String.Empty)) / (snScale / mpMap.Zoom))
            aOffsetX += OffsetH
        End If
        If strTag.EndsWith(StringTable.Resolve(-1070166341)) Then
            OffsetV = CSng(CInt(strTag.Replace(StringTable.Resolve(-1070166341), String.Empty)) / (snScale / mpMap.Zoom))
            aOffsetY += OffsetV
        End If

        ' Aggiorna mappa
        ShowMap()
    End Sub

    ''' <summary>
    ''' Lower indexes hold smaller Zoom values, and in SharpMap Zoom is the visible world width, so
    ''' a lower index shows less area. Setting the index also runs ZoomBox_SelectedIndexChanged,
    ''' which applies the value and redraws.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Zoom Up
        If ZoomBox.SelectedIndex > 0 Then
            ZoomBox.SelectedIndex -= 1
            ShowMap()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the button above. The last item is the full-extent value that ScaleOffset appends,
    ''' so the index cannot move past it.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Zoom Down
        If ZoomBox.SelectedIndex < ZoomBox.Items.Count - 1 Then
            ZoomBox.SelectedIndex += 1
            ShowMap()
        End If
    End Sub

    ''' <summary>
    ''' Index 10 is the item "15", because ScaleOffset puts 1 through 10 at indexes 0 to 9 and then
    ''' adds 15. bDirty also recenters the map on the first selected feature.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' Zoom Restore
        ZoomBox.SelectedIndex = 10
        bDirty = True
        ShowMap()
    End Sub

    ''' <summary>
    ''' Each press toggles edit mode and raises EditVertice with the new state. The two statements
    ''' run only when edit mode is switched on, under a wait cursor and a status text that is
    ''' cleared afterwards.
    ''' </summary>
    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click
        bEdit = Not bEdit

        If bEdit Then
            Me.Cursor = Cursors.WaitCursor
            PosLabel.Text = AppHelper.Translate(StringTable.Resolve(-1070167899))
            Digital.Utils.Utils.ExecuteQuery(StringTable.Resolve(-1070167814))
            Digital.Utils.Utils.ExecuteQuery(StringTable.Resolve(-1070167270))
            PosLabel.Text = String.Empty
            Me.Cursor = Cursors.Arrow
        End If

        RaiseEvent EditVertice(bEdit)

        ' Visualizza i box per modifica
        EditLeftButton.Visible = bEdit
        EditRightButton.Visible = bEdit
        EditDownButton.Visible = bEdit
        EditUpButton.Visible = bEdit
        EditBox.Visible = bEdit
        RestoreButton.Visible = bEdit
        LayerSeparator.Visible = bEdit
        LayerLabel.Visible = bEdit
        LayerBox.Visible = bEdit
    End Sub

    ''' <summary>
    ''' The button's Tag is used as the direction key that CalcFrame matches. A tag that matches
    ''' none of CalcFrame's cases rewrites the selected geometries without moving them.
    ''' </summary>
    Private Sub EditMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditLeftButton.Click, EditRightButton.Click, EditUpButton.Click, EditDownButton.Click
        CalcFrame(CStr(CType(sender, ToolStripButton).Tag))
    End Sub

    ''' <summary>
    ''' Cancel leaves everything untouched. After confirmation two statements run, then
    ''' SetSelectedFeature(0) clears the selection, recenters and redraws.
    ''' </summary>
    Private Sub RestoreButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreButton.Click
        If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070167228), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, StringTable.Resolve(-1070167127)) = MsgBoxResult.Cancel Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        PosLabel.Text = AppHelper.Translate(StringTable.Resolve(-1070167084))
        Digital.Utils.Utils.ExecuteQuery(StringTable.Resolve(-1070167059))
        Digital.Utils.Utils.ExecuteQuery(StringTable.Resolve(-1070167543))
        PosLabel.Text = String.Empty
        SetSelectedFeature(0)
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' ShowMap writes either its status line or an error text into Msg. Only text starting with the
    ''' given prefix opens the dialog.
    ''' </summary>
    Private Sub Msg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Msg.Click
        If Msg.Text.StartsWith(StringTable.Resolve(-1070167435)) Then
            AppHelper.ShowFormattedMessage(Msg.Text, MsgBoxStyle.Critical, StringTable.Resolve(-1070178145))
        End If
    End Sub

    ''' <summary>
    ''' Raised for every click, in addition to whatever Map_MouseUp does with the same click.
    ''' </summary>
    Private Sub Map_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Map.MouseClick
        ' Evento click sul Mouse
        RaiseEvent MapClick(sender, e)
    End Sub

    ''' <summary>
    ''' Starts what Map_MouseMove and Map_MouseUp finish: a plain left press pans (or selects, when
    ''' released on the same pixel), Shift draws a box that zooms (selects in edit mode), and
    ''' Ctrl+Shift in edit mode draws a new area. DlgMode keeps the Ctrl state as GetKeyState
    ''' gives it (negative while held), so SelectAtPoint adds Ctrl-clicks to the selection.
    ''' </summary>
    Private Sub Map_MouseDown(ByVal WorldPos As SharpMap.Geometries.Point, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Exit Sub
        If mpMap Is Nothing Then Exit Sub

        ' The modifier state is read once at the press, so pressing or releasing keys during the
        ' drag does not change the mode.
        DlgMode = CShort(IIf((Control.ModifierKeys And Keys.Control) = Keys.Control, -128, 0))
        EditMode = CShort(IIf((Control.ModifierKeys And Keys.Shift) = Keys.Shift, -128, 0))

        PosMouseClick = e.Location
        aMouseFirstPos = New PointF(CSng(e.X), CSng(e.Y))
        ' World position from the map last drawn, as Map_MouseUp computes the end point.
        PtSelect = mpMap.ImageToWorld(aMouseFirstPos)
        ' No frame is on screen yet.
        aMouseSize = Rectangle.Empty

        ' Ctrl+Shift outside edit mode falls through to the box branch, the same as Shift alone.
        If EditMode < 0 And DlgMode < 0 And bEdit Then
            bDrawArea = True
        ElseIf EditMode < 0 Then
            bMouseFirst = True
        Else
            bMousePan = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on every move, with or without a button held. The two frame blocks draw only while
    ''' Map_MouseDown has set their flag.
    ''' </summary>
    Private Sub Map_MouseMove(ByVal WorldPos As SharpMap.Geometries.Point, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Map.MouseMove

        ' Switching to the Pan tool lets the map control handle the drag; the offsets change only
        ' when Map_MouseUp commits the move.
        If bMousePan Then
            Map.ActiveTool = SharpMap.Forms.MapImage.Tools.Pan
        End If

        ' Disegna frame durante il movimento
        If bMouseFirst Then
            Dim lastPos As New PointF(CSng(e.X), CSng(e.Y))

            ' Rideterminazione la grandezza del frame per il movimento
            Dim NewRec As New Rectangle(CInt(aMouseFirstPos.X), CInt(aMouseFirstPos.Y), CInt(lastPos.X - aMouseFirstPos.X), CInt(lastPos.Y - aMouseFirstPos.Y))
            Map.ActiveTool = SharpMap.Forms.MapImage.Tools.None
            ' DrawReversibleFrame inverts screen pixels, so drawing the previous rectangle again
            ' erases it before the new one is drawn.
            If aMouseSize.Width <> 0 Then
                ' Ridisegna già disegnato
                ControlPaint.DrawReversibleFrame(aMouseSize, Color.Azure, FrameStyle.Dashed)
            End If
            Dim SmallPoint As New Point(CInt(aMouseFirstPos.X), CInt(aMouseFirstPos.Y))
            ' The frame is drawn in screen coordinates, so the start corner goes through
            ' PointToScreen while the size stays in control pixels.
            Dim ScreenRect As New Rectangle(Map.PointToScreen(SmallPoint).X, Map.PointToScreen(SmallPoint).Y, NewRec.Width, NewRec.Height)

            aMouseSize = ScreenRect

            ' Disegna nuovo rettangolo
            ControlPaint.DrawReversibleFrame(ScreenRect, Color.Azure, FrameStyle.Dashed)
        End If

        ' Disegna frame durante il movimento
        If bDrawArea Then
            Dim lastPos As New PointF(CSng(e.X), CSng(e.Y))

            ' Rideterminazione la grandezza del frame per il movimento
            Dim NewRec As New Rectangle(CInt(aMouseFirstPos.X), CInt(aMouseFirstPos.Y), CInt(lastPos.X - aMouseFirstPos.X), CInt(lastPos.Y - aMouseFirstPos.Y))
            Map.ActiveTool = SharpMap.Forms.MapImage.Tools.None
            If aMouseSize.Width <> 0 Then
                ' Ridisegna già disegnato
                ControlPaint.DrawReversibleFrame(aMouseSize, Color.Azure, FrameStyle.Dashed)
            End If
            Dim SmallPoint As New Point(CInt(aMouseFirstPos.X), CInt(aMouseFirstPos.Y))
            Dim ScreenRect As New Rectangle(Map.PointToScreen(SmallPoint).X, Map.PointToScreen(SmallPoint).Y, NewRec.Width, NewRec.Height)

            aMouseSize = ScreenRect

            ' Disegna nuovo rettangolo
            ControlPaint.DrawReversibleFrame(ScreenRect, Color.Azure, FrameStyle.Dashed)
        End If

        ' Visualizza posizione
        PosLabel.Text = StringTable.Resolve(-1070173066) & AppHelper.Translate(StringTable.Resolve(-1070167452)).Replace(StringTable.Resolve(-1070160380), e.X.ToString()).Replace(StringTable.Resolve(-1070167410), e.Y.ToString())
    End Sub

    ''' <summary>
    ''' Finishes the drag begun in Map_MouseDown. The flag set there picks the branch and is cleared
    ''' here, so a later release with no press in between does nothing in that branch.
    ''' </summary>
    Private Sub Map_MouseUp(ByVal WorldPos As SharpMap.Geometries.Point, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Map.MouseUp
        If e.Button = MouseButtons.Right Then Exit Sub

        Dim OffsetX As Single
        Dim OffsetY As Single
        Dim OffsetPointF As New PointF(CSng(e.X), CSng(e.Y))
        ' Drag distance converted from screen pixels to offset units. With snScale 1000 and Zoom
        ' 250, a 100-pixel drag gives 25.
        OffsetX = CSng((OffsetPointF.X - aMouseFirstPos.X) / (snScale / mpMap.Zoom))
        OffsetY = CSng((OffsetPointF.Y - aMouseFirstPos.Y) / (snScale / mpMap.Zoom))

        If bMousePan Then
            bMousePan = False
            ' A release on the exact press pixel counts as a click and selects. Any movement pans
            ' instead: the drag is subtracted so the content follows the pointer.
            If aMouseFirstPos = OffsetPointF Then
                ' Selezione oggetto se invariato
                SelectAtPoint(OffsetPointF)
            Else
                aOffsetX -= OffsetX
                aOffsetY -= OffsetY

                ' Aggiorna mappa
                ShowMap()
            End If
        End If

        If bMouseFirst Then
            bMouseFirst = False
            ' In edit mode a Shift box selects every feature of the LayerBox table that intersects
            ' the world box between press and release, replacing the previous selection.
            If bEdit Then
                Dim dsFeatures As New FeatureDataSet()
                Dim vecLayer As VectorLayer = Nothing
                For Each vecItem As VectorLayer In lstVector
                    If vecItem.LayerName = CType(LayerBox.SelectedItem, Digital.Controls.ItemObject).Data Then
                        vecLayer = vecItem
                        Exit For
                    End If
                Next
                ' If the chosen table is not among the layers drawn last time, because its node is
                ' unchecked, the release does nothing.
                If vecLayer Is Nothing Then Exit Sub

                strLayer = vecLayer.LayerName
                Dim pgSource As Dalsano.DatabaseMap.PostGIS
                pgSource = CType(vecLayer.DataSource, Dalsano.DatabaseMap.PostGIS)
                Dim endPos As SharpMap.Geometries.Point = mpMap.ImageToWorld(New PointF(CSng(e.X), CSng(e.Y)))
                Dim selBox As New SharpMap.Geometries.BoundingBox(PtSelect.X, PtSelect.Y, endPos.X, endPos.Y)
                pgSource.ExecuteIntersectionQuery(selBox, dsFeatures)
                Dim dtFeatures As FeatureDataTable = dsFeatures.Tables(0)
                aIdFeatures.Clear()
                For nRow As Integer = 0 To dtFeatures.Count - 1
                    Dim drFeature As FeatureDataRow = dtFeatures(nRow)
                    ' Ids come from the same id column that the layer data sources are built with
                    ' in ShowMap.
                    Dim IdFeature As Integer = CInt(drFeature(StringTable.Resolve(-1070170979)))
                    aIdFeatures.Add(IdFeature)
                Next
                ShowMap()
                RaiseEvent ChangeLayer(strLayer)
                ' -1 tells ItemClick listeners that a box selection was made rather than a
                ' single-feature pick. ShowMap has already inserted the placeholder if the box hit
                ' nothing.
                RaiseEvent ItemClick(-1)
            Else
                ' Outside edit mode the box zooms. The offsets are first shifted using a midpoint
                ' of the drag and ScreenX/ScreenY, then ZoomToBox on the current map sets the new
                ' zoom width.
                Dim OffsetPosX As Single = CSng(aMouseFirstPos.X + OffsetX / 2.0)
                Dim OffsetPosY As Single = CSng(aMouseFirstPos.Y + OffsetY / 2.0)

                OffsetX = CSng((ScreenX - OffsetPosX) / (snScale / mpMap.Zoom))
                OffsetY = CSng((ScreenY - OffsetPosY) / (snScale / mpMap.Zoom))
                aOffsetX -= OffsetX
                aOffsetY -= OffsetY

                'Rideterminazione del fattore di zoom
                Dim LocalFirst As SharpMap.Geometries.Point = mpMap.ImageToWorld(aMouseFirstPos)
                Dim LocalLast As SharpMap.Geometries.Point = mpMap.ImageToWorld(OffsetPointF)
                Dim LocalBox As New SharpMap.Geometries.BoundingBox(LocalFirst.X, LocalFirst.Y, LocalLast.X, LocalLast.Y)
                mpMap.ZoomToBox(LocalBox)

                aScala = CSng(mpMap.Zoom)
                ' Rounds to a multiple of 10 so the value can match a combo item: 237.4 becomes
                ' 237 through CLng, and integer division then gives 230.
                aScala = CLng(aScala) \ 10 * 10
                ' A change of index runs ZoomBox_SelectedIndexChanged, which sets aScala from the
                ' item text and redraws the map.
                ZoomBox.SelectedIndex = ZoomBox.Items.IndexOf(aScala.ToString())

                ' Aggiorna mappa
                ShowMap()
            End If
        End If

        ' A Ctrl+Shift release in edit mode creates a rectangle. A query supplies the new id, and
        ' the insert statement receives a geometry text built from the press and release world
        ' points.
        If bDrawArea Then
            bDrawArea = False
            sqlCommand = StringTable.Resolve(-1070167368)
            Dim NewId As Integer = CInt(Digital.Utils.Utils.GetItem(sqlCommand))
            Dim endPos As SharpMap.Geometries.Point = mpMap.ImageToWorld(New PointF(CSng(e.X), CSng(e.Y)))
            sqlCommand = StringTable.Resolve(-1070167310) & NewId.ToString() & StringTable.Resolve(-1070183041)
            Dim strGeom As String = strDbType & StringTable.Resolve(-1070164678)
            ' The ring lists the press corner, (press X, release Y), the release corner, (release
            ' X, press Y) and the press corner again, so it is closed. Each coordinate passes
            ' through the same Replace pair, and incEdit follows the ring.
            strGeom = strGeom & PtSelect.X.ToString().Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070173066) & PtSelect.Y.ToString().Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070174699)
            strGeom = strGeom & PtSelect.X.ToString().Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070173066) & endPos.Y.ToString().Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070174699)
            strGeom = strGeom & endPos.X.ToString().Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070173066) & endPos.Y.ToString().Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070174699)
            strGeom = strGeom & endPos.X.ToString().Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070173066) & PtSelect.Y.ToString().Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070174699)
            strGeom = strGeom & PtSelect.X.ToString().Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070173066) & PtSelect.Y.ToString().Replace(StringTable.Resolve(-1070183041), StringTable.Resolve(-1070178479)) & StringTable.Resolve(-1070160222) & CStr(incEdit) & StringTable.Resolve(-1070160875)
            sqlCommand &= strGeom
            Digital.Utils.Utils.ExecuteQuery(sqlCommand)
            ShowMap()
            ' The confirmation message is formatted with the new id.
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070164692), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), NewId.ToString() & StringTable.Resolve(-1070170491))
        End If

    End Sub

    ' Eventi dei layers nell'elenco grafico
    Private Sub Tree_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Tree.AfterCheck
        ' BeforeCheck cancels checks on group nodes, so only layer nodes arrive here. Every check
        ' or uncheck of a layer node rebuilds the map.
        If e.Node.Level = 1 Then                 ' -----  solo layers
            ShowMap()
        End If
    End Sub

    Private Sub Tree_BeforeCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles Tree.BeforeCheck
        If e.Node.Level = 0 Then                ' -----  blocca check su arborescenza primo livello
            ' Clicking a group's checkbox toggles its expansion instead, which keeps group nodes
            ' unchecked.
            If Not e.Node.IsExpanded Then
                e.Node.Expand()
            Else
                e.Node.Collapse()
            End If
            e.Cancel = True
        End If
    End Sub

    Private Sub ZoomBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomBox.SelectedIndexChanged

        ' bSetVisible is set while code fills or syncs the combo, so those changes neither set the
        ' zoom nor redraw.
        If bSetVisible Then Exit Sub

        ' ---------  Cambia "Percentuale" Visualizzazione mappa (zoom)
        If ZoomBox.Text <> String.Empty Then
            ' CInt needs the item text to be a whole number, which every item added by ScaleOffset
            ' is.
            SetZoom(CInt(ZoomBox.Text))
            bZoomChanged = True
            ShowMap()
        End If

    End Sub

    Private Sub ListInfo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListInfo.MouseClick
        RaiseEvent ListClick(sender, e)
    End Sub

    Private Sub SplitterVert_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitterVert.SplitterMoved
        ' Column 1 takes the remaining width of the list, less 5 pixels.
        ListInfo.Columns(1).Width = ListInfo.Width - ListInfo.Columns(0).Width - 5
    End Sub

#End Region

#Region "Subroutine"

    ''' <summary>
    ''' Stores the table name and colours in the node's Tag as a LayerStyle, which ShowMap reads
    ''' back. Only the title is translated for display.
    ''' </summary>
    Private Sub AddTreeNode(ByVal rNode As TreeNode, ByVal strTitle As String, ByVal strTable As String,
                            ByVal sColor1 As Color, ByVal sColor2 As Color, ByVal bValue As Boolean)
        Dim node As New TreeNode
        Dim Item As New LayerStyle
        Item.LayerName = strTable
        Item.OutlineColor = sColor1
        Item.FillColor = sColor2
        node.Text = AppHelper.Translate(strTitle)
        node.Tag = Item
        node.Checked = bValue
        rNode.Nodes.Add(node)
    End Sub

    ' Ridisegna mappa
    Private Sub ShowMap()
        If Digital.Utils.Utils.IsDesignTime() Then Exit Sub
        If Not bShow Then Exit Sub

        ' An empty selection becomes the placeholder id, so aIdFeatures(0) exists when
        ' CenterOnFeature reads it below.
        If aIdFeatures.Count = 0 Then aIdFeatures.Add(1000000000)            ' Valore non selezionato

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' The map is rebuilt from scratch at the control's current size on every call, and
        ' lstVector is cleared to match it.
        If Not mpMap Is Nothing Then mpMap.Dispose()

        Dim imageSize As New Size(Map.Width, Map.Height)
        mpMap = New SharpMap.Map(imageSize)

        Dim nLayer As Integer = 0
        lstVector.Clear()

        For Each rNode As TreeNode In lstTree1
            ' Each checked node gives one vector layer. Its table is read through
            ' Dalsano.DatabaseMap.PostGIS with the same geometry and id columns as every other
            ' layer.
            If rNode.Checked Then

                Dim Item As LayerStyle = CType(rNode.Tag, LayerStyle)

                nLayer += 1

                Dim vecLayerAmm As New VectorLayer(Item.LayerName)
                Dim pgImageType As New Dalsano.DatabaseMap.PostGIS(Digital.ApplicationData.DbEnv, Item.LayerName,
                                                                StringTable.Resolve(-1070164535), StringTable.Resolve(-1070170979))
                vecLayerAmm.DataSource = pgImageType

                vecLayerAmm.Style.Fill = Brushes.Transparent

                vecLayerAmm.LayerName = Item.LayerName

                vecLayerAmm.Style.Outline = New Pen(Item.OutlineColor)
                ' A LayerStyle built with an unassigned Color holds the default Color, which
                ' compares equal to Nothing, so those layers keep the transparent fill.
                If Item.FillColor <> Nothing Then
                    vecLayerAmm.Style.Fill = New SolidBrush(Item.FillColor)
                End If
                vecLayerAmm.Style.EnableOutline = True

                vecLayerAmm.Enabled = True

                lstVector.Add(vecLayerAmm)

            End If
        Next

        ' With no vector layer checked the map is not drawn. Checking the first node raises
        ' Tree_AfterCheck, which calls ShowMap again for this level-1 node.
        If nLayer = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070164488), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070164961))
            lstTree1(0).Checked = True                 ' default visualizza prima riga
            Exit Sub
        End If

        ' Etichette
        Dim LabelOffset As Integer = -6
        lstLabel.Clear()

        For Each rNode As TreeNode In lstTree2
            If rNode.Checked Then

                Dim Item As LayerStyle = CType(rNode.Tag, LayerStyle)

                Dim labLayerCom As New LabelLayer(Item.LayerName)
                Dim pgLabelType As New Dalsano.DatabaseMap.PostGIS(Digital.ApplicationData.DbEnv, Item.LayerName,
                                                                StringTable.Resolve(-1070164535), StringTable.Resolve(-1070170979))
                labLayerCom.DataSource = pgLabelType

                labLayerCom.Enabled = True
                labLayerCom.Style.ForeColor = Item.OutlineColor
                labLayerCom.LabelColumn = StringTable.Resolve(-1070180190)
                labLayerCom.Style.HorizontalAlignment = SharpMap.Styles.LabelStyle.HorizontalAlignmentEnum.Left

                Select Case Item.LayerName
                    Case StringTable.Resolve(-1070164991)
                        labLayerCom.Style.Offset = New Point(0, LabelOffset)
                    Case StringTable.Resolve(-1070164943)
                    Case Else
                        labLayerCom.Style.Offset = New Point(0, LabelOffset)
                        LabelOffset += 12
                End Select

                lstLabel.Add(labLayerCom)
            End If
        Next

        ' One statement built from IdUtility runs first, then one statement per selected id naming
        ' strLayer. All of them run before GetMap draws.
        sqlCommand = StringTable.Resolve(-1070164902) & AppHelper.Settings.IdUtility & StringTable.Resolve(-1070176498)
        Digital.Utils.Utils.ExecuteQuery(sqlCommand)

        For Each IdFeature As Integer In aIdFeatures
            sqlCommand = StringTable.Resolve(-1070164875) & AppHelper.Settings.IdUtility & StringTable.Resolve(-1070164811) & strLayer & StringTable.Resolve(-1070159134) & IdFeature.ToString()
            Digital.Utils.Utils.ExecuteQuery(sqlCommand)
        Next

        For Each vectorlayer As VectorLayer In lstVector
            mpMap.Layers.Add(vectorlayer)
        Next

        For Each lablayer As LabelLayer In lstLabel
            mpMap.Layers.Add(lablayer)
        Next

        ' ZoomToExtents fixes snScale as the zoom that shows every layer whole. The offsets are
        ' turned into a center against this full-extent view before aScala is applied.
        mpMap.ZoomToExtents()
        snScale = CSng(mpMap.Zoom)

        ' Imposta valori di prima esecuzione
        If aScala = -1 Then aScala = snScale

        ' CenterOnFeature and ScaleOffset both depend on the full-extent map, so they run here,
        ' before Center and Zoom change.
        If bDirty Then
            bDirty = False
            CenterOnFeature(aIdFeatures(0))
            ScaleOffset()
        End If

        ' Assegnazione centro mappa
        mpMap.Center = mpMap.ImageToWorld(New PointF(aOffsetX, aOffsetY))

        ' Imposta zoom
        mpMap.Zoom = aScala

        ' Visualizza informazioni in barra stato
        Try
            ' The new image is assigned before the old one is disposed, so the control never holds
            ' a disposed image. Disposing the old one stops each redraw from keeping a bitmap
            ' alive.
            Dim OldImage As Image = Map.Image
            Map.Image = mpMap.GetMap()
            If OldImage IsNot Nothing Then OldImage.Dispose()
            Map.ActiveTool = SharpMap.Forms.MapImage.Tools.None
            ' Status text built from a translated template. Its three placeholders get the
            ' formatted aScala and the two offsets rounded to whole numbers.
            Msg.Text = AppHelper.Translate(StringTable.Resolve(-1070164785)).Replace(StringTable.Resolve(-1070160380), aScala.ToString(StringTable.Resolve(-1070177876))).Replace(StringTable.Resolve(-1070167410), CInt(aOffsetX).ToString()).Replace(StringTable.Resolve(-1070164764), CInt(aOffsetY).ToString())
        Catch ex As Exception
            ' Any failure while rendering becomes text in Msg, which Msg_Click can then show in a
            ' dialog.
            Msg.Text = AppHelper.Translate(StringTable.Resolve(-1070164194)).Replace(StringTable.Resolve(-1070160380), ex.Message)
        End Try

        System.Windows.Forms.Cursor.Current = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Picks, among several hit rows, the one whose polygon centroid lies closest in screen pixels
    ''' to the click. SelectAtPoint calls it when the point box hits more than one feature.
    ''' </summary>
    Private Function NearestFeature(ByVal PointX As PointF, ByRef vertices As FeatureDataTable) As FeatureDataRow
        ' Trova l'oggetto più vicino al punto cliccato
        Dim dis() As Double
        Dim vrTemp As Double
        Dim d(vertices.Count) As FeatureDataRow
        ReDim dis(vertices.Count)
        Dim dx As Double
        Dim dy As Double
        Dim pnt As SharpMap.Geometries.Point
        Dim pg As SharpMap.Geometries.Polygon
        Dim fx As Integer
        Dim rTemp As Integer
        Dim pd As PointF

        ' calc distance of each feature
        For fx = 0 To vertices.Count - 1
            d(fx) = vertices(fx)
            ' Rows without polygon geometry get 4294967296, so any polygon beats them. If no row
            ' is a polygon, rTemp stays 0 and the first row is returned.
            If TypeOf d(fx).Geometry Is SharpMap.Geometries.Polygon Then
                pg = CType(d(fx).Geometry, SharpMap.Geometries.Polygon)

                ' Calcola al centro geometrico dell'oggetto poligonale
                pnt = pg.Centroid
                pd = mpMap.WorldToImage(pnt)

                ' Calcola la differenza di posizione relativa
                dx = PointX.X - pd.X
                dy = PointX.Y - pd.Y

                ' Teorema di pitagora: c=radq(a**2+b**2)
                dis(fx) = Math.Sqrt(Math.Pow(dx, 2) + Math.Pow(dy, 2))
            Else
                dis(fx) = 4294967296.0
            End If
        Next

        vrTemp = 4294967296.0
        For fx = 0 To vertices.Count - 1
            ' The strict comparison keeps the earliest row on ties. A click at (100,100) with
            ' centroids at (103,104) and (90,100) gives distances 5 and 10, so the first row wins.
            If vrTemp > dis(fx) Then
                vrTemp = dis(fx)
                rTemp = fx
            End If
        Next

        NearestFeature = d(rTemp)

    End Function

    ' Filtra su id e visualizza dati
    Private Sub FilterTab(ByVal IdFeature As Integer)
        ' Fills ListInfo for one feature. A query by id yields the row whose id value becomes
        ' vrKey, and four further queries keyed on vrKey add sections. A row whose value is
        ' Nothing becomes a bold heading through AddToListView.
        Dim strIds2 As String
        Dim strIds As String
        Dim el As Integer
        Dim connessione As New Digital.Database.DBase()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Apertura database
        connessione.Start(Digital.ApplicationData.DbEnv)

        ' Aggiorna campi su layer corrente
        ListInfo.Items.Clear()

        AddToListView(StringTable.Resolve(-1070164961), CStr(IdFeature), Color.Black)
        sqlCommand = StringTable.Resolve(-1070164223) & IdFeature.ToString()
        connessione.SQL(sqlCommand)

        Dim vrValue As String
        Dim vrKey As String
        Dim vrState As String

        ' If the id query returns no row, only the id line is shown before the connection closes.
        If connessione.Rows > 0 Then
            If connessione.Rows > 0 Then
                AddToListView(StringTable.Resolve(-1070164470), Nothing, Color.Black)
            End If
            vrKey = connessione.GetValue(StringTable.Resolve(-1070170979))
            AddToListView(StringTable.Resolve(-1070164470), connessione.GetValue(StringTable.Resolve(-1070170979)), Color.Black)
            AddToListView(StringTable.Resolve(-1070164422), connessione.GetValue(StringTable.Resolve(-1070164425)), Color.Black)
            AddToListView(StringTable.Resolve(-1070164442), connessione.GetValue(StringTable.Resolve(-1070164395)), Color.Black)
            AddToListView(StringTable.Resolve(-1070164410), connessione.GetValue(StringTable.Resolve(-1070164366)), Color.Black)
            AddToListView(StringTable.Resolve(-1070164326), connessione.GetValue(StringTable.Resolve(-1070164330)), Color.Black)
            AddToListView(StringTable.Resolve(-1070164290), connessione.GetValue(StringTable.Resolve(-1070164310)), Color.Black)
            AddToListView(StringTable.Resolve(-1070164270), connessione.GetValue(StringTable.Resolve(-1070164275)), Color.Black)
            AddToListView(StringTable.Resolve(-1070164236), connessione.GetValue(StringTable.Resolve(-1070156450)), Color.Black)
            AddToListView(StringTable.Resolve(-1070164255), connessione.GetValue(StringTable.Resolve(-1070165732)), Color.Black)
            AddToListView(StringTable.Resolve(-1070168010), connessione.GetValue(StringTable.Resolve(-1070180190)), Color.Black)

            sqlCommand = StringTable.Resolve(-1070165757) & vrKey & StringTable.Resolve(-1070165650)
            connessione.SQL(sqlCommand)
            If connessione.Rows > 0 Then
                AddToListView(StringTable.Resolve(-1070165609), Nothing, Color.Black)
            End If
            ' strIds collects the ids of the second query's rows, separated and wrapped by fixed
            ' strings, and is spliced into the third query.
            strIds = StringTable.Resolve(-1070165627)
            For el = 0 To connessione.Rows - 1
                vrState = connessione.GetValue(StringTable.Resolve(-1070179575))
                vrValue = connessione.GetValue(StringTable.Resolve(-1070161186)) & StringTable.Resolve(-1070173066) & connessione.GetValue(StringTable.Resolve(-1070161204))
                ' A date is appended only when the field is filled and differs from a fixed date
                ' value. CDate throws on text it cannot parse.
                If connessione.GetValue(StringTable.Resolve(-1070170998)) <> String.Empty AndAlso CDate(connessione.GetValue(StringTable.Resolve(-1070170998))) <> CDate(StringTable.Resolve(-1070165569)) Then
                    vrValue = vrValue & StringTable.Resolve(-1070165600) & CStr(CDate(connessione.GetValue(StringTable.Resolve(-1070170998))))
                End If
                If connessione.GetValue(StringTable.Resolve(-1070154911)) <> String.Empty AndAlso CDate(connessione.GetValue(StringTable.Resolve(-1070154911))) <> CDate(StringTable.Resolve(-1070165569)) Then
                    vrValue = vrValue & StringTable.Resolve(-1070165542) & CStr(CDate(connessione.GetValue(StringTable.Resolve(-1070154911))))
                End If
                If el = 0 Then
                    ' Only the first row of a section carries the title; later rows get an empty
                    ' title. Rows whose state equals a fixed value are grey.
                    AddToListView(StringTable.Resolve(-1070169683), vrValue.Trim(), IIf(vrState = StringTable.Resolve(-1070178016), Color.Gray, Color.Black))
                Else
                    AddToListView(String.Empty, vrValue.Trim(), IIf(vrState = StringTable.Resolve(-1070178016), Color.Gray, Color.Black))
                End If
                strIds = strIds & StringTable.Resolve(-1070183041) & connessione.GetValue(StringTable.Resolve(-1070170979))
                connessione.MoveNext()
            Next
            strIds &= StringTable.Resolve(-1070174640)

            sqlCommand = StringTable.Resolve(-1070165548) & strIds & StringTable.Resolve(-1070165995) & vrKey & StringTable.Resolve(-1070165895)
            connessione.SQL(sqlCommand)
            If connessione.Rows > 0 Then
                AddToListView(StringTable.Resolve(-1070165917), Nothing, Color.Black)
            End If
            strIds2 = StringTable.Resolve(-1070165627)
            For el = 0 To connessione.Rows - 1
                vrValue = connessione.GetValue(StringTable.Resolve(-1070170979))
                vrState = connessione.GetValue(StringTable.Resolve(-1070179575))
                If el = 0 Then
                    AddToListView(StringTable.Resolve(-1070165867), vrValue.Trim(), IIf(vrState = StringTable.Resolve(-1070178016), Color.Gray, Color.Black))
                Else
                    AddToListView(String.Empty, vrValue.Trim(), IIf(vrState = StringTable.Resolve(-1070178016), Color.Gray, Color.Black))
                End If
                strIds2 = strIds2 & StringTable.Resolve(-1070183041) & connessione.GetValue(StringTable.Resolve(-1070170979))
                connessione.MoveNext()
            Next
            strIds2 &= StringTable.Resolve(-1070174640)

            sqlCommand = StringTable.Resolve(-1070165881) & vrKey & StringTable.Resolve(-1070165236)
            connessione.SQL(sqlCommand)
            If connessione.Rows > 0 Then
                AddToListView(StringTable.Resolve(-1070165215), Nothing, Color.Black)
            End If
            For el = 0 To connessione.Rows - 1
                vrValue = connessione.GetValue(StringTable.Resolve(-1070180190))
                vrState = connessione.GetValue(StringTable.Resolve(-1070165163))
                If vrValue <> String.Empty Then
                    If el = 0 Then
                        AddToListView(StringTable.Resolve(-1070165136), vrValue.Trim(), IIf(vrState = StringTable.Resolve(-1070178016), Color.Gray, Color.Black))
                    Else
                        AddToListView(String.Empty, vrValue.Trim(), IIf(vrState = StringTable.Resolve(-1070178016), Color.Gray, Color.Black))
                    End If
                End If
                connessione.MoveNext()
            Next

            sqlCommand = StringTable.Resolve(-1070165147) & vrKey
            connessione.SQL(sqlCommand)
            If connessione.Rows > 0 Then
                AddToListView(StringTable.Resolve(-1070165052), Nothing, Color.Black)
            End If
            For el = 0 To connessione.Rows - 1
                vrValue = connessione.GetValue(StringTable.Resolve(-1070180190))
                vrState = connessione.GetValue(StringTable.Resolve(-1070183446))
                ' In this section a date later than today is treated as empty, so rows are grey
                ' only when the date is today or earlier. Tomorrow's date gives black and
                ' yesterday's gives grey.
                If vrState <> String.Empty AndAlso CDate(vrState) > Today Then
                    vrState = String.Empty
                End If
                If el = 0 Then
                    AddToListView(StringTable.Resolve(-1070169652), vrValue.Trim(), IIf(Not (vrState = String.Empty), Color.Gray, Color.Black))
                Else
                    AddToListView(String.Empty, vrValue.Trim(), IIf(Not (vrState = String.Empty), Color.Gray, Color.Black))
                End If
                connessione.MoveNext()
            Next
        End If

        ' Chiusura database
        connessione.CloseDb()
        connessione = Nothing
        System.Windows.Forms.Cursor.Current = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A row with a title and a Nothing value is drawn bold as a heading. A row with an empty title
    ''' and a value continues the section above it.
    ''' </summary>
    Private Sub AddToListView(ByVal strTitle As String, ByVal strValue As String, ByVal c As Color)
        ' Aggiunge dati su lista affiancando campo Property e Value
        Dim aLongString As ListViewItem = New ListViewItem
        aLongString.Text = AppHelper.Translate(strTitle)
        aLongString.ForeColor = c

        ' Intestazione campo
        If Not (strTitle = String.Empty) And (strValue Is Nothing) Then
            aLongString.Font = New Font(aLongString.Font.Name, aLongString.Font.Size, System.Drawing.FontStyle.Bold)
        End If

        ' Valore campo
        Dim vaLongString As ListViewItem.ListViewSubItem = New ListViewItem.ListViewSubItem
        vaLongString.Text = strValue
        vaLongString.ForeColor = c

        aLongString.SubItems.Add(vaLongString)

        ' Aggiunge dati su listview
        ListInfo.Items.Add(aLongString)

    End Sub

    ' Abilita il combo con il "Fattore di zoom"
    Private Sub ScaleOffset()
        ' The combo is filled only once, so its list keeps the snScale of the first draw even if
        ' later layers change the extent.
        If ZoomBox.Items.Count > 0 Then Exit Sub

        ' Without this guard, each selection below would call SetZoom and ShowMap from inside
        ' ShowMap.
        bSetVisible = True

        Dim Zoom As Integer
        For Zoom = 1 To 10
            ZoomBox.Items.Add(Zoom.ToString())
        Next

        ZoomBox.Items.Add((15).ToString())

        ' With snScale 87.6, CInt gives 88: items run from 20 to 80 in tens, and "88" is added
        ' because it is missing. The last item is selected, so the combo starts at full extent.
        For Zoom = 20 To CInt(snScale) Step 10
            ZoomBox.Items.Add(Zoom.ToString())
        Next

        If Not ZoomBox.Items.Contains(CInt(snScale).ToString()) Then
            ZoomBox.Items.Add(CInt(snScale).ToString())
        End If

        ' Seleziona ultimo
        ZoomBox.SelectedIndex = ZoomBox.Items.Count - 1

        bSetVisible = False
    End Sub

    ' Sposta gli oggetti selezionati del layer corrente e li scrive nel database
    Private Sub CalcFrame(ByVal strDirection As String)
        ' Moves every selected feature of the LayerBox table by the EditBox distance. Each
        ' geometry is read as WKB, the vertices of its exterior ring are shifted, and a polygon
        ' built from them is written back as WKT together with incEdit.
        Dim blPoints() As Byte
        Dim mpDimension As Double
        Dim mpArea As SharpMap.Geometries.Geometry
        Dim intKPVar As Integer
        Dim strTable As String
        Dim mpPunto As SharpMap.Geometries.Point
        Dim connessione As New Digital.Database.DBase()
        Dim strFrames As String
        Dim blPointsChanged As New List(Of SharpMap.Geometries.Point)

        strTable = CType(LayerBox.SelectedItem, Digital.Controls.ItemObject).Data
        connessione.Start(Digital.ApplicationData.DbEnv)

        Dim mbPoly As SharpMap.Geometries.LinearRing

        For Each intKPVar In aIdFeatures
            sqlCommand = StringTable.Resolve(-1070165007) & strSharpType & StringTable.Resolve(-1070165009) & strTable & StringTable.Resolve(-1070159134) & intKPVar.ToString()
            connessione.SQL(sqlCommand)

            ' Lettura posizione memorizzata nel campo binary data
            blPoints = connessione.GetBinayValue(0)
            ' The cast below throws for anything other than a polygon, and the new polygon is
            ' built from the exterior ring alone.
            mpArea = SharpMap.Converters.WellKnownBinary.GeometryFromWKB.Parse(blPoints)
            blPointsChanged.Clear()
            For Each mpPunto In CType(CType(mpArea, SharpMap.Geometries.Polygon).ExteriorRing, SharpMap.Geometries.LineString).Vertices
                blPointsChanged.Add(mpPunto)
            Next

            ' The EditBox text goes through a Replace before CDbl, and the distance is read again
            ' for each feature.
            mpDimension = CDbl(EditBox.Text.Replace(StringTable.Resolve(-1070178479), StringTable.Resolve(-1070183041)))
            mbPoly = New SharpMap.Geometries.LinearRing()
            For Each mpPunto In blPointsChanged
                Select Case strDirection
                    Case StringTable.Resolve(-1070166341)
                        mpPunto.Y = mpPunto.Y + mpDimension
                    Case StringTable.Resolve(-1070166312)
                        mpPunto.Y = mpPunto.Y - mpDimension
                    Case StringTable.Resolve(-1070166384)
                        mpPunto.X = mpPunto.X + mpDimension
                    Case StringTable.Resolve(-1070166415)
                        mpPunto.X = mpPunto.X - mpDimension
                    ' This key shifts both axes by minus the distance; RestoreSelection uses it.
                    Case StringTable.Resolve(-1070165482)
                        mpPunto.X = mpPunto.X - mpDimension
                        mpPunto.Y = mpPunto.Y - mpDimension
                End Select
                mbPoly.Vertices.Add(mpPunto)
            Next

            mpArea = New SharpMap.Geometries.Polygon(mbPoly)
            strFrames = SharpMap.Converters.WellKnownText.GeometryToWKT.Write(mpArea)

            sqlCommand = StringTable.Resolve(-1070165504) & strTable & StringTable.Resolve(-1070165442) & strDbType & StringTable.Resolve(-1070156253) & strFrames & StringTable.Resolve(-1070165469) & incEdit.ToString() & StringTable.Resolve(-1070165412) & intKPVar.ToString()

            ' Esegue comando
            connessione.Execute(sqlCommand)
        Next

        ' Ridisegna mappa
        bDirty = True
        ' bDirty makes this redraw recenter on the first selected feature after the move.
        ShowMap()

    End Sub

    ' Seleziona l'oggetto sotto il punto cliccato
    Private Sub SelectAtPoint(ByVal ptClick As PointF)
        ' Hit-tests a zero-size box at the clicked world point against the first drawn vector
        ' layer whose name is one of two fixed names. Nothing happens if neither layer is drawn.
        Dim y2 As Single
        Dim selBox As SharpMap.Geometries.BoundingBox
        Dim IdFeature As Integer
        Dim drFeature As FeatureDataRow
        Dim dsFeatures As FeatureDataSet
        Dim dtFeatures As FeatureDataTable
        Dim WorldPos As SharpMap.Geometries.Point
        Dim x2 As Single
        Dim pgSource As Dalsano.DatabaseMap.PostGIS
        Dim vecLayer As VectorLayer
        Dim x1 As Single
        Dim y1 As Single

        Try
            dsFeatures = New FeatureDataSet()
            vecLayer = Nothing
            For Each vecItem As VectorLayer In lstVector
                If vecItem.LayerName = StringTable.Resolve(-1070165438) Or vecItem.LayerName = StringTable.Resolve(-1070165390) Then
                    vecLayer = vecItem
                    Exit For
                End If
            Next
            If vecLayer Is Nothing Then Exit Sub

            strLayer = vecLayer.LayerName
            pgSource = CType(vecLayer.DataSource, Dalsano.DatabaseMap.PostGIS)
            WorldPos = mpMap.ImageToWorld(ptClick)
            y1 = CSng(WorldPos.Y)
            x1 = CSng(WorldPos.X)
            y2 = CSng(WorldPos.Y)
            x2 = CSng(WorldPos.X)
            selBox = New SharpMap.Geometries.BoundingBox(CDbl(x1), CDbl(y1), CDbl(x2), CDbl(y2))
            pgSource.ExecuteIntersectionQuery(selBox, dsFeatures)

            ' Outside edit mode, or in edit mode without Ctrl, a click replaces the selection. In
            ' edit mode with Ctrl, the click adds to it.
            If Not bEdit Then
                aIdFeatures.Clear()
            ElseIf Not (DlgMode = -127) And Not (DlgMode = -128) Then
                aIdFeatures.Clear()
            End If

            dtFeatures = dsFeatures.Tables(0)
            drFeature = Nothing
            Select Case dtFeatures.Count
                ' A click that hits nothing leaves the selection as cleared above, and the map is
                ' not redrawn.
                Case 0
                    Exit Sub
                Case 1
                    drFeature = dtFeatures(0)
                Case Else
                    drFeature = NearestFeature(ptClick, dtFeatures)
            End Select

            IdFeature = CInt(drFeature(StringTable.Resolve(-1070170979)))
            aIdFeatures.Add(IdFeature)
            FilterTab(IdFeature)
            ShowMap()
            RaiseEvent ChangeLayer(strLayer)
            RaiseEvent ItemClick(IdFeature)
        Catch ex As Exception
            ' Any failure, database errors included, is shown in a message box instead of reaching
            ' the caller.
            AppHelper.ShowFormattedMessage(ex.Message, MsgBoxStyle.Critical, StringTable.Resolve(-1070178145))
        End Try
    End Sub

    ' Centra la mappa sull'oggetto
    Private Sub CenterOnFeature(ByVal IdFeature As Long)
        ' Looks the id up in the fixed default table, not in strLayer. The top-left corner of its
        ' bounding box, converted to full-extent pixels, becomes the new offset; ShowMap calls
        ' this while mpMap is still at full extent.
        Dim PosPoint As SharpMap.Geometries.Point
        Dim PosPointF As PointF
        Dim Feature As FeatureDataRow

        Dim dcFeature As New Dalsano.DatabaseMap.PostGIS(Digital.ApplicationData.DbEnv,
                                                      StringTable.Resolve(-1070165438), StringTable.Resolve(-1070164535), StringTable.Resolve(-1070170979))

        Feature = dcFeature.GetFeature(CUInt(IdFeature))
        ' If no row comes back for the id, the offsets and ScreenX/ScreenY stay as they were.
        If Feature Is Nothing Then Exit Sub

        Dim PosX As Double = Feature.Geometry.GetBoundingBox().Left
        Dim PosY As Double = Feature.Geometry.GetBoundingBox().Top

        PosPoint = New SharpMap.Geometries.Point(PosX, PosY)
        PosPointF = mpMap.WorldToImage(PosPoint)

        aOffsetX = PosPointF.X
        aOffsetY = PosPointF.Y

        ' Kept for the box-zoom branch of Map_MouseUp, which measures its shift from this point.
        ScreenX = aOffsetX
        ScreenY = aOffsetY

    End Sub

    ' Inizializzazione Tree - Griglia e Combo
    Private Sub InitControl()
        ' Each tag is a signed number plus a direction suffix, which Button_Click parses.
        LeftButton.Tag = StringTable.Resolve(-1070165402)
        LeftButton2.Tag = StringTable.Resolve(-1070165360)
        RightButton.Tag = StringTable.Resolve(-1070165366)
        RightButton2.Tag = StringTable.Resolve(-1070165371)
        UpButton.Tag = StringTable.Resolve(-1070165328)
        UpButton2.Tag = StringTable.Resolve(-1070165334)
        DownButton.Tag = StringTable.Resolve(-1070165340)
        DownButton2.Tag = StringTable.Resolve(-1070165281)

        ' Larghezza Descrizioni in Griglia
        ListInfo.Columns(1).Width = ListInfo.Width - ListInfo.Columns(0).Width - 5

        ' Fills the connection field from the application's database environment.
        Digital.ApplicationData.DbEnv.GetConnection(connection)

        sqlCommand = StringTable.Resolve(-1070147034)
        ' incEdit is read once here and then stored with every geometry written later.
        incEdit = CInt(Digital.Utils.Utils.GetItem(sqlCommand))

        EditBox.SelectedIndex = 0

        sqlCommand = StringTable.Resolve(-1070165302)
        Dim node1 As TreeNode
        Dim bValue As Boolean = Not (Digital.Utils.Utils.GetItem(sqlCommand) = String.Empty)
        bValue = True
        Dim FontStyle1 As Font
        Dim rNode As TreeNode
        Dim item As ToolStripItem

        ' The schema name is a fixed prefix plus IdUtility. The statements below prepare the
        ' schema, and when a count query returns 0 a creation statement runs, in one form for
        ' SQLite and another for other servers.
        Dim strSchemaEx As String = StringTable.Resolve(-1070162686) & AppHelper.Settings.IdUtility

        sqlCommand = StringTable.Resolve(-1070162634) & strSchemaEx
        Digital.Utils.Utils.ExecuteQuery(sqlCommand)

        sqlCommand = StringTable.Resolve(-1070162607) & strSchemaEx & StringTable.Resolve(-1070162620) & AppHelper.Settings.IdUtility & StringTable.Resolve(-1070176498)
        Digital.Utils.Utils.ExecuteQuery(sqlCommand)

        sqlCommand = StringTable.Resolve(-1070162539) & strSchemaEx & StringTable.Resolve(-1070176498)
        If CInt(Digital.Utils.Utils.GetItem(sqlCommand)) = 0 Then

            If AppHelper.Settings.DBserverType <> Dalsano.ServerTypeEnum.SQLite Then
                sqlCommand = StringTable.Resolve(-1070162482) & strSchemaEx & StringTable.Resolve(-1070162839)
            Else
                sqlCommand = StringTable.Resolve(-1070162751) & strSchemaEx & StringTable.Resolve(-1070162051)
            End If

            Digital.Utils.Utils.ExecuteQuery(sqlCommand)

        End If

        FontStyle1 = New Font(Tree.Font.FontFamily, Tree.Font.Size, FontStyle.Bold)

        ' Disegna Tree
        rNode = New TreeNode
        rNode.ForeColor = Color.Blue
        rNode.Text = AppHelper.Translate(StringTable.Resolve(-1070162010))
        Dim c As Color
        ' c is never assigned, so these nodes carry the default Color as fill and ShowMap leaves
        ' them transparent.
        AddTreeNode(rNode, StringTable.Resolve(-1070161984), StringTable.Resolve(-1070160521), Color.Black, c, True)
        AddTreeNode(rNode, StringTable.Resolve(-1070161921), StringTable.Resolve(-1070160555), Color.Green, c, True)
        AddTreeNode(rNode, StringTable.Resolve(-1070161939), StringTable.Resolve(-1070165438), Color.Black, c, True)
        AddTreeNode(rNode, StringTable.Resolve(-1070162407), StringTable.Resolve(-1070160588), Color.LightBlue, c, True)
        AddTreeNode(rNode, StringTable.Resolve(-1070162424), StringTable.Resolve(-1070162428), Color.Violet, c, True)
        AddTreeNode(rNode, StringTable.Resolve(-1070162380), StringTable.Resolve(-1070162393), Color.Black, Color.LightGreen, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070162363), StringTable.Resolve(-1070162326), Color.Black, Color.Red, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070162294), StringTable.Resolve(-1070162256), Color.Black, Color.Yellow, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070162223), StringTable.Resolve(-1070162179), Color.Black, Color.LightCoral, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163687), StringTable.Resolve(-1070163690), Color.Black, Color.Coral, False)
        ' The schema prepared above is also shown as a layer, and it is checked at start.
        AddTreeNode(rNode, StringTable.Resolve(-1070163660), strSchemaEx, Color.Red, Color.Violet, True)
        Tree.Nodes.Add(rNode)
        For Each node1 In rNode.Nodes
            lstTree1.Add(node1)
        Next

        rNode = New TreeNode
        rNode.ForeColor = Color.Red
        rNode.Text = AppHelper.Translate(StringTable.Resolve(-1070163676))
        AddTreeNode(rNode, StringTable.Resolve(-1070164961), StringTable.Resolve(-1070163648), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070161984), StringTable.Resolve(-1070164943), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163594), StringTable.Resolve(-1070163557), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070164326), StringTable.Resolve(-1070163526), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163552), StringTable.Resolve(-1070163492), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163518), StringTable.Resolve(-1070163459), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163486), StringTable.Resolve(-1070163938), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163964), StringTable.Resolve(-1070163915), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163883), StringTable.Resolve(-1070163845), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163813), StringTable.Resolve(-1070163838), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163687), StringTable.Resolve(-1070163690), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163806), StringTable.Resolve(-1070163745), Color.Blue, c, False)
        ' bValue is set to True above, so this label layer starts checked.
        AddTreeNode(rNode, StringTable.Resolve(-1070163728), StringTable.Resolve(-1070164991), Color.Blue, c, bValue)
        AddTreeNode(rNode, StringTable.Resolve(-1070163732), StringTable.Resolve(-1070163183), Color.Brown, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163196), StringTable.Resolve(-1070163157), Color.Blue, c, False)
        Tree.Nodes.Add(rNode)
        For Each node1 In rNode.Nodes
            lstTree2.Add(node1)
        Next

        rNode = New TreeNode
        rNode.ForeColor = Color.Teal
        rNode.Text = AppHelper.Translate(StringTable.Resolve(-1070163118))
        AddTreeNode(rNode, StringTable.Resolve(-1070165609), StringTable.Resolve(-1070163074), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070165917), StringTable.Resolve(-1070162179), Color.Blue, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070165215), StringTable.Resolve(-1070163098), Color.Blue, c, False)
        Tree.Nodes.Add(rNode)
        For Each node1 In rNode.Nodes
            lstTree2.Add(node1)
        Next

        rNode = New TreeNode
        rNode.ForeColor = Color.IndianRed
        rNode.Text = AppHelper.Translate(StringTable.Resolve(-1070163068))
        AddTreeNode(rNode, StringTable.Resolve(-1070163030), StringTable.Resolve(-1070162992), Color.Black, Color.DarkRed, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070162945), StringTable.Resolve(-1070162974), Color.Black, Color.Red, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163455), StringTable.Resolve(-1070163404), Color.Black, Color.DarkOrange, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163373), StringTable.Resolve(-1070163385), Color.Black, Color.LightSalmon, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163354), StringTable.Resolve(-1070163324), Color.Black, Color.LightSkyBlue, False)
        Tree.Nodes.Add(rNode)
        For Each node1 In rNode.Nodes
            lstTree1.Add(node1)
        Next

        rNode = New TreeNode
        rNode.ForeColor = Color.DarkMagenta
        rNode.Text = AppHelper.Translate(StringTable.Resolve(-1070163295))
        AddTreeNode(rNode, StringTable.Resolve(-1070163196), StringTable.Resolve(-1070163157), Color.Black, Color.IndianRed, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163234), StringTable.Resolve(-1070163260), Color.Black, Color.LightGreen, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070163224), StringTable.Resolve(-1070111469), Color.Black, Color.Orange, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070111446), StringTable.Resolve(-1070111406), Color.Black, Color.Green, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070111370), StringTable.Resolve(-1070111329), Color.Black, Color.Red, False)
        Tree.Nodes.Add(rNode)
        For Each node1 In rNode.Nodes
            lstTree1.Add(node1)
        Next

        rNode = New TreeNode
        rNode.ForeColor = Color.Salmon
        rNode.Text = AppHelper.Translate(StringTable.Resolve(-1070111308))
        AddTreeNode(rNode, StringTable.Resolve(-1070161984), StringTable.Resolve(-1070111278), Color.Brown, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070161921), StringTable.Resolve(-1070111239), Color.Pink, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070161939), StringTable.Resolve(-1070165390), Color.Purple, c, False)
        Tree.Nodes.Add(rNode)
        For Each node1 In rNode.Nodes
            lstTree1.Add(node1)
        Next

        rNode = New TreeNode
        rNode.ForeColor = Color.LightGreen
        rNode.Text = AppHelper.Translate(StringTable.Resolve(-1070111249))
        AddTreeNode(rNode, StringTable.Resolve(-1070161921), StringTable.Resolve(-1070111734), Color.Brown, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070111681), StringTable.Resolve(-1070111697), Color.DarkRed, c, False)
        AddTreeNode(rNode, StringTable.Resolve(-1070162424), StringTable.Resolve(-1070162428), Color.Purple, c, False)
        Tree.Nodes.Add(rNode)
        For Each node1 In rNode.Nodes
            lstTree2.Add(node1)
        Next

        ' Each LayerBox item pairs a translated caption with a table name in Data; CalcFrame, box
        ' selection and ExportSelection read that Data. Index 0 matches the default strLayer set
        ' below.
        LayerBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070161939)), StringTable.Resolve(-1070165438)))
        LayerBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070111659)), StringTable.Resolve(-1070165390)))
        LayerBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070161921)), StringTable.Resolve(-1070160555)))
        LayerBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070162424)), StringTable.Resolve(-1070162428)))
        LayerBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070161984)), StringTable.Resolve(-1070160521)))
        LayerBox.SelectedIndex = 0

        ListInfo.Columns(0).Text = AppHelper.Translate(ListInfo.Columns(0).Text)
        ListInfo.Columns(1).Text = AppHelper.Translate(ListInfo.Columns(1).Text)

        ' Switch lingue per Toolstrip
        For Each item In Tool.Items
            If TypeOf item Is ToolStripButton Or TypeOf item Is ToolStripLabel Then
                item.Text = AppHelper.Translate(item.Text)
                item.ToolTipText = AppHelper.Translate(item.ToolTipText)
            End If
        Next

        strLayer = StringTable.Resolve(-1070165438)
        RaiseEvent ChangeLayer(strLayer)

        ' From here on ShowMap draws, and because bDirty is set the first draw recenters and fills
        ' the zoom combo.
        bShow = True
        bDirty = True
    End Sub

#End Region

#Region "Subroutine Public"

    ''' <summary>
    ''' Acts only on the first selected id, after the placeholder check and a confirmation. A new id
    ''' is fetched, two statements run with the new and old ids, and the new id becomes the
    ''' selection.
    ''' </summary>
    Public Sub DeleteSelected()
        If aIdFeatures.Count = 0 Then Exit Sub
        If aIdFeatures(0) = 1000000000 Then Exit Sub

        If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070111674), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145)) = MsgBoxResult.No Then Exit Sub

        sqlCommand = StringTable.Resolve(-1070167368)
        Dim NewId As Integer = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(sqlCommand))

        sqlCommand = StringTable.Resolve(-1070111533) & NewId.ToString() & StringTable.Resolve(-1070110949) & CStr(aIdFeatures(0)) & StringTable.Resolve(-1070174640)
        Digital.Utils.Utils.ExecuteQuery(sqlCommand)

        sqlCommand = StringTable.Resolve(-1070110937) & CStr(aIdFeatures(0))
        Digital.Utils.Utils.ExecuteQuery(sqlCommand)

        SetSelectedFeature(NewId)

        AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070110859), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), NewId.ToString() & StringTable.Resolve(-1070170491))
    End Sub

    ''' <summary>
    ''' Appends the current selection, minus one fixed id value, to lstSelect. Repeated calls keep
    ''' adding, so the same id can appear more than once.
    ''' </summary>
    Public Sub StashSelection()
        If aIdFeatures.Contains(CInt(StringTable.Resolve(-1070110780))) Then
            aIdFeatures.Remove(CInt(StringTable.Resolve(-1070110780)))
        End If

        Dim IdFeature As Integer
        For Each IdFeature In aIdFeatures
            lstSelect.Add(IdFeature)
        Next
    End Sub

    ''' <summary>
    ''' Only sets bChanged; nothing here redraws.
    ''' </summary>
    Public Sub MarkDirty()
        bChanged = True
    End Sub

    ''' <summary>
    ''' Needs a real selection. The path taken depends on whether the LayerBox table is the default
    ''' layer table.
    ''' </summary>
    Public Sub ExportSelection()
        If aIdFeatures.Count = 0 Then Exit Sub
        If aIdFeatures(0) = 1000000000 Then Exit Sub

        Dim IdFeature As Integer
        Dim strTable As String = CType(LayerBox.SelectedItem, Digital.Controls.ItemObject).Data
        Dim strMsg As String
        Dim strValue As String
        Dim strScript As String

        ' For the default table, the prompt lists each id with a looked-up value. On Yes, two
        ' statements run per id, and then the id returned by a query on the first selected id
        ' becomes the selection.
        If strTable = StringTable.Resolve(-1070165438) Then
            strMsg = StringTable.Resolve(-1070110731) & aIdFeatures.Count.ToString() & StringTable.Resolve(-1070111232)
            For Each IdFeature In aIdFeatures
                sqlCommand = StringTable.Resolve(-1070111182) & IdFeature.ToString()
                strValue = Digital.Utils.Utils.GetItem(sqlCommand)
                strMsg = strMsg & StringTable.Resolve(-1070111116) & IdFeature.ToString() & StringTable.Resolve(-1070111074) & strValue & StringTable.Resolve(-1070170491)
            Next

            If AppHelper.ShowFormattedMessage(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070164961)) = MsgBoxResult.Yes Then
                Try
                    For Each IdFeature In aIdFeatures
                        Digital.Utils.Utils.ExecuteQuery(StringTable.Resolve(-1070111047) & IdFeature.ToString())
                        Digital.Utils.Utils.ExecuteQuery(StringTable.Resolve(-1070111021) & IdFeature.ToString())
                    Next

                    sqlCommand = StringTable.Resolve(-1070110994) & CStr(aIdFeatures(0))
                    IdFeature = CInt(Digital.Utils.Utils.GetItem(sqlCommand))
                    SetSelectedFeature(IdFeature)
                Catch ex As Exception
                    ' IdFeature holds whatever value it had when the failure happened: the last id
                    ' the loop reached, or that id before the query replaced it.
                    AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070112468), MsgBoxStyle.Critical, StringTable.Resolve(-1070164961), IdFeature.ToString())
                End Try
            End If
        Else
            ' For other tables, each id gets one statement that is run and also collected in
            ' strScript. The script can then be appended to a chosen file, because StreamWriter is
            ' opened with append set to True.
            strMsg = StringTable.Resolve(-1070112349) & aIdFeatures.Count.ToString() & StringTable.Resolve(-1070112317) & strTable & StringTable.Resolve(-1070112275)

            If AppHelper.ShowFormattedMessage(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070164961)) = MsgBoxResult.Yes Then
                Try
                    strScript = String.Empty
                    For Each IdFeature In aIdFeatures
                        strValue = StringTable.Resolve(-1070112282) & strTable & StringTable.Resolve(-1070159134) & IdFeature.ToString()
                        Digital.Utils.Utils.ExecuteQuery(strValue)
                        strScript = strScript & strValue & StringTable.Resolve(-1070112759)
                    Next

                    If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070112762), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070164961)) = MsgBoxResult.Yes Then
                        Using dlgSave As New SaveFileDialog()
                            dlgSave.DefaultExt = StringTable.Resolve(-1070112686)
                            dlgSave.Filter = StringTable.Resolve(-1070112691)
                            If dlgSave.ShowDialog() = DialogResult.OK Then
                                Using swFile As New System.IO.StreamWriter(dlgSave.FileName, True)
                                    swFile.Write(strScript)
                                    swFile.Close()
                                    swFile.Dispose()
                                End Using
                            End If
                        End Using
                    End If

                    ShowMap()
                Catch ex As Exception
                    AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070112661), MsgBoxStyle.Critical, StringTable.Resolve(-1070164961))
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each stashed id, a new id is fetched and the old geometry text is copied into a new
    ''' record of the default table. A new key is then fetched, and a statement linking the key, the
    ''' new id and the old id is executed. Each copy adds a line to the report.
    ''' </summary>
    Public Sub RestoreSelection()
        Dim NewKey As Integer
        Dim strGeom As String
        Dim OldId As Integer
        Dim strReport As String
        Dim db As New Digital.Database.DBase()

        strReport = String.Empty
        aIdFeatures.Clear()
        db.Start(Digital.ApplicationData.DbEnv)

        Dim strNewId As String
        For Each OldId In lstSelect
            sqlCommand = StringTable.Resolve(-1070167368)
            strNewId = Digital.Utils.Utils.GetItem(sqlCommand)

            sqlCommand = StringTable.Resolve(-1070112598) & CStr(OldId)
            db.SQL(sqlCommand)
            strGeom = db.GetValue(StringTable.Resolve(-1070164535))

            db.NewRecord()
            db.SetValue(StringTable.Resolve(-1070170979), strNewId)
            db.SetValue(StringTable.Resolve(-1070164535), strGeom)
            db.UpdateRecord(StringTable.Resolve(-1070165438))

            aIdFeatures.Add(CInt(strNewId))

            sqlCommand = StringTable.Resolve(-1070112523)
            NewKey = CInt(Digital.Utils.Utils.GetItem(sqlCommand))

            sqlCommand = StringTable.Resolve(-1070111953) & CStr(NewKey) & StringTable.Resolve(-1070111757) & strNewId.ToString() & StringTable.Resolve(-1070111770) & OldId.ToString() & StringTable.Resolve(-1070174640)
            db.Execute(sqlCommand)

            strReport = strReport & AppHelper.Translate(StringTable.Resolve(-1070112077)).Replace(StringTable.Resolve(-1070160380), strNewId).Replace(StringTable.Resolve(-1070167410), CStr(NewKey)) & StringTable.Resolve(-1070170491)
        Next

        ' The property list shows the first copy.
        If aIdFeatures.Count > 0 Then
            FilterTab(aIdFeatures(0))
        End If

        lstSelect.Clear()

        AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070112057), MsgBoxStyle.Information, StringTable.Resolve(-1070164961), StringTable.Resolve(-1070170491) & strReport)

        db.CloseDb()

        ' EditBox index 4 sets the distance, and CalcFrame's diagonal key subtracts it from both X
        ' and Y of every copy.
        EditBox.SelectedIndex = 4
        CalcFrame(StringTable.Resolve(-1070165482))
    End Sub

    ''' <summary>
    ''' Asks for a number, and 0 ends the call. Otherwise the selection is cleared, one statement
    ''' with the number and the row id runs for each row of a query keyed on IdUtility, and the map
    ''' is redrawn.
    ''' </summary>
    Public Sub MoveSelectionByInput()
        Dim nValue As Integer
        Dim IdFeature As Integer
        Dim nRow As Integer
        Dim db As New Digital.Database.DBase()

        nValue = CInt(Digital.Utils.Utils.CDblEx(InputBox(StringTable.Resolve(-1070109283), StringTable.Resolve(-1070109266))))
        If nValue = 0 Then Exit Sub

        aIdFeatures.Clear()
        db.Start(Digital.ApplicationData.DbEnv)

        sqlCommand = StringTable.Resolve(-1070109240) & AppHelper.Settings.IdUtility & StringTable.Resolve(-1070176498)
        db.SQL(sqlCommand)

        For nRow = 0 To db.Rows - 1
            IdFeature = CInt(db.GetValue(StringTable.Resolve(-1070170979)))
            sqlCommand = StringTable.Resolve(-1070109670) & CStr(nValue) & StringTable.Resolve(-1070109550) & CStr(IdFeature) & StringTable.Resolve(-1070165412) & CStr(IdFeature)
            Digital.Utils.Utils.ExecuteQuery(sqlCommand)
            db.MoveNext()
        Next

        db.CloseDb()
        db = Nothing

        ShowMap()
    End Sub

    ''' <summary>
    ''' An id of 0 or less clears the selection. A positive id becomes the only selected feature and
    ''' fills the property list, and bDirty makes ShowMap center on it.
    ''' </summary>
    Public Sub SetSelectedFeature(ByVal IdFeature As Integer)
        aIdFeatures.Clear()
        If IdFeature > 0 Then
            aIdFeatures.Add(IdFeature)
            FilterTab(IdFeature)
        End If

        bDirty = True
        ShowMap()

        ' Syncs the combo with aScala without redrawing. An aScala of 230 selects the item "230";
        ' a value that is not in the list leaves the combo as it was.
        bSetVisible = True
        If aScala <> -1 Then
            Dim nIndex As Integer = ZoomBox.Items.IndexOf(aScala.ToString())
            If nIndex <> -1 AndAlso nIndex <> ZoomBox.SelectedIndex Then
                ZoomBox.SelectedIndex = nIndex
            End If
        End If
        bSetVisible = False
    End Sub

    Public Function IsEditBarVisible() As Boolean
        Return EditButton.Visible
    End Function

    Public Sub SetEditBarVisible(ByVal bVisible As Boolean)
        EditButton.Visible = bVisible
    End Sub

    Public Function GetMapImage() As Image
        Return Map.Image
    End Function

    ''' <summary>
    ''' CInt rounds aScala to the nearest whole number.
    ''' </summary>
    Public Function GetZoomValue() As Integer
        Return CInt(aScala)
    End Function

    ''' <summary>
    ''' Does not redraw; a later ShowMap applies the value.
    ''' </summary>
    Public Sub SetZoom(ByVal nZoom As Integer)
        aScala = nZoom
        bZoomChanged = True
    End Sub

    ''' <summary>
    ''' Subscribes a handler without WithEvents; this class offers no matching removal method.
    ''' </summary>
    Public Sub AddToggleHandler(ByVal handler As ToggleHandler)
        AddHandler EditVertice, handler
    End Sub

    Public Sub AddMapMouseHandler(ByVal handler As MapMouseHandler)
        AddHandler MapClick, handler
    End Sub

    Public Sub AddLayerHandler(ByVal handler As LayerHandler)
        AddHandler ChangeLayer, handler
    End Sub

    Public Sub AddFeatureHandler(ByVal handler As FeatureHandler)
        AddHandler ItemClick, handler
    End Sub

#End Region

    ''' <summary>
    ''' Signatures of the five public events declared above.
    ''' </summary>
    Public Delegate Sub ItemMouseHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Delegate Sub MapMouseHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Delegate Sub FeatureHandler(ByVal idItem As Integer)
    Public Delegate Sub LayerHandler(ByVal name As String)
    Public Delegate Sub ToggleHandler(ByVal edit As Boolean)

    ''' <summary>
    ''' Stored in each layer node's Tag by AddTreeNode. A FillColor left at the default Color means
    ''' the layer is drawn without fill.
    ''' </summary>
    Private Structure LayerStyle
        Public LayerName As String
        Public OutlineColor As Color
        Public FillColor As Color
    End Structure

End Class
