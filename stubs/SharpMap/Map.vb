' Stand-in for SharpMap 0.9 (not served on NuGet): only the members this program calls, drawn with GDI+.
' The map: a view (Center, Zoom = world width shown) over a list of layers, rendered into a Bitmap.

Imports System.Collections.ObjectModel
Imports SharpMap.Geometries
Imports SharpMap.Layers

Namespace SharpMap

    Public Class Map
        Implements IDisposable

        Private mZoom As Double = 1

        Public Property Layers As New Collection(Of ILayer)
        ''' <summary>Image size in pixels.</summary>
        Public Property Size As Size
        Public Property BackColor As Color = Color.Transparent
        ''' <summary>World point shown in the middle of the image.</summary>
        Public Property Center As New Geometries.Point(0, 0)
        ''' <summary>Kept as set; the image is drawn without it.</summary>
        Public Property MapTransform As New Drawing2D.Matrix
        Public Property MinimumZoom As Double = 0
        Public Property MaximumZoom As Double = Double.MaxValue
        ''' <summary>World height of a pixel divided by its world width.</summary>
        Public Property PixelAspectRatio As Double = 1

        Public Sub New()
            Me.New(New Size(640, 480))
        End Sub

        Public Sub New(ByVal size As Size)
            Me.Size = size
        End Sub

        ''' <summary>World width shown across the image, kept between MinimumZoom and MaximumZoom.</summary>
        Public Property Zoom As Double
            Get
                Return mZoom
            End Get
            Set(ByVal value As Double)
                mZoom = Math.Max(MinimumZoom, Math.Min(MaximumZoom, value))
            End Set
        End Property

        Private ReadOnly Property PixelWidth As Double
            Get
                Return Zoom / Size.Width
            End Get
        End Property

        Private ReadOnly Property PixelHeight As Double
            Get
                Return PixelWidth * PixelAspectRatio
            End Get
        End Property

        ''' <summary>World box of the current view.</summary>
        Friend ReadOnly Property Envelope As BoundingBox
            Get
                Dim h As Double = PixelHeight * Size.Height
                Return New BoundingBox(Center.X - Zoom / 2, Center.Y - h / 2, Center.X + Zoom / 2, Center.Y + h / 2)
            End Get
        End Property

        Public Function ImageToWorld(ByVal p As PointF) As Geometries.Point
            Dim env As BoundingBox = Envelope
            Return New Geometries.Point(env.Left + p.X * PixelWidth, env.Top - p.Y * PixelHeight)
        End Function

        Public Function WorldToImage(ByVal p As Geometries.Point) As PointF
            Dim env As BoundingBox = Envelope
            Return New PointF(CSng((p.X - env.Left) / PixelWidth), CSng((env.Top - p.Y) / PixelHeight))
        End Function

        ''' <summary>Centers on box and zooms so all of it fits in the image.</summary>
        Public Sub ZoomToBox(ByVal box As BoundingBox)
            Center = New Geometries.Point((box.Left + box.Right) / 2, (box.Bottom + box.Top) / 2)
            Dim w As Double = box.Right - box.Left
            Dim h As Double = box.Top - box.Bottom
            If Size.Height > 0 Then h = h / PixelAspectRatio * Size.Width / Size.Height
            ' A box without size only moves the center.
            If w > 0 OrElse h > 0 Then Zoom = Math.Max(w, h)
        End Sub

        ''' <summary>Fits the view to the joined extents of all enabled layers.</summary>
        Public Sub ZoomToExtents()
            Dim box As BoundingBox = Nothing
            For Each lay As ILayer In Layers
                If lay.Enabled Then box = BoundingBox.Join(box, lay.GetExtents())
            Next
            If box IsNot Nothing Then ZoomToBox(box)
        End Sub

        ''' <summary>Draws every enabled layer, in list order, into a new Bitmap of Size.</summary>
        Public Function GetMap() As Image
            If Zoom <= 0 Then Throw New InvalidOperationException("Map zoom must be greater than 0.")
            Dim bmp As New Bitmap(Size.Width, Size.Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(BackColor)
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                For Each lay As ILayer In Layers
                    If lay.Enabled Then lay.Render(g, Me)
                Next
            End Using
            Return bmp
        End Function

        ''' <summary>Disposes the data sources of the layers that hold resources.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            If Layers Is Nothing Then Exit Sub
            For Each lay As ILayer In Layers
                Dim l As Layer = TryCast(lay, Layer)
                If l IsNot Nothing AndAlso TypeOf l.DataSource Is IDisposable Then CType(l.DataSource, IDisposable).Dispose()
            Next
        End Sub
    End Class

End Namespace
