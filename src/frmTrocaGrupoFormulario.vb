' Lets the user pick a client, one of that client's vehicles and a message group, lists the forms
' of that group in a grid, and sends a group-change command to the vehicle's equipment. Showing
' the form starts a background load of the clients; when it completes, the client combo is filled,
' and each combo's EditValueChanged fills the next combo (client to vehicle to group to grid). The
' vehicle handler stores the equipment data, and the send button later reads its transmission type
' and equipment id. PassaDados, called before the load completes, presets the client and vehicle
' and locks both combos.
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Public Class frmTrocaGrupoFormulario

#Region "Declarações"

    ''' <summary>
    ''' Both stay empty unless PassaDados sets them, and they switch the form into preset, locked
    ''' mode.
    ''' </summary>
    Dim IdCliente As String = ""
    Dim IdVeiculo As String = ""

    ''' <summary>
    ''' Refreshed on each vehicle change; cmdEnviar_Click relies on it holding the current vehicle's
    ''' data.
    ''' </summary>
    Dim vDadosEquipamento As Estrutura_Dados.DadosEquipamento

    ''' <summary>
    ''' False until the client list has loaded, then True, and it is passed to the later combo
    ''' fills.
    ''' </summary>
    Dim blnPosicionaPrimeiroRegistro As Boolean = False

    ''' <summary>
    ''' Written on the worker thread and read only after the worker completes, on the UI thread.
    ''' </summary>
    Dim dsRetorno As DataSet

#End Region

    Private Sub frmTrocaGrupoFormulario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call ControleAcesso(Me.Text, strIPExterno, idUsuario)

    End Sub

    Private Sub frmTrocaGrupoFormulario_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown


        ' RunWorkerAsync throws if the worker is already running, so a second start is skipped.
        If bgwCarregaDados.IsBusy <> True Then
            ' Start the asynchronous operation.
            bgwCarregaDados.RunWorkerAsync()
        End If


    End Sub

    Private Sub bgwCarregaDados_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwCarregaDados.DoWork
        ' Runs off the UI thread, so it only stores the dataset and touches no controls.
        dsRetorno = CarregaDataset("Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 0")
    End Sub

    Private Sub bgwCarregaDados_RunWorkerCompleted(sender As Object,
                                        e As System.ComponentModel.RunWorkerCompletedEventArgs) _
                                        Handles bgwCarregaDados.RunWorkerCompleted

        ' On failure the client combo is left unfilled, so the rest of the combo chain never runs.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os dados." & vbCr & e.Error.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        blnPosicionaPrimeiroRegistro = True
        PreencheComboDevExpress(cmbCliente, dsRetorno, "Cliente", "idCliente", blnPosicionaPrimeiroRegistro, False)

        ' Both ids are needed. Setting the client fires cmbCliente_EditValueChanged, which loads
        ' the vehicles, so the vehicle value can only be set after it.
        If IdCliente <> "" AndAlso IdVeiculo <> "" Then
            cmbCliente.EditValue = IdCliente
            cmbVeiculo.EditValue = IdVeiculo

            cmbCliente.Enabled = False
            cmbVeiculo.Enabled = False
        Else
            ' Selecting the first key fires the same change chain as a manual selection.
            cmbCliente.EditValue = cmbCliente.Properties.GetKeyValue(0)
        End If

    End Sub

    ''' <summary>
    ''' Has effect only if called before bgwCarregaDados completes.
    ''' </summary>
    Public Sub PassaDados(strIdCliente As String, strIdVeiculo As String)

        IdCliente = strIdCliente
        IdVeiculo = strIdVeiculo

    End Sub


    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Call System.Diagnostics.Process.Start("https://www.exemplo-sistemas.example")
    End Sub


    Private Sub cmbCliente_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCliente.EditValueChanged

        ' In preset mode the vehicles reload only for the preset client, without moving to the
        ' first row, so the vehicle set next is kept.
        If IdCliente = "" Then

            PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & idUsuario, "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)

        Else

            If IdCliente = cmbCliente.EditValue.ToString Then
                PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & idUsuario, "Veículo", "idVeiculo", False, False)
            End If

        End If

    End Sub

    Private Sub cmbVeiculo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbVeiculo.EditValueChanged

        vDadosEquipamento = RetornaDadosEquipamento(cmbVeiculo.EditValue.ToString)

        ' Internal users pass this check. For blocked users, Enviar is disabled and the group
        ' combo is not reloaded.
        If vDadosEquipamento.blnPendenciaFinanceira = True And FlagUsuarioInterno = False Then
            cmdEnviar.Enabled = False
            MessageBox.Show("Este veículo possui pendência financeira e o acesso a esta função foi desabilitado.", "Pendência Financeira", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            ' Equipment without a keyboard gets the message panels and Enviar disabled, and no
            ' groups loaded.
            pnlGrupoMensagem.Enabled = vDadosEquipamento.blnPossuiTeclado
            pnlMensagem.Enabled = vDadosEquipamento.blnPossuiTeclado
            cmdEnviar.Enabled = vDadosEquipamento.blnPossuiTeclado

            If vDadosEquipamento.blnPossuiTeclado Then
                PreencheComboDevExpress(cmbGrupo, "Qry_Dalredex_Operacao_Geral_RetornaGrupoMensagem " & Me.cmbVeiculo.EditValue.ToString, "Grupo", "GrupoMacro", Me.blnPosicionaPrimeiroRegistro, False)
            End If

        End If

    End Sub

    Private Sub cmbGrupo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbGrupo.EditValueChanged

        CarregaGrid()

    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click

        Me.Close()

    End Sub

    Private Sub cmdEnviar_Click(sender As Object, e As EventArgs) Handles cmdEnviar.Click

        ' Any transmission type other than GPRS gets only the warning and sends nothing.
        If vDadosEquipamento.strTipoTransmissaoUltimaPosicao = "GPRS" Then

            Dim bc As New command_manager.Command_Manager
            Dim strSenha As String
            Dim strCodigo As String
            Dim strRetorno As String

            Dim strTipoTroca As String = "3"

            bc.Proxy = RetornaProxy()

            strSenha = SenhaUsuario
            strCodigo = vDadosEquipamento.strIdEquipamento

            ' The group is sent by its displayed text, not by its EditValue key.
            strRetorno = bc.AlteraGrupoFormularios(Usuario, strSenha, strCodigo, cmbGrupo.Text, strTipoTroca)

            ' Success is detected by exact text match; any other reply is shown as an error with
            ' the "1|" marker removed.
            If strRetorno = "Alteração de Grupo de Formulário Enviado ao Gateway com Sucesso!" Then
                MessageBox.Show("Troca de grupo de mensagem enviada com sucesso", "Troca de Grupo de Mensagem", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Erro na troca de grupo de mensagem." & vbCr & strRetorno.Replace("1|", ""), "Troca de Grupo de Formulário", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Else

            MessageBox.Show("A última comunicação do veículo foi enviada via satélite." & vbCr & vbCr & "Este comando somente pode ser enviado via GPRS!", "Transmissão Via GPRS", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

        End If

    End Sub

    Private Sub CarregaGrid()

        Dim tbMensagens As New Dalredex.dsOperRetornaFormulariosGrupo.Qry_Dalredex_Operacao_Geral_RetornaFormulariosGrupoDataTable
        ' CByte throws OverflowException if the group value falls outside 0 to 255.
        Qry_Dalredex_Operacao_Geral_RetornaFormulariosGrupoTableAdapter.Fill(tbMensagens, CLng(cmbVeiculo.EditValue), CByte(cmbGrupo.EditValue))

        grdMensagem.DataSource = tbMensagens

        'Desabilita edição nas colunas
        For Each _Coluna As DevExpress.XtraGrid.Columns.GridColumn In grdViewAtuador.Columns
            ' Every column is read-only, so the grid only displays the forms.
            _Coluna.OptionsColumn.AllowEdit = False
        Next

        'Para redimensionar todas as colunas que são visíveis no Grid:
        grdViewAtuador.OptionsView.ColumnAutoWidth = True
        grdViewAtuador.BestFitColumns()

    End Sub

End Class
