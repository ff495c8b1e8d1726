Imports System.Data.SqlClient

Public Class frmAlertaSensor

    ''' <summary>
    ''' True while the fields hold an existing record (set by EditarRegistro) and False for a new
    ''' one (set by NovoRegistro). SalvarRegistro uses it to choose between the update and insert
    ''' procedures. LimpaCampos resets the field values only when it is False.
    ''' </summary>
    Private blnEditar As Boolean

    ''' <summary>
    ''' Filled on the worker thread in bgwGrid_DoWork and passed to CarregaGrid in
    ''' RunWorkerCompleted. A new table is created on every run, so a reload never adds to the
    ''' previous rows.
    ''' </summary>
    Private dTable As dsCadAlertaSensorGridPrincipal.Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridDataTable

    ''' <summary>
    ''' Kept as text because it is concatenated straight into the save command. LimpaCampos sets it
    ''' to "0" and CarregaDados replaces it with the loaded record's organisation, so an edit keeps
    ''' the record's original organisation.
    ''' </summary>
    Private idOrganizacaoRegistro As String
    ''' <summary>
    ''' Start of the alert window; no control shows it. A new record takes the moment LimpaCampos
    ''' ran, and an edited record keeps the value read in CarregaDados.
    ''' </summary>
    Private dtInicio As Date

    '******************************************************************************************************************
    '*** PARTE IMPORTANTE
    '*** PREENCHIMENTO DO GRID
    '******************************************************************************************************************

    Private Sub frmAlertaSensor_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        'carrega registros nos grids
        Atualizar()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so it only fills dTable and touches no controls. Any exception
    ''' thrown here reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork

        'define qual id usar para pegar os registro
        'se for interno, entao idOrganizacao = 0 (pega todos os registros)
        'se for normal, entao idOrganizacao = Main.idorganizacao (pega registros da propria organizacao)
        Dim idOrganizacao As Long

        If Main.FlagUsuarioInterno Then
            idOrganizacao = 0
        Else
            idOrganizacao = Main.idOrganizacao
        End If

        dTable = New dsCadAlertaSensorGridPrincipal.Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridDataTable()
        ' Arguments are passed in order: the organisation filter chosen above, the current user,
        ' and 0.
        Me.Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridTableAdapter.Fill(dTable, idOrganizacao, Main.idUsuario, 0)

    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On failure only pgpProgresso is hidden and CarregaGrid is skipped, so the grid keeps
        ' whatever it showed before.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os registros: " & e.Error.Message, "Alerta de Sensor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.pgpProgresso.Visible = False
            Exit Sub
        End If
        ' Back on the UI thread here, which is why the table is bound to the grid in this handler
        ' and not in DoWork.
        CarregaGrid(dTable)

    End Sub

    '******************************************************************************************************************
    '*** FIM DA PARTE IMPORTANTE
    '*** PREENCHIMENTO DO GRID
    '******************************************************************************************************************


    '******************************************************************************************************************
    '*** PARTE IMPORTANTE
    '*** CADASTROS, EDIÇÕES E EXCLUSÕES
    '******************************************************************************************************************

    Public Overrides Sub EditarRegistro()
        ' The flag is set before LimpaCampos so that the value reset is skipped. CarregaDados then
        ' fills the fields from the focused row's idSistema.
        blnEditar = True
        LimpaCampos()
        CarregaDados(grdRegistro.GetFocusedDataRow.Item("idSistema").ToString())
    End Sub

    Public Overrides Sub ExcluirRegistro()

        ' The default button is Button2 (No), so pressing Enter does not delete.
        If MessageBox.Show("Deseja excluir o alerta do sensor '" & grdRegistro.GetFocusedDataRow.Item("Sensor").ToString & "'?", "Excluir Alerta de Sensor", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
            'Exclui Registro
            Try

                ' Passes the focused row's idSistema and the current user id as comma-separated
                ' arguments. Any failure falls to the catch, which shows a generic message and
                ' does not reload.
                DB.ExecutaSQL("Upd_Dalredex_Cadastro_Alerta_Sensor_ApagaRegistro " & grdRegistro.GetFocusedDataRow.Item("idSistema").ToString() & "," & Main.idUsuario, Nothing)
                MessageBox.Show("Registro excluído com sucesso.", "Excluir Alerta de Sensor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns False if validation fails or the command throws, and True only after the command has
    ''' run. Arguments are appended in a fixed order: organisation, client, sensor, start, end, on
    ''' flag, off flag, email, alert type, user. That order must match the procedure's parameters.
    ''' </summary>
    Public Overrides Function SalvarRegistro() As Boolean

        Dim strComandoSQL As String = ""
        Dim strMensagem As String = ""

        Try
            If Not ValidaDados() Then
                SalvarRegistro = False
                Exit Function
            End If

            If blnEditar = False Then
                strComandoSQL = "Ins_Dalredex_Cadastro_Alerta_Sensor "
                strMensagem = "Registro cadastrado com sucesso."
            Else
                ' An update puts the record id first, then the same argument list the insert uses.
                strComandoSQL = "Upd_Dalredex_Cadastro_Alerta_Sensor_AtualizaRegistro " & grdRegistro.GetFocusedDataRow.Item("idSistema").ToString() & ","
                strMensagem = "Registro atualizado com sucesso."
            End If

            'organizacao
            strComandoSQL &= idOrganizacaoRegistro & ", "

            'cliente
            If cmbCliente.EditValue Is Nothing Then
                ' An empty client combo is sent as SQL null instead of a value.
                strComandoSQL &= "null, "
            Else
                strComandoSQL &= cmbCliente.EditValue.ToString() & ", "
            End If


            'sensor
            strComandoSQL &= cmbSensor.EditValue.ToString() & ", '"

            'Data inicio e fim
            If cmbDuracao.EditValue.ToString() = "0" Then
                ' Duration "0" (no end) stores a fixed start/end pair. CarregaDados compares
                ' against exactly this pair to set the duration back to 0, so the two literals
                ' must match there.
                strComandoSQL &= "01/01/1900 00:00:00','31/12/9999 00:00:00', "
            Else
                ' Otherwise the real dates are sent quoted, formatted as day/month/year with
                ' 24-hour time.
                strComandoSQL &= Format(dtInicio, "dd/MM/yyyy HH:mm:ss") & "','" & Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss") & "', "
            End If

            'flag ligado
            strComandoSQL &= IIf(chkLigar.Checked, 1, 0).ToString & ", "

            'flag desligando
            strComandoSQL &= IIf(chkDesligar.Checked, 1, 0).ToString & ", '"

            'email
            strComandoSQL &= Replace(txtEmail.Text, "'", "''") & "',"

            'tipo alerta
            strComandoSQL &= cmbGerarAlerta.EditValue.ToString() & ", "

            'usuario
            strComandoSQL &= Main.idUsuario

            ' The message and reload only happen if this call does not throw.
            DB.ExecutaSQL(strComandoSQL, Nothing)
            MessageBox.Show(strMensagem, "Salvar Alerta de Sensor", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Atualizar()
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Alerta de Sensor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SalvarRegistro = False
            Exit Function
        End Try

        SalvarRegistro = True

    End Function
    ''' <summary>
    ''' blnEditar is cleared before LimpaCampos so that the reset branch there runs.
    ''' </summary>
    Public Overrides Sub NovoRegistro()
        blnEditar = False
        LimpaCampos()
    End Sub

    ''' <summary>
    ''' Reloads all four combo lists on every call, for both new and edit, so each list reflects the
    ''' current user before values are assigned.
    ''' </summary>
    Private Sub LimpaCampos()

        'limpa id organziacao
        Me.idOrganizacaoRegistro = "0"

        'apresenta label - campos obrigatorios
        Me.lblCamposObrigatorios.Visible = True

        Main.PreencheComboDevExpress(Me.cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        Main.PreencheComboDevExpress(Me.cmbSensor, "Qry_Dalredex_Cadastro_Geral_RetornaCategoriaSensor " & Main.idUsuario, "Sensor", "idCategoriaSensor", True, False)
        Main.PreencheComboDevExpress(Me.cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)
        Main.PreencheComboDevExpress(Me.cmbGerarAlerta, "Qry_Dalredex_Cadastro_Geral_RetornaTipoGeracaoAlerta", "Tipo", "idGeracao", True, False)

        ' Only new records get default values. In edit mode CarregaDados fills the fields right
        ' after this returns.
        If blnEditar = False Then
            'limpa combo box de duracao
            cmbDuracao.EditValue = 0
            ' The start is taken here, not at save time, so a new alert starts when the form was
            ' cleared.
            dtInicio = System.DateTime.Now()
            ' When shown, dtFim starts at now. ValidaDados rejects an end earlier than the moment
            ' of saving, so the user must set a later time.
            dtFim.DateTime = System.DateTime.Now()

            'limpa email, tipos de violacao e combo para gerar alerta
            txtEmail.Text = ""
            chkLigar.Checked = False
            chkDesligar.Checked = False
            cmbGerarAlerta.EditValue = 0
        End If

        'Limpa icones de erro
        txtEmail.ErrorIcon = Nothing
        ' ValidaDados sets these error texts and only this method clears them, so a marked field
        ' stays marked until the next clear.
        txtEmail.ErrorText = ""
        dtFim.ErrorIcon = Nothing
        dtFim.ErrorText = ""
        cmbSensor.ErrorIcon = Nothing
        cmbSensor.ErrorText = ""
        chkDesligar.ErrorIcon = Nothing
        chkDesligar.ErrorText = ""

        cmbCliente.Focus()

    End Sub

    ''' <summary>
    ''' Checks every rule instead of stopping at the first one, so all bad fields are marked
    ''' together. Returns False if any rule fails. An empty email passes.
    ''' </summary>
    Private Function ValidaDados() As Boolean

        ValidaDados = True

        'Email
        If txtEmail.Text <> "" Then
            If Not Main.ValidaEmail(txtEmail.Text) Then
                txtEmail.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtEmail.ErrorText = "O campo E-MAIL possui valor inválido!"
                ValidaDados = False
            End If
        End If

        'Data de fim
        If dtFim.Visible = True Then
            ' A negative number of seconds means the end is already past. The check applies only
            ' while dtFim is visible, i.e. when the duration has an end.
            If dtFim.DateTime.Subtract(System.DateTime.Now).TotalSeconds < 0 Then
                dtFim.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                dtFim.ErrorText = "O campo DATA DE FIM deve conter uma data superior ao dia atual!"
                ValidaDados = False
            End If
        End If

        'Sensor
        If cmbSensor.EditValue Is Nothing Then
            ' A sensor is required because SalvarRegistro appends its value with no null handling.
            cmbSensor.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            cmbSensor.ErrorText = "O campo SENSOR não pode estar em branco!"
            ValidaDados = False
        End If

        'Ligado / Desligado
        If Me.chkLigar.Checked = False And Me.chkDesligar.Checked = False Then
            ' At least one of the two violation types must be checked; the error is shown on
            ' chkDesligar only.
            chkDesligar.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            chkDesligar.ErrorText = "É necessário marcar ao menos um tipo de violação do sensor!"
            ValidaDados = False
        End If

    End Function

    ''' <summary>
    ''' Receives the focused row's idSistema from EditarRegistro and reads a single row. If no row
    ''' comes back, the fields keep whatever they held, since edit mode skipped the reset.
    ''' </summary>
    Private Sub CarregaDados(ByVal idAlertaVelocidade As String)

        Try
            Dim strComandoSQL As String
            strComandoSQL = "Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaDados " & idAlertaVelocidade

            Using sqlConn As New SqlConnection(Main.strConexao)
                sqlConn.Open()

                Using command As New SqlCommand(strComandoSQL, sqlConn)
                    ' CloseConnection makes disposing the reader close the connection too.
                    Using datareader As SqlDataReader = command.ExecuteReader(CommandBehavior.CloseConnection)

                        If datareader.HasRows Then
                            datareader.Read()

                            ' Saved so that SalvarRegistro sends the record's own organisation on
                            ' update.
                            Me.idOrganizacaoRegistro = datareader("idOrganizacao").ToString

                            'Carrega cliente
                            If IsDBNull(datareader("idCliente")) Then
                                cmbCliente.EditValue = Nothing
                            Else
                                cmbCliente.EditValue = CType(datareader("idCliente"), Long)
                            End If

                            cmbSensor.EditValue = CType(datareader("idCategoriaSensor"), Long)

                            'define params de inicio e fim
                            dtInicio = datareader("DataInicio")

                            ' Duration becomes 0 only when both dates equal the fixed pair written
                            ' by SalvarRegistro. Any other pair shows as 1, with the end date
                            ' visible.
                            If Format(dtInicio, "dd/MM/yyyy HH:mm:ss") = "01/01/1900 00:00:00" And Format(CType(datareader("DataFim"), Date), "dd/MM/yyyy HH:mm:ss") = "31/12/9999 00:00:00" Then
                                cmbDuracao.EditValue = 0
                            Else
                                cmbDuracao.EditValue = 1
                            End If

                            ' Set after the duration, because changing the duration to nonzero
                            ' makes cmbDuracao_EditValueChanged overwrite dtFim with now.
                            ' Assigning it here keeps the stored end.
                            dtFim.DateTime = datareader("DataFim")
                            txtEmail.Text = datareader("Email").ToString
                            chkLigar.Checked = datareader("FlagLigado")
                            chkDesligar.Checked = datareader("FlagDesligado")

                            ' Called explicitly because CheckedChanged fires only when a value
                            ' actually changes.
                            Me.VerificaChecked()

                            cmbGerarAlerta.EditValue = datareader("FlagEvento").ToString
                        End If
                    End Using
                End Using
            End Using

        Catch ex As Exception
            Dim str As String = "Erro: " & ex.Message
            MessageBox.Show(str, "Erro ao Carregar Alerta de Sensor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub chkLigar_CheckedChanged(sender As Object, e As EventArgs) Handles chkLigar.CheckedChanged
        VerificaChecked()
    End Sub

    Private Sub chkDesligar_CheckedChanged(sender As Object, e As EventArgs) Handles chkDesligar.CheckedChanged
        VerificaChecked()
    End Sub

    ''' <summary>
    ''' Highlights each checked box. When both are unchecked, both are highlighted to show a choice
    ''' is required. Only when exactly one is checked do the two look different.
    ''' </summary>
    Private Sub VerificaChecked()

        If chkDesligar.Checked Then
            chkDesligar.BackColor = Color.FromArgb(207, 222, 241)
        Else
            chkDesligar.BackColor = Color.Transparent
        End If

        If chkLigar.Checked Then
            chkLigar.BackColor = Color.FromArgb(207, 222, 241)
        Else
            chkLigar.BackColor = Color.Transparent
        End If

        'se estiver tudo desmarcado, destaca os dois campos como obrigatorios
        If Me.chkDesligar.Checked = False And Me.chkLigar.Checked = False Then
            Me.chkDesligar.BackColor = Color.FromArgb(207, 222, 241)
            Me.chkLigar.BackColor = Color.FromArgb(207, 222, 241)
        End If

    End Sub

    Private Sub cmbDuracao_EditValueChanged(sender As Object, e As EventArgs) Handles cmbDuracao.EditValueChanged
        ' The edit value itself is the condition, so duration 0 hides the end date and 1 shows it.
        ' Each time the end date is shown it is reset to now.
        If cmbDuracao.EditValue Then
            'Data Fim
            Me.lblDataFim.Visible = True
            Me.dtFim.Visible = True
            Me.dtFim.DateTime = System.DateTime.Now()
        Else
            Me.lblDataFim.Visible = False
            Me.dtFim.Visible = False
        End If
    End Sub

    '******************************************************************************************************************
    '*** PARTE IMPORTANTE
    '*** FIM CADASTROS, EDIÇÕES E EXCLUSÕES
    '******************************************************************************************************************
End Class
