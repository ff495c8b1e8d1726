''' <summary>
''' A report form that runs a stored procedure, shows its rows in a DevExpress grid and prints or
''' exports them. Callers fill ConsultaSQL and the optional parameter, grouping and total lists, and
''' may call PassaDados before the form loads to lock client, group and vehicle. Load fills the
''' client combo, and setting its value sets off a chain of change handlers that fill the group and
''' vehicle (or driver) combos. CarregaGrid rebinds the grid on each call and keeps the user's
''' layout after the first load. The title built from the filter controls heads every print and
''' export, and a WebView2 map reports readiness through two public flags.
''' </summary>
Public Class frmMatrizRelatorio

    ''' <summary>
    ''' Name of the stored procedure CarregaGrid runs. It is sent as CommandType.StoredProcedure,
    ''' not as SQL text.
    ''' </summary>
    Public ConsultaSQL As String
    ''' <summary>
    ''' Each item becomes one SqlParameter built from Nome and Valor. Nothing means the procedure is
    ''' called with no parameters.
    ''' </summary>
    Public lstParamConsulta As List(Of ParametrosConsulta)
    ''' <summary>
    ''' Applied in list order as grid group levels, but only on a load with no saved layout and at
    ''' least one row.
    ''' </summary>
    Public lstCampoAgrupamento As List(Of CamposAgrupamento)
    ''' <summary>
    ''' Columns that get a sum footer. They are looked up by name, so each Nome must match a column
    ''' the procedure returns.
    ''' </summary>
    Public lstCampoTotalizador As List(Of CamposTotalizadores)

    ''' <summary>
    ''' Set True once the map's WebView2 core finishes initializing. Nothing here resets it.
    ''' </summary>
    Public blnControleCriado As Boolean
    ''' <summary>
    ''' False from the start of a map navigation until it completes, so callers can wait on it
    ''' before using the page.
    ''' </summary>
    Public blnPaginaCarregada As Boolean

    ''' <summary>
    ''' Preset by PassaDados. When this and IdVeiculo are both non-empty, Load selects them and
    ''' disables both combos.
    ''' </summary>
    Private IdCliente As String = ""
    Private IdVeiculo As String = ""
    ''' <summary>
    ''' False only while Load fills the client combo, then True for every later combo fill.
    ''' </summary>
    Private blnPosicionaPrimeiroRegistro As Boolean = False
    ''' <summary>
    ''' Passed as the third argument of the combo queries. CarregaVeiculosPorGrupo sets it back to
    ''' "0" after a group-filtered fill.
    ''' </summary>
    Private RetornaOpcaoTodos As String = "0"
    Public RankingVeiculo As Boolean = False
    Public blnMultiSelVeic As Boolean = False
    Private IdGrupo As String = ""
    ''' <summary>
    ''' Makes the first CarregaGrid skip saving the layout, so the configured grouping is applied
    ''' once.
    ''' </summary>
    Private blnPrimeiroCarregamento As Boolean = True

    ''' <summary>
    ''' Access control runs first, and the rest only runs when idOrganizacao is set. Presets from
    ''' PassaDados are read here, so PassaDados must run before the form loads for them to apply.
    ''' </summary>
    Private Sub MatrizRelatorio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Main.ControleAcesso(Me.Text, strIPExterno, idUsuario)
        tabRelatorio.SelectedTabPage = tabGrid
        grpMapa.Text = Me.Text
        If idOrganizacao <> "" Then
            DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer()
            dtInicio.DateTime = Now.Date
            ' 86399 seconds is one second short of a day, so the default range is today 00:00:00
            ' to 23:59:59.
            dtFim.DateTime = Now.Date.AddSeconds(86399)
            PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 0", "Cliente", "idCliente", blnPosicionaPrimeiroRegistro, False)
            ' Later fills of the group and vehicle combos may select their first row, while the
            ' client combo above did not.
            blnPosicionaPrimeiroRegistro = True
            If IdCliente <> "" AndAlso IdVeiculo <> "" Then
                ' Setting the client fires cmbCliente_EditValueChanged, which fills the group and
                ' vehicle lists before the preset values below are assigned from them.
                cmbCliente.EditValue = IdCliente

                If IdGrupo <> "" Then
                    cmbGrupo.EditValue = IdGrupo
                    cmbGrupo.Enabled = False
                    cmbGrupo.Visible = True
                    lblGrupo.Visible = True
                End If

                ' Assigned after the client and group, whose handlers have already loaded the list
                ' this key is chosen from.
                cmbVeiculo.EditValue = IdVeiculo

                cmbCliente.Enabled = False
                cmbVeiculo.Enabled = False
            Else
                ' Selects the key of the first client row, which in turn loads that client's
                ' groups and vehicles.
                cmbCliente.EditValue = cmbCliente.Properties.GetKeyValue(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the progress panel centred on the grid. For example, a grid 800 wide with a panel 200
    ''' wide gives Left = 300.
    ''' </summary>
    Private Sub frmMatrizRelatorio_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        pgpProgresso.Left = (grdCadastro.Width - pgpProgresso.Width) / 2
        pgpProgresso.Top = (grdCadastro.Height - pgpProgresso.Height) / 2
    End Sub

    Private Sub frmMatrizRelatorio_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Finalize()
    End Sub

    ''' <summary>
    ''' F11 toggles between maximized and normal. It is ignored while the form is minimized.
    ''' </summary>
    Private Sub frmMatrizRelatorio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F11 AndAlso WindowState <> FormWindowState.Minimized Then
            If WindowState <> FormWindowState.Maximized Then
                WindowState = FormWindowState.Maximized
            Else
                WindowState = FormWindowState.Normal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both dependent lists are emptied first, so a stale group or vehicle list never survives a
    ''' client change. If both combos are hidden, nothing is reloaded.
    ''' </summary>
    Private Sub cmbCliente_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCliente.EditValueChanged
        cmbGrupo.Properties.DataSource = Nothing
        cmbVeiculo.Properties.DataSource = Nothing
        If cmbGrupo.Visible = False And cmbVeiculo.Visible = False Then Exit Sub
        If IdCliente = "" Then
            ' In ranking mode the vehicle combo lists drivers instead, and its label changes to
            ' match.
            If RankingVeiculo Then
                lblVeiculo.Text = "Motorista"
                PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaMotorista " & cmbCliente.EditValue.ToString & ", " & idUsuario & ", " & RetornaOpcaoTodos, "Motorista", "idMotorista", blnPosicionaPrimeiroRegistro, False)
            Else
                lblVeiculo.Text = "Veículo"
                ' The group label's visibility, set by PassaDados, picks the path: group list then
                ' vehicles by group, or all of the client's vehicles.
                If lblGrupo.Visible Then
                    PreencheComboDevExpress(cmbGrupo, "Qry_Dalredex_Filtro_RetornaGruposClienteUsuario " & cmbCliente.EditValue.ToString & ", " & idUsuario & ", " & RetornaOpcaoTodos, "Nome", "idGrupo", blnPosicionaPrimeiroRegistro, False)
                    CarregaVeiculosPorGrupo()
                Else
                    PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & idUsuario & ", " & RetornaOpcaoTodos, "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
                End If
            End If

        ElseIf IdCliente = cmbCliente.EditValue.ToString Then
            ' Same loading as the unpreset case, but only when the chosen client equals the preset
            ' one. Any other client leaves both lists empty. The driver fill here never selects
            ' its first row.
            If RankingVeiculo Then
                lblVeiculo.Text = "Motorista"
                PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaMotorista " & cmbCliente.EditValue.ToString & ", " & idUsuario & ", " & RetornaOpcaoTodos, "Motorista", "idMotorista", False, False)
            Else
                lblVeiculo.Text = "Veículo"
                If lblGrupo.Visible Then
                    PreencheComboDevExpress(cmbGrupo, "Qry_Dalredex_Filtro_RetornaGruposClienteUsuario " & cmbCliente.EditValue.ToString & ", " & idUsuario & ", " & RetornaOpcaoTodos, "Nome", "idGrupo", blnPosicionaPrimeiroRegistro, False)
                    CarregaVeiculosPorGrupo()
                Else
                    PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & idUsuario & ", " & RetornaOpcaoTodos, "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picking a group reloads the vehicle list for that group.
    ''' </summary>
    Private Sub cmbGrupo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGrupo.EditValueChanged
        CarregaVeiculosPorGrupo()
    End Sub

    ''' <summary>
    ''' The refresh button follows the pending-finance flag for every user. The warning appears only
    ''' when FlagUsuarioInterno is False.
    ''' </summary>
    Private Sub cmbVeiculo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVeiculo.EditValueChanged
        Dim objDadosEquipamento As DadosEquipamento
        If objDadosEquipamento.blnPendenciaFinanceira And (Not FlagUsuarioInterno) Then
            MessageBox.Show("Este veículo possui pendência financeira e o acesso a esta função foi desabilitado.", "Pendência Financeira", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        cmdAtualizar.Enabled = (Not objDadosEquipamento.blnPendenciaFinanceira)
    End Sub

    ''' <summary>
    ''' Mode 0 of GeraImpressao is the print path, with an empty file name. It requires rows and a
    ''' grid that reports printing as available.
    ''' </summary>
    Private Sub cmdImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImprimir.Click
        If grdRegistro.RowCount > 0 AndAlso grdCadastro.IsPrintingAvailable Then
            GeraImpressao(grdCadastro, RetornaTituloRelatorio, 0, "")
        Else
            MessageBox.Show("Não há registros a serem impressos. Por favor verifique e tente novamente.", "Impressão de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub cmdExportaCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportaCSV.Click
        Dim strArquivo As String
        If grdRegistro.RowCount > 0 Then
            ' The name is cleared first so that cancelling the dialog leaves an empty name and
            ' nothing is written.
            sfdArquivo.FileName = ""
            sfdArquivo.Filter = "Texto CSV (*.csv)|*.csv"
            sfdArquivo.DefaultExt = "csv"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            sfdArquivo.ShowDialog()

            strArquivo = sfdArquivo.FileName
            If strArquivo <> "" Then
                ' Mode 1 is CSV. The Excel and PDF handlers below follow the same steps with modes
                ' 2 and 3.
                GeraImpressao(grdCadastro, RetornaTituloRelatorio, 1, strArquivo)
            End If
        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub cmdExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportaExcel.Click
        Dim strArquivo As String
        If grdRegistro.RowCount > 0 Then
            sfdArquivo.FileName = ""
            sfdArquivo.Filter = "Pasta de Trabalho do Excel (*.xlsx)|*.xlsx"
            sfdArquivo.DefaultExt = "xlsx"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            sfdArquivo.ShowDialog()

            strArquivo = sfdArquivo.FileName
            If strArquivo <> "" Then
                GeraImpressao(grdCadastro, RetornaTituloRelatorio, 2, strArquivo)
            End If
        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub cmdExportaPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportaPDF.Click
        Dim strArquivo As String
        If grdRegistro.RowCount > 0 Then
            sfdArquivo.FileName = ""
            sfdArquivo.Filter = "Arquivo PDF (*.pdf)|*.pdf"
            sfdArquivo.DefaultExt = "pdf"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            sfdArquivo.ShowDialog()

            strArquivo = sfdArquivo.FileName
            If strArquivo <> "" Then
                GeraImpressao(grdCadastro, RetornaTituloRelatorio, 3, strArquivo)
            End If
        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub pnlLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Process.Start("https://www.calranix.com.br")
    End Sub

    ''' <summary>
    ''' Observação cells, except the auto-filter row, get a new read-only memo editor on each call,
    ''' and the column's cell text is set to no-wrap.
    ''' </summary>
    Private Sub grdRegistro_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles grdRegistro.CustomRowCellEdit
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            If e.Column.FieldName = "Observação" Then
                Dim memoEditSummaryColumn As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                memoEditSummaryColumn.ReadOnly = True
                memoEditSummaryColumn.AutoHeight = True
                memoEditSummaryColumn.WordWrap = True
                memoEditSummaryColumn.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
                e.Column.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
                e.RepositoryItem = memoEditSummaryColumn
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refits column widths after the user changes grouping.
    ''' </summary>
    Private Sub grdRegistro_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdRegistro.EndGrouping
        grdRegistro.BestFitColumns()
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        tabRelatorio.SelectedTabPage = tabGrid
    End Sub

    ''' <summary>
    ''' Empty hook called with the grid's context menu, so a derived form can change the menu before
    ''' it shows.
    ''' </summary>
    Public Overridable Sub MostraMenuPopUp(ByRef mnuPopUp As DevExpress.XtraGrid.Menu.GridViewMenu)
    End Sub

    ''' <summary>
    ''' Only stores values and shows or hides the group controls. The combos are filled later by
    ''' Load and the client change handler. blnMultiSelVeic is not set here.
    ''' </summary>
    Public Sub PassaDados(strIdCliente As String, strIdVeiculo As String, Optional strIdGrupo As String = "", Optional strRetornaOpcaoTodos As String = "0", Optional blnRankingVeiculo As Boolean = False, Optional blnMostraGrupo As Boolean = False)
        IdCliente = strIdCliente
        IdVeiculo = strIdVeiculo
        IdGrupo = strIdGrupo
        RetornaOpcaoTodos = strRetornaOpcaoTodos
        RankingVeiculo = blnRankingVeiculo

        lblGrupo.Visible = blnMostraGrupo
        cmbGrupo.Visible = blnMostraGrupo
    End Sub

    Private Sub CarregaVeiculosPorGrupo()
        ' No group, or group "0", loads all of the client's vehicles and honours blnMultiSelVeic.
        ' A real group loads only that group's vehicles, as a single selection.
        If cmbGrupo.EditValue Is Nothing OrElse cmbGrupo.EditValue.ToString = "0" Then
            PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & idUsuario & ", " & RetornaOpcaoTodos, "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, blnMultiSelVeic)
        Else
            ' Forced to "1" for the group query, then reset to "0". After this branch the field is
            ' "0" even if PassaDados set another value.
            RetornaOpcaoTodos = "1"
            PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculoPorGrupo " & cmbGrupo.EditValue.ToString & ", " & idUsuario & ", " & RetornaOpcaoTodos, "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
            RetornaOpcaoTodos = "0"
        End If
    End Sub

    ''' <summary>
    ''' Centres and shows the progress panel, and DoEvents lets it paint before the blocking query.
    ''' The procedure runs with a 300-second timeout and its first table is bound. Column formats,
    ''' summaries and either the saved layout or the configured grouping are then applied between
    ''' BeginUpdate and EndUpdate.
    ''' </summary>
    Public Sub CarregaGrid()
        Try
            pgpProgresso.Left = (grdCadastro.Width - pgpProgresso.Width) / 2
            pgpProgresso.Top = (grdCadastro.Height - pgpProgresso.Height) / 2

            pgpProgresso.Visible = True
            Application.DoEvents()
            Dim objStream As New IO.MemoryStream
            ' On every call after the first, the user's current grouping, filters and widths are
            ' saved before PopulateColumns rebuilds the columns.
            If blnPrimeiroCarregamento Then
                blnPrimeiroCarregamento = False
            Else
                grdRegistro.SaveLayoutToStream(objStream)
                ' Rewound so RestoreLayoutFromStream reads from the start.
                objStream.Seek(0, IO.SeekOrigin.Begin)
            End If

            Using conConexao As New SqlClient.SqlConnection(strConexao)
                Using cmdComando As New SqlClient.SqlCommand(ConsultaSQL, conConexao)
                    Using adpAdapter As New SqlClient.SqlDataAdapter
                        Using dstDataset As New DataSet
                            cmdComando.CommandType = CommandType.StoredProcedure
                            cmdComando.CommandTimeout = 300
                            If lstParamConsulta IsNot Nothing Then
                                For Each item As ParametrosConsulta In lstParamConsulta
                                    cmdComando.Parameters.Add(New SqlClient.SqlParameter(item.Nome, item.Valor))
                                Next
                            End If
                            adpAdapter.SelectCommand = cmdComando
                            adpAdapter.Fill(dstDataset, "Registro")
                            grdCadastro.DataSource = dstDataset.Tables(0)
                            ' Recreates the columns from the new table, which discards the layout
                            ' saved above until it is restored below.
                            grdRegistro.PopulateColumns()
                        End Using
                    End Using
                End Using
            End Using

            grdRegistro.BeginUpdate()
            Try

                ' A count footer on the first column shows "Registros: N" for the bound rows.
                Dim objItem As New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, grdRegistro.Columns(0).Name, "Registros: {0}")
                grdRegistro.Columns(0).Summary.Add(objItem)

                For Each itemColuna As DevExpress.XtraGrid.Columns.GridColumn In grdRegistro.Columns
                    ' Every DateTime column shows day, month, year and 24-hour time.
                    If itemColuna.ColumnType.FullName = "System.DateTime" Then
                        itemColuna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                        itemColuna.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
                    End If
                Next

                ' The stream is always created, so only its length matters. It is non-empty on
                ' later loads, and then the restored layout replaces the configured grouping. The
                ' auto-filter row is refilled from the restored filter.
                If objStream IsNot Nothing AndAlso objStream.Length > 0 Then
                    grdRegistro.RestoreLayoutFromStream(objStream)
                    grdRegistro.GuessAutoFilterRowValuesFromFilter()
                Else
                    If lstCampoAgrupamento IsNot Nothing AndAlso grdRegistro.RowCount > 0 Then
                        Dim blnExibirContagem As Boolean = True
                        grdRegistro.ClearGrouping()
                        Dim intControleOrdenacao As Integer = 0
                        For Each itemCampoAgrupamento As CamposAgrupamento In lstCampoAgrupamento
                            ' Group levels follow list order. With fields A then B, A gets
                            ' GroupIndex 0 (outermost) and B gets 1.
                            grdRegistro.Columns(itemCampoAgrupamento.Nome).GroupIndex = intControleOrdenacao
                            Select Case itemCampoAgrupamento.Ordenacao
                                Case TipoOrdenacao.Crescente
                                    grdRegistro.Columns(itemCampoAgrupamento.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                                Case TipoOrdenacao.Decrescente
                                    grdRegistro.Columns(itemCampoAgrupamento.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                                Case TipoOrdenacao.Nenhuma
                                    grdRegistro.Columns(itemCampoAgrupamento.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.None
                            End Select

                            If blnExibirContagem Then
                                Dim igsi As New DevExpress.XtraGrid.GridGroupSummaryItem
                                igsi.SummaryType = DevExpress.Data.SummaryItemType.Count
                                igsi.FieldName = itemCampoAgrupamento.Nome
                                igsi.ShowInGroupColumnFooter = Nothing
                                igsi.DisplayFormat = " ({0})"
                                ' blnExibirContagem never changes, so each pass clears and re-adds
                                ' the group summary. Only the last field's count, shown as " (n)",
                                ' remains.
                                grdRegistro.GroupSummary.Clear()
                                grdRegistro.GroupSummary.Add(igsi)
                            End If
                            intControleOrdenacao = intControleOrdenacao + 1
                        Next
                    End If
                End If

                If lstCampoTotalizador IsNot Nothing Then
                    For count As Integer = 0 To lstCampoTotalizador.Count - 1
                        ' Every named field in the list gets a sum footer; an empty name adds
                        ' nothing.
                        If lstCampoTotalizador(count).Nome <> "" Then
                            ' Every sum footer is labelled in Km, whatever the column holds.
                            grdRegistro.Columns(lstCampoTotalizador(count).Nome).Summary.Add(DevExpress.Data.SummaryItemType.Sum, lstCampoTotalizador(count).Nome, "Total: {0} Km")
                        End If
                    Next
                End If

                ' With auto width off, best-fit widths stay and the grid scrolls sideways. Only
                ' the first 100 rows are measured.
                grdRegistro.OptionsView.ColumnAutoWidth = False
                grdRegistro.BestFitMaxRowCount = 100
                grdRegistro.BestFitColumns()
                ' Observação is widened to 400 after best fit. Any error here is ignored so the
                ' load can finish.
                Try
                    If grdRegistro.Columns("Observação") IsNot Nothing Then
                        grdRegistro.Columns("Observação").Width = 400
                    End If
                Catch ex As Exception
                End Try
            Finally
                ' In Finally, so the grid resumes drawing even if a grouping or total column name
                ' is not found.
                grdRegistro.EndUpdate()
            End Try
        Catch ex As Exception
            ' Any failure in the connection, the query or the grid setup ends in this one message.
            ' The progress panel is hidden in every case.
            MessageBox.Show("Ocorreu um erro ao carregar o dados do relatório. Por favor verifique e tente novamente.", "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            pgpProgresso.Visible = False
        End Try
    End Sub

    Private Function RetornaTituloRelatorio() As String
        Dim strTituloRelatorio As String = Me.Text & vbNewLine

        If cmbVeiculo.Visible Then
            strTituloRelatorio = strTituloRelatorio & "Veículo: " & cmbVeiculo.Text & " - "
        End If

        If cmbPersonalizado.Visible AndAlso cmbPersonalizado.Text <> "Todos" And cmbPersonalizado.Text <> "Todas" Then
            strTituloRelatorio = strTituloRelatorio & lblPersonalizado.Text & ": " & cmbPersonalizado.Text & vbNewLine
        End If

        If dtInicio.Visible Then
            strTituloRelatorio = strTituloRelatorio & "(De " & Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
            strTituloRelatorio = strTituloRelatorio & " até " & Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss") & ")"
        End If

        Return strTituloRelatorio
    End Function

    ''' <summary>
    ''' Each control moves one slot toward the group's position: end date into start date's, start
    ''' into custom's, custom into vehicle's, vehicle into group's. Each old Left is read before it
    ''' is overwritten, so reordering these lines would put controls on the same spot.
    ''' </summary>
    Public Sub PosicionaControlesComPersonalizado()
        lblDataFim.Left = lblDataInicio.Left
        dtFim.Left = dtInicio.Left
        lblDataInicio.Left = lblPersonalizado.Left
        dtInicio.Left = cmbPersonalizado.Left
        lblPersonalizado.Left = lblVeiculo.Left
        cmbPersonalizado.Left = cmbVeiculo.Left
        lblVeiculo.Left = lblGrupo.Left
        cmbVeiculo.Left = cmbGrupo.Left
    End Sub

    ''' <summary>
    ''' With the custom filter hidden, the dates move two slots (end into custom's, start into
    ''' vehicle's) and the vehicle takes the group's slot.
    ''' </summary>
    Public Sub PosicionaControlesSemPersonalizado()
        lblPersonalizado.Visible = False
        cmbPersonalizado.Visible = False

        lblDataFim.Left = lblPersonalizado.Left
        dtFim.Left = cmbPersonalizado.Left
        lblDataInicio.Left = lblVeiculo.Left
        dtInicio.Left = cmbVeiculo.Left
        lblVeiculo.Left = lblGrupo.Left
        cmbVeiculo.Left = cmbGrupo.Left
    End Sub

    ''' <summary>
    ''' The group and vehicle stay put. The dates move one slot into the space the hidden custom
    ''' filter leaves.
    ''' </summary>
    Public Sub PosicionaControlesSemPersonalizadoComGrupo()
        lblPersonalizado.Visible = False
        cmbPersonalizado.Visible = False

        lblDataFim.Left = lblDataInicio.Left
        dtFim.Left = dtInicio.Left
        lblDataInicio.Left = lblPersonalizado.Left
        dtInicio.Left = cmbPersonalizado.Left
    End Sub

    ''' <summary>
    ''' Hides client, vehicle and group. The custom filter takes the client's slot, and each date
    ''' sits 108 pixels left of the group and vehicle slots.
    ''' </summary>
    Public Sub PosicionaControlesSoPersonalizado()
        lblCliente.Visible = False
        cmbCliente.Visible = False
        lblVeiculo.Visible = False
        cmbVeiculo.Visible = False
        lblGrupo.Visible = False
        cmbGrupo.Visible = False

        lblPersonalizado.Left = lblCliente.Left
        cmbPersonalizado.Left = cmbCliente.Left

        lblDataInicio.Left = lblGrupo.Left - 108
        dtInicio.Left = cmbGrupo.Left - 108
        lblDataFim.Left = lblVeiculo.Left - 108
        dtFim.Left = cmbVeiculo.Left - 108
    End Sub

    Private Sub grdRegistro_PopupMenuShowing(ByVal sender As Object, _
                   ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) _
                   Handles grdRegistro.PopupMenuShowing
        ' Passes the grid's menu to the overridable hook each time the user opens it.
        MostraMenuPopUp(e.Menu)
    End Sub

    Private Sub wvMapa_CoreWebView2InitializationCompleted(sender As Object, e As Microsoft.Web.WebView2.Core.CoreWebView2InitializationCompletedEventArgs) Handles wvMapa.CoreWebView2InitializationCompleted
        blnControleCriado = True
    End Sub

    Private Sub wvMapa_NavigationStarting(sender As Object, e As Microsoft.Web.WebView2.Core.CoreWebView2NavigationStartingEventArgs) Handles wvMapa.NavigationStarting
        blnPaginaCarregada = False
    End Sub

    Private Sub wvMapa_NavigationCompleted(sender As Object, e As Microsoft.Web.WebView2.Core.CoreWebView2NavigationCompletedEventArgs) Handles wvMapa.NavigationCompleted
        blnPaginaCarregada = True
    End Sub

    Private Sub wvMapa_KeyDown(sender As Object, e As KeyEventArgs) Handles wvMapa.KeyDown
        ' Marks every key pressed on the map control as handled.
        e.Handled = True
    End Sub

End Class
