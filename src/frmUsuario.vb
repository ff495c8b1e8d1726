Imports System.Data.SqlClient
Imports System.ComponentModel

''' <summary>
''' Windows Forms screen for maintaining user records. A grid is filled on a background worker, and
''' the editor fields are validated before one stored-procedure call string is built for insert or
''' update. A permission tree is also loaded and saved.
''' </summary>
Public Class frmUsuario
    'Objeto para armazenar dados carregados na tabela
    Dim dTable As dsCadUsuarioGridPrincipal.Qry_Dalredex_Cadastro_Usuario_RetornaGridDataTable
    ''' <summary>
    ''' Organization id of the record being edited. LimpaCampos resets it to "0", CarregaDados fills
    ''' it from the database, and SalvarRegistro sends it as the organization argument.
    ''' </summary>
    Dim idOrganizacaoRegistro As String = "0"
    ''' <summary>
    ''' True while editing the focused grid row, False for a new record. It picks the insert or
    ''' update procedure and relaxes the blank-password rule.
    ''' </summary>
    Dim blnEditar As Boolean
    ''' <summary>
    ''' Password rules used by ValidaDados: at least Tamanho characters, and at least QtdeNumero and
    ''' QtdeCaracter characters kept by Main.SoNumero and Main.SoCaracter. The error text repeats
    ''' the 6 as a literal, so changing these values does not change the message.
    ''' </summary>
    Dim Tamanho As Integer = 6
    Dim QtdeNumero As Integer = 2
    Dim QtdeCaracter As Integer = 2

    ''' <summary>
    ''' Atualizar is called here and again after every successful save or delete, so the grid is
    ''' reloaded each time.
    ''' </summary>
    Private Sub frmUsuario_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Atualizar()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It touches no controls and only fills the dTable field, which
    ''' RunWorkerCompleted then hands to the grid on the UI thread.
    ''' </summary>
    Private Sub bgwGrid_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        Dim idOrganizacao As Long

        ' Internal users pass organization 0 instead of their own organization id.
        If FlagUsuarioInterno = True Then
            idOrganizacao = 0
        Else
            idOrganizacao = CType(Main.idOrganizacao, Long)
        End If

        dTable = New dsCadUsuarioGridPrincipal.Qry_Dalredex_Cadastro_Usuario_RetornaGridDataTable
        Qry_Dalredex_Cadastro_Usuario_RetornaGridTableAdapter.Fill(dTable, New Nullable(Of Long)(idOrganizacao), New Nullable(Of Long)(Main.idUsuario), New Nullable(Of Byte)(0))
    End Sub

    ''' <summary>
    ''' On failure the progress panel is hidden and the error is shown, and the grid keeps its
    ''' previous data. On success the freshly filled dTable is passed to CarregaGrid.
    ''' </summary>
    Private Sub bgwGrid_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Ocorreu um erro ao carregar os dados: " & e.Error.Message, "Erro ao Carregar Usuários", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        CarregaGrid(dTable)

    End Sub

    ''' <summary>
    ''' Runs every check rather than stopping at the first failure, so all invalid fields show their
    ''' error icons at once. The result is True only if no check set it to False.
    ''' </summary>
    Private Function ValidaDados() As Boolean

        ValidaDados = True
        If txtNome.Text Is Nothing Or txtNome.Text = "" Then
            txtNome.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtNome.ErrorText = "O campo NOME não pode estar em branco!"
            ValidaDados = False
        End If

        ' CPF is optional and is validated only when something was typed.
        If Not (txtCPF.Text Is Nothing Or txtCPF.Text = "") Then
            If Not ValidaCPF_CNPJ(txtCPF.Text) Then

                txtCPF.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtCPF.ErrorText = "O campo CPF possui um valor inválido!"
                ValidaDados = False
            End If
        End If

        ' Any expiration date earlier than the current moment fails, whatever the duration combo
        ' holds.
        If dtValidade.DateTime.Subtract(Now).TotalSeconds < 0 Then
            dtValidade.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            dtValidade.ErrorText = "O campo DATA DE FIM deve conter uma data superior a data atual!"
            ValidaDados = False
        End If
        If txtUsuario.Text = "" Then
            txtUsuario.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtUsuario.ErrorText = "O campo USUÁRIO não pode estar em branco!"
            ValidaDados = False
        End If

        Dim IDUsuarioCadastro As String
        Try
            ' If reading the focused row fails, the id falls back to "0", the same value used for
            ' a new record.
            IDUsuarioCadastro = grdRegistro.GetFocusedDataRow().Item("idSistema").ToString
        Catch ex As Exception
            IDUsuarioCadastro = "0"
        End Try


        ' When editing, the edited user's own id goes along with the login, so a nonzero count
        ' from the procedure means the name is taken. New records pass "0".
        If VerificaUsuarioCadastrado(txtUsuario.Text, CType(IIf(blnEditar = True, IDUsuarioCadastro, "0"), String)) Then
            txtUsuario.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtUsuario.ErrorText = "O usuário '" & (txtUsuario.Text.Trim.ToUpper) & "' já existe no banco de dados!"
            ValidaDados = False
        End If
        ' A blank password is accepted only when editing with a blank confirmation, because
        ' CarregaDados leaves both fields empty. Typing only a confirmation while editing still
        ' raises the error.
        If txtSenha.Text = "" Then
            If blnEditar = False OrElse txtConfSenha.Text <> "" Then
                txtSenha.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtSenha.ErrorText = "O campo SENHA não pode estar em branco!"
                ValidaDados = False
            End If
        Else
            If txtConfSenha.Text = "" Then
                txtConfSenha.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtConfSenha.ErrorText = "O campo CONFERE SENHA não pode estar em branco!"
                ValidaDados = False
            ElseIf txtSenha.Text <> txtConfSenha.Text Then
                txtConfSenha.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtConfSenha.ErrorText = "Os campos SENHA e CONFERE SENHA devem ser iguais!"
                ValidaDados = False
            ElseIf txtSenha.Text.Length < Tamanho OrElse
                Main.SoNumero(txtSenha.Text).Length < QtdeNumero OrElse
                Main.SoCaracter(txtSenha.Text).Length < QtdeCaracter Then
                txtConfSenha.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtConfSenha.ErrorText = "A senha informada não atende as regras mínimas de segurança!" & Chr(13) &
                    "(Comprimento Minimo: 6 caracteres - Deve conter letras e números)"
                ValidaDados = False
            ElseIf blnEditar = True AndAlso txtSenha.Text = RetornaUltimaSenha(grdRegistro.GetFocusedDataRow().Item("idSistema").ToString) Then
                txtSenha.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtSenha.ErrorText = "A senha digitada não pode ser igual a senha anterior!"
                ValidaDados = False
            End If
        End If
        ' Every type other than "Administrador" needs a client. The error icon goes on the type
        ' combo, not on the client combo.
        If cmbTipoUsuario.Text <> "Administrador" AndAlso cmbCliente.EditValue Is Nothing Then
            cmbTipoUsuario.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            cmbTipoUsuario.ErrorText = "O campo CLIENTE não pode estar em branco!"
            ValidaDados = False
        End If

        ' E-mail is optional and is checked by ValidaEmail only when filled.
        If Not (txtEmail.Text Is Nothing Or txtEmail.Text = "") Then

            If Not ValidaEmail(txtEmail.Text) Then
                txtEmail.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtEmail.ErrorText = "O campo E-MAIL possui valor inválido!"
                ValidaDados = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Loads the permission tree for the focused user, or for id 0 if no row can be read. Each
    ''' node's check box is then set from the "Marcado" column.
    ''' </summary>
    Private Sub CarregaPermissoes()

        Dim IDUsuarioCadastro As Long
        Try
            ' Falls back to 0 when the focused row cannot be read.
            IDUsuarioCadastro = grdRegistro.GetFocusedDataRow().Item("idSistema")
        Catch
            IDUsuarioCadastro = 0
        End Try
        ' BeginUpdate/EndUpdate batch the data source swap and the many Checked changes into one
        ' repaint.
        trlPermissoes.BeginUpdate()
        Dim dtTemp As dsCadUsuarioRetornaPermissoesUsuario.Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuarioDataTable
        dtTemp = New dsCadUsuarioRetornaPermissoesUsuario.Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuarioDataTable
        Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuarioTableAdapter.Fill(dtTemp,
                New Nullable(Of Long)(IDUsuarioCadastro))
        trlPermissoes.DataSource = dtTemp

        ' The tree is expanded before the loop so every node is created and reachable through the
        ' Nodes collections.
        trlPermissoes.ExpandAll()

        For Each node As DevExpress.XtraTreeList.Nodes.TreeListNode In trlPermissoes.Nodes

            node.Checked = CBool(node("Marcado"))

            If node.HasChildren Then
                CheckAllChildNodes(node)
            End If
        Next

        trlPermissoes.EndUpdate()

    End Sub

    Private Sub LimpaPermissoes()
    End Sub

    ''' <summary>
    ''' Depth-first recursion. Each child's Checked value comes from its own "Marcado" value, not
    ''' from its parent, so a branch can be partly checked.
    ''' </summary>
    Private Sub CheckAllChildNodes(ByVal treeNode As DevExpress.XtraTreeList.Nodes.TreeListNode)
        Dim node As DevExpress.XtraTreeList.Nodes.TreeListNode

        For Each node In treeNode.Nodes
            node.Checked = CBool(node("Marcado"))

            If node.Nodes.Count > 0 Then
                CheckAllChildNodes(node)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds one positional call string. The order must match the procedure parameters:
    ''' [idSistema,] organization, client or null, name, CPF, RG, expiration date, e-mail flag,
    ''' type, login, password, e-mail, current user id, permission list. Text values are quoted, and
    ''' embedded quotes are doubled.
    ''' </summary>
    Public Overrides Function SalvarRegistro() As Boolean
        Dim SQL As String = ""
        Dim strMensagem As String = ""
        Dim strPermissoes As String = ""

        Try
            ' Invalid data returns False with the error icons already set, and nothing is sent.
            If Not ValidaDados() Then
                Return False
            End If

            If Not blnEditar Then
                SQL = "Ins_Dalredex_Cadastro_Usuario "
                strMensagem = "Registro cadastrado com sucesso."
            Else
                ' The update procedure takes the edited row's idSistema as an extra first
                ' argument. The insert procedure does not.
                SQL = "Upd_Dalredex_Cadastro_Usuario_AtualizaRegistro " & grdRegistro.GetFocusedDataRow().Item("idSistema").ToString & ", "
                strMensagem = "Registro atualizado com sucesso."
            End If
            '@Cadastro_idOrganizacao 
            SQL &= idOrganizacaoRegistro & ", "

            ' No client selected sends SQL null, unquoted, for the client argument.
            If cmbCliente.EditValue Is Nothing Then
                SQL &= "null, '"
            Else
                SQL &= cmbCliente.EditValue.ToString & ", '"
            End If

            '@Cadastro_Nome 
            SQL &= txtNome.Text.Trim.Replace("'", "''") & "', '"

            '@Cadastro_CPF 
            SQL &= txtCPF.Text.Trim.Replace("'", "''") & "', '"
            '@Cadastro_RG 
            SQL &= txtRG.Text.Replace("'", "''") & "', '"
            ' Duration "0" means no expiry: the date 31/12/9999 00:00:00 is written. CarregaDados
            ' maps that exact date back to duration 0, so the two must stay in step.
            If cmbDuracao.EditValue.ToString = "0" Then
                SQL &= "31/12/9999 00:00:00', "
            Else

                '@Cadastro_DataValidade 
                SQL &= Format(dtValidade.DateTime, "dd/MM/yyyy HH:mm:ss") & "', "
            End If
            ' Sent as 1 or 0. CarregaDados reads it back into optSim from the FlagEmail column.
            SQL &= IIf(optSim.Checked, "1", "0").ToString & ", "
            ' Maps the displayed type text to codes: Administrador 1, Comum 0, Restrito 2.
            Select Case cmbTipoUsuario.Text
                Case "Administrador"
                    SQL &= "1, '"
                Case "Comum"
                    SQL &= "0, '"
                Case "Restrito"
                    SQL &= "2, '"
            End Select

            '@Cadastro_Usuario 
            SQL &= txtUsuario.Text.Replace("'", "''") & "', '"
            '@Cadastro_Senha 
            SQL &= txtSenha.Text.Replace("'", "''") & "', '"
            '@Cadastro_Email 
            SQL &= txtEmail.Text.Replace("'", "''") & "', "

            ' The logged-in user's id is appended unquoted, just before the permission list.
            SQL &= Main.idUsuario & ", '"

            'Processa permissões selecionadas pelo usuário
            For Each nd As DevExpress.XtraTreeList.Nodes.TreeListNode In trlPermissoes.GetAllCheckedNodes
                ' Reads column index 2 of every checked node, at any depth, and joins the values
                ' with ";".
                strPermissoes &= nd.GetValue(2).ToString & ";"
            Next

            ' Drops the trailing separator: "3;5;" becomes "3;5". With no checked nodes the
            ' argument stays an empty quoted string.
            If strPermissoes <> "" Then strPermissoes = strPermissoes.Remove(strPermissoes.Length - 1, 1)

            '@Cadastro_Permissoes
            SQL &= strPermissoes & "'"


            DB.ExecutaSQL(SQL, Nothing)
            MessageBox.Show(strMensagem, "Salvar Usuário", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Atualizar()

        Catch ex As Exception
            ' Any exception while building or running the call shows one generic message and
            ' returns False. The type-change flag is then left as it was.
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Usuário", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        ' Reset only after a successful save, so the type-change prompts stay off until the next
        ' load.
        blnVerificaMudancaTipoUsuario = False
        Return True
    End Function

    ''' <summary>
    ''' blnEditar must be False before LimpaCampos so that the input fields are actually cleared.
    ''' </summary>
    Public Overrides Sub NovoRegistro()
        blnEditar = False
        LimpaCampos()
        LimpaPermissoes()
        CarregaPermissoes()
        ' The first argument is 1 for internal users and 0 otherwise. Here the combo's value
        ' member is the display text, unlike in CarregaDados.
        Main.PreencheComboDevExpress(cmbTipoUsuario, "Qry_Dalredex_Cadastro_Usuario_RetornaTipoUsuario " & Math.Abs(If(FlagUsuarioInterno = True, 1, 0)).ToString & ", 1", "ItemLista", "ItemLista", True, False)
    End Sub

    ''' <summary>
    ''' Reloads the client and duration combos on every call. Field contents and the tinted password
    ''' background are reset only for a new record, while error icons are always cleared.
    ''' </summary>
    Private Sub LimpaCampos()
        idOrganizacaoRegistro = "0"
        lblCamposObrigatorios.Visible = True

        txtSenha.BackColor = System.Drawing.Color.White
        txtConfSenha.BackColor = System.Drawing.Color.White


        Main.PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)

        Main.PreencheComboDevExpress(cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)

        If blnEditar = False Then
            txtNome.Text = ""
            txtRG.Text = ""
            txtCPF.Text = ""
            txtUsuario.Text = ""
            txtSenha.Text = ""
            txtConfSenha.Text = ""
            ' Setting duration 0 fires cmbDuracao_EditValueChanged, which hides the date. The date
            ' is then set to one year ahead.
            cmbDuracao.EditValue = 0
            dtValidade.DateTime = Now.AddYears(1)
            txtEmail.Text = ""
            optSim.Checked = False
            optNao.Checked = Not optSim.Checked
            ' In new mode the password boxes get this tinted background instead of the white set
            ' above.
            txtSenha.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
            txtConfSenha.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        End If
        txtNome.ErrorIcon = Nothing
        txtNome.ErrorText = ""
        txtRG.ErrorIcon = Nothing
        txtRG.ErrorText = ""
        txtCPF.ErrorIcon = Nothing
        txtCPF.ErrorText = ""
        txtUsuario.ErrorIcon = Nothing
        txtUsuario.ErrorText = ""
        txtSenha.ErrorIcon = Nothing
        txtSenha.ErrorText = ""
        txtConfSenha.ErrorIcon = Nothing
        txtConfSenha.ErrorText = ""
        txtEmail.ErrorIcon = Nothing
        txtEmail.ErrorText = ""

        cmbCliente.Focus()
    End Sub

    ''' <summary>
    ''' The type-change prompts are switched off before loading, so filling cmbTipoUsuario does not
    ''' ask for confirmation. CarregaDados switches them back on at the end.
    ''' </summary>
    Public Overrides Sub EditarRegistro()
        blnEditar = True
        blnVerificaMudancaTipoUsuario = False
        ' LimpaCampos must run before CarregaDados because it repopulates cmbCliente, which
        ' CarregaDados then sets.
        LimpaCampos()
        CarregaDados(grdRegistro.GetFocusedDataRow().Item("idSistema").ToString)
        CarregaPermissoes()
    End Sub

    Public Overrides Sub ExcluirRegistro()

        ' The focused row's name is shown in the prompt, and the default button is No.
        If MessageBox.Show("Deseja excluir o usuário: '" & grdRegistro.GetFocusedDataRow().Item("Nome").ToString & "'?", "Excluir Usuário", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try

                ' The delete procedure receives the record id and the current user id.
                DB.ExecutaSQL("Upd_Dalredex_Cadastro_Usuario_ApagaRegistro " &
                              grdRegistro.GetFocusedDataRow().Item("idSistema").ToString & "," & Main.idUsuario, Nothing)

                MessageBox.Show("Registro excluído com sucesso.", "Excluir Usuário", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Reads the first row returned for the id and copies it into the editor. If no row comes back,
    ''' the fields keep what LimpaCampos left.
    ''' </summary>
    Private Sub CarregaDados(ByVal idCadastroUsuario As String)
        Dim strSQL As String = ""
        Dim idCliente As String

        Try
            strSQL = "Qry_Dalredex_Cadastro_Usuario_RetornaDados " & idCadastroUsuario

            Using sCon As New SqlConnection(Main.strConexao)
                sCon.Open()
                Using sCom As New SqlCommand(strSQL, sCon)
                    ' CloseConnection ties the connection's lifetime to the reader, alongside the
                    ' outer Using.
                    Using sDr As SqlDataReader = sCom.ExecuteReader(CommandBehavior.CloseConnection)

                        If sDr.HasRows = True Then
                            sDr.Read()

                            idOrganizacaoRegistro = sDr("idOrganizacao").ToString

                            ' A database null client becomes "0" for the type-list query and an
                            ' empty client combo.
                            If IsDBNull(sDr("idCliente")) Then
                                idCliente = "0"
                                cmbCliente.EditValue = Nothing
                            Else
                                idCliente = sDr("idCliente").ToString
                                cmbCliente.EditValue = CType(sDr("idCliente"), Long)
                            End If

                            ' The type list depends on the record's client id; the new-record path
                            ' passes 1 instead. Its value member here is idConteudoAuxiliar, to
                            ' match FlagAdministrador.
                            Main.PreencheComboDevExpress(cmbTipoUsuario, "Qry_Dalredex_Cadastro_Usuario_RetornaTipoUsuario " & Math.Abs(If(FlagUsuarioInterno = True, 1, 0)).ToString & ", " & idCliente, "ItemLista", "idConteudoAuxiliar", True, False)
                            cmbTipoUsuario.EditValue = sDr("FlagAdministrador").ToString

                            txtNome.Text = sDr("Nome").ToString
                            txtRG.Text = sDr("RG").ToString
                            txtCPF.Text = sDr("CPF").ToString

                            ' The date 31/12/9999 00:00:00 maps back to duration 0 (no expiry),
                            ' mirroring SalvarRegistro.
                            If Format(CType(sDr("DataValidade"), Date), "dd/MM/yyyy HH:mm:ss") = "31/12/9999 00:00:00" Then
                                cmbDuracao.EditValue = 0
                            Else
                                cmbDuracao.EditValue = 1
                            End If

                            ' The date is assigned after the duration combo because the combo's
                            ' change handler resets the date to one year ahead.
                            dtValidade.DateTime = CType(sDr("DataValidade"), Date)

                            txtUsuario.Text = sDr("Usuario").ToString
                            ' The password is not shown: left empty on edit, the save keeps the current one.
                            txtSenha.Text = ""
                            ' Both password fields end up blank, which ValidaDados accepts in edit
                            ' mode.
                            txtConfSenha.Text = txtSenha.Text
                            txtEmail.Text = sDr("E-mail").ToString
                            optSim.Checked = CBool(sDr("FlagEmail"))

                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Dim s As String = "Erro: " & ex.Message
            MessageBox.Show("Ocorreu um erro ao carregar os dados do usuário. Os dados exibidos podem estar incompletos." & vbCrLf & s, "Erro ao Carregar Usuário", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Set even when loading failed, so later type changes by the user prompt for confirmation.
        blnVerificaMudancaTipoUsuario = True
    End Sub


    ''' <summary>
    ''' Returns True when the procedure's scalar result is nonzero, meaning the login is already in
    ''' use by a record other than the given id.
    ''' </summary>
    Private Function VerificaUsuarioCadastrado(ByVal strUsuario As String, ByVal stridUsuario As String) As Boolean
        Using Cn As New SqlConnection(Main.strConexao)
            Using Cmd As New SqlCommand("Qry_Dalredex_Cadastro_Usuario_VerificaUsuarioCadastrado", Cn)
                Cn.Open()
                Cmd.CommandType = CommandType.StoredProcedure

                'Parâmetros
                Cmd.Parameters.Add(New SqlParameter("@idUsuario", stridUsuario))

                Cmd.Parameters.Add(New SqlParameter("@Usuario", strUsuario))

                ' Example: a scalar of 0 returns False (free), while 1 returns True (taken).
                If CType(Cmd.ExecuteScalar, Integer) = 0 Then
                    Return False
                End If
                Return True
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns the stored previous password for the given user id. ValidaDados compares it with the
    ''' new one.
    ''' </summary>
    Private Function RetornaUltimaSenha(ByVal strIdUsuario As String) As String
        Using Cn As New SqlConnection(Main.strConexao)
            Using Cmd As New SqlCommand("Qry_Dalredex_Cadastro_Usuario_RetornaUltimaSenha", Cn)
                Cn.Open()
                Cmd.CommandType = CommandType.StoredProcedure

                'Parâmetros
                Cmd.Parameters.Add(New SqlParameter("@idUsuario", strIdUsuario))

                Return CStr(Cmd.ExecuteScalar)
            End Using
        End Using

    End Function

    Private Sub cmbDuracao_EditValueChanged(sender As Object, e As EventArgs) Handles cmbDuracao.EditValueChanged

        ' The edit value is converted to Boolean: any nonzero duration shows the date and resets
        ' it to one year ahead, and 0 hides it.
        If cmbDuracao.EditValue Then
            lblDataValidade.Visible = True
            dtValidade.Visible = True
            dtValidade.DateTime = Date.Now.AddYears(1)
        Else
            lblDataValidade.Visible = False
            dtValidade.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Gate for the administrator-change prompts. It is False while the form fills controls during
    ''' a load and True once CarregaDados finishes.
    ''' </summary>
    Dim blnVerificaMudancaTipoUsuario As Boolean = False

    Private Sub cmbTipoUsuario_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles cmbTipoUsuario.EditValueChanging
        ' Changes to or from an empty value, as happens when the combo is repopulated, never
        ' prompt.
        If e.OldValue Is Nothing Or e.NewValue Is Nothing Then
            Return
        End If

        If Not blnVerificaMudancaTipoUsuario Then Return

        ' Without a client, leaving value "1" warns that no administrator will remain. With a
        ' client, switching to "1" warns that the current administrator will become a common user.
        If Me.cmbCliente.EditValue Is Nothing Then
            If e.NewValue.ToString <> "1" Then
                If MessageBox.Show("Ao trocar o tipo do usuário para comum, não haverá mais nenhum usuário administrador para esta organização." & vbCrLf & vbCrLf & "Deseja continuar?", "Remoção de Administrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    ' Cancelling the change keeps the old type selected.
                    e.Cancel = True
                End If
            End If
        Else
            If e.NewValue.ToString = "1" Then
                If MessageBox.Show("Ao trocar o tipo do usuário para administrador, o usuário administrador atual da organização será convertido em usuário comum." & vbCrLf & vbCrLf & "Deseja continuar?", "Troca de Administrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

End Class
