''' <summary>
''' Defines a public class with no members, so it holds no state.
''' </summary>
Public Class frmMensagemNaoLida

End Class
