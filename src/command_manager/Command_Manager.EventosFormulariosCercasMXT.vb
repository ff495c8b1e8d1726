Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace command_manager
    
    Partial Public Class Command_Manager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event AlteraGrupoFormulariosCompleted As AlteraGrupoFormulariosCompletedEventHandler
        
        '''<remarks/>
        Public Event EnviaConfiguracaoTelemetriaMaxtrackCompleted As EnviaConfiguracaoTelemetriaMaxtrackCompletedEventHandler
        
        '''<remarks/>
        Public Event EnviaFormulariosCompleted As EnviaFormulariosCompletedEventHandler
        
        '''<remarks/>
        Public Event EnviaFormularios1Completed As EnviaFormularios1CompletedEventHandler
        
        '''<remarks/>
        Public Event EnviaFormularios2Completed As EnviaFormularios2CompletedEventHandler
        
        '''<remarks/>
        Public Event EnviaDadosFormulariosCompleted As EnviaDadosFormulariosCompletedEventHandler
        
        '''<remarks/>
        Public Event EnviaDadosFormularios1Completed As EnviaDadosFormularios1CompletedEventHandler
        
        '''<remarks/>
        Public Event LimpaCercaRotaVeiculoCompleted As LimpaCercaRotaVeiculoCompletedEventHandler
        
        '''<remarks/>
        Public Event EnviaCercaRotaVeiculoCompleted As EnviaCercaRotaVeiculoCompletedEventHandler
        
        '''<remarks/>
        Public Event AtivaCercaRotaVeiculoCompleted As AtivaCercaRotaVeiculoCompletedEventHandler
        
        '''<remarks/>
        Public Event DesativaCercaRotaVeiculoCompleted As DesativaCercaRotaVeiculoCompletedEventHandler
        
        '''<remarks/>
        Public Event LimpaCercaAlvoVeiculoCompleted As LimpaCercaAlvoVeiculoCompletedEventHandler
        
        '''<remarks/>
        Public Event EnviaCercaAlvoVeiculo_NewCompleted As EnviaCercaAlvoVeiculo_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event EnviaCercaAlvoVeiculoCompleted As EnviaCercaAlvoVeiculoCompletedEventHandler
        
        '''<remarks/>
        Public Event GeraContraSenhaCompleted As GeraContraSenhaCompletedEventHandler
        
        '''<remarks/>
        Public Event DesligaMXTCompleted As DesligaMXTCompletedEventHandler
        
        '''<remarks/>
        Public Event LigaDesligaLEDMXTCompleted As LigaDesligaLEDMXTCompletedEventHandler
        
        '''<remarks/>
        Public Event AlteraIntervaloPosicaoCompleted As AlteraIntervaloPosicaoCompletedEventHandler
        
        '''<remarks/>
        Public Event AlteraIntervaloDeteccaoSensorMovimentoCompleted As AlteraIntervaloDeteccaoSensorMovimentoCompletedEventHandler
        
        '''<remarks/>
        Public Event ResetMXTCompleted As ResetMXTCompletedEventHandler
        
    End Class
    
End Namespace
