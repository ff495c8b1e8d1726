''' <summary>
''' Public class with an empty body that declares no fields or methods.
''' </summary>
Public Class frmOrdemServico

End Class
