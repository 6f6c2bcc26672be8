' Stand-in for DXFLibrary (a small DXF writer, not served on NuGet): the entities ReportExport.ExportDxf adds.
' Each writes its own groups into the ENTITIES section.

Imports System.IO

Namespace DXFLibrary

    Public MustInherit Class Entity

        Protected ReadOnly LayerName As String

        Protected Sub New(ByVal layer As String)
            Me.LayerName = layer
        End Sub

        Friend MustOverride Sub Write(ByVal w As TextWriter)

        Protected Sub Point(ByVal w As TextWriter, ByVal code As Integer, ByVal x As Double, ByVal y As Double)
            Writer.Group(w, code, x)
            Writer.Group(w, code + 10, y)
            Writer.Group(w, code + 20, 0.0)
        End Sub

    End Class

    ''' <summary>An open 2D polyline, written as POLYLINE with one VERTEX per point and SEQEND.</summary>
    Public NotInheritable Class PolyLine
        Inherits Entity

        Private ReadOnly pVertices As New List(Of Double())

        Public Sub New(ByVal layer As String)
            MyBase.New(layer)
        End Sub

        Public Sub AddVertex(ByVal x As Double, ByVal y As Double)
            Me.pVertices.Add(New Double() {x, y})
        End Sub

        Friend Overrides Sub Write(ByVal w As TextWriter)
            Writer.Group(w, 0, "POLYLINE")
            Writer.Group(w, 8, Me.LayerName)
            Writer.Group(w, 66, 1)
            Me.Point(w, 10, 0, 0)
            Writer.Group(w, 70, 0)
            For Each v As Double() In Me.pVertices
                Writer.Group(w, 0, "VERTEX")
                Writer.Group(w, 8, Me.LayerName)
                Me.Point(w, 10, v(0), v(1))
            Next
            Writer.Group(w, 0, "SEQEND")
            Writer.Group(w, 8, Me.LayerName)
        End Sub

    End Class

    Public NotInheritable Class Line
        Inherits Entity

        Private ReadOnly pX1, pY1, pX2, pY2 As Double

        Public Sub New(ByVal layer As String, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double)
            MyBase.New(layer)
            Me.pX1 = x1
            Me.pY1 = y1
            Me.pX2 = x2
            Me.pY2 = y2
        End Sub

        Friend Overrides Sub Write(ByVal w As TextWriter)
            Writer.Group(w, 0, "LINE")
            Writer.Group(w, 8, Me.LayerName)
            Me.Point(w, 10, Me.pX1, Me.pY1)
            Me.Point(w, 11, Me.pX2, Me.pY2)
        End Sub

    End Class

    Public NotInheritable Class Text
        Inherits Entity

        Private ReadOnly pText As String
        Private ReadOnly pX, pY, pHeight As Double

        Public Sub New(ByVal text As String, ByVal x As Double, ByVal y As Double, ByVal height As Double, ByVal layer As String)
            MyBase.New(layer)
            Me.pText = text
            Me.pX = x
            Me.pY = y
            Me.pHeight = height
        End Sub

        Friend Overrides Sub Write(ByVal w As TextWriter)
            Writer.Group(w, 0, "TEXT")
            Writer.Group(w, 8, Me.LayerName)
            Me.Point(w, 10, Me.pX, Me.pY)
            Writer.Group(w, 40, Me.pHeight)
            Writer.Group(w, 1, Me.pText)
        End Sub

    End Class

End Namespace
