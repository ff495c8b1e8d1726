''' <summary>
''' Empty public class that adds no members, state or logic of its own.
''' </summary>
Public Class frmPernoiteSeguro

End Class
