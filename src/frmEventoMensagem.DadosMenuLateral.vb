' Loads the current alert or message record from stored procedures and fills the side-panel grids
' for position, vehicle, sensors, actuators, message fields and analysis procedures. It also saves
' observations, starts the map, shows elapsed time and handles the side navigation links.
' RetornaDadosAlerta_Mensagem writes idSistema, idSistemaTemp and IdVeiculo back from the row it
' reads. The grid loaders and links then use those values as query keys, so it has to run before
' them. Each grid loader either takes a ready DataTable or queries the database itself, then locks
' its columns and fits their widths. Several links open modal dialogs with the client and vehicle
' ids, and two of them reset idSistemaTemp and call CarregaDados afterwards.
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors

Partial Public Class frmEventoMensagem
    Inherits Form

#Region "Alerta-Mensagem"
    ''' <summary>
    ''' Reads only the first row of the result and maps it field by field; when the procedure
    ''' returns no rows the method returns Nothing instead of an empty object.
    ''' </summary>
    Private Function RetornaDadosAlerta_Mensagem() As DadosAlerta_Mensagem
        Dim dDados As New DadosAlerta_Mensagem

        Try
            Using SQLCon As New SqlConnection(strConexao)
                Dim strProcedure As String

                ' Both procedures get the same parameter list, and the same columns are read from
                ' either result.
                If blnMostraMensagem Then
                    strProcedure = "Qry_Dalredex_Evento_RetornaDadosMensagem"
                Else
                    strProcedure = "Qry_Dalredex_Evento_RetornaDadosEvento"
                End If

                Using SQLCom As New SqlCommand(strProcedure, SQLCon)
                    SQLCon.Open()

                    With SQLCom
                        .CommandType = CommandType.StoredProcedure
                        ' The ids are held as strings and converted with CLng here, so a
                        ' non-numeric value throws before the query runs; that exception reaches
                        ' the Catch below.
                        .Parameters.Add(New SqlParameter("@idEvento", CLng(idSistema)))
                        .Parameters.Add(New SqlParameter("@TipoEvento", TipoEvento))
                        .Parameters.Add(New SqlParameter("@idEventoTemp", CLng(idSistemaTemp)))
                        .Parameters.Add(New SqlParameter("@idUsuario", CLng(idUsuario)))
                        ' Unlike @FlagConcluido, this value is not passed through Math.Abs, so in
                        ' VB a True flag arrives at the procedure as -1.
                        .Parameters.Add(New SqlParameter("@FlagUsuarioInterno", CInt(FlagUsuarioInterno)))
                        .Parameters.Add(New SqlParameter("@idVeiculo", CLng(IdVeiculo)))
                        ' CInt(True) is -1 in VB, so Math.Abs maps True to 1 and False to 0.
                        .Parameters.Add(New SqlParameter("@FlagConcluido", Math.Abs(CInt(MostraConcluido))))
                    End With

                    ' CloseConnection closes the connection as soon as the reader is disposed,
                    ' ahead of the outer Using.
                    Using dReader As SqlDataReader = SQLCom.ExecuteReader(CommandBehavior.CloseConnection)
                        If dReader.HasRows Then
                            dReader.Read()
                            ' Columns assigned without ToString are converted directly, so a
                            ' DBNull in any of them fails the conversion; the ToString columns
                            ' turn DBNull into an empty string.
                            dDados.Data = dReader("Data")
                            dDados.Latitude = dReader("Latitude")
                            dDados.Longitude = dReader("Longitude")
                            dDados.Placa = dReader("Placa").ToString
                            dDados.Frota = dReader("Frota").ToString
                            dDados.Descricao = dReader("Alerta").ToString
                            dDados.Status = dReader("StatusEvento").ToString
                            ' Line feeds from the database become Environment.NewLine so
                            ' multi-line observations display as separate lines.
                            dDados.Observacao = dReader("Observacao").ToString.Replace(Chr(10), Environment.NewLine)
                            dDados.Motivo = dReader("Motivo").ToString
                            dDados.Endereco = dReader("Endereco").ToString
                            dDados.Cidade = dReader("Cidade").ToString
                            dDados.UF = dReader("UF").ToString
                            dDados.Tipo = dReader("Tipo").ToString
                            dDados.idSistema = dReader("idSistema")
                            dDados.idVeiculo = dReader("idVeiculo")
                            dDados.idEquipamento = dReader("idEquipamento")
                            dDados.idCliente = dReader("idCliente")
                            dDados.NomeTabela = dReader("NomeTabela").ToString
                            dDados.idRegistro = dReader("idRegistro")
                            dDados.idAlerta_Mensagem = dReader("idAlerta_Mensagem")
                            dDados.FlagAssociacao = dReader("FlagAssociacao")
                            dDados.FlagGerenciadora = dReader("FlagGerenciadora")
                            dDados.Associacao = dReader("Associacao").ToString
                            dDados.Gerenciadora = dReader("Gerenciadora").ToString
                            dDados.FlagFinanceiro = dReader("FlagFinanceiro")
                            dDados.QtdeEventosRestante = dReader("QtdeEventosRestante")
                            ' Atualiza os idSistema e idSistemaTemp com o retorno do Procedimento
                            idSistema = dDados.idSistema.ToString()
                            ' The temporary id is set to the id just returned, so the next call
                            ' sends the same value in @idEvento and @idEventoTemp.
                            idSistemaTemp = idSistema
                            IdVeiculo = dDados.idVeiculo.ToString()
                        Else
                            ' Nothing is the signal to the caller that no event or message matched
                            ' the parameters.
                            dDados = Nothing
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Runs on the worker thread: the error goes to bgwDadosEvento_RunWorkerCompleted in e.Error.
            Throw

        End Try

        Return dDados
    End Function
#End Region

#Region "Carrega Grids"
    ''' <summary>
    ''' The caller may pass a table that is already filled; otherwise the last position is queried
    ''' by IdVeiculo, which RetornaDadosAlerta_Mensagem keeps current.
    ''' </summary>
    Private Sub CarregaGridPosicao(Optional ByVal dTable As dsEventoRetornaUltimaPosicao.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoDataTable = Nothing)
        If dTable Is Nothing Then
            dTable = New dsEventoRetornaUltimaPosicao.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoDataTable
            Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter.Fill(dTable, IdVeiculo)
        End If
        Me.grdPosicao.DataSource = dTable

        ' Formata os campos de Data
        For Each cCol As GridColumn In grdViewPosicao.Columns
            ' Column types are matched by full type name, so only DateTime columns get the
            ' day-first format with seconds.
            If cCol.ColumnType.FullName = "System.DateTime" Then
                cCol.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                cCol.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
            cCol.OptionsColumn.AllowEdit = False
        Next

        ' Determina o tamanho se acordo com o texto
        grdViewPosicao.OptionsView.ColumnAutoWidth = False
        ' BestFitColumns runs after auto width is turned off, so each column keeps its text width
        ' and the grid can scroll horizontally.
        grdViewPosicao.BestFitColumns()

        If FlagUsuarioInterno = True Then
            ' The LBS link is shown only for an internal user with at least one position row and a
            ' non-empty MCC on the focused row. Every other path hides it, which also resets the
            ' link left visible by an earlier load. A DBNull MCC converts to an empty string and
            ' hides the link.
            If grdViewPosicao.RowCount > 0 Then
                ' Usuário Interno
                ' Mostra o Botão Posição aproximada LBS
                ' somente se existir dados na última posição e MCC, MNC, LAC e CellID respectivamente
                If grdViewPosicao.GetFocusedDataRow()("MCC").ToString <> "" Then
                    navPosicaoLBS.Visible = True
                Else
                    navPosicaoLBS.Visible = False
                End If
            Else
                navPosicaoLBS.Visible = False
            End If
        Else
            navPosicaoLBS.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' bFlagUsuario is set explicitly to 1 or 0, not converted from the Boolean, so the procedure
    ''' never receives -1.
    ''' </summary>
    Private Sub CarregaGridVeiculo(Optional ByVal dTable As dsEventoRetornaDadosVeiculo.Qry_Dalredex_Evento_RetornaDadosVeiculoDataTable = Nothing)
        Dim bFlagUsuario As Byte

        If dTable Is Nothing Then
            ' Caso o grid seja populado ao mudar de status o DataTable já é carregado
            ' e passado para o Grid, caso contrário consulta direto no Banco de dados
            If FlagUsuarioInterno = True Then
                bFlagUsuario = 1
            Else
                bFlagUsuario = 0
            End If
            dTable = New dsEventoRetornaDadosVeiculo.Qry_Dalredex_Evento_RetornaDadosVeiculoDataTable
            ' The vehicle data is filtered by IdVeiculo and the user flag computed above.
            Qry_Dalredex_Evento_RetornaDadosVeiculoTableAdapter.Fill(dTable, IdVeiculo, bFlagUsuario)
        End If
        Me.grdDadosVeiculo.DataSource = dTable

        ' Torna todas as colunas somente leitura
        For Each cCol As GridColumn In grdVeiculo.Columns
            cCol.OptionsColumn.AllowEdit = False
        Next

        ' Determina o tamanho se acordo com o texto
        grdVeiculo.OptionsView.ColumnAutoWidth = True
        ' Here auto width stays on, so best fit only sets starting widths inside the visible grid
        ' area.
        grdVeiculo.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Sensors and actuators share one procedure and table type; the last Fill argument is 0 here
    ''' and 1 in CarregaGridAtuador.
    ''' </summary>
    Private Sub CarregaGridSensor(Optional ByVal dTable As dsEventoRetornaEstadoSensor.Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorDataTable = Nothing)
        If dTable Is Nothing Then
            dTable = New dsEventoRetornaEstadoSensor.Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorDataTable
            Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorTableAdapter.Fill(dTable, idUsuario, IdVeiculo, 0)
        End If
        Me.grdSensor.DataSource = dTable

        ' Torna todas as colunas somente leitura
        For Each cCol As GridColumn In grdViewSensor.Columns
            cCol.OptionsColumn.AllowEdit = False
        Next

        grdViewSensor.OptionsView.ColumnAutoWidth = True
        grdViewSensor.BestFitColumns()
    End Sub

    Private Sub CarregaGridAtuador(Optional ByVal dTable As dsEventoRetornaEstadoSensor.Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorDataTable = Nothing)
        If dTable Is Nothing Then
            dTable = New dsEventoRetornaEstadoSensor.Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorDataTable
            ' Same query as the sensor grid with the last argument 1, bound to the actuator grid.
            Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorTableAdapter.Fill(dTable, idUsuario, IdVeiculo, 1)
        End If
        Me.grdAtuador.DataSource = dTable

        ' Torna todas as colunas somente leitura
        For Each cCol As GridColumn In grdViewAtuador.Columns
            cCol.OptionsColumn.AllowEdit = False
        Next

        grdViewAtuador.OptionsView.ColumnAutoWidth = True
        grdViewAtuador.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Message fields are looked up by idSistema, so this must run after
    ''' RetornaDadosAlerta_Mensagem has updated that id.
    ''' </summary>
    Private Sub CarregaCamposMensagem(Optional ByVal dTable As dsEvtRetornaCamposMensagem.Qry_Dalredex_Evento_RetornaCamposMensagemDataTable = Nothing)
        If dTable Is Nothing Then
            dTable = New dsEvtRetornaCamposMensagem.Qry_Dalredex_Evento_RetornaCamposMensagemDataTable
            Qry_Dalredex_Evento_RetornaCamposMensagemTableAdapter.Fill(dTable, idSistema)
        End If
        Me.grdMensagem.DataSource = dTable

        ' Torna todas as colunas somente leitura
        For Each cCol As GridColumn In grdViewMensagem.Columns
            cCol.OptionsColumn.AllowEdit = False
        Next

        grdViewMensagem.OptionsView.ColumnAutoWidth = True
        grdViewMensagem.BestFitColumns()
    End Sub

    Private Sub CarregaProcedimento(Optional ByVal dTable As dsEvtRetornaProcedimentoAlerta.Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable = Nothing)
        If dTable Is Nothing Then
            ' A table loaded from the database is also stored in the form field
            ' dTableProcedimento, so other members can reach it.
            dTableProcedimento = New dsEvtRetornaProcedimentoAlerta.Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable
            Qry_Dalredex_Evento_RetornaProcedimentoAlertaTableAdapter.Fill(dTableProcedimento, idSistema, idUsuario)
            dTable = dTableProcedimento
        End If
        Me.grdProcedimento.DataSource = dTable

        For Each cCol As GridColumn In grdViewProcedimento.Columns
            ' Columns are matched by FieldName; colRespondido is the only column left editable, so
            ' the user can mark answers directly in the grid.
            If cCol.FieldName = "colRespondido" Then
                cCol.OptionsColumn.AllowEdit = True
            Else
                cCol.OptionsColumn.AllowEdit = False
            End If
        Next

        grdViewProcedimento.OptionsView.ColumnAutoWidth = True
        grdViewProcedimento.BestFitColumns()
    End Sub
#End Region

    ''' <summary>
    ''' Has two modes. With blnRetornaTexto True it only builds and returns the stamped text. With
    ''' False it saves the text through Qry_Dalredex_Eventos_MudaStatusAlerta and returns an empty
    ''' string. Blank or whitespace-only input does nothing and returns an empty string.
    ''' </summary>
    Private Function SalvaObservacao(ByVal blnRetornaTexto As Boolean) As String
        Dim strStatusAlerta As String
        Dim strResult As String = ""
        Dim strTexto As String

        ' The stamp has the form "dd/MM/yyyy HH:mm:ss - user: TEXT" in upper case, followed by CR
        ' LF so that appended entries stay on separate lines.
        If Me.txtObservacao.Text.Trim <> "" Then
            ' Monta a observacao para salvar no Banco de Dados
            strTexto = Format(Date.Now, "dd/MM/yyyy HH:mm:ss") + " - " + NomeUsuario + ": " + Me.txtObservacao.Text.ToUpper + Chr(13) + Chr(10)

            If blnRetornaTexto Then
                ' Each single quote is doubled, as a SQL string literal needs; the save path below
                ' passes strTexto as a parameter without this escaping.
                strResult = strTexto.Replace("'", "''")
            Else
                ' Saving an observation sets the status to Em Andamento unless the alert is
                ' already Concluído, which keeps a finished alert from being reopened.
                strStatusAlerta = "Em Andamento"
                If vDadosAlerta_Mensagem.Status = "Concluído" Then
                    strStatusAlerta = "Concluído"
                End If

                ' Cria o comando SQL
                Try
                    Using SQLCon As New SqlConnection(strConexao)
                        Using SQLCom As New SqlCommand("EXEC Qry_Dalredex_Eventos_MudaStatusAlerta @idUsuario, @idSistema, @Observacao, @StatusAlerta", SQLCon)
                            With SQLCom
                                .CommandType = CommandType.Text
                                .Parameters.Add(New SqlParameter("@idUsuario", CLng(idUsuario)))
                                .Parameters.Add(New SqlParameter("@idSistema", CLng(idSistema)))
                                .Parameters.Add(New SqlParameter("@Observacao", strTexto))
                                .Parameters.Add(New SqlParameter("@StatusAlerta", strStatusAlerta))
                            End With
                            SQLCon.Open()
                            SQLCom.ExecuteNonQuery()
                        End Using
                    End Using
                Catch ex As Exception
                    ' Errors are shown to the user and not rethrown, so the caller gets an empty
                    ' string whether or not the save worked.
                    MessageBox.Show(ex.Message, "Observação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End If
        End If
        ' The text box is cleared in every path, including blank input and a failed save.
        Me.txtObservacao.Text = ""

        Return strResult
    End Function

    ' Inicializa os componentes do Mapa
    Private Sub InicializaMapa()
        ' The order matters. The WebView2 control must exist before Navigate is called on its
        ' CoreWebView2, and the page must finish loading before points are drawn on it.
        InicializaControleMapa()
        VerificaControleCriado()
        ' strCaminhoMapas is joined directly to the file name, so it must already end with a path
        ' separator.
        wvMapa.CoreWebView2.Navigate(strCaminhoMapas + "MapaEvento.html")
        VerificaPaginaCarregada()
        AtualizaPontosMapa()
    End Sub

    Private Sub VerificaControleCriado()
        ' Loops until blnControleCriado becomes True; Application.DoEvents keeps processing
        ' messages so the handler that sets the flag can run. If the flag is never set, this never
        ' returns.
        Do While blnControleCriado = False
            Application.DoEvents()
        Loop
    End Sub

    Private Sub VerificaPaginaCarregada()
        ' Same wait for blnPaginaCarregada, which keeps AtualizaPontosMapa from running before the
        ' map page exists.
        Do While blnPaginaCarregada = False
            Application.DoEvents()
        Loop
    End Sub

    ' Executa Validações
    Private Function ValidaDados() As Boolean
        Dim blnResult As Boolean = True

        ' Verifica se o a mensagam está vazia
        If txtMensagem.Text Is Nothing Or txtMensagem.Text = "" Then
            ' Setting ErrorText shows the error icon at the right of the message box until the
            ' text is changed.
            txtMensagem.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtMensagem.ErrorText = "O campo MENSAGEM não pode estar em branco!"
            blnResult = False
        End If

        Return blnResult
    End Function

    ' Processa Mensagem para determinados modelos de equipamentos
    Private Function ProcessaMensagem(ByVal strMensagem As String) As String
        ' Only the VLock10 model is changed. Its message is cut into chunks of
        ' intTamanhoQuebraLinha characters with strQuebraLinhas between them. With a size of 10, a
        ' 25-character message becomes 10 + separator + 10 + separator + 5. A 20-character message
        ' becomes 10 + separator + 10, because the loop stops when exactly 10 remain. A message of
        ' 10 characters or fewer is returned unchanged.
        Dim strResult As String
        Dim strMsgTemp As String

        strResult = strMensagem
        If vDadosEquipamento.strModelo = "VLock10" Then
            If strMensagem.Length > intTamanhoQuebraLinha Then
                strMsgTemp = strMensagem
                strResult = ""
                While strMsgTemp.Length > intTamanhoQuebraLinha
                    strResult += strMsgTemp.Substring(0, intTamanhoQuebraLinha)
                    strResult += strQuebraLinhas
                    strMsgTemp = strMsgTemp.Substring(intTamanhoQuebraLinha, strMsgTemp.Length - intTamanhoQuebraLinha)
                End While
                If strMsgTemp.Length > 0 Then
                    strResult += strMsgTemp
                End If
            End If
        End If

        Return strResult
    End Function

#Region "Controles"
    Private Sub chkMostraInfo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkMostraInfo.CheckedChanged
        ' The setting is saved and the points redrawn only while the map document exists, so
        ' toggling before the map loads changes nothing.
        If Not wbMapa.Document Is Nothing Then
            My.Settings.MostraInfoPosicao = Me.chkMostraInfo.Checked
            ' Atualiza o Posição com o objeto wb definido
            AtualizaPontosMapa()
        End If
    End Sub

    Private Sub txtObservacao_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtObservacao.EditValueChanged
        ' The save button follows the text length, so whitespace alone still enables it;
        ' SalvaObservacao then ignores that input.
        If txtObservacao.Text.Length = 0 Then
            cmdSalvarObs.Enabled = False
        Else
            cmdSalvarObs.Enabled = True
        End If
    End Sub

    Private Sub tmrTempo_Tick(sender As System.Object, e As System.EventArgs) Handles tmrTempo.Tick
        ' Não atualiza tempo enquanto o contra senha está sendo executado
        If blnExecutaContraSenha = False Then
            ' Skipping the update while the counter-password runs leaves the label frozen until
            ' the next tick after it finishes.
            CalculaTempo()
        End If
    End Sub

    Private Sub CalculaTempo()
        Dim tsDif As TimeSpan

        ' Shows time elapsed since the event. For 1 day, 2 h, 5 min and 9 s the label reads "1d
        ' 02h 05m 09s"; days are not padded.
        tsDif = Now.Subtract(vDadosAlerta_Mensagem.Data)
        lblTempo.Text = tsDif.Days & "d " & tsDif.Hours.ToString.PadLeft(2, "0"c) & "h " & tsDif.Minutes.ToString.PadLeft(2, "0"c) & "m " & tsDif.Seconds.ToString.PadLeft(2, "0"c) & "s"
    End Sub
#End Region

#Region "Menu Lateral"
    Private Sub navRefresh_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles navRefresh.LinkClicked
        ' Limpa o idSistemaTemp para pegar sempre o valor no Banco
        idSistemaTemp = "0"
        ' RetornaDadosAlerta_Mensagem sends this value as @idEventoTemp.
        CarregaDados()
    End Sub

    Private Sub navSolicitarPosicao_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navSolicitarPosicao.LinkClicked
        Dim frmPosicao As New frmSolicitacaoPosicao

        ' The wait cursor covers the dialog's creation and PassaDados; it is set back only after
        ' the modal dialog closes and is disposed.
        Me.Cursor = Cursors.WaitCursor

        frmPosicao.PassaDados(IdCliente, IdVeiculo)

        frmPosicao.ShowDialog()
        frmPosicao.Dispose()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub navEnviarComando_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navEnviarComando.LinkClicked
        Dim frmComando As New frmEnvioComando

        Me.Cursor = Cursors.WaitCursor

        ' Like the other dialogs, this command form receives the client and vehicle ids held by
        ' this form.
        frmComando.PassaDados(IdCliente, IdVeiculo)

        frmComando.ShowDialog()
        frmComando.Dispose()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub navEnviarMensagem_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navEnviarMensagem.LinkClicked
        Dim frmMensagem As New frmEnvioMensagem

        Me.Cursor = Cursors.WaitCursor

        ' The message dialog gets the same client and vehicle ids.
        frmMensagem.PassaDados(IdCliente, IdVeiculo)

        frmMensagem.ShowDialog()
        frmMensagem.Dispose()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub navContraSenha_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navContraSenha.LinkClicked
        Dim frmContra As New frmContraSenha

        Me.Cursor = Cursors.WaitCursor

        ' While the counter-password runs, tmrTempo skips CalculaTempo through the
        ' blnExecutaContraSenha check.
        frmContra.PassaDados(IdCliente, IdVeiculo)

        frmContra.ShowDialog()
        frmContra.Dispose()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub navVeiculoSinistro_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navVeiculoSinistro.LinkClicked
        Dim strResult As String()

        If VerificaProcedimentoConcluido() Then
            ' The claim is inserted only after VerificaProcedimentoConcluido passes. The scalar
            ' result is split on '|': the first field "1" means success, and the second field is
            ' the message shown in either case. The user id comes from Main.idUsuario.
            strResult = (ExecutaSQLScalar("EXEC Qry_Dalredex_Eventos_InsereSinistroVeiculo " + vDadosAlerta_Mensagem.idAlerta_Mensagem.ToString() + ", " + Main.idUsuario, Nothing)).Split("|"c)
            If strResult(0) = "1" Then
                MessageBox.Show(strResult(1), "Sinistro Incluído", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(strResult(1), "Erro ao Incluir Sinistro", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            MessageBox.Show("Não é possível incluir o sinistro pois existem procedimentos de análise obrigatórios não preenchidos.", "Procedimentos de Análise", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub navTrocaStatus_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navTrocaStatus.LinkClicked
        Dim frmStatus As New frmTrocaStatus
        Dim strPontuacao As String

        Me.Cursor = Cursors.WaitCursor

        ' The score is read from the Total column of row index 7 of the vehicle grid, so it
        ' depends on the row order the vehicle procedure returns.
        strPontuacao = grdVeiculo.GetRowCellValue(7, "Total").ToString

        frmStatus.PassaDados(IdVeiculo, strPontuacao)

        frmStatus.ShowDialog()
        frmStatus.Dispose()

        ' Recarrega os dados 
        ' Recarrega os dados do Evento-Mensagem - Limpa o idSistemaTemp para carregar do banco de dados
        idSistemaTemp = "0"
        ' Status changes are reloaded from the database because idSistemaTemp is reset before
        ' CarregaDados.
        CarregaDados()

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub navMonitoramentoDedicado_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navMonitoramentoDedicado.LinkClicked
        Dim frmDedicado As New frmMonitoramentoDedicadoEvento

        Me.Cursor = Cursors.WaitCursor
        ' Only the vehicle id is passed to the dedicated monitoring dialog.
        frmDedicado.PassaDados(IdVeiculo)
        frmDedicado.ShowDialog()
        frmDedicado.Dispose()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub NavEspelhaGrupoPR_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navEspelhaGrupoPR.LinkClicked
        Dim frmEspelha As New frmEspelhaPR

        Me.Cursor = Cursors.WaitCursor
        ' The mirroring dialog also receives only the vehicle id.
        frmEspelha.PassaDados(IdVeiculo)
        frmEspelha.ShowDialog()
        frmEspelha.Dispose()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub navPosicaoLBS_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navPosicaoLBS.LinkClicked
        Dim frmPosLBS As New frmPosicaoLBS

        Me.Cursor = Cursors.WaitCursor
        ' All six values come from the focused position row. The link is only visible when that
        ' row exists with an MCC (see CarregaGridPosicao).
        frmPosLBS.PassaDados(grdViewPosicao.GetFocusedDataRow()("Latitude").ToString, grdViewPosicao.GetFocusedDataRow()("Longitude").ToString, grdViewPosicao.GetFocusedDataRow()("MCC").ToString, grdViewPosicao.GetFocusedDataRow()("MNC").ToString, grdViewPosicao.GetFocusedDataRow()("LAC").ToString, grdViewPosicao.GetFocusedDataRow()("CellID").ToString)

        frmPosLBS.ShowDialog()
        frmPosLBS.Dispose()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub navObservacao_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navObservacao.LinkClicked
        Dim frmObs As frmHistoricoObservacao
        frmObs = New frmHistoricoObservacao

        Me.Cursor = Cursors.WaitCursor

        frmObs.PassaDados(IdCliente, IdVeiculo, "", "0", False, False)
        ' The history form is modeless, so it is shown first and loaded afterwards.
        frmObs.Show()
        ' Define um mês para carregamento do form
        frmObs.AtualizaDados(Now.Date.AddMonths(-1), Now.Date.AddSeconds(86399))

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub navContato_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navContato.LinkClicked
        Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaContatosVeiculos"
        Dim lstParametros As New List(Of ParametrosConsulta)
        Dim lstOrdenacao As New List(Of CamposAgrupamento)
        Dim lstParam As ParametrosConsulta
        Dim oCampoAgrupamento As CamposAgrupamento
        Dim lstOcultarCampos As New List(Of CamposOcultar)
        Dim oCampoOcultar As CamposOcultar

        Me.Cursor = Cursors.WaitCursor

        ' Adiciona o veículo como parâmetro
        lstParam.Nome = "@idVeiculo"
        ' ParametrosConsulta is filled without New, so it is a structure; each Add stores a copy,
        ' which lets the same variable be reused.
        lstParam.Valor = vDadosAlerta_Mensagem.idVeiculo.ToString
        lstParametros.Add(lstParam)

        ' Define a ordenação do agrupamento
        oCampoAgrupamento.Nome = "Tipo"
        ' Contacts are grouped by Tipo in ascending order.
        oCampoAgrupamento.Ordenacao = TipoOrdenacao.Crescente
        lstOrdenacao.Add(oCampoAgrupamento)

        ' Define os Campos no grid a serem ocultados
        oCampoOcultar.Nome = "Tipo"
        ' Tipo is hidden because it is used for grouping; idContato is hidden as an internal key.
        lstOcultarCampos.Add(oCampoOcultar)
        oCampoOcultar.Nome = "idContato"
        ' The same CamposOcultar variable is reassigned and added again for the second hidden
        ' column.
        lstOcultarCampos.Add(oCampoOcultar)

        Dim frmConsulta As New frmContatoVeiculo
        frmConsulta.PassaDados(strProcedure,
                       lstParametros,
                       lstOrdenacao,
                       lstOcultarCampos,
                       False,
                       "")

        frmConsulta.Show()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub navAuditoria_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navAuditoria.LinkClicked
        Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaAuditoriaAlerta"
        Dim lstParametros As New List(Of ParametrosConsulta)
        Dim lstOrdenacao As New List(Of CamposAgrupamento)
        Dim lstParam As ParametrosConsulta
        Dim oCampoAgrupamento As CamposAgrupamento

        Me.Cursor = Cursors.WaitCursor

        ' The audit is filtered by vehicle and by the alert's idSistema, both taken from
        ' vDadosAlerta_Mensagem rather than the form's id fields.
        lstParam.Nome = "@idVeiculo"
        lstParam.Valor = vDadosAlerta_Mensagem.idVeiculo.ToString
        lstParametros.Add(lstParam)
        lstParam.Nome = "@idAlerta"
        lstParam.Valor = vDadosAlerta_Mensagem.idSistema.ToString
        lstParametros.Add(lstParam)
        ' Define a ordenação do agrupamento
        oCampoAgrupamento.Nome = "Data"
        ' Audit rows are grouped by Data in descending order, and Nothing is passed for the
        ' hidden-field list.
        oCampoAgrupamento.Ordenacao = TipoOrdenacao.Decrescente
        lstOrdenacao.Add(oCampoAgrupamento)
        Dim frmConsulta As New frmAuditoriaAlerta
        frmConsulta.PassaDados(strProcedure, lstParametros, lstOrdenacao, Nothing, False, "")
        frmConsulta.Show()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub navTrocaComunicacao_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navTrocaComunicacao.LinkClicked
        Dim strProcedure As String = "Qry_Dalredex_Consulta_RetornaTrocaComunicacao"
        Dim lstParametros As New List(Of ParametrosConsulta)
        Dim lstOrdenacao As New List(Of CamposAgrupamento)
        Dim lstParam As ParametrosConsulta
        Dim oCampoOcultar As CamposOcultar
        Dim lstOcultarCampos As New List(Of CamposOcultar)
        Dim oCampoAgrupamento As CamposAgrupamento

        Me.Cursor = Cursors.WaitCursor

        ' The procedure receives @FlagTipoRetorno as the text "0".
        lstParam.Nome = "@idVeiculo"
        lstParam.Valor = vDadosAlerta_Mensagem.idVeiculo.ToString
        lstParametros.Add(lstParam)
        lstParam.Nome = "@FlagTipoRetorno"
        lstParam.Valor = "0"
        lstParametros.Add(lstParam)

        ' Define a ordenação do agrupamento
        oCampoAgrupamento.Nome = "Tipo"
        ' Grouping is Tipo descending, then Data descending, in the order they are added to the
        ' list.
        oCampoAgrupamento.Ordenacao = TipoOrdenacao.Decrescente
        lstOrdenacao.Add(oCampoAgrupamento)
        oCampoAgrupamento.Nome = "Data"
        oCampoAgrupamento.Ordenacao = TipoOrdenacao.Decrescente
        lstOrdenacao.Add(oCampoAgrupamento)

        ' Define os Campos no grid a serem ocultados
        oCampoOcultar.Nome = "Tipo"
        ' Tipo is hidden from the grid because it is one of the grouping fields.
        lstOcultarCampos.Add(oCampoOcultar)

        Dim frmConsulta As New frmTrocaComunicacao
        frmConsulta.PassaDados(strProcedure, lstParametros, lstOrdenacao, lstOcultarCampos, False, "")
        frmConsulta.Show()
        Me.Cursor = Cursors.Arrow
    End Sub


#End Region

End Class
