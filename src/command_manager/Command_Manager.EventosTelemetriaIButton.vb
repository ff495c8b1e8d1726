' Declares public events on the Command_Manager SOAP client class, each typed by its own handler
' delegate so a subscriber gets that operation's own arguments. Option Strict Off allows late
' binding and implicit narrowing conversions in this part, while Option Explicit On still requires
' every variable to be declared.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace command_manager
    
    Partial Public Class Command_Manager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' A handler attached with AddHandler or Handles must match the delegate's signature; with
        ''' no handler attached, RaiseEvent on this event does nothing.
        ''' </summary>
        Public Event EnviaConfiguracaoTelemetriaSuntechCompleted As EnviaConfiguracaoTelemetriaSuntechCompletedEventHandler
        
        Public Event EnviaConfiguracaoVelocidadeSuntechCompleted As EnviaConfiguracaoVelocidadeSuntechCompletedEventHandler
        
        Public Event EnviaConfiguracaoTelemetriaCompleted As EnviaConfiguracaoTelemetriaCompletedEventHandler
        
        Public Event EnviaConfiguracaoRPMCompleted As EnviaConfiguracaoRPMCompletedEventHandler
        
        Public Event EnviaConfiguracaoFaixaRPMCompleted As EnviaConfiguracaoFaixaRPMCompletedEventHandler
        
        Public Event EnviaConfiguracaoTempoMaxFaixaRPMCompleted As EnviaConfiguracaoTempoMaxFaixaRPMCompletedEventHandler
        
        Public Event EnviaConfiguracaoOdometroCompleted As EnviaConfiguracaoOdometroCompletedEventHandler
        
        Public Event AtivaTelemetriaMxtCompleted As AtivaTelemetriaMxtCompletedEventHandler
        
        Public Event ConfiguraTelemetriaMxtCompleted As ConfiguraTelemetriaMxtCompletedEventHandler
        
        Public Event EnviaConfiguracaoIButtonCompleted As EnviaConfiguracaoIButtonCompletedEventHandler
        
        Public Event EnviaConfiguracaoIButtonSuntechCompleted As EnviaConfiguracaoIButtonSuntechCompletedEventHandler
        
        Public Event LimpaConfiguracaoIButtonSuntechCompleted As LimpaConfiguracaoIButtonSuntechCompletedEventHandler
        
        Public Event EnviaConfiguracaoCartaoTecladoSINNAIRFIDCompleted As EnviaConfiguracaoCartaoTecladoSINNAIRFIDCompletedEventHandler
        
        Public Event LimpaConfiguracaoCartaoTecladoSINNAIRFIDCompleted As LimpaConfiguracaoCartaoTecladoSINNAIRFIDCompletedEventHandler
        
        Public Event EnviaComandoRS232SuntechCompleted As EnviaComandoRS232SuntechCompletedEventHandler
        
        Public Event EnviaConfiguracaoMovimentacaoIndevidaCompleted As EnviaConfiguracaoMovimentacaoIndevidaCompletedEventHandler
        
        Public Event EnviaConfiguracaoWakeUpCompleted As EnviaConfiguracaoWakeUpCompletedEventHandler
        
        ''' <summary>
        ''' Each event keeps its own handler list, so subscribing to one does not deliver the
        ''' others.
        ''' </summary>
        Public Event SolicitaPosicaoCompleted As SolicitaPosicaoCompletedEventHandler
    End Class
    
End Namespace
