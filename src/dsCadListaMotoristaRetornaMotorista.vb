Partial Class dsCadListaMotoristaRetornaMotorista
    Partial Class Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristasDataTable

    End Class

End Class
