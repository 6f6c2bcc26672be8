' Shows PostGIS tables as layers of a SharpMap map drawn into the Map control, with a menu to
' switch layers on and off, a zoom list and mouse-drag panning. Every change rebuilds the whole
' map in RefreshMap: a new Map is made from the checked layers and zoomed to their full extent to
' get original_zoom. It is then centred on the stored shift point, set to the chosen zoom and
' rendered into the control. Nothing reacts until SetText, called from DrawMap or ZoomImporter,
' sets defEvents, and the first refresh after that also rebuilds the zoom list.
Imports System.Runtime.InteropServices
Imports Digital.ApplicationData
Imports Dalsano.DatabaseMap
Imports Digital.Utils
Imports SharpMap
Imports SharpMap.Layers
Imports SharpMap.Forms
Imports SharpMap.Rendering

Public NotInheritable Class MapView

#Region "Global Variables"

    ''' <summary>
    ''' Rebuilt from scratch on every RefreshMap, and the previous instance is disposed first.
    ''' </summary>
    Private mapa As SharpMap.Map
    ''' <summary>
    ''' World width of the view when zoomed to the full extent of the checked layers; recomputed on
    ''' each refresh.
    ''' </summary>
    Private original_zoom As Single
    ''' <summary>
    ''' Zoom applied after centring; -1 means take original_zoom on the next refresh.
    ''' </summary>
    Private set_zoom As Single

    ''' <summary>
    ''' False until SetText runs; while false, resizing, the mouse handlers and RefreshMap do
    ''' nothing.
    ''' </summary>
    Private defEvents As Boolean
    ''' <summary>
    ''' True while LogicZoom fills and selects ZoomBox, so the selection change this causes does not
    ''' set a zoom.
    ''' </summary>
    Private defZoom As Boolean
    ''' <summary>
    ''' Set by SetText and cleared by the next RefreshMap, which then rebuilds the zoom list once
    ''' original_zoom is known.
    ''' </summary>
    Private defExtent As Boolean

    ''' <summary>
    ''' True from a non-right mouse down until the following mouse up.
    ''' </summary>
    Private defMove As Boolean
    Dim zoomIn As Short
    Dim zoomOut As Short
    Dim begin As PointF
    ''' <summary>
    ''' With shiftY, the view centre in pixels of the full-extent image; both zero means the centre
    ''' of the control.
    ''' </summary>
    Dim shiftX As Single
    Dim shiftY As Single

    Public Declare Function GetKeyState Lib "user32.dll" (ByVal nVirtKey As Integer) As Short

#End Region

#Region "Constructors"

    Sub New()
        MyBase.New()
        InitializeComponent()
        set_zoom = -1
        ' MouseDown is wired here, while MouseUp and MouseMove use Handles clauses.
        AddHandler Map.MouseDown, AddressOf Map_MouseDown
    End Sub

#End Region

#Region "Events"

    Private Sub MapView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Design mode is skipped because DrawMap reads application data and the database.
        If IsDesignTime() Then Exit Sub
        DrawMap()
    End Sub

    Private Sub MapView_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        If Not (defEvents) Then
            Exit Sub
        End If

        If IsDesignTime() Then Exit Sub

        ' Rebuilds the map at the control's new size.
        Call RefreshMap()

    End Sub

    Private Sub ZoomBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomBox.SelectedIndexChanged
        If defZoom = True Then Exit Sub
        If Me.ZoomBox.Text <> String.Empty Then
            ' The item text is the zoom as a number; the stored shift is kept, so the view zooms
            ' about the same centre.
            set_zoom = CSng(ZoomBox.Text)
            Call RefreshMap()
        End If
    End Sub

    Private Sub ToolLeft(ByVal sender As Object, ByVal e As System.EventArgs) Handles ElemItem.Click, TombItem.Click, ErrItem.Click, TextItem.Click
        Dim n As Integer
        Dim P As ToolStripMenuItem

        For Each P In Me.LayersMenu.DropDownItems
            If P.Checked Then
                n += 1
            End If
        Next

        ' If only one layer is checked and it is the sender, unchecking is refused, so the map
        ' keeps at least one layer.
        If n = 1 And sender.Checked Then
            AppHelper.ShowFormattedMessage("", MsgBoxStyle.Exclamation, "")
            Exit Sub
        Else
            ' sender is late-bound; toggle its check mark, then redraw with the new layer set.
            sender.Checked = Not (sender.Checked)
            RefreshMap()
        End If

    End Sub


#Region "Map Navigation"

    ''' <summary>
    ''' Arms the drag that Map_MouseMove shows with the Pan tool and Map_MouseUp applies.
    ''' </summary>
    Private Sub Map_MouseDown(ByVal point As SharpMap.Geometries.Point, ByVal e As System.Windows.Forms.MouseEventArgs)

        If Not defEvents Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If

        begin = New PointF(CSng(e.X), CSng(e.Y))
        defMove = True

    End Sub

    Private Sub Map_MouseUp(ByVal point As SharpMap.Geometries.Point, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Map.MouseUp

        If Not defEvents Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If

        Dim toBegin As PointF = New PointF(CSng(e.X), CSng(e.Y))
        Dim verificaX As Single
        Dim verificaY As Single
        ' Converts the drag from screen pixels at the current zoom into pixels of the full-extent
        ' image used by shiftX and shiftY, which means multiplying by mapa.Zoom/original_zoom. For
        ' example, with original_zoom 1000, zoom 250 and a 40 px drag to the right, the result is
        ' 10, so shiftX drops by 10 and the content follows the cursor.
        verificaX = (toBegin.X - begin.X) / (original_zoom / mapa.Zoom)
        verificaY = (toBegin.Y - begin.Y) / (original_zoom / mapa.Zoom)

        If defMove = True Then
            defMove = False
            shiftX -= verificaX
            shiftY -= verificaY
            RefreshMap()
        End If

    End Sub

    Private Sub Map_MouseMove(ByVal point As SharpMap.Geometries.Point, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Map.MouseMove

        If Not defEvents Then Exit Sub

        If defMove = True Then
            ' The Pan tool lets the control drag the current image as a preview; RefreshMap sets
            ' the tool back to None.
            Map.ActiveTool = MapImage.Tools.Pan

        End If

    End Sub

#End Region

#End Region

#Region "Methods"

#Region "Predraw"


    ''' <summary>
    ''' Live viewing of map
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshMap()

        If Not (defEvents) Then Exit Sub

        If Not (mapa Is Nothing) Then mapa.Dispose()

        ' Sized to the control so that image coordinates match the picture on screen.
        mapa = New SharpMap.Map(New System.Drawing.Size(Map.Width, Map.Height))

        'elementi map layer
        If ElemItem.Checked Then
            Dim lay_elem As SharpMap.Layers.VectorLayer = New SharpMap.Layers.VectorLayer("elementi")
            Dim pg_lay_elem As PostGIS = New PostGIS(DbEnv, "elementi", "", "")
            lay_elem.DataSource = pg_lay_elem
            lay_elem.Style.Fill = Brushes.Transparent
            lay_elem.LayerName = "elementi"
            lay_elem.Style.Outline = New Pen(Color.Blue)
            lay_elem.Style.EnableOutline = True
            lay_elem.Enabled = True
            mapa.Layers.Add(lay_elem)
        End If

        'tombini map layer
        If TombItem.Checked Then
            Dim lay_tomb As SharpMap.Layers.VectorLayer = New SharpMap.Layers.VectorLayer("tombini")
            Dim pg_lay_tomb As PostGIS = New PostGIS(DbEnv, "tombini", "", "")
            lay_tomb.DataSource = pg_lay_tomb
            lay_tomb.Style.Fill = Brushes.Transparent
            lay_tomb.LayerName = "tombini"
            lay_tomb.Style.Outline = New Pen(Color.Green)
            lay_tomb.Style.EnableOutline = True
            lay_tomb.Enabled = True
            mapa.Layers.Add(lay_tomb)
        End If

        'tried all tombini layer
        If ErrItem.Checked Then
            Dim lay_trytomb As SharpMap.Layers.VectorLayer = New SharpMap.Layers.VectorLayer("trytomb")
            Dim pg_lay_trytomb As PostGIS = New PostGIS(DbEnv, "trytomb", "", "")
            lay_trytomb.DataSource = pg_lay_trytomb
            lay_trytomb.Style.Fill = Brushes.Transparent
            lay_trytomb.LayerName = "trytomb"
            lay_trytomb.Style.Outline = New Pen(Color.Red)
            lay_trytomb.Style.EnableOutline = True
            lay_trytomb.Enabled = True
            mapa.Layers.Add(lay_trytomb)
        End If

        'dxf text layer testo
        If TextItem.Checked Then
            Dim lay_dxftext As SharpMap.Layers.LabelLayer = New SharpMap.Layers.LabelLayer("dxftext")
            Dim pg_lay_dxftext As PostGIS = New PostGIS(DbEnv, "dxftext", "", "")
            lay_dxftext.DataSource = pg_lay_dxftext
            lay_dxftext.Enabled = True
            lay_dxftext.Style.ForeColor = Color.Violet
            lay_dxftext.LabelColumn = "report"
            lay_dxftext.LayerName = "dxftext"
            lay_dxftext.Style.HorizontalAlignment = Styles.LabelStyle.HorizontalAlignmentEnum.Left
            mapa.Layers.Add(lay_dxftext)
        End If
        ' Zooming to the extents first gives a fixed reference: original_zoom and the pixel space
        ' in which shiftX and shiftY are read.
        mapa.ZoomToExtents()
        original_zoom = CSng(mapa.Zoom)
        If set_zoom = -1 Then

            set_zoom = original_zoom
        End If

        If defExtent Then
            defExtent = False
            ' The zoom list is rebuilt here because it needs original_zoom.
            LogicZoom()
        End If

        If shiftX = 0 And shiftY = 0 Then
            shiftX = Map.Width / 2
            shiftY = Me.Map.Height / 2
        End If

        ' ImageToWorld runs while the map is still at full extent, so the shift point is converted
        ' in that pixel space before set_zoom is applied.
        mapa.Center = mapa.ImageToWorld(New PointF(shiftX, shiftY))
        mapa.Zoom = set_zoom

        Try
            Dim oldImage As Image = Map.Image
            ' The new bitmap is installed before the old one is disposed, so the control never
            ' holds a disposed image.
            Map.Image = mapa.GetMap
            If oldImage IsNot Nothing Then oldImage.Dispose()

            Map.ActiveTool = MapImage.Tools.None

        Catch ex As Exception
            Map.ActiveTool = MapImage.Tools.None
            ' A failed render leaves the previous image in place and shows the message.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub LogicZoom()

        ' Only an empty list is filled, and SetText empties it.
        If Not ZoomBox.Items.Count > 0 Then

            defZoom = True

            Dim i As Integer = 20
            Dim w As Integer

            ' The counter is an Integer, so the limit is rounded: original_zoom 57.3 gives 20, 30,
            ' 40, 50, and 57 is added below. A zoom under 20 lists only its rounded value.
            For w = i To original_zoom Step 10
                ZoomBox.Items.Add(w.ToString)
            Next

            If Not ZoomBox.Items.Contains(CInt(original_zoom).ToString) Then
                ZoomBox.Items.Add(CInt(original_zoom))
            End If

            ' Selects the largest entry, the full extent, with defZoom set so set_zoom is not
            ' changed.
            ZoomBox.SelectedIndex = ZoomBox.Items.Count - 1

            defZoom = False

        End If
    End Sub

    Private Sub SetText()
        ' Clearing the list and setting defExtent make the next RefreshMap rebuild the zoom list
        ' for the current data.
        ZoomBox.Items.Clear()
        defExtent = True
        defEvents = True

        ' Toolbar buttons, labels and drop-down items get their texts through AppHelper.Translate.
        For Each i As ToolStripItem In Tool.Items
            If TypeOf i Is ToolStripButton Or TypeOf i Is ToolStripLabel Then
                i.Text = AppHelper.Translate(i.Text)
                i.ToolTipText = AppHelper.Translate(i.ToolTipText)
            End If
            If TypeOf i Is ToolStripDropDownButton Then
                Dim I2 As ToolStripDropDownButton = CType(i, ToolStripDropDownButton)
                For Each ii As ToolStripDropDownItem In I2.DropDownItems
                    ii.Text = AppHelper.Translate(ii.Text)
                Next
            End If
        Next

    End Sub
#End Region

#Region "Draw"


    ''' <summary>
    ''' Shows a drawing just imported: the whole extent, centered, with the zoom list rebuilt.
    ''' </summary>
    Public Sub ZoomImporter()

        SetText()
        ' Resetting the shifts and set_zoom makes RefreshMap show the full extent, centred.
        set_zoom = -1
        shiftX = 0
        shiftY = 0
        RefreshMap()
        Me.Enabled = True

    End Sub

    Public Sub DrawMap()

        ' Draws only when GetItem("numero_quaderno") converts to a positive number; unlike
        ' ZoomImporter, it keeps the current zoom and centre.
        Dim quad As Integer = CInt(GetItem("numero_quaderno"))

        If quad > 0 Then
            SetText()
            RefreshMap()
            Me.Enabled = True
        End If

    End Sub
#End Region

#End Region

End Class
