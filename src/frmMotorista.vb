Imports System.Collections.Generic
Imports System.Data.SqlClient

''' <summary>
''' Driver registration screen built on frmMatrizCadastro: it overrides the new, edit, delete and
''' save hooks, loads its grid through bgwGrid, and reads and writes drivers through stored
''' procedures on strConexao.
''' </summary>
Public Class frmMotorista

    Inherits frmMatrizCadastro
    ''' <summary>
    ''' Set to True by EditarRegistro and to False by NovoRegistro. LimpaCampos reads it to decide
    ''' whether to clear the fields, SalvarRegistro to choose insert or update, ValidaDados to
    ''' decide whether a blank password is allowed, and VerificaSenhaEmUso to decide which driver id
    ''' it sends.
    ''' </summary>
    Dim blnEditar As Boolean
    ''' <summary>
    ''' Replaced on every background load and handed to CarregaGrid once the worker completes, so it
    ''' holds the result of the latest finished load.
    ''' </summary>
    Private dTable As New dsCadMotoristaGridPrincipal.Qry_Dalredex_Cadastro_Motorista_RetornaGridDataTable
    ''' <summary>
    ''' Kept as text: "0" after LimpaCampos, or the idOrganizacao of the row read by CarregaDados.
    ''' SalvarRegistro converts it with CLng and sends it as the first field after the optional id.
    ''' </summary>
    Private idOrganizacaoRegistro As String = "0"

    ''' <summary>
    ''' Fills the state, driver-type and license-category combos once, when the form first appears,
    ''' and only then calls Atualizar, so the lists are in place before any record can be opened.
    ''' </summary>
    Private Sub frmMotorista_Shown(sender As Object, e As EventArgs) Handles Me.Shown


        PreencheComboDevExpress(cmbUF, "Qry_Dalredex_Geral_RetornaUF", "ItemLista", "ItemLista", True, False)
        PreencheComboDevExpress(cmbTipoMotorista, "Qry_Dalredex_Cadastro_Motorista_RetornaTipomotorista", "ItemLista", "ItemLista", True, False)
        PreencheComboDevExpress(cmbCategoriaHabilitacao1, "Qry_Dalredex_Cadastro_Motorista_RetornaCategoriaHabilitacao", "ItemLista", "ItemLista", True, False)

        Me.Atualizar()

    End Sub

    ''' <summary>
    ''' Runs on the worker thread and only fills dTable. No control is touched here; the grid is
    ''' updated later in RunWorkerCompleted, back on the UI thread.
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork


        Dim idOrganizacaoGrid As Long
        ' Internal users send 0 as the organization filter. Any other user sends their own
        ' idOrganizacao, so the procedure receives the organization and the user id together.
        If FlagUsuarioInterno Then
            idOrganizacaoGrid = 0
        Else
            idOrganizacaoGrid = idOrganizacao
        End If

        ' A new table is created for each run, so rows from an earlier load are never mixed into
        ' this one.
        dTable = New dsCadMotoristaGridPrincipal.Qry_Dalredex_Cadastro_Motorista_RetornaGridDataTable
        Me.Qry_Dalredex_Cadastro_Motorista_RetornaGridTableAdapter.Fill(dTable, idOrganizacaoGrid, idUsuario)

    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On failure the progress panel is hidden, CarregaGrid is skipped and the grid keeps
        ' whatever it showed before the load.
        If e.Error IsNot Nothing Then
            Me.pgpProgresso.Visible = False
            MessageBox.Show("Ocorreu um erro ao carregar os motoristas." & vbCrLf & e.Error.Message, "Carregar Motorista", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Me.CarregaGrid(dTable)
    End Sub

    Private Sub btnPesquisaCEP_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnPesquisaCEP.ButtonClick

        ' Looks up the CEP only when the box is not empty. An empty box leaves the address fields
        ' as they are.
        If btnPesquisaCEP.Text <> "" Then
            BuscaCEP()
        End If

    End Sub

    ''' <summary>
    ''' Editar Registro Selecionado
    ''' </summary>
    Public Overrides Sub EditarRegistro()
        'Informa que os dados a seguir poderao ser alterados
        blnEditar = True
        'Chama funcao que Limpara os Campos do Cadastro
        LimpaCampos()
        'Carrega Dados
        CarregaDados(grdRegistro.GetFocusedDataRow.Item("idSistema").ToString)

    End Sub
    ''' <summary>
    ''' Excluir Registro Selecionado
    ''' </summary>
    Public Overrides Sub ExcluirRegistro()

        'Confirma exclusao
        If MessageBox.Show("Deseja excluir o motorista '" & grdRegistro.GetFocusedDataRow.Item("Nome").ToString & "'?", "Excluir Motorista",
        MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = vbYes Then

            'Tenta Excluir o Registro Selecionado
            Try
                'Exclui registro do banco
                ExecutaSQL("Upd_Dalredex_Cadastro_Motorista_ApagaRegistro " & grdRegistro.GetFocusedDataRow.Item("idSistema").ToString & "," & idUsuario, Nothing)

                'Informa que o registro foi excluido
                MessageBox.Show("Registro excluído com sucesso.", "Excluir Motorista", MessageBoxButtons.OK, MessageBoxIcon.Information)

                'Como foi excluido chama o proc de atualizar dados
                Me.Atualizar()

            Catch ex As Exception
                'Informa Erro ao Excluir Registro
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Chama proc para validar antes de salvar
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function SalvarRegistro() As Boolean

        'Variavel que montara SQL de Insert ou Update
        Dim strSQL As String = ""
        'Valores passados como parametros para o SQL
        Dim lstValores As New List(Of Object)
        'Mensagens que aparecerao para o usuario
        Dim strMensagem As String = ""

        'Valida os Dados
        Try

            ' ValidaDados has already marked the failing fields on the form, so the method returns
            ' without a message and without touching the database.
            If ValidaDados() = False Then
                Return False
            End If

            'Monta SQL
            If blnEditar = False Then

                'SQL de Cadastro
                strSQL = "EXEC Ins_Dalredex_Cadastro_Motorista "
                ' The confirmation message is chosen here but is shown only after the command has
                ' run without an exception.
                strMensagem = "Registro cadastrado com sucesso."

            Else

                'SQL de Atualizacao
                strSQL = "EXEC Upd_Dalredex_Cadastro_Motorista_AtualizaRegistro "
                ' In edit mode the focused grid row's idSistema becomes @p0 and every later value
                ' moves down by one. For example, an insert sends @p0..@p23 (24 values) and an
                ' update sends @p0..@p24 (25 values).
                lstValores.Add(grdRegistro.GetFocusedDataRow.Item("idSistema"))
                strMensagem = "Registro atualizado com sucesso."

            End If

            ' The parameters are only numbered @pN, so the order of these Add calls must match the
            ' positional parameter order of the called procedure.
            lstValores.Add(CLng(idOrganizacaoRegistro))
            lstValores.Add(cmbCliente.EditValue)
            lstValores.Add(txtNome.Text)
            lstValores.Add(txtRG.Text)
            lstValores.Add(txtCPF.Text)
            lstValores.Add(txtDDD1.Text)
            lstValores.Add(txtTelefone1.Text)
            lstValores.Add(txtDDD2.Text)
            lstValores.Add(txtTelefone2.Text)
            lstValores.Add(btnPesquisaCEP.Text)
            lstValores.Add(txtEndereco.Text)
            lstValores.Add(txtNumero.Text)
            lstValores.Add(txtComplemento.Text)
            lstValores.Add(txtBairro.Text)
            lstValores.Add(txtCidade.Text)
            lstValores.Add(cmbUF.Text)
            lstValores.Add(txtMatricula.Text)
            lstValores.Add(txtIButton.Text)
            ' Turns the combo label into the stored level code. This is the reverse of the mapping
            ' in CarregaDados, so a record that is loaded and saved keeps the same code.
            Select Case cmbTipoMotorista.Text
                Case Is = "Motorista"
                    lstValores.Add("0")
                Case Is = "Manobrista"
                    lstValores.Add("7")
                Case Is = "Supervisor"
                    lstValores.Add("9")
            End Select
            lstValores.Add(txtSenha.Text)
            lstValores.Add(txtRegistro1.Text)
            lstValores.Add(cmbCategoriaHabilitacao1.Text)
            ' The license validity is sent as text in day/month/year hour:minute:second form, not
            ' as a DateTime value.
            lstValores.Add(Format(dtValidade1.DateTime, "dd/MM/yyyy HH:mm:ss"))
            lstValores.Add(idUsuario)

            ' Builds one name per value and appends them to the EXEC text. For example, an insert
            ' becomes "EXEC Ins_... @p0, @p1, ..., @p23".
            Dim lstNomes As New List(Of String)
            For i As Integer = 0 To lstValores.Count - 1
                lstNomes.Add("@p" & i.ToString)
            Next
            strSQL = strSQL & String.Join(", ", lstNomes)

            ' Values are bound with AddWithValue, so each SQL type is inferred from the .NET
            ' value: Long for the organization, String for the text boxes, and whatever object the
            ' client combo's EditValue holds.
            Using myConnection As New SqlConnection(strConexao)
                Using myCommand As New SqlCommand(strSQL, myConnection)
                    myCommand.CommandType = CommandType.Text
                    For i As Integer = 0 To lstValores.Count - 1
                        myCommand.Parameters.AddWithValue(lstNomes(i), lstValores(i))
                    Next
                    myConnection.Open()
                    myCommand.ExecuteNonQuery()
                End Using
            End Using

            'Informa que o registro foi salvo
            MessageBox.Show(strMensagem, "Salvar Motorista", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'Como foi cadastrado ou atualizado chama o proc de atualizar dados
            Me.Atualizar()

        Catch ex As Exception
            'Informa que o registro nao foi salvo
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Motorista",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any exception while building, connecting or executing ends here. The user sees a
            ' generic message, the grid is not refreshed and the caller gets False.
            Return False
        End Try
        ' Reached only after the command ran, the message was shown and Atualizar was called.
        Return True
    End Function
    ''' <summary>
    ''' Novo Registro
    ''' </summary>
    Public Overrides Sub NovoRegistro()

        'Informa que apenas os dados novos podem ser alterados,
        'ou seja os dados editados anteriormente nao poderao ser
        'alterados neste momento
        blnEditar = False

        'Chama funcao que Limpara os Campos do Cadastro
        LimpaCampos()

    End Sub

#Region "Outras Funções"



    ''' <summary>
    ''' Limpa Campos
    ''' </summary>
    Private Sub LimpaCampos()

        ' Resets the organization so a new record is saved with "0" unless CarregaDados later
        ' replaces it.
        idOrganizacaoRegistro = "0"

        Me.lblCamposObrigatorios.Visible = True

        'Volta as cores padroes das tetxtbox de senha
        txtSenha.BackColor = Color.White
        ' Both password boxes go back to white here. New-record mode tints them again further
        ' down.
        txtConfereSenha.BackColor = Color.White

        ''Preenche Combos
        PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)

        ' The client combo has just been refilled in both modes. In edit mode the remaining fields
        ' are not cleared, because EditarRegistro calls CarregaDados right after this and
        ' overwrites them.
        If blnEditar = False Then

            txtNome.Text = ""
            txtRG.Text = ""
            txtCPF.Text = ""
            txtDDD1.Text = ""
            txtTelefone1.Text = ""
            txtDDD2.Text = ""
            txtTelefone2.Text = ""
            btnPesquisaCEP.Text = ""
            txtEndereco.Text = ""
            txtNumero.Text = ""
            txtComplemento.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            cmbUF.EditValue = Nothing
            txtMatricula.Text = ""
            txtIButton.Text = ""
            cmbTipoMotorista.EditValue = Nothing
            txtSenha.Text = ""
            txtConfereSenha.Text = ""
            txtRegistro1.Text = ""
            cmbCategoriaHabilitacao1.EditValue = Nothing
            ' A new record starts with the current date and time as the license validity.
            dtValidade1.DateTime = Now
            ' In new-record mode the password boxes are tinted, since ValidaDados requires a
            ' password when blnEditar is False.
            txtSenha.BackColor = Color.FromArgb(207, 222, 241)
            txtConfereSenha.BackColor = Color.FromArgb(207, 222, 241)
        End If

        ' Error markers are cleared in both modes, so marks left by an earlier ValidaDados run do
        ' not carry over to the next record.
        txtNome.ErrorIcon = Nothing
        txtNome.ErrorText = ""
        txtRG.ErrorIcon = Nothing
        txtRG.ErrorText = ""
        txtCPF.ErrorIcon = Nothing
        txtCPF.ErrorText = ""
        btnPesquisaCEP.ErrorIcon = Nothing
        btnPesquisaCEP.ErrorText = ""
        txtEndereco.ErrorIcon = Nothing
        txtEndereco.ErrorText = ""
        txtNumero.ErrorIcon = Nothing
        txtNumero.ErrorText = ""
        txtBairro.ErrorIcon = Nothing
        txtBairro.ErrorText = ""
        txtCidade.ErrorIcon = Nothing
        txtCidade.ErrorText = ""
        cmbUF.ErrorIcon = Nothing
        cmbUF.ErrorText = ""
        txtMatricula.ErrorIcon = Nothing
        txtMatricula.ErrorText = ""
        cmbTipoMotorista.ErrorIcon = Nothing
        cmbTipoMotorista.ErrorText = ""
        txtSenha.ErrorIcon = Nothing
        txtSenha.ErrorText = ""
        txtConfereSenha.ErrorIcon = Nothing
        txtConfereSenha.ErrorText = ""
        txtRegistro1.ErrorIcon = Nothing
        txtRegistro1.ErrorText = ""
        cmbCategoriaHabilitacao1.ErrorIcon = Nothing
        cmbCategoriaHabilitacao1.ErrorText = ""
        dtValidade1.ErrorIcon = Nothing
        dtValidade1.ErrorText = ""
        ' Focus goes to the client combo after every clear, whether the form is in new or edit
        ' mode.
        cmbCliente.Focus()

    End Sub
    ''' <summary>
    ''' Valida Campos Obrigatorios
    ''' </summary>
    ''' <returns></returns>
    Private Function ValidaDados() As Boolean

        ' Starts as True and is set to False by each failed check, so several fields can be marked
        ' in one pass. A non-numeric MATRÍCULA or SENHA returns False at once, and the checks
        ' after it are skipped in that call.
        Dim blnRetorno As Boolean = True

        'Nome
        If txtNome.Text Is Nothing Or txtNome.Text = "" Then
            txtNome.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtNome.ErrorText = "O campo NOME não pode estar em branco!"
            blnRetorno = False
        End If

        'CPF
        If txtCPF.Text Is Nothing Or txtCPF.Text = "" Then
            txtCPF.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtCPF.ErrorText = "O campo CPF não pode estar em branco!"
            blnRetorno = False
        Else
            ' A CPF that is not empty must also pass ValidaCPF_CNPJ. A blank CPF gets only the
            ' blank-field message.
            If Not ValidaCPF_CNPJ(txtCPF.Text) Then
                txtCPF.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                txtCPF.ErrorText = "O campo CPF possui um valor inválido!"
                blnRetorno = False
            End If
        End If

        'Matricula
        If txtMatricula.Text Is Nothing Or txtMatricula.Text = "" Then
            txtMatricula.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtMatricula.ErrorText = "O campo MATRÍCULA não pode estar em branco!"
            blnRetorno = False
        Else
            ' The numeric check uses the trimmed text. SalvarRegistro sends txtMatricula.Text as
            ' typed.
            If IsNumeric(txtMatricula.Text.Trim) = False Then
                txtMatricula.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                txtMatricula.ErrorText = "O campo MATRÍCULA deve ser somente numérico!"
                Return False
            End If
        End If

        'Tipo de Motorista
        If cmbTipoMotorista.EditValue Is Nothing Or cmbTipoMotorista.Text = "" Then
            cmbTipoMotorista.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            cmbTipoMotorista.ErrorText = "O campo TIPO DE MOTORISTA não pode estar em branco!"
            blnRetorno = False
        End If

        'Senha
        If txtSenha.Text = "" Then
            'Senha
            If blnEditar = False Or txtConfereSenha.Text <> "" Then
                ' A blank password is rejected when creating a record, or when the confirmation
                ' box has text. In edit mode, leaving both boxes blank passes this check.
                txtSenha.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                txtSenha.ErrorText = "O campo SENHA não pode estar em branco!"
                blnRetorno = False
            End If
        Else
            ' IsNumeric is tested before the Integer conversions in VerificaSenhaEmUso, which
            ' depend on the text being numeric.
            If IsNumeric(txtSenha.Text) = False Then
                txtSenha.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                txtSenha.ErrorText = "O campo SENHA deve ser somente numérico!"
                Return False
            End If

            ' With a password filled in, the confirmation must be filled in too. Its error is
            ' shown on the confirmation box, not on the password box.
            If txtConfereSenha.Text = "" Then
                txtConfereSenha.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                txtConfereSenha.ErrorText = "O campo CONFERE SENHA não pode estar em branco!"
                blnRetorno = False
            Else
                'Verifica se as senhas conferem
                If txtSenha.Text <> txtConfereSenha.Text Then
                    txtConfereSenha.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                    txtConfereSenha.ErrorText = "Os campos SENHA e CONFERE SENHA devem ser iguais!"
                    blnRetorno = False
                Else
                    'Verifica tamanho com quatro digitos
                    If txtSenha.Text.Length < 4 Then
                        ' Only lengths under four are flagged. For example, "123" fails, while
                        ' "1234" and "12345" both pass this check.
                        txtConfereSenha.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                        txtConfereSenha.ErrorText = "A senha digitada deve ter 4 dígitos!"
                        blnRetorno = False
                    Else
                        ' The database lookup runs only after the numeric, match and length checks
                        ' have passed, so it always receives a numeric password of at least four
                        ' characters.
                        If VerificaSenhaEmUso() Then
                            txtConfereSenha.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
                            txtConfereSenha.ErrorText = "A senha digitada já está em uso ou é inválida!"
                            blnRetorno = False
                        End If
                    End If
                End If
            End If
        End If

        'Retorna Valor
        Return blnRetorno

    End Function

    ''' <summary>
    ''' Loads one driver by the grid's idSistema, which is appended to the procedure call as text.
    ''' If no row comes back, the form keeps its current contents. Errors are shown to the user and
    ''' not rethrown.
    ''' </summary>
    Private Sub CarregaDados(ByVal idMotorista As String)

        Try
            Dim strSQL As String = "Qry_Dalredex_Cadastro_Motorista_RetornaDados " & idMotorista

            Using myConnection As New SqlConnection(strConexao)
                myConnection.Open()
                Using myCommand As New SqlClient.SqlCommand(strSQL, myConnection)
                    ' CloseConnection closes the connection when the reader is disposed, in
                    ' addition to the outer Using.
                    Using dr As SqlClient.SqlDataReader = myCommand.ExecuteReader(CommandBehavior.CloseConnection)
                        If dr.HasRows Then

                            dr.Read()

                            ' Stored so SalvarRegistro sends this record's own organization back
                            ' on update.
                            idOrganizacaoRegistro = dr("idOrganizacao").ToString

                            ' The client id is converted to Long so EditValue matches the
                            ' idCliente values that LimpaCampos loaded into the combo.
                            cmbCliente.EditValue = CLng(dr("idCliente"))
                            txtNome.Text = dr("Nome").ToString
                            txtRG.Text = dr("RG").ToString
                            txtCPF.Text = dr("CPF").ToString
                            txtDDD1.Text = dr("DDD1").ToString
                            txtTelefone1.Text = dr("Telefone1").ToString
                            txtDDD2.Text = dr("DDD2").ToString
                            txtTelefone2.Text = dr("Telefone2").ToString
                            btnPesquisaCEP.Text = dr("CEP").ToString
                            txtEndereco.Text = dr("Endereco").ToString
                            txtNumero.Text = dr("Numero").ToString
                            txtComplemento.Text = dr("Compl").ToString
                            txtBairro.Text = dr("Bairro").ToString
                            txtCidade.Text = dr("Cidade").ToString
                            cmbUF.EditValue = dr("UF").ToString
                            txtMatricula.Text = dr("RM").ToString
                            txtIButton.Text = dr("IButton").ToString
                            ' Reverse of the mapping in SalvarRegistro. A Nivel other than 0, 7 or
                            ' 9 leaves the combo unchanged.
                            Select Case dr("Nivel").ToString
                                Case Is = "0"
                                    cmbTipoMotorista.EditValue = "Motorista"
                                Case Is = "7"
                                    cmbTipoMotorista.EditValue = "Manobrista"
                                Case Is = "9"
                                    cmbTipoMotorista.EditValue = "Supervisor"
                            End Select
                            txtSenha.Text = dr("Senha").ToString
                            ' The confirmation box is copied from the stored password, so an edit
                            ' that leaves the password unchanged passes the match check in
                            ' ValidaDados.
                            txtConfereSenha.Text = txtSenha.Text
                            txtRegistro1.Text = dr("HabilitacaoRegistro").ToString
                            cmbCategoriaHabilitacao1.EditValue = dr("HabilitacaoCategoria").ToString
                            ' The column is read as a string and converted implicitly to DateTime
                            ' on assignment.
                            dtValidade1.DateTime = dr("HabilitacaoValidade").ToString

                        End If
                    End Using
                End Using
            End Using

        Catch ex As Exception
            ' The exception text is appended to the message so the user sees the underlying cause.
            Dim mens As String = "Erro: " & ex.Message
            MessageBox.Show("Ocorreu um erro ao carregar os dados do motorista." & vbCrLf & mens, "Carregar Motorista",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when the typed password equals, or differs by exactly one from, any password
    ''' returned by the procedure. For example, with 4821 stored, 4820, 4821 and 4822 give True and
    ''' 4823 gives False. If no password matches, or no rows come back, the function returns False.
    ''' </summary>
    Private Function VerificaSenhaEmUso() As Boolean

        'Sub rotina que vai verificar se a senha digitada já 
        'está em uso pelo aplicativo do iButton ou se é uma sequencia, 
        'por exemplo 1234, 2345. Caso seja uma sequencia ou esteja já em 
        'uso, a mesma não poderá ser aceita e cadastrada para o motorista

        Using myConnection As New SqlConnection(strConexao)
            Using myCommand As New SqlCommand("Qry_Dalredex_Cadastro_Motorista_RetornaSenhasMotorista", myConnection)
                myConnection.Open()
                myCommand.CommandType = CommandType.StoredProcedure

                'Adicionar Parametros
                myCommand.Parameters.Add(New SqlParameter("@idOrganizacao", idOrganizacao))
                ' In edit mode this sends the focused row's idSistema, and for a new record it
                ' sends "0". The procedure therefore knows which driver is being checked.
                myCommand.Parameters.Add(New SqlParameter("@idMotorista", If(blnEditar, grdRegistro.GetFocusedDataRow.Item("idSistema").ToString, "0").ToString))

                Using dr As SqlClient.SqlDataReader = myCommand.ExecuteReader(CommandBehavior.CloseConnection)
                    If dr.HasRows Then

                        Dim ArraySenhas As New ArrayList

                        While dr.Read
                            ArraySenhas.Add(dr("Senha").ToString)
                        End While

                        ' The typed password is converted to Integer. This relies on ValidaDados
                        ' having already confirmed that the text is numeric.
                        Dim SenhaDigitada As Integer = txtSenha.Text

                        For x As Integer = 0 To ArraySenhas.Count - 1
                            ' Each returned password is also converted to Integer, so the
                            ' comparison is numeric. For example, "0042" and "42" count as equal.
                            Dim Senha As Integer = ArraySenhas(x)
                            ' One match is enough to return True, and the remaining passwords are
                            ' not checked.
                            If SenhaDigitada - 1 = Senha Or SenhaDigitada + 1 = Senha Or SenhaDigitada = Senha Then
                                Return True
                            End If
                        Next

                    Else
                        'Sem senhas
                        Return False
                    End If
                End Using
            End Using
        End Using

    End Function
    ''' <summary>
    ''' Fills street, district, city and state from the first row returned for the CEP typed in the
    ''' box. Number and complement are never changed. If no row comes back, the address fields stay
    ''' as they were.
    ''' </summary>
    Private Sub BuscaCEP()

        Using myConnection As New SqlConnection(strConexao)
            Using myCommand As New SqlCommand("Qry_Dalredex_Cadastro_Geral_PesquisaCEP", myConnection)
                myConnection.Open()
                myCommand.CommandType = CommandType.StoredProcedure
                ' The CEP is sent as a typed parameter, in the text exactly as typed into the box.
                myCommand.Parameters.Add(New SqlParameter("@CEP", btnPesquisaCEP.Text))
                Using dr As SqlClient.SqlDataReader = myCommand.ExecuteReader(CommandBehavior.CloseConnection)
                    If dr.HasRows Then

                        dr.Read()

                        txtEndereco.Text = dr("Endereco").ToString
                        txtBairro.Text = dr("Bairro").ToString
                        txtCidade.Text = dr("Cidade").ToString
                        cmbUF.EditValue = dr("UF").ToString

                    End If
                End Using
            End Using
        End Using

    End Sub

#End Region

End Class
