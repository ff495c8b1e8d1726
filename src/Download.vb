' Wraps a WebClient to download one URL to a local file in the background, and reports size,
' progress, speed, time left and outcome through read-only properties and three events. The caller
' sets URL and Caminho, subscribes to the events and calls Iniciar. The client then calls
' ProgressChanged repeatedly and DownloadCompleted once. Those handlers update the shared fields
' before raising the events with the instance as sender. Cancelar only asks the client to stop,
' and the flags change later, when DownloadCompleted sees the cancelled result.
Imports System.ComponentModel
Imports System.Net

Public Class Download

#Region "Atributos"

    Private _webClient As WebClient
    Private _URL As String = ""
    Private _Caminho As String = ""
    ''' <summary>
    ''' The proxy is taken once per instance from RetornaProxy and handed to the client in the
    ''' constructor.
    ''' </summary>
    Private _Proxy As IWebProxy = RetornaProxy()

    Private _TamanhoDownload As Long = 0
    Private _BytesRecebidos As Long = 0
    Private _Porcentagem As Integer = 0
    ''' <summary>
    ''' Starts at -1, which no reported percentage equals, so the first progress callback always
    ''' raises ProgressoDownload, even at 0%.
    ''' </summary>
    Private _PorcentagemAnterior As Integer = -1
    Private _Velocidade As Double = 0
    Private _TempoRestante As Integer = 0
    Private _DataInicio As Date = Now

    Private _DownloadExecucao As Boolean = False
    Private _DownloadCancelado As Boolean = False
    Private _DownloadConcluido As Boolean = False
    Private _ErroDownload As Boolean = False

    Public Event ProgressoDownload(sender As Download)
    Public Event DownloadCompleto(sender As Download)
    Public Event DownloadInterrompido(sender As Download)
#End Region

#Region "Propriedades"

    Public Property URL As String
        Set(value As String)
            _URL = value
        End Set
        Get
            Return _URL
        End Get
    End Property

    Public Property Caminho As String
        Set(value As String)
            _Caminho = value
        End Set
        Get
            Return _Caminho
        End Get
    End Property

    Public ReadOnly Property TamanhoDownload As Long
        Get
            Return _TamanhoDownload
        End Get
    End Property

    Public ReadOnly Property BytesRecebidos As Long
        Get
            Return _BytesRecebidos
        End Get
    End Property

    Public ReadOnly Property Porcentagem As Integer
        Get
            Return _Porcentagem
        End Get
    End Property

    Public ReadOnly Property Velocidade As Double
        Get
            Return _Velocidade
        End Get
    End Property

    Public ReadOnly Property TempoRestante As Integer
        Get
            Return _TempoRestante
        End Get
    End Property

    Public ReadOnly Property DownloadConcluido As Boolean
        Get
            Return _DownloadConcluido
        End Get
    End Property

    Public ReadOnly Property DownloadCancelado As Boolean
        Get
            Return _DownloadCancelado
        End Get
    End Property

    Public ReadOnly Property DownloadExecucao As Boolean
        Get
            Return _DownloadExecucao
        End Get
    End Property

    Public ReadOnly Property ErroDownload As Boolean
        Get
            Return _ErroDownload
        End Get
    End Property

#End Region

#Region "Construtores"

    Public Sub New()

        _webClient = New WebClient()
        _webClient.Proxy = _Proxy

        AddHandler _webClient.DownloadProgressChanged, New DownloadProgressChangedEventHandler(AddressOf ProgressChanged)
        AddHandler _webClient.DownloadFileCompleted, New AsyncCompletedEventHandler(AddressOf DownloadCompleted)
    End Sub

#End Region

#Region "Métodos/Funções"

    Public Sub Iniciar()
        ' Both properties must be non-empty; otherwise the run is flagged as failed and cancelled
        ' and an exception is thrown before the client is used.
        If _URL <> "" AndAlso _Caminho <> "" Then
            Try
                _Porcentagem = 0
                _PorcentagemAnterior = -1
                _Velocidade = 0
                _TempoRestante = 0
                _DataInicio = Now

                _DownloadExecucao = True
                _DownloadCancelado = False
                _DownloadConcluido = False
                _ErroDownload = False

                ' Returns at once; progress and completion arrive through the handlers wired in
                ' the constructor, while a malformed URL makes the Uri constructor throw into the
                ' Catch below.
                _webClient.DownloadFileAsync(New Uri(_URL), _Caminho)
            Catch ex As System.Exception
                _DownloadExecucao = False
                _DownloadCancelado = True
                _ErroDownload = True
                Throw ex
            End Try
        Else
            _DownloadExecucao = False
            _DownloadCancelado = True
            _ErroDownload = True
            Throw New System.Exception("As propriedades URL e CAMINHO não podem estar em branco!")
        End If
    End Sub

    Public Sub Cancelar()
        ' Only requests cancellation; DownloadCompleted later receives Cancelled and raises
        ' DownloadInterrompido.
        _webClient.CancelAsync()
    End Sub

    Private Sub ProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)

        _TamanhoDownload = e.TotalBytesToReceive
        _BytesRecebidos = e.BytesReceived
        _Porcentagem = e.ProgressPercentage
        ' Average bytes per second since Iniciar, so 5,000,000 bytes after 10 s gives 500,000.
        ' With no elapsed time, Double division yields NaN or infinity instead of throwing.
        _Velocidade = CDbl(_BytesRecebidos) / CDbl(Now.Subtract(_DataInicio).TotalSeconds)
        If _Velocidade > 0 Then
            ' Seconds left at that average: with 20,000,000 total, (20,000,000 - 5,000,000) /
            ' 500,000 = 30. A NaN speed fails the test and gives 0.
            _TempoRestante = CInt((CDbl(_TamanhoDownload) - CDbl(_BytesRecebidos)) / _Velocidade)
        Else
            _TempoRestante = 0
        End If

        ' The event fires once per distinct percentage value rather than on every client callback.
        If _PorcentagemAnterior <> _Porcentagem Then
            _PorcentagemAnterior = _Porcentagem
            RaiseEvent ProgressoDownload(Me)
        End If
    End Sub

    Private Sub DownloadCompleted(sender As Object, e As AsyncCompletedEventArgs)
        ' An error is only flagged here. When it was not a cancellation, the block below still
        ' marks the download complete, so DownloadCompleto handlers need to check ErroDownload.
        If e.Error IsNot Nothing Then _ErroDownload = True

        If e.Cancelled Then
            _webClient.Dispose()
            _DownloadExecucao = False
            _DownloadCancelado = True
            RaiseEvent DownloadInterrompido(Me)
        End If

        ' Iniciar clears this flag, so only the cancellation branch above can skip completion in
        ' the current run.
        If Not _DownloadCancelado Then
            _Porcentagem = 100
            _PorcentagemAnterior = 100
            _TempoRestante = 0

            _DownloadExecucao = False
            _DownloadCancelado = False
            _DownloadConcluido = True

            RaiseEvent DownloadCompleto(Me)
        End If
    End Sub

#End Region

End Class
