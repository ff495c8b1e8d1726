' Maintains speed alert records: it lists them in a grid loaded on a background worker, and
' creates, edits or deletes them by sending stored procedure calls built as SQL text. The
' overridden NovoRegistro, EditarRegistro, SalvarRegistro and ExcluirRegistro drive the flow.
' LimpaCampos resets the editors, CarregaDados fills them from the focused row's idSistema, and
' SalvarRegistro reads them back. The fields blnEditar, idOrganizacaoRegistro and dtInicio carry
' state between these steps, so the row focused when editing starts must still be focused at save.
' Each successful save or delete ends with Atualizar, the same call made when the form is shown.
Imports System.Data.SqlClient

Public Class frmAlertaVelocidade

    ''' <summary>
    ''' True while editing an existing record. It makes SalvarRegistro use the update procedure
    ''' instead of insert, and stops LimpaCampos from resetting the editors that CarregaDados then
    ''' fills.
    ''' </summary>
    Private blnEditar As Boolean
    ''' <summary>
    ''' Rebuilt on the worker thread in bgwGrid_DoWork and read on completion, so every load gets a
    ''' fresh table.
    ''' </summary>
    Private dTable As dsCadAlertaVelocidadeGridPrincipal.Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGridDataTable
    ''' <summary>
    ''' Organization of the record being saved, sent as the first procedure argument. It is "0" for
    ''' new records and taken from the loaded row when editing.
    ''' </summary>
    Private idOrganizacaoRegistro As String = "0"
    ''' <summary>
    ''' Start date, held in a field because no editor shows it. New records get Now; an edited
    ''' record keeps the start it was loaded with.
    ''' </summary>
    Private dtInicio As DateTime

    Private Sub frmAlertaVelocidade_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Atualizar()
    End Sub


#Region "GRID"

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        Dim lngIdOrganizacao As Long

        ' Internal users send 0 as organization and other users send their own idOrganizacao. A
        ' non-numeric value makes CLng throw, which arrives as e.Error.
        If FlagUsuarioInterno Then lngIdOrganizacao = 0 Else lngIdOrganizacao = CLng(idOrganizacao)

        dTable = New dsCadAlertaVelocidadeGridPrincipal.Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGridDataTable
        Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGridTableAdapter.Fill(dTable, lngIdOrganizacao, CLng(idUsuario), 0)
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On failure only the progress panel is hidden; on success the freshly filled table goes
        ' to CarregaGrid.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os registros: " & e.Error.Message, "Alerta de Velocidade", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgpProgresso.Visible = False
            Exit Sub
        End If
        CarregaGrid(dTable)
    End Sub
#End Region

#Region "DADO CADASTRO"

    Public Overrides Sub EditarRegistro()
        blnEditar = True

        ' LimpaCampos runs first so the combos are refilled before CarregaDados assigns their
        ' values. With blnEditar True, it skips the defaults that CarregaDados would overwrite
        ' anyway.
        LimpaCampos()
        CarregaDados(grdRegistro.GetFocusedDataRow()("idSistema").ToString())
    End Sub


    Public Overrides Sub ExcluirRegistro()
        If (MessageBox.Show("Deseja excluir o alerta de velocidade de '" & grdRegistro.GetFocusedDataRow()("Velocidade").ToString() & "'?", "Excluir Alerta de Velocidade", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then
            Try
                ' The row id and user id are appended as text arguments. Any exception shows only
                ' a generic message, and the grid is then not reloaded.
                Call DB.ExecutaSQL("Upd_Dalredex_Cadastro_Alerta_Velocidade_ApagaRegistro " & grdRegistro.GetFocusedDataRow()("idSistema").ToString() & "," & idUsuario, Nothing)

                MessageBox.Show("Registro excluído com sucesso.", "Excluir Alerta de Velocidade", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If
    End Sub


    Public Overrides Function SalvarRegistro() As Boolean
        Dim rSQL As String = ""
        Dim smsg As String = ""

        Try

            ' A failed validation returns False without a message box; the errors appear beside
            ' the fields instead.
            If ValidaDados() = False Then Return False

            If blnEditar = False Then
                rSQL = "Ins_Dalredex_Cadastro_Alerta_Velocidade "
                smsg = "Registro cadastrado com sucesso."
            Else
                rSQL = "Upd_Dalredex_Cadastro_Alerta_Velocidade_AtualizaRegistro " & grdRegistro.GetFocusedDataRow()("idSistema").ToString() & ","
                smsg = "Registro atualizado com sucesso."
            End If

            ' Argument order after the id: organization, client or null, start, end, speed, email,
            ' generation type, user.
            rSQL = rSQL & idOrganizacaoRegistro & ", "

            If cmbCliente.EditValue Is Nothing Then
                rSQL = rSQL & "null, '"
            Else
                rSQL = rSQL & cmbCliente.EditValue.ToString & ", '"
            End If

            ' Duration "0" sends the fixed date pair that CarregaDados later recognises to select
            ' duration 0 again.
            If cmbDuracao.EditValue.ToString = "0" Then
                rSQL = rSQL & "01/01/1900 00:00:00','31/12/9999 00:00:00', "
            Else
                ' Both dates are written day first, then month, with a 24-hour time. The server
                ' must read them in that order.
                rSQL = rSQL & Format(dtInicio, "dd/MM/yyyy HH:mm:ss") & "','" & Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss") & "', "
            End If

            rSQL = rSQL & speVelocidade.Value.ToString() & ", '"
            ' Single quotes are doubled so the email stays one SQL literal; for example, a'b is
            ' sent as a''b.
            rSQL = rSQL & txtEmail.Text.Replace("'", "''") & "', "
            rSQL = rSQL & cmbGerarAlerta.EditValue.ToString() & ", "
            rSQL = rSQL & idUsuario

            Call DB.ExecutaSQL(rSQL, Nothing)

            MessageBox.Show(smsg, "Salvar Alerta de Velocidade", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Atualizar()
        Catch ex2 As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Alerta de Velocidade", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Return True
    End Function


    Public Overrides Sub NovoRegistro()
        blnEditar = False
        LimpaCampos()
    End Sub


    Private Sub LimpaCampos()
        idOrganizacaoRegistro = "0"

        ' All three combos are refilled on every new or edit, before any value is assigned to
        ' them.
        PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        PreencheComboDevExpress(cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)
        PreencheComboDevExpress(cmbGerarAlerta, "Qry_Dalredex_Cadastro_Geral_RetornaTipoGeracaoAlerta", "Tipo", "idGeracao", True, False)

        ' Only new records get defaults. Setting cmbDuracao to 0 fires its change handler, which
        ' hides the end date.
        If blnEditar = False Then
            cmbDuracao.EditValue = 0

            dtInicio = Date.Now
            dtFim.DateTime = Date.Now

            txtEmail.Text = ""
            cmbGerarAlerta.EditValue = 0

        End If

        ' Error markers from an earlier ValidaDados call are cleared in both modes.
        txtEmail.ErrorIcon = Nothing
        txtEmail.ErrorText = ""

        dtFim.ErrorIcon = Nothing
        dtFim.ErrorText = ""

        cmbCliente.Focus()
    End Sub


    Private Function ValidaDados() As Boolean
        Dim blnRetorno As Boolean = True

        ' An empty email is accepted; only non-empty text is checked.
        If txtEmail.Text <> "" Then
            If Not Main.ValidaEmail(txtEmail.Text) Then
                txtEmail.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtEmail.ErrorText = "O campo E-MAIL possui valor inválido!"

                blnRetorno = False
            End If
        End If

        ' The end date is checked only while visible, that is, for a bounded duration. It must not
        ' be earlier than the current moment, to the second.
        If dtFim.Visible = True Then
            If dtFim.DateTime.Subtract(Date.Now).TotalSeconds < 0 Then
                dtFim.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                dtFim.ErrorText = "O campo DATA DE FIM deve conter uma data superior ao dia atual!"

                blnRetorno = False
            End If
        End If

        Return blnRetorno
    End Function


    Private Sub CarregaDados(ByVal idAlertaVelocidade As String)
        Dim rSQL As String = "Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaDados " & idAlertaVelocidade

        Try
            Using conn As New SqlConnection(strConexao)

                conn.Open()
                Using comm As New SqlCommand(rSQL, conn)
                    ' CloseConnection ties closing the connection to disposing the reader; the
                    ' outer Using disposes it as well.
                    Using Reader As SqlDataReader = comm.ExecuteReader(CommandBehavior.CloseConnection)
                        ' With no row returned, the editors keep what LimpaCampos left, and
                        ' idOrganizacaoRegistro stays "0".
                        If Reader.HasRows Then
                            Reader.Read()

                            idOrganizacaoRegistro = Reader("idOrganizacao").ToString()

                            If IsDBNull(Reader("idCliente")) Then
                                cmbCliente.EditValue = Nothing
                            Else
                                cmbCliente.EditValue = CLng(Reader("idCliente"))
                            End If

                            dtInicio = CDate(Reader("DataInicio"))
                            ' Both fixed dates must match for duration 0; any other pair selects
                            ' duration 1.
                            If (Format(dtInicio, "dd/MM/yyyy HH:mm:ss") = "01/01/1900 00:00:00") And (Format(CDate(Reader("DataFim")), "dd/MM/yyyy HH:mm:ss") = "31/12/9999 00:00:00") Then
                                cmbDuracao.EditValue = 0
                            Else
                                cmbDuracao.EditValue = 1
                            End If

                            ' Set after cmbDuracao because switching it to 1 fires the change
                            ' handler, which resets dtFim to Now. Assigning here keeps the stored
                            ' end date.
                            dtFim.DateTime = CDate(Reader("DataFim"))

                            txtEmail.Text = Reader("Email").ToString()

                            speVelocidade.Value = CDec(Reader("Velocidade"))
                            cmbGerarAlerta.EditValue = Reader("FlagEvento").ToString()

                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Dim strError As String = "Erro: " & ex.Message
            MessageBox.Show("Erro ao carregar os dados do registro. " & strError, "Alerta de Velocidade", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    Private Sub cmbDuracao_EditValueChanged(sender As Object, e As EventArgs) Handles cmbDuracao.EditValueChanged
        ' CBool turns 0 or Nothing into False, which hides the end date. Any nonzero value shows
        ' the end date and resets it to Now.
        If CBool(cmbDuracao.EditValue) = True Then
            lblDataFim.Visible = True
            dtFim.Visible = True
            dtFim.DateTime = Date.Now
        Else
            lblDataFim.Visible = False
            dtFim.Visible = False
        End If
    End Sub

End Class
