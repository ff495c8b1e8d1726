''' <summary>
''' Gives the public class frmVeiculoComMotorista an empty body that adds no fields or methods.
''' </summary>
Public Class frmVeiculoComMotorista
End Class
