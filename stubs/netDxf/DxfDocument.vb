' Stand-in for netDxf 2.x (not served on NuGet): only the members DxfLayerValidator calls.
' Load reads the ENTITIES section of an ASCII DXF into one "Model" layout.

Imports System.Globalization
Imports netDxf.Entities

Namespace netDxf

    Public Class DxfObject
    End Class

    Public Structure Vector2
        Public X As Double
        Public Y As Double
    End Structure

    Public NotInheritable Class DxfDocument

        Private ReadOnly pLayouts As New netDxf.Collections.Layouts

        Public ReadOnly Property Layouts() As netDxf.Collections.Layouts
            Get
                Return Me.pLayouts
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing when the file cannot be read or is not an ASCII DXF (a code line that is
        ''' not a number, a bad number, no SECTION at all).
        ''' </summary>
        Public Shared Function Load(ByVal file As String) As DxfDocument
            ' Only ASCII text is read, and any failure gives Nothing; netDxf itself also reads
            ' binary DXF files.
            Try
                Return Parse(System.IO.File.ReadAllLines(file))
            Catch
                Return Nothing
            End Try
        End Function

        Private Shared Function Parse(ByVal lines() As String) As DxfDocument
            Dim doc As New DxfDocument
            Dim model As New netDxf.Objects.Layout("Model")
            Dim layers As New Dictionary(Of String, netDxf.Tables.Layer)(StringComparer.OrdinalIgnoreCase)
            Dim section As String = String.Empty
            Dim sawSection, expectName As Boolean
            Dim ent As EntityObject = Nothing      ' entity whose groups are being read
            Dim poly As Polyline = Nothing         ' POLYLINE waiting for its VERTEX entities and SEQEND
            Dim vtx As PolylineVertex = Nothing
            Dim code As Integer
            Dim value As String

            doc.pLayouts.Add(model)
            For i As Integer = 0 To lines.Length \ 2 - 1
                code = Integer.Parse(lines(2 * i).Trim, CultureInfo.InvariantCulture)
                value = lines(2 * i + 1)

                If code = 0 Then
                    value = value.Trim
                    If value = "EOF" Then Exit For
                    ent = Nothing
                    vtx = Nothing
                    If value <> "VERTEX" Then poly = Nothing
                    If value = "SECTION" Then
                        sawSection = True
                        expectName = True
                    ElseIf value = "ENDSEC" Then
                        section = String.Empty
                    ElseIf section = "ENTITIES" Then
                        ' Only these entity types are kept, and every other entity such as ARC or
                        ' CIRCLE is skipped, unlike netDxf, which loads them too.
                        Select Case value
                            Case "LWPOLYLINE"
                                ent = New LwPolyline
                            Case "POLYLINE"
                                poly = New Polyline
                                ent = poly
                            Case "VERTEX"
                                If poly IsNot Nothing Then
                                    vtx = New PolylineVertex
                                    poly.Vertexes.Add(vtx)
                                End If
                            Case "LINE"
                                ent = New Line
                            Case "TEXT"
                                ent = New Text
                            Case "MTEXT"
                                ent = New MText
                        End Select
                        If ent IsNot Nothing Then
                            ' Layers are made on demand from each entity's layer name and the
                            ' LAYER table is never read, unlike netDxf, which takes layers from
                            ' the TABLES section.
                            ent.Layer = GetLayer(layers, "0")
                            model.Entities.Add(ent)
                        End If
                    End If
                ElseIf expectName Then
                    If code = 2 Then section = value.Trim
                    expectName = False
                ElseIf vtx IsNot Nothing Then
                    If code = 10 Then vtx.Location.X = Num(value)
                    If code = 20 Then vtx.Location.Y = Num(value)
                ElseIf ent IsNot Nothing Then
                    If code = 8 Then
                        ent.Layer = GetLayer(layers, value.Trim)
                    Else
                        ent.ReadGroup(code, value)
                    End If
                End If
            Next

            If Not sawSection Then Return Nothing
            Return doc
        End Function

        Private Shared Function GetLayer(ByVal layers As Dictionary(Of String, netDxf.Tables.Layer), ByVal name As String) As netDxf.Tables.Layer
            If Not layers.ContainsKey(name) Then layers.Add(name, New netDxf.Tables.Layer(name))
            Return layers(name)
        End Function

        Friend Shared Function Num(ByVal value As String) As Double
            Return Double.Parse(value.Trim, CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
