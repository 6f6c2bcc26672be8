Option Strict On
Option Explicit On

'''<summary>
'''  Classe di risorse fortemente tipizzata per la ricerca di stringhe localizzate e così via.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Public Module ImageResources

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Restituisce l'istanza di ResourceManager nella cache utilizzata da questa classe.
    '''</summary>
    Public Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Dalsano.Resources", GetType(ImageResources).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    '''<summary>
    '''  Esegue l'override della proprietà CurrentUICulture del thread corrente per tutte le
    '''  ricerche di risorse eseguite utilizzando questa classe di risorse fortemente tipizzata.
    '''</summary>
    Public Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    Public Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage01() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex001", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage02() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex002", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage03() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex003", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream.
    '''</summary>
    Public Function GetImageStream() As System.IO.UnmanagedMemoryStream
        Return GetResourceManager().GetStream("BELMEMEX006", resourceCulture)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage04() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex009", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage05() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex010", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage06() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex011", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage07() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex014", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage08() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex015", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage09() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex016", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage10() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex017", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage11() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex018", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage12() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex019", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage13() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex020", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage14() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex020_b", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage15() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex021", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage16() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex022", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage17() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex023", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage18() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex027d", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage19() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex028", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage20() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex029", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage21() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex030", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage22() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex032", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage23() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex033", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage24() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex034", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage25() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex035", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage26() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex036", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage27() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex037_1", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage28() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex037_2", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage29() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex038", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage30() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex039", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage31() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex041", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage32() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex042", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage33() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex054", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage34() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex055", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage35() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex056", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage36() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex057", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage37() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex058", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage38() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex059", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage39() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex060", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage40() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex061", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage41() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("belmemex062", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage42() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("image42", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage43() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("image43", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage44() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("mail", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage45() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("whatsnew", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage46() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("wm_open", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
    '''</summary>
    Public Function GetImage47() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("wm_rt_reverse_jpg", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

End Module
