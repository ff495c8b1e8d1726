Namespace command_manager
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoImobilizadorCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoImobilizadorCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoMovimentacaoIndevidaCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoMovimentacaoIndevidaCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoOdometroCalampCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoOdometroCalampCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoOdometroCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoOdometroCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoOdometroEquipamentoCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoOdometroEquipamentoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoOdometroMXT140CompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoOdometroMXT140CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoOdometroPulsoMXT140CompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoOdometroPulsoMXT140CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoOdometroSuntechCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoOdometroSuntechCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoOperacionalCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoOperacionalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoOperacionalSinistroCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoOperacionalSinistroCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoRPMCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoRPMCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoSaidaCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoSaidaCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoSuntechCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoSuntechCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoTelemetriaCalampCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoTelemetriaCalampCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoTelemetriaCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoTelemetriaCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoTelemetriaGPSCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoTelemetriaGPSCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoTelemetriaMaxtrackCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoTelemetriaMaxtrackCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoTelemetriaSuntechCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoTelemetriaSuntechCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoTemperaturaCalampCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoTemperaturaCalampCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoTempoMaxFaixaRPMCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoTempoMaxFaixaRPMCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoVelocidadeSuntechCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoVelocidadeSuntechCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoWakeUpCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoWakeUpCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaDadosFormularios1CompletedEventHandler(ByVal sender As Object, ByVal e As EnviaDadosFormularios1CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaDadosFormulariosCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaDadosFormulariosCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaDadosTempoHibridoCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaDadosTempoHibridoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaEquipamentoPULSCalampCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaEquipamentoPULSCalampCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaFormularios1CompletedEventHandler(ByVal sender As Object, ByVal e As EnviaFormularios1CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaFormularios2CompletedEventHandler(ByVal sender As Object, ByVal e As EnviaFormularios2CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaFormulariosCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaFormulariosCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub GeraContraSenhaCompletedEventHandler(ByVal sender As Object, ByVal e As GeraContraSenhaCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub LigaDesligaLEDMXTCompletedEventHandler(ByVal sender As Object, ByVal e As LigaDesligaLEDMXTCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub LimpaCercaAlvoVeiculoCompletedEventHandler(ByVal sender As Object, ByVal e As LimpaCercaAlvoVeiculoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub LimpaCercaRotaVeiculoCompletedEventHandler(ByVal sender As Object, ByVal e As LimpaCercaRotaVeiculoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub LimpaConfiguracaoCartaoTecladoSINNAIRFIDCompletedEventHandler(ByVal sender As Object, ByVal e As LimpaConfiguracaoCartaoTecladoSINNAIRFIDCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub LimpaConfiguracaoIButtonSuntechCompletedEventHandler(ByVal sender As Object, ByVal e As LimpaConfiguracaoIButtonSuntechCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub ListaPrioridadeCompletedEventHandler(ByVal sender As Object, ByVal e As ListaPrioridadeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub ResetMXTCompletedEventHandler(ByVal sender As Object, ByVal e As ResetMXTCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub RestauraConfiguracaoCompletedEventHandler(ByVal sender As Object, ByVal e As RestauraConfiguracaoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub RetornaIPExternoCompletedEventHandler(ByVal sender As Object, ByVal e As RetornaIPExternoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub RetornaIdEquipamentoCompletedEventHandler(ByVal sender As Object, ByVal e As RetornaIdEquipamentoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub SolicitaParametroCompletedEventHandler(ByVal sender As Object, ByVal e As SolicitaParametroCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub SolicitaPosicaoCompletedEventHandler(ByVal sender As Object, ByVal e As SolicitaPosicaoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub SolicitaVersaoArquivoCercaCalampCompletedEventHandler(ByVal sender As Object, ByVal e As SolicitaVersaoArquivoCercaCalampCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub StatusMensagemCompletedEventHandler(ByVal sender As Object, ByVal e As StatusMensagemCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub ValidaLoginSWDalredexCompletedEventHandler(ByVal sender As Object, ByVal e As ValidaLoginSWDalredexCompletedEventArgs)
End Namespace
