Partial Class dsHomeDashboardPrivivio
    Partial Public Class Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable

    End Class

End Class
