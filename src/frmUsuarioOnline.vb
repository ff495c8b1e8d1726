''' <summary>
''' Gives the public class frmUsuarioOnline an empty body that adds no fields or methods.
''' </summary>
Public Class frmUsuarioOnline
End Class
