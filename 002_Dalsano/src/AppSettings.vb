''' <summary>
''' Settings MovePointForm reads. GeoDBField is the select expression that returns a town's point
''' as WKB bytes: the column MovePointForm writes the moved point back to (comuni), through the
''' WKB function of the server (ST_AsBinary on PostgreSQL, AsBinary elsewhere, as DatabaseMap).
''' </summary>
Public NotInheritable Class AppSettings
    Public Shared ReadOnly Property GeoDBField() As String
        Get
            If Digital.ApplicationData.ServerType = Digital.Database.DataProviderType.PostgreSQL Then Return "ST_AsBinary(comuni)"
            Return "AsBinary(comuni)"
        End Get
    End Property
End Class
