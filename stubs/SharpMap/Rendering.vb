' Stand-in for SharpMap 0.9 (not served on NuGet): only the members this program calls, drawn with GDI+.
' GDI+ drawing of geometries and labels in image coordinates of a Map.

Imports System.Drawing.Drawing2D
Imports SharpMap.Geometries
Imports SharpMap.Styles

Namespace SharpMap.Rendering

    ''' <summary>
    ''' Point marks are always a fixed 6-pixel circle drawn with the style's brush and pen, whereas
    ''' SharpMap draws points with the style's symbol image.
    ''' </summary>
    Public NotInheritable Class VectorRenderer

        Private Const PointMarkSize As Single = 6

        Private Sub New()
        End Sub

        Private Shared Function ToImage(ByVal map As Map, ByVal points As List(Of Geometries.Point)) As PointF()
            Dim result(points.Count - 1) As PointF
            For i As Integer = 0 To points.Count - 1
                result(i) = map.WorldToImage(points(i))
            Next
            Return result
        End Function

        Friend Shared Sub DrawGeometry(ByVal g As Graphics, ByVal map As Map, ByVal geom As Geometry, ByVal style As VectorStyle)
            If TypeOf geom Is GeometryCollection Then
                For Each part As Geometry In CType(geom, GeometryCollection).Parts
                    DrawGeometry(g, map, part, style)
                Next
            ElseIf TypeOf geom Is Polygon Then
                Dim poly As Polygon = CType(geom, Polygon)
                If poly.ExteriorRing.Vertices.Count < 3 Then Exit Sub
                ' Alternate fill leaves the interior rings as holes.
                Using path As New GraphicsPath(FillMode.Alternate)
                    path.AddPolygon(ToImage(map, poly.ExteriorRing.Vertices))
                    For Each hole As LinearRing In poly.InteriorRings
                        If hole.Vertices.Count >= 3 Then path.AddPolygon(ToImage(map, hole.Vertices))
                    Next
                    If style.Fill IsNot Nothing Then g.FillPath(style.Fill, path)
                    If style.EnableOutline AndAlso style.Outline IsNot Nothing Then g.DrawPath(style.Outline, path)
                End Using
            ElseIf TypeOf geom Is LineString Then
                Dim line As LineString = CType(geom, LineString)
                If line.Vertices.Count >= 2 AndAlso style.Outline IsNot Nothing Then g.DrawLines(style.Outline, ToImage(map, line.Vertices))
            ElseIf TypeOf geom Is Geometries.Point Then
                Dim p As PointF = map.WorldToImage(CType(geom, Geometries.Point))
                Dim mark As New RectangleF(p.X - PointMarkSize / 2, p.Y - PointMarkSize / 2, PointMarkSize, PointMarkSize)
                If style.Fill IsNot Nothing Then g.FillEllipse(style.Fill, mark)
                If style.Outline IsNot Nothing Then g.DrawEllipse(style.Outline, mark)
            End If
        End Sub

        ''' <summary>World point a label is written at: the point itself, a polygon's centroid, else the box center.</summary>
        Private Shared Function LabelPoint(ByVal geom As Geometry) As Geometries.Point
            If TypeOf geom Is Geometries.Point Then Return CType(geom, Geometries.Point)
            If TypeOf geom Is Polygon Then Return CType(geom, Polygon).Centroid
            Dim box As BoundingBox = geom.GetBoundingBox()
            If box Is Nothing Then Return Nothing
            Return New Geometries.Point((box.Left + box.Right) / 2, (box.Bottom + box.Top) / 2)
        End Function

        Friend Shared Sub DrawLabel(ByVal g As Graphics, ByVal map As Map, ByVal geom As Geometry, ByVal text As String, ByVal style As LabelStyle)
            Dim wp As Geometries.Point = LabelPoint(geom)
            If wp Is Nothing Then Exit Sub
            Dim p As PointF = map.WorldToImage(wp)
            p = New PointF(p.X + style.Offset.X, p.Y + style.Offset.Y)
            Using fmt As New StringFormat(), brush As New SolidBrush(style.ForeColor)
                Select Case style.HorizontalAlignment
                    Case LabelStyle.HorizontalAlignmentEnum.Left
                        fmt.Alignment = StringAlignment.Near
                    Case LabelStyle.HorizontalAlignmentEnum.Right
                        fmt.Alignment = StringAlignment.Far
                    Case Else
                        fmt.Alignment = StringAlignment.Center
                End Select
                fmt.LineAlignment = StringAlignment.Center
                ' Text always uses the system default font and is centred vertically, whereas
                ' SharpMap's LabelStyle carries its own Font and VerticalAlignment.
                g.DrawString(text, SystemFonts.DefaultFont, brush, p, fmt)
            End Using
        End Sub

    End Class

End Namespace
