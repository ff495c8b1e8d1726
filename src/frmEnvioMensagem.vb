' Lets a user type a text message and send it to a vehicle's equipment through the command_manager
' gateway. When the form is shown, a background worker runs, and its completion handler fills the
' client combo. Each change of client reloads the vehicle combo. Each change of vehicle loads the
' equipment data into vDadosEquipamento. That data decides which send methods are offered, whether
' typing and sending are enabled, and how the text is wrapped before cmdEnviar_Click sends it.
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmEnvioMensagem

#Region "Eventos do Formulário"
    ''' <summary>
    ''' Empty strings mean no client or vehicle was preset through PassaDados. Both must be
    ''' non-empty for the combos to be preselected and locked.
    ''' </summary>
    Private IdCliente As String = ""
    Private IdVeiculo As String = ""
    ''' <summary>
    ''' Replaced on every vehicle change and read later by the send click and by ProcessaMensagem,
    ''' so it always reflects the vehicle currently selected.
    ''' </summary>
    Private vDadosEquipamento As Estrutura_Dados.DadosEquipamento
    ''' <summary>
    ''' Stays False only for the first client fill and is set True right after it. Every later
    ''' vehicle reload that is not tied to a preset client passes True.
    ''' </summary>
    Private blnPosicionaPrimeiroRegistro As Boolean = False

    Private Sub frmEnvioMensagem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Main.ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)
    End Sub

    Private Sub frmEnvioMensagem_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The IsBusy check keeps a second Shown event from calling RunWorkerAsync on a running
        ' worker, which would throw InvalidOperationException.
        If Not bgwCarregaDados.IsBusy Then bgwCarregaDados.RunWorkerAsync()
    End Sub

    Private dsRetorno As DataSet

#End Region

#Region "Programação do BackgroundWorker"

    Private Sub bgwCarregaDados_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwCarregaDados.DoWork
        dsRetorno = DB.CarregaDataset("Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 0")
    End Sub

    Private Sub bgwCarregaDados_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCarregaDados.RunWorkerCompleted
        ' The combo runs its own query here on the UI thread instead of reading dsRetorno.
        Call PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 0", "Cliente", "idCliente", blnPosicionaPrimeiroRegistro, False)
        blnPosicionaPrimeiroRegistro = True

        ' The client is set before the vehicle because its change handler refills the vehicle
        ' combo. The preset vehicle id needs that refill to find a matching row.
        If Me.IdCliente <> "" AndAlso Me.IdVeiculo <> "" Then
            cmbCliente.EditValue = Me.IdCliente
            cmbVeiculo.EditValue = Me.IdVeiculo
            cmbCliente.Enabled = False
            cmbVeiculo.Enabled = False
        Else
            ' Without a preset, the first client key is selected, which triggers the vehicle load
            ' for that client.
            cmbCliente.EditValue = cmbCliente.Properties.GetKeyValue(0)
        End If

        ' The length limit is applied here once loading completes. The label starts at zero used
        ' and the full limit remaining.
        lblCaracteresRestantes.Text = "Tamanho da Mensagem: 0 Caracteres (" & intTamanhoMaximoMensagem.ToString & " Restantes)"
        txtMensagem.Properties.MaxLength = intTamanhoMaximoMensagem
    End Sub
#End Region

#Region "Métodos Públicos"
    Public Sub PassaDados(ByVal strIdCliente As String, ByVal strIdVeiculo As String)
        Me.IdCliente = strIdCliente
        Me.IdVeiculo = strIdVeiculo
    End Sub
#End Region

#Region "Programação dos controles"
    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        System.Diagnostics.Process.Start("https://www.calranix.example")
    End Sub

    Private Sub cmbCliente_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCliente.EditValueChanged
        ' With no preset, the vehicle list follows whatever client is picked. With a preset, it
        ' reloads only when the combo holds that client, so any other client value leaves the
        ' vehicle list unchanged.
        If Me.IdCliente = "" Then
            PreencheComboDevExpress(Me.cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & Me.cmbCliente.EditValue.ToString() & ", " & idUsuario, "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
        ElseIf Me.IdCliente = Me.cmbCliente.EditValue.ToString() Then
            PreencheComboDevExpress(Me.cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & Me.cmbCliente.EditValue.ToString() & ", " & idUsuario, "Veículo", "idVeiculo", False, False)
        End If
    End Sub

    Private Sub cmbVeiculo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbVeiculo.EditValueChanged
        ' The handler exits when the vehicle value is Nothing, for example after a combo refill,
        ' because there is no vehicle to look up.
        If Me.cmbVeiculo.EditValue Is Nothing Then Exit Sub
        vDadosEquipamento = RetornaDadosEquipamento(Me.cmbVeiculo.EditValue.ToString())

        ' Both Booleans are concatenated into the query text as quoted True or False strings to
        ' filter the available priorities.
        PreencheComboDevExpress(cmbFormaEnvio, "Qry_Dalredex_Operacao_Geral_RetornaPrioridade '" & vDadosEquipamento.blnPossuiAntenaSatelital & "', '" & vDadosEquipamento.blnEquipamentoHibrido & "'", "NomePrioridade", "Prioridade", True, False)

        ' The send-method choice is visible only when the unit has both a satellite antenna and a
        ' hybrid flag. Otherwise it is hidden but still holds the value the send reads.
        If Not vDadosEquipamento.blnPossuiAntenaSatelital OrElse Not vDadosEquipamento.blnEquipamentoHibrido Then
            lblFormaEnvio.Visible = False
            cmbFormaEnvio.Visible = False
        Else
            lblFormaEnvio.Visible = True
            cmbFormaEnvio.Visible = True
        End If

        ' A financial pendency disables sending only for non-internal users. In every other case
        ' the keyboard flag alone enables both the text box and the Send button.
        If vDadosEquipamento.blnPendenciaFinanceira And Not FlagUsuarioInterno Then
            cmdEnviar.Enabled = False
            MessageBox.Show("Este veículo possui pendência financeira e o acesso a esta função foi desabilitado.", "Pendência Financeira", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            txtMensagem.Enabled = vDadosEquipamento.blnPossuiTeclado
            cmdEnviar.Enabled = vDadosEquipamento.blnPossuiTeclado
        End If
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub txtMensagem_EditValueChanged(sender As Object, e As EventArgs) Handles txtMensagem.EditValueChanged
        ' Remaining equals the limit minus the typed length, so with a limit of 200 and 35
        ' characters typed it shows 35 used and 165 remaining.
        lblCaracteresRestantes.Text = "Tamanho da Mensagem: " & txtMensagem.Text.Length.ToString & " Caracteres (" & (intTamanhoMaximoMensagem - txtMensagem.Text.Length).ToString & " Restantes)"
    End Sub

    Private Sub cmdEnviar_Click(sender As Object, e As EventArgs) Handles cmdEnviar.Click
        If ValidaDados() Then
            Try
                Dim strRetorno As String
                Dim strFormularioResposta As String
                ' Single-element arrays carry one attribute, code "0", whose value is the
                ' processed message text.
                Dim strCodigoAtributo(0) As String
                Dim strValorAtributo(0) As String

                'Passada a responsabilidade de montar a mensagem para o Gateway devido ao tamanho de mensagens possível pela prioridade satelital
                Dim strIdFormularioEnvio As String = RetornaIdFormularioEnvio(vDadosEquipamento.strIdEquipamento)
                Dim objGateway As New command_manager.Command_Manager
                objGateway.Proxy = RetornaProxy()
                Dim strSenhaGateway As String = SenhaUsuario
                Dim strModelo As String = vDadosEquipamento.strModelo

                strCodigoAtributo(0) = "0"
                strValorAtributo(0) = ProcessaMensagem(txtMensagem.Text)

                ' For the MTC 500 the overload without a priority is called, so the Forma de Envio
                ' selection has no effect.
                If strModelo = "MTC 500" Then
                    strRetorno = objGateway.EnviaDadosFormularios(Usuario, strSenhaGateway, vDadosEquipamento.strIdEquipamento, strIdFormularioEnvio, strCodigoAtributo, strValorAtributo)
                Else
                    ' The priority is the send method chosen in Forma de Envio. The satellite prompt
                    ' appears only when delivery "3" is chosen and the last position did not arrive
                    ' via GPRS. Yes gives "8" for hybrid units and "-1" otherwise.
                    Dim strPrioridade As String = Me.cmbFormaEnvio.EditValue.ToString()
                    ' a transmissão via satélite ainda não implementada para o equipamento MTC 500
                    If Me.cmbFormaEnvio.EditValue.ToString() = "3" AndAlso vDadosEquipamento.strTipoTransmissaoUltimaPosicao <> "GPRS" Then
                        ' Any answer other than Yes keeps the priority already chosen in the
                        ' combo.
                        If MessageBox.Show("A última comunicação do veículo foi enviada via satélite." & vbCr & vbCr & "Deseja enviar o comando via satélite ao invés de GPRS?", "Transmissão Via Satélite", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                            If vDadosEquipamento.blnEquipamentoHibrido Then
                                strPrioridade = "8"
                            Else
                                strPrioridade = "-1" 'não implementado
                            End If
                        End If
                    End If
                    strRetorno = objGateway.EnviaDadosFormularios(Usuario, strSenhaGateway, vDadosEquipamento.strIdEquipamento, strIdFormularioEnvio, strCodigoAtributo, strValorAtributo, strPrioridade)
                End If

                ' Success is detected only by an exact match on this gateway text. Any other reply
                ' is treated as an error and shown with every "1|" removed.
                If strRetorno = "Dados de Formulários Enviados ao Gateway com Sucesso!" Then
                    MessageBox.Show("Mensagem Enviada com Sucesso!", "Comando Enviado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Erro no envio da mensagem." & vbCr & strRetorno.Replace("1|", ""), "Mensagem Não Enviada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Net.WebException
                VerificaAcessoInternet(ex, True)
            Catch ex As Exception
                MessageBox.Show("Erro: " & ex.Message, "Erro ao Enviar Comando", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Function ValidaDados() As Boolean
        Dim blnValida As Boolean = True

        ' An empty message only sets the editor's error icon and text and returns False. No
        ' message box is shown and nothing is sent.
        If txtMensagem.Text Is Nothing Or txtMensagem.Text = "" Then
            txtMensagem.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            txtMensagem.ErrorText = "O campo MENSAGEM não pode estar em branco!"
            blnValida = False
        End If

        Return blnValida
    End Function

    Private Function ProcessaMensagem(ByVal strMensagem As String) As String
        Dim strMensagemProcessada As String = strMensagem

        ' Only VLock10 text longer than intTamanhoQuebraLinha is split. Text of exactly that
        ' length passes through unchanged.
        If vDadosEquipamento.strModelo = "VLock10" AndAlso strMensagem.Length > Main.intTamanhoQuebraLinha Then
            Dim strMensagemTempor As String = strMensagem
            strMensagemProcessada = ""
            ' Full chunks are emitted with strQuebraLinhas after each. With a width of 20, 45
            ' characters become 20, break, 20, break, 5. 40 characters become 20, break, 20, with
            ' no trailing break because the loop stops at exactly 20. The inserted breaks make the
            ' sent text longer than the count shown in the label.
            While strMensagemTempor.Length > Main.intTamanhoQuebraLinha
                strMensagemProcessada &= strMensagemTempor.Substring(0, Main.intTamanhoQuebraLinha) & strQuebraLinhas
                strMensagemTempor = strMensagemTempor.Substring(Main.intTamanhoQuebraLinha, strMensagemTempor.Length - Main.intTamanhoQuebraLinha)
            End While
            If strMensagemTempor.Length > 0 Then strMensagemProcessada &= strMensagemTempor
        End If

        Return strMensagemProcessada
    End Function
#End Region
End Class
