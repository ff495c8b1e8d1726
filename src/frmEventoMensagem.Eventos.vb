' Runs the window that shows one vehicle alert or one keyboard message at a time and lets the user
' act on it. PassaDados must be called before the form is shown, because Load, the workers and
' every handler read the ids and the blnMostraMensagem flag it sets. Shown calls CarregaDados,
' which starts bgwDadosEvento; that worker's completion fills the header and then starts the
' position, vehicle, sensor and procedure-or-message workers, and the sensor worker starts the
' actuator worker when it finishes. Concluding, saving an observation, skipping to the next item
' or answering a procedure sets idSistemaTemp and calls CarregaDados again, which runs the same
' chain.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress

Partial Public Class frmEventoMensagem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the tracker data for IdVeiculo and sets which navigation items show, depending on the
    ''' mode (message or alert) and on whether the user is internal. strAcao is assigned in both
    ''' branches, so ControleAcesso always gets a label for the access log.
    ''' </summary>
    Private Sub frmEventoMensagem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strAcao As String

        tabAlertaMapa.SelectedTabPage = tpAlerta

        ' IdVeiculo must already be set by PassaDados; the flags returned here decide whether the
        ' position-request and send-message items appear.
        vDadosEquipamento = RetornaDadosEquipamento(IdVeiculo)

        navSolicitarPosicao.Visible = vDadosEquipamento.blnHabilitaSolicitacaoPosicao
        navEnviarMensagem.Visible = vDadosEquipamento.blnPossuiTeclado

        If blnMostraMensagem = True Then
            Me.navAlertaGoogleEarth.Caption = "Mensagem no Google Earth"
            Me.navAlertaGoogleEarth.ImageOptions.SmallImage = My.Resources.Mensagem
            ' This overrides the keyboard-based visibility set a few lines above, so in message
            ' mode this navigation item stays hidden whatever the tracker has.
            navEnviarMensagem.Visible = False

            'Tratamento de Caracteres
            lblCaracteresRestantes.Text = "Tamanho da Mensagem: 0 Caracteres (" & intTamanhoMaximoMensagem.ToString & " Restantes)"
            ' MaxLength stops typing at intTamanhoMaximoMensagem, so the remaining count computed
            ' in txtMensagem_EditValueChanged does not drop below zero from typed input.
            txtMensagem.Properties.MaxLength = intTamanhoMaximoMensagem

            navVeiculoSinistro.Visible = False
            strAcao = "Tratamento de Mensagem"
        Else
            Me.navAlertaGoogleEarth.Caption = "Alerta no Google Earth"
            Me.navAlertaGoogleEarth.ImageOptions.SmallImage = My.Resources.Alerta_Ligado
            'Mostra algumas opções somente para os usuários internos
            If FlagUsuarioInterno = True Then
                navTrocaStatus.Visible = True
                navMonitoramentoDedicado.Visible = True
                navEspelhaGrupoPR.Visible = True
                navObservacao.Visible = True
                navTrocaComunicacao.Visible = True
                navOSVeiculo.Visible = True
                ' The counter-password item shows only when the tracker has an immobilizer and the
                ' module firmware version starts with "5". AndAlso skips the Substring call when
                ' there is no immobilizer.
                navContraSenha.Visible = (vDadosEquipamento.blnPossuiImobilizador = True) AndAlso (vDadosEquipamento.strVersaoFirmwareModuloR.Substring(0, 1) = "5")
                navImobilizador.Visible = vDadosEquipamento.blnPossuiImobilizador
            End If
            strAcao = "Tratamento de Alerta"
        End If

        'Gera o log de acesso
        ControleAcesso(strAcao, strIPExterno, idUsuario)

        'Esconde os botões do próximo alerta para os usuários internos
        If FlagUsuarioInterno = True Then
            ' Internal users do not step through a queue: cmdConcluir_Click closes the form for
            ' them instead of loading the next item, so the next-item controls and the remaining
            ' count are hidden.
            pnlSeparador3.Visible = False
            cmdProximoAlerta.Visible = False
            lblQtdeRestante.Visible = False
        End If

        ' MostraConcluido comes from the optional last argument of PassaDados. When it is True,
        ' the whole action group is hidden.
        If MostraConcluido = True Then
            navGroupAcao.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the button captions for the mode and restores chkMostraInfo from user settings. The
    ''' first load runs here rather than in Load, so the progress indicator that CarregaDados
    ''' centers appears on a window that is already visible.
    ''' </summary>
    Private Sub frmEventoMensagem_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If blnMostraMensagem = True Then
            cmdConcluir.Text = "Mensagem Lida"
            cmdProximoAlerta.Text = "Próxima Mensagem"
        Else
            cmdConcluir.Text = "Concluir Alerta"
            cmdProximoAlerta.Text = "Próximo Alerta"
        End If

        'Atualiza o status da informação da lista de posição;
        chkMostraInfo.Checked = My.Settings.MostraInfoPosicao

        CarregaDados()
    End Sub

    ''' <summary>
    ''' Stores the context that Load and the workers depend on. idSistemaTemp starts as "0", the
    ''' same value the conclude, save and answer paths set before reloading. blnMostraConcluido
    ''' defaults to False, which keeps the action group visible.
    ''' </summary>
    Public Sub PassaDados(ByVal stridSistema As String, ByVal strIdCliente As String, ByVal strIdVeiculo As String, ByVal bolMostraMensagem As Boolean, ByVal strTipoEvento As String, Optional ByVal blnMostraConcluido As Boolean = False)
        idSistema = stridSistema
        idSistemaTemp = "0"
        IdCliente = strIdCliente
        IdVeiculo = strIdVeiculo
        blnMostraMensagem = bolMostraMensagem
        TipoEvento = strTipoEvento
        MostraConcluido = blnMostraConcluido
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Process.Start("https://www.empresa.example")
    End Sub

    ''' <summary>
    ''' The label shows the current length and what is left of the limit. For example, with a limit
    ''' of 100 and 30 characters typed, it reads "30 Caracteres (70 Restantes)".
    ''' </summary>
    Private Sub txtMensagem_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMensagem.EditValueChanged
        lblCaracteresRestantes.Text = "Tamanho da Mensagem: " & txtMensagem.Text.Length.ToString & " Caracteres (" & (intTamanhoMaximoMensagem - txtMensagem.Text.Length).ToString & " Restantes)"
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        tabAlertaMapa.SelectedTabPage = tpAlerta
    End Sub

    ''' <summary>
    ''' Refuses to conclude while VerificaProcedimentoConcluido reports missing mandatory answers.
    ''' In message mode it marks the message as read. In alert mode it first saves the observation
    ''' and passes its text to the conclusion procedure. Internal users then leave the form; the
    ''' others stay on the alert tab and reload the next pending item.
    ''' </summary>
    Private Sub cmdConcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConcluir.Click
        'Se existir procedimento de análise obrigatório e não for preenchido, não é permitido concluir o alerta
        If VerificaProcedimentoConcluido() = True Then
            Dim strObservacao As String
            Dim strSQL As String

            'Indica se é alerta ou Mensagem
            If blnMostraMensagem = True Then
                strSQL = "EXEC Qry_Dalredex_Eventos_LeMensagemTeclado " & idUsuario & ", " & idSistema
            Else
                strObservacao = SalvaObservacao(True)

                ' If(strObservacao, "") turns Nothing into an empty string before Replace. Each
                ' single quote is then doubled so the text stays inside the SQL string literal;
                ' for example, it's becomes it''s.
                strSQL = "Qry_Dalredex_Eventos_ConcluiAlerta " & idUsuario & ", " & idSistema & ", '" & If(strObservacao, "").Replace("'", "''") & "'"

                ' Clearing the box here keeps the saved text from showing again next to the item
                ' loaded next.
                txtObservacao.Text = ""
            End If
            ExecutaSQL(strSQL, Nothing)

            ' Internal users reached this form for one specific item, so the form closes. Other
            ' users continue with the queue, and idSistemaTemp "0" is set before the reload.
            If FlagUsuarioInterno = True Then
                Me.Close()
            Else
                tabAlertaMapa.SelectedTabPage = tpAlerta
                idSistemaTemp = "0"

                CarregaDados()
            End If
        Else
            MessageBox.Show("Não é possível concluir o alerta pois existem procedimentos de análise obrigatórios não preenchidos.", "Procedimentos de Análise Obrigatórios", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Remembers the current idSistema in idSistemaTemp before reloading. It also sets
    ''' blnPrimeiroAcesso, so the completion handler records the view and updates the user for the
    ''' newly loaded alert.
    ''' </summary>
    Private Sub cmdProximoAlerta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProximoAlerta.Click
        idSistemaTemp = idSistema
        blnPrimeiroAcesso = True
        txtObservacao.Text = ""
        tabAlertaMapa.SelectedTabPage = tpAlerta

        'Salva ultima observação puxada antes de carregar o próximo alerta
        If blnMostraMensagem = False Then
            SalvaObservacao(False)
        End If

        CarregaDados()
        ' Focus is set as soon as the asynchronous load starts; the completion handler sets focus
        ' again once the data arrives.
        If blnMostraMensagem = True Then
            txtMensagem.Focus()
        Else
            txtObservacao.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Saves the observation without concluding the alert, then reloads so the saved text appears
    ''' in the history box filled by the completion handler.
    ''' </summary>
    Private Sub cmdSalvarObs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvarObs.Click
        idSistemaTemp = "0"
        SalvaObservacao(False)
        CarregaDados()
    End Sub

    ''' <summary>
    ''' Sends the typed text to the tracker, but only if ValidaDados passes. One tracker model is
    ''' called without the transmission argument; every other model gets "3". That value becomes "8"
    ''' for hybrid trackers or "-1" otherwise, but only when the last position did not arrive over
    ''' GPRS and the user chooses satellite. Any failure, returned as text or thrown, is reported in
    ''' a message box.
    ''' </summary>
    Private Sub cmdEnviarMensagem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnviarMensagem2.Click
        If ValidaDados() = True Then
            Try
                Dim strRetorno As String
                Dim strSenhaUsuario As String
                Dim strModelo As String
                Dim strCodigo As String()
                Dim strDados As String()
                ' The same send-time value "0" is passed in both call paths.
                Dim strTempoEnvio As String = "0"
                Dim tmpForcaSatelite As String
                Dim cmdMensagem As New command_manager.Command_Manager

                'Utiliza o proxy para passar por dentro do firewall do cliente;
                cmdMensagem.Proxy = RetornaProxy()

                ' The password is copied into a local variable and passed together with Usuario to
                ' both send calls.
                strSenhaUsuario = SenhaUsuario

                ' The tracker of the message shown: the next-item and read buttons load another
                ' vehicle's message into IdVeiculo.
                vDadosEquipamento = RetornaDadosEquipamento(IdVeiculo)

                'Verifica qual é o código da mensagem que será enviada para esse equipamento
                strModelo = vDadosEquipamento.strModelo
                'Se for MTC 500
                ReDim strCodigo(0)
                ' Both arrays hold a single element, so index 0 pairs code "0" with the processed
                ' message text.
                ReDim strDados(0)

                strCodigo(0) = "0"
                strDados(0) = ProcessaMensagem(txtMensagem.Text)

                ' The model is matched by exact string; any other model name, including a variant
                ' spelling, takes the branch below.
                If strModelo = "MTC 500" Then
                    strRetorno = cmdMensagem.EnviaDadosFormularios(Usuario, strSenhaUsuario, vDadosEquipamento.strIdEquipamento, strTempoEnvio, strCodigo, strDados)
                Else
                    'Envio de Comando No Fluxo
                    tmpForcaSatelite = "3"
                    ' The question is asked only when the last transmission type is not exactly
                    ' "GPRS". Answering No keeps the value "3".
                    If vDadosEquipamento.strTipoTransmissaoUltimaPosicao <> "GPRS" Then
                        If MessageBox.Show("A última comunicação do veículo foi enviada via satélite." & Chr(13) & _
                                           Chr(13) & _
                                           "Deseja enviar o comando via satélite ao invés de GPRS?", "Transmissão Via Satélite", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                            If vDadosEquipamento.blnEquipamentoHibrido = True Then
                                tmpForcaSatelite = "8"
                            Else
                                tmpForcaSatelite = "-1"
                            End If
                        End If
                    End If

                    strRetorno = cmdMensagem.EnviaDadosFormularios(Usuario, strSenhaUsuario, vDadosEquipamento.strIdEquipamento, strTempoEnvio, strCodigo, strDados, tmpForcaSatelite)
                End If

                ' Success is detected by comparing the whole returned text. Any other text, even
                ' one that differs only in wording, is shown as an error.
                If strRetorno = "Dados de Formulários Enviados ao Gateway com Sucesso!" Then
                    MessageBox.Show("Mensagem Enviada com Sucesso!", "Comando Enviado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' Any "1|" in the returned text is removed before the text is shown to the
                    ' user.
                    MessageBox.Show("Erro no envio da mensagem." & vbCr & strRetorno.Replace("1|", ""), "Mensagem Não Enviada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                MessageBox.Show("Erro no envio da mensagem." & vbCr & ex.Message, "Mensagem Não Enviada", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs on a background thread and only fills vDadosAlerta_Mensagem. No control is touched
    ''' here; RunWorkerCompleted reads the field on the UI thread.
    ''' </summary>
    Private Sub bgwDadosEvento_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwDadosEvento.DoWork
        vDadosAlerta_Mensagem = RetornaDadosAlerta_Mensagem()

    End Sub

    ''' <summary>
    ''' Stops with a message if the fetch threw. A Nothing Placa is treated as an empty queue.
    ''' Otherwise it fills the caption, labels and mode-specific panels, starts the detail workers,
    ''' enables the next-item button by the remaining count, and finally hides the progress
    ''' indicator.
    ''' </summary>
    Private Sub bgwDadosEvento_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDadosEvento.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            Me.Cursor = Cursors.Arrow
            MessageBox.Show("Erro ao carregar os dados." & vbCr & e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If vDadosAlerta_Mensagem.Placa IsNot Nothing Then
            Dim strAssociacaoGR As String = ""

            lblAlerta.Text = IIf(blnMostraMensagem = True, "Mensagem: ", "Tipo: ").ToString & vDadosAlerta_Mensagem.Descricao

            ' For example, with only an association the label reads "Associação: X"; with both it
            ' reads "Associação: X - GR: Y"; with neither the label is emptied and hidden.
            If vDadosAlerta_Mensagem.FlagAssociacao > 0 Then
                strAssociacaoGR = "Associação: " & vDadosAlerta_Mensagem.Associacao
            End If
            If vDadosAlerta_Mensagem.FlagGerenciadora > 0 Then
                If strAssociacaoGR <> "" Then
                    strAssociacaoGR = strAssociacaoGR & " - "
                End If
                strAssociacaoGR = strAssociacaoGR & "GR: " & vDadosAlerta_Mensagem.Gerenciadora
            End If

            If strAssociacaoGR <> "" Then
                lblAssociacaoGR.Text = strAssociacaoGR
                lblAssociacaoGR.Visible = True
            Else
                lblAssociacaoGR.Text = ""
                lblAssociacaoGR.Visible = False
            End If

            'Mensagem de Teclado
            If blnMostraMensagem = True Then
                Me.Text = "Mensagem de Teclado N° " & CStr(vDadosAlerta_Mensagem.idAlerta_Mensagem) & " - Placa: " & vDadosAlerta_Mensagem.Placa & " (" & vDadosAlerta_Mensagem.Frota.Trim & ")"
                ' Removes the empty parentheses left when Frota trims to nothing. For example,
                ' "Placa: XYZ ()" becomes "Placa: XYZ ".
                Me.Text = Me.Text.Replace("()", "")

                'Esconde motivo, tempo e horário da troca de gerenciadora
                lblMotivo.Text = ""
                lblMotivo.Visible = False
                pnlMostraInfo.Visible = False

                lblQtdeRestante.Text = "Mensagens Restantes: " & CStr(vDadosAlerta_Mensagem.QtdeEventosRestante)

                'Mostra a mensagem
                tabCAlertaMensagem.SelectedTabPage = tpDadosMensagem
                txtMensagem.Focus()
            Else
                ' The view record and the user update happen once per loaded item. The flag is
                ' reset below, so later reloads from conclude, save or answer skip this block
                ' until cmdProximoAlerta sets it again.
                If blnPrimeiroAcesso = True Then
                    'Grava acao
                    GravaAcao("0", idUsuario, vDadosAlerta_Mensagem.idSistema.ToString, Format(Now, "dd/MM/yyyy HH:mm:ss"), "tbEvento", "VISUALIZAÇÃO DO ALERTA", "NORMAL")

                    'Atualiza o usuário do alerta em uma nova thread
                    Try
                        ' Thread.Start is called without an argument, so the statement reaches
                        ' ExecutaSQLThread through the thread's Name. A new thread is created for
                        ' each call, and the form does not wait for it. Exceptions raised while
                        ' creating or starting the thread are ignored.
                        Dim strSQL = "Qry_Dalredex_Eventos_AtualizaUsuario " & vDadosAlerta_Mensagem.idAlerta_Mensagem & ", " & idUsuario

                        Dim treHist As System.Threading.Thread

                        'Cria nova thread para ser executada
                        treHist = New System.Threading.Thread(AddressOf ExecutaSQLThread)
                        'Seta o nome da thread
                        treHist.Name = strSQL
                        'Inicia a thread
                        treHist.Start()
                    Catch ex As Exception

                    End Try
                    blnPrimeiroAcesso = False
                End If

                Me.Text = "Tratamento de Alerta N° " & vDadosAlerta_Mensagem.idAlerta_Mensagem & " - Placa: " & vDadosAlerta_Mensagem.Placa & " (" & vDadosAlerta_Mensagem.Frota.Trim & ")"
                Me.Text = Me.Text.Replace("()", "")

                'Mostra o motivo, tempo e horário da troca de gerenciadora
                If vDadosAlerta_Mensagem.Motivo.Replace("Motivo: ", "") <> "" Then
                    lblMotivo.Text = vDadosAlerta_Mensagem.Motivo.Replace("Motivo: ", "")
                    lblMotivo.Visible = True
                    pnlMotivo.Visible = True
                Else
                    lblMotivo.Text = ""
                    lblMotivo.Visible = False
                    pnlMotivo.Visible = False
                End If

                tabCAlertaMensagem.SelectedTabPage = tpDadosAlerta

                'Timer de Tempo desde a Criação do Alerta
                CalculaTempo()
                tmrTempo.Enabled = True
                lblTempo.Visible = True
                pnlTempo.Visible = True

                'Mostra alguma informação do alerta somente para os usuários internos
                If FlagUsuarioInterno = True Then
                    'Mostra o botão do Mapa Sinistro somente para os alertas de sinistro
                    If vDadosAlerta_Mensagem.Descricao = "MOVIDA - SOLICITAÇÃO DE PRONTA RESPOSTA" OrElse _
                    vDadosAlerta_Mensagem.Descricao = "Alerta Criado - Sinistro" Then
                        navVeiculoSinistro.Visible = True
                    Else
                        navVeiculoSinistro.Visible = False
                    End If

                    ' Values 0 and 1 both read "Desbloqueado" and differ only by color; 2 reads
                    ' "Bloqueado". Any other value leaves the label as it was.
                    Select Case vDadosAlerta_Mensagem.FlagFinanceiro
                        Case 0
                            lblFinanceiro.Text = "Desbloqueado"
                            lblFinanceiro.ForeColor = System.Drawing.Color.Green
                        Case 1
                            lblFinanceiro.Text = "Desbloqueado"
                            lblFinanceiro.ForeColor = System.Drawing.Color.DarkGoldenrod
                        Case 2
                            lblFinanceiro.Text = "Bloqueado"
                            lblFinanceiro.ForeColor = System.Drawing.Color.DarkRed
                    End Select

                    pnlFinanceiro.Visible = True
                Else
                    ' Only external users see this count, because Load hid lblQtdeRestante for
                    ' internal users.
                    lblQtdeRestante.Text = "Alertas Restantes: " & vDadosAlerta_Mensagem.QtdeEventosRestante
                End If

                ' Any status other than exactly "Concluído" keeps the alert editable.
                If vDadosAlerta_Mensagem.Status <> "Concluído" Then
                    cmdConcluir.Enabled = True

                    txtObservacao.Enabled = True
                    cmdSalvarObs.Enabled = True

                    grdProcedimento.Enabled = True

                    'Seta o focus no observacao
                    txtObservacao.Focus()
                Else
                    'Desabilita o botão e os campos para novas ações no alerta concluido
                    navGroupAcao.Visible = False
                    cmdConcluir.Enabled = False

                    txtObservacao.Enabled = False
                    cmdSalvarObs.Enabled = False

                    grdProcedimento.Enabled = False
                End If
            End If

            'Grava o status do alerta e a data de criação do alerta
            lblStatus.Text = "Status: " & vDadosAlerta_Mensagem.Status
            lblData.Text = "Data: " & vDadosAlerta_Mensagem.Data

            'Mostra o histórico da observação
            txtHistoricoObservacao.Text = vDadosAlerta_Mensagem.Observacao

            'Mostra a posição
            If Not bgwPosicao.IsBusy Then
                ' Each start is guarded because RunWorkerAsync throws while the worker is still
                ' running. A reload during a run skips that worker and keeps the earlier result.
                bgwPosicao.RunWorkerAsync()
            End If

            'Mostra os veículo
            If Not bgwVeiculo.IsBusy Then
                bgwVeiculo.RunWorkerAsync()
            End If

            'Mostra os sensores
            If Not bgwSensores.IsBusy Then
                bgwSensores.RunWorkerAsync()
            End If

            'Mostra o procedimento
            If Not bgwMensagem_Procedimento.IsBusy Then
                bgwMensagem_Procedimento.RunWorkerAsync()
            End If

            ' A remaining count of zero disables the next-item button; any other value enables it.
            If vDadosAlerta_Mensagem.QtdeEventosRestante = 0 Then
                cmdProximoAlerta.Enabled = False
            Else
                cmdProximoAlerta.Enabled = True
            End If
        Else
            ' No plate means nothing was returned, so the remaining count is shown as zero and the
            ' form closes after the message.
            Dim strMensagem As String
            If blnMostraMensagem = True Then
                strMensagem = "Não há mais mensagens para serem lidas!"
                lblQtdeRestante.Text = "Mensagens Restantes: 0"
            Else
                strMensagem = "Não há mais alertas para serem concluídos!"
                lblQtdeRestante.Text = "Alertas Restantes: 0"
            End If
            MessageBox.Show(strMensagem & vbCrLf, Me.Text, MessageBoxButtons.OK)

            ' Close runs first, and the lines after the If still run, hiding the progress
            ' indicator and restoring the cursor.
            Me.Close()
        End If

        pgpProgresso.Visible = False
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub bgwPosicao_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwPosicao.DoWork
        ' DoWork fills a form field instead of e.Result, and RunWorkerCompleted passes that same
        ' field to the grid loader. A new table is created for each run.
        dTablePosicao = New dsEventoRetornaUltimaPosicao.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoDataTable
        'Tabela para Todos os Clientes
        Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter.Fill(dTablePosicao, CLng(IdVeiculo))
    End Sub

    Private Sub bgwPosicao_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwPosicao.RunWorkerCompleted
        CarregaGridPosicao(dTablePosicao)
    End Sub

    Private Sub bgwVeiculo_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwVeiculo.DoWork
        ' The grid type depends only on FlagUsuarioInterno and is passed to the vehicle query as
        ' its second argument.
        Dim ByTipoGrade As Byte

        'Tipo da Grade: 0 = Padrão, 1 = Usuário interno
        If FlagUsuarioInterno = True Then
            ByTipoGrade = 1
        Else
            ByTipoGrade = 0
        End If

        dTableVeiculo = New dsEventoRetornaDadosVeiculo.Qry_Dalredex_Evento_RetornaDadosVeiculoDataTable

        'Tabela para Todos os Clientes
        Qry_Dalredex_Evento_RetornaDadosVeiculoTableAdapter.Fill(dTableVeiculo, CLng(IdVeiculo), ByTipoGrade)
    End Sub

    Private Sub bgwVeiculo_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwVeiculo.RunWorkerCompleted
        CarregaGridVeiculo(dTableVeiculo)
    End Sub

    Private Sub bgwSensores_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwSensores.DoWork
        ' Sensors and actuators use the same table adapter. The last argument, 0 here and 1 in
        ' bgwAtuadores_DoWork, selects the rows each grid receives.
        dTableSensor = New dsEventoRetornaEstadoSensor.Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorDataTable
        'Tabela para Todos os Clientes
        Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorTableAdapter.Fill(dTableSensor, CLng(idUsuario), CLng(IdVeiculo), CByte(0))
    End Sub

    Private Sub bgwSensores_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwSensores.RunWorkerCompleted
        CarregaGridSensor(dTableSensor)

        ' The actuator worker starts only after the sensor run completes, so the two never use the
        ' shared table adapter at the same time.
        If Not bgwAtuadores.IsBusy Then
            bgwAtuadores.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgwAtuadores_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwAtuadores.DoWork
        dTableAtuador = New dsEventoRetornaEstadoSensor.Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorDataTable
        'Tabela para Todos os Clientes
        Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorTableAdapter.Fill(dTableAtuador, CLng(idUsuario), CLng(IdVeiculo), CByte(1))
    End Sub

    Private Sub bgwAtuadores_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwAtuadores.RunWorkerCompleted
        CarregaGridAtuador(dTableAtuador)

        ' Or evaluates both sides. The command item is enabled when at least one actuator row
        ' loaded or when the user is internal.
        If grdViewAtuador.RowCount > 0 Or FlagUsuarioInterno = True Then
            navEnviarComando.Enabled = True
        Else
            navEnviarComando.Enabled = False
        End If
    End Sub

    Private Sub bgwMensagem_Procedimento_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwMensagem_Procedimento.DoWork
        'Mostra a mensagem do teclado
        If blnMostraMensagem = True Then
            ' Message mode reads the message fields by idSistema converted to Integer. Alert mode
            ' reads the procedures by idSistema and idUsuario converted to Long.
            dTableMensagem = New dsEvtRetornaCamposMensagem.Qry_Dalredex_Evento_RetornaCamposMensagemDataTable

            Qry_Dalredex_Evento_RetornaCamposMensagemTableAdapter.Fill(dTableMensagem, CInt(idSistema))
        Else
            dTableProcedimento = New dsEvtRetornaProcedimentoAlerta.Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable

            Qry_Dalredex_Evento_RetornaProcedimentoAlertaTableAdapter.Fill(dTableProcedimento, CLng(idSistema), CLng(idUsuario))
        End If
    End Sub

    Private Sub bgwMensagem_Procedimento_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwMensagem_Procedimento.RunWorkerCompleted
        If blnMostraMensagem = True Then

            CarregaCamposMensagem(dTableMensagem)
        Else
            CarregaProcedimento(dTableProcedimento)
        End If
    End Sub

    ''' <summary>
    ''' Negative row handles, such as group rows, are skipped. Mandatory rows with an empty or zero
    ''' Resposta turn coral and answered ones turn green; "N/D" rows turn yellow, and any other
    ''' value keeps the default color.
    ''' </summary>
    Private Sub grdViewProcedimento_RowStyle(sender As Object, e As RowStyleEventArgs) Handles grdViewProcedimento.RowStyle
        If e.RowHandle > -1 Then
            Select Case grdViewProcedimento.GetRowCellValue(e.RowHandle, "Obrigatório").ToString
                Case "Sim"
                    ' OrElse checks for the empty string first, so CInt never receives "".
                    If grdViewProcedimento.GetRowCellValue(e.RowHandle, "Resposta").ToString = "" OrElse _
                    CInt(grdViewProcedimento.GetRowCellValue(e.RowHandle, "Resposta")) = 0 Then
                        e.Appearance.BackColor = System.Drawing.Color.LightCoral
                    Else
                        e.Appearance.BackColor = System.Drawing.Color.LightGreen
                    End If
                Case "N/D"
                    e.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only cells in colRespondido get a custom editor. For each such cell a new button editor with
    ''' one glyph button is built, with the text editor disabled so only the button responds. The
    ''' icon and tooltip show whether the procedure is answered, and the button stays enabled in
    ''' both cases so an answer can be changed.
    ''' </summary>
    Private Sub grdViewProcedimento_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles grdViewProcedimento.CustomRowCellEdit
        Dim view As GridView = CType(sender, GridView)
        If e.Column.Name = "colRespondido" Then
            Dim obrigatorio = view.GetRowCellValue(e.RowHandle, "Obrigatório")
            ' Rows without a value in Obrigatório keep the default editor and get no button.
            If obrigatorio IsNot Nothing Then
                ' Exibe o botão somente se a coluna Obrigatório possuir algum valor.  
                Dim edit As New RepositoryItemButtonEdit()
                Dim btnResponder As New EditorButton

                edit.LookAndFeel.UseDefaultLookAndFeel = False
                edit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
                edit.TextEditStyle = TextEditStyles.DisableTextEditor

                AddHandler edit.ButtonClick, AddressOf btnResponder_ButtonClick

                btnResponder.Kind = ButtonPredefines.Glyph
                btnResponder.Appearance.BackColor = System.Drawing.Color.Transparent
                If view.GetRowCellValue(e.RowHandle, "Resposta").ToString = "" OrElse _
                    CInt(view.GetRowCellValue(e.RowHandle, "Resposta")) = 0 Then
                    btnResponder.Image = My.Resources.Editar
                    btnResponder.ToolTip = "Clique aqui para responder este procedimento"
                    btnResponder.Enabled = True
                Else
                    btnResponder.Image = My.Resources.Procedimento_OK
                    btnResponder.ToolTip = "Procedimento já respondido"
                    btnResponder.Enabled = True
                End If

                edit.Buttons.Clear()
                edit.Buttons.Add(btnResponder)
                e.RepositoryItem = edit
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the question id, text and current answer from the focused row and opens the answer
    ''' form as a modal dialog. A Yes result means the answer changed, so the procedure grid and the
    ''' whole item are reloaded.
    ''' </summary>
    Private Sub btnResponder_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        Dim intLinhaSelecionada As Integer = grdViewProcedimento.FocusedRowHandle
        Dim strCodigoSistemaPergunta, strPergunta, strRespTexto As String

        strCodigoSistemaPergunta = grdViewProcedimento.GetRowCellValue(intLinhaSelecionada, "idScriptPergunta").ToString
        strPergunta = grdViewProcedimento.GetRowCellValue(intLinhaSelecionada, "Procedimento").ToString
        strRespTexto = grdViewProcedimento.GetRowCellValue(intLinhaSelecionada, "RespTexto").ToString

        Dim frmRespProcedimento As New frmRespostaProcedimento
        frmRespProcedimento.PassaDados(idSistema, strCodigoSistemaPergunta, strPergunta, strRespTexto)
        frmRespProcedimento.ShowDialog()

        ' The result is read before Dispose, while the dialog object is still in use.
        Dim resultado As Integer = frmRespProcedimento.DialogResult

        frmRespProcedimento.Dispose()

        'Houve mudança de resposta
        'Atualiza o grid
        If resultado = DialogResult.Yes Then
            ' This run refreshes the grid right away. CarregaDados starts the same worker again
            ' once the main data returns, if this run has ended by then.
            If Not bgwMensagem_Procedimento.IsBusy Then
                bgwMensagem_Procedimento.RunWorkerAsync()
            End If
            'Atualiza dados
            idSistemaTemp = "0"
            CarregaDados()
        End If
    End Sub

    ''' <summary>
    ''' Every reload goes through here. The progress indicator is centered over the background panel
    ''' and shown, and DoEvents lets it paint before the worker starts. If a load is already
    ''' running, the call only shows the indicator, and that load's completion hides it.
    ''' </summary>
    Private Sub CarregaDados()

        'Mostra o gif de progresso
        pgpProgresso.Left = (pnlFundoEventoMensagem.Width - pgpProgresso.Width) / 2
        ' For example, a panel 600 high with an indicator 100 high gives Top = 250, which places
        ' the indicator in the vertical center.
        pgpProgresso.Top = (pnlFundoEventoMensagem.Height - pgpProgresso.Height) / 2
        Me.Cursor = Cursors.WaitCursor
        pgpProgresso.Visible = True
        System.Windows.Forms.Application.DoEvents()

        If Not bgwDadosEvento.IsBusy Then
            bgwDadosEvento.RunWorkerAsync()
        End If
    End Sub

End Class
