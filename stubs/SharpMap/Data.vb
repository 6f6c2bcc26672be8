' Stand-in for SharpMap 0.9 (not served on NuGet): only the members this program calls, drawn with GDI+.
' Feature tables (a DataTable whose rows carry a Geometry) and the provider interface a layer draws from.

Imports System.Data
Imports SharpMap.Geometries

Namespace SharpMap.Data

    Public Class FeatureDataSet
        Inherits DataSet
    End Class

    ''' <summary>A DataTable whose NewRow gives FeatureDataRow; Tables(0) of a FeatureDataSet filled by a provider.</summary>
    Public Class FeatureDataTable
        Inherits DataTable

        Public ReadOnly Property Count As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As FeatureDataRow
            Get
                Return CType(Rows(index), FeatureDataRow)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FeatureDataRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(FeatureDataRow)
        End Function
    End Class

    Public Class FeatureDataRow
        Inherits DataRow

        Public Property Geometry As Geometry

        Protected Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Namespace

Namespace SharpMap.Data.Providers

    ''' <summary>What a layer needs from its data source to be drawn and fitted.</summary>
    Public Interface IProvider
        ''' <summary>Adds to ds one FeatureDataTable with the features whose geometry meets box.</summary>
        Sub ExecuteIntersectionQuery(ByVal box As BoundingBox, ByVal ds As FeatureDataSet)
        Function GetFeature(ByVal RowID As UInteger) As FeatureDataRow
        ''' <summary>Box around all features (Nothing when there are none); used by Map.ZoomToExtents.</summary>
        Function GetExtents() As BoundingBox
    End Interface

End Namespace
