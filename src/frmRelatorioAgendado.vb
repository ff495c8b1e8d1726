''' <summary>
''' Declares a public class that has no fields, methods or logic.
''' </summary>
Public Class frmRelatorioAgendado

End Class
