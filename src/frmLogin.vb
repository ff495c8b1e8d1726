Imports DevExpress.XtraEditors

Public Class frmLogin

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Closing with Cancel tells the code that opened this dialog that no login took place.
    ''' </summary>
    Private Sub cmdFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFechar.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' The hover, leave and mouse-down handlers swap the close button's background image to show
    ''' its visual state.
    ''' </summary>
    Private Sub cmdFechar_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFechar.MouseHover
        cmdFechar.BackgroundImage = My.Resources.Fechar_Hover
    End Sub

    Private Sub cmdFechar_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFechar.MouseLeave
        cmdFechar.BackgroundImage = My.Resources.Fechar
    End Sub

    Private Sub cmdFechar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdFechar.MouseDown
        cmdFechar.BackgroundImage = My.Resources.Fechar_Click
    End Sub

    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click

        EfetuaLogin()

    End Sub

    ''' <summary>
    ''' Tabbing out of the password box with both fields filled logs in at once. The MouseButtons
    ''' check skips the case where a mouse press moved focus, such as pressing cmdLogin, so that its
    ''' Click handler runs the login once instead of twice.
    ''' </summary>
    Private Sub txtSenha_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSenha.LostFocus

        If txtUsuario.Text <> "" Then
            If txtSenha.Text <> "" AndAlso System.Windows.Forms.Control.MouseButtons = System.Windows.Forms.MouseButtons.None Then
                EfetuaLogin()
            End If
        End If

    End Sub

    ''' <summary>
    ''' blnLoginOK starts True, and each failed check sets it to False without stopping the later
    ''' checks. The user can therefore see several error messages in one attempt. Finally settles
    ''' the outcome: success stamps DataLogin and closes with OK, and any failure clears the
    ''' password and enables the button again.
    ''' </summary>
    Private Sub EfetuaLogin()

        Dim objCommandManager As New command_manager.Command_Manager

        Dim blnLoginOK As Boolean = True

        Try
            Dim strRetorno As String, xmlLogin As System.Xml.XmlDocument
            Dim dtValidade As Date

            ' Exit Sub inside the Try still runs Finally, so an empty field also clears the
            ' password and moves focus back to it.
            If ValidaDados() = False Then blnLoginOK = False : Exit Sub

            ' DoEvents lets the disabled button repaint before the blocking login validation call.
            cmdLogin.Enabled = False : Application.DoEvents()

            strRetorno = objCommandManager.ValidaLoginSWDalredex(txtUsuario.Text.Trim, txtSenha.Text.Trim)

            ' The reply counts as a failure when it is empty or contains "Erro" anywhere, because
            ' InStr returns 0 only when the text is absent.
            If strRetorno <> "" AndAlso InStr(strRetorno, "Erro") = 0 Then

                xmlLogin = New System.Xml.XmlDocument
                xmlLogin.LoadXml(strRetorno)
                ' A reply without a Usuario/tbUsuario node means the credentials were rejected.
                ' Beyond it, only idCliente and idGrupo are optional and default to an empty
                ' string. Any other missing node makes InnerText throw, and the outer Catch
                ' reports that as a login error.
                If xmlLogin.SelectSingleNode("Usuario/tbUsuario") IsNot Nothing Then
                    idOrganizacao = xmlLogin.SelectSingleNode("Usuario/tbUsuario/idOrganizacao").InnerText
                    If xmlLogin.SelectSingleNode("Usuario/tbUsuario/idCliente") IsNot Nothing Then
                        idCliente = xmlLogin.SelectSingleNode("Usuario/tbUsuario/idCliente").InnerText
                    Else
                        idCliente = ""
                    End If
                    If xmlLogin.SelectSingleNode("Usuario/tbUsuario/idGrupo") IsNot Nothing Then
                        idGrupoUsuario = xmlLogin.SelectSingleNode("Usuario/tbUsuario/idGrupo").InnerText
                    Else
                        idGrupoUsuario = ""
                    End If
                    idUsuario = xmlLogin.SelectSingleNode("Usuario/tbUsuario/idUsuario").InnerText
                    Usuario = txtUsuario.Text : SenhaUsuario = txtSenha.Text
                    NomeUsuario = xmlLogin.SelectSingleNode("Usuario/tbUsuario/Nome").InnerText
                    ' CDate and the implicit conversions below turn the XML text into Date,
                    ' Boolean and Integer values using the current culture. Text that cannot be
                    ' converted throws into the outer Catch.
                    dtValidade = CDate(xmlLogin.SelectSingleNode("Usuario/tbUsuario/DataValidade").InnerText)
                    FlagAdm = xmlLogin.SelectSingleNode("Usuario/tbUsuario/FlagAdministrador").InnerText
                    Dim versaoCadastro As String = xmlLogin.SelectSingleNode("Usuario/tbUsuario/Versao").InnerText
                    Dim blnAcessoExterno As Boolean = xmlLogin.SelectSingleNode("Usuario/tbUsuario/FlagAcessoExterno").InnerText
                    Dim strEnderecoAcesso As String = xmlLogin.SelectSingleNode("Usuario/tbUsuario/EnderecoAcesso").InnerText
                    Dim QtdeLicencaSemUso As Integer = xmlLogin.SelectSingleNode("Usuario/tbUsuario/QtdeLicencaSemUso").InnerText
                    FlagUsuarioInterno = CBool(xmlLogin.SelectSingleNode("Usuario/tbUsuario/FlagUsuarioInterno").InnerText)
                    ' The connection details sent by the server replace strConexao and are also
                    ' passed to My.Settings.SetUserOverride under the _3SConnectionString key.
                    strConexao = xmlLogin.SelectSingleNode("Usuario/tbUsuario/DadosConexao").InnerText
                    My.Settings.SetUserOverride("_3SConnectionString", strConexao)
                    ' The password counts as expired once whole days since DataValidade reach 0.
                    ' For example, with a validity of day 10 at 00:00 and a current time of day 10
                    ' at 09:00, the result is 0 days, so the password is already expired.
                    ' Administrators skip this check.
                    If Now.Subtract(dtValidade).Days >= 0 AndAlso FlagAdm = False Then
                        MessageBox.Show("Acesso ao sistema não permitido. Senha Expirada!" & Chr(13) & _
                            "Entre em contato com o usuário administrador para renovação do seu acesso!", _
                        "SENHA EXPIRADA!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnLoginOK = False
                    End If

                    ' Zero free licenses blocks the login. The count comes from the server reply,
                    ' and nothing is counted here.
                    If QtdeLicencaSemUso = 0 Then
                        MessageBox.Show("Acesso ao sistema não permitido!" & Chr(13) & _
                            "Todas as licenças disponíveis já estão em uso, por favor, verifique e tente novamente.", _
                        "LIMITE DE ACESSOS SIMULTÂNEOS ATINGIDO!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnLoginOK = False
                    End If

                    strIPExterno = RetornaIPExterno(True)

                    ' The network check runs only when the user lacks external access and
                    ' EnderecoAcesso is not "*". The entries are separated by "|" and may be IP
                    ' addresses or host names.
                    If blnAcessoExterno = False And strEnderecoAcesso <> "*" Then

                        Dim wcIP As New System.Net.WebClient, blnResultIp As Boolean = True

                        Do While blnResultIp
                            strIPExterno = RetornaIPExterno(True)
                            If strIPExterno <> "" Then
                                blnResultIp = False
                            End If
                            blnResultIp = False
                            Application.DoEvents()
                        Loop

                        ' An exact match between the external IP and a list entry passes at once.
                        ' Otherwise each entry is resolved through DNS and its addresses are
                        ' compared. With the list "A|B", where A is a non-matching IP and B is a
                        ' host resolving to the external IP, blnAchei becomes True on B.
                        If strIPExterno = "" OrElse Array.IndexOf(Split(strEnderecoAcesso, "|"), strIPExterno) < 0 Then

                            Dim intAux As Integer = 0, blnAchei As Boolean

                            Dim aSplit() As String = Split(strEnderecoAcesso, "|")

                            For intAux = 0 To aSplit.Length - 1

                                Try
                                    Dim addressArray As System.Net.IPAddress() = System.Net.Dns.GetHostEntry(aSplit(intAux)).AddressList
                                    Dim i As Integer

                                    For i = 0 To addressArray.Length - 1
                                        If addressArray(i).ToString = strIPExterno Then
                                            blnAchei = True : Exit For
                                        End If
                                    Next

                                Catch ex As Exception
                                    ' An entry that fails to resolve, such as a plain IP that is
                                    ' not a known host name, is ignored and the next entry is
                                    ' tried.
                                    Dim strSaida As String = ex.Message
                                End Try

                                If blnAchei Then Exit For

                            Next

                            ' An empty external IP also ends up here, because no resolved address
                            ' text equals an empty string.
                            If blnAchei = False Then
                                MessageBox.Show("O acesso ao sistema através desta rede não é permitido!",
                                "ACESSO NÃO PERMITIDO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                blnLoginOK = False
                            End If

                        End If

                    End If

                Else

                    MessageBox.Show("Login inválido. Por favor verifique o usuário e senha digitados e tente novamente.", _
                    "LOGIN INVÁLIDO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    blnLoginOK = False

                End If
            Else

                MessageBox.Show("Login inválido. Por favor verifique o usuário e senha digitados e tente novamente.", _
                "LOGIN INVÁLIDO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                blnLoginOK = False

            End If

        Catch ex As Exception

            MessageBox.Show("Ocorreu um erro ao efetuar o login. Por favor verifique e tente novamente" & Chr(13) & "Erro: " & ex.Message, _
            "ERRO NO LOGIN", MessageBoxButtons.OK, MessageBoxIcon.Error)
            blnLoginOK = False

        Finally

            ' DataLogin is set only on success, right before the dialog closes with OK.
            If blnLoginOK Then
                DataLogin = Now

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                txtSenha.Text = ""
                txtSenha.Focus()
                cmdLogin.Enabled = True
            End If

        End Try

    End Sub

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Shows the version text held in strNumVersao on the form.
        lblVersao.Text = strNumVersao

    End Sub

    ''' <summary>
    ''' Checks both fields so that both error icons can appear at once, and returns False if either
    ''' field is blank. In VB, comparing Nothing with "" is true, so a Nothing Text also counts as
    ''' blank.
    ''' </summary>
    Private Function ValidaDados() As Boolean

        Dim blnRet As Boolean = True

        If txtUsuario.Text Is Nothing Or txtUsuario.Text = "" Then
            txtUsuario.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtUsuario.ErrorText = "O campo USUÁRIO não pode estar em branco!"
            blnRet = False
        End If

        If txtSenha.Text Is Nothing Or txtSenha.Text = "" Then
            txtSenha.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtSenha.ErrorText = "O campo SENHA não pode estar em branco!"
            blnRet = False
        End If

        Return blnRet

    End Function


End Class
