Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmGrupo
    Private blnEditar As Boolean
    Private idGrupo As Long = 0

    Private Sub frmGrupo_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        'Carrega a grid
        Atualizar()

    End Sub

#Region " Configurações da Grid Principal "

    ''' <summary>
    ''' Shared between DoWork and RunWorkerCompleted; a new table is built on every run.
    ''' </summary>
    Dim dTable As dsCadGrupoGridPrincipal.Qry_Dalredex_Cadastro_Grupo_RetornaGridDataTable

    'Processamento paralelo para carregar os dados do grid
    Private Sub bgwGrid_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork

        Dim idCliente As Long

        'Verifica se é usuário interno
        If FlagUsuarioInterno Then
            ' Internal users send 0 as the client; other users send their own organization.
            idCliente = 0
        Else
            idCliente = idOrganizacao
        End If

        'Monta o DataTable
        dTable = New dsCadGrupoGridPrincipal.Qry_Dalredex_Cadastro_Grupo_RetornaGridDataTable
        Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter.Fill(dTable, New System.Nullable(Of Long)(idCliente), New System.Nullable(Of Long)(idUsuario), 0)

    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Erro ao carregar os grupos: " & e.Error.Message, "Carregar Grupo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        CarregaGrid(dTable)

    End Sub

#End Region

#Region " Métodos Públicos do Botões de Alteração do Form "

    ''' <summary>
    ''' blnEditar must be set before LimpaCampos, which only clears the text fields when not
    ''' editing.
    ''' </summary>
    Public Overrides Sub EditarRegistro()

        'Variável de controle
        blnEditar = True

        'Ativa o painel dos itens do PGR
        pnlGridItensPGR.Enabled = True

        'Limpa os campos do form
        LimpaCampos()

        idGrupo = grdRegistro.GetFocusedDataRow()("idSistema").ToString()

        'Carrega os dados
        CarregaDados(grdRegistro.GetFocusedDataRow()("idSistema").ToString())

    End Sub
    Public Overrides Sub ExcluirRegistro()

        'Confirma a exclusão do registro
        Dim Opcao As DialogResult = MessageBox.Show("Deseja excluir o Grupo '" & grdRegistro.GetFocusedDataRow()("Nome").ToString() & "'?", "Excluir Grupo", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        'Se Confirmar
        If Opcao = Windows.Forms.DialogResult.Yes Then

            'Trata o erro
            Try

                'Executa o comando SQL
                ExecutaSQL("Upd_Dalredex_Cadastro_Grupo_ApagaRegistro " & grdRegistro.GetFocusedDataRow()("idSistema").ToString() & "," & idUsuario, Nothing)

                System.Windows.Forms.MessageBox.Show("Registro excluído com sucesso.", "Excluir Grupo", MessageBoxButtons.OK, MessageBoxIcon.Information)

                'Atualiza
                Call Atualizar()

            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Erro ao excluir o registro.")
            End Try

        End If

    End Sub
    Public Overrides Function SalvarRegistro() As Boolean

        Dim Sql As String = ""
        Dim strMensagemSucesso As String = ""


        'Valida os dados do cadastro
        Try

            ' A failed validation returns without a message box; the error icon on txtNome is the
            ' only feedback.
            If ValidaDados() = False Then

                Return False

            End If

            'Verifica o tipo de registro
            If blnEditar = False Then

                Sql = "Ins_Dalredex_Cadastro_Grupo "
                strMensagemSucesso = "Registro cadastrado com sucesso."

            Else

                ' The group id comes from the focused row, so the update targets whichever group
                ' is focused at save time.
                Sql = "Upd_Dalredex_Cadastro_Grupo_AtualizaRegistro " & grdRegistro.GetFocusedDataRow()("idSistema").ToString() & ","
                strMensagemSucesso = "Registro atualizado com sucesso."

            End If

            'Cliente, Nome e Descrição
            Sql = Sql + "@idCliente, @Nome, @Descricao, 0, "

            'Usuário
            Sql = Sql + idUsuario.ToString() + ", " + IIf(tsExtracaoAutomatica.IsOn, 1, 0).ToString

            'Executa o comando SQL
            Using conn As New SqlConnection(strConexao)

                conn.Open()
                ' Only the text fields are parameters. The user id and flag are concatenated.
                ' Editing group 12 as user 7 with the toggle on gives
                ' "Upd_Dalredex_Cadastro_Grupo_AtualizaRegistro 12,@idCliente, @Nome, @Descricao,
                ' 0, 7, 1".
                Using cmd As New SqlCommand(Sql, conn)

                    'Cliente
                    If cmbCliente.EditValue Is Nothing Then
                        ' A parameter whose value is Nothing is not sent to SQL Server at all, so
                        ' an empty client must go as DBNull.
                        cmd.Parameters.AddWithValue("@idCliente", DBNull.Value)
                    Else
                        cmd.Parameters.AddWithValue("@idCliente", cmbCliente.EditValue)
                    End If

                    'Nome
                    cmd.Parameters.AddWithValue("@Nome", txtNome.Text)

                    'Descrição
                    cmd.Parameters.AddWithValue("@Descricao", txtDescricao.Text)

                    cmd.ExecuteNonQuery()

                End Using
            End Using

            MessageBox.Show(strMensagemSucesso, "Salvar Grupo", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'Atualiza
            Atualizar()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Grupo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any failure, including connection errors, returns False and leaves the main grid
            ' unrefreshed.
            Return False
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Only EditarRegistro enables the item panel, so items can be added only to a group that
    ''' already exists.
    ''' </summary>
    Public Overrides Sub NovoRegistro()

        'Variável de controle
        blnEditar = False

        'Ativa o painel dos itens do PGR
        pnlGridItensPGR.Enabled = False

        'Limpa os campos do form
        LimpaCampos()

    End Sub

#End Region

#Region " Métodos Privados do Processo de Cadastro "

    Private Sub LimpaCampos()

        lblCamposObrigatorios.Visible = True

        ' The client list is refilled on every clear, so it reflects changes made since the form
        ' opened.
        Call PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        If blnEditar = False Then
            txtNome.Text = ""
            txtDescricao.Text = ""
            tsExtracaoAutomatica.IsOn = False
        End If
        txtNome.ErrorIcon = Nothing
        ' Clears any error icon left by a previous ValidaDados call.
        txtNome.ErrorText = ""


        'Foca pelo controle de códigos
        cmbCliente.Focus()

    End Sub
    Private Function ValidaDados() As Boolean

        'Faz as validações do form
        ValidaDados = True

        If txtNome.Text = "" Then

            txtNome.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtNome.ErrorText = "O campo NOME não pode estar em branco!"
            ValidaDados = False
        End If

    End Function
    Private Sub CarregaDados(idPGR As String)

        Try

            Dim strSQL As String

            strSQL = "Qry_Dalredex_Cadastro_Grupo_RetornaDados " & idPGR

            Using conn As New SqlConnection(strConexao)

                conn.Open()
                Using cmd As New SqlCommand(strSQL, conn)

                    Using dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                        'leitura do banco
                        If dr.HasRows Then

                            'Leitura dos dados
                            dr.Read()

                            ' A null client maps to Nothing, which the combo shows as its NullText
                            ' "-".
                            If IsDBNull(dr("idCliente")) Then
                                cmbCliente.EditValue = Nothing
                            Else
                                cmbCliente.EditValue = CType(dr("idCliente"), Long)
                            End If

                            txtNome.Text = dr("Nome").ToString()
                            txtDescricao.Text = dr("Descricao").ToString()

                            tsExtracaoAutomatica.IsOn = dr("FlagExtracaoDados")

                        End If

                    End Using

                End Using
            End Using

            'Seleciona a primeira aba
            tabItensPGR.SelectedTabPage = tabVeiculoGrupo

            'Exibe os grids do form

            dTableVeiculo = New dsCadGrupoRetornaVeiculos.Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosDataTable
            ' The tables are reset before the workers start. If a Fill fails, an error message is
            ' shown and the grids show empty instead of the previous group's items.
            dTableUsuario = New dsCadGrupoRetornaUsuarios.Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosDataTable

            ' RunWorkerAsync throws while the worker is busy, so a reload requested during a load
            ' is skipped.
            If bgwGridVeiculo.IsBusy = False Then
                bgwGridVeiculo.RunWorkerAsync()
            End If

            If bgwGridUsuario.IsBusy = False Then
                bgwGridUsuario.RunWorkerAsync()
            End If

        Catch ex As Exception
            Dim e As String
            e = "Erro: " & ex.Message
            MessageBox.Show(e, "Carregar Grupo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


#End Region

#Region "Grid Itens PGR"

    Dim dTableVeiculo As dsCadGrupoRetornaVeiculos.Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosDataTable
    Dim dTableUsuario As dsCadGrupoRetornaUsuarios.Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosDataTable

    'Processamento paralelo para carregar os dados do grid
    Private Sub bgwGridVeiculo_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwGridVeiculo.DoWork

        'Monta o DataTable
        Dim dTempTable As New dsCadGrupoRetornaVeiculos.Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosDataTable
        ' The group id is the one stored by EditarRegistro, so the worker does not read the
        ' main grid.
        Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter.Fill(dTempTable, New System.Nullable(Of Long)(idGrupo))

        'Atualiza o objeto global
        dTableVeiculo = dTempTable

    End Sub

    Private Sub bgwGridVeiculo_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGridVeiculo.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os veículos do grupo: " & e.Error.Message, "Carregar Grupo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        CarregaGridDadosGrupo(dTableVeiculo, grdGridVeiculoGrupo, grdViewVeiculoGrupo)

    End Sub

    Private Sub bgwGridUsuario_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGridUsuario.DoWork

        'Monta o DataTable
        Dim dTempTable As New dsCadGrupoRetornaUsuarios.Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosDataTable
        Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter.Fill(dTempTable, New System.Nullable(Of Long)(idGrupo))

        'Atualiza o objeto global
        dTableUsuario = dTempTable

    End Sub

    Private Sub bgwGridUsuario_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGridUsuario.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os usuários do grupo: " & e.Error.Message, "Carregar Grupo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        CarregaGridDadosGrupo(dTableUsuario, grdGridUsuarioGrupo, grdViewUsuarioGrupo)

    End Sub


    ''' <summary>
    ''' Rebinds the grid to the DataTable directly, replacing the designer BindingSource.
    ''' BeginUpdate and EndUpdate must stay paired.
    ''' </summary>
    Public Sub CarregaGridDadosGrupo(dTable As Object, ByRef vGrid As DevExpress.XtraGrid.GridControl, ByRef vView As DevExpress.XtraGrid.Views.Grid.GridView)
        vGrid.BeginUpdate()

        vGrid.DataSource = dTable

        For Each column As DevExpress.XtraGrid.Columns.GridColumn In vView.Columns
            If column.ColumnType.FullName = "System.DateTime" Then
                column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                column.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
            column.OptionsColumn.AllowEdit = False
        Next

        ' Auto width is off so the best-fit widths are kept and the grid scrolls horizontally.
        vView.OptionsView.ColumnAutoWidth = False

        ' set the maximum row count from which grid columns are bestfitted
        vView.BestFitMaxRowCount = 100

        ' bestfit all grid colums
        vView.BestFitColumns()

        vGrid.EndUpdate()
    End Sub

    'Cria e carrega o form de inclusão de itens
    Private Sub CarregaFormItemGrid(ByVal Tipo As String)

        ' A form shown with ShowDialog is not disposed when it closes, hence the explicit Dispose.
        Dim frmItem As New frmItemGrupo

        'Passa o idSistema do PGR.
        frmItem.PassaDados(grdRegistro.GetFocusedDataRow()("idSistema").ToString(), Tipo)

        'Abre o form como dialog
        frmItem.ShowDialog()

        'Quando retornar, libera o objeto
        frmItem.Dispose()

    End Sub
    Private Sub cmdIncluirVeiculo_Click(sender As Object, e As EventArgs) Handles cmdIncluirVeiculo.Click

        CarregaFormItemGrid("Veículo")

        ' ShowDialog blocks, so the reload runs only after the item form has closed.
        If bgwGridVeiculo.IsBusy = False Then
            bgwGridVeiculo.RunWorkerAsync()
        End If

    End Sub

    Private Sub cmdExcluirVeiculo_Click(sender As Object, e As EventArgs) Handles cmdExcluirVeiculo.Click
        ' The delete runs synchronously; the reload starts after all batches have been sent.
        ApagaItensPGR("Veículo", grdViewVeiculoGrupo)

        If bgwGridVeiculo.IsBusy = False Then
            bgwGridVeiculo.RunWorkerAsync()
        End If
    End Sub
    Private Sub cmdIncluirUsuario_Click(sender As Object, e As EventArgs) Handles cmdIncluirUsuario.Click

        CarregaFormItemGrid("Usuário")

        If bgwGridUsuario.IsBusy = False Then
            bgwGridUsuario.RunWorkerAsync()
        End If

    End Sub

    Private Sub cmdExcluirUsuario_Click(sender As Object, e As EventArgs) Handles cmdExcluirUsuario.Click
        ApagaItensPGR("Usuário", grdViewUsuarioGrupo)

        If bgwGridUsuario.IsBusy = False Then
            bgwGridUsuario.RunWorkerAsync()
        End If
    End Sub

    'Apaga um tipo de item do grupo
    Private Sub ApagaItensPGR(ByVal Tipo As String, ByRef grdItens As DevExpress.XtraGrid.Views.Grid.GridView)

        'Pega a linha selecionada
        Dim selectedRows() As Integer = grdItens.GetSelectedRows

        'Não permite selecionar um grupo vazio
        If selectedRows.Count() > 0 Then

            'Confirma a exclusão
            If MessageBox.Show("Deseja excluir os itens do Grupo?", "Apagar Itens do Grupo", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                'Contador de Registros
                Dim CountReg As Integer
                ' Number of delete statements sent per call once the first batch has gone.
                Dim MaxReg As Integer = 50
                Dim Sql As String = ""

                'Percorre os itens selecionados
                For CountReg = 0 To selectedRows.Count() - 1

                    ' Tipo must match these accented strings exactly. Any other value builds no
                    ' SQL, yet the success message still shows.
                    Select Case Tipo
                        Case "Veículo"

                            ' Every statement needs EXEC and a line break because several calls
                            ' share one batch, and only the first statement in a batch may omit
                            ' EXEC.
                            Sql = Sql + "EXEC Upd_Dalredex_Cadastro_ItemGrupo_ApagaRegistro "
                            'idGrupo
                            Sql = Sql + grdRegistro.GetFocusedDataRow()("idSistema").ToString() + ", "
                            'idSistema
                            Sql = Sql + grdItens.GetRowCellValue(selectedRows(CountReg), "idVeiculo").ToString()
                            'Tipo de Registro
                            Sql = Sql + ", 'Veículo', 'tbGrupoVeiculo', " + idUsuario.ToString() + vbCr

                        Case "Usuário"

                            Sql = Sql + "EXEC Upd_Dalredex_Cadastro_ItemGrupo_ApagaRegistro "
                            'idGrupo
                            Sql = Sql + grdRegistro.GetFocusedDataRow()("idSistema").ToString() + ", "
                            'idSistema
                            Sql = Sql + grdItens.GetRowCellValue(selectedRows(CountReg), "idUsuario").ToString()
                            'Tipo de Registro
                            Sql = Sql + ", 'Usuário', 'tbGrupoUsuario', " + idUsuario.ToString() + vbCr

                    End Select

                    ' Batches run when CountReg is 0, 50, 100 and so on. With 120 rows selected,
                    ' the first call runs 1 statement (index 0), then 50 (indices 1–50), then 50
                    ' (51–100), and the flush after the loop runs the last 19.
                    If CountReg Mod MaxReg = 0 Then
                        If Sql <> "" Then
                            'Executa o comando SQL
                            ExecutaSQL(Sql, Nothing)
                        End If
                        Sql = ""
                    End If

                Next

                'Finaliza a Query
                If Sql <> "" Then
                    'Executa o comando SQL
                    ExecutaSQL(Sql, Nothing)
                    Sql = ""
                End If

                'Confirma a exclusão
                MessageBox.Show("Itens excluídos com sucesso!", "Apagar Itens do Grupo", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Else
            'Caso o usuário tente seleciona um grupo vazio
            MessageBox.Show("Não há itens selecionados. Por favor verifique e tente novamente.", "Apagar Itens do Grupo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

#End Region

End Class
