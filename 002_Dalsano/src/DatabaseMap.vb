Imports SharpMap.Data
Imports SharpMap.Geometries

Namespace DatabaseMap

    ''' <summary>
    ''' SharpMap data source over one table of the program's database, read through Digital's DBase.
    ''' The geometry column is read as WKB; the SQL holds only the table and column names the caller
    ''' passed, and the box test is done on the features read.
    ''' </summary>
    Public Class PostGIS
        Implements SharpMap.Data.Providers.IProvider

        Private Const WkbColumn As String = "geom_wkb"

        Private mDbEnv As Digital.Database.DBaseEnv
        Private mTable As String
        Private mGeomColumn As String
        Private mIdColumn As String

        ''' <summary>
        ''' An empty geometry column is looked up in geometry_columns; an empty id column leaves
        ''' GetFeature without a key.
        ''' </summary>
        Public Sub New(ByVal DbEnv As Digital.Database.DBaseEnv, ByVal TableName As String, ByVal GeometryColumn As String, ByVal IdColumn As String)
            mDbEnv = DbEnv
            mTable = TableName
            mGeomColumn = GeometryColumn
            mIdColumn = IdColumn
            If mGeomColumn = String.Empty Then mGeomColumn = FindGeometryColumn()
        End Sub

        Public Sub ExecuteIntersectionQuery(ByVal box As BoundingBox, ByVal ds As FeatureDataSet) Implements SharpMap.Data.Providers.IProvider.ExecuteIntersectionQuery
            Dim features As FeatureDataTable = ReadFeatures()
            Dim feature As FeatureDataRow
            Dim i As Integer

            For i = features.Rows.Count - 1 To 0 Step -1
                feature = features(i)
                If feature.Geometry Is Nothing OrElse Not Intersects(feature.Geometry.GetBoundingBox(), box) Then
                    features.Rows.RemoveAt(i)
                End If
            Next

            ds.Tables.Add(features)
        End Sub

        ''' <summary>
        ''' Returns Nothing when no row has this id.
        ''' </summary>
        Public Function GetFeature(ByVal RowID As UInteger) As FeatureDataRow Implements SharpMap.Data.Providers.IProvider.GetFeature
            If mIdColumn = String.Empty Then Return Nothing

            Dim features As FeatureDataTable = ReadFeatures()
            Dim i As Integer
            For i = 0 To features.Count - 1
                If Not IsDBNull(features(i)(mIdColumn)) AndAlso CLng(features(i)(mIdColumn)) = RowID Then Return features(i)
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Box around every geometry of the table, or Nothing when there is none.
        ''' </summary>
        Public Function GetExtents() As BoundingBox Implements SharpMap.Data.Providers.IProvider.GetExtents
            Dim features As FeatureDataTable = ReadFeatures()
            Dim extents As BoundingBox = Nothing
            Dim box As BoundingBox
            Dim i As Integer

            For i = 0 To features.Count - 1
                If Not features(i).Geometry Is Nothing Then
                    box = features(i).Geometry.GetBoundingBox()
                    If extents Is Nothing Then
                        extents = box
                    Else
                        extents = New BoundingBox(Math.Min(extents.Left, box.Left), Math.Min(extents.Bottom, box.Bottom), Math.Max(extents.Right, box.Right), Math.Max(extents.Top, box.Top))
                    End If
                End If
            Next
            Return extents
        End Function

        Private Shared Function Intersects(ByVal a As BoundingBox, ByVal b As BoundingBox) As Boolean
            Return a.Left <= b.Right And a.Right >= b.Left And a.Bottom <= b.Top And a.Top >= b.Bottom
        End Function

        ''' <summary>
        ''' Every row of the table with all its columns; the WKB column becomes the row's Geometry.
        ''' </summary>
        Private Function ReadFeatures() As FeatureDataTable
            Dim features As New FeatureDataTable()
            features.TableName = mTable

            ' PostGIS names the function with the ST_ prefix; SQLite (SpatiaLite) without it.
            Dim wkbFunction As String = "AsBinary"
            If mDbEnv.DataProviderType = Digital.Database.DataProviderType.PostgreSQL Then wkbFunction = "ST_AsBinary"

            Dim db As New Digital.Database.DBase()
            db.Start(mDbEnv)
            db.FillSchema = False
            db.SQL("SELECT *, " & wkbFunction & "(" & mGeomColumn & ") AS " & WkbColumn & " FROM " & mTable)
            Dim source As DataTable = db.GetDataTable()
            db.CloseDb()
            If source Is Nothing Then Return features

            For Each column As DataColumn In source.Columns
                If column.ColumnName <> WkbColumn Then features.Columns.Add(column.ColumnName, column.DataType)
            Next

            For Each row As DataRow In source.Rows
                Dim feature As FeatureDataRow = CType(features.NewRow(), FeatureDataRow)
                For Each column As DataColumn In features.Columns
                    feature(column.ColumnName) = row(column.ColumnName)
                Next
                If TypeOf row(WkbColumn) Is Byte() Then
                    feature.Geometry = SharpMap.Converters.WellKnownBinary.GeometryFromWKB.Parse(CType(row(WkbColumn), Byte()))
                End If
                features.Rows.Add(feature)
            Next

            Return features
        End Function

        ''' <summary>
        ''' The geometry column registered for the table; the match on the name is made here, so
        ''' the query holds no value.
        ''' </summary>
        Private Function FindGeometryColumn() As String
            Dim db As New Digital.Database.DBase()
            Dim column As String = String.Empty
            Dim i As Integer

            db.Start(mDbEnv)
            db.FillSchema = False
            db.SQL("SELECT f_table_name, f_geometry_column FROM geometry_columns")
            For i = 0 To db.Rows - 1
                If String.Compare(db.GetValue("f_table_name"), mTable, True) = 0 Then
                    column = db.GetValue("f_geometry_column")
                    Exit For
                End If
                db.MoveNext()
            Next
            db.CloseDb()
            Return column
        End Function

    End Class

End Namespace
