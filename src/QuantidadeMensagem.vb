''' <summary>
''' Mutable record pairing a message text with a count and a last id, plus Alterado and Remover
''' flags that only callers change. Because ID returns the message text, instances with the same
''' Mensagem collide as keys, and editing Mensagem moves the instance to a new key.
''' </summary>
Public Class QuantidadeMensagem
    Private _intQuantidade As Integer = 0
    Private _intUltimoId As Integer = 0
    Private _strMensagem As String = ""
    ''' <summary>
    ''' Holds whatever was last assigned; changing Quantidade or UltimoId does not update it.
    ''' </summary>
    Private _blnAlterado As Boolean = False
    Private _blnRemover As Boolean = False

    Public Property Quantidade As Integer
        Get
            Return _intQuantidade
        End Get
        Set(value As Integer)
            _intQuantidade = value
        End Set
    End Property

    Public Property UltimoId As Integer
        Get
            Return _intUltimoId
        End Get
        Set(value As Integer)
            _intUltimoId = value
        End Set
    End Property

    Public Property Mensagem As String
        Get
            Return _strMensagem
        End Get
        Set(value As String)
            _strMensagem = value
        End Set
    End Property

    Public Property Alterado As Boolean
        Get
            Return _blnAlterado
        End Get
        Set(value As Boolean)
            _blnAlterado = value
        End Set
    End Property

    Public Property Remover As Boolean
        Get
            Return _blnRemover
        End Get
        Set(value As Boolean)
            _blnRemover = value
        End Set
    End Property

    ''' <summary>
    ''' Key the lists are searched by; it is the same text as Mensagem.
    ''' </summary>
    Public ReadOnly Property ID As String
        Get
            Return _strMensagem
        End Get
    End Property
End Class
