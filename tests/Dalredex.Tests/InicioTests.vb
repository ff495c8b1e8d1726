''' <summary>The start: frmLogin as Sub Main shows it, against the Command_Manager stand-in.</summary>
Public Class InicioTests

    Private Function Entra(strUsuario As String, strSenha As String) As frmLogin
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

End Class
