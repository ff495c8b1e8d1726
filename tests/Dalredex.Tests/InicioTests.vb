''' <summary>The start: frmLogin as Sub Main shows it, against the Command_Manager stand-in.</summary>
Public Class InicioTests

    Private Shared Function Entra(strUsuario As String, strSenha As String) As frmLogin
        Programa.CapturaMensagens()
        Dim frm As New frmLogin
        frm.Show()
        frm.txtUsuario.Text = strUsuario
        frm.txtSenha.Text = strSenha
        Programa.Mensagens.Clear()
        frm.cmdLogin.PerformClick()
        Programa.Espera(200)
        Return frm
    End Function

    <Fact>
    Public Sub LoginEmBrancoMostraOsErrosDosCampos()
        Dim frm = Entra("", "")
        Assert.Equal("O campo USUÁRIO não pode estar em branco!", frm.txtUsuario.ErrorText)
        Assert.Equal("O campo SENHA não pode estar em branco!", frm.txtSenha.ErrorText)
        Assert.Empty(Programa.Mensagens)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub SenhaErradaDaLoginInvalido()
        Dim frm = Entra("admin", "errada")
        Assert.Contains(Programa.Mensagens, Function(m) m.StartsWith("LOGIN INVÁLIDO|"))
        Assert.NotEqual(DialogResult.OK, frm.DialogResult)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub LoginValidoTerminaNaRecusaDaLicenca()
        Dim frm = Entra("admin", "admin")
        Assert.Contains(Programa.Mensagens, Function(m) m.StartsWith("LIMITE DE ACESSOS SIMULTÂNEOS ATINGIDO!|"))
        Assert.NotEqual(DialogResult.OK, frm.DialogResult)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub SairDaSenhaEntraEFecharCancela()
        Programa.CapturaMensagens()
        Dim frm As New frmLogin
        frm.Show()
        frm.txtUsuario.Text = "admin"
        frm.txtSenha.Text = "admin"
        Programa.Mensagens.Clear()
        ' leaving the password box logs in (and ends at the licence refusal)
        frm.txtSenha.GetType.GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.txtSenha, New Object() {EventArgs.Empty})
        Programa.Espera(200)
        Assert.Contains(Programa.Mensagens, Function(m) m.StartsWith("LIMITE DE ACESSOS SIMULTÂNEOS ATINGIDO!|"))
        frm.cmdFechar.PerformClick()
        Programa.Espera(100)
        Assert.Equal(DialogResult.Cancel, frm.DialogResult)
        frm.Dispose()
        Programa.EntraComo("admin", "admin")
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' A user of these tests only (id 801, "principal"), whose row the tests change and then remove.
    ' ---------------------------------------------------------------------------------------------

    Private Shared Sub CriaUsuarioTeste(strValidade As String, intAdm As Integer, intAcessoExterno As Integer, strEndereco As String)
        Programa.EntraComo("admin", "admin")
        Programa.Consulta("DELETE FROM Dalredex.tbUsuario WHERE idUsuario = 801")
        Programa.Consulta("INSERT INTO Dalredex.tbUsuario (idUsuario, idOrganizacao, idCliente, Usuario, Senha, Nome, DataValidade, FlagAdministrador, FlagUsuarioInterno, FlagAcessoExterno, EnderecoAcesso) " &
                          "VALUES (801, 1, 1, 'principal', 'principal', 'Usuário de Teste', @p0, @p1, 0, @p2, @p3)", strValidade, intAdm, intAcessoExterno, strEndereco)
    End Sub

    ''' <summary>Removes the test user and puts back what a login as admin sets (the open main window is admin's).</summary>
    Private Shared Sub RemoveUsuarioTeste()
        Programa.EntraComo("admin", "admin")
        Programa.Consulta("DELETE FROM Dalredex.tbUsuarioLogado WHERE idUsuario = 801")
        Programa.Consulta("DELETE FROM Dalredex.tbUsuario WHERE idUsuario = 801")
    End Sub

    Private Shared Function Sessao() As DataRow
        Dim dt = Programa.Consulta("SELECT Status, ChaveAutenticacao FROM Dalredex.tbUsuarioLogado WHERE idUsuario = 801")
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
    End Function

    Private Shared Sub OutraSessao(strChave As String)
        Programa.Consulta("DELETE FROM Dalredex.tbUsuarioLogado WHERE idUsuario = 801")
        Programa.Consulta("INSERT INTO Dalredex.tbUsuarioLogado (idUsuario, idModuloSistema, DataLogin, DataOperacao, Status, Versao, ChaveAutenticacao) VALUES (801, 20150325164100, NOW(), NOW(), 1, '0.328', @p0)", strChave)
    End Sub

    ''' <summary>The main window's timer also checks the session; it is held while these tests change Main's user.</summary>
    Private Shared Sub SessaoDeTeste(acao As Action)
        Dim principal = Application.OpenForms.OfType(Of frmPrincipal).FirstOrDefault
        If principal IsNot Nothing Then principal.tmrPrincipal.Stop()
        Dim strChaveAdmin = ChaveAutenticacao
        Try
            CriaUsuarioTeste("2099-12-31", 0, 1, "*")
            Programa.EntraComo("principal", "principal")
            Programa.Mensagens.Clear()
            acao()
        Finally
            RemoveUsuarioTeste()
            ChaveAutenticacao = strChaveAdmin
            If principal IsNot Nothing Then principal.tmrPrincipal.Start()
        End Try
    End Sub

    <Fact>
    Public Sub SenhaExpiradaRecusaQuemNaoEAdministrador()
        Try
            CriaUsuarioTeste("2020-01-01", 0, 1, "*")
            Dim frm = Entra("principal", "principal")
            Assert.Contains(Programa.Mensagens, Function(m) m.StartsWith("SENHA EXPIRADA!|Acesso ao sistema não permitido. Senha Expirada!"))
            Assert.NotEqual(DialogResult.OK, frm.DialogResult)
            frm.Dispose()
            ' an administrator is not held by the validity date (the licence still refuses)
            Programa.Consulta("UPDATE Dalredex.tbUsuario SET FlagAdministrador = 1 WHERE idUsuario = 801")
            frm = Entra("principal", "principal")
            Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("SENHA EXPIRADA!|"))
            Assert.Contains(Programa.Mensagens, Function(m) m.StartsWith("LIMITE DE ACESSOS SIMULTÂNEOS ATINGIDO!|"))
            frm.Dispose()
        Finally
            RemoveUsuarioTeste()
        End Try
    End Sub

    <Fact>
    Public Sub ListaDeEnderecosPermitidos()
        Try
            ' the stand-in sees this machine as 127.0.0.1
            CriaUsuarioTeste("2099-12-31", 0, 0, "10.9.8.7")
            Dim frm = Entra("principal", "principal")
            Assert.Contains("ACESSO NÃO PERMITIDO|O acesso ao sistema através desta rede não é permitido!", Programa.Mensagens)
            frm.Dispose()
            ' a host name of the list that resolves to this address lets it through (the licence still refuses)
            Programa.Consulta("UPDATE Dalredex.tbUsuario SET EnderecoAcesso = '10.9.8.7|localhost' WHERE idUsuario = 801")
            frm = Entra("principal", "principal")
            Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("ACESSO NÃO PERMITIDO|"))
            Assert.Contains(Programa.Mensagens, Function(m) m.StartsWith("LIMITE DE ACESSOS SIMULTÂNEOS ATINGIDO!|"))
            frm.Dispose()
            ' external access allowed: the list is not looked at
            Programa.Consulta("UPDATE Dalredex.tbUsuario SET FlagAcessoExterno = 1, EnderecoAcesso = '10.9.8.7' WHERE idUsuario = 801")
            frm = Entra("principal", "principal")
            Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("ACESSO NÃO PERMITIDO|"))
            frm.Dispose()
        Finally
            RemoveUsuarioTeste()
        End Try
    End Sub

    <Fact>
    Public Sub PrimeiroAcessoRegistraASessao()
        SessaoDeTeste(
            Sub()
                Programa.Consulta("DELETE FROM Dalredex.tbUsuarioLogado WHERE idUsuario = 801")
                ChaveAutenticacao = Nothing
                VerificaUsuarioLogado(idUsuario, Now, 1, True)
                Assert.True(Ate(Function() Sessao() IsNot Nothing))
                Assert.Equal(ChaveAutenticacao, Sessao()("ChaveAutenticacao").ToString)
                Assert.Equal(32, ChaveAutenticacao.Length)
                ' the same key on the next check: no dialog, the session stays on
                VerificaUsuarioLogado(idUsuario, Now, 1, False)
                Programa.Espera(500)
                Assert.Empty(Application.OpenForms.OfType(Of frmUsuarioLogado))
                Assert.Equal("1", Sessao()("Status").ToString)
                ' the end of the program (Sub Main's Finally) frees the session
                EncerraAcessoUsuario()
                Assert.Equal("0", Sessao()("Status").ToString)
                Assert.Equal("0", Sessao()("ChaveAutenticacao").ToString)
            End Sub)
    End Sub

    <Fact>
    Public Sub SegundaSessaoEsperaAAnteriorTerminar()
        SessaoDeTeste(
            Sub()
                OutraSessao("CHAVEDAOUTRASESSAO")
                ChaveAutenticacao = Nothing
                Dim strChave = ""
                Programa.AoAbrir(Of frmUsuarioLogado)(Sub() VerificaUsuarioLogado(idUsuario, Now, 1, True),
                    Sub(f)
                        Assert.Equal("Acesso ao Sistema em Andamento", f.Text)
                        Assert.StartsWith("O usuário Usuário de Teste já está acessando o sistema em outro computador.", f.lblMensagem.Text)
                        Assert.False(f.cmdNao.Visible)
                        ' the seat now shows this login's key (the open session's check sees a new access); nobody
                        ' answers: the polls go on waiting
                        strChave = Sessao()("ChaveAutenticacao").ToString
                        Assert.Equal(32, strChave.Length)
                        Programa.Espera(6000)
                        Assert.Equal(DialogResult.None, f.DialogResult)
                        ' the earlier session ends or lets it in (either frees the seat): the next poll lets this one in
                        Programa.Consulta("UPDATE Dalredex.tbUsuarioLogado SET Status = 0, ChaveAutenticacao = '0' WHERE idUsuario = 801")
                        Assert.True(Ate(Function() f.DialogResult = DialogResult.OK, 8000))
                    End Sub, DialogResult.OK)
                ' it goes on holding the seat with its key
                Assert.Equal(strChave, ChaveAutenticacao)
                Assert.True(Ate(Function() Sessao()("Status").ToString = "1" AndAlso Sessao()("ChaveAutenticacao").ToString = strChave))
            End Sub)
    End Sub

    ''' <summary>
    ''' frmUsuarioLogado as VerificaUsuarioLogado(idUsuario, Now, 1, False) opens it when the seat holds another key: every
    ''' answer there ends the program (End), which would end the test run, so the tests open it here as that does.
    ''' </summary>
    Private Shared Function PerguntaASessaoAberta(strNovaChave As String) As DialogResult
        Using f As New frmUsuarioLogado
            f.PassaDados(False, strNovaChave)
            Return f.ShowDialog()
        End Using
    End Function

    <Fact>
    Public Sub NovoAcessoEmOutroComputadorPerguntaSePermite()
        SessaoDeTeste(
            Sub()
                Dim resultado As DialogResult
                Programa.AoAbrir(Of frmUsuarioLogado)(Sub() resultado = PerguntaASessaoAberta("CHAVEDONOVOACESSO"),
                    Sub(f)
                        Assert.Equal("Novo Acesso ao Sistema", f.Text)
                        Assert.Contains("Deseja permitir o acesso?", f.lblMensagem.Text)
                        Assert.True(f.cmdNao.Visible)
                        Assert.True(f.lblTempo.Visible)
                        f.cmdSim.PerformClick()
                    End Sub)
                ' Sim allows it: VerificaUsuarioLogado then frees this session's seat and ends the program
                Assert.Equal(DialogResult.OK, resultado)
            End Sub)
    End Sub

    <Fact>
    Public Sub AdministradorPedeOFimDaSessao()
        SessaoDeTeste(
            Sub()
                ChaveAutenticacao = "CHAVEDESTASESSAO"
                OutraSessao("CHAVEDESTASESSAO")
                ' frmLogoffUsuario's procedure marks the session
                Programa.Consulta("EXEC Qry_Dalredex_Operacao_DerrubaUsuarioOnline @p0", "801")
                Assert.Equal("99999", Sessao()("ChaveAutenticacao").ToString)
                Programa.AoAbrir(Of frmUsuarioLogado)(Sub() PerguntaASessaoAberta(Sessao()("ChaveAutenticacao").ToString),
                    Sub(f)
                        Assert.Equal("Encerrar Acesso ao Sistema", f.Text)
                        Assert.StartsWith("O usuário administrador solicitou o encerramento do acesso do usuário Usuário de Teste", f.lblMensagem.Text)
                        Assert.Equal(DialogResult.Cancel, f.cmdSim.DialogResult)
                        Assert.False(f.cmdNao.Visible)
                    End Sub)
            End Sub)
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Updates (tbVersao: Versao, PathUpd, DataLimiteUpdate)
    ' ---------------------------------------------------------------------------------------------

    Private Shared Sub Versao(strNumero As String, strPath As String, strLimite As String)
        Programa.Consulta("UPDATE Dalredex.tbVersao SET Versao = @p0, PathUpd = @p1, DataLimiteUpdate = @p2 WHERE idModuloSistema = 20150325164100", strNumero, strPath, strLimite)
    End Sub

    <Fact>
    Public Sub AtualizacaoObrigatoriaAbreOUpdateForcado()
        Programa.EntraComo("admin", "admin")
        Programa.Mensagens.Clear()
        Dim strPasta = IO.Path.GetDirectoryName(PrincipalTests.ArquivoTeste("x"))
        Dim strSetup = New Uri(IO.Path.Combine(strPasta, "setup.exe")).AbsoluteUri
        Try
            ' a newer version whose limit date has not passed yet: nothing is forced
            Versao("0.329", strSetup, Format(Now.AddDays(1), "yyyy-MM-dd HH:mm:ss"))
            VerificaAtualizacaoVersaoSistema()
            Assert.Empty(Programa.Mensagens)
            Assert.Equal("Versão 0.3 - Release 29", strVersaoNova)

            ' after the limit date: forced; the installer file is not there, so the download reports its error
            PrincipalTests.ArquivoTeste(If(Environment.Is64BitOperatingSystem, "setup_x64.exe", "setup_x86.exe"))
            Versao("0.329", strSetup, Format(Now.AddDays(-1), "yyyy-MM-dd HH:mm:ss"))
            Programa.AoAbrir(Of frmUpdate)(Sub() VerificaAtualizacaoVersaoSistema(),
                Sub(f)
                    Assert.False(f.ControlBox)
                    Assert.False(f.cmdAtualizar.Visible)
                    Assert.Equal("Versão 0.3 - Release 29", f.lblDadosNovaVersao.Text)
                    Assert.True(Ate(Function() Programa.Mensagens.Any(Function(m) m.StartsWith("Erro ao Baixar Arquivo|Ocorreu um erro ao baixar o arquivo de instalação.")), 10000), String.Join(" / ", Programa.Mensagens))
                End Sub)
            Assert.StartsWith("Atualização do Sistema|Existe uma atualização disponível para o sistema que deve ser instalada antes de prosseguir!", Programa.Mensagens(0))
            Assert.EndsWith(If(Environment.Is64BitOperatingSystem, "setup_x64.exe", "setup_x86.exe"), strCaminhoAtualizacao)

            ' the same version after the limit date: nothing is forced
            Programa.Mensagens.Clear()
            Versao("0.328", "http://127.0.0.1/dalredex/0.328/Setup.exe", Format(Now.AddDays(-1), "yyyy-MM-dd HH:mm:ss"))
            VerificaAtualizacaoVersaoSistema()
            Assert.Empty(Programa.Mensagens)
        Finally
            Versao("0.328", "http://127.0.0.1/dalredex/0.328/Setup.exe", "2099-12-31 00:00:00")
            VerificaAtualizacaoVersaoSistema(False)
        End Try
        Assert.Equal(strVersao, strVersaoNova)
    End Sub

    <Fact>
    Public Sub DownloadDoInstaladorPorEnderecoFile()
        Dim strOrigem = PrincipalTests.ArquivoTeste("origem_setup_x64.exe"), strDestino = PrincipalTests.ArquivoTeste("Setup.exe")
        Dim bytDados = Text.Encoding.ASCII.GetBytes(New String("x"c, 200000))
        IO.File.WriteAllBytes(strOrigem, bytDados)
        Dim blnCompleto As Boolean
        Dim objDownload As New Download With {.URL = New Uri(strOrigem).AbsoluteUri, .Caminho = strDestino}
        AddHandler objDownload.DownloadCompleto, Sub(d) blnCompleto = True
        objDownload.Iniciar()
        Assert.True(Ate(Function() blnCompleto, 10000))
        Assert.False(objDownload.ErroDownload)
        Assert.True(objDownload.DownloadConcluido)
        Assert.Equal(bytDados, IO.File.ReadAllBytes(strDestino))

        ' a missing file ends as an error (so frmUpdate does not run it)
        blnCompleto = False
        objDownload = New Download With {.URL = New Uri(strOrigem & ".falta").AbsoluteUri, .Caminho = PrincipalTests.ArquivoTeste("Setup2.exe")}
        AddHandler objDownload.DownloadCompleto, Sub(d) blnCompleto = True
        objDownload.Iniciar()
        Assert.True(Ate(Function() blnCompleto, 10000))
        Assert.True(objDownload.ErroDownload)

        ' no address: refused at once
        Assert.ThrowsAny(Of Exception)(Sub() Call New Download().Iniciar())
    End Sub

End Class
