''' <summary>
''' Declares a query form based on frmMatrizConsulta, with no members of its own here.
''' </summary>
Public Class frmComandoPendente
    Inherits frmMatrizConsulta

End Class
