Partial Class DlgImport

    ''' <summary>
    ''' The archive file under the common application data folder, and its two sections: the
    ''' connection string and the DDL command. The names are not known; these are named after the
    ''' constants.
    ''' </summary>
    Private Const DALSANO_TR_ADDRESS As String = "/Dalsano/tr_address.ini"
    Private Const DALSANO_CNX_DBASE_CONMEMSTR As String = "CONMEMSTR"
    Private Const DALSANO_CNX_DBASE_DDLCMDSTR As String = "DDLCMDSTR"

End Class
