''' <summary>
''' Lets the user pick a client and one of its vehicles, then send a position request for that
''' vehicle's equipment through the command manager web service. When the form is shown, a
''' background worker loads the client list. Filling the client combo fires its EditValueChanged
''' handler, which loads the vehicle combo. The vehicle handler then fetches equipment data into
''' vDadosEquipamento and decides which options and the send button are enabled. Calling PassaDados
''' before the form is shown preselects a fixed client and vehicle and locks both combos; the send
''' handler relies on vDadosEquipamento set by a vehicle selection.
''' </summary>
Public Class frmSolicitacaoPosicao

    Dim IdCliente As String = ""
    Dim IdVeiculo As String = ""
    Dim vDadosEquipamento As Estrutura_Dados.DadosEquipamento
    ''' <summary>
    ''' Stays False until the client list has loaded, then True; it is the positioning argument used
    ''' when vehicles are loaded without a preset client.
    ''' </summary>
    Dim blnPosicionaPrimeiroRegistro As Boolean = False
    Dim dsRetorno As DataSet
    Dim dtUltimaDigitacao As Date = Now

    Private Sub frmSolicitacaoPosicao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Passes the window title, external IP and user id to the shared access-control routine
        ' before any data is loaded.
        Call Main.ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)
    End Sub

    Private Sub frmSolicitacaoPosicao_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' RunWorkerAsync throws if the worker is already running, so the IsBusy check keeps a
        ' second Shown event from failing.
        If bgwCarregaDados.IsBusy <> True Then bgwCarregaDados.RunWorkerAsync()
    End Sub

    Private Sub bgwCarregaDados_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCarregaDados.DoWork

        ' Runs off the UI thread, so it only stores the dataset; the combos are filled in
        ' RunWorkerCompleted, which runs back on the UI thread.
        dsRetorno = DB.CarregaDataset("Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idUsuario & ", 0, 0")

    End Sub

    Private Sub bgwCarregaDados_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCarregaDados.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            System.Windows.Forms.MessageBox.Show("Erro: " & e.Error.Message, "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Carregamento convencional
        blnPosicionaPrimeiroRegistro = True
        Main.PreencheComboDevExpress(cmbCliente, dsRetorno, "Cliente", "idCliente", blnPosicionaPrimeiroRegistro, False)

        'Verificação se o formulário está sendo chamado do botão do mapa
        If IdCliente <> "" And IdVeiculo <> "" Then
            ' Order matters: setting the client fires cmbCliente_EditValueChanged, which loads
            ' that client's vehicles, so the preset vehicle exists in the list when the next line
            ' selects it and fires the vehicle handler.
            cmbCliente.EditValue = IdCliente
            cmbVeiculo.EditValue = IdVeiculo
            cmbCliente.Enabled = False
            cmbVeiculo.Enabled = False
        Else
            'Força a execução do evento cmbCliente_EditValueChanged
            cmbCliente.EditValue = cmbCliente.Properties.GetKeyValue(0)
        End If
    End Sub

    ''' <summary>
    ''' With no preset client, every change reloads vehicles. With a preset client, vehicles load
    ''' only when the combo holds that exact client; any other value leaves the vehicle list
    ''' unchanged.
    ''' </summary>
    Private Sub cmbCliente_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCliente.EditValueChanged

        'Carrega os Veículos
        If IdCliente = "" Then
            Main.PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString() & ", " & Main.idUsuario, "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
        ElseIf IdCliente = cmbCliente.EditValue.ToString() Then
            Main.PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString() & ", " & Main.idUsuario, "Veículo", "idVeiculo", False, False)
        End If

    End Sub

    Private Sub cmbVeiculo_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVeiculo.EditValueChanged

        vDadosEquipamento = Main.RetornaDadosEquipamento(cmbVeiculo.EditValue.ToString)

        If vDadosEquipamento.blnHabilitaSolicitacaoPosicao = False Then
            optGPRS.Enabled = False
            optSatelite.Enabled = False
        Else
            If vDadosEquipamento.blnPendenciaFinanceira = True And Main.FlagUsuarioInterno = False Then
                cmdEnviar.Enabled = False
                System.Windows.Forms.MessageBox.Show("Este veículo possui pendência financeira e o acesso a esta função foi desabilitado.", "Pendência Financeira", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                optGPRS.Enabled = True
                If vDadosEquipamento.blnPossuiAntenaSatelital = False Then
                    optSatelite.Enabled = False
                Else
                    optSatelite.Enabled = True
                End If
            End If
        End If

        ' Recomputed after every branch. For example, a vehicle with requests enabled and a
        ' financial pendency gives False for an external user but True for an internal user.
        cmdEnviar.Enabled = vDadosEquipamento.blnHabilitaSolicitacaoPosicao And Not (vDadosEquipamento.blnPendenciaFinanceira = True And Main.FlagUsuarioInterno = False)

    End Sub

    Public Sub PassaDados(ByVal strIdCliente As String, ByVal strIdVeiculo As String)
        ' Only stores the IDs; they take effect when the client load completes, so this must be
        ' called before the form is shown.
        IdCliente = strIdCliente
        IdVeiculo = strIdVeiculo
    End Sub

    Private Sub pnlLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlLogo.Click
        System.Diagnostics.Process.Start("https://www.3stecnologia.com.br")
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub cmdEnviar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEnviar.Click

        Dim strResultado As String = ""
        Dim objServico As New command_manager.Command_Manager
        objServico.Proxy = Main.RetornaProxy()

        Dim strSenha As String = Main.SenhaUsuario


        Dim strModelo As String = vDadosEquipamento.strModelo

        Try
            ' For this model no request is sent and strResultado stays empty, so the failure
            ' message below is shown.
            If strModelo <> "ACP - Tetros Auto" Then
                Dim strGPRSSatelite As String
                strGPRSSatelite = "3"
                strResultado = objServico.SolicitaPosicao(Main.Usuario, strSenha, vDadosEquipamento.strIdEquipamento, strGPRSSatelite)
            End If
            ' Success is recognised only by an exact match with one of these two service replies;
            ' any other text counts as failure.
            If strResultado = "Solicitação de Posição Enviada ao Gateway com Sucesso!" Or strResultado = "Comando Enviado ao Gateway com Sucesso!" Then
                System.Windows.Forms.MessageBox.Show("Solicitação enviada com sucesso!", "Solicitação Enviada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                System.Windows.Forms.MessageBox.Show("Erro no envio da solicitação." & Chr(13) & strResultado.Replace("1|", ""), "Solicitação Não Enviada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch expws As Net.WebException
            ' Network failures go to the shared internet-access check; all other exceptions are
            ' shown directly.
            Call Main.VerificaAcessoInternet(expws, True)
        Catch exp As Exception
            System.Windows.Forms.MessageBox.Show("Erro: " & exp.Message, "Erro ao Enviar Comando", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
