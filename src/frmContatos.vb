' Edits one contact tied to a vehicle. The caller must pass the contact and vehicle ids through
' PassaDados before the form loads, and a contact id of "0" puts the form into insert mode. When
' editing, Load fills the fields from a stored procedure. Save checks every field with ValidaDados
' and then runs either the insert or the update procedure, and delete runs its own procedure after
' the user confirms. Each database call opens its own connection from the connection string held
' outside this class, passes the current user id, and closes the form on success.
Imports System.Data.SqlClient

Public Class frmContatos

    ''' <summary>
    ''' Id of the contact being edited, kept as text; "0" marks a new contact, which hides delete
    ''' and makes save insert instead of update.
    ''' </summary>
    Private IdContato As String
    Private IdVeiculo As String

    Private Sub frmContatos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call ControleAcesso(Me.Text, strIPExterno, idUsuario)

        ' Load reads IdContato here, so PassaDados must run before the form is shown; with "0"
        ' there is nothing to load or delete.
        If IdContato = "0" Then
            cmdExcluir.Visible = False
        Else
            Call CarregaDados()
        End If

    End Sub

    ''' <summary>
    ''' Sets both ids, and must be called before Show, because Load chooses between new and edit
    ''' mode from IdContato.
    ''' </summary>
    Public Sub PassaDados(ByVal strIdcontato As String, ByVal strIdVeiculo As String)

        IdContato = strIdcontato
        IdVeiculo = strIdVeiculo

    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        System.Diagnostics.Process.Start("https://www.fornecedor.example")
    End Sub

    Private Sub cmdEnviar_Click(sender As Object, e As EventArgs) Handles cmdEnviar.Click
        'Salva / Atualiza o registro
        SalvarRegistro()
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub cmdExcluir_Click(sender As Object, e As EventArgs) Handles cmdExcluir.Click
        If MessageBox.Show("Deseja realmente excluir o contato?", "Excluir Contato", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Call ExcluirRegistro()
        End If
    End Sub

    ''' <summary>
    ''' Reads the contact through a stored procedure and fills the fields from the first row only;
    ''' with no rows the fields keep their current values.
    ''' </summary>
    Private Sub CarregaDados()

        Dim strSQL As String

        Try

            strSQL = "Qry_Dalredex_Cadastro_Contatos_RetornaDados @IdContato"
            'Abrir Conexão SQL Server
            Using objectConn As New SqlConnection(strConexao)
                objectConn.Open()

                'Instancia Classe Command
                Using objCommand As New SqlCommand(strSQL, objectConn)
                    objCommand.Parameters.AddWithValue("@IdContato", IdContato)

                    ' CloseConnection closes the connection as soon as the reader is disposed.
                    Using objData As SqlDataReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)

                        If objData.HasRows Then
                            objData.Read()

                            txtNome.Text = objData("Nome").ToString
                            txtCargo.Text = objData("Cargo").ToString
                            txtRG.Text = objData("RG").ToString
                            txtCPF.Text = objData("CPF").ToString
                            ' DDD and number are stored apart and joined here into one field, e.g.
                            ' 11 and 987654321 become 11987654321; SalvarRegistro splits them
                            ' again after the second character.
                            txtTelefone.Text = objData("DDD1").ToString + objData("Telefone1").ToString
                            txtCelular.Text = objData("DDD2").ToString + objData("Telefone2").ToString
                            txtEmail.Text = objData("Email").ToString

                        End If

                    End Using
                End Using
            End Using

        Catch ex As Exception
            Dim errorMessage As String = "Erro: " & ex.Message
            MessageBox.Show("Ocorreu um erro ao carregar os dados do contato.", "Carregar Contato", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' With save disabled, a contact whose data failed to load cannot be written back from
            ' the empty fields.
            cmdEnviar.Enabled = False
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when validation fails, leaving messages on the fields and showing no dialog,
    ''' or when the database call throws; on success it shows a message and closes the form.
    ''' </summary>
    Private Function SalvarRegistro() As Boolean

        Dim strSQL As String
        Dim strMensagemFinal As String

        Try

            If Not ValidaDados() Then
                Return False
            End If

            If IdContato = "0" Then
                'Inclusão de registro
                strSQL = "Ins_Dalredex_Cadastro_Contatos "
                strMensagemFinal = "Registro cadastrado com sucesso."
            Else
                ' The procedure is called by position, so the placeholder order in this text must
                ' match the procedure's parameter order; the update variant takes @IdContato
                ' first, and the insert variant has no such argument.
                strSQL = "Upd_Dalredex_Cadastro_Contatos_AtualizaRegistro @IdContato, "
                strMensagemFinal = "Registro atualizado com sucesso."
            End If

            strSQL = strSQL & "@IdUsuario, @IdVeiculo, @Nome, @Cargo, "
            strSQL = strSQL & "@RG, @CPF, "

            'Passar DDD separado
            Dim strDDD1 As String = ""
            Dim strTelefone1 As String = ""
            ' When ValidaDados passed, this field is either empty or all digits with at least 10
            ' characters, so the two-character DDD cut cannot run past the end; e.g. 1133334444
            ' gives DDD 11 and number 33334444.
            If txtTelefone.Text.Length > 0 Then
                strDDD1 = txtTelefone.Text.Substring(0, 2)
                strTelefone1 = txtTelefone.Text.Substring(2, txtTelefone.Text.Length - 2)
            End If
            strSQL = strSQL & "@DDD1, @Telefone1, "

            'Passar DDD separado
            Dim strDDD2 As String = ""
            Dim strTelefone2 As String = ""
            ' Same split for the mobile, whose validation requires at least 11 characters, e.g.
            ' 11987654321 gives 11 and 987654321.
            If txtCelular.Text.Length > 0 Then
                strDDD2 = txtCelular.Text.Substring(0, 2)
                strTelefone2 = txtCelular.Text.Substring(2, txtCelular.Text.Length - 2)
            End If
            strSQL = strSQL & "@DDD2, @Telefone2, "

            strSQL = strSQL & "@Email"

            Using objectConn As New SqlConnection(strConexao)
                objectConn.Open()

                Using objCommand As New SqlCommand(strSQL, objectConn)
                    ' Parameters bind by name, so the order of the AddWithValue calls does not
                    ' matter; @IdContato is added only when the update text refers to it.
                    If IdContato <> "0" Then
                        objCommand.Parameters.AddWithValue("@IdContato", IdContato)
                    End If
                    objCommand.Parameters.AddWithValue("@IdUsuario", idUsuario)
                    objCommand.Parameters.AddWithValue("@IdVeiculo", IdVeiculo)
                    objCommand.Parameters.AddWithValue("@Nome", txtNome.Text)
                    objCommand.Parameters.AddWithValue("@Cargo", txtCargo.Text)
                    objCommand.Parameters.AddWithValue("@RG", txtRG.Text)
                    objCommand.Parameters.AddWithValue("@CPF", txtCPF.Text)
                    objCommand.Parameters.AddWithValue("@DDD1", strDDD1)
                    objCommand.Parameters.AddWithValue("@Telefone1", strTelefone1)
                    objCommand.Parameters.AddWithValue("@DDD2", strDDD2)
                    objCommand.Parameters.AddWithValue("@Telefone2", strTelefone2)
                    objCommand.Parameters.AddWithValue("@Email", txtEmail.Text)

                    objCommand.ExecuteNonQuery()
                End Using
            End Using

            MessageBox.Show(strMensagemFinal, "Salvar Contato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()

        Catch ex As Exception

            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Contato", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Runs the delete procedure for the current contact, passing the current user id too, and then
    ''' closes the form; on failure the form stays open.
    ''' </summary>
    Private Sub ExcluirRegistro()

        Dim strSQL As String

        Try

            strSQL = "Upd_Dalredex_Cadastro_Contatos_ApagaRegistro @IdContato, @IdUsuario"

            Using objectConn As New SqlConnection(strConexao)
                objectConn.Open()

                Using objCommand As New SqlCommand(strSQL, objectConn)
                    objCommand.Parameters.AddWithValue("@IdContato", IdContato)
                    objCommand.Parameters.AddWithValue("@IdUsuario", idUsuario)

                    objCommand.ExecuteNonQuery()
                End Using
            End Using

            MessageBox.Show("Registro excluído com sucesso.", "Excluir Contato", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.Close()

        Catch ex As Exception

            MessageBox.Show("Erro ao excluir o registro.")

        End Try

    End Sub

    ''' <summary>
    ''' Every check runs, so all invalid fields are flagged in one pass; the result is True only
    ''' when none of them failed.
    ''' </summary>
    Private Function ValidaDados() As Boolean

        Dim validado As Boolean = True

        ' Old error text is cleared first, so a field corrected since the last attempt loses its
        ' marker.
        txtNome.ErrorText = ""
        txtRG.ErrorText = ""
        txtCPF.ErrorText = ""
        txtEmail.ErrorText = ""

        If txtNome.Text Is Nothing Or txtNome.Text = "" Then
            txtNome.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            txtNome.ErrorText = "O campo NOME não pode estar em branco!"
            validado = False
        End If

        ' RG needs at least 8 characters after trimming, so 1234567 fails and 12345678 passes.
        If txtRG.Text Is Nothing OrElse txtRG.Text.Trim.Length < 8 Then
            txtRG.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            txtRG.ErrorText = "O campo RG não pode estar em branco e deve conter no mínimo 8 caracteres!"
            validado = False
        End If

        ' An empty CPF is allowed; a filled one must pass ValidaCPF_CNPJ and must also equal what
        ' SoNumero returns for it.
        If Not (txtCPF.Text Is Nothing Or txtCPF.Text = "") AndAlso Not ValidaCPF_CNPJ(txtCPF.Text) Then
            txtCPF.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            txtCPF.ErrorText = "O campo CPF possui um valor inválido!"
            validado = False
        ElseIf SoNumero(txtCPF.Text) <> txtCPF.Text Then
            txtCPF.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            txtCPF.ErrorText = "O campo CPF deve conter somente números!"
            validado = False
        End If

        txtTelefone.ErrorText = ""
        txtCelular.ErrorText = ""

        'Pelo menos 1 telefone deve ser cadastrado
        If (txtTelefone.Text Is Nothing OrElse txtTelefone.Text = "") AndAlso (txtCelular.Text Is Nothing OrElse txtCelular.Text = "") Then
            txtTelefone.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            txtTelefone.ErrorText = "Ao menos um TELEFONE ou CELULAR deve ser cadastrado!"
            validado = False

        'Pode ficar vazio mas não preenchido errado
        ElseIf (txtTelefone.Text <> "" AndAlso txtTelefone.Text.Length < 10) Or SoNumero(txtTelefone.Text) <> txtTelefone.Text Then
            txtTelefone.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            txtTelefone.ErrorText = "O campo TELEFONE possui um valor inválido!"
            validado = False

        ElseIf (txtCelular.Text <> "" AndAlso txtCelular.Text.Length < 11) Or SoNumero(txtCelular.Text) <> txtCelular.Text Then
            txtCelular.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            txtCelular.ErrorText = "O campo CELULAR possui um valor inválido!"
            validado = False

        End If

        ' E-mail is optional, and only a filled value is sent to ValidaEmail.
        If Not (txtEmail.Text Is Nothing Or txtEmail.Text = "") AndAlso Not ValidaEmail(txtEmail.Text) Then
            txtEmail.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            txtEmail.ErrorText = "O campo E-MAIL possui valor inválido!"
            validado = False
        End If

        Return validado

    End Function

End Class
