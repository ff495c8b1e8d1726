Partial Class dsOperRetornaVeiculoGR
    Partial Class Qry_Dalredex_Operacao_RetornaVeiculoGRDataTable
    End Class

End Class
