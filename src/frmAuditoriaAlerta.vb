''' <summary>
''' An empty form class that declares no fields, handlers or methods.
''' </summary>
Public Class frmAuditoriaAlerta

End Class
