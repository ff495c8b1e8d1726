Partial Class dsCadEspelhamentoAutomatico
	
	Partial Class Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable
	End Class
	
End Class
