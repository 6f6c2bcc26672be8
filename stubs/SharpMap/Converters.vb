' Stand-in for SharpMap 0.9 (not served on NuGet): only the members this program calls, drawn with GDI+.
' Well-known binary reader and well-known text writer for Point, LineString, Polygon, Multi* and collections.

Imports System.Globalization
Imports System.IO
Imports System.Text
Imports SharpMap.Geometries

Namespace SharpMap.Converters.WellKnownBinary

    Public NotInheritable Class GeometryFromWKB

        Private Sub New()
        End Sub

        ''' <summary>Reads OGC/ISO WKB; PostGIS EWKB flags (Z, M, SRID) are accepted and extra ordinates skipped.</summary>
        Public Shared Function Parse(ByVal bytes As Byte()) As Geometry
            Using reader As New BinaryReader(New MemoryStream(bytes))
                Return ReadGeometry(reader)
            End Using
        End Function

        Private Class WkbReader
            Public Reader As BinaryReader
            Public BigEndian As Boolean
            Public Dims As Integer

            Public Function ReadUInt32() As UInteger
                Dim b As Byte() = Reader.ReadBytes(4)
                If BigEndian Then Array.Reverse(b)
                Return BitConverter.ToUInt32(b, 0)
            End Function

            Public Function ReadDouble() As Double
                Dim b As Byte() = Reader.ReadBytes(8)
                If BigEndian Then Array.Reverse(b)
                Return BitConverter.ToDouble(b, 0)
            End Function

            Public Function ReadPoint() As Geometries.Point
                Dim p As New Geometries.Point(ReadDouble(), ReadDouble())
                For i As Integer = 3 To Dims
                    ReadDouble()
                Next
                Return p
            End Function

            Public Sub ReadPoints(ByVal target As LineString)
                Dim n As UInteger = ReadUInt32()
                For i As UInteger = 1 To n
                    target.Vertices.Add(ReadPoint())
                Next
            End Sub
        End Class

        Private Shared Function ReadGeometry(ByVal input As BinaryReader) As Geometry
            Dim r As New WkbReader With {.Reader = input}
            r.BigEndian = (input.ReadByte() = 0)
            Dim type As UInteger = r.ReadUInt32()
            Dim hasZ As Boolean = (type And &H80000000UI) <> 0
            Dim hasM As Boolean = (type And &H40000000UI) <> 0
            If (type And &H20000000UI) <> 0 Then r.ReadUInt32()   ' SRID
            type = type And &HFFFFUI
            If type >= 3000 Then
                hasZ = True : hasM = True : type -= 3000UI
            ElseIf type >= 2000 Then
                hasM = True : type -= 2000UI
            ElseIf type >= 1000 Then
                hasZ = True : type -= 1000UI
            End If
            r.Dims = 2 + If(hasZ, 1, 0) + If(hasM, 1, 0)

            Select Case type
                Case 1
                    Return r.ReadPoint()
                Case 2
                    Dim line As New LineString()
                    r.ReadPoints(line)
                    Return line
                Case 3
                    Dim poly As New Polygon()
                    Dim rings As UInteger = r.ReadUInt32()
                    For i As UInteger = 1 To rings
                        Dim ring As New LinearRing()
                        r.ReadPoints(ring)
                        If i = 1 Then poly.ExteriorRing = ring Else poly.InteriorRings.Add(ring)
                    Next
                    Return poly
                Case 4, 5, 6, 7
                    Dim coll As GeometryCollection
                    Select Case type
                        Case 4 : coll = New MultiPoint()
                        Case 5 : coll = New MultiLineString()
                        Case 6 : coll = New MultiPolygon()
                        Case Else : coll = New GeometryCollection()
                    End Select
                    Dim n As UInteger = r.ReadUInt32()
                    For i As UInteger = 1 To n
                        coll.Parts.Add(ReadGeometry(input))
                    Next
                    Return coll
                Case Else
                    Throw New NotSupportedException("WKB geometry type " & type.ToString() & " is not supported.")
            End Select
        End Function

    End Class

End Namespace

Namespace SharpMap.Converters.WellKnownText

    Public NotInheritable Class GeometryToWKT

        Private Sub New()
        End Sub

        ''' <summary>Writes geometry as OGC WKT with invariant-culture numbers, e.g. POLYGON ((0 0, 10 0, 10 10, 0 0)).</summary>
        Public Shared Function Write(ByVal geometry As Geometry) As String
            Dim sb As New StringBuilder()
            Append(sb, geometry, True)
            Return sb.ToString()
        End Function

        Private Shared Sub AppendPoints(ByVal sb As StringBuilder, ByVal points As List(Of Geometries.Point))
            sb.Append("(")
            For i As Integer = 0 To points.Count - 1
                If i > 0 Then sb.Append(", ")
                sb.Append(points(i).X.ToString("R", CultureInfo.InvariantCulture)).Append(" ").Append(points(i).Y.ToString("R", CultureInfo.InvariantCulture))
            Next
            sb.Append(")")
        End Sub

        Private Shared Sub AppendPolygonBody(ByVal sb As StringBuilder, ByVal poly As Polygon)
            sb.Append("(")
            AppendPoints(sb, poly.ExteriorRing.Vertices)
            For Each hole As LinearRing In poly.InteriorRings
                sb.Append(", ")
                AppendPoints(sb, hole.Vertices)
            Next
            sb.Append(")")
        End Sub

        ''' <summary>withTag is False for the parts of a MULTI*, which are written without their type name.</summary>
        Private Shared Sub Append(ByVal sb As StringBuilder, ByVal geometry As Geometry, ByVal withTag As Boolean)
            If TypeOf geometry Is Geometries.Point Then
                Dim p As Geometries.Point = CType(geometry, Geometries.Point)
                If withTag Then sb.Append("POINT ")
                AppendPoints(sb, New List(Of Geometries.Point) From {p})
            ElseIf TypeOf geometry Is LineString Then
                If withTag Then sb.Append(If(TypeOf geometry Is LinearRing, "LINEARRING ", "LINESTRING "))
                AppendPoints(sb, CType(geometry, LineString).Vertices)
            ElseIf TypeOf geometry Is Polygon Then
                If withTag Then sb.Append("POLYGON ")
                AppendPolygonBody(sb, CType(geometry, Polygon))
            ElseIf TypeOf geometry Is GeometryCollection Then
                Dim coll As GeometryCollection = CType(geometry, GeometryCollection)
                Dim isMulti As Boolean = Not (coll.GetType() Is GetType(GeometryCollection))
                If TypeOf coll Is MultiPoint Then
                    sb.Append("MULTIPOINT ")
                ElseIf TypeOf coll Is MultiLineString Then
                    sb.Append("MULTILINESTRING ")
                ElseIf TypeOf coll Is MultiPolygon Then
                    sb.Append("MULTIPOLYGON ")
                Else
                    sb.Append("GEOMETRYCOLLECTION ")
                End If
                If coll.Parts.Count = 0 Then
                    sb.Append("EMPTY")
                    Exit Sub
                End If
                sb.Append("(")
                For i As Integer = 0 To coll.Parts.Count - 1
                    If i > 0 Then sb.Append(", ")
                    Append(sb, coll.Parts(i), Not isMulti)
                Next
                sb.Append(")")
            Else
                Throw New NotSupportedException("Cannot write " & geometry.GetType().Name & " as WKT.")
            End If
        End Sub

    End Class

End Namespace
