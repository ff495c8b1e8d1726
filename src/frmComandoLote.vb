''' <summary>
''' A form for creating, editing and deleting batch vehicle commands for the current user. When the
''' form is shown it calls Atualizar, and a background worker fills the grid table off the UI thread
''' and hands it to CarregaGrid. Choosing a client reloads the selectable vehicle grid for that
''' client, and choosing a command enables and resets the two schedule editors. Saving validates the
''' times and the vehicle selection, then sends one stored-procedure call built as text. blnEditar
''' chooses insert or update, and the focused row of grdRegistro supplies the id for both update and
''' delete.
''' </summary>
Public Class frmComandoLote

    ''' <summary>
    ''' Set to False by NovoRegistro; SalvarRegistro inserts while it is False and otherwise updates
    ''' the focused row of grdRegistro.
    ''' </summary>
    Dim blnEditar As Boolean

    Private Sub frmComandoLote_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Me.Scroll
        ' ControleAcesso is called with the form caption, the external IP and the user id on every
        ' scroll event.
        ControleAcesso(Me.Text, strIPExterno, idUsuario)
    End Sub

    Private Sub frmComandoAgendado_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Atualizar()
    End Sub

    ''' <summary>
    ''' Shared by the worker's two handlers: it is created and filled in DoWork on the worker
    ''' thread, then read in RunWorkerCompleted on the UI thread.
    ''' </summary>
    Dim dTable As dsOperComandoLoteRetornaGrid.Qry_Dalredex_Operacao_ComandoLote_RetornaGridDataTable
    Private Sub BgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        dTable = New dsOperComandoLoteRetornaGrid.Qry_Dalredex_Operacao_ComandoLote_RetornaGridDataTable
        ' A new table is created on each run, so rows from an earlier load are never merged in; an
        ' exception here reaches RunWorkerCompleted as e.Error.
        Qry_Dalredex_Operacao_ComandoLote_RetornaGridTableAdapter.Fill(dTable, CLng(idUsuario))
    End Sub
    Private Sub BgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On failure the progress indicator is hidden and CarregaGrid is skipped, so the grid
        ' keeps its previous rows.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os registros: " & e.Error.Message, "Comando em Lote", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgpProgresso.Visible = False
            Exit Sub
        End If
        CarregaGrid(dTable)
    End Sub

    Public Overrides Sub ExcluirRegistro()
        ' The prompt names the focused row's command and plate, and Button2 (No) is the default,
        ' so pressing Enter does not delete.
        If MessageBox.Show("Deseja excluir o comando '" & grdRegistro.GetFocusedDataRow.Item("Comando").ToString & "' para o veículo '" & grdRegistro.GetFocusedDataRow.Item("Placa").ToString & "'?", "Excluir Comando em Lote", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                ' idSistema goes through CLng before being placed in the SQL text; for idSistema
                ' 42 and user 5 the call is "Upd_Dalredex_Operacao_ComandoLote_ApagaRegistro
                ' 42,5".
                ExecutaSQL("Upd_Dalredex_Operacao_ComandoLote_ApagaRegistro " & CLng(grdRegistro.GetFocusedDataRow.Item("idSistema").ToString).ToString & "," & idUsuario, Nothing)
                MessageBox.Show("Registro excluído com sucesso.", "Excluir Comando em Lote", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Atualizar()
            Catch ex As Exception
                ' On failure no details are shown and the grid is not refreshed.
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If
    End Sub

    Public Overrides Function SalvarRegistro() As Boolean
        Dim strSQL As String = ""
        Dim strMSG As String = ""
        Try
            ' A Return inside the Try still runs the Finally block, so the cursor is reset to the
            ' arrow on every exit path.
            If ValidaDados() = False Then Return False

            Me.Cursor = Cursors.WaitCursor

            ' The insert name ends with a space and the update name ends with "idSistema,", so the
            ' shared argument list appended next fits either call.
            If blnEditar = False Then
                strSQL = "Ins_Dalredex_Operacao_ComandoLote "
                strMSG = "Registro cadastrado com sucesso."
            Else
                strSQL = "Upd_Dalredex_Operacao_ComandoLote_AtualizaRegistro " & CLng(grdRegistro.GetFocusedDataRow.Item("idSistema").ToString).ToString & ","
                strMSG = "Registro atualizado com sucesso."
            End If

            ' The arguments are the user id, the client id, then the command text in quotes, with
            ' single quotes doubled so a quote cannot end the SQL literal.
            strSQL &= idUsuario & ", " &
                      CLng(cmbCliente.EditValue.ToString).ToString &
                      ", '" & cmbComando.Text.Replace("'", "''")

            ' Only the two commands that schedule a block send the block time; every other command
            ' sends SQL NULL. Each branch closes the command literal and opens the quote for the
            ' unblock time.
            Select Case cmbComando.Text
                Case "Bloqueio Agendado", "Bloqueio e Desbloqueio Agendado"
                    strSQL &= "', '" & dtAgendBloqueio.DateTime.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', '"
                Case Else
                    strSQL &= "', NULL,'"
            End Select

            ' The unblock time is sent for every command, formatted with the invariant culture so
            ' the text does not depend on the machine's locale.
            strSQL &= dtAgendDesbloqueio.DateTime.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', '"

            Dim strSelecionado As String = ""
            ' GetSelectedRows returns view row handles, and GetDataRow maps each handle to its
            ' data row.
            For intI As Integer = 0 To grdViewVeiculoCadComandoAgendado.GetSelectedRows.Length - 1
                Dim row As DataRow = grdViewVeiculoCadComandoAgendado.GetDataRow(grdViewVeiculoCadComandoAgendado.GetSelectedRows(intI))

                ' Each id is followed by ";", so vehicles 3 and 7 produce "3;7;" as the last
                ' quoted argument, for example "Ins_Dalredex_Operacao_ComandoLote 5, 12, 'Bloqueio
                ' Agendado', '<block>', '<unblock>', '3;7;'".
                strSelecionado &= CLng(row.Item("idVeiculo").ToString).ToString & ";"
            Next

            strSQL &= strSelecionado & "'"

            ExecutaSQL(strSQL, Nothing)
            MessageBox.Show(strMSG, "Salvar Comando em Lote", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            ' The grid is refreshed only after the call succeeds; any exception returns False with
            ' a generic message.
            Atualizar()
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar o Comando em Lote", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

        Return True
    End Function

    Public Overrides Sub NovoRegistro()
        blnEditar = False
        LimpaCampos()
    End Sub

    Private Sub LimpaCampos()
        lblCamposObrigatorios.Visible = True

        ' Each combo is queried only while it has no rows, so repeated new records reuse the
        ' loaded lists; the client list is filtered by the user id.
        If cmbCliente.Properties.View.RowCount = 0 Then PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 0", "Cliente", "idCliente", True, False)
        If cmbComando.Properties.View.RowCount = 0 Then PreencheComboDevExpress(cmbComando, "Qry_Dalredex_Operacao_ComandoLote_RetornaComandoLote", "ItemLista", "idConteudoAuxiliar", True, False)

        cmbCliente.Focus()
    End Sub

    Private Function ValidaDados() As Boolean
        Dim blnSucesso As Boolean = True

        Select Case cmbComando.Text
            Case "Bloqueio Agendado", "Bloqueio e Desbloqueio Agendado"
                ' The block time must be later than the current time, and it is checked only while
                ' its editor is visible. Errors are shown as an icon on the editor rather than in
                ' a message box.
                If dtAgendBloqueio.Visible = True AndAlso dtAgendBloqueio.DateTime.Subtract(Date.Now).TotalSeconds < 0 Then
                    dtAgendBloqueio.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                    dtAgendBloqueio.ErrorText = "O campo BLOQUEAR APÓS deve conter uma data superior a data atual!"
                    Return False
                End If
            Case Else
                ' For every other command only the unblock time is checked, and only while its
                ' editor is enabled or no command is chosen.
                If dtAgendDesbloqueio.Enabled = True OrElse cmbComando.EditValue Is Nothing Then
                    If dtAgendDesbloqueio.DateTime.Subtract(Date.Now).TotalSeconds < 0 Then
                        dtAgendDesbloqueio.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                        dtAgendDesbloqueio.ErrorText = "O campo DESBLOUEAR APÓS deve conter uma data superior a data atual!"
                        Return False
                    End If
                End If
        End Select

        ' The vehicle check runs only after the time checks pass, and unlike them it reports
        ' through a message box.
        If grdViewVeiculoCadComandoAgendado.SelectedRowsCount = 0 Then
            MessageBox.Show("É necessário selecionar pelo menos 1 veículo!", "Erro ao Salvar Comando em Lote", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return blnSucesso
    End Function

    Private Sub CmbCliente_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCliente.EditValueChanged
        ' When the value is empty or the text "Selecione", the vehicle grid is not reloaded.
        If cmbCliente.EditValue IsNot Nothing AndAlso cmbCliente.EditValue.ToString <> "Selecione" Then CarregaGridVeiculoRelatorio()
    End Sub

    ''' <summary>
    ''' Holds the vehicle table currently bound to the selection grid; it is replaced on each client
    ''' change.
    ''' </summary>
    Dim dTableCad As dsOperComandoLoteRetornaVeiculoSemComando.Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComandoDataTable

    Private Sub CarregaGridVeiculoRelatorio()
        Try
            ' The table is filled as a local first, so dTableCad and the grid switch over only
            ' after a successful fill.
            Dim DadoCad As New dsOperComandoLoteRetornaVeiculoSemComando.Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComandoDataTable
            Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComandoTableAdapter.Fill(DadoCad, CLng(idUsuario), CLng(cmbCliente.EditValue.ToString))

            dTableCad = DadoCad
            grdGridVeiculoCadComandoAgendado.DataSource = dTableCad

            ' Adds a count footer to the first column, for example "Registros: 12"; Clear runs
            ' before Add so that reloads do not stack summaries.
            Dim item As DevExpress.XtraGrid.GridColumnSummaryItem = New DevExpress.XtraGrid.GridColumnSummaryItem _
                    (DevExpress.Data.SummaryItemType.Count, grdViewVeiculoCadComandoAgendado.Columns(0).Name, "Registros: {0}")
            grdViewVeiculoCadComandoAgendado.Columns(0).Summary.Clear()
            grdViewVeiculoCadComandoAgendado.Columns(0).Summary.Add(item)
        Catch ex As Exception
            ' The grid is emptied so the previous client's vehicles cannot be saved for this client.
            grdGridVeiculoCadComandoAgendado.DataSource = Nothing
            MessageBox.Show("Erro ao carregar os veículos: " & ex.Message, "Comando em Lote", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CmbComando_EditValueChanged(sender As Object, e As EventArgs) Handles cmbComando.EditValueChanged
        ' Enabled editors are reset to Now and disabled ones to Nothing. Because ValidaDados
        ' rejects times earlier than the current time, an untouched value of Now fails by the time
        ' the user saves, so the user must set a later time.
        Select Case cmbComando.Text
            Case "Bloqueio Agendado"
                dtAgendBloqueio.Enabled = True
                dtAgendBloqueio.DateTime = Now

                dtAgendDesbloqueio.Enabled = False
                dtAgendDesbloqueio.DateTime = Nothing
            ' This command enables only the unblock time.
            Case "Bloqueio c/ Desbloqueio Agendado"
                dtAgendBloqueio.Enabled = False
                dtAgendBloqueio.DateTime = Nothing

                dtAgendDesbloqueio.Enabled = True
                dtAgendDesbloqueio.DateTime = Now
            Case "Bloqueio e Desbloqueio Agendado"
                dtAgendBloqueio.Enabled = True
                dtAgendBloqueio.DateTime = Now

                dtAgendDesbloqueio.Enabled = True
                dtAgendDesbloqueio.DateTime = Now
            ' Any other command, or none, disables both editors.
            Case Else
                dtAgendBloqueio.Enabled = False
                dtAgendBloqueio.DateTime = Nothing

                dtAgendDesbloqueio.Enabled = False
                dtAgendDesbloqueio.DateTime = Nothing
        End Select
    End Sub

End Class
