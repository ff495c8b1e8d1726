' Declares public completion events on a partial SOAP client class that inherits
' SoapHttpClientProtocol, with one event per remote operation. Each event is typed by a delegate
' named after that operation, so any handler attached to it must match that delegate's signature.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace command_manager

    Partial Public Class Command_Manager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' EnviaComando1 and EnviaComando2 each have their own event, so a handler attached to one
        ''' is not called for the other.
        ''' </summary>
        Public Event EnviaComando1Completed As EnviaComando1CompletedEventHandler

        Public Event EnviaComando2Completed As EnviaComando2CompletedEventHandler

        ''' <summary>
        ''' Horimetro configuration has one Equipamento event and one each for Calamp, Suntech and
        ''' MXT140.
        ''' </summary>
        Public Event EnviaConfiguracaoHorimetroEquipamentoCompleted As EnviaConfiguracaoHorimetroEquipamentoCompletedEventHandler

        Public Event EnviaConfiguracaoHorimetroCalampCompleted As EnviaConfiguracaoHorimetroCalampCompletedEventHandler

        Public Event EnviaConfiguracaoHorimetroSuntechCompleted As EnviaConfiguracaoHorimetroSuntechCompletedEventHandler

        Public Event EnviaConfiguracaoHorimetroMXT140Completed As EnviaConfiguracaoHorimetroMXT140CompletedEventHandler

        ''' <summary>
        ''' The Odometro group mirrors the Horimetro group, but its MXT140 event is declared
        ''' separately, further down.
        ''' </summary>
        Public Event EnviaConfiguracaoOdometroEquipamentoCompleted As EnviaConfiguracaoOdometroEquipamentoCompletedEventHandler

        Public Event EnviaConfiguracaoOdometroCalampCompleted As EnviaConfiguracaoOdometroCalampCompletedEventHandler

        Public Event EnviaConfiguracaoOdometroSuntechCompleted As EnviaConfiguracaoOdometroSuntechCompletedEventHandler

        Public Event EnviaConfiguracaoSuntechCompleted As EnviaConfiguracaoSuntechCompletedEventHandler

        ''' <summary>
        ''' This is the only event here named for a lookup rather than a send or activation.
        ''' </summary>
        Public Event RetornaIdEquipamentoCompleted As RetornaIdEquipamentoCompletedEventHandler

        Public Event EnviaConfiguracaoOdometroMXT140Completed As EnviaConfiguracaoOdometroMXT140CompletedEventHandler

        ''' <summary>
        ''' The MXT140 Ativa events and the pulse configuration event sit beside the MXT140 odometer
        ''' event.
        ''' </summary>
        Public Event AtivaOdometroRPMPulsoMXT140Completed As AtivaOdometroRPMPulsoMXT140CompletedEventHandler

        Public Event EnviaConfiguracaoOdometroPulsoMXT140Completed As EnviaConfiguracaoOdometroPulsoMXT140CompletedEventHandler

        Public Event AtivaCalculoOdometroIgnOffMXT140Completed As AtivaCalculoOdometroIgnOffMXT140CompletedEventHandler

        Public Event AtivaIgnicaoVirtualMXT140Completed As AtivaIgnicaoVirtualMXT140CompletedEventHandler

        Public Event EnviaConfiguracaoImobilizadorCompleted As EnviaConfiguracaoImobilizadorCompletedEventHandler

        Public Event EnviaConfiguracaoTelemetriaCalampCompleted As EnviaConfiguracaoTelemetriaCalampCompletedEventHandler

    End Class

End Namespace
