Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports Dalredex.Estrutura_Dados


Public Class frmMatrizConsulta

#Region "Variaveis"

    Private dsRegistro As DataSet
    Private ConsultaSQL As String

    ''' <summary>
    ''' Base list without the filter parameters; it is kept unchanged across refreshes.
    ''' </summary>
    Private lstParamConsultaOriginal As List(Of ParametrosConsulta)
    Public lstParamConsulta As List(Of ParametrosConsulta)
    Private lstCampoAgrupamento As List(Of CamposAgrupamento)
    Private lstCampoOcultar As List(Of CamposOcultar)
    Private blnConsultaPersonalizada As Boolean = False
    Private strParametro1 As String
    Private strPArametro2 As String

    ''' <summary>
    ''' Tells CarregaGrid whether a user layout exists to restore.
    ''' </summary>
    Private blnPrimeiroCarregamento As Boolean = True

#End Region

    Private Sub frmMatrizConsulta_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Realiza o controle de acesso no sistema
        Call Main.ControleAcesso(Me.Text, strIPExterno, idUsuario)

        'Configurar Control
        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer

    End Sub

    Private Sub frmMatrizConsulta_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        'Carrega os dados na grid
        Call Atualizar()

    End Sub

    ''' <summary>
    ''' Keeps the progress panel centered over the grid. For a 972 wide grid and a 192 wide panel,
    ''' Left is 390.
    ''' </summary>
    Private Sub frmMatrizConsulta_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        'Centraliza o progresso
        pgpProgresso.Left = (grdConsulta.Width - pgpProgresso.Width) / 2
        pgpProgresso.Top = (grdConsulta.Height - pgpProgresso.Height) / 2

    End Sub

    Private Sub frmMatrizConsulta_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' KeyPreview is on, so F5 reaches the form even when a child control has focus.
        If e.KeyCode = Keys.F5 Then
            Call Atualizar()
        End If

        If e.KeyCode = Keys.F11 Then
            ' F11 switches between maximized and normal and is ignored while minimized.
            If Me.WindowState <> FormWindowState.Minimized Then
                If WindowState <> FormWindowState.Maximized Then
                    WindowState = FormWindowState.Maximized
                Else
                    WindowState = FormWindowState.Normal
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread and reads ConsultaSQL, lstParamConsulta and dsRegistro, so
    ''' Atualizar must set them before RunWorkerAsync.
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork

        'Cria conexao com banco de dados
        Using cnn As New SqlConnection(strConexao)
            'Cria comando com consulta
            Using cmd As New SqlCommand(ConsultaSQL, cnn)

                'Cria adaptador de dados
                Using sda As New SqlDataAdapter

                    'Define que consulta é uma procedure
                    cmd.CommandType = CommandType.StoredProcedure

                    'Aumenta o tempo de espera para retorno da consulta
                    cmd.CommandTimeout = 300

                    'Seleciona os parametros da lista
                    If Not lstParamConsulta Is Nothing Then
                        For Each objParam As ParametrosConsulta In lstParamConsulta
                            cmd.Parameters.Add(New SqlParameter(objParam.Nome, objParam.Valor))
                        Next
                    End If

                    sda.SelectCommand = cmd

                    'Carrega os dados na tabela
                    sda.Fill(dsRegistro, "Registro")

                End Using
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Raised on the thread that started the worker, so the grid can be updated here.
    ''' </summary>
    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted

        'Exibe o erro da consulta, se houver
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Ocorreu um erro ao carregar o dados da consulta. " & e.Error.Message, "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Carrega grid
        Call CarregaGrid()

    End Sub

    Private Sub frmMatrizConsulta_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        'Finaliza instancia do formulario
        MyBase.Finalize()

    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click

        'Atualiza os dados
        Call Atualizar()

    End Sub

    Private Sub cmdImprimir_Click(sender As Object, e As EventArgs) Handles cmdImprimir.Click

        'Verifica se há dados para imprimir
        If (grdRegistro.RowCount > 0 AndAlso grdConsulta.IsPrintingAvailable) Then

            'Imprimir conteudo
            Call GeraImpressao(grdConsulta, Me.Text, 0, "")

        Else

            'Exibe mensagem que não há dados
            MessageBox.Show("Não há registros a serem impressos. Por favor verifique e tente novamente.", "Impressão de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub cmdExportaCSV_Click(sender As Object, e As EventArgs) Handles cmdExportaCSV.Click

        'Verifica se há registros
        If (grdRegistro.RowCount > 0) Then

            'Define nome do arquivo
            sfdArquivo.FileName = ""

            'Define as opções de arquivo
            sfdArquivo.Filter = "Texto CSV (*.csv)|*.csv"
            sfdArquivo.DefaultExt = "csv"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

            'Exibe o gerenciador de arquivos
            sfdArquivo.ShowDialog()

            'Verifica se arquivo foi selecionado
            Dim strFile As String
            ' The dialog result is not read; FileName was reset to "" above, so cancelling leaves
            ' it empty and no file is written.
            strFile = sfdArquivo.FileName

            'Chama funcao para exportar arquivo
            If (strFile <> "") Then

                ' Mode 0 prints, 1 is CSV, 2 is Excel and 3 is PDF, as passed by these buttons.
                Call GeraImpressao(grdConsulta, Me.Text, 1, strFile)

            End If

        Else

            'Exibe mensagem que não há dados
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub cmdExportaExcel_Click(sender As Object, e As EventArgs) Handles cmdExportaExcel.Click

        'Verifica se há registros
        If (grdRegistro.RowCount > 0) Then

            'Define nome do arquivo
            sfdArquivo.FileName = ""

            'Define as opções de arquivo
            sfdArquivo.Filter = "Pasta de Trabalho do Excel (*.xlsx)|*.xlsx"
            sfdArquivo.DefaultExt = "xlsx"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

            'Exibe o gerenciador de arquivos
            sfdArquivo.ShowDialog()

            'Verifica se arquivo foi selecionado
            Dim strFile As String
            strFile = sfdArquivo.FileName

            'Chama funcao para exportar arquivo
            If (strFile <> "") Then

                Call GeraImpressao(grdConsulta, Me.Text, 2, strFile)

            End If

        Else

            'Exibe mensagem que não há dados
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub cmdExportaPDF_Click(sender As Object, e As EventArgs) Handles cmdExportaPDF.Click

        'Verifica se há registros
        If (grdRegistro.RowCount > 0) Then

            'Define nome do arquivo
            sfdArquivo.FileName = ""

            'Define as opções de arquivo
            sfdArquivo.Filter = "Arquivo PDF (*.pdf)|*.pdf"
            sfdArquivo.DefaultExt = "pdf"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

            'Exibe o gerenciador de arquivos
            sfdArquivo.ShowDialog()

            'Verifica se arquivo foi selecionado
            Dim strFile As String
            strFile = sfdArquivo.FileName

            'Chama funcao para exportar arquivo
            If (strFile <> "") Then

                Call GeraImpressao(grdConsulta, Me.Text, 3, strFile)

            End If

        Else

            'Exibe mensagem que não há dados
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click

        'Abre o site da empresa
        System.Diagnostics.Process.Start("https://www.softhouse-exemplo.example")

    End Sub

    ''' <summary>
    ''' Refits the columns after the grouping changes.
    ''' </summary>
    Private Sub grdRegistro_EndGrouping(sender As Object, e As EventArgs) Handles grdRegistro.EndGrouping

        'Não mexer essa funcao
        'Ela é utilizada para quando agrupar uma coluna aparecer somente as selecionadas!!!!

        'Redimensiona colunas
        Call grdRegistro.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, because Shown runs Atualizar with these values.
    ''' </summary>
    Public Sub PassaDados(ByVal vConsultaSQL As String, ByVal vParamConsulta As List(Of ParametrosConsulta), Optional ByVal vCampoAgrupamento As List(Of CamposAgrupamento) = Nothing, Optional ByVal vCampoOcultar As List(Of CamposOcultar) = Nothing, Optional ByVal ConsultaPersonalizada As Boolean = False, Optional strTipoConsulta As String = "")

        'Armazena consulta sql
        ConsultaSQL = vConsultaSQL

        'Armazena parametros de consulta
        lstParamConsulta = vParamConsulta

        ' Either list may be Nothing, and then that step is skipped on the first load.
        lstCampoAgrupamento = vCampoAgrupamento
        lstCampoOcultar = vCampoOcultar

        If ConsultaPersonalizada Then

            blnConsultaPersonalizada = True

            'Armazena parametros originais
            lstParamConsultaOriginal = lstParamConsulta

            Select Case strTipoConsulta

                Case "Con_Veiculo_Sem_Comunicacao"

                    'Preenche combo de personalizados
                    lblPersonalizado1.Text = "Ignição"                   'Nome campo
                    ' Parameter name sent to the procedure with the value chosen in
                    ' cmbPersonalizado1.
                    strParametro1 = "@FlagIgn"        'Nome parâmetro
                    PreencheComboDevExpress(cmbPersonalizado1, "Qry_Dalredex_Consulta_Geral_RetornaTipoIgnicao ", "Tipo", "idIgnicao", True, False)

                    lblPersonalizado2.Text = "Tempo"                   'Nome campo
                    strPArametro2 = "@Tempo"        'Nome parâmetro
                    PreencheComboDevExpress(cmbPersonalizado2, "Qry_Dalredex_Consulta_Geral_RetornaTempoSemComunicacao ", "Tempo", "ValorTempo", True, False) 'consulta preencher combo, nome da coluna, id da coluna

            End Select

        Else

            ' Without filters only the button row is kept; pnlBotoes is 32 high.
            Me.pnlTopoBotao.Height = 32
            Me.pnlDireito.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Does nothing until PassaDados has set ConsultaSQL.
    ''' </summary>
    Public Overridable Sub Atualizar()

        If (ConsultaSQL <> "") AndAlso Not bgwGrid.IsBusy Then

            'Centraliza o progresso
            pgpProgresso.Left = (grdConsulta.Width - pgpProgresso.Width) / 2
            pgpProgresso.Top = (grdConsulta.Height - pgpProgresso.Height) / 2

            'Exibe o progresso
            pgpProgresso.Visible = True
            ' Lets the progress panel paint before the query starts.
            Application.DoEvents()

            'Limpa tabela
            If (dsRegistro IsNot Nothing) Then
                dsRegistro.Clear()
                dsRegistro.Dispose()
            End If
            ' A new DataSet makes Fill create a fresh table instead of adding rows to the previous
            ' result.
            dsRegistro = New DataSet

            'Verificação para consulta personalizada
            'Atualiza lista de parâmetro
            If blnConsultaPersonalizada Then
                ' Copy the original list so each refresh adds the two filter parameters once;
                ' appending to the stored list would repeat them on every refresh.
                lstParamConsulta = lstParamConsultaOriginal.ToList
                Dim Param As ParametrosConsulta
                Param.Nome = strParametro1
                Param.Valor = cmbPersonalizado1.EditValue.ToString
                lstParamConsulta.Add(Param)

                Param.Nome = strPArametro2
                Param.Valor = cmbPersonalizado2.EditValue.ToString
                lstParamConsulta.Add(Param)
            End If

            'Carrega os dados na grid
            If bgwGrid.IsBusy = False Then
                ' A refresh requested while a query is still running starts no second query.
                bgwGrid.RunWorkerAsync()
            End If


        End If

    End Sub

    Private Sub CarregaGrid()

        'Variaveis
        Dim ms As System.IO.MemoryStream
        Dim blnEmAtualizacao As Boolean = False

        Try

            'Cria objeto para restaurar layout da grid
            ms = New System.IO.MemoryStream()

            'Caso em aplicação não seja o carregamento
            'Salva o layout atual do documento
            If blnPrimeiroCarregamento Then
                ' On the first load the stream stays empty, so the default grouping and hidden
                ' columns below are applied. Later loads restore the user's layout instead.
                blnPrimeiroCarregamento = False
            Else
                ' Save the user's layout before rebinding, because PopulateColumns recreates the
                ' columns and would discard grouping, sorting and hidden columns.
                grdRegistro.SaveLayoutToStream(ms)
                ' Rewind the stream so RestoreLayoutFromStream reads the saved layout from the
                ' start.
                ms.Seek(0, System.IO.SeekOrigin.Begin)
            End If

            'Seleciona a primeira tabela
            'Carrega a grid com a primeira tabela
            grdConsulta.DataSource = dsRegistro.Tables(0)
            grdRegistro.PopulateColumns() 'cria colunas no grid
            grdRegistro.BeginUpdate() 'inicializa o grid
            blnEmAtualizacao = True

            'adiciona contador
            Dim summaryItem_Registro As New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, grdRegistro.Columns(0).Name, "Registros: {0}")
            ' The count appears in the footer, for example "Registros: 250". The table must have
            ' at least one column; otherwise the error falls to the catch below.
            grdRegistro.Columns(0).Summary.Add(summaryItem_Registro)

            'Formata colunas de data
            For Each objColuna As GridColumn In grdRegistro.Columns

                ' Dates show in day/month/year with a 24-hour clock, for example 05/03/2024
                ' 14:07:00.
                If objColuna.ColumnType.FullName = "System.DateTime" Then

                    'Aplica formato de data
                    objColuna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    objColuna.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"

                End If

            Next

            'Se stream exitir
            If (ms IsNot Nothing AndAlso ms.Length > 0) Then

                'Carrega layout da grid
                grdRegistro.RestoreLayoutFromStream(ms)

                'Atualiza dados dos filtros
                grdRegistro.GuessAutoFilterRowValuesFromFilter()

            Else

                'verifica se há colunas de agrupamento
                'caso tenha, realiza o mesmo
                If (lstCampoAgrupamento IsNot Nothing) Then

                    'Define variaveis
                    Dim i As Integer
                    ' Always True, so a group count is always set.
                    Dim blnTotalizaGrupoHorizontal As Boolean = True 'Limpa soma do grupo

                    'Limpa colunas agrupadas
                    grdRegistro.ClearGrouping()

                    'Popula coluna de nome de grupo caso seja informada
                    For Each objCampo As CamposAgrupamento In lstCampoAgrupamento
                        ' Groups are nested in list order, starting at 0. Every name must exist in
                        ' the result, or the load stops in the catch.
                        grdRegistro.Columns(objCampo.Nome).GroupIndex = i

                        Select Case objCampo.Ordenacao

                            Case TipoOrdenacao.Crescente

                                'Define ordenação crescente
                                grdRegistro.Columns(objCampo.Nome).SortOrder = ColumnSortOrder.Ascending

                            Case TipoOrdenacao.Decrescente

                                'Define ordenação decrescente
                                grdRegistro.Columns(objCampo.Nome).SortOrder = ColumnSortOrder.Descending

                            Case TipoOrdenacao.Nenhuma

                                'Nenhuma ordenacao
                                grdRegistro.Columns(objCampo.Nome).SortOrder = ColumnSortOrder.None

                        End Select

                        'Limpa soma do grupo
                        If blnTotalizaGrupoHorizontal Then

                            'Cria totalizador
                            Dim TotalizadorGrupo As DevExpress.XtraGrid.GridGroupSummaryItem = New DevExpress.XtraGrid.GridGroupSummaryItem

                            'Cria configurações
                            TotalizadorGrupo.SummaryType = DevExpress.Data.SummaryItemType.Count
                            TotalizadorGrupo.FieldName = objCampo.Nome
                            TotalizadorGrupo.ShowInGroupColumnFooter = Nothing
                            ' The count follows the group text, for example " (12)".
                            TotalizadorGrupo.DisplayFormat = " ({0})"

                            ' The group summary is cleared on every pass, so only the count for
                            ' the last grouped field remains. Grouping by A then B keeps only the
                            ' count on B.
                            grdRegistro.GroupSummary.Clear()
                            'Adiciona totalizador
                            grdRegistro.GroupSummary.Add(TotalizadorGrupo)

                        End If

                        i = i + 1

                    Next

                End If

                'verifica se há colunas para ocultar
                'caso tenha, realiza o mesmo
                If (lstCampoOcultar IsNot Nothing) Then

                    'Ocultar colunas caso seja informada
                    For Each objCampo As CamposOcultar In lstCampoOcultar
                        ' A VisibleIndex of -1 hides the column but keeps it in the grid.
                        grdRegistro.Columns(objCampo.Nome).VisibleIndex = -1
                    Next

                End If


            End If

            ' Turning off auto width keeps the fitted widths, and the grid scrolls sideways
            ' instead of squeezing the columns.
            grdRegistro.OptionsView.ColumnAutoWidth = False
            ' Only the first 100 rows are measured when fitting widths.
            grdRegistro.BestFitMaxRowCount = 100

            'Redimensiona colunas
            Call grdRegistro.BestFitColumns()

            'Finaliza inicialização do grid
            grdRegistro.EndUpdate()
            blnEmAtualizacao = False

            'Ajusta campos
            Call AjustaCampos()

        Catch ex As Exception

            ' Any failure while binding, grouping or hiding shows this one message, and the
            ' progress panel is still hidden in Finally.
            MessageBox.Show("Ocorreu um erro ao carregar o dados da consulta. Por favor verifique e tente novamente.", "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            'Finaliza inicialização do grid caso tenha sido interrompida
            If blnEmAtualizacao Then
                grdRegistro.EndUpdate()
            End If

            'Oculta progresso
            pgpProgresso.Visible = False

        End Try

    End Sub

    ''' <summary>
    ''' Hook for derived forms; it runs after every load, once the grid update has ended.
    ''' </summary>
    Public Overridable Sub AjustaCampos()

    End Sub

End Class
