Imports System.IO

''' <summary>
''' Sends a local file to a remote upload service in chunks of up to 4096 bytes and raises Progress
''' after each chunk, with parts numbered from 1. UploadFile runs on the calling thread and lets
''' pending window events run between chunks. That is how CancelUpload can stop the loop while a
''' transfer is under way. The elapsed seconds are stored at the end of UploadFile, and
''' GetElapsedText formats them, so it should be called after an upload finishes.
''' </summary>
Public NotInheritable Class FileUploader

    ' Events
    Public Delegate Sub ProgressHandler(ByVal part As Integer, ByVal max_parts As Integer)

    Public Event Progress As ProgressHandler

    ' Fields
    Private uploading As Boolean
    Private aborted As Boolean
    Private seconds As Integer

    ' Methods

    Public Function UploadFile(ByVal fileName As String) As String
        Dim totalParts As Integer
        Dim part As Integer
        Dim proxy As New Dalsano.Upload.UploadFile
        Dim bytesRead As Integer
        Dim stream As FileStream = Nothing
        Dim reader As BinaryReader = Nothing
        Dim reading As Boolean
        Dim startTime As Date
        Dim info As FileInfo
        startTime = Now

        Try

            uploading = True
            aborted = False
            info = New FileInfo(fileName)
            proxy.Timeout = -1
            ' Part count used for progress. A 10000-byte file gives Ceiling(2.44) = 3 parts (4096,
            ' 4096, 1808). An empty file gives 0 parts, and the first read ends the loop without
            ' calling Transfer.
            totalParts = CInt(Math.Ceiling((CDbl(info.Length) / 4096)))
            part = 1
            Dim buffer As Byte() = New Byte(&H1000) {}
            stream = info.OpenRead
            reader = New BinaryReader(stream)
            reading = True
            Do While reading

                bytesRead = reader.Read(buffer, 0, &H1000)
                If (bytesRead > 0) Then

                    ' Copies exactly the bytes read into a right-sized array, so the last, shorter
                    ' chunk does not carry leftover bytes from the previous read.
                    Dim dest As Byte() = New Byte(bytesRead - 1) {}
                    Array.Copy(buffer, dest, bytesRead)
                    proxy.Transfer(info.Name, part, dest)
                    RaiseEvent Progress(part, totalParts)
                    part += 1
                    ' Pending UI events run here, which is where CancelUpload can clear uploading.
                    ' The flag is checked right after, so at most the current chunk completes.
                    Application.DoEvents()
                    If Not uploading Then
                        reading = False
                    End If

                Else
                    reading = False
                End If

            Loop
            reader.Close()
            stream.Close()

            If Not aborted Then
                seconds = DateDiff(DateInterval.Second, startTime, Now)
            Else
                seconds = StringTable.Resolve(-1070177876)
            End If
            uploading = False
            UploadFile = String.Empty

        Catch ex As Exception
            ' Failures are returned as the exception message, not rethrown. An empty return from
            ' the Try path means success.
            UploadFile = ex.Message
            uploading = False
            If reader IsNot Nothing Then reader.Close()
            If stream IsNot Nothing Then stream.Close()
        End Try

        proxy.Dispose()
        proxy = Nothing

    End Function

    Public Sub CancelUpload()
        uploading = False
        aborted = True
    End Sub

    Private Function SecondsToText(ByVal nro As Integer) As String
        ' &HE10 is 3600. For 3725 seconds this gives 1 hour, (3725 - 3600) \ 60 = 2 minutes, and
        ' 3725 - 3600 - 120 = 5 seconds.
        Dim hours As Integer = (nro \ &HE10)
        Dim minutes As Integer = ((nro - (hours * &HE10)) \ 60)
        Dim secs As Integer = ((nro - (hours * &HE10)) - (minutes * 60))
        Return String.Concat(New String() {hours.ToString, StringTable.Resolve(-1070168897), Format(minutes, StringTable.Resolve(-1070177940)), StringTable.Resolve(-1070168920), Format(secs, StringTable.Resolve(-1070177940)), StringTable.Resolve(-1070168927)})
    End Function

    Public Function GetElapsedText() As String
        Return SecondsToText(seconds)
    End Function

End Class
