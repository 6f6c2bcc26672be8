''' <summary>
''' The connection profiles edited in Frm940 (server type, server, database, folders, language),
''' kept as a table in Profiles.xml in the user's application-data folder, and the profile last
''' loaded or being edited.
''' </summary>
Public NotInheritable Class CurrentProfile

    ''' <summary>The column of ProfileSet that holds the profile name.</summary>
    Public Const TagDescription As String = "ProfileName"

    Public Shared ProfileName As String = String.Empty
    Public Shared ServerType As ServerTypeEnum
    Public Shared Server As String = String.Empty
    Public Shared Database As String = String.Empty
    Public Shared TemplatePath As String = String.Empty
    Public Shared PhotoPath As String = String.Empty
    Public Shared DocPath As String = String.Empty
    Public Shared BackupPath As String = String.Empty
    Public Shared LanguageStr As String = String.Empty

    Private Shared _profileSet As DataTable

    Private Shared ReadOnly Property ProfileFile() As String
        Get
            Return IO.Path.Combine(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Dalsano"), "Profiles.xml")
        End Get
    End Property

    Public Shared ReadOnly Property ProfileSet() As DataTable
        Get
            If _profileSet Is Nothing Then
                _profileSet = New DataTable("Profile")
                For Each c As String In New String() {TagDescription, "ServerType", "Server", "Database", "TemplatePath", "PhotoPath", "DocPath", "BackupPath", "LanguageStr"}
                    _profileSet.Columns.Add(c, GetType(String))
                Next
                If IO.File.Exists(ProfileFile) Then _profileSet.ReadXml(ProfileFile)
            End If
            Return _profileSet
        End Get
    End Property

    Private Shared Function FindRow(ByVal name As String) As DataRow
        For Each dr As DataRow In ProfileSet.Rows
            If CStr(dr(TagDescription)) = name Then Return dr
        Next
        Return Nothing
    End Function

    ''' <summary>Loads the named profile into the fields; an unknown name leaves them as they are.</summary>
    Public Shared Sub GetProfile(ByVal name As String)
        Dim dr As DataRow = FindRow(name)
        If dr Is Nothing Then Exit Sub
        ProfileName = name
        ServerType = CType(CInt(Val(dr("ServerType").ToString)), ServerTypeEnum)
        Server = dr("Server").ToString
        Database = dr("Database").ToString
        TemplatePath = dr("TemplatePath").ToString
        PhotoPath = dr("PhotoPath").ToString
        DocPath = dr("DocPath").ToString
        BackupPath = dr("BackupPath").ToString
        LanguageStr = dr("LanguageStr").ToString
    End Sub

    ''' <summary>Copies the fields into the row of ProfileName, adding the row if it is new.</summary>
    Public Shared Sub SaveCurrentProfile()
        Dim dr As DataRow = FindRow(ProfileName)
        If dr Is Nothing Then
            dr = ProfileSet.NewRow()
            dr(TagDescription) = ProfileName
            ProfileSet.Rows.Add(dr)
        End If
        dr("ServerType") = CInt(ServerType).ToString
        dr("Server") = Server
        dr("Database") = Database
        dr("TemplatePath") = TemplatePath
        dr("PhotoPath") = PhotoPath
        dr("DocPath") = DocPath
        dr("BackupPath") = BackupPath
        dr("LanguageStr") = LanguageStr
    End Sub

    Public Shared Sub DeleteProfile(ByVal name As String)
        Dim dr As DataRow = FindRow(name)
        If dr IsNot Nothing Then ProfileSet.Rows.Remove(dr)
    End Sub

    ''' <summary>Writes all profiles to the profile file.</summary>
    Public Shared Sub WriteProfiles()
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ProfileFile))
        ProfileSet.WriteXml(ProfileFile, XmlWriteMode.WriteSchema)
    End Sub

End Class
