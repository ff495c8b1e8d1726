''' <summary>
''' Maintains report schedules: a main grid lists the user's existing schedules, and a detail tab
''' collects a client, a report type, an optional vehicle type, a date range, an e-mail and one or
''' more ticked vehicles. Changing the client, report type or vehicle type reloads the vehicle grid
''' through CarregaGridVeiculoRelatorio, so code that fills these fields sets them in that order and
''' ticks vehicles last. NovoRegistro and EditarRegistro set blnEditar, which makes SalvarRegistro
''' either insert one row per ticked vehicle or update the focused schedule. If PassaDados is called
''' with dates before the form is shown, the form opens on the detail tab with those values instead
''' of loading the main grid.
''' </summary>
Public Class frmAgendamentoRelatorio

    Inherits Dalredex.frmMatrizCadastro

    ''' <summary>
    ''' Passed as the positioning flag when the client combo is filled on Shown; LimpaCampos passes
    ''' True instead.
    ''' </summary>
    Dim blnPosicionaPrimeiroRegistro As Boolean = False
    ''' <summary>
    ''' Vehicle id received through PassaDados; compared as text against each grid row's idVeiculo.
    ''' </summary>
    Dim IdVeiculo As String = ""
    ''' <summary>
    ''' False makes SalvarRegistro insert; True makes it update the schedule focused in the main
    ''' grid.
    ''' </summary>
    Dim blnEditar As Boolean
    ''' <summary>
    ''' Stays Date.MinValue (what Nothing means for Date) unless PassaDados receives a date; Shown
    ''' relies on this to choose its branch.
    ''' </summary>
    Dim DataInicio As Date = Nothing
    Dim DataFim As Date = Nothing
    ''' <summary>
    ''' Vehicle list for the chosen client and vehicle type; replaced by a fresh table on each
    ''' reload.
    ''' </summary>
    Dim dTableCad As dsCadAgendamentoRelatorioVeiculoRelatorio.Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorioDataTable
    ''' <summary>
    ''' Written by bgwGrid_DoWork and read by bgwGrid_RunWorkerCompleted, which runs after it.
    ''' </summary>
    Dim dTable As DsCadAgendamentoRelatorioGidPrincipal.Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable

    Private Sub frmCadastroAgendamentoRelatorio_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' True only when both dates are later than Date.MinValue. PassaDados("5", "12") with no
        ' dates leaves both at MinValue, so the plain load below runs instead.
        If DataInicio > Nothing AndAlso
            DataFim > Nothing Then

            Me.tabCadastro.SelectedTabPage = tabDadosCadastro
            ' Centres the progress panel over the grid: grid width 800 and panel width 200 give
            ' Left 300.
            Me.pgpProgresso2.Left = (Me.grdCadastro.Width - Me.pgpProgresso2.Width) / 2
            Me.pgpProgresso2.Top = (Me.grdCadastro.Height - Me.pgpProgresso2.Height) / 2
            Me.pgpProgresso2.Visible = True
            ' Lets the panel paint before the blocking combo and grid loads below.
            Application.DoEvents()

            PreencheComboDevExpress(Me.cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 1", "Cliente", "idCliente", Me.blnPosicionaPrimeiroRegistro, False)
            PreencheComboDevExpress(Me.cmbTipoRelatorio, "Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaTipoRelatorioAgendado", "ItemLista", "idConteudoAuxiliar", True, False)

            blnEditar = False
            LimpaCampos()
            ' Setting the client fires cmbCliente_EditValueChanged, which loads the client's
            ' vehicles. The vehicle must therefore be ticked after the client.
            cmbCliente.EditValue = idCliente

            For i As Integer = 0 To grdViewVeiculoCadRelatorio.DataRowCount - 1
                ' Ticks the row whose vehicle matches the one from PassaDados; if none matches,
                ' nothing is ticked.
                If grdViewVeiculoCadRelatorio.GetRowCellValue(i, "idVeiculo").ToString = IdVeiculo Then grdViewVeiculoCadRelatorio.SelectRow(i)
            Next
            dtInicio.EditValue = DataInicio
            dtFim.EditValue = DataFim

            Me.pgpProgresso2.Visible = False
            ' Skips the main-grid load, leaving the form on the prefilled detail tab.
            GoTo ProximaLinha

        End If

        PreencheComboDevExpress(Me.cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 1", "Cliente", "idCliente", Me.blnPosicionaPrimeiroRegistro, False)
        PreencheComboDevExpress(Me.cmbTipoRelatorio, "Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaTipoRelatorioAgendado", "ItemLista", "idConteudoAuxiliar", True, False)
        Atualizar()

ProximaLinha:

    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so it only fills the shared table; the grid is bound in
    ''' RunWorkerCompleted.
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork

        If Not FlagUsuarioInterno Then
            Dim idOrganizacao As Int64 = Main.idOrganizacao
        End If

        ' A new table on each run, so a table already bound to the grid is not refilled.
        dTable = New DsCadAgendamentoRelatorioGidPrincipal.Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable
        Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalTableAdapter.Fill(dTable, idUsuario)

    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On failure the grid keeps its previous data and only the progress panel is hidden.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os registros: " & e.Error.Message, "Agendamento de Relatório", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.pgpProgresso.Visible = False
            Exit Sub
        End If

        Me.CarregaGrid(dTable)

    End Sub

    Private Sub cmbCliente_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCliente.EditValueChanged

        ' Vehicle types are reloaded for the new client before the vehicle grid reloads with the
        ' vehicle type cleared.
        PreencheComboDevExpress(Me.cmbTipoVeiculo, "Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaTipoVeiculo " & CLng(Me.cmbCliente.EditValue.ToString), "TipoVeiculo", "idTipoVeiculo", True, False)
        CarregaGridVeiculoRelatorio(1)

    End Sub

    Private Sub cmbTipoRelatorio_EditValueChanged(sender As Object, e As EventArgs) Handles cmbTipoRelatorio.EditValueChanged

        ' A new report type can enable or disable the vehicle-type combo, so the grid reloads with
        ' the vehicle type cleared.
        CarregaGridVeiculoRelatorio(1)

    End Sub

    Private Sub cmbTipoVeiculo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbTipoVeiculo.EditValueChanged

        ' Passes 0 so the reload does not clear the combo whose change raised this event.
        Me.CarregaGridVeiculoRelatorio(0)

    End Sub

    ''' <summary>
    ''' Flag 1 clears the vehicle type first, 0 keeps it. With report type 3 the type combo is
    ''' disabled; once cleared, IdTipoVeiculo stays 0 and the query filters by client and user only.
    ''' Any exception, such as an empty report-type combo, is caught with no message and leaves the
    ''' grid unchanged.
    ''' </summary>
    Private Sub CarregaGridVeiculoRelatorio(FlagZeraTipoVeiculo As Integer)

        Try
            ' No load until a client with a positive id is chosen.
            If Me.cmbCliente.EditValue IsNot Nothing AndAlso
                CLng(Me.cmbCliente.EditValue.ToString) > 0 Then
                Dim IdTipoVeiculo As Int64 = 0
                If FlagZeraTipoVeiculo = 1 Then Me.cmbTipoVeiculo.EditValue = Nothing
                ' Report types 2, 3 and 7 do not use a vehicle type, matching the check in
                ' SalvarRegistro.
                If (CInt(Me.cmbTipoRelatorio.EditValue.ToString) = 2 Or CInt(Me.cmbTipoRelatorio.EditValue.ToString) = 3 Or CInt(Me.cmbTipoRelatorio.EditValue.ToString) = 7) Then
                    Me.cmbTipoVeiculo.Enabled = False
                Else
                    Me.cmbTipoVeiculo.Enabled = True
                End If
                ' An empty vehicle type is sent as 0.
                If Me.cmbTipoVeiculo.EditValue IsNot Nothing Then
                    IdTipoVeiculo = CLng(Me.cmbTipoVeiculo.EditValue.ToString)
                End If

                Dim dtTableCad As New dsCadAgendamentoRelatorioVeiculoRelatorio.Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorioDataTable
                Me.Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorioTableAdapter.Fill(dtTableCad, CLng(Me.cmbCliente.EditValue.ToString), idUsuario, IdTipoVeiculo)
                dTableCad = dtTableCad
                Me.grdGridVeiculoCadRelatorio.DataSource = dTableCad

                Dim sumItemPlaca As New DevExpress.XtraGrid.GridColumnSummaryItem
                sumItemPlaca.SummaryType = DevExpress.Data.SummaryItemType.Count
                sumItemPlaca.FieldName = Me.grdViewVeiculoCadRelatorio.Columns(0).Name
                sumItemPlaca.DisplayFormat = "Registros: {0}"
                ' Cleared before adding so repeated reloads keep a single count item under the
                ' first column.
                Me.grdViewVeiculoCadRelatorio.Columns(0).Summary.Clear()
                Me.grdViewVeiculoCadRelatorio.Columns(0).Summary.Add(sumItemPlaca)


            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Must run before the form is shown, because Shown reads these values. Leaving out both dates
    ''' keeps them at Date.MinValue, which gives the normal opening instead of the prefilled one.
    ''' </summary>
    Public Sub PassaDados(ByVal strIdCliente As String, ByVal strIdVeiculo As String, Optional dtInicioAgendamento As Date = Nothing, Optional dtFimAgendamento As Date = Nothing)

        idCliente = strIdCliente
        IdVeiculo = strIdVeiculo
        DataInicio = dtInicioAgendamento
        DataFim = dtFimAgendamento

    End Sub

    ''' <summary>
    ''' The first four checks form an ElseIf chain, so only the first failure is reported. The
    ''' ticked-vehicle check runs on its own afterwards, so a form with no client and no ticked
    ''' vehicle shows two messages and returns False.
    ''' </summary>
    Private Function ValidaDados() As Boolean

        Dim blnRetorno As Boolean = False

        If String.IsNullOrEmpty(Convert.ToString(Me.cmbCliente.EditValue)) Then

            MessageBox.Show("Selecione um cliente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmbCliente.Focus()
            blnRetorno = False

        ElseIf Me.cmbTipoVeiculo.Enabled AndAlso Me.cmbTipoVeiculo.SelectedText = "-" Then

            MessageBox.Show("Selecione um veículo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmbTipoVeiculo.Focus()
            blnRetorno = False

        ElseIf String.IsNullOrEmpty(Convert.ToString(Me.cmbTipoRelatorio.EditValue)) Then

            MessageBox.Show("Selecione um tipo de relatório.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmbTipoRelatorio.Focus()
            blnRetorno = False

        ElseIf CDate(dtFim.EditValue.ToString) < CDate(Me.dtInicio.EditValue.ToString) Then

            MessageBox.Show("A data final não pode ser menor que a data inicial.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtInicio.Focus()
            blnRetorno = False

        Else
            blnRetorno = True
        End If

        If Me.grdViewVeiculoCadRelatorio.SelectedRowsCount = 0 Then
            MessageBox.Show("É necessário selecionar pelo menos 1 veículo!", "Erro ao Salvar Agendamento de Relatório", MessageBoxButtons.OK, MessageBoxIcon.Error)
            blnRetorno = False
        End If

        Return blnRetorno

    End Function

    ''' <summary>
    ''' Each selected vehicle gets its own connection and insert (an update when editing), with no
    ''' shared transaction. If one insert fails, rows already inserted stay and the error message is
    ''' shown.
    ''' </summary>
    Public Overrides Function SalvarRegistro() As Boolean

        Dim strComando As String = ""
        Dim strMensagem As String = ""
        Dim strIdTipoVeiculo As String = "0"

        Try
            ' ValidaDados has already shown its own messages when it returns False.
            If Not ValidaDados() Then Return False

            ' Types 2, 3 and 7 save with vehicle type "0". Every other type needs a chosen vehicle
            ' type.
            If CInt(Me.cmbTipoRelatorio.EditValue.ToString) <> 2 And CInt(Me.cmbTipoRelatorio.EditValue.ToString) <> 3 And CInt(Me.cmbTipoRelatorio.EditValue.ToString) <> 7 Then
                ' Catches both an empty combo and the combo's placeholder text.
                If Me.cmbTipoVeiculo.EditValue Is Nothing Or Me.cmbTipoVeiculo.Text = "Selecione" Then
                    MessageBox.Show("Favor informar o Tipo do Veículo.", "Erro ao Salvar Agendamento de Relatório.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                strIdTipoVeiculo = Me.cmbTipoVeiculo.EditValue.ToString
            End If

            Dim i As Integer = 0
            ' Loops over the ticked rows. Because the loop runs only while i is less than the
            ' length, none ticked means no calls.
            While Me.grdViewVeiculoCadRelatorio.GetSelectedRows.Length - 1 >= i

                ' Converts the selected row handle into its DataRow to read idVeiculo.
                Dim drVeiculoSelecionados As DataRow = Me.grdViewVeiculoCadRelatorio.GetDataRow(Me.grdViewVeiculoCadRelatorio.GetSelectedRows(i))

                ' A new schedule inserts one row per selected vehicle; an edited one updates the
                ' focused schedule's row.
                If Me.blnEditar = False Then
                    strComando = "Ins_Dalredex_AgendamentoRelatorio"
                    strMensagem = "Registro cadastrado com sucesso."
                Else
                    strComando = "Upd_Dalredex_Cadastro_AgendamentoRelatorio_AtualizaRegistro"
                    strMensagem = "Registro atualizado com sucesso."
                End If

                'Para cada veículo selecionado executa a Procedure de gravação
                Using cnConexao As New SqlClient.SqlConnection(strConexao)
                    cnConexao.Open()
                    Using cmdGravacao As New SqlClient.SqlCommand(strComando, cnConexao)
                        cmdGravacao.CommandType = CommandType.StoredProcedure
                        cmdGravacao.Parameters.AddWithValue("@idUsuario", idUsuario)
                        cmdGravacao.Parameters.AddWithValue("@idCliente", Me.cmbCliente.EditValue.ToString)
                        cmdGravacao.Parameters.AddWithValue("@IdVeiculo", drVeiculoSelecionados.Item("idVeiculo").ToString)
                        cmdGravacao.Parameters.AddWithValue("@idTipoVeiculo", strIdTipoVeiculo)
                        cmdGravacao.Parameters.AddWithValue("@datainicio", Me.dtInicio.DateTime)
                        cmdGravacao.Parameters.AddWithValue("@dataFim", Me.dtFim.DateTime)
                        cmdGravacao.Parameters.AddWithValue("@EmailAviso", Me.txtEmail.Text)
                        cmdGravacao.Parameters.AddWithValue("@idRelatorio", Me.cmbTipoRelatorio.EditValue.ToString)
                        ' When editing, every ticked vehicle is sent with the same schedule id,
                        ' taken from the focused main-grid row.
                        If Me.blnEditar Then cmdGravacao.Parameters.AddWithValue("@idAgendamento", Me.grdRegistro.GetFocusedDataRow.Item("IdAgendamentoRelatorio").ToString)
                        cmdGravacao.ExecuteNonQuery()
                    End Using
                End Using

                'Mover para a linha seguinte
                i = i + 1
            End While

            ' Shown once, after every vehicle has been written.
            MessageBox.Show(strMensagem, "Salvar Comando", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Atualizar()

        Catch ex As Exception

            ' The exception text is not shown; rows written before the failure remain.
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Agendamento de Relatório.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

        Return True

    End Function

    ''' <summary>
    ''' CarregaDados disables the client, vehicle-type and report-type combos, so while editing only
    ''' the dates and e-mail can be changed.
    ''' </summary>
    Public Overrides Sub EditarRegistro()

        Me.LimpaCampos()
        Me.CarregaDados(Me.grdRegistro.GetFocusedDataRow.Item("IdAgendamentoRelatorio").ToString)

        ' A processed schedule also has its dates, e-mail and save button disabled, and the view
        ' moves to tab index 1.
        If Me.grdRegistro.GetFocusedDataRow.Item("Status").ToString = "Processado" Then
            CamposDesabilitados()
            Me.tabCadastro.SelectedTabPageIndex = 1
            MessageBox.Show("Relatório já foi gerado. Solicitação não pode ser alterada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' Set after loading, so the next save updates this record.
        Me.blnEditar = True

    End Sub

    Public Overrides Sub NovoRegistro()

        ' Cleared before the fields are reset so that the next save inserts.
        blnEditar = False
        LimpaCampos()

    End Sub

    Public Overrides Sub ExcluirRegistro()

        ' Read before the confirmation, so the row focused at that moment is the one deleted.
        Dim drTipoRelatorio As DataRow = Me.grdRegistro.GetFocusedDataRow

        ' Default button is No, so pressing Enter does not delete.
        If MessageBox.Show("Deseja excluir o agendamento de relatório?",
                           "Excluir Agendamento",
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try

                ' The schedule id and user id are joined into the procedure call text, separated
                ' by a comma.
                ExecutaSQL(
                    "Del_Dalredex_Cadastro_AgendamentoRelatorio " &
                    drTipoRelatorio.Item("IdAgendamentoRelatorio").ToString & "," &
                    idUsuario, Nothing
                    )

                MessageBox.Show("Registro excluído com sucesso.",
                                "Excluir Agendamento",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)

                ' Reloads so the deleted schedule leaves the main grid.
                Atualizar()

            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The vehicle-type combo is not listed; CarregaDados has already disabled it.
    ''' </summary>
    Private Sub CamposDesabilitados()

        Me.cmbCliente.Enabled = False
        Me.cmbTipoRelatorio.Enabled = False
        Me.dtFim.Enabled = False
        Me.dtInicio.Enabled = False
        Me.txtEmail.Enabled = False
        Me.cmdSalvar.Enabled = False

    End Sub

    ''' <summary>
    ''' Re-enables the fields disabled for processed schedules and refills both combos with
    ''' positioning True.
    ''' </summary>
    Private Sub LimpaCampos()

        lblCamposObrigatorios.Visible = True
        Me.cmbCliente.Enabled = True
        Me.cmbTipoRelatorio.Enabled = True
        Me.dtFim.Enabled = True
        Me.dtInicio.Enabled = True
        Me.txtEmail.Enabled = True
        Me.cmdSalvar.Enabled = True

        PreencheComboDevExpress(Me.cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        PreencheComboDevExpress(Me.cmbTipoRelatorio, "Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaTipoRelatorioAgendado", "ItemLista", "idConteudoAuxiliar", True, False)


        ' Default range ends now and starts at the same time on the previous day; at 10:00 the
        ' start is 10:00 a day earlier.
        Me.dtFim.EditValue = Date.Now
        Me.dtInicio.EditValue = Date.Now.AddDays(-1)
        Me.txtEmail.Text = ""
        ' Clearing the vehicle type triggers its change handler, which reloads the vehicle grid
        ' when a client is set.
        Me.cmbTipoVeiculo.EditValue = Nothing

        Me.cmbCliente.Focus()
        Exit Sub

    End Sub

    Private Sub CarregaDados(ByVal idAgendamento As String)

        Try
            'Declara o comando que irá ser executado:
            Dim strComando As String = "Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaDados @idAgendamento"

            'Declara e abre a conexão:
            Using cnConexao As New SqlClient.SqlConnection(strConexao)
                cnConexao.Open()
                'Declara o objeto que irá executar o comando a partir da conexão estabelecida:
                Using CmdTApItem As New SqlClient.SqlCommand(strComando, cnConexao)
                    CmdTApItem.Parameters.AddWithValue("@idAgendamento", idAgendamento)
                    'Declara o leitor de dados que receberá os dados retornados da execução do comando:
                    Using drTApItem As SqlClient.SqlDataReader = CmdTApItem.ExecuteReader(CommandBehavior.CloseConnection)
                        ' An unknown id leaves the fields as LimpaCampos set them.
                        If drTApItem.HasRows Then

                            'Posiciona no primeiro registro do leitor
                            drTApItem.Read()

                            ' Setting the client reloads vehicle types and vehicles before the
                            ' report type and vehicle type are applied.
                            Me.cmbCliente.EditValue = CLng(drTApItem.Item("idCliente"))
                            ' Chosen by display text rather than id, so the text must match a
                            ' combo item.
                            Me.cmbTipoRelatorio.Text = drTApItem.Item("TipoRelatorio").ToString
                            ' Setting the client or the report type reloads the vehicles and clears
                            ' the vehicle type, so the type is set after them and the schedule's
                            ' vehicle is ticked last.
                            Me.cmbTipoVeiculo.EditValue = CLng(drTApItem.Item("idTipoVeiculo"))
                            For i As Integer = 0 To grdViewVeiculoCadRelatorio.DataRowCount - 1
                                If grdViewVeiculoCadRelatorio.GetRowCellValue(i, "idVeiculo").ToString = drTApItem.Item("idVeiculo").ToString Then grdViewVeiculoCadRelatorio.SelectRow(i)
                            Next
                            ' Dates are read through their text form.
                            Me.dtInicio.DateTime = CDate(drTApItem.Item("dtInicio").ToString)
                            Me.dtFim.DateTime = CDate(drTApItem.Item("dtFim").ToString)
                            Me.txtEmail.Text = drTApItem.Item("Email").ToString
                            Me.cmbCliente.Enabled = False
                            Me.cmbTipoVeiculo.Enabled = False
                            Me.cmbTipoRelatorio.Enabled = False

                        End If
                    End Using
                End Using
            End Using

        Catch ex As Exception
            ' Unlike SalvarRegistro, the exception message is shown.
            Dim strMensagem As String = "Erro: " & ex.Message
            MessageBox.Show(strMensagem, "Erro ao Carregar Agendamento de Relatório", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
