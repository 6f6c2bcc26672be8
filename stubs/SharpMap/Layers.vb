' Stand-in for SharpMap 0.9 (not served on NuGet): only the members this program calls, drawn with GDI+.
' Layers: a vector layer draws the shapes of its data source, a label layer writes one column as text.

Imports SharpMap.Data
Imports SharpMap.Data.Providers
Imports SharpMap.Geometries
Imports SharpMap.Rendering
Imports SharpMap.Styles

Namespace SharpMap.Layers

    Public Interface ILayer
        Property LayerName As String
        Property Enabled As Boolean
        ''' <summary>Box around the layer's features, or Nothing.</summary>
        Function GetExtents() As BoundingBox
        ''' <summary>Draws the features inside the map's current view onto g.</summary>
        Sub Render(ByVal g As Graphics, ByVal map As Map)
    End Interface

    Public MustInherit Class Layer
        Implements ILayer

        Public Property LayerName As String Implements ILayer.LayerName
        Public Property Enabled As Boolean = True Implements ILayer.Enabled
        Public Property DataSource As IProvider

        Protected Sub New(ByVal layername As String)
            Me.LayerName = layername
        End Sub

        Public Function GetExtents() As BoundingBox Implements ILayer.GetExtents
            If DataSource Is Nothing Then Return Nothing
            Return DataSource.GetExtents()
        End Function

        Public MustOverride Sub Render(ByVal g As Graphics, ByVal map As Map) Implements ILayer.Render

        ''' <summary>Rows of every feature table the data source gives for the map's view.</summary>
        Protected Function QueryView(ByVal map As Map) As List(Of FeatureDataRow)
            Dim rows As New List(Of FeatureDataRow)
            If DataSource Is Nothing Then Return rows
            Dim ds As New FeatureDataSet()
            DataSource.ExecuteIntersectionQuery(map.Envelope, ds)
            For Each t As System.Data.DataTable In ds.Tables
                For Each r As System.Data.DataRow In t.Rows
                    Dim fr As FeatureDataRow = TryCast(r, FeatureDataRow)
                    If fr IsNot Nothing AndAlso fr.Geometry IsNot Nothing Then rows.Add(fr)
                Next
            Next
            Return rows
        End Function
    End Class

    Public Class VectorLayer
        Inherits Layer

        Public Property Style As New VectorStyle

        Public Sub New(ByVal layername As String)
            MyBase.New(layername)
        End Sub

        Public Overrides Sub Render(ByVal g As Graphics, ByVal map As Map)
            For Each row As FeatureDataRow In QueryView(map)
                VectorRenderer.DrawGeometry(g, map, row.Geometry, Style)
            Next
        End Sub
    End Class

    Public Class LabelLayer
        Inherits Layer

        Public Property Style As New LabelStyle
        ''' <summary>Column whose value is written at each feature.</summary>
        Public Property LabelColumn As String

        Public Sub New(ByVal layername As String)
            MyBase.New(layername)
        End Sub

        Public Overrides Sub Render(ByVal g As Graphics, ByVal map As Map)
            If String.IsNullOrEmpty(LabelColumn) Then Exit Sub
            For Each row As FeatureDataRow In QueryView(map)
                Dim value As Object = row(LabelColumn)
                If value Is Nothing OrElse IsDBNull(value) Then Continue For
                VectorRenderer.DrawLabel(g, map, row.Geometry, CStr(value), Style)
            Next
        End Sub
    End Class

End Namespace
