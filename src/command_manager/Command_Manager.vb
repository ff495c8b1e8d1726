' Client-side SOAP proxy: the class derives from SoapHttpClientProtocol, so each web method is
' invoked over HTTP through the base class, against the URL held in its Url property. The
' constructor reads the endpoint from application settings. The shadowed Url and
' UseDefaultCredentials properties then work together through one private flag. Default Windows
' credentials are switched on automatically for a local file-system endpoint. They are switched
' off again when the endpoint moves to a non-local address, unless a caller chose the credential
' setting explicitly. The SendOrPostCallback fields and the public Completed events form
' per-operation pairs, keyed by the operation name.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace command_manager
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Command_ManagerSoap", [Namespace]:="https://services.example/commands")>  _
    Partial Public Class Command_Manager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One SendOrPostCallback slot per remote operation, named after it. Each slot starts as
        ''' Nothing, like any reference field, and is private, so only code inside this class can
        ''' fill or read it. The naming lets a maintainer match each slot to its operation and to
        ''' the Completed event of the same stem.
        ''' </summary>
        Private ListaPrioridadeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StatusMensagemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SolicitaParametroOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaComandoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaComando1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaComando2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoHorimetroEquipamentoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoHorimetroCalampOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoHorimetroSuntechOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoHorimetroMXT140OperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoOdometroEquipamentoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoOdometroCalampOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoOdometroSuntechOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoSuntechOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RetornaIdEquipamentoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoOdometroMXT140OperationCompleted As System.Threading.SendOrPostCallback
        
        Private AtivaOdometroRPMPulsoMXT140OperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoOdometroPulsoMXT140OperationCompleted As System.Threading.SendOrPostCallback
        
        Private AtivaCalculoOdometroIgnOffMXT140OperationCompleted As System.Threading.SendOrPostCallback
        
        Private AtivaIgnicaoVirtualMXT140OperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoImobilizadorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoTelemetriaCalampOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoTelemetriaSuntechOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoVelocidadeSuntechOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoTelemetriaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoRPMOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoFaixaRPMOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoTempoMaxFaixaRPMOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoOdometroOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AtivaTelemetriaMxtOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConfiguraTelemetriaMxtOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoIButtonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoIButtonSuntechOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LimpaConfiguracaoIButtonSuntechOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LimpaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaComandoRS232SuntechOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoMovimentacaoIndevidaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoWakeUpOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SolicitaPosicaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RestauraConfiguracaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoEntradaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoSaidaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoTelemetriaGPSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AjustaOdometroGPSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EmbarcaCercaAlvoGrupoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EmbarcaCercaAlvoGrupoLoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AtivaDesativaCercaAlvoCalAmpOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoIdentificacaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoOperacionalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoOperacionalSinistroOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoAPNOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoAcelerometroPortatilQuantaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoGestaoEnergiaPortatilQuantaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoEntradaLinearOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoHibridoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaDadosTempoHibridoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ApagaFormulariosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AlteraGrupoFormulariosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoTelemetriaMaxtrackOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaFormulariosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaFormularios1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaFormularios2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaDadosFormulariosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaDadosFormularios1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private LimpaCercaRotaVeiculoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaCercaRotaVeiculoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AtivaCercaRotaVeiculoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DesativaCercaRotaVeiculoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LimpaCercaAlvoVeiculoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaCercaAlvoVeiculo_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaCercaAlvoVeiculoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GeraContraSenhaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DesligaMXTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LigaDesligaLEDMXTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AlteraIntervaloPosicaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AlteraIntervaloDeteccaoSensorMovimentoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ResetMXTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AlteraIntervaloConsideraMovimento_ParadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DesativaPanicoMaxtrackOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials counts as chosen by a caller. True means the Url
        ''' setter must leave the credential setting alone. False means the current value was
        ''' applied automatically for a local endpoint and may be reverted.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds the proxy with its endpoint taken from settings and the credential flag in a
        ''' known state. Assigning through Me.Url runs the shadowed setter below rather than the
        ''' base property directly.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The value comes from the application's settings entry, so changing the endpoint
            ' needs no code change. Callers can still replace it afterwards through the Url
            ' property.
            Me.Url = My.Settings.UrlCommandManager
            ' A local file-system endpoint gets default credentials turned on. Any other endpoint
            ' keeps the base class default.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The shadowed UseDefaultCredentials setter on the previous line has just set the
                ' flag to true. Resetting it here marks the choice as automatic, so a later switch
                ' to a remote Url can undo it. Swapping these two lines would leave the flag true
                ' and lock default credentials on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is set to true even though no caller set
                ' credentials. As a result, later Url changes never alter UseDefaultCredentials
                ' for a proxy built this way.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that credential handling can react when the endpoint changes.
        ''' Code holding the object as SoapHttpClientProtocol reaches the base property and skips
        ''' this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold. The old URL (MyBase.Url, read before it is
                ' overwritten) is local, the credential choice was automatic, and the new value is
                ' not local. Example: construct with a local path, giving default credentials on
                ' and the flag false, then assign a remote address. The test passes and
                ' credentials are turned off. If the caller had set UseDefaultCredentials
                ' themselves in between, the flag is true and nothing changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly instead of the shadowed one. This keeps
                    ' the flag false, so the credential state is still treated as automatic.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the check, because the check must compare the previous URL
                ' with the incoming value.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that every assignment from outside the class is recorded as
        ''' an explicit choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment sets the flag, even one that re-applies the current value. From
                ' then on the Url setter no longer changes credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' The four events in this part of the class carry the operation names of the first four
        ''' callback fields. Each uses its own handler delegate type, named after the operation.
        ''' </summary>
        Public Event ListaPrioridadeCompleted As ListaPrioridadeCompletedEventHandler
        
        Public Event StatusMensagemCompleted As StatusMensagemCompletedEventHandler
        
        Public Event SolicitaParametroCompleted As SolicitaParametroCompletedEventHandler
        
        Public Event EnviaComandoCompleted As EnviaComandoCompletedEventHandler
        
    End Class
    
End Namespace
