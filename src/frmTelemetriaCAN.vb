''' <summary>
''' Declares a public class that has no fields, methods or logic.
''' </summary>
Public Class frmTelemetriaCAN

End Class
