''' <summary>
''' A form for sending an input activation/deactivation command to a vehicle's equipment, after it
''' shows that vehicle's last position and its sensor and actuator states. When the form is shown,
''' bgwCarregaDados loads the client list. Picking a client fills the vehicle combo. Picking a
''' vehicle reads its equipment data into vDadosEquipamento, fills the send-mode combo and starts
''' bgwCarregaDadosVeiculo, whose completion handler binds the three grids and enables the controls.
''' PassaDados must run before the form is shown so the load step can preselect and lock a client
''' and vehicle. cmdEnviar_Click later reads the equipment data captured at vehicle change.
''' </summary>
Public Class frmAtivaDesativaEntrada
    ''' <summary>
    ''' Set only through PassaDados. An empty value means nothing was preselected, and it also
    ''' decides how cmbCliente_EditValueChanged refills vehicles.
    ''' </summary>
    Private IdCliente As String = ""
    Private IdVeiculo As String = ""
    ''' <summary>
    ''' Replaced on every vehicle change. The load-completion handler reads it to check for a
    ''' financial pending flag, and the send button reads it to check the manufacturer and equipment
    ''' id.
    ''' </summary>
    Private vDadosEquipamento As Estrutura_Dados.DadosEquipamento
    ''' <summary>
    ''' Stays False until the client list has loaded. After that it stays True, so the automatic
    ''' vehicle refill selects the first vehicle.
    ''' </summary>
    Private blnPosicionaPrimeiroRegistro As Boolean = False
    Private dsRetorno As DataSet


#Region "Funções do Sistema"
    Private Sub frmAtivaDesativaEntrada_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ControleAcesso(Me.Text, strIPExterno, idUsuario)
    End Sub

    Private Sub frmAtivaDesativaEntrada_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'Carrega Dados da Tela
        If bgwCarregaDados.IsBusy <> True Then
            ' Start the asynchronous operation.
            bgwCarregaDados.RunWorkerAsync()
        End If
    End Sub
#End Region

#Region "Funções de Carga de dados"
    Private Sub bgwCarregaDados_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCarregaDados.DoWork
        ' Runs on the worker thread and only fetches the dataset. The combo is filled in the
        ' completed handler, which runs back on the UI thread.
        dsRetorno = CarregaDataset("Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 0")
    End Sub

    Private Sub bgwCarregaDados_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCarregaDados.RunWorkerCompleted

        ' Set before the client combo is filled, because filling it can raise EditValueChanged,
        ' and that handler passes this flag to the vehicle combo.
        blnPosicionaPrimeiroRegistro = True

        PreencheComboDevExpress(cmbCliente, dsRetorno, "Cliente", "idCliente", blnPosicionaPrimeiroRegistro, False)


        'Seleciona registro de acordo com dados recebidos no Load
        If IdCliente <> "" AndAlso IdVeiculo <> "" Then
            ' The client must be set first: its change event fills the vehicle list for that
            ' client, so IdVeiculo exists in the list when the next line selects it. Disabling
            ' both combos keeps the user on the vehicle passed in.
            cmbCliente.EditValue = IdCliente
            cmbVeiculo.EditValue = IdVeiculo
            cmbCliente.Enabled = False
            cmbVeiculo.Enabled = False
        Else 'Senão posiciona no primeiro registro
            ' Selects the key of the first client row, and that change cascades into loading its
            ' vehicles.
            cmbCliente.EditValue = cmbCliente.Properties.GetKeyValue(0)
        End If


    End Sub

    ''' <summary>
    ''' Preselection happens only when both values are non-empty and this runs before the first data
    ''' load completes.
    ''' </summary>
    Public Sub PassaDados(ByVal strIdCliente As String, ByVal strIdVeiculo As String)

        IdCliente = strIdCliente
        IdVeiculo = strIdVeiculo

    End Sub
#End Region

#Region "Funções de Filtro de Cliente e Veículo"
    Private Sub pnlLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlLogo.Click
        ' Abre o site em uma nova janela 
        System.Diagnostics.Process.Start("https://www.3stecnologia.example")
    End Sub

    Private Sub cmbCliente_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCliente.EditValueChanged

        ' With no preselected client, every change refills vehicles and positions on the first
        ' one. With a preselected client, only that client refills the list, and without
        ' positioning, because the load handler sets the vehicle itself.
        If IdCliente = "" Then
            'Preenche Veículos
            PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & idUsuario, "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
        Else
            'Preenche Veículos
            If IdCliente = cmbCliente.EditValue.ToString Then
                PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & idUsuario, "Veículo", "idVeiculo", False, False)
            End If
        End If

    End Sub

    Private Sub cmbVeiculo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVeiculo.EditValueChanged

        ' Preenche Objeto com os dados do Equipamento do Veículo
        vDadosEquipamento = RetornaDadosEquipamento(cmbVeiculo.EditValue.ToString)

        ' Preenche Forma de Envio
        PreencheComboDevExpress(cmbFormaEnvio, "Qry_Dalredex_Operacao_Geral_RetornaPrioridade '" & vDadosEquipamento.blnPossuiAntenaSatelital & "', '" & vDadosEquipamento.blnEquipamentoHibrido & "'", "NomePrioridade", "Prioridade", True, False)

        ' The send-mode selector shows only when both flags are True. For example, a satellite
        ' antenna on a non-hybrid unit hides it.
        If vDadosEquipamento.blnPossuiAntenaSatelital = False OrElse vDadosEquipamento.blnEquipamentoHibrido = False Then
            lblFormaEnvio.Visible = False
            cmbFormaEnvio.Visible = False
        Else
            lblFormaEnvio.Visible = True
            cmbFormaEnvio.Visible = True
        End If
        ' Panels stay disabled until the background load for this vehicle finishes, so the user
        ' cannot act on the previous vehicle's data.
        pnlComando.Enabled = False
        pnlPosicao.Enabled = False
        pnlSensor.Enabled = False
        pnlAtuador.Enabled = False

        Cursor = Cursors.WaitCursor
        'Exibe o ProgressPanel
        pgpProgresso.Visible = True
        'Carrega Dados da Tela
        If bgwCarregaDadosVeiculo.IsBusy <> True Then
            ' Start the asynchronous operation.
            bgwCarregaDadosVeiculo.RunWorkerAsync(CLng(cmbVeiculo.EditValue))
        Else
            ' A load is already running for an earlier vehicle. The flag makes its completion
            ' handler restart for the current vehicle instead of showing the old results.
            blnRecarregaDadosVeiculo = True
        End If
    End Sub

#End Region

#Region "Funções de Carga de Dados"
    Private dTablePosicao As New dsOprRetornaVeiculoUltimaPosicao.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoDataTable
    Private dTableSensor As New dsConsRetornaSensorVeiculo.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorDataTable
    Private dTableAtuador As New dsConsRetornaSensorVeiculo.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorDataTable
    Private blnRecarregaDadosVeiculo As Boolean = False

    Private Sub bgwCarregaDadosVeiculo_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCarregaDadosVeiculo.DoWork
        ' The vehicle id comes in as the argument read on the UI thread, so the worker never
        ' touches the combo.
        Dim lngIdVeiculo As Long = CLng(e.Argument)
        ' A fresh table is built on every run. The grids stay bound to the previous tables until
        ' the completion handler rebinds them.
        dTablePosicao = New dsOprRetornaVeiculoUltimaPosicao.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoDataTable
        Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter.Fill(dTablePosicao, lngIdVeiculo)

        dTableSensor = New dsConsRetornaSensorVeiculo.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorDataTable
        ' The sensor and actuator tables come from the same query. The last argument, 0 here and 1
        ' below, selects which kind is returned.
        Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorTableAdapter.Fill(dTableSensor, CLng(idUsuario), lngIdVeiculo, 0)

        dTableAtuador = New dsConsRetornaSensorVeiculo.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorDataTable
        Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorTableAdapter.Fill(dTableAtuador, CLng(idUsuario), lngIdVeiculo, 1)
    End Sub

    Private Sub bgwCarregaDadosVeiculo_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCarregaDadosVeiculo.RunWorkerCompleted
        ' Se o veículo foi trocado durante a carga, carrega novamente para o veículo atual
        If blnRecarregaDadosVeiculo Then
            blnRecarregaDadosVeiculo = False
            ' The results just loaded are discarded. The progress panel, wait cursor and disabled
            ' panels remain until a run completes without the flag set.
            bgwCarregaDadosVeiculo.RunWorkerAsync(CLng(cmbVeiculo.EditValue))
            Exit Sub
        End If

        ' Carrega Posição do Veículo
        CarregaGridPosicao()

        'Carrega Sensor do Veículo
        CarregaGridSensor()

        'Carrega Atuador do Veículo
        CarregaGridAtuador()

        ' The input combo and the send controls are enabled only when the vehicle has at least one
        ' sensor row. The position, sensor and actuator panels are re-enabled either way.
        If grdViewSensor.RowCount > 0 Then
            PreencheComboDevExpress(cmbEntrada, "Qry_Dalredex_Cadastro_Geral_RetornaSensores_Atuadores " & idUsuario & ", " & cmbVeiculo.EditValue.ToString & ", 0, 0", "Sensor", "idSensor", True, False)
            'Se Veículo possuir Pendência Financeira 
            If vDadosEquipamento.blnPendenciaFinanceira = True And FlagUsuarioInterno = False Then
                'Desabilita Botão de Enviar e abre Alerta para Usuário
                cmdEnviar.Enabled = False
                ' Blocks only non-internal users. The command panel stays disabled, as it was set
                ' on vehicle change.
                MessageBox.Show("Este veículo possui pendência financeira e o acesso a esta função foi desabilitado.", "Pendência Financeira", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                cmbFormaEnvio.Enabled = True
                pnlComando.Enabled = True
                cmdEnviar.Enabled = True
            End If
        Else
            cmbFormaEnvio.Enabled = False
            pnlComando.Enabled = False
            cmdEnviar.Enabled = False
        End If
        pnlPosicao.Enabled = True
        pnlSensor.Enabled = True
        pnlAtuador.Enabled = True

        'Oculta o ProgressPanel
        pgpProgresso.Visible = False

        'Volta o cursor para o padrão
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Funções da Tela"

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub cmdEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnviar.Click
        Try

            Dim strRetorno As String = ""

            ' A new service client is created per click, and its proxy is set before any call.
            Dim CommandWS As New command_manager.Command_Manager

            CommandWS.Proxy = RetornaProxy()

            Dim strSenha As String = SenhaUsuario

            ' Only the manufacturer value below reaches the service. Any other value shows the
            ' unsupported message without calling it.
            Select Case vDadosEquipamento.strFabricante
                Case "Virtec"
                    strRetorno = CommandWS.EnviaConfiguracaoEntrada(Usuario, strSenha, vDadosEquipamento.strIdEquipamento, cmbFormaEnvio.EditValue.ToString)
                    ' Only the Virtec branch sends. strRetorno holds the service's reply, and the
                    ' success text has to match exactly for the success message to show.
                    If strRetorno = "Comando de Ativação/Desativação de Entradas Enviado ao Gateway com Sucesso!" Then
                        'Avisa ao Usuário que Comando foi Enviado.
                        MessageBox.Show(strRetorno, "Comando Enviado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ' Chr(13) breaks the line, and every "1|" is removed from the reply before
                        ' it is displayed.
                        MessageBox.Show("Erro no envio do comando." & Chr(13) & _
                                        strRetorno.Replace("1|", ""), "Comando Não Enviado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Case Else
                    MessageBox.Show("O equipamento instalado no veículo não possui suporte a este recurso.", "Recurso Não Suportado", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Select

        Catch webex As System.Net.WebException
            ' Network failures go to the shared internet-access check instead of the generic error
            ' box.
            VerificaAcessoInternet(webex, True)
        Catch ex As Exception

            MessageBox.Show("Erro: " & ex.Message, "Erro ao Enviar Comando", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
#End Region

#Region "Funções de Preparação de GridPrincipal"
    ''' <summary>
    ''' Binds the freshly loaded position table. DateTime columns are shown as day/month/year with
    ''' 24-hour time, and every column is read-only.
    ''' </summary>
    Private Sub CarregaGridPosicao()
        grdPosicao.DataSource = dTablePosicao

        Dim Column As DevExpress.XtraGrid.Columns.GridColumn
        For Each Column In grdViewPosicao.Columns
            If Column.ColumnType.FullName = "System.DateTime" Then
                Column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                Column.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
            Column.OptionsColumn.AllowEdit = False
        Next

        ' With auto width off, BestFitColumns sizes each column to its content, so a wide position
        ' row scrolls horizontally instead of being squeezed.
        grdViewPosicao.OptionsView.ColumnAutoWidth = False
        grdViewPosicao.BestFitColumns()
    End Sub

    Private Sub CarregaGridSensor()
        grdSensor.DataSource = dTableSensor

        Dim Column As DevExpress.XtraGrid.Columns.GridColumn
        For Each Column In grdViewSensor.Columns
            Column.OptionsColumn.AllowEdit = False
        Next

        ' Unlike the position grid, auto width is kept on, so sensor columns are stretched to fill
        ' the view.
        grdViewSensor.OptionsView.ColumnAutoWidth = True
        grdViewSensor.BestFitColumns()
    End Sub

    Private Sub CarregaGridAtuador()
        grdAtuador.DataSource = dTableAtuador

        Dim Column As DevExpress.XtraGrid.Columns.GridColumn
        For Each Column In grdViewAtuador.Columns
            Column.OptionsColumn.AllowEdit = False
        Next

        ' Same setup as the sensor grid, applied to the actuator table loaded with type 1.
        grdViewAtuador.OptionsView.ColumnAutoWidth = True
        grdViewAtuador.BestFitColumns()
    End Sub
#End Region

End Class
