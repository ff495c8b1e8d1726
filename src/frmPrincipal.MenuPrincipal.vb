' Dispatches clicks from the main window's menu: one handler reads the clicked item's Name and
' then opens the matching window, runs a logoff, or shows or hides points of interest. Only items
' without a submenu act, and a wait cursor is shown while the chosen branch runs. Registration
' items and most operation items open modal dialogs that are disposed as soon as they close, while
' query and report items open modeless windows and return at once. Query windows get a stored
' procedure name, a parameter list that always starts with the form's idUsuario, a list of sort
' fields and, optionally, a list of columns to hide, all passed through PassaDados before Show.
' State shared with the rest of the form includes idUsuario, grdVeiculo, blnMostraPOI and the
' FlagAdm and FlagUsuarioInterno flags.
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

#Region "TelaPrincipal"

#Region "MenuPrincipal"

    '''------------------------------------------------------------------------------------
    ''' <summary>
    ''' Função de acionamento de opção do Menu Principal
    ''' </summary>
    ''' <param name="sender">Objeto de origem</param>
    ''' <param name="e">Parâmetros de entrada</param>
    '''------------------------------------------------------------------------------------
    Private Sub mnuPrincipal_Click(sender As Object, e As EventArgs)
        ' The sender is cast with DirectCast, so the handler must only be attached to
        ' ToolStripMenuItem Click events; any other sender type raises InvalidCastException before
        ' anything else runs. The method has no Handles clause, so it runs only for items whose
        ' Click event is wired to it with AddHandler, and all such items share this one dispatch
        ' by Name.
        Dim itembarra As ToolStripMenuItem
        itembarra = DirectCast(sender, ToolStripMenuItem)

        ' Items that own a submenu are skipped entirely, so clicking a parent entry only opens its
        ' dropdown; only leaf items, with zero DropDownItems, reach the Select Case. Adding a
        ' child item under an entry that is listed below would therefore stop that entry's branch
        ' from ever running.
        If itembarra.DropDownItems.Count <= 0 Then
            ' The wait cursor is set on this form only. For modal branches it stays in place over
            ' the main window until the dialog closes, because ShowDialog blocks. For modeless
            ' branches Show returns immediately, so the arrow comes back almost at once. No
            ' Try/Finally surrounds the dispatch, so the arrow is restored only when the branch
            ' returns normally.
            Me.Cursor = Cursors.WaitCursor

            ' Dispatch uses the item's Name, not its Text, so renaming a menu item in the designer
            ' also means renaming the matching Case string; the comparison follows the project's
            ' Option Compare setting. Names are grouped by prefix: Cad_ for registrations, Ope_
            ' for operations, Con_ for queries and Rel_ for reports, and any name not listed falls
            ' through to Case Else.
            Select Case itembarra.Name

                ' Cadastros
                Case "Cad_Usuario"
                    ' Each registration branch creates a new form instance, shows it modally and
                    ' then disposes it. A form shown with ShowDialog is only hidden when closed,
                    ' not disposed, so the explicit Dispose releases its window handle and
                    ' controls. Because a new instance is built on every click, nothing from a
                    ' previous opening carries over into the next one.
                    Dim objCadastro As New frmUsuario
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Motorista"
                    Dim objCadastro As New frmMotorista
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Veiculo"
                    Dim objCadastro As New frmVeiculo
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Telemetria_GPS"
                    Dim objCadastro As New frmTelemetriaGPS
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Alerta_Sensor"
                    Dim objCadastro As New frmAlertaSensor
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Alerta_Velocidade"
                    Dim objCadastro As New frmAlertaVelocidade
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Cerca_Alvo"
                    Dim objCadastro As New frmCercaAlvo
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Cerca_Tempo_Limite"
                    Dim objCadastro As New frmCercaTempoLimite
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Cerca_Logradouro"
                    Dim objCadastro As New frmCercaLogradouro
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Cerca_Poligonal"
                    Dim objCadastro As New frmCercaPoligonal
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Cerca_Rota_Deslocamento"
                    Dim objCadastro As New frmCercaRotaDeslocamento
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Alerta_VeiculoSemMotorista"
                    Dim objCadastro As New frmAlertasVeiculosSemMotorista
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Alerta_Temperatura"
                    Dim objCadastro As New frmAlertaTemperatura
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_POI"
                    Dim objCadastro As New frmPontoInteresse
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_PGR_Embarcador_Regiao"
                    Dim objCadastro As New frmPGR
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_ListaMotorista"
                    Dim objCadastro As New frmListaMotorista
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Grupo"
                    Dim objCadastro As New frmGrupo
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Gerenciadora_Risco"
                    Dim objCadastro As New frmGerenciadoraRisco
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Associacao_Veiculo"
                    Dim objCadastro As New frmAssociacaoVeiculo
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Preferencia_Usuario"
                    Dim objCadastro As New frmPreferenciaUsuario
                    ' grdVeiculo is handed to the preferences dialog through PassaDados before
                    ' ShowDialog, so the dialog already holds the grid when its Load runs.
                    objCadastro.PassaDados(grdVeiculo)
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                    ' Configuration is reloaded only after the dialog has closed and been
                    ' disposed, so any preferences it stored are read back into the main form. The
                    ' DialogResult is not checked, so the reload also runs when the user closes
                    ' the dialog without saving.
                    CarregaConfiguracaoSistema()
                Case "Cad_Lista_Comandos"
                    Dim objCadastro As New frmCadListaComandos
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Agendamento_Relatorio"
                    Dim objCadastro As New frmAgendamentoRelatorio
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Esp_Automatico"
                    Dim objCadastro As New frmEspelhamentoAutomatico
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Cad_Ace_Esp_Automatico"
                    Dim objCadastro As New frmAceiteEspelhamentoAutomatico
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()

                Case "Ope_Efetuar_Logoff"
                    ' Logoff is done by LogoffUsuario on this form itself, and no window is
                    ' created in this branch.
                    LogoffUsuario()
                Case "Ope_Enviar_Comando"
                    Dim objCadastro As New frmEnvioComando
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Enviar_Mensagem"
                    Dim objCadastro As New frmEnvioMensagem
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Comando_Lote"
                    Dim objCadastro As New frmComandoLote
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Associar_Motorista"
                    Dim objCadastro As New frmAssociarMotoristaVeiculo
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Solicitar_Posicao"
                    Dim objCadastro As New frmSolicitacaoPosicao
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Solicitar_Revisao"
                    Dim objCadastro As New frmRevisaoManutencaoVeiculos
                    ' Revision requests and maintenance reports share
                    ' frmRevisaoManutencaoVeiculos. The two Boolean arguments are the only
                    ' difference: (False, True) here and (True, False) in the next branch. They
                    ' are set through PassaDados before ShowDialog, so the form holds them before
                    ' it loads.
                    objCadastro.PassaDados(False, True)
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Informar_Manutencao"
                    Dim objCadastro As New frmRevisaoManutencaoVeiculos
                    ' Swapping the two flags relative to the revision branch is what turns the
                    ' shared form into the maintenance variant for this menu entry.
                    objCadastro.PassaDados(True, False)
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Ativar_Desativar_Alerta_Veiculo"
                    Dim objCadastro As New frmAtivaDesativaEntrada
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Inserir_Observacao_Veiculo_Grid"
                    Dim objCadastro As New frmInserirObservacao
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Gerar_Contra_Senha"
                    Dim objCadastro As New frmContraSenha
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Solicitar_Espelhamento"
                    Dim objCadastro As New frmSolicitarEspelhamento
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Aceitar_Espelhamento"
                    Dim objCadastro As New frmAceitarRecusarEncerrarEspelhamento
                    ' Accepting and ending a mirroring share frmAceitarRecusarEncerrarEspelhamento
                    ' and differ only in the integer passed to PassaDados: 0 for this item and 3
                    ' for Ope_Encerrar_Espelhamento. This menu produces no other value for that
                    ' argument.
                    objCadastro.PassaDados(0)
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Encerrar_Espelhamento"
                    Dim objCadastro As New frmAceitarRecusarEncerrarEspelhamento
                    objCadastro.PassaDados(3)
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Trocar_Grupo_Mensagem"
                    Dim objCadastro As New frmTrocaGrupoFormulario
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Embarcar_TelemetriaGPS"
                    Dim objCadastro As New frmEmbarcarTelemetriaGPS
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Embarcar_Itens_PGR"
                    Dim objCadastro As New frmEmbarcarItensPGR
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Embarcar_Macros"
                    Dim objCadastro As New frmEmbarcarMacros
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()
                Case "Ope_Embarcar_ListaMotorista"
                    Dim objCadastro As New frmEmbarcarListaMotorista
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()

                Case "Ope_Exibir_Ponto_Interesse"
                    ' The item's Checked state at the moment Click is raised is copied into the
                    ' form-level blnMostraPOI and then applied by ExibeOcultaPOI, so after each
                    ' click the stored flag matches the menu check mark. No window is opened in
                    ' this branch.
                    blnMostraPOI = itembarra.Checked
                    ExibeOcultaPOI(blnMostraPOI)

                Case "Ope_Logoff_Usuario"
                    ' Only a user with FlagAdm or FlagUsuarioInterno set reaches the logoff
                    ' dialog. Any other user gets an informational message box, and the branch
                    ' ends without creating a form.
                    If FlagAdm = True Or FlagUsuarioInterno = True Then
                        Dim objCadastro As New frmLogoffUsuario
                        objCadastro.ShowDialog()
                        objCadastro.Dispose()
                    Else
                        MessageBox.Show("Está função está disponível apenas para usuários administradores!", "Acesso Não Permitido", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End If

                ' This Case string begins with Oper_, not Ope_ like its neighbours, so the menu
                ' item's Name must use exactly this spelling to reach the branch. Any other
                ' spelling lands in Case Else.
                Case "Oper_Cancelr_Monit_Dedic"
                    Dim objCadastro As New frmCancelarMonitoramentoDedicado
                    objCadastro.ShowDialog()
                    objCadastro.Dispose()

                Case "Con_Espelhamento_Pendente"
                    ' Query branches follow one pattern. A stored procedure name, a parameter
                    ' list, a sort list and, optionally, a hidden-column list are built locally
                    ' and handed to the window's PassaDados, and then the window is shown
                    ' modelessly. Show returns at once and the window is not disposed here, so
                    ' closing it is up to the user. Each click opens another independent window.
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaEspelhamentos"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    ' strParametro is declared without New, its fields are assigned directly, and
                    ' the same variable is reused for every parameter. This relies on
                    ' ParametrosConsulta being a value type, so that each Add stores its own copy
                    ' and later assignments leave the entries already in the list unchanged.
                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    ' Every query branch sends the form's idUsuario as its first parameter,
                    ' @idUsuario.
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@EspelhamentoSolicitado"
                    ' Mirroring status filters are sent as the strings 1 and 0: requested and
                    ' under analysis at 1, and mirrored successfully, cancelled and refused at 0.
                    ' The six parameters go into the list in the order shown.
                    strParametro.Valor = "1"
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@EmAnalise"
                    strParametro.Valor = "1"
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@EspelhadoComSucesso"
                    strParametro.Valor = "0"
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@Cancelado"
                    strParametro.Valor = "0"
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@Recusado"
                    strParametro.Valor = "0"
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    ' Ordenacao, like strParametro, is filled field by field without New and
                    ' relies on CamposAgrupamento being a value type. This window gets a single
                    ' sort field, Cliente ascending.
                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmEspelhamentoPendente
                    ' The six PassaDados arguments are the procedure, the parameters, the sort
                    ' fields, the hidden columns (Nothing when none are hidden), a Boolean and a
                    ' string. Every query branch passes False and an empty string for the last
                    ' two, except Con_Veiculo_Sem_Comunicacao, which passes True and the item's
                    ' Name.
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Show()

                Case "Con_Comando_Pendente"
                    ' Pending commands, messages, position requests, message-group changes and
                    ' fence uploads all call this same procedure. They differ only in
                    ' @CategoriaComando: Comando, Mensagem, SolicitacaoPosicao, TrocaGrupoMensagem
                    ' and EnvioCerca. A new pending category therefore needs its own branch with
                    ' its own category value and caption.
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaComunicacaoEnvioVeiculos"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@CategoriaComando"
                    strParametro.Valor = "Comando"
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    ' Two sort fields are added in order, first Cliente and then Placa, both
                    ' ascending. The second Add reuses the variable after the first value has
                    ' already been stored.
                    Ordenacao.Nome = "Placa"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmComandoPendente
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    ' The caption is set after PassaDados and before Show because
                    ' frmComandoPendente serves several menu items. This Text assignment is the
                    ' only visible difference between those windows.
                    objGrid.Text = "Envios de Comandos Pendentes"
                    objGrid.Show()

                Case "Con_Veiculo_Com_Motorista"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaVeiculosComMotorista"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmVeiculoComMotorista
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    ' Vehicles with and without a driver use separate procedures and windows, but
                    ' both send only @idUsuario and sort only by Cliente.
                    objGrid.Show()

                Case "Con_Veiculo_Sem_Motorista"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaVeiculosSemMotorista"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmVeiculoSemMotorista
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Show()

                Case "Con_Mensagem_Pendente"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaComunicacaoEnvioVeiculos"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@CategoriaComando"
                    strParametro.Valor = "Mensagem"
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Ordenacao.Nome = "Placa"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmComandoPendente
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Text = "Envios de Mensagens Pendentes"
                    objGrid.Show()

                Case "Con_Solicitacao_Posicao_Pendente"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaComunicacaoEnvioVeiculos"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@CategoriaComando"
                    strParametro.Valor = "SolicitacaoPosicao"
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Ordenacao.Nome = "Placa"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmComandoPendente
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Text = "Envios de Solicitações de Posição Pendentes"
                    objGrid.Show()

                Case "Con_Veiculo_Revisao"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaVeiculosRevisao"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmVeiculoRevisao
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Show()

                Case "Con_Eqpto_Portatil"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaPortateis"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@idVeiculo"
                    ' @idVeiculo is fixed at the string 0 for this menu entry, so its value never
                    ' depends on anything selected in the main window.
                    strParametro.Valor = "0"
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmStatusPortateis
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Show()

                Case "Con_Veiculo_Sem_Comunicacao"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaVeiculosSemComunicacaoPorTempo"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmVeiculoSemComunicacao
                    ' This is the only query branch that passes True and a non-empty string to
                    ' PassaDados. The string is the clicked item's Name, which here is always
                    ' Con_Veiculo_Sem_Comunicacao.
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, True, itembarra.Name)
                    objGrid.Show()

                Case "Con_Veiculo_Manutencao"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaVeiculosManutencao"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmVeiculoManutencao
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Show()

                Case "Con_Troca_Grupo_Mensagem_Pendente"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaComunicacaoEnvioVeiculos"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@CategoriaComando"
                    strParametro.Valor = "TrocaGrupoMensagem"
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Ordenacao.Nome = "Placa"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmComandoPendente
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Text = "Envios de Troca de Grupos de Mensagens Pendentes"
                    objGrid.Show()

                Case "Con_Intervalo_Comunicacao_Equipamento"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaTempoPosicaoVeiculos"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    ' The communication-interval window reuses frmComandoPendente with a different
                    ' procedure and no @CategoriaComando. Only the procedure, the single Cliente
                    ' sort and the caption set it apart from the pending-command windows.
                    Dim objGrid As New frmComandoPendente
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Text = "Intervalo de Comunicação dos Equipamentos"
                    objGrid.Show()

                Case "Con_Envio_Cerca_Pendente"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaComunicacaoEnvioVeiculos"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@CategoriaComando"
                    strParametro.Valor = "EnvioCerca"
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Ordenacao.Nome = "Placa"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmComandoPendente
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Text = "Envios de Cercas Eletrônicas Pendentes"
                    objGrid.Show()

                Case "Con_Ultima_Posicao"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaVeiculosUltimaPosicao"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmUltimaPosicao
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Show()

                Case "Con_Ultima_TelemetriaCAN"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaSensorTelemetriaCAN"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Ordenacao.Nome = "Placa"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmTelemetriaCAN
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Show()

                Case "Con_Veic_Pern_Seg"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaVeiculoPernoiteSeguro"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    ' Overnight-parking results are sorted by Última Comunicação descending, while
                    ' most queries here sort by Cliente ascending. The field name, accent
                    ' included, is passed to PassaDados as written.
                    Ordenacao.Nome = "Última Comunicação"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmPernoiteSeguro
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Show()

                Case "Con_Alerta_Aberto"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaAlerta"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Ordenacao.Nome = "Placa"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmAlertaAberto
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Show()

                Case "Con_Mensagem_Nao_Lida"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaMensagens"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@idEquipamento"
                    ' Unread messages are requested with @idEquipamento, @FlagTipo and @FlagLida
                    ' all set to the string 0. Besides the user, only the end of the date range
                    ' varies between calls.
                    strParametro.Valor = "0"
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@FlagTipo"
                    strParametro.Valor = "0"
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@FlagLida"
                    strParametro.Valor = "0"
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@DataInicio"
                    ' The date range runs from a fixed early literal to one day after the current
                    ' moment, so messages stamped later today still fall inside it.
                    strParametro.Valor = "01/01/1900"
                    lstParametros.Add(strParametro)

                    strParametro.Nome = "@DataFim"
                    ' Now.AddDays(1).ToString formats with the current culture, so the text the
                    ' procedure receives for @DataFim follows the machine's regional settings.
                    strParametro.Valor = (Now.AddDays(1)).ToString
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Ordenacao.Nome = "Placa"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim objGrid As New frmMensagemNaoLida
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, Nothing, False, "")
                    objGrid.Show()

                Case "Con_Sensor_Veiculo"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensor"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Ordenacao.Nome = "Placa"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    ' Valor is the only column named for hiding in this window. The hidden-column
                    ' list is passed to PassaDados in place of Nothing.
                    Dim CamposOcultar As New List(Of CamposOcultar)

                    Dim Ocultar As CamposOcultar
                    Ocultar.Nome = "Valor"
                    CamposOcultar.Add(Ocultar)

                    Dim objGrid As New frmSensorVeiculo
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, CamposOcultar, False, "")
                    objGrid.Show()

                Case "Con_Usuario_Online"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaUsuariosOnline"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    ' Online users are sorted by Status descending. The column named idUsuario is
                    ' hidden. That name goes in the hidden-column list, a separate argument from
                    ' the @idUsuario parameter.
                    Ordenacao.Nome = "Status"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim CamposOcultar As New List(Of CamposOcultar)

                    Dim Ocultar As CamposOcultar
                    Ocultar.Nome = "idUsuario"
                    CamposOcultar.Add(Ocultar)

                    Dim objGrid As New frmUsuarioOnline
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, CamposOcultar, False, "")
                    objGrid.Show()

                Case "Con_Chamado_Aberto"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaChamadosAbertos"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    ' Open tickets are sorted by Tempo Restante descending, and the idVeiculo
                    ' column is named for hiding.
                    Ordenacao.Nome = "Tempo Restante"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim CamposOcultar As New List(Of CamposOcultar)

                    Dim Ocultar As CamposOcultar
                    Ocultar.Nome = "idVeiculo"
                    CamposOcultar.Add(Ocultar)

                    Dim objGrid As New frmChamadoAberto
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, CamposOcultar, False, "")
                    objGrid.Show()

                Case "Con_Embarque_Cerca_Lote"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaVeiculosembarqueCercaAlvoLote"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim CamposOcultar As New List(Of CamposOcultar)

                    Dim Ocultar As CamposOcultar
                    ' Both embarkation queries, fence targets in batch and IButton, hide idSistema
                    ' and sort only by Cliente ascending.
                    Ocultar.Nome = "idSistema"
                    CamposOcultar.Add(Ocultar)

                    Dim objGrid As New frmEmbarqueCercaAlvoLote
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, CamposOcultar, False, "")
                    objGrid.Show()

                Case "Con_Embarque_IButton"
                    Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaVeiculosEmbarqueIButton"

                    Dim lstParametros As New List(Of ParametrosConsulta)

                    Dim strParametro As ParametrosConsulta
                    strParametro.Nome = "@idUsuario"
                    strParametro.Valor = idUsuario
                    lstParametros.Add(strParametro)

                    Dim CamposOrdenacao As New List(Of CamposAgrupamento)

                    Dim Ordenacao As CamposAgrupamento
                    Ordenacao.Nome = "Cliente"
                    Ordenacao.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                    CamposOrdenacao.Add(Ordenacao)

                    Dim CamposOcultar As New List(Of CamposOcultar)

                    Dim Ocultar As CamposOcultar
                    Ocultar.Nome = "idSistema"
                    CamposOcultar.Add(Ocultar)

                    Dim objGrid As New frmEmbarqueIButton
                    objGrid.PassaDados(strProcedure, lstParametros, CamposOrdenacao, CamposOcultar, False, "")
                    objGrid.Show()

                Case "Rel_Posicao"
                    ' Report branches open modeless windows with Show and return at once. None is
                    ' disposed here, and WinForms disposes a form shown with Show when it is
                    ' closed, so each click simply creates another independent report window.
                    Dim objPeriodo As New frmHistoricoPosicao
                    objPeriodo.Show()

                Case "Rel_Sensor"
                    Dim objSensor As New frmHistoricoSensor
                    objSensor.Show()

                Case "Rel_Alerta_Gerado"
                    Dim objGrid As New frmHistoricoAlerta
                    ' Several report windows take six PassaDados arguments: three strings, a
                    ' fourth string that is 0 or 1 depending on the report, and two Booleans.
                    ' Alert history and alert occurrences pass the same set: two empty strings, 0,
                    ' 1, False, False.
                    objGrid.PassaDados("", "", "0", "1", False, False)
                    objGrid.Show()

                Case "Rel_Mensagem"
                    Dim objMensagem As New frmHistoricoMensagem
                    objMensagem.Show()

                Case "Rel_Comando"
                    Dim objComando As New frmHistoricoComando
                    objComando.Show()

                Case "Rel_Parada"
                    Dim objHistoricoParada As New frmHistoricoParada
                    objHistoricoParada.Show()

                Case "Rel_Utilizacao_Veiculo"
                    Dim objUtilizacao As New frmHistoricoUtilizacao
                    objUtilizacao.Show()

                Case "Rel_Veiculo_Bloqueado"
                    Dim objBloqueio As New frmHistoricoVeiculoBloqueio
                    objBloqueio.Show()

                Case "Rel_Observacao_Veiculo"
                    Dim objObservacao As New frmHistoricoObservacao
                    objObservacao.Show()

                Case "Rel_Contra_Senha"
                    Dim objGrid As New frmHistoricoContraSenha
                    objGrid.Show()

                Case "Rel_Espelhamento"
                    Dim objGrid As New frmHistoricoEspelhamento
                    objGrid.Show()

                Case "Rel_Troca_Grupo_Mensagem"
                    Dim objGrid As New frmHistoricoTrocaGrupoMensagem
                    objGrid.Show()

                Case "Rel_Ocorrencia_Alerta"
                    Dim objGrid As New frmHistoricoOcorrenciaAlerta
                    objGrid.PassaDados("", "", "0", "1", False, False)
                    objGrid.Show()

                Case "Rel_Ranking_Motorista"
                    Dim objGrid As New frmRankingMotorista
                    ' Driver and vehicle rankings share frmRankingMotorista. The fifth argument,
                    ' False here and True in Rel_Ranking_Veiculo, is the only difference between
                    ' the two menu entries.
                    objGrid.PassaDados("", "", "", "1", False, False)
                    objGrid.Show()

                Case "Rel_Ranking_Veiculo"
                    Dim objGrid As New frmRankingMotorista
                    objGrid.PassaDados("", "", "", "1", True, False)
                    objGrid.Show()

                Case "Rel_Hist_Sensor_Temperatura"
                    Dim objGrid As New frmHistoricoSensoresTemperatura
                    ' Temperature history, speed alerts, logbook, telemetry, consolidated
                    ' temperature and daily journey all pass three empty strings, 0, False and
                    ' True. The last Boolean is True only in these six report branches.
                    objGrid.PassaDados("", "", "", "0", False, True)
                    objGrid.Show()

                Case "Rel_Alerta_Velocidade"
                    ' AlertadeVelocidade, DiarioBordo, RelatorioTelemetria and
                    ' HistoricoConsolidadoSensoresTemperatura are created by their class names as
                    ' written. If a class or a Case string is renamed, the other must be changed
                    ' to match.
                    Dim objGrid As New AlertadeVelocidade
                    objGrid.PassaDados("", "", "", "0", False, True)
                    objGrid.Show()

                Case "Rel_Diario_Bordo"
                    Dim objGrid As New DiarioBordo
                    objGrid.PassaDados("", "", "", "0", False, True)
                    objGrid.Show()

                Case "Rel_Telemetria"
                    Dim objGrid As New RelatorioTelemetria
                    objGrid.PassaDados("", "", "", "0", False, True)
                    objGrid.Show()

                Case "Rel_Cons_Sensores_Temperatura"
                    Dim objGrid As New HistoricoConsolidadoSensoresTemperatura
                    objGrid.PassaDados("", "", "", "0", False, True)
                    objGrid.Show()

                Case "Rel_Jornada_Diaria"
                    Dim objGrid As New frmJornadaDiaria
                    objGrid.PassaDados("", "", "", "0", False, True)
                    objGrid.Show()

                Case "Rel_Historico_Relatorios_Agendados"
                    Dim objGrid As New frmHistoricoAgendamentoRelatorio
                    objGrid.PassaDados("", "", "", "0", False, False)
                    objGrid.Show()

                Case "Rel_Vel_Max"
                    Dim objGrid As New frmVelocidadeMaxima
                    ' Apart from the two rankings and the two alert reports, the maximum-speed
                    ' report is the only one that sends 1 as the fourth argument; every other
                    ' report with PassaDados sends 0.
                    objGrid.PassaDados("", "", "", "1", False, False)
                    objGrid.Show()

                Case "Rel_Hist_AcssSist"
                    Dim objGrid As New frmHistoricoAcessoSistema
                    objGrid.PassaDados("", "", "", "0", False, False)
                    objGrid.Show()

                Case "Rel_Historico_TelemetriaCAN"
                    ' The CAN telemetry history and the coupled-trailer history are shown without
                    ' any PassaDados call, like the position, sensor, message, command and other
                    ' plain history windows above.
                    Dim objGrid As New frmHistoricoTelemetriaCAN
                    objGrid.Show()

                Case "Rel_Eng_Deseng"
                    Dim objGrid As New frmHistoricoCarretaEngatada
                    objGrid.Show()
                ' Any Name not matched above, including a leaf item whose Case string is spelled
                ' differently, ends here and only shows the item's Text in a message box. A
                ' missing branch therefore shows up at run time when the item is clicked.
                Case Else
                    MessageBox.Show(itembarra.Text)
            End Select
            ' The arrow cursor is restored after every branch that returns normally, including
            ' Case Else. For modal branches this happens only after the dialog closes; for
            ' modeless ones it happens right after Show.
            Me.Cursor = Cursors.Arrow
        End If
    End Sub

#End Region


#End Region

End Class
