' Stand-in for netDxf 2.x (not served on NuGet): the entities DxfLayerValidator reads. The class names
' are the ones the validator compares with GetType.Name. Each reads its own DXF groups; the layer
' (group 8) is set by DxfDocument.

Namespace netDxf.Entities

    Public MustInherit Class EntityObject
        Inherits DxfObject

        Public Layer As netDxf.Tables.Layer

        Friend Overridable Sub ReadGroup(ByVal code As Integer, ByVal value As String)
        End Sub
    End Class

    Public NotInheritable Class LwPolylineVertex
        Public Location As Vector2
    End Class

    Public NotInheritable Class PolylineVertex
        Public Location As Vector2
    End Class

    ''' <summary>LWPOLYLINE: each group 10 starts a vertex, the 20 after it is its Y; bit 1 of group 70 closes it.</summary>
    Public NotInheritable Class LwPolyline
        Inherits EntityObject

        Public ReadOnly Vertexes As New List(Of LwPolylineVertex)
        Public IsClosed As Boolean

        Friend Overrides Sub ReadGroup(ByVal code As Integer, ByVal value As String)
            Select Case code
                Case 10
                    Me.Vertexes.Add(New LwPolylineVertex)
                    Me.Vertexes(Me.Vertexes.Count - 1).Location.X = DxfDocument.Num(value)
                Case 20
                    If Me.Vertexes.Count > 0 Then Me.Vertexes(Me.Vertexes.Count - 1).Location.Y = DxfDocument.Num(value)
                Case 70
                    Me.IsClosed = (CInt(DxfDocument.Num(value)) And 1) = 1
            End Select
        End Sub
    End Class

    ''' <summary>POLYLINE: its vertices come as the VERTEX entities that follow it, up to SEQEND.</summary>
    Public NotInheritable Class Polyline
        Inherits EntityObject

        Public ReadOnly Vertexes As New List(Of PolylineVertex)
        Public IsClosed As Boolean

        Friend Overrides Sub ReadGroup(ByVal code As Integer, ByVal value As String)
            If code = 70 Then Me.IsClosed = (CInt(DxfDocument.Num(value)) And 1) = 1
        End Sub
    End Class

    Public NotInheritable Class Line
        Inherits EntityObject

        Public StartPoint As Vector2
        Public EndPoint As Vector2

        Friend Overrides Sub ReadGroup(ByVal code As Integer, ByVal value As String)
            Select Case code
                Case 10 : Me.StartPoint.X = DxfDocument.Num(value)
                Case 20 : Me.StartPoint.Y = DxfDocument.Num(value)
                Case 11 : Me.EndPoint.X = DxfDocument.Num(value)
                Case 21 : Me.EndPoint.Y = DxfDocument.Num(value)
            End Select
        End Sub
    End Class

    Public NotInheritable Class Text
        Inherits EntityObject

        Public Position As Vector2
        Public Value As String = String.Empty

        Friend Overrides Sub ReadGroup(ByVal code As Integer, ByVal value As String)
            Select Case code
                Case 10 : Me.Position.X = DxfDocument.Num(value)
                Case 20 : Me.Position.Y = DxfDocument.Num(value)
                Case 1 : Me.Value = value
            End Select
        End Sub
    End Class

    ''' <summary>MTEXT: a long value comes in group 3 chunks followed by the last part in group 1.</summary>
    Public NotInheritable Class MText
        Inherits EntityObject

        Public Position As Vector2
        Public Value As String = String.Empty

        Friend Overrides Sub ReadGroup(ByVal code As Integer, ByVal value As String)
            Select Case code
                Case 10 : Me.Position.X = DxfDocument.Num(value)
                Case 20 : Me.Position.Y = DxfDocument.Num(value)
                Case 1, 3 : Me.Value &= value
            End Select
        End Sub
    End Class

End Namespace
