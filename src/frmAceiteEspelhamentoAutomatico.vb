' Maintains a list of automatic mirroring acceptance records and the client items linked to each
' one. The main grid and the client grid are loaded on separate BackgroundWorkers, which fill
' form-level tables that the RunWorkerCompleted handlers then bind. The EditarRegistro,
' NovoRegistro, SalvarRegistro and ExcluirRegistro overrides share the state held in blnEditar and
' idAceiteEspelhamentoAutomatico. That id must be set, by CarregaDados or by a save, before client
' items are loaded, added or deleted. Every write goes through AdicionaParametro and
' ExecutaComando, which turn a procedure name followed by @pN placeholders into one parameterized
' SqlCommand.
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Public Class frmAceiteEspelhamentoAutomatico

    ''' <summary>
    ''' Filled on the bgwGrid worker thread and read only in bgwGrid_RunWorkerCompleted, after
    ''' DoWork has finished.
    ''' </summary>
    Dim dTable As dsCadAceiteEspelhamentoAutomatico.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridDataTable

    ''' <summary>
    ''' Set by bgwGridCliente_DoWork, which leaves it Nothing after a failed load, so the completed
    ''' handler then binds an empty grid.
    ''' </summary>
    Dim dTableCliente As dsCadAceiteEspelhamentoAutomatico_Cliente.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridClientesDataTable

    Dim idOrganizacaoRegistro As String = "0"
    ''' <summary>
    ''' Id of the record on screen, 0 for a new one. CarregaDados sets it, and so does the scalar
    ''' returned by a save. The client grid load, the client modal and the client deletions all read
    ''' it.
    ''' </summary>
    Dim idAceiteEspelhamentoAutomatico As Integer = 0

    ''' <summary>
    ''' Chooses between the insert and update procedures in SalvarRegistro, and decides whether
    ''' LimpaCampos resets the duration and the dates.
    ''' </summary>
    Dim blnEditar As Boolean

    Private Sub frmAceiteEspelhamentoAutomatico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtInicio.DateTime = Now.Date
        ' 83399 seconds is 23:09:59, so the default end is midnight one month ahead plus 23 h 9
        ' min 59 s.
        dtFim.DateTime = Now.Date.AddMonths(1).AddSeconds(83399)

        Atualizar()

    End Sub

    Private Sub bgwGrid_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        ' Internal users get filter 0. Everyone else gets their organization id, and CLng throws
        ' if that is not numeric, which reaches RunWorkerCompleted as e.Error.
        Dim idOrganizacaoFiltro As Long
        If FlagUsuarioInterno Then
            idOrganizacaoFiltro = 0
        Else
            idOrganizacaoFiltro = CLng(idOrganizacao)
        End If

        ' A new table is built on every run, so the table bound to the grid is never changed from
        ' the worker thread.
        dTable = New dsCadAceiteEspelhamentoAutomatico.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridDataTable
        Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridTableAdapter.Fill(dTable, idOrganizacaoFiltro)
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On error, CarregaGrid is skipped, so the grid keeps whatever it was showing before.
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Erro ao carregar os aceites: " & e.Error.Message, "Aceite de Espelhamento Automático", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        CarregaGrid(dTable)
    End Sub

    Public Overrides Sub EditarRegistro()
        ' The flag is set before LimpaCampos so that LimpaCampos leaves the duration and dates
        ' alone; CarregaDados then overwrites every field.
        blnEditar = True

        LimpaCampos()

        CarregaDados(grdRegistro.GetFocusedDataRow()("idSistema").ToString())
    End Sub

    Public Overrides Sub ExcluirRegistro()
        If MessageBox.Show("Deseja excluir o aceite de espelhamento automático para '" & _
                           grdRegistro.GetFocusedDataRow()("GR_Assoc").ToString() & "'?", _
                           "Excluir Aceite de Espelhamento Automático", MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                Dim parametrosExclusao As New List(Of Object)
                ' Expands to "proc @p0,@p1" holding the focused row's id and the user id. Any
                ' exception, whether from the database or from the focused row, ends in the single
                ' generic message below.
                ExecutaComando("Upd_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_ApagaRegistro " & _
                            AdicionaParametro(parametrosExclusao, grdRegistro.GetFocusedDataRow()("idSistema")) & "," & _
                            AdicionaParametro(parametrosExclusao, idUsuario), parametrosExclusao)

                MessageBox.Show("Registro excluído com sucesso.", _
                                "Excluir Aceite de Espelhamento Automático", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)


                Atualizar()

            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when validation passes, the command runs, and cmbTodosClientes is true. It
    ''' returns False on validation failure, on any exception, or when that combo is false.
    ''' </summary>
    Public Overrides Function SalvarRegistro() As Boolean
        Dim sqlSalvar As String = ""
        Dim strMensagem As String = ""
        Dim flagInsereCliente As Boolean = False
        Dim parametros As New List(Of Object)

        Try
            If ValidaDados() = False Then
                Return False
            End If

            If blnEditar = False Then
                sqlSalvar = "Ins_Dalredex_Cadastro_AceiteEspelhamentoAutomatico "
                strMensagem = "Registro cadastrado com sucesso."
            Else
                ' When editing, the record id takes @p0, so every later placeholder shifts by one:
                ' an update uses @p0 to @p8, while an insert uses @p0 to @p7.
                sqlSalvar = "Upd_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_AtualizaRegistro " & AdicionaParametro(parametros, grdRegistro.GetFocusedDataRow()("idSistema")) & ","
                strMensagem = "Registro atualizado com sucesso."
            End If

            ' For example, an insert with GR 3, all clients 1, status 2, group 5 and duration 0
            ' gives "Ins_... @p0, @p1, @p2, @p3, @p4,@p5, @p6, @p7" with values [3, 1, 2, 5,
            ' placeholder start, placeholder end, user, IP].
            sqlSalvar = sqlSalvar & AdicionaParametro(parametros, cmbGRAssoc.EditValue) & ", " & AdicionaParametro(parametros, cmbTodosClientes.EditValue) & ", "

            If CBool(cmbTodosClientes.EditValue) Then
                sqlSalvar = sqlSalvar & AdicionaParametro(parametros, cmbStatus.EditValue) & ", " & AdicionaParametro(parametros, cmbGrupo.EditValue) & ", "
            Else
                ' With all clients off, status is sent as 0 and group as NULL. CarregaDados maps
                ' status 0 and a NULL group back to empty combos.
                sqlSalvar = sqlSalvar & AdicionaParametro(parametros, 0) & ", " & AdicionaParametro(parametros, DBNull.Value) & ", "
            End If

            'Para que não seja salvo a data e sim os placeholders
            If cmbDuracao.EditValue.ToString = "0" Then
                ' The end text 31/12/9999 00:00:00 is exactly what CarregaDados compares against
                ' to restore duration 0 on reload. The values are passed as strings, not DateTime.
                sqlSalvar = sqlSalvar & AdicionaParametro(parametros, "01/01/1900 00:00:00") & "," & AdicionaParametro(parametros, "31/12/9999 00:00:00") & ", "
            Else
                sqlSalvar = sqlSalvar & AdicionaParametro(parametros, Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")) & "," & AdicionaParametro(parametros, Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")) & ", "
            End If

            sqlSalvar = sqlSalvar & AdicionaParametro(parametros, idUsuario) & ", " & AdicionaParametro(parametros, RetornaIPExterno(False))

            ' ExecuteScalar's first column is kept as the current id, so client items added after
            ' an insert are attached to the new record.
            idAceiteEspelhamentoAutomatico = CInt(ExecutaComando(sqlSalvar, parametros))

            MessageBox.Show(strMensagem, _
                            "Salvar Aceite de Espelhamento Automático", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)

            Atualizar()

            ' The flag is set only after the command, message and refresh have all completed
            ' without throwing.
            If CBool(cmbTodosClientes.EditValue) Then
                flagInsereCliente = True
            End If

        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", _
                            "Erro ao Salvar Aceite de Espelhamento Automático", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End Try

        Return flagInsereCliente

    End Function


    ''' <summary>
    ''' Refills all five combos from the database on every call, using the same organization filter
    ''' rule as the grid worker.
    ''' </summary>
    Private Sub LimpaCampos()
        idOrganizacaoRegistro = "0"
        Dim idOrganizacaoFiltro As Long
        If FlagUsuarioInterno Then
            idOrganizacaoFiltro = 0
        Else
            idOrganizacaoFiltro = CLng(idOrganizacao)
        End If
        ' idOrganizacaoFiltro is a Long, so only digits are concatenated into the query text.
        PreencheComboDevExpress(cmbGRAssoc, "Qry_Dalredex_Operacao_RetornaGR 2, " & idOrganizacaoFiltro, "Fantasia", "idGerenciadoraRisco", True, False)
        PreencheComboDevExpress(cmbTodosClientes, "Qry_Dalredex_Cadastro_Geral_RetornaSimNao", "Opcao", "Valor", True, False)
        PreencheComboDevExpress(cmbStatus, "Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaStatusEspelhamento", "Status", "idStatus", True, False)
        PreencheComboDevExpress(cmbGrupo, "Qry_Dalredex_Cadastro_Geral_RetornaGrupos " & idOrganizacaoFiltro, "Nome", "idSistema", True, False)
        PreencheComboDevExpress(cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)


        ' When editing, these defaults are skipped because CarregaDados assigns the stored values
        ' immediately afterwards.
        If blnEditar = False Then
            cmbDuracao.EditValue = 0

            dtInicio.DateTime = DateTime.Now.Date
            dtFim.DateTime = DateTime.Now.Date.AddMonths(+1).AddSeconds(83399)
        End If
        ' Only dtFim's error is cleared here; error texts that ValidaDados set on the combos are
        ' left as they are.
        dtFim.ErrorIcon = Nothing
        dtFim.ErrorText = ""

        cmbGRAssoc.Focus()
    End Sub

    Public Overrides Sub NovoRegistro()
        blnEditar = False
        ' Resetting the id to 0 means the client buttons and client grid work with id 0 until the
        ' first save returns a real id.
        idAceiteEspelhamentoAutomatico = 0
        LimpaCampos()
    End Sub


    ''' <summary>
    ''' Checks every field rather than stopping at the first failure, so all missing fields are
    ''' marked at once. Convert.ToString lets both an integer 1 and a string "1" count as "all
    ''' clients" for the status and group checks.
    ''' </summary>
    Private Function ValidaDados() As Boolean
        Dim blnOK As Boolean = True

        If cmbGRAssoc.EditValue Is Nothing Then
            cmbGRAssoc.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            cmbGRAssoc.ErrorText = "O campo GERENCIADORA DE RISCO/ASSOCIAÇÃO não pode estar em branco!"
            blnOK = False
        End If

        If cmbTodosClientes.EditValue Is Nothing Then
            cmbTodosClientes.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            cmbTodosClientes.ErrorText = "O campo TODOS OS CLIENTES não pode estar em branco!"
            blnOK = False
        End If

        If Convert.ToString(cmbTodosClientes.EditValue) = "1" Then
            If cmbStatus.EditValue Is Nothing Then
                cmbStatus.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                cmbStatus.ErrorText = "O campo STATUS DO ESPELHAMENTO não pode estar em branco!"
                blnOK = False
            End If
        End If

        If Convert.ToString(cmbTodosClientes.EditValue) = "1" Then
            If cmbGrupo.EditValue Is Nothing Then
                cmbGrupo.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                cmbGrupo.ErrorText = "O campo GRUPO DE VISUALIZAÇÃO não pode estar em branco!"
                blnOK = False
            End If
        End If

        If cmbDuracao.EditValue Is Nothing Then
            cmbDuracao.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            cmbDuracao.ErrorText = "O campo DURAÇÃO não pode estar em branco!"
            blnOK = False
        End If

        Return blnOK
    End Function

    Private Sub CarregaDados(ByVal idSistema As String)
        idAceiteEspelhamentoAutomatico = CInt(idSistema)

        Try
            ' The id is an Integer, so only digits are concatenated into the command text.
            Dim sqlSelect As String = "Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaDados " & idAceiteEspelhamentoAutomatico.ToString()

            Using cnDados As New SqlClient.SqlConnection(strConexao)
                cnDados.Open()

                Using cmd As New SqlCommand(sqlSelect, cnDados)
                    ' CloseConnection ties the connection's lifetime to the reader. When no row
                    ' comes back, the form keeps the cleared state from LimpaCampos.
                    Using dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        If dr.HasRows Then
                            dr.Read()
                            cmbGRAssoc.EditValue = CLng(dr("idGerenciadoraRisco"))
                            ' Setting this value fires cmbTodosClientes_EditValueChanged, which
                            ' clears status and group. That is why status and group are assigned
                            ' after it.
                            cmbTodosClientes.EditValue = CInt(dr("FlagTodosClientes"))

                            If CInt(dr("idStatus")) = 0 Then
                                cmbStatus.EditValue = Nothing
                            Else
                                cmbStatus.EditValue = CLng(dr("idStatus"))
                            End If

                            If IsDBNull(dr("idGrupo")) Then
                                cmbGrupo.EditValue = Nothing
                            Else
                                cmbGrupo.EditValue = CLng(dr("idGrupo"))
                            End If


                            ' Reverses the placeholder used by SalvarRegistro. Any end date
                            ' formatted as 31/12/9999 00:00:00 loads as duration 0, and anything
                            ' else loads as 1.
                            If Format(CDate(dr("DataFim")), "dd/MM/yyyy HH:mm:ss") = "31/12/9999 00:00:00" Then
                                cmbDuracao.EditValue = 0
                            Else
                                cmbDuracao.EditValue = 1
                            End If

                            'Carrega as datas de ambos

                            dtInicio.DateTime = CDate(dr("DataInicio"))
                            ' The dates are assigned after cmbDuracao. When the duration becomes
                            ' 1, cmbDuracao_EditValueChanged resets both dates to the defaults,
                            ' and assigning them afterwards keeps the stored values.
                            dtFim.DateTime = CDate(dr("DataFim"))

                            'Atualiza os controles
                            HabilitaControles()

                            'Atualiza o grid de detalhes
                            If Not bgwGridCliente.IsBusy Then
                                ' When a client load is already running, no second one starts; the
                                ' running worker reads idAceiteEspelhamentoAutomatico at the
                                ' moment it calls Fill.
                                bgwGridCliente.RunWorkerAsync()
                            End If

                        End If
                    End Using
                End Using
            End Using


        Catch ex As Exception
            Dim strMensagemErro As String = "Erro: " & ex.Message
            MessageBox.Show(strMensagemErro, "Carregar Aceite de Espelhamento Automático", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbDuracao_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDuracao.EditValueChanged
        ' Showing the date pickers also resets them to today and the one-month default. Hiding
        ' them keeps their values, but SalvarRegistro sends the placeholders whenever the duration
        ' is "0".
        If CBool(cmbDuracao.EditValue) Then 'Verifica se é igual a um para apresentar as datas de início e fim
            lblDataInicio.Visible = True
            dtInicio.Visible = True
            dtInicio.DateTime = DateTime.Now.Date
            lblDataFim.Visible = True
            dtFim.Visible = True
            dtFim.DateTime = DateTime.Now.Date.AddMonths(+1).AddSeconds(83399)
        Else
            lblDataInicio.Visible = False
            dtInicio.Visible = False
            lblDataFim.Visible = False
            dtFim.Visible = False
        End If
    End Sub

    Private Sub cmbTodosClientes_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTodosClientes.EditValueChanged
        ' Any change clears status and group, so these fields must be chosen again after every
        ' toggle, including the toggle made by CarregaDados.
        cmbStatus.EditValue = Nothing
        cmbGrupo.EditValue = Nothing
        HabilitaControles()
    End Sub

    Private Sub HabilitaControles()
        ' With all clients on, the status and group combos are enabled and the per-client buttons
        ' and grid are disabled; with it off, the reverse.
        If CBool(cmbTodosClientes.EditValue) Then
            cmbStatus.BackColor = Color.FromArgb(207, 222, 241)
            cmbStatus.Enabled = True
            cmbGrupo.Enabled = True
            cmdIncluirCliente.Enabled = False
            cmdExcluirCliente.Enabled = False
            grdCliente.Enabled = False
        Else
            cmbStatus.BackColor = Control.DefaultBackColor
            cmbStatus.Enabled = False
            cmbGrupo.Enabled = False
            cmdIncluirCliente.Enabled = True
            cmdExcluirCliente.Enabled = True
            grdCliente.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The parameter shadows the dTable field. Binding and formatting between BeginUpdate and
    ''' EndUpdate make the grid redraw once. Date columns get a fixed display format, every column
    ''' is made read-only, and best fit measures at most 100 rows.
    ''' </summary>
    Public Sub CarregaGridDadosCliente(ByVal dTable As Object)
        grdCliente.BeginUpdate()
        grdCliente.DataSource = dTable
        For Each coluna As GridColumn In grdViewCliente.Columns
            If coluna.ColumnType.FullName = "System.DateTime" Then
                coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                coluna.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
            coluna.OptionsColumn.AllowEdit = False
        Next

        grdViewCliente.OptionsView.ColumnAutoWidth = False
        grdViewCliente.BestFitMaxRowCount = 100
        grdViewCliente.BestFitColumns()

        grdCliente.EndUpdate()
    End Sub

    Private Sub bgwGridCliente_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwGridCliente.DoWork
        Try
            ' The table is filled locally and assigned only on success. On an error dTableCliente
            ' is cleared and the exception is passed on to RunWorkerCompleted, which shows it.
            Dim dTable As New dsCadAceiteEspelhamentoAutomatico_Cliente.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridClientesDataTable
            Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridClientesTableAdapter.Fill(dTable, idAceiteEspelhamentoAutomatico)
            dTableCliente = dTable
        Catch ex As Exception
            dTableCliente = Nothing
            Throw
        End Try
    End Sub

    Private Sub bgwGridCliente_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGridCliente.RunWorkerCompleted
        ' The grid is bound before the error check, so after a failure it is bound to Nothing and
        ' shows nothing.
        CarregaGridDadosCliente(dTableCliente)
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os clientes: " & e.Error.Message, "Clientes do Aceite de Espelhamento Automático", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub cmdIncluirCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluirCliente.Click
        Dim clienteModal As New frmItemClienteAceiteEspelhamentoAutomatico
        ' The modal gets the current id as text; after it closes, the client grid is reloaded
        ' whatever was done in it.
        clienteModal.PassaDados(idAceiteEspelhamentoAutomatico.ToString())
        clienteModal.ShowDialog()
        clienteModal.Dispose()

        If Not bgwGridCliente.IsBusy Then
            bgwGridCliente.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdExcluirCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluirCliente.Click
        ApagaClientesAceite("Cliente", grdViewCliente)


        If Not bgwGridCliente.IsBusy Then
            bgwGridCliente.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected client rows in batches of EXEC statements separated by Chr(13). Only
    ''' Tipo "Cliente" builds statements, and rows for which GetDataRow returns Nothing are skipped.
    ''' Nothing is caught here, so batches already run stay deleted if a later one throws.
    ''' </summary>
    Private Sub ApagaClientesAceite(ByVal Tipo As String, ByRef grdItens As GridView)
        'Deleta o que está selecionado
        Dim selectedData As Integer() = grdItens.GetSelectedRows()
        If selectedData.Count > 0 Then
            If MessageBox.Show("Deseja excluir os clientes?", "Apagar Clientes", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim x As Integer
                Dim intAgrupa As Integer = 50
                Dim strInstrucao As String = ""
                Dim parametros As New List(Of Object)
                For x = 0 To selectedData.Count - 1
                    Select Case Tipo
                        Case "Cliente"
                            'Deleta Cliente
                            Dim linhaCliente As DataRow = grdItens.GetDataRow(selectedData(x))
                            If linhaCliente IsNot Nothing Then
                                strInstrucao = strInstrucao & "EXEC Upd_Dalredex_Cadastro_ItemClienteAceiteEspelhamentoAutomatico_ApagaRegistro " & AdicionaParametro(parametros, idAceiteEspelhamentoAutomatico) & ", "
                                strInstrucao = strInstrucao & AdicionaParametro(parametros, linhaCliente("idSistema")) & ", " & AdicionaParametro(parametros, idUsuario) & Chr(13)
                            End If
                    End Select

                    ' A batch is flushed when x Mod 50 is 0. With 120 selected rows, the flushes
                    ' run row 0 alone, then rows 1–50, then 51–100, and the final flush below runs
                    ' rows 101–119.
                    If x Mod intAgrupa = 0 Then
                        If strInstrucao <> "" Then
                            ExecutaComando(strInstrucao, parametros)
                        End If
                        strInstrucao = ""
                        ' Clearing the list restarts numbering at @p0 for the next batch. Each row
                        ' uses three placeholders, so a full batch holds 150.
                        parametros.Clear()
                    End If

                Next
                If strInstrucao <> "" Then
                    ExecutaComando(strInstrucao, parametros)
                    strInstrucao = ""
                    parametros.Clear()
                End If
                MessageBox.Show("Itens excluídos com sucesso!", "Apagar Clientes", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Não há itens selecionados. Por favor verifique e tente novamente.", "Apagar Clientes", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Function AdicionaParametro(ByVal parametros As List(Of Object), ByVal valor As Object) As String
        parametros.Add(valor)
        Return "@p" & (parametros.Count - 1).ToString()
    End Function

    Private Function ExecutaComando(ByVal strSQL As String, ByVal parametros As List(Of Object)) As Object
        Using cnComando As New SqlConnection(strConexao)
            cnComando.Open()
            Using cmd As New SqlCommand(strSQL, cnComando)
                For i As Integer = 0 To parametros.Count - 1
                    cmd.Parameters.AddWithValue("@p" & i.ToString(), If(parametros(i), DBNull.Value))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Class
