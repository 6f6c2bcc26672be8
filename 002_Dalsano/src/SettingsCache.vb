Imports System.IO
Imports System.Text
Imports Digital

''' <summary>
''' Traductor.
''' </summary>
Public NotInheritable Class SettingsCache

    ''' <summary>
    ''' Tabla con las traducciones de cada elemento.
    ''' </summary>
    Private oTraducciones As New Hashtable

    ''' <summary>
    ''' Conexión abierta.
    ''' </summary>
    Private oConexion As Digital.Database.DBase

    ''' <summary>
    ''' Nivel 1.
    ''' </summary>
    Private bNivel1 As Boolean

    ''' <summary>
    ''' Rellena <see cref="oTraducciones" />.
    ''' </summary>
    Public Sub LoadFromDatabase()

        ' Si el idioma es el original, salimos
        If AppHelper.AppPaths.Idioma = StringTable.Resolve(-1070176658) Then Return

        ' Si la tabla ya está rellenada, salimos
        If oTraducciones.Count > 0 Then Return

        Dim i As Integer

        Dim sQuery As String = String.Empty
        sQuery = StringTable.Resolve(-1070168794)

        ' Creamos la conexión
        oConexion = New Database.DBase
        oConexion.Start(Digital.ApplicationData.DbEnv)

        ' Hacemos el select
        oConexion.SQL(sQuery)

        ' Rellenamos la tabla
        For i = 0 To oConexion.Rows - 1

            ' Añadimos la fila si no está duplicada
            If oTraducciones.Item(oConexion.GetValue(StringTable.Resolve(-1070168694))) Is Nothing Then
                oTraducciones.Add(oConexion.GetValue(StringTable.Resolve(-1070168694)), oConexion.GetValue(StringTable.Resolve(-1070168647)))
            End If

            oConexion.MoveNext()

        Next

    End Sub

    ''' <summary>
    ''' Carga las traducciones de la base de datos, una vez abierta la conexión.
    ''' </summary>
    Public Sub Initialize()
        ' Quitamos las entradas que Lookup añadió sin traducir (la cadena misma)
        For Each sClave As Object In New ArrayList(oTraducciones.Keys)
            If Object.Equals(oTraducciones(sClave), sClave) Then oTraducciones.Remove(sClave)
        Next
        LoadFromDatabase()
    End Sub

    ''' <summary>
    ''' Crea la carpeta temporal <see cref="DataStore.Dir" /> si no existe.
    ''' </summary>
    Public Sub CreateTmp()
        If Not Directory.Exists(AppHelper.Settings.Dir) Then
            Directory.CreateDirectory(AppHelper.Settings.Dir)
        End If
    End Sub

    ''' <summary>
    ''' Lee las traducciones de un fichero Xml.
    ''' </summary>
    Public Sub LoadFromFile()

        ' Si ya estamos en N1, salimos
        If bNivel1 Then Return

        ' Nombre del fichero
        Dim resultado As String = AppHelper.AppPaths.Templates & StringTable.Resolve(-1070168662)

        If File.Exists(resultado) Then

            Using dsAux As DataSet = New DataSet

                ' Cargamos el XML
                dsAux.ReadXml(resultado)

                ' Recorremos las filas para rellenar la tabla
                For Each drFila As DataRow In dsAux.Tables(0).Rows
                    ' Añadimos la fila a la tabla de traducciones
                    oTraducciones.Item(drFila(StringTable.Resolve(-1070168694))) = drFila(StringTable.Resolve(-1070168647))
                Next

            End Using

            ' Ya estamos en N1
            bNivel1 = True

        End If

    End Sub

    ''' <summary>
    ''' Guarda en un Xml las traducciones.
    ''' </summary>
    Public Sub SaveToFile()

        ' Nombre del fichero
        Dim resultado As String = AppHelper.AppPaths.Templates & StringTable.Resolve(-1070168662)

        Dim query As String = StringTable.Resolve(-1070168794)

        oConexion.SQL(query)
        Dim dsDataSet As DataSet = oConexion.GetDataSet
        dsDataSet.DataSetName = StringTable.Resolve(-1070168609)

        Using oSW As StreamWriter = New StreamWriter(resultado, False, Encoding.Unicode)

            dsDataSet.WriteXml(oSW)

            oSW.Close()
            oSW.Dispose()

        End Using

    End Sub

    ''' <summary>
    ''' Devuelve la traducción de la palabra, si la necesita.
    ''' </summary>
    ''' <param name="sCadena">Cadena para chequear.</param>
    ''' <returns>Cadena traducida.</returns>
    Public Function Lookup(ByVal sCadena As String) As String

        ' Si el idioma es original o la cadena está vacía
        If AppHelper.AppPaths.Idioma = StringTable.Resolve(-1070176658) OrElse _
            sCadena = String.Empty Then Return sCadena

        Dim item As Integer

        Dim sResultado As String = Digital.Utils.Utils.CStrEx(oTraducciones(sCadena))
        Dim sQueryCad As String

        If sResultado = String.Empty Then

            sResultado = sCadena

            ' Si la cadena tiene más de 0 y menos de 256 caracteres y
            ' el fichero Xml con las traducciones no está cargado
            If sCadena.Length > 0 And sCadena.Length <= 256 And bNivel1 = False Then

                sQueryCad = StringTable.Resolve(-1070168635) & sCadena.Replace(StringTable.Resolve(-1070176498), StringTable.Resolve(-1070174706)) & _
                            StringTable.Resolve(-1070169083) & sCadena.Replace(StringTable.Resolve(-1070176498), StringTable.Resolve(-1070174706)) & StringTable.Resolve(-1070169043) & _
                            AppHelper.AppPaths.Idioma & StringTable.Resolve(-1070176498)

                item = CInt(Digital.Utils.Utils.GetItem(sQueryCad))

                If item = 0 Then

                    sQueryCad = StringTable.Resolve(-1070169005) & sCadena.Replace(StringTable.Resolve(-1070176498), StringTable.Resolve(-1070174706)) & _
                                StringTable.Resolve(-1070168951) & AppHelper.AppPaths.Idioma & StringTable.Resolve(-1070168957)
                    Digital.Utils.Utils.ExecuteQuery(sQueryCad)

                End If

            End If

            If oTraducciones(sCadena) Is Nothing Then oTraducciones.Add(sCadena, sCadena)

        End If

        Return sResultado

    End Function

End Class
