Partial Class dsOprRetornaVeiculosPGR
End Class
