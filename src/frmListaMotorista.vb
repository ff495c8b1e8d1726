''' <summary>
''' Maintains driver-list groups: a master grid of groups, plus an editor whose Veículo and
''' Motorista tabs list the items of the selected group. The master grid loads through bgwGrid into
''' the shared dTable field. EditarRegistro stores the focused row's idSistema in idGrupo before
''' CarregaDados, because both item workers read idGrupo off the UI thread. Each item worker fills a
''' local table and publishes it to its field, and its completion handler binds that field through
''' CarregaGridDadosGrupo. The blnRecarrega flags hold a reload request made while a worker is busy,
''' so it is not lost.
''' </summary>
Public Class frmListaMotorista
    Private blnEditar As Boolean
    Private idGrupo As Long = 0
    Private blnRecarregaVeiculo As Boolean = False
    Private blnRecarregaMotorista As Boolean = False
    Private dTable As dsCadListaMotoristaRetornaGrid.Qry_Dalredex_Cadastro_ListaMotorista_RetornaGridDataTable
    Private dTableVeiculo As dsCadListaMotoristaRetornaVeiculo.Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculosDataTable
    Private dTableMotorista As dsCadListaMotoristaRetornaMotorista.Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristasDataTable

#Region " Métodos e Formulário "

    Private Sub frmListaMotorista_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.Atualizar()
    End Sub

#End Region

#Region " Matriz "

    'Realiza a consulta ao banco de dados e preenche o grid.
    'Deve ser executada em segundo plano pelo componente BackGroundWorker.
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        ' Internal users send 0 as the organization, and every other user sends their own
        ' Main.idOrganizacao.
        Dim idOrg As Long

        If Main.FlagUsuarioInterno Then
            idOrg = 0
        Else
            idOrg = Main.idOrganizacao
        End If

        ' The field gets a new table before Fill, so if Fill throws, the completion handler still
        ' has a table to pass on.
        dTable = New dsCadListaMotoristaRetornaGrid.Qry_Dalredex_Cadastro_ListaMotorista_RetornaGridDataTable
        Me.Qry_Dalredex_Cadastro_ListaMotorista_RetornaGridTableAdapter.Fill(dTable, idOrg, Main.idUsuario, 0)
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os registros: " & e.Error.Message, "Lista de Motoristas", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' CarregaGrid still runs after an error, and gets whatever rows were filled before the
        ' failure.
        CarregaGrid(dTable)
    End Sub

    Public Overrides Sub EditarRegistro()
        ' blnEditar must be set before LimpaCampos, so that LimpaCampos leaves the name and
        ' description fields for CarregaDados to overwrite.
        Me.blnEditar = True

        Me.pnlGridItensPGR.Enabled = True

        LimpaCampos()
        ' idGrupo must be assigned before CarregaDados starts the item workers, since their DoWork
        ' handlers read it. A focused row is required here.
        idGrupo = CLng(Me.grdRegistro.GetFocusedDataRow()("idSistema").ToString())
        CarregaDados((Me.grdRegistro.GetFocusedDataRow()("idSistema").ToString()))
    End Sub

    Public Overrides Sub ExcluirRegistro()
        ' Button2 makes No the default answer, so pressing Enter does not delete the group.
        If MessageBox.Show("Deseja excluir o Grupo '" + Me.grdRegistro.GetFocusedDataRow()("Nome").ToString() + "'?", "Excluir Grupo", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The statement text joins the group id and the user id into a call to the
                ' procedure.
                DB.ExecutaSQL("Upd_Dalredex_Cadastro_ListaMotorista_ApagaRegistro " & Me.grdRegistro.GetFocusedDataRow()("idSistema").ToString() & "," & Main.idUsuario, Nothing)
                MessageBox.Show("Registro excluído com sucesso.", "Excluir Grupo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Atualizar()

            Catch ex As Exception
                ' On failure the grid is not refreshed, and the exception text is not shown.
                MessageBox.Show("Erro ao excluir o registro.")

            End Try
        End If
    End Sub

    Public Overrides Function SalvarRegistro() As Boolean
        Dim strSQL As String = ""
        Dim strMsg As String = ""

        Try
            ' Returning False here leaves the form in edit state with the error text on txtNome.
            If Me.ValidaDados() = False Then Return False

            If Me.blnEditar = False Then
                'Insere um novo registro
                strSQL = "Ins_Dalredex_Cadastro_ListaMotorista_CadGrupo "
                strMsg = "Registro cadastrado com sucesso."
            Else
                'Atualiza o registro atual
                strSQL = "Upd_Dalredex_Cadastro_ListaMotorista_AtualizaRegistro @idSistema, "
                strMsg = "Registro atualizado com sucesso."

            End If

            ' The text is run as a batch that calls the procedure with positional parameters. When
            ' editing it becomes "Upd_..._AtualizaRegistro @idSistema, @idCliente, @Nome,
            ' @Descricao, @idUsuario". An insert has the same list without @idSistema, so the
            ' parameters added below must keep this order.
            strSQL &= "@idCliente, @Nome, @Descricao, @idUsuario"

            Using Con As New SqlClient.SqlConnection(Main.strConexao)
                Con.Open()
                Using Com As New SqlClient.SqlCommand(strSQL, Con)
                    If Me.blnEditar Then
                        ' The id comes from the row focused at save time, not from idGrupo.
                        Com.Parameters.AddWithValue("@idSistema", Me.grdRegistro.GetFocusedDataRow()("idSistema"))
                    End If
                    If Me.cmbCliente.EditValue Is Nothing Then
                        Com.Parameters.AddWithValue("@idCliente", DBNull.Value) 'null é tratado na procedure
                    Else
                        Com.Parameters.AddWithValue("@idCliente", Me.cmbCliente.EditValue)
                    End If
                    Com.Parameters.AddWithValue("@Nome", Me.txtNome.Text)
                    Com.Parameters.AddWithValue("@Descricao", Me.txtDescricao.Text)
                    Com.Parameters.AddWithValue("@idUsuario", Main.idUsuario)
                    Com.ExecuteNonQuery()
                End Using
            End Using

            MessageBox.Show(strMsg, "Salvar Grupo", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.Atualizar() 'Chama o método Atualizar para atualizar o Grid

        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Grupo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

        ' True is returned only when validation and the command both succeeded.
        Return True
    End Function

    Public Overrides Sub NovoRegistro()
        Me.blnEditar = False

        ' The item tabs stay disabled until EditarRegistro enables them again.
        Me.pnlGridItensPGR.Enabled = False

        LimpaCampos()
    End Sub

    Private Sub LimpaCampos()
        Me.lblCamposObrigatorios.Visible = True
        ' The client combo is filled again on every call, for both new and edited records.
        Main.PreencheComboDevExpress(Me.cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        If Me.blnEditar = False Then
            Me.txtNome.Text = ""
            Me.txtDescricao.Text = ""
        End If
        ' This clears the error that ValidaDados may have set on a previous attempt.
        Me.txtNome.ErrorIcon = Nothing
        Me.txtNome.ErrorText = ""

        Me.cmbCliente.Focus()
    End Sub

    Private Function ValidaDados() As Boolean
        Dim blnResult As Boolean = True

        ' Only an empty string fails. A name made only of spaces passes.
        If Me.txtNome.Text = "" Then
            Me.txtNome.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            Me.txtNome.ErrorText = "O campo NOME não pode estar em branco!"
            blnResult = False
        End If

        Return blnResult
    End Function

    Private Sub CarregaDados(idPGR As String)
        'Preenche os dados da PGR selecionada
        Try
            ' The id is added straight into the statement text.
            Dim strSQL As String = "Qry_Dalredex_Cadastro_ListaMotorista_RetornaDados " & idPGR
            Using Con As New SqlClient.SqlConnection(Main.strConexao)
                Con.Open()
                Using Com As New SqlClient.SqlCommand(strSQL, Con)
                    ' CloseConnection ties the connection's lifetime to the reader. Only the first
                    ' row is read.
                    Using dr As SqlClient.SqlDataReader = Com.ExecuteReader(CommandBehavior.CloseConnection)
                        ' When no row comes back, the controls keep whatever they held before.
                        If dr.HasRows Then
                            dr.Read()

                            If IsDBNull(dr.Item("idCliente")) Then
                                Me.cmbCliente.EditValue = Nothing
                            Else
                                Me.cmbCliente.EditValue = CLng(dr.Item("idCliente"))
                            End If
                            Me.txtNome.Text = dr.Item("Nome").ToString
                            Me.txtDescricao.Text = dr.Item("Descricao").ToString
                        End If
                    End Using
                End Using
            End Using

            Me.tabItensPGR.SelectedTabPage = Me.tabVeiculoGrupo

            ' Fresh empty tables are set before the workers start. A failed load reports the
            ' error and shows an empty grid.
            dTableVeiculo = New dsCadListaMotoristaRetornaVeiculo.Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculosDataTable
            dTableMotorista = New dsCadListaMotoristaRetornaMotorista.Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristasDataTable
            ' If a worker is still running, it is started again when it finishes, and only the new
            ' run's result is shown.
            If Not Me.bgwGridVeiculo.IsBusy Then
                Me.bgwGridVeiculo.RunWorkerAsync()
            Else
                blnRecarregaVeiculo = True
            End If
            If Not Me.bgwGridMotorista.IsBusy Then
                Me.bgwGridMotorista.RunWorkerAsync()
            Else
                blnRecarregaMotorista = True
            End If

        Catch ex As Exception
            Dim msg As String = "Erro: " + ex.Message
            MessageBox.Show(msg, "Editar Grupo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bgwGridVeiculo_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGridVeiculo.DoWork
        ' The field is replaced only after Fill returns. If Fill throws, dTableVeiculo keeps its
        ' previous table: the empty one from CarregaDados, or the last good result when the run
        ' was started by a button.
        Dim dTable As New dsCadListaMotoristaRetornaVeiculo.Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculosDataTable
        Me.Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculosTableAdapter.Fill(dTable, idGrupo)

        dTableVeiculo = dTable
    End Sub

    Private Sub bgwGridVeiculo_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGridVeiculo.RunWorkerCompleted
        ' This check comes before the error check, so a stale run's result and error are both
        ' thrown away and the worker runs again with the current idGrupo.
        If blnRecarregaVeiculo Then
            blnRecarregaVeiculo = False
            Me.bgwGridVeiculo.RunWorkerAsync()
            Return
        End If
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os veículos do grupo: " & e.Error.Message, "Editar Grupo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        CarregaGridDadosGrupo(dTableVeiculo, Me.grdGridVeiculoGrupo, Me.grdViewVeiculoGrupo)
    End Sub

    Private Sub bgwGridMotorista_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGridMotorista.DoWork
        ' This is the same publish-after-Fill pattern as the vehicle worker, so a failed load
        ' leaves dTableMotorista unchanged.
        Dim dTable As New dsCadListaMotoristaRetornaMotorista.Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristasDataTable
        Me.Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristasTableAdapter.Fill(dTable, idGrupo)

        dTableMotorista = dTable
    End Sub

    Private Sub bgwGridMotorista_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGridMotorista.RunWorkerCompleted
        ' A pending reload from CarregaDados wins over this run's result.
        If blnRecarregaMotorista Then
            blnRecarregaMotorista = False
            Me.bgwGridMotorista.RunWorkerAsync()
            Return
        End If
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os motoristas do grupo: " & e.Error.Message, "Editar Grupo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        CarregaGridDadosGrupo(dTableMotorista, Me.grdGridMotoristaGrupo, Me.grdViewUsuarioGrupo)
    End Sub

    ''' <summary>
    ''' Binds any data source and then resets the view. The loop runs inside BeginUpdate and
    ''' EndUpdate, so the grid redraws only once.
    ''' </summary>
    Public Sub CarregaGridDadosGrupo(dTable As Object, ByRef vGrid As DevExpress.XtraGrid.GridControl, ByRef vView As DevExpress.XtraGrid.Views.Grid.GridView)
        vGrid.BeginUpdate()
        vGrid.DataSource = dTable
        For Each vCol As DevExpress.XtraGrid.Columns.GridColumn In vView.Columns
            'Realiza a formatação das datas
            If vCol.ColumnType.FullName = "System.DateTime" Then
                vCol.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                vCol.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
            ' Every column is made read-only, including columns that are not dates.
            vCol.OptionsColumn.AllowEdit = False
        Next
        vView.OptionsView.ColumnAutoWidth = False
        ' Auto width is turned off so that BestFitColumns can size each column, measuring at most
        ' 100 rows.
        vView.BestFitMaxRowCount = 100
        vView.BestFitColumns()
        vGrid.EndUpdate()
    End Sub

    Private Sub CarregaFormItemGrid(Tipo As String)
        Dim frmFilhoGrupo As New frmItemListaMotorista
        ' The dialog gets the focused group's idSistema and the item type string, which must match
        ' the Case labels used in ApagaItensPGR.
        frmFilhoGrupo.PassaDados(Me.grdRegistro.GetFocusedDataRow()("idSistema").ToString(), Tipo)
        frmFilhoGrupo.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so the reload below runs only after the user
        ' is done.
        frmFilhoGrupo.Dispose()
    End Sub



    Private Sub cmdIncluirVeiculo_Click(sender As System.Object, e As System.EventArgs) Handles cmdIncluirVeiculo.Click
        CarregaFormItemGrid("Veículo")

        ' If the worker is busy, this click sets no reload flag, so the grid may not show the new
        ' items.
        If Not Me.bgwGridVeiculo.IsBusy Then
            Me.bgwGridVeiculo.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdExcluirVeiculo_Click(sender As System.Object, e As System.EventArgs) Handles cmdExcluirVeiculo.Click
        ' The reload runs whether or not anything was deleted or the user confirmed.
        ApagaItensPGR("Veículo", Me.grdViewVeiculoGrupo)

        If Not Me.bgwGridVeiculo.IsBusy Then
            Me.bgwGridVeiculo.RunWorkerAsync()
        End If
    End Sub


    Private Sub cmdIncluirMotorista_Click(sender As System.Object, e As System.EventArgs) Handles cmdIncluirMotorista.Click
        ' The flow matches the vehicle include button but uses the Motorista dialog and worker.
        CarregaFormItemGrid("Motorista")

        If Not Me.bgwGridMotorista.IsBusy Then
            Me.bgwGridMotorista.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdExcluirMotorista_Click(sender As System.Object, e As System.EventArgs) Handles cmdExcluirMotorista.Click
        ' The flow matches the vehicle delete button but uses the driver view and worker.
        ApagaItensPGR("Motorista", Me.grdViewUsuarioGrupo)

        If Not Me.bgwGridMotorista.IsBusy Then
            Me.bgwGridMotorista.RunWorkerAsync()
        End If
    End Sub

    Private Sub ApagaItensPGR(Tipo As String, ByRef grdItens As DevExpress.XtraGrid.Views.Grid.GridView)
        'Apaga os itens selecionados da grid de Itens do PGR selecionada
        Dim selectedRows() As Integer = grdItens.GetSelectedRows()

        If selectedRows.Count > 0 Then
            If MessageBox.Show("Deseja excluir os itens do Grupo?", "Apagar Itens do Grupo", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim intStep As Integer = 50 'Exclui por lote caso necessite apagar muitos itens
                Dim strSQL As String = ""

                ' Each selected row appends one EXEC line, separated by vbCr. The Tipo value
                ' decides which id column is read and which table name is passed.
                For x As Integer = 0 To selectedRows.Count - 1
                    Select Case Tipo
                        Case "Veículo"
                            strSQL &= "EXEC Upd_Dalredex_Cadastro_ListaMotorista_ItemGrupo_ApagaRegistro "
                            strSQL &= Me.grdRegistro.GetFocusedDataRow()("idSistema").ToString() & ", " & grdItens.GetRowCellValue(selectedRows(x), "idVeiculo").ToString
                            strSQL &= ", 'Veículo', 'tbGrupoVeiculo', " & Main.idUsuario & vbCr

                        Case "Motorista"
                            strSQL &= "EXEC Upd_Dalredex_Cadastro_ListaMotorista_ItemGrupo_ApagaRegistro "
                            strSQL &= Me.grdRegistro.GetFocusedDataRow()("idSistema").ToString() & ", " & grdItens.GetRowCellValue(selectedRows(x), "idMotorista").ToString
                            strSQL &= ", 'Motorista', 'tbGrupoMotorista', " & Main.idUsuario & vbCr

                    End Select

                    ' The batch is sent whenever x is a multiple of 50. With 120 rows it is sent
                    ' at x=0 (one statement), at x=50 (rows 1 to 50), at x=100 (rows 51 to 100),
                    ' and the remaining 19 are sent after the loop.
                    If x Mod intStep = 0 Then
                        If strSQL <> "" Then
                            DB.ExecutaSQL(strSQL, Nothing)
                        End If

                        strSQL = ""
                    End If
                Next

                ' This sends the rows left over after the last multiple of 50.
                If strSQL <> "" Then
                    DB.ExecutaSQL(strSQL, Nothing)
                    strSQL = ""
                End If

                ' The success message is shown without checking what the database calls returned.
                MessageBox.Show("Itens excluídos com sucesso!", "Apagar Itens do Grupo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            'Não há itens selecionados
            MessageBox.Show("Não há itens selecionados. Por favor verifique e tente novamente.", "Apagar Itens do Grupo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

#End Region

End Class
