Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Filtering

''' <summary>
''' Lists unread messages or open or completed alerts for a client and vehicle. The mode is fixed by
''' PassaDados before the form is shown.
''' </summary>
Public Class frmListaAlertasMensagens

    Private blnMostraMensagem As Boolean
    Private ConsultaSQL As String
    Private lstParamConsulta As List(Of ParametrosConsulta)
    Private lstCampoAgrupamento As List(Of CamposAgrupamento)
    Private IdCliente As String = ""
    Private IdVeiculo As String = ""
    Private Descricao As String = ""
    Private MostraConcluido As Boolean = False
    Private blnPosicionaPrimeiroRegistro As Boolean = False
    Private dsRegistro As DataSet

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub frmListaAlertasMensagens_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'INICIALIZA A LOCALIZAÇÃO DO DEVEXPRESS PARA PORTUGUÊS DO BRASIL
        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer()
        'SE HOUVER USUÁRIO INTERNO LOGADO, HABILITA O CHECKBOX DE ATUALIZAÇÃO AUTOMÁTICA ASSÍNCRONA
        If FlagUsuarioInterno Then chkAtualizacaoAutomatica.Visible = True
        'MUDA O TÍTULO DA TELA PARA INDICAR QUE NÃO FOI INICIADA A ATUALIZAÇÃO
        MudaTituloTela(False)
        'REGISTRA O HISTÓRICO DE ACESSO NO BANCO DE DADOS
        ControleAcesso(Me.Text, strIPExterno, idUsuario)

    End Sub

    ''' <summary>
    ''' Loading starts in Shown so the form and its progress panel are on screen before the queries
    ''' begin.
    ''' </summary>
    Private Sub frmListaAlertasMensagens_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        'ATUALIZA OS DADOS
        AtualizaDados()

    End Sub

    Private Sub frmListaAlertasMensagens_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        'AJUSTA A POSIÇÃO DO PAINEL DE PROGRESSO NA TELA CASO A TAMANHO DO FORMULÁRIO SEJA ALTERADO
        pgpProgresso.Left = (grdAlertasMensagens.Width - pgpProgresso.Width) / 2
        ' / yields a Double that is rounded on assignment. For example, a grid 972 wide and a
        ' panel 192 wide give Left = 390.
        pgpProgresso.Top = (grdAlertasMensagens.Height - pgpProgresso.Height) / 2

    End Sub

    ''' <summary>
    ''' This runs off the UI thread and must not touch controls. The result reaches CarregaGrid only
    ''' through dsRegistro. If the query throws, RunWorkerCompleted shows the load error and skips
    ''' CarregaGrid, so a partly filled table is never shown.
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGrid.DoWork

        'EXECUTA A CONSULTA DOS DADOS A SEREM EXIBIDOS NA TELA DE FORMA ASSÍNCRONA

        'INSTANCIA O OBJETO DO DATASET
        dsRegistro = New DataSet
        'TENTA EXECUTAR O SCRIPT DE CARREGAMENTO DO DATAGRID
        Using vConexaoSQL As New SqlClient.SqlConnection(strConexao)
            Using vCmdSQL As New SqlClient.SqlCommand(ConsultaSQL, vConexaoSQL)
                Using vDadapterSQL As New SqlClient.SqlDataAdapter
                    'DEFINE AS PROPRIEDADES DO COMANDO
                    vCmdSQL.CommandType = CommandType.StoredProcedure
                    ' 300 seconds is five times the 60000 ms timer interval. A query slower than a
                    ' minute makes later ticks skip, because bgwGrid is still busy.
                    vCmdSQL.CommandTimeout = 300
                    'PASSA OS PARAMETROS PARA A CLASSE DE COMANDOS
                    If Not lstParamConsulta Is Nothing Then
                        For Each ParamConsulta In lstParamConsulta
                            vCmdSQL.Parameters.Add(New SqlClient.SqlParameter(ParamConsulta.Nome, ParamConsulta.Valor))
                        Next
                    End If
                    'INSTANCIA O ADAPTADOR DO SQL
                    vDadapterSQL.SelectCommand = vCmdSQL
                    'FAZ O PREENCHIMENTO DO CONJUNTO DE DADOS
                    vDadapterSQL.Fill(dsRegistro, "Registro")
                End Using
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' The client list is loaded once per form; blnCarregaCombo is cleared after the first result
    ''' is applied.
    ''' </summary>
    Private dsComboCliente As DataSet
    Private blnPrimeiroCarregamento As Boolean = True
    Private blnCarregaCombo As Boolean = True

    Private Sub bgwCombos_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwCombos.DoWork

        dsComboCliente = New DataSet
        Using vConexaoSQL As New SqlClient.SqlConnection(strConexao)
            Using vCmdSQL As New SqlClient.SqlCommand("EXEC Qry_Dalredex_Cadastro_Geral_RetornaCliente @idUsuario, 1, 0", vConexaoSQL)
                Using vDadapterSQL As New SqlClient.SqlDataAdapter
                    vCmdSQL.CommandType = CommandType.Text
                    vCmdSQL.CommandTimeout = 300
                    vCmdSQL.Parameters.AddWithValue("@idUsuario", idUsuario)
                    vDadapterSQL.SelectCommand = vCmdSQL
                    vDadapterSQL.Fill(dsComboCliente, "Registro")
                End Using
            End Using
        End Using

    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            MudaTituloTela(False)
            pgpProgresso.Visible = False
            MessageBox.Show("Ocorreu um erro ao carregar o dados da consulta. Por favor verifique e tente novamente.", "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'ATUALIZA O CONTEÚDO DO DATA GRID NA TELA
        CarregaGrid()

    End Sub

    Private Sub bgwCombos_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwCombos.RunWorkerCompleted

        If blnCarregaCombo Then

            If e.Error IsNot Nothing Then
                MessageBox.Show("Ocorreu um erro ao carregar os clientes. Por favor verifique e tente novamente.", "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Application.DoEvents()

            ' The first client fill receives False. After that the flag is True, so later vehicle
            ' fills receive True.
            PreencheComboDevExpress(cmbCliente, dsComboCliente, "Cliente", "idCliente", blnPosicionaPrimeiroRegistro, False)
            blnPosicionaPrimeiroRegistro = True

            ' Ids passed through PassaDados preselect both combos. When neither id is "0", the
            ' combos are locked so the list stays on that client and vehicle. The client is set
            ' first because its EditValueChanged fills the vehicle list before the vehicle value
            ' is assigned.
            If IdCliente <> "" AndAlso IdVeiculo <> "" Then
                cmbCliente.EditValue = IdCliente
                cmbVeiculo.EditValue = IdVeiculo
                If IdCliente <> "0" AndAlso IdVeiculo <> "0" Then
                    cmbCliente.Enabled = False
                    cmbVeiculo.Enabled = False
                End If
            Else
                ' Without preset ids, the first client key in the list is selected.
                cmbCliente.EditValue = cmbCliente.Properties.GetKeyValue(0)
            End If
            blnCarregaCombo = False

        End If

    End Sub

    Private Sub cmbCliente_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCliente.EditValueChanged

        'PREENCHE COMBO DE VEÍCULOS
        If IdCliente = "" Or IdCliente = "0" Then
            PreencheComboDevExpress(cmbVeiculo, RetornaComboVeiculo(cmbCliente.EditValue), "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
        Else
            If IdCliente = cmbCliente.EditValue.ToString Then
                PreencheComboDevExpress(cmbVeiculo, RetornaComboVeiculo(cmbCliente.EditValue), "Veículo", "idVeiculo", False, False)
            Else
                PreencheComboDevExpress(cmbVeiculo, RetornaComboVeiculo(cmbCliente.EditValue), "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' This runs synchronously on the UI thread, so the form is blocked for as long as the query
    ''' takes, up to the 300 second timeout.
    ''' </summary>
    Private Function RetornaComboVeiculo(ValorCliente As Object) As DataSet

        'CONSULTA OS VEÍCULOS DO CLIENTE SELECIONADO
        Dim dsComboVeiculo As New DataSet
        Using vConexaoSQL As New SqlClient.SqlConnection(strConexao)
            Using vCmdSQL As New SqlClient.SqlCommand("EXEC Qry_Dalredex_Cadastro_Geral_RetornaVeiculo @idCliente, @idUsuario, 1", vConexaoSQL)
                Using vDadapterSQL As New SqlClient.SqlDataAdapter
                    vCmdSQL.CommandType = CommandType.Text
                    vCmdSQL.CommandTimeout = 300
                    vCmdSQL.Parameters.AddWithValue("@idCliente", ValorCliente)
                    vCmdSQL.Parameters.AddWithValue("@idUsuario", idUsuario)
                    vDadapterSQL.SelectCommand = vCmdSQL
                    vDadapterSQL.Fill(dsComboVeiculo, "Registro")
                End Using
            End Using
        End Using
        Return dsComboVeiculo

    End Function

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click

        'CHAMA O NAVEGADOR DO USUÁRIO E AJUSTA O ENDEREÇO PARA O SITE DA EMPRESA
        System.Diagnostics.Process.Start("https://www.3stecnologia.example")

    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click

        ' Both combos must hold a value here, because ToString is called on EditValue directly.
        IdCliente = cmbCliente.EditValue.ToString
        IdVeiculo = cmbVeiculo.EditValue.ToString
        AtualizaDados()

    End Sub

    Private Sub grdRegistro_DoubleClick(sender As Object, e As EventArgs) Handles grdRegistro.DoubleClick

        Dim ghiInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
        ghiInfo = grdRegistro.CalcHitInfo(grdAlertasMensagens.PointToClient(Control.MousePosition))
        Try
            'DEFINE O CURSOR DE ESPERA ENQUANTO CONSULTA O CADASTRO DA ROTA
            Me.Cursor = Cursors.WaitCursor
            'SE NÃO FOI POSSÍVEL FAZER O HITTEST NA LINHA OU COLUNA, SAI DO EDIT SUB
            DirectCast(e, DevExpress.Utils.DXMouseEventArgs).Handled = True
            ' The hit test uses the current mouse position, not the event arguments. Group rows
            ' toggle between expanded and collapsed, and data rows open their details.
            If ghiInfo.InRow AndAlso (ghiInfo.InRowCell Or ghiInfo.InGroupRow) Then
                If grdRegistro.IsGroupRow(ghiInfo.RowHandle) Then
                    If grdRegistro.GetRowExpanded(ghiInfo.RowHandle) Then
                        grdRegistro.CollapseGroupRow(ghiInfo.RowHandle)
                    Else
                        grdRegistro.ExpandGroupRow(ghiInfo.RowHandle)
                    End If
                Else
                    ' The details form opens without being modal. It receives the row's idSistema,
                    ' idCliente and idVeiculo plus its "Mensagem" or "Alerta" text.
                    ' MostraConcluido is passed only in alert mode; messages always receive False.
                    Dim frmNovo As New frmEventoMensagem
                    If blnMostraMensagem Then
                        frmNovo.PassaDados(grdRegistro.GetRowCellValue(ghiInfo.RowHandle, "idSistema").ToString, grdRegistro.GetRowCellValue(ghiInfo.RowHandle, "idCliente").ToString, grdRegistro.GetRowCellValue(ghiInfo.RowHandle, "idVeiculo").ToString, blnMostraMensagem, grdRegistro.GetRowCellValue(ghiInfo.RowHandle, "Mensagem").ToString, False)
                    Else
                        frmNovo.PassaDados(grdRegistro.GetRowCellValue(ghiInfo.RowHandle, "idSistema").ToString, grdRegistro.GetRowCellValue(ghiInfo.RowHandle, "idCliente").ToString, grdRegistro.GetRowCellValue(ghiInfo.RowHandle, "idVeiculo").ToString, blnMostraMensagem, grdRegistro.GetRowCellValue(ghiInfo.RowHandle, "Alerta").ToString, MostraConcluido)
                    End If
                    frmNovo.Show()
                End If
            End If
        Catch ex As Exception
            ' Any exception while opening details is discarded, and the cursor is restored in
            ' Finally.
            Dim strMensagem As String
            strMensagem = ex.Message
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub grdRegistro_EndGrouping(sender As Object, e As EventArgs)

        'AUTO-AJUSTA A COLUNA DO GRID AO FIM DO AGRUPAMENTO OU DESAGRUPAMENTO
        grdRegistro.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Call this before showing the form, because Load, Shown and MontaConsultas read these fields.
    ''' Empty ids mean no preset client or vehicle.
    ''' </summary>
    Public Sub PassaDados(MostraMensagem As Boolean, Optional strIdCliente As String = "", Optional strIdVeiculo As String = "", Optional strDescricao As String = "", Optional blnMostraConcluido As Boolean = False)

        'PASSA OS PARÂMETROS
        blnMostraMensagem = MostraMensagem
        IdCliente = strIdCliente
        IdVeiculo = strIdVeiculo
        Descricao = strDescricao
        MostraConcluido = blnMostraConcluido

    End Sub

    ''' <summary>
    ''' The lists are rebuilt on every refresh from the current ids, mode and user. The procedure
    ''' binds parameters by name, so the order they are added in does not matter.
    ''' </summary>
    Private Sub MontaConsultas()

        'MONTA OS PARÂMETROS DAS QUERIES EXECUTADAS NO BANCO DE DADOS

        'INSTANCIA A LISTA DE PARÂMETROS
        lstParamConsulta = New List(Of ParametrosConsulta)
        lstCampoAgrupamento = New List(Of CamposAgrupamento)
        Dim ParamConsulta As ParametrosConsulta
        Dim Agrupamento As CamposAgrupamento

        'DEFINE A QUERY AGRUPADORA DA PRIMEIRA GRID DO FORMULÁRIO
        If blnMostraMensagem Then

            'ADICIONA A QUERY DE MENSAGENS
            ConsultaSQL = "Qry_Dalredex_Home_RetornaMensagens"
            'DEFINE OS PARÂMETROS PARA A CONSULTA DO GRID DE ALERTAS E ADICIONA À COLEÇÃO DE PARÂMETROS
            ParamConsulta.Nome = "@idUsuario"
            ParamConsulta.Valor = idUsuario
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@FlagTipo"
            ParamConsulta.Valor = "0"
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@FlagLida"
            ParamConsulta.Valor = "0"
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@DataInicio"
            ' A fixed early start bound means no lower date limit applies to unread messages.
            ParamConsulta.Valor = "01/01/1900"
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@DataFim"
            ' The end bound is one day ahead so messages up to now are included. The string
            ' follows the current culture's date format.
            ParamConsulta.Valor = Now.AddDays(1).ToString
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@idVeiculo"
            ParamConsulta.Valor = IdVeiculo
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@Mensagem"
            ParamConsulta.Valor = Descricao
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@idCliente"
            ParamConsulta.Valor = IdCliente
            lstParamConsulta.Add(ParamConsulta)

            'ADICIONA A AGRUPAMENTO PADRÃO
            Agrupamento.Nome = "Mensagem"
            Agrupamento.Ordenacao = TipoOrdenacao.Crescente
            lstCampoAgrupamento.Add(Agrupamento)

        Else

            'ADICIONA A QUERY DE ALERTAS
            ConsultaSQL = "Qry_Dalredex_Home_RetornaAlerta"
            'DEFINE OS PARÂMETROS PARA A CONSULTA DO GRID DE ALERTAS E ADICIONA À COLEÇÃO DE PARÂMETROS
            ParamConsulta.Nome = "@idUsuario"
            ParamConsulta.Valor = idUsuario
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@idVeiculo"
            ParamConsulta.Valor = IdVeiculo
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@FlagUsuarioInterno"
            ParamConsulta.Valor = CInt(FlagUsuarioInterno).ToString
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@Descricao"
            ParamConsulta.Valor = Descricao
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@idCliente"
            ParamConsulta.Valor = IdCliente
            lstParamConsulta.Add(ParamConsulta)
            ParamConsulta.Nome = "@FlagMostraConcluido"
            ' In VB, CInt(True) is -1, so Math.Abs turns the flag into "1" for True and "0" for
            ' False.
            ParamConsulta.Valor = Math.Abs(CInt(MostraConcluido)).ToString
            lstParamConsulta.Add(ParamConsulta)

            'SE O USUÁRIO FOR DA EQUIPE INTERNA, ADICIONA UM AGRUPAMENTO PELA COLUNA DE STATUS
            If FlagUsuarioInterno Then
                Agrupamento.Nome = "Status"
                Agrupamento.Ordenacao = TipoOrdenacao.Crescente
                Agrupamento.Expandido = TipoExpansao.Expandido
                lstCampoAgrupamento.Add(Agrupamento)
            End If

            'ADICIONA A AGRUPAMENTO PADRÃO
            Agrupamento.Nome = "Alerta"
            Agrupamento.Ordenacao = TipoOrdenacao.Crescente
            Agrupamento.Expandido = TipoExpansao.Fechado
            lstCampoAgrupamento.Add(Agrupamento)

        End If

    End Sub

    Private Sub AtualizaDados()

        'ATUALIZA OS DADOS DE TELA CHAMANDO AS PROCEDURES NO BANCO DE DADOS

        pgpProgresso.Visible = True
        ' Lets the progress panel paint before the query work starts.
        Application.DoEvents()

        'CONTRÓI AS CONSULTAS DE CARREGAMENTO DOS DADOS
        MontaConsultas()

        'EXECUTA O SCRIPT PARA CARREGAMENTO DO DATAGRID DA TELA PRINCIPAL ASYNC
        If Not bgwGrid.IsBusy Then
            bgwGrid.RunWorkerAsync()
        End If
        Application.DoEvents()

        'EXECUTA A QUERY PARA RETORNO DOS DADOS DO COMBO DE CLIENTE
        If Not bgwCombos.IsBusy Then
            bgwCombos.RunWorkerAsync()
        End If
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Each refresh saves the user's grid layout before rebinding and restores it afterwards, so
    ''' grouping, sorting, column order and filter survive a refresh. The default grouping from
    ''' lstCampoAgrupamento is applied only on the first load, when nothing has been saved yet.
    ''' </summary>
    Private Sub CarregaGrid()

        'ATUALIZA O DATAGRID NA TELA

        'VARIÁVEL DE FLUXO
        Dim intContador As Integer
        Dim blnPrimeiraLinha As Boolean

        Try

            ''MONTA A STREAM DE ARMAZENAMENTO DO LAYOUT DO GRID
            Dim Layout As New MemoryStream()

            '''''SE FOR O PRIMEIRO CARREGAMENTO, FAZ A DEFINIÇÃO DAS CONFIGURAÇÕES DE LAYOUT DO GRID
            ' ''''O CÓDIGO DESTA PARTE NÃO PODE SER ALTERADO POIS FOI CRIADO PARA CORRIGIR UM PROBLEMA GRAVE DA BIBLIOTECA QUE IMPEDE A CONFIGURAÇÃO PADRÃO DO GRID
            If blnPrimeiroCarregamento Then
                blnPrimeiroCarregamento = False
            Else
                grdRegistro.SaveLayoutToStream(Layout)
                Layout.Seek(0, SeekOrigin.Begin)
            End If

            'PREENCHE A PRIMEIRA GRID
            grdAlertasMensagens.DataSource = dsRegistro.Tables(0)
            ' PopulateColumns rebuilds the columns from the new table, which is why the layout has
            ' to be captured before this point and restored after it.
            grdRegistro.PopulateColumns()
            grdRegistro.BeginUpdate()

            'ADICIONA UM SUMÁRIO PARA CONTAR A QUANTIDADE DE REGISTROS DO GRID
            Dim li As New GridColumnSummaryItem(SummaryItemType.Count, grdRegistro.Columns.Item(0).Name, "Registros: {0}")
            grdRegistro.Columns.Item(0).Summary.Add(li)

            'PERCORRE TODAS AS COLUNAS PARA AJUSTAR AS DE DATA E HORA
            For Each column As GridColumn In grdRegistro.Columns
                If column.ColumnType.FullName = ("System.DateTime") Then
                    column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    column.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
                    ' Grouping by Value groups by the full timestamp, not by day.
                    column.GroupInterval = ColumnGroupInterval.Value
                End If
            Next

            'SE FOR GERADO UM LAYOUT PELA VERSÃO ANTERIOR DO GRID, APLICA, CASO NÃO, CRIA UM PADRÃO
            If Not Layout Is Nothing AndAlso Layout.Length > 0 Then
                grdRegistro.RestoreLayoutFromStream(Layout)
                grdRegistro.GuessAutoFilterRowValuesFromFilter()
            Else
                'DEFINE OS CAMPOS DE AGRUPAMENTO DE ACORDO COM A CONFIGURAÇÃO
                If Not lstCampoAgrupamento Is Nothing Then
                    blnPrimeiraLinha = True
                    grdRegistro.ClearGrouping()
                    For Each CampoAgrupamento In lstCampoAgrupamento
                        ' intContador starts at 0, so list order sets the group level. For
                        ' internal users Status is level 0 and Alerta is level 1; otherwise Alerta
                        ' is level 0.
                        grdRegistro.Columns(CampoAgrupamento.Nome).GroupIndex = intContador
                        'DEFINE A ORDENAÇÃO DO NÍVEL DE AGRUPAMENTO
                        Select Case CampoAgrupamento.Ordenacao
                            Case TipoOrdenacao.Crescente
                                grdRegistro.Columns(CampoAgrupamento.Nome).SortOrder = ColumnSortOrder.Ascending
                            Case TipoOrdenacao.Decrescente
                                grdRegistro.Columns(CampoAgrupamento.Nome).SortOrder = ColumnSortOrder.Descending
                            Case TipoOrdenacao.Nenhuma
                                grdRegistro.Columns(CampoAgrupamento.Nome).SortOrder = ColumnSortOrder.None
                        End Select
                        'DEFINE A EXPANSÃO DO NÍVEL DE AGRUPAMENTO
                        Select Case CampoAgrupamento.Expandido
                            Case TipoExpansao.Fechado
                                grdRegistro.CollapseGroupLevel(intContador)
                            Case TipoExpansao.Expandido
                                grdRegistro.ExpandGroupLevel(intContador)
                        End Select
                        'ADICIONA A CONTAGEM AO PRIMEIRO AGRUPAMENTO
                        If blnPrimeiraLinha Then
                            Dim ds As New GridGroupSummaryItem()
                            ds.SummaryType = SummaryItemType.Count
                            ds.FieldName = CampoAgrupamento.Nome
                            ds.ShowInGroupColumnFooter = Nothing
                            ds.DisplayFormat = " ({0})"
                            grdRegistro.GroupSummary.Clear()
                            grdRegistro.GroupSummary.Add(ds)
                            blnPrimeiraLinha = False
                        End If
                        'INCREMENTA O NÍVEL DE AGRUPAMENTO
                        intContador += 1
                    Next
                End If
            End If

            'AJUSTA AS COLUNAS QUE ESTÃO AGRUPADAS
            grdRegistro.Columns("idVeiculo").VisibleIndex = -1
            grdRegistro.Columns("idCliente").VisibleIndex = -1
            grdRegistro.Columns("idSistema").VisibleIndex = -1
            If Not blnMostraMensagem Then
                grdRegistro.Columns("idEquipamento").VisibleIndex = -1
                grdRegistro.Columns("Tempo").VisibleIndex = -1
                grdRegistro.Columns("Risco").VisibleIndex = -1
                grdRegistro.Columns("Prioridade").VisibleIndex = -1
            End If

            'AUTO-AJUSTA A COLUNA DO GRID COM RELAÇÃO AO TAMANHO DA JANELA ATUAL E AO CONTEÚDO DA COLUNA
            grdRegistro.OptionsView.ColumnAutoWidth = False
            ' Only the first 100 rows are measured when fitting column widths.
            grdRegistro.BestFitMaxRowCount = 100
            grdRegistro.BestFitColumns()

            grdRegistro.EndUpdate()

        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao carregar o dados da consulta. Por favor verifique e tente novamente.", "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            'MUDA O TÍTULO DA TELA PARA INDICAR QUE NÃO FOI INICIADA A ATUALIZAÇÃO
            MudaTituloTela(False)
            pgpProgresso.Visible = False
        End Try

    End Sub

    Private Sub cmdImprimir_Click(sender As Object, e As EventArgs) Handles cmdImprimir.Click

        If grdRegistro.RowCount > 0 AndAlso grdAlertasMensagens.IsPrintingAvailable Then
            ' The third argument selects the output in this form: 0 print, 1 CSV, 2 xlsx, 3 PDF.
            GeraImpressao(grdAlertasMensagens, RetornaTituloRelatorio, 0, "")
        Else
            MessageBox.Show("Não há registros a serem impressos. Por favor verifique e tente novamente.", "Impressão de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub cmdExportaCSV_Click(sender As Object, e As EventArgs) Handles cmdExportaCSV.Click

        Dim strArquivo As String

        If grdRegistro.RowCount > 0 Then

            ' The dialog result is not read. Clearing FileName first makes an empty name mean the
            ' dialog was cancelled.
            sfdArquivo.FileName = ""
            sfdArquivo.Filter = "Texto CSV (*.csv)|*.csv"
            sfdArquivo.DefaultExt = "csv"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            sfdArquivo.ShowDialog()
            strArquivo = sfdArquivo.FileName
            If strArquivo <> "" Then
                GeraImpressao(grdAlertasMensagens, RetornaTituloRelatorio, 1, strArquivo)
            End If

        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub cmdExportaExcel_Click(sender As Object, e As EventArgs) Handles cmdExportaExcel.Click

        Dim strArquivo As String

        If grdRegistro.RowCount > 0 Then

            sfdArquivo.FileName = ""
            sfdArquivo.Filter = "Pasta de Trabalho do Excel (*.xlsx)|*.xlsx"
            sfdArquivo.DefaultExt = "xlsx"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            sfdArquivo.ShowDialog()
            strArquivo = sfdArquivo.FileName
            If strArquivo <> "" Then
                GeraImpressao(grdAlertasMensagens, RetornaTituloRelatorio, 2, strArquivo)
            End If

        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub cmdExportaPDF_Click(sender As Object, e As EventArgs) Handles cmdExportaPDF.Click

        Dim strArquivo As String

        If grdRegistro.RowCount > 0 Then

            sfdArquivo.FileName = ""
            sfdArquivo.Filter = "Arquivo PDF (*.pdf)|*.pdf"
            sfdArquivo.DefaultExt = "pdf"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            sfdArquivo.ShowDialog()
            strArquivo = sfdArquivo.FileName
            If strArquivo <> "" Then
                GeraImpressao(grdAlertasMensagens, RetornaTituloRelatorio, 3, strArquivo)
            End If

        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Function RetornaTituloRelatorio() As String

        'DEFINE O CABEÇALHO DE IMPRESSÃO DO RELATÓRIO
        RetornaTituloRelatorio = Me.Text & vbNewLine & "Veículo: " & cmbVeiculo.Text & " - "

    End Function


    Private Sub MudaTituloTela(blnMostraAtualizacao As Boolean)

        'MUDA O TÍTULO DA TELA CONFORME AS OPÇÕES DE FILTRO E CARREGAMENTO DE DADOS
        If blnMostraMensagem Then
            Me.Text = "Mensagems Novas (Macros não Lidas)"
        Else
            If MostraConcluido Then
                Me.Text = "Alertas Concluídos"
            Else
                Me.Text = "Alertas em Aberto"
            End If
        End If
        If blnMostraAtualizacao Then Me.Text = Me.Text & " - Atualizando..."

    End Sub

    ''' <summary>
    ''' The refresh reads the current combo values as the Atualizar button does. The title shows " -
    ''' Atualizando..." until CarregaGrid resets it.
    ''' </summary>
    Private Sub tmrUpdate_Tick(sender As Object, e As EventArgs) Handles tmrUpdate.Tick

        'EXECUTA O AGENDAMENTO DE ATUALIZAÇÃO AUTOMÁTICA DA PÁGINA
        If Not blnExecutaContraSenha Then
            If chkAtualizacaoAutomatica.Checked Then
                IdCliente = cmbCliente.EditValue.ToString
                IdVeiculo = cmbVeiculo.EditValue.ToString
                MudaTituloTela(True)
                AtualizaDados()
            End If
        End If

    End Sub

    Private Sub chkAtualizacaoAutomatica_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtualizacaoAutomatica.CheckedChanged

        'ATIVA OU INATIVA O TIMER DE ATUALIZAÇÃO DA TELA
        tmrUpdate.Enabled = chkAtualizacaoAutomatica.Checked

    End Sub

    Private Sub frmListaAlertasMensagens_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        'FAZ A ATUALIZAÇÃO DA TELA QUANDO É PRECIONADA A TECLA F5 OU REDEFINE O TAMANHO DA TELA PARA MAXIMIZADO AO PRESSIONAR F11
        If e.KeyCode = Keys.F5 Then
            AtualizaDados()
        End If
        ' F11 switches between maximized and normal and does nothing while minimized.
        If e.KeyCode = Keys.F11 Then
            If Me.WindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Normal
            ElseIf Me.WindowState <> FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Maximized
            End If
        End If

    End Sub
End Class
