' Maintains named command lists: a header (name, description, client) plus an ordered set of
' items, each pairing a vehicle, send mode, output sensor, action and an Indice position. The main
' grid is loaded by bgwGrid; EditarRegistro or NovoRegistro sets blnEditar and clears the fields,
' and for editing CarregaDados fills the header and starts bgwGridComandos, which loads the items
' into dtComando. Items are added, reordered and removed only in dtComando, with removals of
' already saved items queued in dtExcluirItem. SalvarRegistro then writes everything through
' stored procedures built by MontaComando. Since dtComando is replaced by a new table on each load
' and each move, every change is followed by a rebind through FormataGrid or CarregaGridDados.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraGrid

Public Class frmCadListaComandos

    ''' <summary>
    ''' Rebuilt as a new instance on every bgwGrid run and only bound to the grid after the worker
    ''' finishes.
    ''' </summary>
    Dim dTable As DsCadListaComandosGridPrincipal.Qry_Dalredex_Cadastro_Lista_Comandos_RetornaGridDataTable
    Dim IdVeiculo As String = ""
    ''' <summary>
    ''' True after EditarRegistro and False after NovoRegistro; it picks the insert or update path
    ''' in SalvarRegistro, decides whether removed items are queued for deletion, and whether new
    ''' rows take the stored Envio and idComando.
    ''' </summary>
    Dim blnEditar As Boolean
    Dim blnPosicionaPrimeiroRegistro As Boolean = False
    ''' <summary>
    ''' These defaults are replaced by the pair returned from Main.RetornaAcoesSaida whenever an
    ''' output is chosen.
    ''' </summary>
    Private NomeAcaoLigar As String = "Ligar"
    Private NomeAcaoDesligar As String = "Desligar"
    ''' <summary>
    ''' Reloaded on each vehicle change; its flags choose the send modes offered and may lock the
    ''' add button.
    ''' </summary>
    Private vDadosEquipamento As Estrutura_Dados.DadosEquipamento

    ''' <summary>
    ''' Column names hidden from the items grid by FormataGrid; each name is looked up in the grid's
    ''' columns.
    ''' </summary>
    Dim lstCampoOcultar As New List(Of Estrutura_Dados.CamposOcultar)

    ''' <summary>
    ''' Items of the list being built or edited, kept in Indice order. The field is reassigned, not
    ''' just modified, by bgwGridComandos_DoWork and by both move buttons, so code must always read
    ''' the field again rather than hold an older reference.
    ''' </summary>
    Dim dtComando As DataTable = New DsCadListaComandosRetornaItens.Qry_Dalredex_Cadastro_Lista_Itens_Do_ComandoDataTable
    Dim strEnvio As String = ""
    Dim stridComando As String = ""
    ''' <summary>
    ''' Holds the idItemComando of saved items removed during an edit; its single column is created
    ''' on first use, and SalvarRegistro deletes each entry before writing the remaining items.
    ''' </summary>
    Dim dtExcluirItem As New DataTable

    Private Sub frmCadListaComandos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The client combo is filled first so its EditValueChanged can fill the vehicle combo;
        ' Atualizar then starts the main grid load.
        Main.PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idUsuario & ", 0, 1", "Cliente", "idCliente", blnPosicionaPrimeiroRegistro, False)

        Atualizar()
    End Sub

    Private Sub cmbCliente_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCliente.EditValueChanged
        ' Each client change refills the vehicle list for that client and the current user; it
        ' expects a selected client, because EditValue.ToString is called without a null check.
        Main.PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString() & ", " & Main.idUsuario, "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
    End Sub

    ''' <summary>
    ''' Runs on a worker thread; it only fills a new table, and all control access is left to
    ''' RunWorkerCompleted.
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        Dim idOrg As Long

        'Verifica se é um usuário interno
        If Main.FlagUsuarioInterno = True Then
            ' Internal users send 0 in place of an organization id; every other user is limited to
            ' Main.idOrganizacao.
            idOrg = 0
        Else
            idOrg = Main.idOrganizacao
        End If
        dTable = New DsCadListaComandosGridPrincipal.Qry_Dalredex_Cadastro_Lista_Comandos_RetornaGridDataTable
        Qry_Dalredex_Cadastro_Lista_Comandos_RetornaGridTableAdapter.Fill(dTable, idOrg, Main.idUsuario)
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On failure the progress panel is hidden and the message shown, and the grid keeps what
        ' it showed before.
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show(e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        'Carrega o grid
        CarregaGrid(dTable)

        ' ColumnAutoWidth belongs to the whole view, so it ends True as soon as one column other
        ' than Editar and Excluir exists; with only those two columns the setting is left as it
        ' was.
        For Each dc As DevExpress.XtraGrid.Columns.GridColumn In grdRegistro.Columns
            If dc.Name <> "Editar" AndAlso dc.Name <> "Excluir" Then
                grdRegistro.OptionsView.ColumnAutoWidth = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' A vehicle change empties the item list and pending deletions, then rebuilds the send mode
    ''' and output combos for that vehicle.
    ''' </summary>
    Private Sub cmbVeiculo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbVeiculo.EditValueChanged
        'Limpa os dataset e datatable
        LimpaDataTables()

        ' The equipment record decides which send modes are offered and whether adding is blocked.
        vDadosEquipamento = Main.RetornaDadosEquipamento(cmbVeiculo.EditValue.ToString())

        'Monta a forma de envio
        Main.PreencheComboDevExpress(cmbFormaEnvio, "Qry_Dalredex_Operacao_Geral_RetornaPrioridade '" & vDadosEquipamento.blnPossuiAntenaSatelital & "', '" & vDadosEquipamento.blnEquipamentoHibrido & "'", "NomePrioridade", "Prioridade", True, False)

        Main.PreencheComboDevExpress(cmbSaida, "Qry_Dalredex_Operacao_Geral_RetornaSaidasVeiculo " & cmbVeiculo.EditValue.ToString(), "Saída", "idCategoriaSensor", True, False)

        ' A financial pending issue blocks adding only for external users; internal users always
        ' keep the add button enabled here.
        If vDadosEquipamento.blnPendenciaFinanceira And Not Main.FlagUsuarioInterno Then
            cmdAdicionar.Enabled = False
            MessageBox.Show("Este veículo possui pendência financeira e o acesso a esta função foi desabilitado.", "Pendência Financeira", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            cmdAdicionar.Enabled = True
        End If
    End Sub

    Private Sub cmbSaida_EditValueChanged(sender As Object, e As EventArgs) Handles cmbSaida.EditValueChanged

        ' The returned text must hold two names separated by "|", such as "Ligar|Desligar"; with
        ' no "|" the read of nomeAcao(1) raises an index error.
        Dim nomeAcao() As String = Main.RetornaAcoesSaida(cmbSaida.EditValue.ToString).Split("|")
        NomeAcaoLigar = nomeAcao(0)
        NomeAcaoDesligar = nomeAcao(1)

        cmdLigar.Text = NomeAcaoLigar
        cmdDesligar.Text = NomeAcaoDesligar

        ' Icons depend on the output category id; an id not listed here keeps whatever icons the
        ' buttons already had.
        Select Case cmbSaida.EditValue.ToString()
            Case "5"
                cmdLigar.Image = My.Resources.Bloqueio_Ligado
                cmdDesligar.Image = My.Resources.Bloqueio_Desligado

            Case "45"
                cmdLigar.Image = My.Resources.Comando_Grid
                cmdDesligar.Image = My.Resources.Sem_Comando_Grid

            Case "46"
                cmdLigar.Image = My.Resources.Sirene_Ligada
                cmdDesligar.Image = My.Resources.Sirene_Desligada

            Case "76"
                cmdLigar.Image = My.Resources.Generic_Ligado
                cmdDesligar.Image = My.Resources.Generic_Desligado

            Case "69", "77", "78", "79"
                cmdLigar.Image = My.Resources.Trava_Bloqueada
                cmdDesligar.Image = My.Resources.Trava_Liberada

            Case "80"
                cmdLigar.Image = My.Resources.Trava5RodaAcionada
                cmdDesligar.Image = My.Resources.Trava5RodaLiberada
        End Select

        cmdAdicionar.Enabled = True
    End Sub
    ''' <summary>
    ''' Moves the focused item one place up by swapping its Indice with the row above, then
    ''' rebuilding dtComando sorted by Indice. Example: Indice values 1, 2, 3 with handle 2 focused
    ''' become 1, 3, 2 before the sort, so after it the moved item sits at handle 1 and gets the
    ''' focus.
    ''' </summary>
    Private Sub cmdMoverAcima_Click(sender As Object, e As EventArgs) Handles cmdMoverAcima.Click

        With grdViewComandos
            .GridControl.Focus()
            Dim intRowIndex As Integer = .FocusedRowHandle
            ' Handle 0 is already the first row, and negative handles mean no data row is focused,
            ' so nothing moves.
            If intRowIndex > 0 Then
                Dim drLinhaAtual As DataRow = .GetDataRow(intRowIndex)
                Dim drLinhaAcima As DataRow = .GetDataRow(intRowIndex - 1)
                Dim vlrLinhaAtual As Object = drLinhaAtual.Item("Indice")
                Dim vlrLinhaAcima As Object = drLinhaAcima.Item("Indice")

                ' Write protection on Indice is lifted only for the swap and restored right after
                ' it.
                dtComando.Columns("Indice").ReadOnly = False

                drLinhaAtual.Item("Indice") = vlrLinhaAcima
                drLinhaAcima.Item("Indice") = vlrLinhaAtual

                dtComando.Columns("Indice").ReadOnly = True

                Dim dataview As DataView = New DataView(dtComando)
                dataview.Sort = "Indice"
                ' ToTable returns a new table in sorted order, so the grid still points at the old
                ' rows until FormataGrid binds the new dtComando.
                dtComando = dataview.ToTable()

                If Not IsNothing(grdComandosSelecionados.DataSource) Then grdComandosSelecionados.DataSource = Nothing
                FormataGrid()

                ' The focus follows the moved item to its new position.
                .FocusedRowHandle = intRowIndex - 1

            End If
        End With

    End Sub
    Private Sub cmdMoverAbaixo_Click(sender As Object, e As EventArgs) Handles cmdMoverAbaixo.Click

        With grdViewComandos
            .GridControl.Focus()
            Dim intRowIndex As Integer = .FocusedRowHandle
            ' The last row (handle DataRowCount - 1) and negative handles are skipped; with 3 rows
            ' only handles 0 and 1 can move down.
            If intRowIndex >= 0 AndAlso CType(intRowIndex, Integer) < .DataRowCount - 1 Then

                Dim drLinhaAtual As DataRow = .GetDataRow(intRowIndex)
                Dim drLinhaAbaixo As DataRow = .GetDataRow(intRowIndex + 1)
                Dim vlrLinhaAtual As Object = drLinhaAtual.Item("Indice")
                Dim vlrLinhaAbaixo As Object = drLinhaAbaixo.Item("Indice")

                dtComando.Columns("Indice").ReadOnly = False

                drLinhaAtual.Item("Indice") = vlrLinhaAbaixo
                drLinhaAbaixo.Item("Indice") = vlrLinhaAtual

                dtComando.Columns("Indice").ReadOnly = True

                Dim dataview As DataView = New DataView(dtComando)
                dataview.Sort = "Indice"
                dtComando = dataview.ToTable()

                FormataGrid()

                ' The focus follows the moved item, which now sits one row lower.
                .FocusedRowHandle = intRowIndex + 1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Adds one item built from the current field values after validation and a duplicate check.
    ''' The action is the text of cmdLigar when it is checked, otherwise the text of cmdDesligar.
    ''' </summary>
    Private Sub cmdAdicionar_Click(sender As Object, e As EventArgs) Handles cmdAdicionar.Click

        If Not ValidaDados() Then Exit Sub

        Dim strAcao As String = ""
        If cmdLigar.Checked Then
            strAcao = cmdLigar.Text
        Else
            strAcao = cmdDesligar.Text
        End If

        ' A vehicle, output and action combination already in the list is refused, so each appears
        ' at most once; the same output with the other action is still accepted.
        For Each r As DataRow In dtComando.Rows
            If r("idVeiculo").ToString() = cmbVeiculo.EditValue.ToString() AndAlso r("idCatSensor").ToString() = cmbSaida.EditValue.ToString() AndAlso strAcao = r("Ação").ToString() Then
                MessageBox.Show("Ação já adicionada para este veículo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbSaida.Focus()
                Exit Sub
            End If
        Next

        'Monta a linha 
        Dim drLinha As DataRow = dtComando.NewRow
        drLinha.Item("Comando") = txtNome.Text
        drLinha.Item("Descrição") = txtDescricao.Text
        drLinha.Item("idCliente") = cmbCliente.EditValue.ToString()
        drLinha.Item("Cliente") = cmbCliente.Text
        drLinha.Item("idVeiculo") = cmbVeiculo.EditValue.ToString()
        drLinha.Item("Veiculo") = cmbVeiculo.Text

        ' While editing, a new item takes the Envio and idComando read by CarregaDados, and
        ' idItemComando 0 marks it for insertion in SalvarRegistro; a new list takes the send mode
        ' chosen in the combo.
        If blnEditar Then
            drLinha.Item("Envio") = strEnvio
            drLinha.Item("idComando") = stridComando
            drLinha.Item("idItemComando") = 0
        Else
            drLinha.Item("Envio") = cmbFormaEnvio.Text
        End If

        drLinha.Item("idCatSensor") = cmbSaida.EditValue.ToString()
        drLinha.Item("Sensor") = cmbSaida.Text
        drLinha.Item("Ação") = strAcao
        ' New items go to the end, one past the highest Indice in the list; the
        ' first item gets 1.
        Dim intIndice As Integer = 1
        For Each r As DataRow In dtComando.Rows
            If CInt(r("Indice")) >= intIndice Then intIndice = CInt(r("Indice")) + 1
        Next
        drLinha.Item("Indice") = intIndice
        dtComando.Rows.Add(drLinha)

        'Chama o Grid e atualiza as informações
        Try
            FormataGrid()
        Catch ex As Exception
            MessageBox.Show("Erro ao adicionar comando. Tente novamente. Erro: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused item. The row handle is used directly as an index into dtComando.Rows,
    ''' which relies on the grid showing rows in table order; sorting is turned off and the moves
    ''' rebuild the table in Indice order for that reason.
    ''' </summary>
    Private Sub cmdExcluir_Click(sender As Object, e As EventArgs) Handles cmdExcluir.Click
        Dim intLinhaAtual As Integer
        With grdViewComandos
            .GridControl.Focus()
            intLinhaAtual = .FocusedRowHandle
        End With

        Dim drLinha As DataRow = dtComando.Rows(intLinhaAtual)

        'Se estiver editando, então marca para exclusão
        If blnEditar Then
            ' Items whose idItemComando is "0" were never saved, so dropping them from dtComando
            ' is enough; any other id is queued so SalvarRegistro can delete it.
            If drLinha.Item("idItemComando").ToString() <> "0" Then
                If Not dtExcluirItem.Columns.Contains("idItemComando") Then dtExcluirItem.Columns.Add("idItemComando", GetType(String))
                Dim dr As DataRow = dtExcluirItem.NewRow
                dr.Item("idITemComando") = drLinha.Item("idItemComando").ToString()
                dtExcluirItem.Rows.Add(dr)
            End If
        End If

        dtComando.Rows.Remove(drLinha)
        FormataGrid()
    End Sub

    ''' <summary>
    ''' Discards every queued deletion, so saved items removed during the edit remain in the
    ''' database.
    ''' </summary>
    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs)
        If dtExcluirItem.Rows.Count > 0 Then dtExcluirItem.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Loads the items of the command focused in the main grid into a fresh table and only then
    ''' assigns it to dtComando. Any error is swallowed, which leaves dtComando as it was.
    ''' </summary>
    Private Sub bgwGridComandos_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGridComandos.DoWork
        Try

            Dim dtLocal As New DsCadListaComandosRetornaItens.Qry_Dalredex_Cadastro_Lista_Itens_Do_ComandoDataTable
            Qry_Dalredex_Cadastro_Lista_Itens_Do_ComandoTableAdapter.Fill(dtLocal, CType(grdRegistro.GetFocusedDataRow()("idComando"), Long))

            dtComando = dtLocal

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sorting is turned off before binding so the grid's row order stays equal to dtComando's row
    ''' order, which the move and delete buttons depend on.
    ''' </summary>
    Private Sub bgwGridComandos_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGridComandos.RunWorkerCompleted

        Try
            grdViewComandos.OptionsCustomization.AllowSort = False

            CarregaGridDados(dtComando, grdComandosSelecionados, grdViewComandos)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Binds the current dtComando to the items grid, rebuilds its columns, hides those in
    ''' lstCampoOcultar, and enables the delete button only when rows exist.
    ''' </summary>
    Private Sub FormataGrid()
        'Carrega o grid
        If Not IsNothing(grdComandosSelecionados.DataSource) Then grdComandosSelecionados.DataSource = Nothing
        grdComandosSelecionados.DataSource = dtComando
        grdViewComandos.PopulateColumns()

        grdComandosSelecionados.BeginUpdate()

        ''Retira as colunas que não serão mostrados
        If Not lstCampoOcultar Is Nothing Then
            For Each campo As Estrutura_Dados.CamposOcultar In lstCampoOcultar
                ' A VisibleIndex of -1 hides the column while keeping its data in the bound table.
                grdViewComandos.Columns(campo.Nome).VisibleIndex = -1
            Next
        End If

        grdComandosSelecionados.EndUpdate()

        'Habilita os campos sem uso
        If grdViewComandos.RowCount > 0 Then
            cmdExcluir.Enabled = True
        Else
            cmdExcluir.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fields are checked in screen order; the first empty one gets a message and the focus, and
    ''' the function returns False. Convert.ToString turns a Nothing EditValue into "", so an empty
    ''' combo fails here too.
    ''' </summary>
    Private Function ValidaDados() As Boolean

        If String.IsNullOrEmpty(txtNome.Text) Then
            MessageBox.Show("Digite um nome para o comando.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNome.Focus()
            Return False
        ElseIf String.IsNullOrEmpty(Convert.ToString(cmbCliente.EditValue)) Then
            MessageBox.Show("Selecione um cliente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmbCliente.Focus()
            Return False
        ElseIf String.IsNullOrEmpty(Convert.ToString(cmbVeiculo.EditValue)) Then
            MessageBox.Show("Selecione um veículo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmbVeiculo.Focus()
            Return False
        ElseIf String.IsNullOrEmpty(Convert.ToString(cmbFormaEnvio.EditValue)) Then
            MessageBox.Show("Selecione uma forma de envio.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmbFormaEnvio.Focus()
            Return False
        ElseIf String.IsNullOrEmpty(Convert.ToString(cmbSaida.EditValue)) Then
            MessageBox.Show("Selecione um sensor.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmbSaida.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Writes the list in one of two ways chosen by blnEditar, shows a message and reloads the main
    ''' grid, returning True. Any exception shows a generic message and returns False. Each
    ''' procedure call runs on its own connection, so calls finished before a failure stay applied.
    ''' </summary>
    Public Overrides Function SalvarRegistro() As Boolean
        Dim strSQL As String = ""
        Dim strMensagem As String = ""
        Try
            '--------------------------------
            '-- Cadastro
            '--------------------------------
            If blnEditar = False Then
                strSQL = "Ins_Dalredex_Cadastro_ListaComandos "
                strMensagem = "Registro cadastrado com sucesso."

                Dim strIdComando As String = ""
                Dim dtId As DataTable = CarregaProcedimento("Qry_Dalredex_Cadastro_RetonaIdComando", txtNome.Text)
                If dtId.Rows.Count > 0 Then strIdComando = dtId.Rows(0)(0).ToString

                ' No row, "0" or an empty result all mean the name is free; any other id means
                ' another command already uses it.
                If strIdComando.Length > 0 AndAlso strIdComando <> "0" Then
                    MessageBox.Show("Já existe um comando com esse nome. Favor, trocar o nome do comando.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtNome.Focus()
                    Return False
                End If

                'Salva os dados do comando
                ExecutaProcedimento("Ins_Dalredex_Cadastro_ListaComandos", cmbCliente.EditValue.ToString(), txtNome.Text, txtDescricao.Text, Main.idUsuario)

                'Pesquisa o id do comando
                strIdComando = ""
                ' The new header's id is found by its name, which the check above has just
                ' confirmed unique.
                strIdComando = CarregaProcedimento("Qry_Dalredex_Cadastro_RetonaIdComando", txtNome.Text).Rows(0)(0).ToString()

                'Percorre o dtComando
                For Each drLinha As DataRow In dtComando.Rows
                    'Salva os dados do comando
                    ExecutaProcedimento("Ins_Dalredex_Cadastro_ItensdoComando", strIdComando, drLinha.Item("idVeiculo").ToString(), drLinha.Item("Envio").ToString(),
                                        drLinha.Item("idCatSensor").ToString(), drLinha.Item("Sensor").ToString(), drLinha.Item("Ação").ToString(), drLinha.Item("Indice").ToString())
                Next
            Else
                '--------------------------------
                '-- Atualização
                '--------------------------------
                Dim idComando As Long
                ' The id comes from the row focused in the main grid, so that row must still be
                ' the one picked in EditarRegistro.
                idComando = Long.Parse(grdRegistro.GetFocusedDataRow()("idComando").ToString())

                '--------------------------------
                '-- Exclui o dado da tabela
                '--------------------------------
                If dtExcluirItem.Rows.Count > 0 Then
                    For Each drLinha As DataRow In dtExcluirItem.Rows
                        ExecutaProcedimento("Del_Dalredex_Cadastro_ItensListaComandos_ExcluiRegistro", idComando, drLinha.Item("idItemComando").ToString())
                    Next
                End If

                '--------------------------------
                '-- Atualiza o registro
                '--------------------------------
                For Each drLinha As DataRow In dtComando.Rows
                    '-- Se for registro novo, então insere
                    If drLinha.Item("idItemComando").ToString() = "0" Then
                        ExecutaProcedimento("Ins_Dalredex_Cadastro_ItensdoComando", idComando, drLinha.Item("idVeiculo").ToString(), drLinha.Item("Envio").ToString(),
                                            drLinha.Item("idCatSensor").ToString(), drLinha.Item("Sensor").ToString(), drLinha.Item("Ação").ToString(), drLinha.Item("Indice").ToString())
                    Else
                        '-- Se for registro existente, então atualiza o registro
                        ExecutaProcedimento("Upd_Dalredex_Cadastro_ItensListaComandos_ExcluiRegistro", idComando, drLinha.Item("idItemComando").ToString(), drLinha.Item("Indice").ToString(), drLinha.Item("Descricao").ToString())
                    End If
                Next
                strMensagem = "Registro atualizado com sucesso."
            End If

            MessageBox.Show(strMensagem, "Salvar Comando", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The main grid is reloaded so it shows the saved state.
            Atualizar()
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Comando", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return True
    End Function

    Public Overrides Sub EditarRegistro()
        ' The flag is set before LimpaCampos so the name and description are kept and then filled
        ' by CarregaDados.
        blnEditar = True

        LimpaCampos()
        CarregaDados(grdRegistro.GetFocusedDataRow()("idComando").ToString())
    End Sub

    ''' <summary>
    ''' Re-enables the fields that CarregaDados locks while an existing list is edited.
    ''' </summary>
    Public Overrides Sub NovoRegistro()
        blnEditar = False
        cmbCliente.Enabled = True
        cmbVeiculo.Enabled = True
        cmbFormaEnvio.Enabled = True
        txtNome.Enabled = True

        LimpaCampos()
    End Sub

    Public Overrides Sub ExcluirRegistro()
        ' The confirmation defaults to No, so pressing Enter does not delete.
        If MessageBox.Show("Deseja excluir a Lista de Comandos '" & grdRegistro.GetFocusedDataRow()("Comando").ToString() & "'?", "Excluir Lista de Comandos", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                ExecutaProcedimento("Del_Dalredex_Cadastro_ListaComandos_ExcluiRegistro", grdRegistro.GetFocusedDataRow()("idComando").ToString(), Main.idUsuario)
                MessageBox.Show("Registro excluído com sucesso.", "Excluir Lista de Comandos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If
    End Sub

    Private Function MontaComando(ByVal strProcedimento As String, ByVal cn As SqlConnection, ByVal valores() As Object) As SqlCommand
        Dim cm As New SqlCommand()
        cm.Connection = cn
        Dim nomes(valores.Length - 1) As String
        For i As Integer = 0 To valores.Length - 1
            nomes(i) = "@p" & i.ToString()
            cm.Parameters.AddWithValue(nomes(i), If(valores(i), DBNull.Value))
        Next
        cm.CommandText = strProcedimento & " " & String.Join(", ", nomes)
        Return cm
    End Function

    ''' <summary>
    ''' Each call opens its own connection and closes it when the Using block ends, even on error.
    ''' </summary>
    Private Sub ExecutaProcedimento(ByVal strProcedimento As String, ByVal ParamArray valores() As Object)
        Using cn As New SqlConnection(Main.strConexao)
            Using cm As SqlCommand = MontaComando(strProcedimento, cn, valores)
                cn.Open()
                cm.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Same command building as ExecutaProcedimento, but rows are returned; SqlDataAdapter.Fill
    ''' opens and closes the connection itself. A procedure that returns no rows yields an empty
    ''' table.
    ''' </summary>
    Private Function CarregaProcedimento(ByVal strProcedimento As String, ByVal ParamArray valores() As Object) As DataTable
        Dim dt As New DataTable
        Using cn As New SqlConnection(Main.strConexao)
            Using cm As SqlCommand = MontaComando(strProcedimento, cn, valores)
                Using da As New SqlDataAdapter(cm)
                    da.Fill(dt)
                End Using
            End Using
        End Using
        Return dt
    End Function

    Public Sub PassaDados(ByVal strIdCliente As String, ByVal strIdVeiculo As String)
        ' Main.idCliente is shared program state, so this affects other code that reads it.
        Main.idCliente = strIdCliente
        IdVeiculo = strIdVeiculo
    End Sub

    Private Sub LimpaCampos()
        ' Reloads the client list with the first entry positioned, which through its
        ' EditValueChanged handler also refills the vehicle list.
        Main.PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        If Not blnEditar Then
            txtNome.Text = ""
            txtDescricao.Text = ""
        End If
        ' The send mode and output combos are emptied until a vehicle is picked again.
        cmbFormaEnvio.Properties.DataSource = Nothing
        cmbSaida.Properties.DataSource = Nothing

        'Limpa os Dataset e Datatables
        LimpaDataTables()

        txtNome.Focus()
    End Sub

    ''' <summary>
    ''' Unbinds the grid before clearing so it does not keep showing rows that are being removed.
    ''' </summary>
    Private Sub LimpaDataTables()
        'Limpa os dataset e datatable
        grdComandosSelecionados.DataSource = Nothing

        dtComando.Rows.Clear()
        dtExcluirItem.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Only the first item row fills the header fields; the items themselves load through
    ''' bgwGridComandos. With no rows, the fields stay enabled and unchanged. Errors are shown.
    ''' </summary>
    Private Sub CarregaDados(ByVal idComando As String)

        Try
            ' The id is passed as a SQL parameter rather than joined into the text.
            Dim strConsulta As String = "Qry_Dalredex_Cadastro_Lista_Itens_Do_Comando @idComando"

            Using cn As New SqlConnection(Main.strConexao)
                cn.Open()
                Using cm As New SqlCommand(strConsulta, cn)
                    cm.Parameters.AddWithValue("@idComando", idComando)
                    ' CloseConnection closes the connection together with the reader, even though
                    ' the outer Using would also close it.
                    Using dr As SqlDataReader = cm.ExecuteReader(CommandBehavior.CloseConnection)
                        If dr.HasRows Then
                            ' Name, client, vehicle and send mode are locked while an existing
                            ' list is edited; NovoRegistro unlocks them.
                            cmbCliente.Enabled = False
                            cmbVeiculo.Enabled = False
                            cmbFormaEnvio.Enabled = False
                            txtNome.Enabled = False

                            dr.Read()
                            ' A null client leaves the combo empty instead of failing on the cast.
                            If IsDBNull(dr.Item("idCliente")) Then
                                cmbCliente.EditValue = Nothing
                            Else
                                cmbCliente.EditValue = CType(dr.Item("idCliente"), Long)
                            End If

                            ' Order matters: setting the client refills the vehicle list, setting
                            ' the vehicle clears the items and fills the output list, and only
                            ' then can the output value be set, which updates the action texts and
                            ' icons.
                            cmbVeiculo.EditValue = dr.Item("idVeiculo").ToString()
                            txtDescricao.Text = dr.Item("Descrição").ToString()
                            txtNome.Text = dr.Item("Comando").ToString()
                            cmbSaida.EditValue = dr.Item("idCatSensor").ToString()
                            strEnvio = dr.Item("Envio").ToString()
                            stridComando = dr.Item("idComando").ToString()
                        End If
                    End Using
                End Using
            End Using

            ' If a load is still running, no second one starts and the items come from the running
            ' load.
            If Not bgwGridComandos.IsBusy Then bgwGridComandos.RunWorkerAsync()

        Catch ex As Exception
            Dim strErro As String = "Erro: " & ex.Message
            MessageBox.Show("Ocorreu um erro ao carregar o registro." & vbCrLf & strErro, "Editar Lista de Comandos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Binds any source to the given grid, shows DateTime columns as day/month/year with time,
    ''' makes every column read-only and sizes columns by content. The delete button is always
    ''' driven by grdViewComandos, whichever view is passed.
    ''' </summary>
    Public Sub CarregaGridDados(ByVal dTable As Object, ByRef vGrid As GridControl, ByRef vView As Views.Grid.GridView)
        vGrid.BeginUpdate()

        vGrid.DataSource = dTable

        For Each dc As DevExpress.XtraGrid.Columns.GridColumn In vView.Columns
            ' Only columns whose type is exactly System.DateTime get the date format.
            If dc.ColumnType.FullName = "System.DateTime" Then
                dc.DisplayFormat.FormatType = FormatType.DateTime
                dc.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
            dc.OptionsColumn.AllowEdit = False
        Next

        ' Best fit measures at most the first 100 rows, so it stays fast on large lists.
        vView.BestFitMaxRowCount = 100
        vView.BestFitColumns()

        vGrid.EndUpdate()

        'Carrega os indicadores de desempenho apenas se tiver registro na pesquisa
        'Habilita os campos sem uso
        If grdViewComandos.RowCount > 0 Then
            cmdExcluir.Enabled = True
        Else
            cmdExcluir.Enabled = False
        End If
    End Sub

End Class
