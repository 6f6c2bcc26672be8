''' <summary>
''' Names of the cemetery tables that ItemBrowserForm reads (its record table, the types and the
''' sections). The values are the names without the tbl_ prefix; no schema in the tree confirms them.
''' </summary>
Public Module Tabelle
    Public Const tbl_Cimitero As String = "Cimitero"
    Public Const tbl_CimiteroTipo As String = "CimiteroTipo"
    Public Const tbl_CimiteroRami As String = "CimiteroRami"
    Public Const tbl_ClientiModelli As String = "ClientiModelli"
End Module
