' Stand-in for SharpMap 0.9 (not served on NuGet): only the members this program calls, drawn with GDI+.
' Geometries: Point, LineString, LinearRing, Polygon, the Multi* collections read from WKB, and BoundingBox.

Namespace SharpMap.Geometries

    <Serializable()>
    Public MustInherit Class Geometry
        ''' <summary>Smallest box holding the geometry, or Nothing when it has no vertices.</summary>
        Public MustOverride Function GetBoundingBox() As BoundingBox
    End Class

    <Serializable()>
    Public Class Point
        Inherits Geometry

        Public Property X As Double
        Public Property Y As Double

        Public Sub New()
        End Sub

        Public Sub New(ByVal x As Double, ByVal y As Double)
            Me.X = x
            Me.Y = y
        End Sub

        Public Overrides Function GetBoundingBox() As BoundingBox
            Return New BoundingBox(X, Y, X, Y)
        End Function
    End Class

    Public Class LineString
        Inherits Geometry

        Public Property Vertices As New List(Of Point)

        Public Overrides Function GetBoundingBox() As BoundingBox
            Return BoundingBox.FromPoints(Vertices)
        End Function
    End Class

    Public Class LinearRing
        Inherits LineString
    End Class

    Public Class Polygon
        Inherits Geometry

        Public Property ExteriorRing As LinearRing
        Friend ReadOnly InteriorRings As New List(Of LinearRing)

        Public Sub New()
            ExteriorRing = New LinearRing()
        End Sub

        Public Sub New(ByVal exteriorRing As LinearRing)
            Me.ExteriorRing = exteriorRing
        End Sub

        ''' <summary>Area-weighted center of the exterior ring (vertex mean when the ring has no area).</summary>
        Public ReadOnly Property Centroid As Point
            Get
                Dim v As List(Of Point) = ExteriorRing.Vertices
                If v.Count = 0 Then Return Nothing
                Dim a, cx, cy As Double
                For i As Integer = 0 To v.Count - 1
                    Dim p As Point = v(i)
                    Dim q As Point = v((i + 1) Mod v.Count)
                    Dim f As Double = p.X * q.Y - q.X * p.Y
                    a += f
                    cx += (p.X + q.X) * f
                    cy += (p.Y + q.Y) * f
                Next
                If a = 0 Then
                    cx = 0 : cy = 0
                    For Each p As Point In v
                        cx += p.X : cy += p.Y
                    Next
                    Return New Point(cx / v.Count, cy / v.Count)
                End If
                Return New Point(cx / (3 * a), cy / (3 * a))
            End Get
        End Property

        Public Overrides Function GetBoundingBox() As BoundingBox
            Return ExteriorRing.GetBoundingBox()
        End Function
    End Class

    ''' <summary>Holds the parts of a MULTI* or GEOMETRYCOLLECTION read from WKB.</summary>
    Public Class GeometryCollection
        Inherits Geometry

        Friend ReadOnly Parts As New List(Of Geometry)

        Public Overrides Function GetBoundingBox() As BoundingBox
            Dim box As BoundingBox = Nothing
            For Each g As Geometry In Parts
                box = BoundingBox.Join(box, g.GetBoundingBox())
            Next
            Return box
        End Function
    End Class

    Public Class MultiPoint
        Inherits GeometryCollection
    End Class

    Public Class MultiLineString
        Inherits GeometryCollection
    End Class

    Public Class MultiPolygon
        Inherits GeometryCollection
    End Class

    ''' <summary>Axis-aligned box in world units. Top is the larger Y, Bottom the smaller.</summary>
    Public Class BoundingBox
        Public ReadOnly Property Left As Double
        Public ReadOnly Property Bottom As Double
        Public ReadOnly Property Right As Double
        Public ReadOnly Property Top As Double

        ''' <summary>The corners may come in any order; they are sorted into min and max.</summary>
        Public Sub New(ByVal minX As Double, ByVal minY As Double, ByVal maxX As Double, ByVal maxY As Double)
            Left = Math.Min(minX, maxX)
            Right = Math.Max(minX, maxX)
            Bottom = Math.Min(minY, maxY)
            Top = Math.Max(minY, maxY)
        End Sub

        Friend Shared Function FromPoints(ByVal points As IEnumerable(Of Point)) As BoundingBox
            Dim box As BoundingBox = Nothing
            For Each p As Point In points
                box = Join(box, New BoundingBox(p.X, p.Y, p.X, p.Y))
            Next
            Return box
        End Function

        Friend Shared Function Join(ByVal a As BoundingBox, ByVal b As BoundingBox) As BoundingBox
            If a Is Nothing Then Return b
            If b Is Nothing Then Return a
            Return New BoundingBox(Math.Min(a.Left, b.Left), Math.Min(a.Bottom, b.Bottom), Math.Max(a.Right, b.Right), Math.Max(a.Top, b.Top))
        End Function
    End Class

End Namespace
