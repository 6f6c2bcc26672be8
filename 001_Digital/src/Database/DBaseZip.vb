' Sends database requests to a web service as gzip-compressed, XML-serialized DataSets and turns
' compressed replies back into DataSets. Each request method adds a one-row table with the
' lower-cased local host name and, for queries, the SQL text. It packs the DataSet with ZipDataSet
' and calls the matching service method, through the proxy on ApplicationData.DbEnv when one is
' set. It then disposes the service object. SQL returns the service's DataSet directly, while the
' other methods return the service's success flag and fill Msg.
Imports System.IO
Imports System.Xml

Namespace Database
Public Class DBaseZip

    ''' <summary>
    ''' The host table is added to the caller's DataSet, so the passed DataSet is changed by the
    ''' call and gains one more table each time it is passed.
    ''' </summary>
    Function DeleteData(ByVal ds As DataSet, ByRef Msg As String)
        Dim ws As New Digital.WebData.Data
        Dim dt As New DataTable
        ' The proxy is copied only when a session exists and UseProxy gave it an address;
        ' otherwise the service object keeps its own default.
        If ApplicationData.DbEnv IsNot Nothing AndAlso ApplicationData.DbEnv.Proxy IsNot Nothing Then
            ws.Proxy = ApplicationData.DbEnv.Proxy
        End If
        dt.Columns.Add("host", System.Type.GetType("System.String"))
        Dim dr As DataRow = dt.NewRow
        dr("host") = System.Net.Dns.GetHostName.ToLower

        dt.Rows.Add(dr)
        ds.Tables.Add(dt)
        Dim b() As Byte = ZipDataSet(ds)
        Dim Result As Boolean = ws.DeleteDataZip(b, Msg)
        ws.Dispose()
        Return Result
    End Function

    ''' <summary>
    ''' Unlike DeleteData and UpdateData, this builds its own DataSet, so nothing of the caller's is
    ''' changed; the query text travels in the querystring column next to host.
    ''' </summary>
    Public Function ExecuteQuery(ByVal Value As String, ByRef Msg As String) As Boolean
        Dim ws As New Digital.WebData.Data
        Dim dt As New DataTable
        If ApplicationData.DbEnv IsNot Nothing AndAlso ApplicationData.DbEnv.Proxy IsNot Nothing Then
            ws.Proxy = ApplicationData.DbEnv.Proxy
        End If
        Dim ds As New DataSet
        dt.Columns.Add("host", System.Type.GetType("System.String"))
        dt.Columns.Add("querystring", System.Type.GetType("System.String"))
        Dim dr As DataRow = dt.NewRow
        dr("host") = System.Net.Dns.GetHostName.ToLower
        dr("querystring") = Value
        dt.Rows.Add(dr)
        ds.Tables.Add(dt)
        Dim b() As Byte = ZipDataSet(ds)
        Dim Result As Boolean = ws.ExecuteQueryZip(b, Msg)
        ws.Dispose()
        Return Result
    End Function

    ''' <summary>
    ''' Sends the same host and querystring request as ExecuteQuery but returns the service's
    ''' DataSet instead of a flag; ds(0) is the request and ds(1) the reply.
    ''' </summary>
    Function SQL(ByVal Value As String) As DataSet
        Dim ws As New Digital.WebData.Data

        Dim ds(2) As DataSet
        Dim dt As New DataTable

        If ApplicationData.DbEnv IsNot Nothing AndAlso ApplicationData.DbEnv.Proxy IsNot Nothing Then
            ws.Proxy = ApplicationData.DbEnv.Proxy
        End If

        ds(0) = New DataSet
        dt.Columns.Add("host", System.Type.GetType("System.String"))
        dt.Columns.Add("querystring", System.Type.GetType("System.String"))
        Dim dr As DataRow = dt.NewRow
        dr("host") = System.Net.Dns.GetHostName.ToLower
        dr("querystring") = Value

        dt.Rows.Add(dr)
        ds(0).Tables.Add(dt)
        Dim b() As Byte = ZipDataSet(ds(0))

        ds(1) = ws.GetDataZip(b)
        ws.Dispose()
        Return ds(1)
    End Function
    ''' <summary>
    ''' Same pattern as DeleteData: the host table is appended to the caller's DataSet before
    ''' zipping, so the caller's DataSet changes.
    ''' </summary>
    Function UpdateData(ByVal ds As DataSet, ByRef Msg As String) As Boolean
        Dim ws As New Digital.WebData.Data
        Dim dt As New DataTable
        If ApplicationData.DbEnv IsNot Nothing AndAlso ApplicationData.DbEnv.Proxy IsNot Nothing Then
            ws.Proxy = ApplicationData.DbEnv.Proxy
        End If
        dt.Columns.Add("host", System.Type.GetType("System.String"))
        Dim dr As DataRow = dt.NewRow
        dr("host") = System.Net.Dns.GetHostName.ToLower

        dt.Rows.Add(dr)
        ds.Tables.Add(dt)
        Dim b() As Byte = ZipDataSet(ds)
        Dim Result As Boolean = ws.UpdateDataZip(b, Msg)

        ws.Dispose()
        Return Result
    End Function

    ''' <summary>
    ''' Trasforma dati compressi in DataSet
    ''' </summary>
    Public Function UnzipDataSet(ByVal b() As Byte) As DataSet
        Dim dni As MemoryStream
        ' Crea istanza in memoria stream contenete i dati provenienti dall'array binario
        dni = New MemoryStream()
        dni.Write(b, 0, b.Length)
        ' Rewinding is required: after Write the position sits at the end, and the GZipStream
        ' would read nothing.
        dni.Position = 0

        ' Utilizza gzip per uncompress
        Dim zipStream = New System.IO.Compression.GZipStream(dni,
         System.IO.Compression.CompressionMode.Decompress, True)

        ' Salva la stringa contenente il file xml in un altro stream in memoria
        Dim memStream As MemoryStream
        memStream = New MemoryStream()

        ' Salva contenuto di dni (stream compresso) in array binario 
        Dim data(64) As Byte
        ' The buffer holds 65 bytes; Read may return fewer, and the loop stops only when it
        ' returns 0, meaning the compressed data is exhausted.
        Dim byteRead As Integer = -1
        byteRead = zipStream.Read(data, 0, data.Length)
        While byteRead > 0
            memStream.Write(data, 0, byteRead)
            byteRead = zipStream.Read(data, 0, data.Length)
        End While

        ' Reverses ZipDataSet: first gzip, then XML.
        zipStream.Close()
        dni.Dispose()

        ' Ri-crea, a partire da array binario, nuovo stream
        ' di momoria per ottenere xml
        dni = New MemoryStream(memStream.ToArray)
        Dim ret As New DataSet
        Dim sr = New StreamReader(dni)
        Dim reader As New XmlTextReader(sr)
        ' With the resolver set to Nothing, the reader does not resolve external references found
        ' in the XML.
        reader.XmlResolver = Nothing
        ' Crea nuovo dataset e deserializza dati provenienti da xml
        Dim x As New Xml.Serialization.XmlSerializer(GetType(DataSet))
        ' The XML must be a DataSet written by XmlSerializer, as ZipDataSet produces.
        ret = DirectCast(x.Deserialize(reader), DataSet)

        Return ret
    End Function

    ''' <summary>
    ''' Trasforma DataSet in forma zippata
    ''' </summary>
    Public Function ZipDataSet(ByVal d As DataSet) As Byte()
        ' dno receives the serialized XML, dni the compressed bytes.
        Dim dno As New MemoryStream
        Dim dni As New MemoryStream
        ' Utilizza gzip per compressione 
        Dim zipStream = New System.IO.Compression.GZipStream(dni,
         System.IO.Compression.CompressionMode.Compress, True)

        ' Serializza dataset in memory stream
        Dim x As Xml.Serialization.XmlSerializer
        Dim w As New StreamWriter(dno)
        Dim writer As New XmlTextWriter(w)
        writer.Formatting = Formatting.Indented

        x = New Xml.Serialization.XmlSerializer(GetType(DataSet))
        x.Serialize(DirectCast(writer, XmlWriter), d)

        Dim data() As Byte = dno.ToArray
        zipStream.Write(data, 0, data.Length)
        ' Closing the gzip stream writes its final block and footer, so it must come before
        ' dni.ToArray; leaveOpen True in the constructor keeps dni readable afterwards.
        zipStream.Close()
        zipStream.Dispose()
        data = Nothing

        Return (dni.ToArray)
    End Function
End Class
End Namespace
