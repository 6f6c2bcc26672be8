Namespace Database
    ''' <summary>
    ''' Table and column names of the tables the concession batch writes. Each table class gives its
    ''' name as Table and each column under its own name; ColumnName qualifies a column with its table.
    ''' </summary>
    Public NotInheritable Class Bridge

        Public NotInheritable Class TIM_TIT
            Public Const Table As String = "TIM_TIT"
            Public Const COD_ARE As String = "COD_ARE"
            Public Const COD_CTR As String = "COD_CTR"
            Public Const COD_CTC As String = "COD_CTC"
            Public Const COD_CON As String = "COD_CON"
            Public Const COD_FIG As String = "COD_FIG"
            Public Const COD_MAT As String = "COD_MAT"
            Public Const COD_PRC As String = "COD_PRC"
            Public Const DCO_CON As String = "DCO_CON"
            Public Const DCO_FIN As String = "DCO_FIN"
        End Class

        Public NotInheritable Class DET_PIA
            Public Const Table As String = "DET_PIA"
            Public Const TDP_TIPO As String = "TDP_TIPO"
            Public Const TDP_DEFAULT As String = "TDP_DEFAULT"

            Public Shared Function ColumnName(ByVal Column As String) As String
                Return Table & "." & Column
            End Function
        End Class

        Public NotInheritable Class DET_DEF
            Public Const Table As String = "DET_DEF"
            Public Const TDD_STS As String = "TDD_STS"

            Public Shared Function ColumnName(ByVal Column As String) As String
                Return Table & "." & Column
            End Function
        End Class

        Public NotInheritable Class TIM_COD
            Public Const TAB_ID As String = "TAB_ID"
        End Class

        Public NotInheritable Class PRI_COR
            Public Const Table As String = "PRI_COR"
        End Class

    End Class
End Namespace
