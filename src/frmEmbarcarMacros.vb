' Lists the vehicles of a chosen group in a DevExpress grid and sends that group's form set
' (macros) to the devices behind the selected rows through a command web service. The grid loads
' on a background worker, and refresh requests that arrive during a load are queued into one more
' run. For each selected vehicle, the send path records the latest inbox and outbox status ids,
' adjusts the equipment-form association, and may ask for an erase and wait for its
' acknowledgement. It then sends the forms and polls for status rows newer than the recorded ids
' until enough answers arrive or 180 seconds pass. Waits run on the UI thread with Thread.Sleep
' and DoEvents, and the form-level fields carry counters, banner flags and the cancel request
' between polls.
Imports System.Threading

Public Class frmEmbarcarMacros

    ''' <summary>
    ''' Replaced with a new table on every DoWork run, then handed to CarregaGrid in
    ''' RunWorkerCompleted. The table the grid is bound to is therefore never filled by the worker.
    ''' </summary>
    Dim dTable As dsOprRetornaVeiculosEmbarcarMacros.Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculosDataTable
    ''' <summary>
    ''' Running number of the vehicle being processed in the current send run, shown in the progress
    ''' caption; set back to 0 when the run ends.
    ''' </summary>
    Dim QtdVeiculo As Integer = 0
    ''' <summary>
    ''' True once the "waiting" banner of the current wait has been written, so each polling
    ''' function writes it only once; set back to False when an acknowledgement is found.
    ''' </summary>
    Dim FlagAguarda As Boolean
    ''' <summary>
    ''' Set by the failure paths of the send steps and cleared at the start of each send run.
    ''' </summary>
    Dim blnErro As Boolean
    ''' <summary>
    ''' Baseline: highest inbox status id for the device serial, read before a command is sent so
    ''' that acknowledgement queries only see newer rows.
    ''' </summary>
    Dim idInboxStatus As Integer
    ''' <summary>
    ''' Outbox counterpart of idInboxStatus; the send and group-change acknowledgement queries
    ''' filter on idOutboxStatus greater than this value.
    ''' </summary>
    Dim idOutboxStatus As Integer
    ''' <summary>
    ''' Number of "Macro NN de M" lines already written during the current send wait; reset to 0
    ''' after a successful send.
    ''' </summary>
    Dim QtdFormulario As Integer = 0
    ''' <summary>
    ''' Copied from SenhaUsuario at the start of each send run and passed to every service call.
    ''' </summary>
    Dim strSenha As String = ""
    ''' <summary>
    ''' Last acknowledged-row count seen by ValidaAckEnviaFormulario; set to 0 before each wait, so
    ''' any nonzero count on the first poll counts as progress.
    ''' </summary>
    Dim Qtd As Integer = 0
    ''' <summary>
    ''' Set by the cancel button during a send run; every wait loop checks it and stops; cleared
    ''' when the run ends.
    ''' </summary>
    Dim blnCancela As Boolean
    Dim QtdVeiculoTotal As Integer = 0
    ''' <summary>
    ''' Id of the vehicle being processed, kept at form level so the error and cancel log entries
    ''' after the loop still name the last vehicle reached.
    ''' </summary>
    Dim stridVeiculo As String = ""
    ''' <summary>
    ''' Set when a refresh is requested while the worker is busy; RunWorkerCompleted then starts one
    ''' more load.
    ''' </summary>
    Dim blnRecarregar As Boolean

    Private Sub frmEmbarcarMacros_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call ControleAcesso(Me.Text, strIPExterno, idUsuario)

        ' Localizer.Active is a static setting, so the Portuguese texts apply to every DevExpress
        ' editor in the process, not only this form.
        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer
    End Sub

    Private Sub frmEmbarcarMacros_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim strOrg As String

        ' Internal users pass "0" as the organization to the group query; other users pass their
        ' own organization id.
        If FlagUsuarioInterno = True Then
            strOrg = "0"
        Else
            strOrg = idOrganizacao
        End If

        ' The group name is displayed and idGrupo is the value; a change of group reloads the grid
        ' through the EditValueChanged handler.
        Call PreencheComboDevExpress(cmbGrupo, "Qry_Dalredex_Operacao_EmbarcarMacros_RetornaGrupos " & strOrg, "Nome", "idGrupo", True, False)
    End Sub

    Private Sub frmEmbarcarMacros_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Centers the wait panel over the grid, for example a grid 800 wide and a panel 200 wide
        ' give Left = 300.
        pgpProgresso.Left = (grdVeiculo.Width - pgpProgresso.Width) / 2
        pgpProgresso.Top = (grdVeiculo.Height - pgpProgresso.Height) / 2
    End Sub

    Private Sub cmbPGR_EditValueChanged(sender As Object, e As EventArgs) Handles cmbGrupo.EditValueChanged
        Call Atualizar()
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Call Atualizar()
    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        ' A fresh table for each run keeps the worker from writing into the table the grid
        ' currently shows.
        dTable = New dsOprRetornaVeiculosEmbarcarMacros.Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculosDataTable

        ' Rows are filtered by the selected group, the user, and the two checkbox states at the
        ' moment the worker runs.
        Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculosTableAdapter.Fill(dTable, cmbGrupo.EditValue, idUsuario, chkEmGPRS.Checked, chkPosAtualizada.Checked)
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' A refresh was requested during this load, so its result is dropped (including any error)
        ' and a new load starts; the wait panel stays visible.
        If blnRecarregar Then
            blnRecarregar = False
            bgwGrid.RunWorkerAsync()
        ElseIf e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Ocorreu um erro ao carregar os veículos." & vbCrLf & "Erro: " & e.Error.Message, "Erro de Execução", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Call CarregaGrid(dTable)
        End If
    End Sub

    ''' <summary>
    ''' If a load is already running, another load is started when the running one completes.
    ''' DoEvents paints the wait panel before the work starts.
    ''' </summary>
    Private Sub Atualizar()
        ' The panel is hidden again only by CarregaGrid or by the error branch of
        ' RunWorkerCompleted.
        pgpProgresso.Visible = True
        Application.DoEvents()

        If bgwGrid.IsBusy <> True Then
            bgwGrid.RunWorkerAsync()
        Else
            blnRecarregar = True
        End If

    End Sub

    ''' <summary>
    ''' Binds the loaded table, sets up the grid columns, then lists the group's forms in the
    ''' message list as a header for a later send.
    ''' </summary>
    Private Sub CarregaGrid(dTable)
        grdVeiculo.BeginUpdate()
        grdVeiculo.DataSource = dTable

        ' The first column gets a row-count summary; the old summaries are cleared first so
        ' repeated loads do not stack count items.
        Dim summaryItem1 As DevExpress.XtraGrid.GridColumnSummaryItem = New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, grdVeiculos.Columns(0).Name, "Registros: {0}")

        'Contador de linhas do grid
        grdVeiculos.Columns(0).Summary.Clear()
        grdVeiculos.Columns(0).Summary.Add(summaryItem1)

        Dim col As DevExpress.XtraGrid.Columns.GridColumn
        For Each col In grdVeiculos.Columns
            'Verificação para formatar as colunas de data
            If col.ColumnType.FullName = "System.DateTime" Then
                ' Date columns are shown day/month/year with 24-hour time, the same pattern
                ' AddItemLista uses.
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If

            ' Every column is read-only; the grid is used only to pick rows for sending.
            col.OptionsColumn.AllowEdit = False
        Next

        ' Best fit measures at most 100 rows, which limits the cost on large result sets.
        grdVeiculos.BestFitMaxRowCount = 100
        grdVeiculos.BestFitColumns()
        ' EndUpdate comes after all column changes, so the grid repaints once.
        grdVeiculo.EndUpdate()
        ' The message list is cleared on every reload, including the results of a previous send
        ' run.
        lstMensagens.Items.Clear()

        ' Forms are queried only when the grid has rows; with an empty grid the list stays empty.
        If grdVeiculos.RowCount > 0 Then
            Try
                Using myConn As New SqlClient.SqlConnection(strConexao)
                    Using mycmd As New SqlClient.SqlCommand("Qry_Dalredex_Operacao_EmbarcarMacros_RetornaFormularios", myConn)

                        myConn.Open()
                        mycmd.CommandType = CommandType.StoredProcedure
                        mycmd.Parameters.Add(New SqlClient.SqlParameter("@idGrupo", cmbGrupo.EditValue.ToString))

                        ' CloseConnection closes the connection when the reader is disposed,
                        ' before the outer Using blocks end.
                        Using mydr As SqlClient.SqlDataReader = mycmd.ExecuteReader(CommandBehavior.CloseConnection)
                            If mydr.HasRows Then
                                Dim intConta As Integer = 0
                                Dim strRetorno = ""

                                AddItemLista("**********************MACROS CADASTRADAS**********************")

                                ' Each form is written as "Nome - DescricaoFormulario" with a
                                ' timestamp prefix.
                                Do While mydr.Read

                                    strRetorno = mydr("Nome").ToString & " - " & mydr("DescricaoFormulario").ToString
                                    Dim intTamLinha = strRetorno.Length
                                    Dim intEspaco = 96 - intTamLinha

                                    AddItemLista(strRetorno)

                                    intConta = intConta + 1
                                Loop
                                AddItemLista("**************************************************************")
                                lstMensagens.TopIndex = lstMensagens.Items.Count - 1
                                ' The number of forms listed is appended straight after the
                                ' caption text.
                                pnlProgresso.Text = " Macros a Enviar" & intConta
                            End If
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' Reached only when no exception left the block above; the panel is hidden after both grid
        ' setup and form listing.
        pgpProgresso.Visible = False

    End Sub

    Private Sub AddItemLista(strItem As String)
        ' Each line is prefixed with the current time (day/month/year, 24-hour) and " -- ".
        lstMensagens.Items.Add(Format(Now, "dd/MM/yyyy HH:mm:ss") & " -- " & strItem)
    End Sub

    ''' <summary>
    ''' Returns the highest inbox status id for the serial. MAX over no rows gives NULL, whose text
    ''' is empty, so the result is 0. An exception is caught and the function returns Integer's
    ''' default of 0.
    ''' </summary>
    Public Function RetornaIdInboxStatus(NumSerie As String) As Integer
        Dim ds As DataSet = Nothing

        Try
            ' Apostrophes in the serial are doubled so it stays inside the SQL string literal.
            ds = CarregaDataset("SELECT MAX(idInboxStatus) FROM Comunicacao..tbInboxStatus WITH (NOLOCK) WHERE NumSerie = '" & Replace(NumSerie, "'", "''") & "'")

            If Not IsNothing(ds) AndAlso ds.Tables(0).Rows(0)(0).ToString <> "" Then
                Return CInt(ds.Tables(0).Rows(0)(0).ToString)
            Else
                Return 0
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same pattern as RetornaIdInboxStatus on the outbox table; 0 when the serial has no rows or
    ''' the query fails.
    ''' </summary>
    Public Function RetornaIdOutboxStatus(NumSerie As String) As Integer
        Dim ds As DataSet = Nothing

        Try
            ds = CarregaDataset("SELECT MAX(idOutboxStatus) FROM Comunicacao..tbOutboxStatus WITH (NOLOCK) WHERE NumSerie = '" & Replace(NumSerie, "'", "''") & "'")

            If Not IsNothing(ds) AndAlso ds.Tables(0).Rows(0)(0).ToString <> "" Then
                Return CInt(ds.Tables(0).Rows(0)(0).ToString)
            Else
                Return 0
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Runs the association stored procedure for one equipment and group; any failure is swallowed,
    ''' and the send carries on.
    ''' </summary>
    Private Sub VerificaAssociacaoFormularioEquipamento(idEquipamento As String, idGrupo As String)
        Dim strSQL As String

        'Rotina para validar associação do Equipamento com seus formularios de acordo com o grupo escolhido
        'Esta Função apaga os relatórios já carregados no equipamento e carrega apenas os que estão associados ao grupo escolhido
        strSQL = "EXEC Qry_Dalredex_EquipamentoFormulario_ValidaAssociacaoFormulario " & "'" & Replace(idEquipamento, "'", "''") & "', '" & Replace(idGrupo, "'", "''") & "'"

        Try
            ExecutaSQL(strSQL, Nothing)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Asks the service to erase the device's forms, then waits up to 180 seconds, polling every
    ''' 250 ms, for ValidaAckLimpaFormulario to see an answer.
    ''' </summary>
    Private Sub LimpaFormulario(idEquipamento As String, NumSerie As String)
        Dim strRetorno As String
        Dim serviceFormulario As New command_manager.Command_Manager

        serviceFormulario.Proxy = RetornaProxy()
        strRetorno = serviceFormulario.ApagaFormularios(Usuario, strSenha, idEquipamento, "3") 'Versão 3 de formularios

        ' Success is recognized only by this exact response text; any other text is treated as an
        ' error.
        If strRetorno = "Pedido de Exclusão de Formulários Enviado ao Gateway com Sucesso!" Then
            'Aguarda limpeza de macros
            Dim DataInicio As DateTime

            DataInicio = Now

            ' Ends on cancel, on acknowledgement or after 180 seconds. AndAlso keeps the query
            ' from running once cancel is set, while the time check is always evaluated.
            Do While (blnCancela = False AndAlso ValidaAckLimpaFormulario(NumSerie) = False) And Now.Subtract(DataInicio).TotalSeconds < 180
                Thread.Sleep(250)
                ' DoEvents repaints the message list and lets a click on the cancel button set
                ' blnCancela during the wait.
                Application.DoEvents()
            Loop

        Else
            blnErro = True
            ' The "1|" prefix is removed from the service response before it is shown.
            MessageBox.Show("Erro no pedido de apagamento de macro." & vbCr & "Erro: " & strRetorno.Replace("1|", ""), "Macros Não Apagadas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Any row returned by the stored procedure for the serial and both baselines counts as the
    ''' erase acknowledgement. The first miss writes the "Apagando" banner and returns False; later
    ''' misses return the default False without writing anything.
    ''' </summary>
    Public Function ValidaAckLimpaFormulario(NumSerie As String) As Boolean
        Try
            Dim ds As DataSet
            ' The baselines were read by the caller before the erase request, so only answers that
            ' came after it are matched.
            ds = CarregaDataset("Qry_Dalredex_EnvioMensagem_RetornoComandos '" & Replace(NumSerie, "'", "''") & "', " & idInboxStatus & ", " & idOutboxStatus)

            If ds.Tables(0).Rows.Count > 0 Then
                AddItemLista("")
                AddItemLista("****************************************************************************************************")
                AddItemLista("*************************************** Macros(s) Apagada(s) ***************************************")
                AddItemLista("****************************************************************************************************")
                AddItemLista("")
                lstMensagens.TopIndex = lstMensagens.Items.Count - 1
                FlagAguarda = False
                ValidaAckLimpaFormulario = True
                Exit Function
            Else
                If FlagAguarda = False Then
                    AddItemLista("")
                    AddItemLista("****************************************************************************************************")
                    AddItemLista("**************************************** Apagando Macro(s) *****************************************")
                    AddItemLista("****************************************************************************************************")
                    lstMensagens.TopIndex = lstMensagens.Items.Count - 1
                    FlagAguarda = True
                    ValidaAckLimpaFormulario = False
                    Exit Function
                End If
            End If
        Catch ex As Exception
            blnErro = True
            MessageBox.Show("Ocorreu um erro no aguardo do ack da limpeza das macros." & vbCrLf & "Erro: " & ex.Message & vbCr & "Em: " & ex.StackTrace, "Erro de Execução", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Counts acknowledged outbox rows newer than the baseline. Every change in the count writes
    ''' one progress line and resets the caller's DataInicio through ByRef, so the 180-second
    ''' timeout runs from the last progress. For example, with 5 expected and polls of 0, 2, 5: 0
    ''' writes the banner, 2 writes "Macro 01 de 5", and 5 writes 02 through 05 and returns True.
    ''' </summary>
    Public Function ValidaAckEnviaFormulario(NumSerie As String, QtdMensagem As Integer, ByRef DataInicio As Date) As Boolean
        Dim strSQL As String
        Dim blnValida As Boolean = False
        ' This local hides the field of the same name; the field is reached as Me.Qtd.
        Dim Qtd As Integer
        Dim ds As DataSet = Nothing

        Try
            strSQL = "SELECT COUNT(*) AS Qtd FROM Comunicacao.dbo.tbOutBoxStatus WITH (NOLOCK) WHERE (idComando = 116 OR idComando = 113) "
            strSQL = strSQL & "AND NumSerie = '" & Replace(NumSerie, "'", "''") & "' AND Status IN (3, 8, 9) AND idOutboxStatus > " & idOutboxStatus

            ds = CarregaDataset(strSQL)

            If ds.Tables(0).Rows(0)(0).ToString <> "" Then
                Qtd = CInt(ds.Tables(0).Rows(0)(0))
            End If

            If Me.Qtd <> Qtd Then
                Me.Qtd = Qtd
                QtdFormulario += 1
                DataInicio = Now

                Dim Retorno = "Macro " & Format(QtdFormulario, "00") & " de " & QtdMensagem & " Embarcada"
                Dim intTamLinha = Retorno.Length

                ' The text is padded so the line fits the star banners. For example "Macro 01 de 5
                ' Embarcada" has 23 characters and gets 73 spaces, which gives 100 characters with
                ' the borders.
                Retorno = "* " & Retorno & Space(96 - intTamLinha) & " *"
                AddItemLista(Retorno)

                ' Completion requires the count to equal exactly the expected number. Any lines
                ' not yet written, because one poll jumped by more than one, are written here.
                If Qtd = QtdMensagem Then
                    Do While QtdFormulario < QtdMensagem
                        QtdFormulario += 1
                        Dim Retorno2 = "Macro " & Format(QtdFormulario, "00") & " de " & QtdMensagem & " Embarcada"
                        Dim intTamLinha2 = Retorno2.Length

                        Retorno2 = "* " & Retorno2 & Space(96 - intTamLinha2) & " *"
                        AddItemLista(Retorno2)

                        Application.DoEvents()
                    Loop
                    FlagAguarda = False
                    blnValida = True
                End If
            Else
                ' No change since the last poll: only the first miss of a wait writes the
                ' "Embarcando" banner.
                If FlagAguarda = False Then
                    AddItemLista("****************************************************************************************************")
                    AddItemLista("*************************************** Embarcando Macro(s) ****************************************")
                    AddItemLista("****************************************************************************************************")
                    lstMensagens.TopIndex = lstMensagens.Items.Count - 1
                    FlagAguarda = True
                End If
            End If
        Catch ex As Exception
            blnErro = True
            blnValida = False
            MessageBox.Show("Ocorreu um erro no aguardo do ack do embarque de macros." & vbCrLf & "Erro: " & ex.Message & vbCr & "Em: " & ex.StackTrace, "Erro de Execução", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return blnValida
    End Function

    ''' <summary>
    ''' Any acknowledged outbox row for the group-change command newer than the baseline ends the
    ''' wait. The first miss writes the banner and returns False; later misses return the default
    ''' False.
    ''' </summary>
    Public Function ValidaAckTrocaGrupoFormulario(NumSerie As String) As Boolean
        Dim strSQL As String
        Dim ds As DataSet = Nothing

        Try
            strSQL = "SELECT idOutboxStatus, Status AS Qtd FROM Comunicacao.dbo.tbOutBoxStatus WITH (NOLOCK) WHERE idComando = 133 "
            strSQL = strSQL & "AND NumSerie = '" & Replace(NumSerie, "'", "''") & "' AND Status IN (3, 8, 9) AND idOutboxStatus > " & idOutboxStatus

            ds = CarregaDataset(strSQL)

            If Not IsNothing(ds) AndAlso ds.Tables(0).Rows.Count > 0 AndAlso ds.Tables(0).Rows(0)(0).ToString <> "" Then
                ' The progress caption is refreshed here because the group change is the last step
                ' for a vehicle.
                pnlProgresso.Text = "Embarcados: " & QtdVeiculo & " de " & QtdVeiculoTotal & " Veículo(s) Selecionado(s)"
                AddItemLista("")
                AddItemLista("****************************************************************************************************")
                AddItemLista("*********************************** Grupo de Macro(s) Ajustado *************************************")
                AddItemLista("****************************************************************************************************")
                AddItemLista("")
                lstMensagens.TopIndex = lstMensagens.Items.Count - 1
                FlagAguarda = False
                Return True
            Else
                If FlagAguarda = False Then
                    AddItemLista("")
                    AddItemLista("****************************************************************************************************")
                    AddItemLista("*********************************** Ajustando Grupo de Macro(s) ************************************")
                    AddItemLista("****************************************************************************************************")
                    lstMensagens.TopIndex = lstMensagens.Items.Count - 1
                    FlagAguarda = True
                    Return False
                End If
            End If
        Catch ex As Exception
            blnErro = True
            MessageBox.Show("Ocorreu um erro no aguardo do ack da troca do grupo das macros." & vbCrLf & "Erro: " & ex.Message & vbCr & "Em: " & ex.StackTrace, "Erro de Execução", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Reads how many forms the group holds, asks the service to send them, then either waits for
    ''' the device's acknowledgements and a group change or, for other models, writes the progress
    ''' lines at once.
    ''' </summary>
    Private Sub EnviaFormulario(ByVal idEquipamento As String, NumSerie As String, Frota As String, Placa As String, Modelo As String)
        Dim strRetorno As String
        Dim serviceFormulario As New command_manager.Command_Manager()
        Dim Tipo As Integer = 0
        Dim x As Integer
        Dim ds As DataSet
        Dim DataInicio As DateTime

        Try
            ' Tipo, the expected form count, stays 0 when the query returns null.
            ds = CarregaDataset("Qry_Dalredex_EnviaFormulario_RetornaQtdeFormularios " & CStr(cmbGrupo.EditValue))

            If Not IsNothing(ds) AndAlso ds.Tables(0).Rows(0)(0).ToString <> "" Then
                Tipo = CInt(ds.Tables(0).Rows(0)(0).ToString)

            End If

            serviceFormulario.Proxy = RetornaProxy()
            strRetorno = serviceFormulario.EnviaFormularios(Usuario, strSenha, idEquipamento, "3", CStr(cmbGrupo.EditValue)) 'Versão 3 de formularios

            ' As in LimpaFormulario, success depends on an exact match of the response text.
            If strRetorno = "Formulários Enviados ao Gateway com Sucesso!" Then

                ' The model comparison ignores case because both sides are uppercased.
                If Modelo.ToUpper = "S300" Or Modelo.ToUpper = "S300 PLUS" Then
                    'Aguarda ack de envio de formulário
                    Dim blnRet As Boolean = False
                    DataInicio = Now
                    ' Resetting the field count means the first poll compares against 0.
                    Me.Qtd = 0

                    ' DataInicio is passed ByRef, so each new acknowledgement restarts the
                    ' 180-second window; the wait ends only after 180 seconds without progress, on
                    ' completion, or on cancel.
                    Do While blnCancela = False AndAlso (blnRet = False And Now.Subtract(DataInicio).TotalSeconds < 180)
                        blnRet = ValidaAckEnviaFormulario(NumSerie, Tipo, DataInicio)

                        Thread.Sleep(250)
                        Application.DoEvents()
                    Loop

                    If blnRet = False Then
                        AddItemLista("Macros não embarcadas para o veículo: " & Frota & " " & Placa & " - Motivo: Timeout na resposta dos comandos")
                    End If

                    lstMensagens.TopIndex = lstMensagens.Items.Count - 1
                    'Altera grupo do formulário
                    serviceFormulario.AlteraGrupoFormularios(Usuario, strSenha, idEquipamento, "1", "3") 'Versão 3 de formularios

                    ' The baseline is read again after the group-change request, and
                    ' ValidaAckTrocaGrupoFormulario only matches rows above it.
                    idOutboxStatus = RetornaIdOutboxStatus(NumSerie)

                    'Aguarda ack de troca de grupo
                    blnRet = False
                    DataInicio = Now

                    Do While (blnCancela = False AndAlso blnRet = False) And Now.Subtract(DataInicio).TotalSeconds < 180
                        blnRet = ValidaAckTrocaGrupoFormulario(NumSerie)

                        Thread.Sleep(250)
                        Application.DoEvents()
                    Loop


                Else
                    ' No acknowledgement polling for these models: one line per form is written at
                    ' once, and none when Tipo is 0.
                    For x = 1 To Tipo
                        Dim Retorno = "Macro " & Format(x, "00") & " de " & Tipo & " Embarcada"
                        Dim intTamLinha = Retorno.Length

                        Retorno = "* " & Retorno & Space(96 - intTamLinha) & " *"
                        AddItemLista(Retorno)
                        lstMensagens.TopIndex = lstMensagens.Items.Count - 1
                    Next

                End If
                MessageBox.Show("Macros embarcadas com sucesso!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Reset only on the success path, before the next vehicle's wait starts counting.
                QtdFormulario = 0
            Else
                blnErro = True
                ' The "1|" prefix is removed from the service response in the logged reason.
                AddItemLista("Macros não embarcadas para o veículo: " & Frota & " " & Placa & " - Motivo: " & strRetorno.Replace("1|", ""))
            End If
        Catch ex As Exception
            blnErro = True
            MessageBox.Show("Ocorreu um erro no embarque das macros." & vbCrLf & "Erro: " & ex.Message & vbCr & "Em: " & ex.StackTrace, "Erro de Execução", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Processes the selected rows one after another on the UI thread: baselines, association,
    ''' optional erase, fresh baselines, send, then a log entry.
    ''' </summary>
    Private Sub cmdEmbarcar_Click(sender As Object, e As EventArgs) Handles cmdEmbarcar.Click
        Dim selectedRows As Integer() = grdVeiculos.GetSelectedRows()

        If selectedRows.Count > 0 Then
            If MessageBox.Show("Deseja embarcar as macros nos veículos selecionados?", "Embarcar Macros", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                blnErro = False
                FlagAguarda = False
                ' While both buttons are disabled, the cancel button treats a send as running and
                ' F5 is ignored.
                cmdAtualizar.Enabled = False
                cmdEmbarcar.Enabled = False
                QtdVeiculoTotal = selectedRows.Count
                ' QtdVeiculo is 0 here because the previous run reset it.
                pnlProgresso.Text = "Embarcados: " & QtdVeiculo & " de " & QtdVeiculoTotal & " Veículo(s) Selecionado(s)"

                Try
                    lstMensagens.Items.Clear()
                    Dim contador As Integer = 0
                    Dim serv As New command_manager.Command_Manager()

                    strSenha = SenhaUsuario

                    Dim x As Integer = (selectedRows.Count - 1)
                    For contador = 0 To x
                        QtdVeiculo += 1
                        ' Each selected row index is mapped to its vehicle id, which drives the
                        ' equipment lookup and the log entries.
                        stridVeiculo = grdVeiculos.GetRowCellValue(selectedRows(contador), "idVeiculo").ToString
                        Dim dadosEqpto As Estrutura_Dados.DadosEquipamento = RetornaDadosEquipamento(stridVeiculo)
                        pnlProgresso.Text = "Embarcados: " & QtdVeiculo & " de " & QtdVeiculoTotal & " Veículo(s) Selecionado(s)"

                        ' Baselines are taken before any command is sent to this device.
                        idInboxStatus = RetornaIdInboxStatus(dadosEqpto.strNumSerie)
                        idOutboxStatus = RetornaIdOutboxStatus(dadosEqpto.strNumSerie)

                        'Chamada para ajuste na tabela 'tbEquipamentoFormulario'
                        Call VerificaAssociacaoFormularioEquipamento(dadosEqpto.strIdEquipamento, cmbGrupo.EditValue)
                        ' Each vehicle's block in the message list starts with its fleet number
                        ' and plate.
                        AddItemLista("Veículo: " & grdVeiculos.GetRowCellValue(selectedRows(contador), "Frota").ToString & " - " & grdVeiculos.GetRowCellValue(selectedRows(contador), "Placa").ToString)
                        AddItemLista("****************************************************************************************************")
                        lstMensagens.TopIndex = lstMensagens.Items.Count - 1

                        ' Only these two models, compared case-insensitively, go through the erase
                        ' step.
                        If dadosEqpto.strModelo.ToUpper = "S300" Or dadosEqpto.strModelo.ToUpper = "S300 PLUS" Then
                            Call LimpaFormulario(dadosEqpto.strIdEquipamento, dadosEqpto.strNumSerie)
                        End If

                        ' Baselines are read again after the erase, so the send wait does not
                        ' count rows produced by the erase.
                        idInboxStatus = RetornaIdInboxStatus(dadosEqpto.strNumSerie)
                        idOutboxStatus = RetornaIdOutboxStatus(dadosEqpto.strNumSerie)

                        Call EnviaFormulario(dadosEqpto.strIdEquipamento, dadosEqpto.strNumSerie, grdVeiculos.GetRowCellValue(selectedRows(contador), "Frota").ToString, grdVeiculos.GetRowCellValue(selectedRows(contador), "Placa").ToString, dadosEqpto.strModelo)

                        ' Logged after each vehicle, including after a rejected send, because
                        ' EnviaFormulario handles its own errors.
                        Call GravaLog("Macro Embarcada", stridVeiculo)
                    Next

                Catch ex As Exception
                    ' An exception here ends the loop, so the remaining selected vehicles are not
                    ' processed.
                    Call GravaLog(ex.Message, stridVeiculo)
                    blnErro = True
                    MessageBox.Show("Ocorreu um erro no embarque das macros." & vbCrLf & "Erro: " & ex.Message, "Erro de Execução", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

                ' The loop does not test blnCancela itself. After a cancel, the remaining vehicles
                ' still go through their steps, but every wait exits at once.
                If blnCancela = True Then
                    AddItemLista("****************************************************************************************************")
                    AddItemLista("********************************* Embarque de Macros Cancelado *************************************")
                    AddItemLista("****************************************************************************************************")
                    lstMensagens.TopIndex = lstMensagens.Items.Count - 1
                    Call GravaLog("Embarque Cancelado", stridVeiculo)
                End If

                cmdAtualizar.Enabled = True
                cmdEmbarcar.Enabled = True

                ' Counters and the cancel flag are reset so the next run starts from zero.
                QtdVeiculo = 0
                blnCancela = False
            End If
        Else
            MessageBox.Show("Não há veículos selecionados. Por favor verifique e tente novamente.", "Embarcar Itens do PGR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        ' The grid is reloaded after every click, including when nothing was selected or the user
        ' answered No.
        Call Atualizar()
    End Sub

    Private Sub GravaLog(msgRetorno As String, idVeiculo As String)
        Dim strSQL As String = ""

        ' idUsuario and idVeiculo go in unquoted. Logging errors are swallowed.
        strSQL = "InsLogEmbarqueMacros " & idUsuario & ", " & idVeiculo
        ' The time is written as yyyyMMdd with the invariant culture, a format SQL Server reads
        ' the same way under any language setting.
        strSQL = strSQL & ", '" & DateTime.Now.ToString("yyyyMMdd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "', '" & Replace(msgRetorno, "'", "''") & "', 0"

        Try
            ExecutaSQL(strSQL, Nothing)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbCancelar_Click(sender As Object, e As EventArgs) Handles cmbCancelar.Click
        ' An enabled send button means no run is active, so the form just closes; during a run the
        ' button only sets the cancel flag after confirmation.
        If cmdEmbarcar.Enabled = True Then
            Me.Close()
        Else
            If MessageBox.Show("Deseja cancelar o embarque das macros?" & Chr(13) & "Ao cancelar este processo durante o seu andamento pode acarretar em problemas na utilização do teclado!", "Cancelamento de Envio", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                blnCancela = True
            End If
        End If
    End Sub

    Private Sub frmEmbarcarMacros_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 refreshes only when the refresh button is enabled, that is, outside a send run.
        If e.KeyCode = Keys.F5 AndAlso cmdAtualizar.Enabled Then
            Call Atualizar()
        End If
        ' F11 switches between maximized and normal, and does nothing while the form is minimized.
        If e.KeyCode = Keys.F11 Then
            If Me.WindowState = FormWindowState.Minimized Then
                Exit Sub
            Else
                If Me.WindowState <> FormWindowState.Maximized Then
                    Me.WindowState = FormWindowState.Maximized
                Else
                    Me.WindowState = FormWindowState.Normal
                End If
            End If
        End If
    End Sub

End Class
