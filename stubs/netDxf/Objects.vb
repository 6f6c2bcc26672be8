' Stand-in for netDxf 2.x (not served on NuGet): layouts and layers, only the members DxfLayerValidator calls.

Namespace netDxf.Objects

    Public NotInheritable Class Layout

        Private ReadOnly pName As String
        Friend ReadOnly Entities As New List(Of DxfObject)

        Friend Sub New(ByVal name As String)
            Me.pName = name
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return Me.pName
            End Get
        End Property

    End Class

End Namespace

Namespace netDxf.Collections

    Public NotInheritable Class Layouts
        Implements IEnumerable(Of netDxf.Objects.Layout)

        Private ReadOnly pItems As New List(Of netDxf.Objects.Layout)

        Friend Sub Add(ByVal item As netDxf.Objects.Layout)
            Me.pItems.Add(item)
        End Sub

        ''' <summary>The entities drawn in the named layout (empty when there is no such layout).</summary>
        Public Function GetReferences(ByVal name As String) As List(Of DxfObject)
            For Each item As netDxf.Objects.Layout In Me.pItems
                ' Every entity sits in the single Model layout, so any paper-space layout comes
                ' back empty, unlike netDxf, which also loads paper-space layouts.
                If String.Equals(item.Name, name, StringComparison.OrdinalIgnoreCase) Then Return New List(Of DxfObject)(item.Entities)
            Next
            Return New List(Of DxfObject)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of netDxf.Objects.Layout) Implements IEnumerable(Of netDxf.Objects.Layout).GetEnumerator
            Return Me.pItems.GetEnumerator
        End Function

        Private Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.pItems.GetEnumerator
        End Function

    End Class

End Namespace

Namespace netDxf.Tables

    Public NotInheritable Class Layer

        Private ReadOnly pName As String

        Friend Sub New(ByVal name As String)
            Me.pName = name
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return Me.pName
            End Get
        End Property

    End Class

End Namespace
