''' <summary>
''' Mutable record pairing an alert description with a count and a last id, plus Alterado and
''' Remover flags. Callers set and read those flags; nothing in this class changes them. Because ID
''' returns the description, instances with equal Descricao share a key, and changing Descricao
''' changes the key.
''' </summary>
Public Class QuantidadeAlerta
    Private _intQuantidade As Integer = 0
    Private _intUltimoId As Integer = 0
    Private _strDescricao As String = ""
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

    Public Property Descricao As String
        Get
            Return _strDescricao
        End Get
        Set(value As String)
            _strDescricao = value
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
    ''' Key the lists are searched by; it is the same text as Descricao.
    ''' </summary>
    Public ReadOnly Property ID As String
        Get
            Return _strDescricao
        End Get
    End Property
End Class
