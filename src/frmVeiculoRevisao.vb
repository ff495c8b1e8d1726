''' <summary>
''' Gives the public class frmVeiculoRevisao an empty body that adds no fields or methods.
''' </summary>
Public Class frmVeiculoRevisao
End Class
