''' <summary>
''' An empty class body that adds no members, handlers or state.
''' </summary>
Public Class frmEmbarqueCercaAlvoLote

End Class
