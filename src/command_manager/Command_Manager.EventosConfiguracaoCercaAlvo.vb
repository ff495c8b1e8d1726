Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace command_manager

    Partial Public Class Command_Manager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        '''<remarks/>
        Public Event RestauraConfiguracaoCompleted As RestauraConfiguracaoCompletedEventHandler

        '''<remarks/>
        Public Event EnviaConfiguracaoEntradaCompleted As EnviaConfiguracaoEntradaCompletedEventHandler

        '''<remarks/>
        Public Event EnviaConfiguracaoSaidaCompleted As EnviaConfiguracaoSaidaCompletedEventHandler

        '''<remarks/>
        Public Event EnviaConfiguracaoTelemetriaGPSCompleted As EnviaConfiguracaoTelemetriaGPSCompletedEventHandler

        '''<remarks/>
        Public Event AjustaOdometroGPSCompleted As AjustaOdometroGPSCompletedEventHandler

        '''<remarks/>
        Public Event EmbarcaCercaAlvoGrupoCompleted As EmbarcaCercaAlvoGrupoCompletedEventHandler

        '''<remarks/>
        Public Event EmbarcaCercaAlvoGrupoLoteCompleted As EmbarcaCercaAlvoGrupoLoteCompletedEventHandler

        '''<remarks/>
        Public Event AtivaDesativaCercaAlvoCalAmpCompleted As AtivaDesativaCercaAlvoCalAmpCompletedEventHandler

        '''<remarks/>
        Public Event EnviaConfiguracaoIdentificacaoCompleted As EnviaConfiguracaoIdentificacaoCompletedEventHandler

        '''<remarks/>
        Public Event EnviaConfiguracaoOperacionalCompleted As EnviaConfiguracaoOperacionalCompletedEventHandler

        '''<remarks/>
        Public Event EnviaConfiguracaoOperacionalSinistroCompleted As EnviaConfiguracaoOperacionalSinistroCompletedEventHandler

        '''<remarks/>
        Public Event EnviaConfiguracaoAPNCompleted As EnviaConfiguracaoAPNCompletedEventHandler

        '''<remarks/>
        Public Event EnviaConfiguracaoAcelerometroPortatilQuantaCompleted As EnviaConfiguracaoAcelerometroPortatilQuantaCompletedEventHandler

        '''<remarks/>
        Public Event EnviaConfiguracaoGestaoEnergiaPortatilQuantaCompleted As EnviaConfiguracaoGestaoEnergiaPortatilQuantaCompletedEventHandler

        '''<remarks/>
        Public Event EnviaConfiguracaoEntradaLinearCompleted As EnviaConfiguracaoEntradaLinearCompletedEventHandler

        '''<remarks/>
        Public Event EnviaConfiguracaoHibridoCompleted As EnviaConfiguracaoHibridoCompletedEventHandler

        '''<remarks/>
        Public Event EnviaDadosTempoHibridoCompleted As EnviaDadosTempoHibridoCompletedEventHandler

        '''<remarks/>
        Public Event ApagaFormulariosCompleted As ApagaFormulariosCompletedEventHandler

    End Class

End Namespace
