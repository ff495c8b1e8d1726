' Lets the operator send an on or off command to one output of a vehicle's equipment. When the
' form is shown, a background worker loads the user's clients. Picking a client fills the vehicle
' list. Picking a vehicle reads its equipment data, fills the send-method combo and starts a
' second worker that loads the last position, sensor and actuator tables. When that worker
' completes, the tables are bound to three grids and the command panel and output list are enabled
' or disabled. Picking an output sets the captions and images of the two toggle buttons. cmdEnviar
' passes the chosen value to the command service, or to a stored procedure for code "178".
Imports DevExpress.XtraEditors.Controls
Imports System.Web.Services.Protocols
Imports System.Net
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmEnvioComando

    ''' <summary>
    ''' Client and vehicle set by PassaDados. While both are empty the operator picks freely; when
    ''' both are set, the combos are preset and locked once the client load completes.
    ''' </summary>
    Dim IdCliente As String = ""
    Dim IdVeiculo As String = ""
    ''' <summary>
    ''' Button captions used until an output is picked; cmbSaida_EditValueChanged replaces them with
    ''' the pair returned by RetornaAcoesSaida.
    ''' </summary>
    Dim NomeAcaoLigar As String = "Ligar"
    Dim NomeAcaoDesligar As String = "Desligar"
    ''' <summary>
    ''' Refilled on every vehicle change. The send-method filter, the financial-pendency check and
    ''' cmdEnviar all read it.
    ''' </summary>
    Dim vDadosEquipamento As Estrutura_Dados.DadosEquipamento
    ''' <summary>
    ''' False only for the first client fill, then True for the rest of the form's life, so the
    ''' first fill and later fills pass different positioning arguments to PreencheComboDevExpress.
    ''' </summary>
    Dim blnPosicionaPrimeiroRegistro As Boolean = False
    ''' <summary>
    ''' Set when the vehicle changes while bgwCarregaDadosVeiculo is busy, and cleared when the
    ''' completion handler restarts the load.
    ''' </summary>
    Dim blnRecarregaVeiculo As Boolean = False
    ''' <summary>
    ''' Carries the client dataset from the worker thread to the completion handler, which fills the
    ''' combo on the UI thread.
    ''' </summary>
    Dim dsRetorno As DataSet

    ''' <summary>
    ''' Each load creates new instances on the worker thread, and the grids are rebound to them only
    ''' in the completion handler, so tables already bound to a grid are never filled off the UI
    ''' thread.
    ''' </summary>
    Dim dTablePosicao As New dsOprRetornaVeiculoUltimaPosicao.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoDataTable
    Dim dTableSensor As New dsConsRetornaSensorVeiculo.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorDataTable
    Dim dTableAtuador As New dsConsRetornaSensorVeiculo.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorDataTable


    Private Sub frmEnvioComando_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form caption is passed as the first argument, so renaming the form's Text changes
        ' what ControleAcesso receives.
        ControleAcesso(Me.Text, strIPExterno, idUsuario)
    End Sub

    Private Sub frmEnvioComando_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The guard keeps a second Shown from starting the worker while it is still running.
        If Not bgwCarregaDados.IsBusy Then
            bgwCarregaDados.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgwCarregaDados_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwCarregaDados.DoWork
        dsRetorno = CarregaDataset("Qry_Dalredex_Cadastro_Geral_RetornaCliente " + idUsuario + ", 0, 0")
    End Sub

    Private Sub bgwCarregaDados_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCarregaDados.RunWorkerCompleted
        ' The first fill passes False, and the flag is set to True right after, so vehicle fills
        ' triggered from now on pass True.
        PreencheComboDevExpress(cmbCliente, dsRetorno, "Cliente", "idCliente", blnPosicionaPrimeiroRegistro, False)
        blnPosicionaPrimeiroRegistro = True

        ' The client must be set first: its change event fills the vehicle list, so IdVeiculo can
        ' then be found when cmbVeiculo.EditValue is assigned, which in turn starts the vehicle
        ' load.
        If IdCliente <> "" AndAlso IdVeiculo <> "" Then
            cmbCliente.EditValue = IdCliente
            cmbVeiculo.EditValue = IdVeiculo
            cmbCliente.Enabled = False
            cmbVeiculo.Enabled = False
        Else
            ' Selecting the first client key raises cmbCliente_EditValueChanged, which fills the
            ' vehicle list.
            cmbCliente.EditValue = cmbCliente.Properties.GetKeyValue(0)
        End If
    End Sub

    ''' <summary>
    ''' Must be called before bgwCarregaDados completes, because the completion handler is the only
    ''' place these values are read to preset the combos.
    ''' </summary>
    Public Sub PassaDados(strIdCliente As String, strIdVeiculo As String)
        IdCliente = strIdCliente
        IdVeiculo = strIdVeiculo
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Process.Start("https://www.fornecedor-exemplo.example")
    End Sub

    Private Sub cmbCliente_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCliente.EditValueChanged
        Dim oControl As DevExpress.XtraEditors.GridLookUpEdit

        ' With no preset client, every change refills the vehicles. With a preset, only a change
        ' to that same client refills them, and any other client value leaves the list as it is.
        If IdCliente = "" Then
            oControl = cmbVeiculo
            PreencheComboDevExpress(oControl, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & idUsuario, "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
            cmbVeiculo = oControl
        ElseIf IdCliente = cmbCliente.EditValue.ToString Then
            oControl = cmbVeiculo
            PreencheComboDevExpress(oControl, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & idUsuario, "Veículo", "idVeiculo", False, False)
            cmbVeiculo = oControl
        End If
    End Sub

    Private Sub cmbVeiculo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbVeiculo.EditValueChanged
        vDadosEquipamento = RetornaDadosEquipamento(cmbVeiculo.EditValue.ToString)

        ' The two Booleans are concatenated as the text True or False inside quotes, so the query
        ' receives for example 'True', 'False'.
        PreencheComboDevExpress(cmbFormaEnvio, "Qry_Dalredex_Operacao_Geral_RetornaPrioridade '" & vDadosEquipamento.blnPossuiAntenaSatelital & "', '" & vDadosEquipamento.blnEquipamentoHibrido & "'", "NomePrioridade", "Prioridade", True, False)

        ' The combo is shown only when both flags are True. For example, antenna True and hybrid
        ' False hides it, yet it is still filled and cmdEnviar still reads its value.
        If vDadosEquipamento.blnPossuiAntenaSatelital = False OrElse vDadosEquipamento.blnEquipamentoHibrido = False Then
            lblFormaEnvio.Visible = False
            cmbFormaEnvio.Visible = False
        Else
            lblFormaEnvio.Visible = True
            cmbFormaEnvio.Visible = True
        End If

        ' These stay disabled until bgwCarregaDadosVeiculo completes. The completion handler
        ' resets the cursor and the progress bar on both the error and the success path.
        pnlComando.Enabled = False
        pnlPosicao.Enabled = False
        pnlSensor.Enabled = False
        pnlAtuador.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        pgpProgresso.Visible = True

        ' A change while a load is running is loaded again when that load completes.
        If Not bgwCarregaDadosVeiculo.IsBusy Then
            ' The vehicle id goes in as the worker argument, so DoWork never reads the control
            ' from the background thread.
            bgwCarregaDadosVeiculo.RunWorkerAsync(cmbVeiculo.EditValue)
        Else
            blnRecarregaVeiculo = True
        End If
    End Sub

    Private Sub cmbSaida_EditValueChanged(sender As Object, e As EventArgs) Handles cmbSaida.EditValueChanged
        ' Expects a text with the on caption, a "|" and the off caption; without a "|" there is no
        ' second element and indexing vRetorno(1) throws.
        Dim vRetorno As String() = RetornaAcoesSaida(cmbSaida.EditValue.ToString).Split("|"c)

        NomeAcaoLigar = vRetorno(0)
        NomeAcaoDesligar = vRetorno(1)

        cmdLigar.Text = NomeAcaoLigar
        cmdDesligar.Text = NomeAcaoDesligar
        ' Both buttons are made visible first so that only "0" hides them. Codes not listed below
        ' keep whatever images the previous output set.
        cmdLigar.Visible = True
        cmdDesligar.Visible = True

        Select Case cmbSaida.EditValue.ToString
            Case "0" 'Porta
                cmdLigar.Visible = False
                cmdDesligar.Visible = False
            Case "5" 'Trava
                cmdLigar.Image = My.Resources.Bloqueio_Ligado
                cmdDesligar.Image = My.Resources.Bloqueio_Desligado
            Case "45" 'Ignição
                cmdLigar.Image = My.Resources.Comando_Grid
                cmdDesligar.Image = My.Resources.Sem_Comando_Grid
            Case "46" 'Sirene
                cmdLigar.Image = My.Resources.Sirene_Ligada
                cmdDesligar.Image = My.Resources.Sirene_Desligada
            Case "76" 'Generic
                cmdLigar.Image = My.Resources.Generic_Ligado
                cmdDesligar.Image = My.Resources.Generic_Desligado
            Case "69", "77", "78", "79" 'Travas 1, 2, 3 e 4
                cmdLigar.Image = My.Resources.Trava_Bloqueada
                cmdDesligar.Image = My.Resources.Trava_Liberada
            Case "80" 'Trava 5ª roda
                cmdLigar.Image = My.Resources.Trava5RodaAcionada
                cmdDesligar.Image = My.Resources.Trava5RodaLiberada
        End Select

        ' Matches the output's display text against the actuator grid's "Nome" column. The first
        ' match checks the on button if "Valor" is true and the off button otherwise, and no match
        ' leaves the check states unchanged.
        For i As Integer = 0 To grdViewAtuador.RowCount - 1
            If cmbSaida.Text = grdViewAtuador.GetRowCellValue(i, "Nome").ToString Then
                If CBool(grdViewAtuador.GetRowCellValue(i, "Valor")) Then
                    cmdLigar.Checked = True
                Else
                    cmdDesligar.Checked = True
                End If
                Exit For
            End If
        Next
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub cmdEnviar_Click(sender As Object, e As EventArgs) Handles cmdEnviar.Click
        ' Only the selected output receives intValor. Door starts at 0 and every other output
        ' stays at 2 when the call is made.
        Dim intPorta As Integer = 0

        Dim intTrava As Integer = 2
        Dim intTrava1 As Integer = 2
        Dim intTrava2 As Integer = 2
        Dim intTrava3 As Integer = 2
        Dim intTrava4 As Integer = 2

        Dim intIgnicao As Integer = 2
        Dim intSirene As Integer = 2
        Dim intGeneric As Integer = 2
        Dim intDesengateCavalo As Integer = 2
        Dim strCodigoTipoSaida As String
        Dim intValor As Integer

        strCodigoTipoSaida = cmbSaida.EditValue.ToString
        ' 1 when cmdLigar is checked, 0 in every other case, including when neither button is
        ' checked.
        intValor = IIf(cmdLigar.Checked = True, 1, 0)

        Select Case strCodigoTipoSaida
            Case "0" 'Porta
                ' Door always sends 1, whatever button is checked.
                intPorta = 1
            Case "5" 'Trava
                ' Reads the speed from the first row of the position grid. At 41 the operator is
                ' asked, and answering No jumps to SaiEnvio without sending; at 40 or below there
                ' is no prompt.
                If CInt(grdViewPosicao.GetRowCellValue(0, "Km/h")) > 40 Then
                    If MessageBox.Show("A velocidade do veículo é maior que 40Km/h. O envio do comando de bloqueio nestas condições pode ocasionar sérios acidentes. Deseja continuar?", "Envio de Comando", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                        GoTo SaiEnvio
                    End If
                End If
                intTrava = intValor
            Case "45" 'Ignição
                intIgnicao = intValor
            Case "46" 'Sirene
                intSirene = intValor
            Case "76" 'Generic
                intGeneric = intValor
            ' Both "69" and "77" go to intTrava1, then "78", "79" and "80" go to intTrava2,
            ' intTrava3 and intTrava4. A code not listed here leaves every argument at its
            ' default.
            Case "69", "77"
                intTrava1 = intValor
            Case "78"
                intTrava2 = intValor
            Case "79"
                intTrava3 = intValor
            Case "80" 'Trava 5ª roda
                intTrava4 = intValor
            Case "178" 'Desengate Cavalo
                intDesengateCavalo = intValor
        End Select

        Try
            Dim F_Command_Manager As New Dalredex.command_manager.Command_Manager
            Dim cmdResult As String
            Dim Senha As String

            F_Command_Manager.Proxy = RetornaProxy()
            Senha = SenhaUsuario

            With vDadosEquipamento

                ' Code "178" never reaches the web service; it runs a stored procedure with the
                ' vehicle id, the value and the user.
                If strCodigoTipoSaida <> "178" Then
                    ' The transmission is the send method chosen in Forma de Envio. With "3" it
                    ' changes only when the operator accepts the satellite prompt: "8" for hybrid
                    ' equipment, "-1" for the rest.
                    Dim strTipoTransmissao As String = cmbFormaEnvio.EditValue.ToString

                    ' The prompt appears only for method "3" when the last position did not arrive
                    ' by "GPRS". Answering No keeps "3".
                    If cmbFormaEnvio.EditValue.ToString = "3" AndAlso vDadosEquipamento.strTipoTransmissaoUltimaPosicao <> "GPRS" Then
                        If MessageBox.Show("A última comunicação do veículo foi enviada via satélite." & vbCr & vbCr & "Deseja enviar o comando via satélite ao invés de GPRS?", "Transmissão Via Satélite", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                            If vDadosEquipamento.blnEquipamentoHibrido = True Then
                                strTipoTransmissao = "8"
                            Else
                                strTipoTransmissao = "-1"
                            End If
                        End If
                    End If

                    ' Arguments are positional. intTrava comes before ignition, siren and generic,
                    ' then the four numbered locks, the door and the transmission.
                    cmdResult = F_Command_Manager.EnviaComando(Usuario, Senha, .strIdEquipamento, intTrava, intIgnicao, intSirene, intGeneric, intTrava1, intTrava2, intTrava3, intTrava4, intPorta, strTipoTransmissao)
                Else
                    Dim sqlExecuta As String = "EXEC Qry_Dalredex_Operacao_Comandos_DesengateCavalo " & cmbVeiculo.EditValue.ToString & ", " & intDesengateCavalo.ToString & ", " & idUsuario

                    Try
                        ' Any failure is turned into "1|" plus the message, so it reaches the same
                        ' error box as a service reply.
                        cmdResult = ExecutaSQLScalar(sqlExecuta, Nothing)
                    Catch ex As Exception
                        cmdResult = "1|" & ex.Message
                    End Try
                End If

                ' Success requires an exact match with one of these two texts; anything else,
                ' including the stored procedure's return, is shown as an error. For example
                ' "1|timeout" is displayed as "timeout".
                If cmdResult = "Comando Enviado ao Gateway com Sucesso!" Or cmdResult = "Comando de Reset Enviado ao Gateway com Sucesso!" Then
                    MessageBox.Show("Comando enviado com sucesso!", "Comando Enviado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Erro no envio do comando." & vbCr & cmdResult.Replace("1|", ""), "Comando Não Enviado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End With
        Catch webEx As WebException
            ' WebException is handed to VerificaAcessoInternet; every other exception gets a
            ' generic error box.
            VerificaAcessoInternet(webEx, True)
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, "Erro ao Enviar Comando", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

' Reached both by the GoTo when the operator declines the speed warning and by normal completion.
SaiEnvio:
    End Sub

    Private Sub bgwCarregaDadosVeiculo_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwCarregaDadosVeiculo.DoWork
        'Atualiza dToale com os dados da tabela
        dTablePosicao = New dsOprRetornaVeiculoUltimaPosicao.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoDataTable
        ' The actuator fill below uses the same query and adapter; only the last argument differs,
        ' 0 for sensors and 1 for actuators.
        Me.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter.Fill(dTablePosicao, CLng(e.Argument))

        dTableSensor = New dsConsRetornaSensorVeiculo.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorDataTable
        Me.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorTableAdapter.Fill(dTableSensor, CLng(idUsuario), CLng(e.Argument), CByte(0))

        dTableAtuador = New dsConsRetornaSensorVeiculo.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorDataTable
        Me.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorTableAdapter.Fill(dTableAtuador, CLng(idUsuario), CLng(e.Argument), CByte(1))
    End Sub

    Private Sub bgwCarregaDadosVeiculo_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCarregaDadosVeiculo.RunWorkerCompleted
        ' The result of this load is discarded and a new one starts with the current vehicle, so
        ' the panels stay disabled and the progress bar stays visible until the final load ends.
        If blnRecarregaVeiculo Then
            blnRecarregaVeiculo = False
            bgwCarregaDadosVeiculo.RunWorkerAsync(cmbVeiculo.EditValue)
            Exit Sub
        End If

        ' On error the three data panels stay disabled from the vehicle change and sending is
        ' blocked.
        If e.Error IsNot Nothing Then
            cmdEnviar.Enabled = False
            pgpProgresso.Visible = False
            Me.Cursor = Cursors.Arrow
            MessageBox.Show("Erro: " & e.Error.Message, "Erro ao Carregar Dados do Veículo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        CarregaGridPosicao()
        CarregaGridSensor()
        CarregaGridAtuador()

        ' Commands are possible when the vehicle has actuator rows or the user is internal. A
        ' financial pendency blocks only non-internal users.
        If grdViewAtuador.RowCount > 0 Or FlagUsuarioInterno Then
            If vDadosEquipamento.blnPendenciaFinanceira = True And FlagUsuarioInterno = False Then
                cmdEnviar.Enabled = False
                MessageBox.Show("Este veículo possui pendência financeira e o acesso a esta função foi desabilitado.", "Pendência Financeira", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' CInt on a Boolean gives -1 for True and 0 for False, so an internal user sends
                ' -1 here.
                PreencheComboDevExpress(cmbSaida, "Qry_Dalredex_Operacao_Geral_RetornaSaidasVeiculo " & cmbVeiculo.EditValue.ToString & ", " & CInt(FlagUsuarioInterno) & ", " & idUsuario, "Saída", "idCategoriaSensor", True, False)
                ' When the output text comes back as "-", no command can be sent.
                If cmbSaida.Text <> "-" Then
                    cmbFormaEnvio.Enabled = True

                    pnlComando.Enabled = True
                    cmdEnviar.Enabled = True
                Else
                    cmbFormaEnvio.Enabled = False

                    pnlComando.Enabled = False
                    cmdEnviar.Enabled = False
                End If
            End If
        Else
            cmbFormaEnvio.Enabled = False

            pnlComando.Enabled = False
            cmdEnviar.Enabled = False
        End If

        ' Reached on every path except the error path, so the data grids become usable even when
        ' sending is blocked.
        pnlPosicao.Enabled = True
        pnlSensor.Enabled = True
        pnlAtuador.Enabled = True

        pgpProgresso.Visible = False
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub CarregaGridPosicao()
        'Define datasoure do grid
        grdPosicao.DataSource = dTablePosicao

        'Verifica se a coluna é tipo data e se sim, aplica a mascara de data e hora
        For Each o_Col As DevExpress.XtraGrid.Columns.GridColumn In Me.grdViewPosicao.Columns
            ' Checks the type by its full name; matching columns get day/month/year and 24-hour
            ' time with seconds.
            If o_Col.ColumnType.FullName = "System.DateTime" Then
                o_Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                o_Col.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If

            o_Col.OptionsColumn.AllowEdit = False
        Next

        'Formato do grid
        grdViewPosicao.OptionsView.ColumnAutoWidth = False
        ' With auto width off, BestFitColumns sizes each column to its content rather than
        ' stretching the columns to the grid's width.
        grdViewPosicao.BestFitColumns()
    End Sub

    Private Sub CarregaGridSensor()
        'Define datasoure do grid
        grdSensor.DataSource = dTableSensor

        For Each o_Col As DevExpress.XtraGrid.Columns.GridColumn In Me.grdViewSensor.Columns
            o_Col.OptionsColumn.AllowEdit = False
        Next

        'Formato do grid
        grdViewSensor.OptionsView.ColumnAutoWidth = True
        grdViewSensor.BestFitColumns()
    End Sub

    Private Sub CarregaGridAtuador()
        'Define datasoure do grid
        grdAtuador.DataSource = dTableAtuador

        For Each o_Col As DevExpress.XtraGrid.Columns.GridColumn In Me.grdViewAtuador.Columns
            o_Col.OptionsColumn.AllowEdit = False
        Next

        'Formato do grid
        grdViewAtuador.OptionsView.ColumnAutoWidth = True
        ' The actuator grid's rows are later searched by cmbSaida_EditValueChanged and counted by
        ' the load completion, so rebinding here updates both.
        grdViewAtuador.BestFitColumns()
    End Sub

End Class
