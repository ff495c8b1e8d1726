''' <summary>
''' Lets the user pick a PGR, loads the vehicles linked to it into a grid on a background worker,
''' and sends PGR items to the vehicles selected in that grid. The combo's value drives every load.
''' Atualizar starts the worker. DoWork fills the shared dTable off the UI thread, and
''' RunWorkerCompleted hands it to CarregaGrid. A refresh asked for during a load is recorded in
''' blnRecarregar and replayed afterwards. cmdEmbarcar_Click sends temperature commands per vehicle,
''' collects fence procedure calls into one batch, and shows one summary message.
''' </summary>
Public Class frmEmbarcarItensPGR

    ''' <summary>
    ''' Each load makes a new instance in DoWork, so the table already bound to the grid is never
    ''' filled from the worker thread; it is bound only in RunWorkerCompleted.
    ''' </summary>
    Dim dTable As dsOprRetornaVeiculosPGR.Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculosDataTable
    ''' <summary>
    ''' Set only by Atualizar while the worker is busy, and cleared by RunWorkerCompleted just
    ''' before it restarts the load.
    ''' </summary>
    Dim blnRecarregar As Boolean

    Private Sub frmEmbarcarItensPGR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Verifica o controle de acesso do usuário
        Main.ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)
        'Combos Auxiliares no Idioma Portugues
        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer
    End Sub

    Private Sub frmEmbarcarItensPGR_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Carrega o Combo de PGR
        Dim strIdOrganizacao As String
        ' Internal users send "0" to the PGR query in place of their own organization id.
        If Main.FlagUsuarioInterno = True Then
            strIdOrganizacao = "0"
        Else
            strIdOrganizacao = Main.idOrganizacao
        End If
        ' The id is appended as text after the procedure name. The combo shows Nome and keeps
        ' idSistema as its EditValue, which Atualizar passes to the worker.
        Main.PreencheComboDevExpress(cmbPGR, "Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaPGR " & strIdOrganizacao, "Nome", "idSistema", True, False)
    End Sub

    Private Sub frmEmbarcarItensPGR_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        'Reajusta a posição do painel de progresso dentro do grid
        pgpProgresso.Left = (grdCadastro.Width - pgpProgresso.Width) / 2
        pgpProgresso.Top = (grdCadastro.Height - pgpProgresso.Height) / 2
    End Sub

    Private Sub cmbPGR_EditValueChanged(sender As Object, e As EventArgs) Handles cmbPGR.EditValueChanged
        Atualizar()
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Atualizar()
    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        'Atualiza a grade com base nos filtros selecionados
        dTable = New dsOprRetornaVeiculosPGR.Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculosDataTable
        ' Runs off the UI thread, so it touches only dTable and the adapter; any exception raised
        ' here reaches RunWorkerCompleted as e.Error.
        Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculosTableAdapter.Fill(dTable, CLng(e.Argument), CLng(Main.idUsuario))
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' A queued refresh takes priority: the result just produced, even an error, is dropped,
        ' and the progress panel stays up because CarregaGrid is not reached until the restarted
        ' load ends.
        If blnRecarregar Then
            blnRecarregar = False
            bgwGrid.RunWorkerAsync(cmbPGR.EditValue)
            Return
        End If
        If e.Error IsNot Nothing Then
            ' On failure the grid is unbound so it does not keep showing the previous plan's
            ' vehicles.
            grdCadastro.DataSource = Nothing
            pgpProgresso.Visible = False
            MessageBox.Show("Erro ao carregar os veículos: " & e.Error.Message, "Embarcar Itens PGR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        CarregaGrid(dTable)
    End Sub

    Private Sub Atualizar()
        'Carrega o grid de padrões do PGR Selecionado
        pgpProgresso.Visible = True
        ' Lets the progress panel paint before the load starts.
        Application.DoEvents()

        ' A refresh asked for while a load is running is queued and run once that load ends, with
        ' the plan selected at that time.
        If Me.bgwGrid.IsBusy <> True Then
            bgwGrid.RunWorkerAsync(cmbPGR.EditValue)
        Else
            blnRecarregar = True
        End If
    End Sub

    Private Sub CarregaGrid(dTable As Object)
        ' BeginUpdate/EndUpdate hold off repainting while the columns are reformatted below.
        grdCadastro.BeginUpdate()

        grdCadastro.DataSource = dTable
        Dim Sum As New DevExpress.XtraGrid.GridColumnSummaryItem(
               summaryType:=DevExpress.Data.SummaryItemType.Count,
               fieldName:=grdRegistro.Columns(0).Name,
               displayFormat:="Registros: {0}")
        ' Cleared first so that repeated loads do not stack count summaries; with 42 rows the
        ' footer reads "Registros: 42".
        grdRegistro.Columns(0).Summary.Clear()
        grdRegistro.Columns(0).Summary.Add(Sum)

        For Each column As DevExpress.XtraGrid.Columns.GridColumn In grdRegistro.Columns
            If column.ColumnType.FullName = "System.DateTime" Then
                column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                column.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
            ' Every column is made read-only, whether or not it is a date.
            column.OptionsColumn.AllowEdit = False
        Next

        ' Auto width is turned off so the best-fit widths, measured over at most 100 rows, are
        ' kept.
        grdRegistro.OptionsView.ColumnAutoWidth = False
        grdRegistro.BestFitMaxRowCount = 100
        grdRegistro.BestFitColumns()

        grdCadastro.EndUpdate()
        pgpProgresso.Visible = False
    End Sub

    Private Sub cmdEmbarcar_Click(sender As Object, e As EventArgs) Handles cmdEmbarcar.Click
        'Embarca os itens selecionados no PGR para o veículo
        Dim i As Integer
        Dim strSQL As String = ""
        Dim SelectedRows() As Integer = grdRegistro.GetSelectedRows
        Dim strDescricao As String = ""
        Dim strSenha As String
        Dim intTempMin As Integer
        Dim intTempMax As Integer

        ' At least one of the four boxes must be checked, although the loop below acts only on
        ' temperature and fence.
        If chkMotorista.Checked = False AndAlso chkMensagem.Checked = False AndAlso chkTemperatura.Checked = False AndAlso chkCerca.Checked = False Then
            MessageBox.Show("Por favor selecione ao menos um tipo de item a ser embarcado!", "Tipos Não Selecionados")
            Return
        End If

        If SelectedRows.Count > 0 Then
            If MessageBox.Show("Deseja embarcar os itens do PGR nos veículos selecionados?", "Embarcar PGR", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim objComando As New command_manager.Command_Manager

                strDescricao = ""

                strSenha = Main.SenhaUsuario

                ' i is still zero here, so the limits come from the first selected row and are
                ' sent to every TTU 2830 in the selection.
                intTempMin = grdRegistro.GetRowCellValue(SelectedRows(i), "TempMin")
                intTempMax = grdRegistro.GetRowCellValue(SelectedRows(i), "TempMax")

                pgpProgresso.Visible = True
                Application.DoEvents()

                For i = 0 To SelectedRows.Count - 1
                    Dim Equipamento As Estrutura_Dados.DadosEquipamento
                    ' The equipment model looked up for the vehicle decides which commands apply
                    ' to it.
                    Equipamento = Main.RetornaDadosEquipamento(grdRegistro.GetRowCellValue(SelectedRows(i), "idVeiculo").ToString)

                    'Embarque de comandos de temperatura
                    If chkTemperatura.Checked = True Then
                        Select Case Equipamento.strModelo
                            Case "TTU 2830"
                                ' Temperature is sent straight away, only to TTU 2830 units, and
                                ' the text returned by each call is added to the summary.
                                strDescricao &= objComando.EnviaConfiguracaoTemperaturaCalamp(Main.Usuario, strSenha, Equipamento.strIdEquipamento, 0, intTempMin, intTempMax)
                        End Select
                    End If

                    'Embarque de comandos de cerca eletrônicas
                    If chkCerca.Checked = True Then
                        Select Case Equipamento.strModelo
                            ' Fence vehicles are not sent to directly: each one adds one EXEC
                            ' line, separated by vbCr, to a batch that runs once after the loop.
                            Case "LMU 800", "LMU 2130", "LMU 2630", "RAS100", "XG 3780", "XG 3792", "XG 3792 R", "LX44-LA", "LX45-AU", "LX45-LA"
                                strSQL &= "EXEC Ins_Dalredex_Operacao_EmbarqueCercaAlvoLote " & CLng(cmbPGR.EditValue).ToString & ", " & CLng(grdRegistro.GetRowCellValue(SelectedRows(i), "idVeiculo")).ToString & ", " & CLng(Main.idUsuario).ToString & vbCr
                        End Select
                    End If
                Next

                ' strSQL stays empty when fence is unchecked or no selected vehicle has a listed
                ' model. A batch failure is caught and reported in the summary, so temperature
                ' results already gathered are still shown.
                If strSQL <> "" Then
                    Try
                        DB.ExecutaSQL(strSQL, Nothing)
                        strDescricao &= "Cercas enviadas para embarque." & vbCrLf & vbCrLf & "Por favor, acompanhe o progresso através do menu 'Consulta' -> 'Embarque de Cercas Alvo em Lote'"
                    Catch ex As Exception
                        strDescricao &= "Erro ao enviar as cercas para embarque: " & ex.Message
                    End Try
                End If

                ' An empty summary means no selected vehicle matched a supported model for the
                ' checked types.
                If strDescricao = "" Then
                    strDescricao = "Não houve embarque de comandos pois nenhum comando era suportado!"
                End If

                pgpProgresso.Visible = False
                Application.DoEvents()

                MessageBox.Show(strDescricao, "Embarcar Itens PGR", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Não há veículos selecionados. Por favor verifique e tente novamente.", "Embarcar Itens do PGR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub chkCerca_CheckedChanged(sender As Object, e As EventArgs) Handles chkCerca.CheckedChanged
        ' The activate/deactivate options are usable only while fence is checked.
        If chkCerca.Checked = True Then
            chkAtivarCerca.Enabled = True
            chkDesativarCerca.Enabled = True
        Else
            chkAtivarCerca.Enabled = False
            chkDesativarCerca.Enabled = False
        End If
    End Sub

    Private Sub chkAtivarCerca_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarCerca.CheckedChanged
        ' Checking one fence option unchecks the other, so at most one is on; both may be off.
        If chkAtivarCerca.Checked = True Then
            chkDesativarCerca.Checked = False
        End If
    End Sub

    Private Sub chkDesativarCerca_CheckedChanged(sender As Object, e As EventArgs) Handles chkDesativarCerca.CheckedChanged
        If chkDesativarCerca.Checked = True Then
            chkAtivarCerca.Checked = False
        End If
    End Sub

    Private Sub frmEmbarcarItensPGR_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        'Verifica se é o F5
        If e.KeyCode = Keys.F5 Then
            Atualizar()
        End If

        'Verifica se é o F11
        If e.KeyCode = Keys.F11 Then
            ' F11 toggles between maximized and normal, and does nothing while the form is
            ' minimized.
            If Me.WindowState <> FormWindowState.Minimized Then
                If Me.WindowState <> FormWindowState.Maximized Then
                    Me.WindowState = FormWindowState.Maximized
                Else
                    Me.WindowState = FormWindowState.Normal
                End If
            End If
        End If
    End Sub


End Class
