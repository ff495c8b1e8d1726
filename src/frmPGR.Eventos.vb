Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmPGR
    Inherits frmMatrizCadastro

#Region "EVENTOS"

    Private Sub frmPGR_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If FlagUsuarioInterno Then
            tbAlertasPGR.PageVisible = True
        Else
            tbAlertasPGR.PageVisible = False
        End If
        Atualizar()
    End Sub

    Private Sub frmPGR_FormClosing(sender As Object, e As FormClosingEventArgs)
        VerificaMudancaOrdemMensagens()
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. Internal users pass 0 as the organization filter and other users
    ''' pass their own organization id. The filled table is kept in the shared dTable field so the
    ''' completion handler can bind it.
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        Dim intOrganizacao As Long
        If FlagUsuarioInterno Then
            intOrganizacao = 0
        Else
            intOrganizacao = idOrganizacao
        End If
        dTable = New dsCadPGRGridPrincipal.Qry_Dalredex_Cadastro_PGR_RetornaGridDataTable
        Me.Qry_Dalredex_Cadastro_PGR_RetornaGridTableAdapter.Fill(dTable, intOrganizacao, idUsuario, 0)
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread after DoWork finishes, so binding the main grid here is done from
    ''' the thread that owns the controls.
    ''' </summary>
    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        CarregaGrid(dTable)
    End Sub

    ''' <summary>
    ''' Sets blnEditar before LimpaCampos so that the name and description boxes are not cleared.
    ''' The items panel is enabled because an existing record has an id for the child grids.
    ''' </summary>
    Public Overrides Sub EditarRegistro()
        blnEditar = True
        pnlGridItensPGR.Enabled = True
        LimpaCampos()
        ' idGrupoPGR must be set before CarregaDados starts the grid workers, because every child
        ' DoWork handler reads it to fill its table.
        idGrupoPGR = grdRegistro.GetFocusedDataRow()("idSistema").ToString()
        CarregaDados(grdRegistro.GetFocusedDataRow()("idSistema").ToString())
    End Sub

    Public Overrides Sub ExcluirRegistro()
        ' Button2 is the default button, so pressing Enter answers No and nothing is deleted.
        If MessageBox.Show("Deseja excluir o PGR '" & grdRegistro.GetFocusedDataRow()("Nome").ToString() & "'?", "Excluir PGR", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The focused row's idSistema and the current user id are passed to the procedure.
                ' Any exception only shows a generic message, and the grid is not refreshed.
                Call DB.ExecutaSQL("Upd_Dalredex_Cadastro_PGR_ApagaRegistro " & grdRegistro.GetFocusedDataRow()("idSistema").ToString() & "," & idUsuario, Nothing)
                MessageBox.Show("Registro excluído com sucesso.", "Excluir PGR", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns False when validation fails or any step throws, and True otherwise. Callers can use
    ''' the result to decide whether the edit finished.
    ''' </summary>
    Public Overrides Function SalvarRegistro() As Boolean
        Dim strSQL As String = ""
        Dim strMensagem As String = ""
        Try

            If ValidaDados() = False Then
                Return False
            End If

            ' A new record calls the insert procedure with no id. An edit calls the update
            ' procedure with the focused row's idSistema followed by a comma, so the arguments
            ' appended below line up in both cases.
            If blnEditar = False Then
                strSQL = "Ins_Dalredex_Cadastro_PGR "
                strMensagem = "Registro cadastrado com sucesso."
            Else
                strSQL = "Upd_Dalredex_Cadastro_PGR_AtualizaRegistro " & grdRegistro.GetFocusedDataRow()("idSistema").ToString() & ","
                strMensagem = "Registro atualizado com sucesso."
            End If


            ' An empty client combo is sent as SQL null. Otherwise its value is sent unquoted.
            If cmbCliente.EditValue Is Nothing Then
                strSQL &= "null, '"
            Else
                strSQL &= cmbCliente.EditValue.ToString() & ", '"
            End If

            ' Single quotes are doubled so the text stays inside its literal; for example Pau
            ' d'Arco becomes 'Pau d''Arco'. The literal 1 and the user id follow the description,
            ' then the fence-behaviour combo value, which must not be Nothing or ToString throws.
            strSQL &= txtNome.Text.Replace("'", "''") & "', '"
            strSQL &= txtDescricao.Text.Replace("'", "''") & "', 1, "
            strSQL &= idUsuario & ", " & Me.cmbComportamentoCerca.EditValue.ToString

            Call DB.ExecutaSQL(strSQL, Nothing)

            'SALVAR DADOS DO ALERTA
            If blnEditar AndAlso idGrupoPGR > 0 Then
                ' Alert settings are saved only when editing a record with a positive group id. A
                ' new record's toggles and times are not saved by this call.
                SalvarAlertaPGR()
            End If

            MessageBox.Show(strMensagem, "Salvar PGR", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Atualizar()

            ' Runs after Atualizar so that, when editing, the user is asked about a changed
            ' message order once the main grid has been reloaded.
            If blnEditar = True Then
                'VERIFICA TROCA DE ORDEM DAS MENSAGENS
                VerificaMudancaOrdemMensagens()
            End If

        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar PGR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return True
    End Function

    Public Overrides Sub NovoRegistro()
        blnEditar = False
        pnlGridItensPGR.Enabled = False
        'CARREGA COMBO
        LimpaCampos()
    End Sub

    ''' <summary>
    ''' Cancelling also offers to save a changed message order, so a drag in the messages grid is
    ''' not lost silently.
    ''' </summary>
    Public Overrides Sub Cancelar()
        VerificaMudancaOrdemMensagens()
    End Sub

#End Region

#Region "FUNÇÕES E SUBROTINAS"

    ''' <summary>
    ''' Runs only when the messages grid has rows; a nonzero RowCount converts to True. If rows were
    ''' moved and the user agrees, one batch soft-deletes every existing message link of the group.
    ''' It then reinserts each message in the grid's current row order, so the on-screen order
    ''' becomes the stored order.
    ''' </summary>
    Private Sub VerificaMudancaOrdemMensagens()
        Dim vLinha As Integer
        Dim strSQL, strSQLMensagem, strGrupo As String
        If Me.grdViewMensagemPGR.RowCount Then
            'VERIFICA ORDEM DAS MENSAGENS
            If blnMoveuRegistroGrid AndAlso MessageBox.Show("A ordem original das mensagens do PGR foi alterada, deseja salvar estas alterações?", "Salvar Ordem das Mensagens", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                strGrupo = idGrupoPGR.ToString()
                ' The statements are separated by vbCr and sent in one ExecutaSQL call. For a grid
                ' with 3 rows, the batch has 1 UPDATE followed by 3 EXEC lines.
                strSQLMensagem = "UPDATE tbGrupoFormulario SET FakeDelete = 1 WHERE idGrupo = " & strGrupo & vbCr
                For vLinha = 0 To Me.grdViewMensagemPGR.RowCount - 1
                    strSQLMensagem += "EXEC Ins_Dalredex_Cadastro_ItemPGR " & strGrupo & ", " & Me.grdViewMensagemPGR.GetRowCellValue(vLinha, "idMensagem").ToString()
                    strSQLMensagem += ", 'Mensagem', 'tbGrupoFormulario', " & idUsuario & vbCr
                Next
                If strSQLMensagem <> "" Then
                    Call DB.ExecutaSQL(strSQLMensagem, Nothing)
                End If
                MessageBox.Show("Ordem das mensagens alterada com sucesso!", "Salvar Ordem das Mensagens", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The flag is cleared whether the user answered Yes or No. The grid is then reloaded
            ' from the database, so an unsaved reorder is discarded on screen too.
            blnMoveuRegistroGrid = False
            If Not bgwGridMensagem.IsBusy Then
                Try
                    ' Any exception when starting the reload is ignored, leaving the grid as it
                    ' was.
                    bgwGridMensagem.RunWorkerAsync()
                Catch ex As Exception
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both combos are reloaded from the database on every call, for new and edited records alike.
    ''' The name and description are cleared only for a new record. All alert toggles go off and
    ''' both times return to zero, so CarregaDados must run afterwards to show an edited record's
    ''' values.
    ''' </summary>
    Private Sub LimpaCampos()
        Me.lblCamposObrigatorios.Visible = True
        PreencheComboDevExpress(Me.cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        PreencheComboDevExpress(Me.cmbComportamentoCerca, "Qry_Dalredex_Cadastro_PGR_RetornaAcaoCerca " & idUsuario, "Acao", "idAcao", True, False)
        If blnEditar = False Then
            txtNome.Text = ""
            txtDescricao.Text = ""
        End If
        txtNome.ErrorIcon = Nothing
        txtNome.ErrorText = ""
        tsPerdaGPS.IsOn = False
        tsAlertaOcioso.IsOn = False
        tsAlertaParado.IsOn = False
        tsBloqueioMotivo.IsOn = False
        tedTempoOcioso.Time = "00:00:00"
        tedTempoParado.Time = "00:00:00"
        Me.cmbCliente.Focus()
    End Sub

    ''' <summary>
    ''' Only the name is checked. An empty string fails and puts an error icon on the box, but a
    ''' name of only spaces passes.
    ''' </summary>
    Private Function ValidaDados() As Boolean
        Dim resultado As Boolean = True
        If txtNome.Text = "" Then
            txtNome.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtNome.ErrorText = "O campo NOME não pode estar em branco!"
            resultado = False
        End If
        Return resultado
    End Function

    ''' <summary>
    ''' Reads the first row returned for the given PGR id into the form fields. If the procedure
    ''' returns no rows, the fields keep what LimpaCampos set. It then starts one background worker
    ''' per child grid.
    ''' </summary>
    Private Sub CarregaDados(ByVal idPGR As String)
        Dim strSQL As String
        Dim intTempo As Integer = 0
        Try
            strSQL = "Qry_Dalredex_Cadastro_PGR_RetornaDados " & idPGR

            Using cn As New SqlClient.SqlConnection(strConexao)
                cn.Open()
                Using comm As New SqlClient.SqlCommand(strSQL, cn)
                    ' CloseConnection closes the connection when the reader is disposed, in
                    ' addition to the outer Using.
                    Using dr As SqlClient.SqlDataReader = comm.ExecuteReader(CommandBehavior.CloseConnection)
                        If dr.HasRows Then
                            dr.Read()
                            If IsDBNull(dr("idCliente")) Then
                                Me.cmbCliente.EditValue = Nothing
                            Else
                                Me.cmbCliente.EditValue = CLng(dr("idCliente"))
                            End If
                            txtNome.Text = dr("Nome").ToString()
                            txtDescricao.Text = dr("Descricao").ToString()
                            ' The flag columns are assigned straight to IsOn, so they must be
                            ' non-null values that convert to Boolean.
                            tsPerdaGPS.IsOn = dr("FlagPerdaGPS")
                            tsBloqueioMotivo.IsOn = dr("FlagBloqueioMotivo")

                            'CARREGA OS ALERTAS DE TEMPO PARADO
                            intTempo = dr("FlagAlertaParado")
                            ' The stored value is in minutes and is shown as hours and minutes
                            ' with zero seconds. For example, 95 gives 95 \ 60 = 1 and 95 Mod 60 =
                            ' 35, which is shown as "01:35:00". A value of 0 gives "00:00:00" and
                            ' the toggle below is switched off.
                            tedTempoParado.Time = (intTempo \ 60).ToString().PadLeft(2, "0") & ":" & CInt(intTempo Mod 60).ToString().PadLeft(2, "0") & ":00"
                            tsAlertaParado.IsOn = IIf(intTempo > 0, True, False)

                            'CARREGA OS ALERTAS DE TEMPO OCIOSO
                            intTempo = dr("FlagAlertaOcioso")
                            tedTempoOcioso.Time = (intTempo \ 60).ToString().PadLeft(2, "0") & ":" & CInt(intTempo Mod 60).ToString().PadLeft(2, "0") & ":00"
                            tsAlertaOcioso.IsOn = IIf(intTempo > 0, True, False)
                            Me.cmbComportamentoCerca.EditValue = CInt(dr("FlagAcaoCerca"))
                        End If
                    End Using
                End Using
            End Using

            'CARREGA AS GRIDS DA JANELA
            tabItensPGR.SelectedTabPage = tabVeiculoPGR

            'IMPLANTAÇÃO DA ROTINA BACKGROUND WORKER
            dTableVeiculo = New dsCadPGRRetornaVeiculos.Qry_Dalredex_Cadastro_PGR_RetornaVeiculosDataTable
            ' Each shared table starts as a new empty table. If a worker's Fill throws, its field
            ' keeps this empty table and the completion handler binds an empty grid.
            dTableMotorista = New dsCadPGRRetornaMotoristas.Qry_Dalredex_Cadastro_PGR_RetornaMotoristasDataTable
            dTableMensagem = New dsCadPGRRetornaMensagens.Qry_Dalredex_Cadastro_PGR_RetornaMensagensDataTable
            dTableCerca = New dsCadPGRRetornaCercas.Qry_Dalredex_Cadastro_PGR_RetornaCercasDataTable
            dTableSensores = New dsCadPGRRetornaSensor.Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable
            dTableVelocidade = New dsCadPGRRetornaVelocidades.Qry_Dalredex_Cadastro_PGR_RetornaVelocidadesDataTable
            dTableTemperatura = New DsCadPGRRetornaTemperaturas.Qry_Dalredex_Cadastro_PGR_RetornaTemperaturasDataTable
            ' A worker that is still busy from an earlier load is not restarted. Its grid will
            ' show the result of that earlier run, filled with the idGrupoPGR it read then.
            If Not bgwGridVeiculo.IsBusy Then bgwGridVeiculo.RunWorkerAsync()
            If Not bgwGridMotorista.IsBusy Then bgwGridMotorista.RunWorkerAsync()
            If Not bgwGridMensagem.IsBusy Then bgwGridMensagem.RunWorkerAsync()
            If Not bgwGridCerca.IsBusy Then bgwGridCerca.RunWorkerAsync()
            If Not bgwGridSensor.IsBusy Then bgwGridSensor.RunWorkerAsync()
            If Not bgwGridVelocidade.IsBusy Then bgwGridVelocidade.RunWorkerAsync()
            If Not bgwGridTemperatura.IsBusy Then bgwGridTemperatura.RunWorkerAsync()

        Catch ex As Exception
            Dim e As String = "Erro: " & ex.Message
            MessageBox.Show("Ocorreu um erro ao carregar os dados do PGR. " & e, "Carregar PGR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sends four separate procedure calls, one per alert, each with the group id and user id. In
    ''' VB, CInt(True) is -1, so Math.Abs turns the toggle into 1 for on and 0 for off.
    ''' </summary>
    Private Sub SalvarAlertaPGR()
        Dim vMinutos As Integer = 0
        Call DB.ExecutaSQL("Qry_Dalredex_Cadastro_PGR_AlertaPerdaGPS " & idGrupoPGR & "," & idUsuario & "," & Math.Abs(CInt(tsPerdaGPS.IsOn)), Nothing)
        Call DB.ExecutaSQL("Qry_Dalredex_Cadastro_PGR_AlertaBloqueio " & idGrupoPGR & "," & idUsuario & "," & Math.Abs(CInt(tsBloqueioMotivo.IsOn)), Nothing)

        'SALVA OS DADOS DO TEMPO PARADO
        vMinutos = 0
        ' The time editor is converted back to whole minutes. For example, 01:35:00 gives 1 * 60 +
        ' 35 + 0 = 95, which CarregaDados turns back into 01:35:00. Seconds are rounded with
        ' banker's rounding: 30 s gives CInt(0.5) = 0 and 45 s gives 1.
        vMinutos = tedTempoParado.Time.Hour * 60
        vMinutos += tedTempoParado.Time.Minute
        vMinutos += CInt(tedTempoParado.Time.Second / 60)
        Call DB.ExecutaSQL("Qry_Dalredex_Cadastro_PGR_AlertaTempoParado " & idGrupoPGR & "," & idUsuario & "," & Math.Abs(CInt(tsAlertaParado.IsOn)) & "," & vMinutos, Nothing)

        'SALVA OS DADOS DO TEMPO OCIOSO
        vMinutos = 0
        vMinutos = tedTempoOcioso.Time.Hour * 60
        vMinutos += tedTempoOcioso.Time.Minute
        vMinutos += CInt(tedTempoOcioso.Time.Second / 60)
        ' The minutes are sent even when the toggle is off, so a time can be stored with the flag
        ' at 0.
        Call DB.ExecutaSQL("Qry_Dalredex_Cadastro_PGR_AlertaTempoOcioso " & idGrupoPGR & "," & idUsuario & "," & Math.Abs(CInt(tsAlertaOcioso.IsOn)) & "," & vMinutos, Nothing)

    End Sub

#End Region

#Region "GRIDS"

    ''' <summary>
    ''' Every child-grid worker follows this pattern. It fills a local table on the worker thread
    ''' and assigns the shared field only after Fill returns, so the completion handler never binds
    ''' a half-filled table.
    ''' </summary>
    Private Sub bgwGridVeiculo_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGridVeiculo.DoWork
        Dim dtRegistro As dsCadPGRRetornaVeiculos.Qry_Dalredex_Cadastro_PGR_RetornaVeiculosDataTable
        dtRegistro = New dsCadPGRRetornaVeiculos.Qry_Dalredex_Cadastro_PGR_RetornaVeiculosDataTable
        Me.Qry_Dalredex_Cadastro_PGR_RetornaVeiculosTableAdapter.Fill(dtRegistro, idGrupoPGR)
        dTableVeiculo = dtRegistro
    End Sub

    ''' <summary>
    ''' An error is reported, but binding still goes ahead with whatever table the field holds.
    ''' </summary>
    Private Sub bgwGridVeiculo_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwGridVeiculo.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Ocorreu um erro ao carregar os veículos do PGR. Erro: " & e.Error.Message, "Carregar PGR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        CarregaGridDadosPGR(dTableVeiculo, grdGridVeiculoPGR, grdViewVeiculoPGR)
    End Sub

    Private Sub bgwGridMotorista_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGridMotorista.DoWork
        Dim dtRegistro As dsCadPGRRetornaMotoristas.Qry_Dalredex_Cadastro_PGR_RetornaMotoristasDataTable
        dtRegistro = New dsCadPGRRetornaMotoristas.Qry_Dalredex_Cadastro_PGR_RetornaMotoristasDataTable
        Me.Qry_Dalredex_Cadastro_PGR_RetornaMotoristasTableAdapter.Fill(dtRegistro, idGrupoPGR)
        dTableMotorista = dtRegistro
    End Sub

    Private Sub bgwGridMotorista_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwGridMotorista.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Ocorreu um erro ao carregar os motoristas do PGR. Erro: " & e.Error.Message, "Carregar PGR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        CarregaGridDadosPGR(dTableMotorista, grdGridMotoristaPGR, grdViewMotoristaPGR)
    End Sub

    Private Sub bgwGridMensagem_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGridMensagem.DoWork
        Dim dtRegistro As dsCadPGRRetornaMensagens.Qry_Dalredex_Cadastro_PGR_RetornaMensagensDataTable
        dtRegistro = New dsCadPGRRetornaMensagens.Qry_Dalredex_Cadastro_PGR_RetornaMensagensDataTable
        Me.Qry_Dalredex_Cadastro_PGR_RetornaMensagensTableAdapter.Fill(dtRegistro, idGrupoPGR)
        dTableMensagem = dtRegistro
    End Sub

    Private Sub bgwGridMensagem_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwGridMensagem.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Ocorreu um erro ao carregar as mensagens do PGR. Erro: " & e.Error.Message, "Carregar PGR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Try
            ' Sorting by the index column ascending, with user sorting turned off, keeps the
            ' visible row order equal to the stored order. VerificaMudancaOrdemMensagens relies on
            ' this order when it rewrites the messages. If any step throws, for example because
            ' the column is absent, the exception is swallowed and the grid may stay unbound.
            grdViewMensagemPGR.Columns("Índice").SortOrder = ColumnSortOrder.Ascending
            grdViewMensagemPGR.OptionsCustomization.AllowSort = False
            CarregaGridDadosPGR(dTableMensagem, grdGridMensagemPGR, grdViewMensagemPGR)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bgwGridCerca_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGridCerca.DoWork
        Dim dtRegistro As dsCadPGRRetornaCercas.Qry_Dalredex_Cadastro_PGR_RetornaCercasDataTable
        dtRegistro = New dsCadPGRRetornaCercas.Qry_Dalredex_Cadastro_PGR_RetornaCercasDataTable
        Me.Qry_Dalredex_Cadastro_PGR_RetornaCercasTableAdapter.Fill(dtRegistro, idGrupoPGR)
        dTableCerca = dtRegistro
    End Sub

    Private Sub bgwGridCerca_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwGridCerca.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Ocorreu um erro ao carregar as cercas do PGR. Erro: " & e.Error.Message, "Carregar PGR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        CarregaGridDadosPGR(dTableCerca, grdGridCercaPGR, grdViewCercaPGR)
    End Sub

    Private Sub bgwGridSensor_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGridSensor.DoWork
        Dim dtRegistro As dsCadPGRRetornaSensor.Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable
        dtRegistro = New dsCadPGRRetornaSensor.Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable
        Me.Qry_Dalredex_Cadastro_PGR_RetornaSensoresTableAdapter.Fill(dtRegistro, idGrupoPGR)
        dTableSensores = dtRegistro
    End Sub

    Private Sub bgwGridSensor_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwGridSensor.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Ocorreu um erro ao carregar os sensores do PGR. Erro: " & e.Error.Message, "Carregar PGR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        CarregaGridDadosPGR(dTableSensores, grdGridSensorPGR, grdViewSensorPGR)
    End Sub

    Private Sub bgwGridVelocidade_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGridVelocidade.DoWork
        Dim dtRegistro As dsCadPGRRetornaVelocidades.Qry_Dalredex_Cadastro_PGR_RetornaVelocidadesDataTable
        dtRegistro = New dsCadPGRRetornaVelocidades.Qry_Dalredex_Cadastro_PGR_RetornaVelocidadesDataTable
        Me.Qry_Dalredex_Cadastro_PGR_RetornaVelocidadesTableAdapter.Fill(dtRegistro, idGrupoPGR)
        dTableVelocidade = dtRegistro
    End Sub

    Private Sub bgwGridVelocidade_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwGridVelocidade.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Ocorreu um erro ao carregar as velocidades do PGR. Erro: " & e.Error.Message, "Carregar PGR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        CarregaGridDadosPGR(dTableVelocidade, grdGridVelocidadePGR, grdViewVelocidadePGR)
    End Sub

    Private Sub bgwGridTemperatura_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGridTemperatura.DoWork
        Dim dtRegistro As DsCadPGRRetornaTemperaturas.Qry_Dalredex_Cadastro_PGR_RetornaTemperaturasDataTable
        dtRegistro = New DsCadPGRRetornaTemperaturas.Qry_Dalredex_Cadastro_PGR_RetornaTemperaturasDataTable
        Me.Qry_Dalredex_Cadastro_PGR_RetornaTemperaturasTableAdapter.Fill(dtRegistro, idGrupoPGR)
        dTableTemperatura = dtRegistro
    End Sub

    Private Sub bgwGridTemperatura_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwGridTemperatura.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Ocorreu um erro ao carregar as temperaturas do PGR. Erro: " & e.Error.Message, "Carregar PGR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        CarregaGridDadosPGR(dTableTemperatura, grdGridTemperaturaPGR, grdViewTemperaturaPGR)
    End Sub

    ''' <summary>
    ''' Shared by all seven child grids. BeginUpdate and EndUpdate suppress repainting while the
    ''' data source and columns change.
    ''' </summary>
    Public Sub CarregaGridDadosPGR(ByVal dTable As Object, ByRef vGrid As DevExpress.XtraGrid.GridControl, ByRef vView As DevExpress.XtraGrid.Views.Grid.GridView)
        vGrid.BeginUpdate()
        vGrid.DataSource = dTable
        For Each col As GridColumn In vView.Columns
            'FORMATAÇÃO
            If col.ColumnType.FullName = "System.DateTime" Then
                col.DisplayFormat.FormatType = FormatType.DateTime
                col.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
            ' Every column is made read-only, so these grids only display data.
            col.OptionsColumn.AllowEdit = False
        Next
        ' With auto width off, BestFitColumns sizes each column to its content, looking at no more
        ' than the first 100 rows.
        vView.OptionsView.ColumnAutoWidth = False
        vView.BestFitMaxRowCount = 100
        vView.BestFitColumns()
        vGrid.EndUpdate()
    End Sub

#End Region

End Class
