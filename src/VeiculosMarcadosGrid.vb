''' <summary>
''' Holds a vehicle id as text together with a marked flag. A new instance has id "0" and is
''' unmarked until its properties are set.
''' </summary>
Public Class VeiculosMarcadosGrid
    Private _strIdVeiculo As String = "0"
    Private _blnMarcado As Boolean = False

    Public Property IdVeiculo As String
        Get
            Return _strIdVeiculo
        End Get
        Set(value As String)
            _strIdVeiculo = value
        End Set
    End Property

    Public Property Marcado As Boolean
        Get
            Return _blnMarcado
        End Get
        Set(value As Boolean)
            _blnMarcado = value
        End Set
    End Property
End Class
