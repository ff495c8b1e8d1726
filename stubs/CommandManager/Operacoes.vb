' Stand-in for the Command_Manager service (a sign-in, licence and vehicle-command server): the
' operations it answers. Each is named by its request element and namespace as the program's
' src/command_manager client sends them; any other request gets a soap:Fault.
' Sign-in reads the user from the database; each command to a vehicle is recorded in
' Comunicacao.tbOutboxStatus (pending, Status 0) and answered with the text its caller checks for.

Imports System.Xml.Linq

Public Class Operacao
    Public [Namespace] As String
    Public Executa As Func(Of PedidoSoap, String)
End Class

Public Module Operacoes

    Private Const nsWs As String = "https://services.tracking.example/ws"
    Private Const nsSvc As String = "https://commands.example/svc"
    Private Const nsComandos As String = "https://tracking.example/commands"
    Private Const nsFormularios As String = "https://commands.example/ws"

    ' Default connection string handed to the program at login (the SQL Server stand-in).
    Private Const ConexaoSqlServerPadrao As String = "Data Source=127.0.0.1,1433;Initial Catalog=Dalredex;User ID=dalredex;Password=dalredex"

    ' Models whose counter-password the server computes itself (frmContraSenha, first branch).
    Private ReadOnly ModelosContraSenhaImediata As String() = {"LMU 800", "LMU 2130", "LMU 2630", "RAS100", "XG 3792"}

    Public ReadOnly Tabela As New Dictionary(Of String, Operacao) From {
        {"ValidaLoginSWDalredex", Op(nsWs, AddressOf ValidaLogin)},
        {"RetornaIPExterno", Op(nsWs, Function(p) p.EnderecoOrigem)},
        {"SolicitaPosicao", Op(nsSvc, Function(p) Comando(p, Banco.Cmd_SolicitaPosicao, "SolicitacaoPosicao", "Solicitação de Posição Enviada ao Gateway com Sucesso!", "idPrioridade"))},
        {"EnviaComandoQuanta", Op(nsComandos, AddressOf EnviaComandoQuanta)},
        {"GeraContraSenha", Op(nsSvc, AddressOf GeraContraSenha)},
        {"EnviaDadosFormularios1", Op(nsFormularios, Function(p) Comando(p, Banco.Cmd_EnviaDadosFormularios, "Mensagem", "Dados de Formulários Enviados ao Gateway com Sucesso!", "Indice", "arrIndice", "arrDados"))},
        {"EnviaDadosFormularios", Op(nsFormularios, Function(p) Comando(p, Banco.Cmd_EnviaDadosFormularios, "Mensagem", "Dados de Formulários Enviados ao Gateway com Sucesso!", "Indice", "arrIndice", "arrDados", "idPrioridade"))},
        {"ApagaFormularios", Op(nsFormularios, Function(p) Comando(p, Banco.Cmd_ApagaFormularios, "Mensagem", "Pedido de Exclusão de Formulários Enviado ao Gateway com Sucesso!", "idPrioridade"))},
        {"EnviaFormulariosGrupo", Op(nsFormularios, Function(p) Comando(p, Banco.Cmd_EnviaFormulariosGrupo, "Mensagem", "Formulários Enviados ao Gateway com Sucesso!", "idPrioridade", "idGrupo"))},
        {"AlteraGrupoFormularios", Op(nsFormularios, Function(p) Comando(p, Banco.Cmd_AlteraGrupoFormularios, "Mensagem", "Alteração de Grupo de Formulário Enviado ao Gateway com Sucesso!", "idGrupo", "idPrioridade"))},
        {"EnviaConfiguracaoTemperaturaCalamp", Op(nsWs, Function(p) Comando(p, Banco.Cmd_ConfiguracaoTemperatura, "Comando", "Configuração de Temperatura Enviada ao Gateway com Sucesso!" & vbCrLf, "IndiceSensor", "LimiteMinimo", "LimiteMaximo"))},
        {"LimpaConfiguracaoIButtonSuntech", Op(nsSvc, Function(p) Comando(p, Banco.Cmd_LimpaIButton, "Comando", "Limpeza da Lista de iButtons Enviada ao Gateway com Sucesso!", "idPrioridade"))},
        {"EnviaConfiguracaoIButtonSuntech", Op(nsSvc, Function(p) Comando(p, Banco.Cmd_EnviaIButton, "Comando", "Lista de iButtons Enviada ao Gateway com Sucesso!", "ListaIbutton", "idPrioridade"))},
        {"LimpaConfiguracaoCartaoTecladoSINNAIRFID", Op(nsSvc, Function(p) Comando(p, Banco.Cmd_LimpaCartaoRFID, "Comando", "Limpeza da Lista de Cartões RFID Enviada ao Gateway com Sucesso!", "idPrioridade"))},
        {"EnviaConfiguracaoCartaoTecladoSINNAIRFID", Op(nsSvc, Function(p) Comando(p, Banco.Cmd_EnviaCartaoRFID, "Comando", "Lista de Cartões RFID Enviada ao Gateway com Sucesso!", "ListaCartao", "idPrioridade"))},
        {"EnviaConfiguracaoEntrada", Op(nsSvc, Function(p) Comando(p, Banco.Cmd_ConfiguracaoEntrada, "Comando", "Comando de Ativação/Desativação de Entradas Enviado ao Gateway com Sucesso!", "idPrioridade"))},
        {"EnviaConfiguracaoTelemetriaGPS", Op(nsFormularios, Function(p) Comando(p, Banco.Cmd_ConfiguracaoTelemetriaGPS, "Comando", "Comando Enviado ao Gateway com Sucesso!", "blnAtivaTelemetria", "blnAtivaOdometroGPS", "idPrioridade"))}
    }

    Private Function Op(strNamespace As String, objExecuta As Func(Of PedidoSoap, String)) As Operacao
        Return New Operacao With {.Namespace = strNamespace, .Executa = objExecuta}
    End Function

    ''' <summary>
    ''' The login answer frmLogin reads: the user's row as &lt;Usuario&gt;&lt;tbUsuario&gt;...; a login or
    ''' password the database does not know gets "Erro: ...". QtdeLicencaSemUso is always 0: this
    ''' stand-in of a licence server has no licence to hand out.
    ''' </summary>
    Private Function ValidaLogin(p As PedidoSoap) As String

        Dim objUsuario As Dictionary(Of String, Object) = Banco.Usuario(If(p.Texto("strUsuario"), ""), If(p.Texto("strSenha"), ""))
        If objUsuario Is Nothing Then Return "Erro: usuário ou senha inválidos."

        Dim strConexao As String = Environment.GetEnvironmentVariable("DALREDEX_SQLSERVER")
        If String.IsNullOrEmpty(strConexao) Then strConexao = ConexaoSqlServerPadrao

        Dim objDados As New XElement("tbUsuario",
            New XElement("idOrganizacao", Texto(Campo(objUsuario, "idOrganizacao"))),
            New XElement("idCliente", Texto(Campo(objUsuario, "idCliente"))),
            New XElement("idGrupo", Texto(Campo(objUsuario, "idGrupo"))),
            New XElement("idUsuario", Texto(Campo(objUsuario, "idUsuario"))),
            New XElement("Nome", Texto(Campo(objUsuario, "Nome"))),
            New XElement("DataValidade", Data(Campo(objUsuario, "DataValidade"))),
            New XElement("FlagAdministrador", Flag(Campo(objUsuario, "FlagAdministrador"))),
            New XElement("Versao", Texto(Campo(objUsuario, "Versao"))),
            New XElement("FlagAcessoExterno", Flag(Campo(objUsuario, "FlagAcessoExterno"))),
            New XElement("EnderecoAcesso", Texto(Campo(objUsuario, "EnderecoAcesso"))),
            New XElement("QtdeLicencaSemUso", "0"),
            New XElement("FlagUsuarioInterno", Flag(Campo(objUsuario, "FlagUsuarioInterno"))),
            New XElement("DadosConexao", strConexao))

        Return New XElement("Usuario", objDados).ToString(SaveOptions.DisableFormatting)

    End Function

    Private Function EnviaComandoQuanta(p As PedidoSoap) As String
        Dim strSucesso As String = "Comando Enviado ao Gateway com Sucesso!"
        If p.Texto("Reset") = "1" Then strSucesso = "Comando de Reset Enviado ao Gateway com Sucesso!"
        Return Comando(p, Banco.Cmd_EnviaComando, "Comando", strSucesso, "Bloqueio", "Seta", "Sirene", "Generic", "TrailerLck", "TrailerLck2", "TrailerLck3", "FifthWheel", "Reset", "idPrioridade")
    End Function

    ''' <summary>
    ''' For the models whose counter-password the server works out itself, the answer is
    ''' "&lt;3 digits&gt;|&lt;reason&gt;" (the ignition sequence frmContraSenha shows); the digits come from
    ''' the password typed. Other models get the command sent to the unit, whose reply the program
    ''' polls for in the database.
    ''' </summary>
    Private Function GeraContraSenha(p As PedidoSoap) As String

        Dim objEquipamento As Dictionary(Of String, Object) = Banco.Equipamento(If(p.Texto("idEquipamento"), ""))
        If objEquipamento Is Nothing Then Return ErroEquipamento(p)

        Dim strRetorno As String = Comando(p, Banco.Cmd_GeraContraSenha, "Comando", "Comando Enviado ao Gateway com Sucesso!", "Key", "idPrioridade")

        If Array.IndexOf(ModelosContraSenhaImediata, Texto(objEquipamento("Modelo"))) >= 0 AndAlso Not strRetorno.StartsWith("1|") Then
            Dim intSoma As Integer = 0
            For Each c As Char In If(p.Texto("Password"), "")
                intSoma = (intSoma * 31 + AscW(c)) Mod 1000003
            Next
            Dim strSequencia As String = ""
            For i As Integer = 0 To 2
                strSequencia &= CStr(1 + intSoma Mod 9)
                intSoma \= 9
            Next
            Return strSequencia & "|Contra-senha gerada para a senha informada"
        End If

        Return strRetorno

    End Function

    ''' <summary>
    ''' Records a command for the equipment the request names and answers strSucesso, or
    ''' "1|Erro: ..." when the database does not know the equipment. arrParametros names the
    ''' request elements stored with it (never Usuario/Senha).
    ''' </summary>
    Private Function Comando(p As PedidoSoap, intIdComando As Integer, strCategoria As String, strSucesso As String, ParamArray arrParametros As String()) As String

        Dim strIdEquipamento As String = If(p.Texto("idEquipamento"), "").Trim()
        Dim objEquipamento As Dictionary(Of String, Object) = Banco.Equipamento(strIdEquipamento)
        If objEquipamento Is Nothing Then Return ErroEquipamento(p)

        Dim objParametros As New List(Of String)
        For Each strNome As String In arrParametros
            If strNome.StartsWith("arr") Then
                objParametros.Add(strNome & "=" & String.Join(",", p.Lista(strNome)))
            Else
                objParametros.Add(strNome & "=" & p.Texto(strNome))
            End If
        Next

        Banco.GravaComando(objEquipamento, If(p.Texto("Usuario"), ""), intIdComando, p.Nome, strCategoria, String.Join(" | ", objParametros), p.Texto("idPrioridade"))

        Return strSucesso

    End Function

    Private Function ErroEquipamento(p As PedidoSoap) As String
        Return "1|Erro: equipamento " & p.Texto("idEquipamento") & " não encontrado."
    End Function

    Private Function Campo(objLinha As Dictionary(Of String, Object), strColuna As String) As Object
        If objLinha.ContainsKey(strColuna) Then Return objLinha(strColuna)
        Return Nothing
    End Function

    Private Function Texto(objValor As Object) As String
        If objValor Is Nothing OrElse IsDBNull(objValor) Then Return ""
        Return objValor.ToString()
    End Function

    Private Function Flag(objValor As Object) As String
        If objValor Is Nothing OrElse IsDBNull(objValor) Then Return "false"
        Return If(CBool(objValor), "true", "false")
    End Function

    Private Function Data(objValor As Object) As String
        If objValor Is Nothing OrElse IsDBNull(objValor) Then Return ""
        Return CDate(objValor).ToString("yyyy-MM-ddTHH:mm:ss")
    End Function

End Module
