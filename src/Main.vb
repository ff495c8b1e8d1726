Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting.Export.Pdf
Imports System.Text.RegularExpressions
Imports System.Security.Principal
Imports System.Threading.Thread
Imports System.Windows.Forms.Application
Imports System.Net
Imports System.Web.Services
Imports Dalredex.command_manager
Imports System.Reflection

''' <summary>
''' Runs the program's start-up and shutdown and holds the state and helpers other code shares. Main
''' shows the login dialog and, after OK, logs the access, sets the proxy, checks for a forced
''' update, claims the user's session and opens the main form; its Finally logs off and releases the
''' session. Fields such as strConexao, idUsuario, strIdModulo and ChaveAutenticacao are read by
''' most helpers, so they must be set before those run. Database reads open a new connection per
''' call; writes needing no answer run through ExecutaProcedimentoThread on their own thread.
''' </summary>
Module Main

    'Caminho de Storage dos Mapas
    Public strCaminhoMapas As String

    'String de Conexão
    Public strConexao As String

    'Vairável que controla as atualizações que dependem de um máximo de um dia para ser resolvida
    Public dtDataLimiteUpdate As Date = Now.AddDays(1)

    'Caminho da atualização (carregado da tabela)
    Public strCaminhoAtualizacao As String

    'Vairável que controla as primeiras informações do usuário
    Public DataLogin As Date
    ''' <summary>
    ''' Identifier of the logged-in user; Main's post-login steps, the session helpers and most
    ''' stored-procedure calls read it from here, so it must hold the user before those steps run.
    ''' </summary>
    Public idUsuario As String
    Public NomeUsuario As String
    Public TipoUsuario As String = "Administrador"
    Public Usuario As String
    Public SenhaUsuario As String
    Public FlagAdm As Boolean
    Public idOrganizacao As String
    Public idCliente As String
    ''' <summary>
    ''' Module key sent with the layout, access-log, session and version procedures, so the rows
    ''' this program reads and writes in those tables are the ones tagged with this key.
    ''' </summary>
    Public strIdModulo As String = "20150325164100"
    Public idGrupoUsuario As String
    Public FlagUsuarioInterno As Boolean = False
    ''' <summary>
    ''' Session key held by this process; VerificaUsuarioLogado fills it with a fresh dash-free GUID
    ''' on login and compares it with the key stored for the user to detect another open session,
    ''' and UsuarioLogado sends it with the inserted row.
    ''' </summary>
    Public ChaveAutenticacao As String

    'Controlar o IP Externo do usuário logado
    Public strIPExterno As String = "127.0.0.1"

    'Usar DirectX
    Public blnUsaDirectX As Boolean = False

    'Detalhes da versão
    Public strTipoVersao As String = "Release"
    ''' <summary>
    ''' Dotted version number of this build; it appears in map and icon paths, is sent with session
    ''' rows and is compared numerically with the server's version, so 0.328 counts as older than
    ''' 0.33.
    ''' </summary>
    Public strNumVersao As String = "0.328"
    ''' <summary>
    ''' Starts equal to the running version so that, until VerificaAtualizacaoVersaoSistema reads
    ''' the server row, no newer version appears to exist.
    ''' </summary>
    Public strNumVersaoNova As String = strNumVersao
    ''' <summary>
    ''' Display text built from the same parts VerificaAtualizacaoVersaoSistema later cuts out of a
    ''' version number: the first digit after the dot follows the first dot and the next two digits
    ''' follow the release type, giving Versão 0.3 - Release 28 for 0.328.
    ''' </summary>
    Public strVersao As String = "Versão " & "0.3" & " - " & strTipoVersao & " " & "28"
    ''' <summary>
    ''' Mirrors strVersao until a server version is read; it is then rebuilt from strNumVersaoNova.
    ''' </summary>
    Public strVersaoNova As String = strVersao

    'Limites de tamanho de texto
    Public intTamanhoMaximoMensagem As Integer = 95
    Public intTamanhoMaximoObservacao As Integer = 150
    Public intTamanhoQuebraLinha As Integer = 100
    ''' <summary>
    ''' The line-break string is a single carriage return, not a carriage return plus line feed.
    ''' </summary>
    Public strQuebraLinhas As String = Microsoft.VisualBasic.vbCr

    ''' <summary>
    ''' Folder under the current user's Documents folder, resolved once when the module is first
    ''' used.
    ''' </summary>
    Public strFolderApp As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\Vendor Software\Dalredex\Webview2"

    'Controle de bloqueio de envio
    Public blnExecutaContraSenha As Boolean = False

    '============================================================
    'Função Main do Sistema que controla qual formulário abre
    '============================================================
    Public Sub Main(ByVal cmdArgs() As String)
        ' frmLogin is used as the default form instance; its DialogResult is copied out before the
        ' form is disposed and the default instance cleared, so nothing reads the disposed form
        ' later.
        frmLogin.ShowDialog()
        Dim resultado As DialogResult = frmLogin.DialogResult
        frmLogin.Dispose()
        frmLogin = Nothing
        If resultado = Windows.Forms.DialogResult.OK Then
            Try
                ' Every post-login step runs only when the dialog ended with OK, and each reads
                ' idUsuario as it stands after the dialog; the access entry is written on a
                ' background thread.
                ControleAcesso("Efetuou Login", strIPExterno, idUsuario)

                'Tenta aplicar as configurações de proxy
                SetarProxy()

                ' The version check has its own Try with an empty handler, so a failed query or
                ' check never stops the login; a forced update still blocks here until its dialog
                ' closes.
                Try
                    'Verifica se há necessidade de forçar a atualização do sistema
                    VerificaAtualizacaoVersaoSistema()
                Catch ex As Exception
                    Dim strErro As String = ex.Message
                End Try

                'Verifica e executa controle de usuários e sessões
                VerificaUsuarioLogado(idUsuario, Now, 1, True)

                'Carrega caminho dos mapas
                strCaminhoMapas = RetornaCaminhoMapas()

                ' The main form runs modally, so Main stays here for the whole working session and
                ' the Finally below executes when the form closes or an exception escapes.
                Dim frmPrincipal1 As New frmPrincipal
                frmPrincipal1.ShowDialog()
                frmPrincipal1.Dispose()

            Catch ex As Exception
                ' Any exception from the steps above, including those rethrown by
                ' VerificaUsuarioLogado, ends up here with its message shown; the Finally still
                ' logs the logoff.
                MessageBox.Show("Ocorreu um erro ao utilizar o sistema. Por favor verifique e tente novamente." & vbLf & vbLf & "Erro: " & ex.Message & vbLf, "Erro ao Utilizar Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Logoff and session release run even after an error, so the server-side session
                ' row is reset to status 0 with an empty key whenever this block was entered.
                ControleAcesso("Efetuou Logoff", strIPExterno, idUsuario)
                'Encerra acesso do usuário
                EncerraAcessoUsuario()
            End Try
        End If
        ' Runs on every exit path, including a cancelled login: the connection-string override is
        ' set to an empty string, settings are saved together with any change made during the
        ' session such as VerificaRequisitos, and End then stops the process at once.
        My.Settings.SetUserOverride("_3SConnectionString", "")
        My.Settings.Save()
        Application.Exit()
        End
    End Sub

    Public Function RetornaCaminhoMapas() As String
        ' Builds the map page root from a fixed web address plus strNumVersao and /HTML/, so the
        ' pages loaded are those published under the running client's version number.
        RetornaCaminhoMapas = "https://www.vendor.example/mapa_dalredex/" & strNumVersao & "/HTML/"

    End Function

    '@ Objetivo: Obter E-mail Usuario
    Public Function RetornaEmailUsuario(ByVal Usuario As String) As String

        ' The result starts empty, so a user with no rows gets an empty string.
        RetornaEmailUsuario = ""

        Try
            Using Connection As New Data.SqlClient.SqlConnection(strConexao)
                Using Cmd As SqlCommand = New SqlCommand("Qry_Dalredex_RetornaEmailUsuario", Connection)
                    Connection.Open()
                    Cmd.CommandType = CommandType.StoredProcedure
                    Cmd.Parameters.Add(New SqlParameter("@Usuario", Usuario))

                    Using reader As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        If reader.HasRows Then
                            While reader.Read()
                                ' Each row's first column is appended followed by a two-character
                                ' separator; with rows a and b the text becomes a; b; before the
                                ' trim below turns it into a; b.
                                RetornaEmailUsuario &= reader.Item(0) & "; "
                            End While

                            If RetornaEmailUsuario <> "" Then
                                ' Removing exactly two characters relies on every row having added
                                ' the two-character separator.
                                RetornaEmailUsuario = RetornaEmailUsuario.Substring(0, RetornaEmailUsuario.Length - 2)
                            End If
                        Else
                            RetornaEmailUsuario = ""
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Errors are passed on to the caller rather than yielding an empty address.
            Throw ex
        End Try
    End Function

    '@ Objetivo: Dados Especificos do equipamento de determinados veículos
    Public Function RetornaDadosEquipamento(strIdVeiculo As String) As Estrutura_Dados.DadosEquipamento

        ' The result object is created before the query so the field assignments below fill it
        ' directly.
        RetornaDadosEquipamento = New Estrutura_Dados.DadosEquipamento

        ' Exceptions are caught and dropped, so a failure part-way returns the object with only
        ' the fields read before it, and a connection failure returns the empty object created
        ' above.
        Try
            Using Connection As New Data.SqlClient.SqlConnection(strConexao)
                Using Cmd As SqlCommand = New SqlCommand("Qry_Dalredex_Operacao_RetornaDadosEquipamento", Connection)
                    Connection.Open()
                    Cmd.CommandType = CommandType.StoredProcedure
                    Cmd.Parameters.Add(New SqlParameter("@idUsuario", idUsuario))
                    Cmd.Parameters.Add(New SqlParameter("@idVeiculo", strIdVeiculo))

                    Using reader As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        If reader.HasRows Then
                            reader.Read()
                            RetornaDadosEquipamento.strIdEquipamento = reader.Item("idEquipamento").ToString
                            RetornaDadosEquipamento.strNumSerie = reader.Item("NumSerie").ToString
                            RetornaDadosEquipamento.strModelo = reader.Item("Modelo").ToString
                            RetornaDadosEquipamento.strFabricante = reader.Item("Fabricante").ToString
                            '@ Tipo Transmissao | E1 = SMS | E0 = GPRS
                            RetornaDadosEquipamento.strTipoTransmissaoUltimaPosicao = reader.Item("TipoTransmissao").ToString
                            ' Only the first row is read; the flag and count columns are assigned
                            ' without ToString, so each must hold a value that converts implicitly
                            ' to the field's type.
                            RetornaDadosEquipamento.blnPossuiTeclado = reader.Item("HabilitaTeclado")
                            RetornaDadosEquipamento.blnHabilitaSolicitacaoPosicao = reader.Item("HabilitaSolicitaPosicao")
                            RetornaDadosEquipamento.blnHabilitaContraSenha = reader.Item("HabilitaContraSenha")
                            RetornaDadosEquipamento.blnHabilitaRPM = reader.Item("HabilitaRPM")
                            RetornaDadosEquipamento.blnHabilitaTemperatura = reader.Item("HabilitaTemperatura")
                            RetornaDadosEquipamento.blnPossuiAntenaSatelital = reader.Item("AntenaSatelite")
                            RetornaDadosEquipamento.blnEquipamentoHibrido = reader.Item("Hibrido")
                            RetornaDadosEquipamento.blnPossuiImobilizador = reader.Item("Imobilizador")
                            RetornaDadosEquipamento.strVersaoFirmwareModuloR = reader.Item("VersaoModuloR").ToString
                            RetornaDadosEquipamento.blnPendenciaFinanceira = reader.Item("PendenciaFinanceira")
                            RetornaDadosEquipamento.intQuantidadeGrupoFormulario = reader.Item("QtdeGrupoFormulario")
                        Else
                            ' No row for this user and vehicle sets the result to Nothing, which
                            ' callers must test for before reading fields.
                            RetornaDadosEquipamento = Nothing
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Function

    '@ Objetivo: Retorna Ações Saída Veículo
    Public Function RetornaAcoesSaida(ByVal idCategoriaSensor As String) As String

        ' Default labels returned when the category has no row; a found row replaces them with its
        ' first two columns joined by the same pipe separator.
        RetornaAcoesSaida = "Ligar|Desligar"

        Try
            Using Connection As New Data.SqlClient.SqlConnection(strConexao)
                Using Cmd As SqlCommand = New SqlCommand("Qry_Dalredex_Operacao_Geral_RetornaNomeAcoesSaida", Connection)
                    Connection.Open()
                    Cmd.CommandType = CommandType.StoredProcedure
                    Cmd.Parameters.Add(New SqlParameter("@idCategoriaSensor", idCategoriaSensor))

                    Using reader As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        If reader.HasRows Then
                            reader.Read()
                            RetornaAcoesSaida = reader.Item(0) & "|" & reader.Item(1)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    '@ Objetivo: Retorna Layout Grid
    Public Function CarregaLayout() As MemoryStream
        ' Nothing means no saved layout: it is returned when the user has no row for this module
        ' and also when any exception occurs, since the Catch is empty.
        CarregaLayout = Nothing
        Try
            Using Connection As New Data.SqlClient.SqlConnection(strConexao)
                Using Cmd As SqlCommand = New SqlCommand("Qry_Dalredex_Home_RetornaLayoutGrid", Connection)
                    Connection.Open()
                    Cmd.CommandType = CommandType.StoredProcedure
                    Cmd.Parameters.Add(New SqlParameter("@idUsuario", idUsuario))
                    Cmd.Parameters.Add(New SqlParameter("@idModuloSistema", strIdModulo))


                    Using reader As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        If reader.HasRows Then
                            reader.Read()
                            ' The stored layout text is turned into UTF-16 bytes and wrapped in a
                            ' new stream positioned at its start, ready for the caller to read.
                            Dim byteArray() As Byte = System.Text.Encoding.Unicode.GetBytes(reader.Item(0).ToString)
                            CarregaLayout = New System.IO.MemoryStream(byteArray)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Function

    '@ Objetivo: Armazena Layout Grid MDI
    Public Sub SalvaLayout(ByRef grdRegistro As GridView)
        Try
            ' Counterpart of CarregaLayout: the grid writes its layout into memory and the text
            ' goes to insPreferenciaUsuario together with the user's current preferences.
            Dim current As New IO.MemoryStream
            grdRegistro.SaveLayoutToStream(current)
            ' SaveLayoutToStream leaves the position at the end; without rewinding, ReadToEnd
            ' would return an empty string and an empty layout would be stored.
            current.Seek(0, SeekOrigin.Begin)
            Dim Layout = New System.IO.StreamReader(current).ReadToEnd

            ' Arguments are positional and must follow the procedure's parameter order. Boolean
            ' settings go through CType to Integer, which in Visual Basic gives -1 for True and 0
            ' for False, and Math.Abs turns them into 1 and 0. Because the write runs on its own
            ' thread and errors there are swallowed, a failed save is not reported.
            ExecutaProcedimentoThread("insPreferenciaUsuario", idUsuario, "", Layout, _
                strIdModulo, Math.Abs(CType(My.Settings.AtualizacaoAutomatica, Integer)), Math.Abs(CType(My.Settings.LembreteAlerta, Integer)), _
                Math.Abs(CType(My.Settings.LembreteMensagem, Integer)), Math.Abs(CType(My.Settings.AlertaSonoro, Integer)), My.Settings.RaioPOI, My.Settings.CategoriaPOI, _
                My.Settings.TempoAtualizacaoAutomatica, Math.Abs(CType(My.Settings.AtualizaAlerta, Integer)), Math.Abs(CType(My.Settings.AtualizaMensagem, Integer)))
        Catch ex As Exception
        End Try
    End Sub

    '@ Objetivo: Executa procedimento em segundo plano com parâmetros
    Private Sub ExecutaProcedimentoThread(ByVal strProcedimento As String, ByVal ParamArray Valores() As Object)
        ' Builds one positional placeholder per value: three values give @p0, @p1 and @p2 and the
        ' statement EXEC name @p0, @p1, @p2, so values bind to the procedure's parameters by
        ' position. With no values the array is empty and the EXEC has no arguments.
        Dim Nomes(Valores.Length - 1) As String
        For i As Integer = 0 To Valores.Length - 1
            Nomes(i) = "@p" & i
        Next
        Dim strSql As String = "EXEC " & strProcedimento & " " & String.Join(", ", Nomes)
        ' The connection string is copied now, so the thread uses the one current at call time
        ' even if strConexao changes later.
        Dim strConexaoAtual As String = strConexao

        ' Each call starts a new thread and returns at once; callers cannot wait for the write or
        ' learn its result, and writes from separate calls may reach the server in any order.
        Dim objThread As System.Threading.Thread = New System.Threading.Thread(
            Sub()
                ' Database errors end inside the thread and are dropped, which is why the callers'
                ' own Catch blocks only see failures in building or starting the thread.
                Try
                    Using Connection As New Data.SqlClient.SqlConnection(strConexaoAtual)
                        Using Cmd As SqlCommand = New SqlCommand(strSql, Connection)
                            For j As Integer = 0 To Valores.Length - 1
                                ' A Nothing value is sent as DBNull so the parameter becomes SQL
                                ' NULL; AddWithValue infers each parameter's SQL type from the
                                ' .NET value it is given.
                                Cmd.Parameters.AddWithValue(Nomes(j), If(Valores(j), DBNull.Value))
                            Next
                            Connection.Open()
                            Cmd.ExecuteNonQuery()
                        End Using
                    End Using
                Catch
                End Try
            End Sub)
        objThread.Start()
    End Sub

    '@ Objetivo: Retorna e armazena Informação de Controle de Acesso
    Public Sub ControleAcesso(ByVal Operacao As String, ByVal IP As String, ByVal IdUsuario As String)
        Try
            ' Access-log entry with user, a fixed system tag, the operation text, IP and module,
            ' in the procedure's parameter order.
            ExecutaProcedimentoThread("Ins_Dalredex_Geral_ControleAcesso", IdUsuario, "DALREDEX", Operacao, IP, strIdModulo)
        Catch ex As Exception
            ' Shown only when the thread itself cannot be created or started; database failures
            ' never reach this handler.
            MessageBox.Show("Ocorreu um erro ao executar função." & vbLf & ex.Message & vbLf & "Em:" & vbLf & ex.StackTrace, "Erro Crítico", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    '@ Objetivo: Armazena Informações do Usuário Logado
    Public Sub UsuarioLogado(ByVal idUsuario As String, ByVal dtLogin As Date, ByVal dtOperacao As Date, ByVal Status As Integer)
        Try
            ' Dates are formatted as yyyyMMdd HH:mm:ss with the invariant culture, so the text
            ' does not depend on the machine's regional settings and SQL Server reads that pattern
            ' the same way under any language setting. The first and sixth arguments are fixed
            ' zeros in the procedure's positional list.
            ExecutaProcedimentoThread("InsUsuarioLogado", 0, idUsuario, dtLogin.ToString("yyyyMMdd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), dtOperacao.ToString("yyyyMMdd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), _
                Status, 0, strIdModulo, strNumVersao, ChaveAutenticacao)
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao executar função." & vbLf & ex.Message & vbLf & "Em:" & vbLf & ex.StackTrace, "Erro Crítico", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    '@ Objetivo: Verifica se o Usuário já está logado
    Public Sub VerificaUsuarioLogado(ByVal idUsuario As String, ByVal dtOperacao As Date, ByVal Status As Integer, ByVal blnLogin As Boolean)
        Dim Sql As String
        Dim blnExibeNormal As Boolean = False
        ' A fresh key of 32 hexadecimal characters is prepared for this run; it replaces
        ' ChaveAutenticacao only when a login proceeds or when the user has no session row yet.
        Dim ChaveAutenticacaoTemp As String = Guid.NewGuid.ToString.Replace("-", "")

        Try
            ' The stored session for this user and module decides the outcome; a stored key of 0
            ' is treated as no competing session.
            Sql = "EXEC Qry_Dalredex_Home_RetornaDadosUsuarioLogado @idUsuario, @idModuloSistema"
            Using Connection As New Data.SqlClient.SqlConnection(strConexao)
                Using Cmd As SqlCommand = New SqlCommand(Sql, Connection)
                    Cmd.Parameters.AddWithValue("@idUsuario", idUsuario)
                    Cmd.Parameters.AddWithValue("@idModuloSistema", strIdModulo)
                    Connection.Open()
                    Using reader As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)

                        If reader.HasRows Then
                            reader.Read()


                            ' Only Status 1 triggers the check for a competing session; any other
                            ' status goes straight to the update below.
                            If Status = 1 Then
                                If CStr(reader.Item("ChaveAutenticacao")) <> "0" Then
                                    'Verifica se o usuário está tentando logar mesmo estando bloqueado
                                    If ChaveAutenticacao <> CStr(reader.Item("ChaveAutenticacao")) Then
                                        ' The stored value 99999 is carried over as the proposed
                                        ' key instead of the GUID, and is also what the dialog
                                        ' receives.
                                        If CStr(reader.Item("ChaveAutenticacao")) = "99999" Then
                                            ChaveAutenticacaoTemp = "99999"
                                        End If

                                        'Verifica se o usuário deseja utilizar o portal no modo de contra senha
                                        Dim frmUsuarioLogado As New frmUsuarioLogado
                                        ' The dialog gets whether this is a fresh login and the
                                        ' key being proposed; its DialogResult then picks one of
                                        ' the paths below.
                                        frmUsuarioLogado.PassaDados(blnLogin, ChaveAutenticacaoTemp)
                                        frmUsuarioLogado.ShowDialog()
                                        ' The DialogResult is held as an Integer and compared with
                                        ' the enum values; OK, Cancel and Abort each have their
                                        ' own path, and any other result carries on as a normal
                                        ' session.
                                        Dim Resultado As Integer = frmUsuarioLogado.DialogResult
                                        frmUsuarioLogado.Dispose()
                                        If Resultado = Windows.Forms.DialogResult.OK Then
                                            'O novo acesso segue com a sua chave (abaixo); a sessão que o permitiu libera o acesso e sai do sistema
                                            blnExibeNormal = blnLogin
                                            If Not blnLogin Then
                                                EncerraAcessoUsuario()
                                                Application.Exit()
                                                End
                                            End If
                                        ElseIf Resultado = Windows.Forms.DialogResult.Cancel Then
                                            'Caso o usuário tenha escolhido sair do sistema
                                            EncerraAcessoUsuario()
                                            Application.Exit()
                                            End
                                        ElseIf Resultado = Windows.Forms.DialogResult.Abort Then
                                            MessageBox.Show("O usuário da sessão anterior recusou o novo acesso ao sistema.", "Acesso ao Sistema Recusado", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            'E saia da aplicação (o acesso registrado já é de outra chave e fica como está)
                                            Application.Exit()
                                            End
                                            'Caso o usuário tenha decidido continuar no sistema como um usuário que já estava logado ou selecionou a opção não
                                            'abre ecrã normal
                                        Else
                                            blnExibeNormal = True
                                        End If

                                    Else
                                        blnExibeNormal = True
                                    End If
                                Else
                                    blnExibeNormal = True
                                End If
                            Else
                                blnExibeNormal = True
                            End If

                            ' Every path that reaches this line without exiting the program has
                            ' set blnExibeNormal to True.
                            If blnExibeNormal Then
                                ' The update below then writes the status, the operation time
                                ' converted with CStr so its text follows the current culture, the
                                ' active key and the running version.
                                If blnLogin Then
                                    ' Only a login adopts the new key; a re-check keeps the key
                                    ' this process already had, so the stored key keeps matching
                                    ' it.
                                    ChaveAutenticacao = ChaveAutenticacaoTemp
                                End If

                                'Atualiza status de bloqueio do usuário
                                ExecutaProcedimentoThread("Upd_Dalredex_Home_AtualizaDadosUsuarioLogado", idUsuario, strIdModulo, Status, _
                                    CStr(dtOperacao), ChaveAutenticacao, strNumVersao)
                            End If
                        Else
                            ' No session row yet: the new key is adopted and a row is inserted
                            ' through UsuarioLogado with status 1 and the operation time as both
                            ' login and operation time, whatever Status was passed.
                            ChaveAutenticacao = ChaveAutenticacaoTemp

                            'Caso o usuário não já exista na tabela ainda
                            UsuarioLogado(idUsuario, dtOperacao, dtOperacao, 1)

                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Errors go back to the caller; in Main they reach the outer Catch and the main form
            ' is not opened.
            Throw ex
        End Try
    End Sub

    '@ Objetivo: Desbloqueio do Acesso do Usuário
    Public Sub EncerraAcessoUsuario()
        Try
            ' Resets the session row with status 0, the current time and an empty key, using the
            ' same update procedure as VerificaUsuarioLogado; errors are ignored so shutdown
            ' continues.
            DB.ExecutaSQL("EXEC Upd_Dalredex_Home_AtualizaDadosUsuarioLogado " & idUsuario & ", " & strIdModulo & ", 0, '" & Date.Now() & "', '', " & strNumVersao, Nothing)
        Catch ex As Exception
            Dim strErro As String = ex.Message
        End Try
    End Sub

    '@ Objetivo: Valida Email
    Public Function ValidaEmail(ByVal strEmail As String) As Boolean
        Dim strExpressao As String
        ' Accepts one address followed by any number of further addresses separated by semicolons
        ' with no spaces; each needs a local part of letters, digits and listed symbols, an @,
        ' dot-separated domain labels and a final label of at least two letters. With IgnoreCase,
        ' upper-case letters match too.
        strExpressao = "^([a-z0-9,!#\$%&'\*\+/=\?\^_`\{\|}~-]+(\.[a-z0-9,!#\$%&'\*\+/=\?\^_`\{\|}~-]+)*@[a-z0-9-]+(\.[a-z0-9-]+)*\.([a-z]{2,})){1}(;[a-z0-9,!#\$%&'\*\+/=\?\^_`\{\|}~-]+(\.[a-z0-9,!#\$%&'\*\+/=\?\^_`\{\|}~-]+)*@[a-z0-9-]+(\.[a-z0-9-]+)*\.([a-z]{2,}))*$"
        ValidaEmail = (Regex.IsMatch(strEmail, strExpressao, RegexOptions.IgnoreCase))
    End Function

    '@ Retorna senha criptografada
    Public Function CriptoDescripto(ByVal blnParamGera As Boolean, ByVal strParamString As String, _
        Optional ByVal intParamTamanho As Integer = 0) As String
        ' Empty input returns an empty string in both directions before any padding.
        If strParamString = "" Then
            CriptoDescripto = ""
            Exit Function
        End If

        Dim i As Integer
        Dim strRetorno As String = ""

        If blnParamGera = True Then
            ' Encoding first fits the text to intParamTamanho: longer text is cut and shorter text
            ' is padded with spaces. With the default of 0 any text is cut to nothing, so encoding
            ' needs a positive length.
            If strParamString.Length >= intParamTamanho Then
                strParamString = strParamString.Substring(0, intParamTamanho)
            Else
                strParamString = strParamString.PadRight(intParamTamanho, " ")
            End If

            'Aplica Mascara
            For i = 0 To Len(strParamString.ToUpper) - 1
                ' Each character's code is raised by its index plus 20: AB with length 2 becomes
                ' codes 65+20 and 66+21, that is UW.
                strRetorno = strRetorno + Chr(Asc(strParamString.Substring(i, 1)) + (i + 20))
            Next
        Else
            ' Decoding walks from the end and lowers each code by its index plus 20, reversing the
            ' step above: UW gives 87-21 for B and 85-20 for A, rebuilding AB. The loop bound is
            ' the length after Trim.
            For i = Len(strParamString.ToUpper.Trim) - 1 To 0 Step -1
                strRetorno = Chr(Asc(strParamString.Substring(i, 1)) - (i + 20)) + strRetorno
            Next
        End If

        CriptoDescripto = strRetorno
    End Function

    '@ Objetivo: Seta as configurações de Proxy
    Public Sub SetarProxy()
        ' Descobre se o proxy do sistema deve ser usado.
        If My.Settings.UtilizarProxy = True Then
            ' Cria um objeto com as informações do servidor que vai servir como Proxy.
            Dim ProxySistema As WebProxy = New WebProxy(My.Settings.Servidor, CInt(My.Settings.Porta))
            ' Descobre se a autenticação no Proxy é necessária.
            If My.Settings.UtilizarUserProxy = True Then
                ' Cria um objeto Credencial de Rede com as informações de autenticação.
                Dim CredencialProxy As NetworkCredential = New NetworkCredential(My.Settings.Usuario, CriptoDescripto(False, My.Settings.Senha), My.Settings.Dominio)
                ' Designa objeto Credencial de Rede para ser utilizado pelo Proxy.
                ProxySistema.Credentials() = CredencialProxy
            Else
                ' Usa as informações de autenticação da credencial de rede atual.
                ProxySistema.Credentials() = CredentialCache.DefaultCredentials
            End If
            ' Possibilidade de dispensar o proxy para endereços locais.
            ProxySistema.BypassProxyOnLocal = My.Settings.NaoUtilizarProxyLocal
            ' Define o proxy como padrão para as requisições.
            WebRequest.DefaultWebProxy = ProxySistema
        Else
            ' Se utilizar proxy for falso, carrega as configurações de proxy do registro do Windows.
            WebRequest.DefaultWebProxy = WebRequest.GetSystemWebProxy
        End If

        'Para agilizar a autenticação, deixar False.
        System.Net.ServicePointManager.Expect100Continue = False
    End Sub

    ''' <summary>
    ''' Returns the proxy SetarProxy installed as the process default, or the framework's default
    ''' when SetarProxy has not run; RetornaIPExterno hands it to its service client.
    ''' </summary>
    Public Function RetornaProxy() As IWebProxy
        RetornaProxy = WebRequest.DefaultWebProxy
    End Function

    '@ Objetivo: Exibir erros de conexão com a Internet
    Public Sub VerificaAcessoInternet(ByVal Ex As WebException, ByVal blnMostraFormulario As Boolean)
        ' Divulga as informações do erro recebido.
        Dim strMensagem As String = "Ocorreu um erro ao consultar os serviços na Internet." & vbCr & vbCr & "Motivo: "
        ' Despite its name this holds the button set: YesNo for every error when the proxy form
        ' may be offered, changed to OK below when it is not.
        Dim MessageIcon As MessageBoxButtons

        Dim strTitulo As String

        ' No response means the request failed before any HTTP answer arrived, so only the
        ' exception message describes the cause.
        If Ex.Response Is Nothing Then
            MessageIcon = MessageBoxButtons.YesNo
            strTitulo = "Erro de Conexão"
            strMensagem &= "Erro de rede não especificado." & vbCr & vbCr & "Descrição: " & Ex.Message
        Else
            ' A response is taken to be an HttpWebResponse; its status code picks the title and
            ' reason text.
            Select Case CType(Ex.Response, HttpWebResponse).StatusCode
                Case HttpStatusCode.Unauthorized
                    ' O erro 401 significa que as credenciais de autenticação são exigidas oh estão incorretas.
                    MessageIcon = MessageBoxButtons.YesNo
                    strTitulo = "Erro 401 - Acesso Não Autorizado"
                    strMensagem &= "O servidor proxy requer autenticação ou os dados atuais usados na autenticação são inválidos."
                Case HttpStatusCode.Forbidden
                    ' O erro 403 indica que a verificação de senha foi bem sucedida, mas o usuário não tem permissão para ver a página.
                    MessageIcon = MessageBoxButtons.YesNo
                    strTitulo = "Erro 403 - Acesso Negado"
                    ' ResponseUri gives the address that was refused.
                    strMensagem &= String.Format("O acesso ao endereço {0} foi negado.", CType(Ex.Response, HttpWebResponse).ResponseUri.AbsoluteUri.ToString())
                Case HttpStatusCode.ProxyAuthenticationRequired
                    ' O erro 407 indica que o proxy requer autenticação.
                    MessageIcon = MessageBoxButtons.YesNo
                    strTitulo = "Erro 407 - Servidor Proxy Requer Autenticação"
                    strMensagem &= "O servidor proxy requer autenticação."
                Case Else
                    MessageIcon = MessageBoxButtons.YesNo
                    strTitulo = "Erro de Conexão"
                    ' Other status codes append the exception text and the numeric status code.
                    strMensagem &= "Erro de rede não especificado." & vbCr & vbCr & "Descrição: " & Ex.Message & vbCr & "Código do Erro: " & CType(Ex.Response, HttpWebResponse).StatusCode
            End Select
        End If

        ' With blnMostraFormulario the user is asked whether to review proxy settings and, on Yes,
        ' the proxy form opens modally; otherwise the same text is shown with only OK.
        If blnMostraFormulario Then
            strMensagem &= Microsoft.VisualBasic.vbCr & vbCr & "Deseja verificar as configurações de proxy?"
            If System.Windows.Forms.MessageBox.Show(strMensagem, strTitulo, MessageIcon, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                Dim frmUserProxy As New frmUserProxy
                frmUserProxy.ShowDialog()
                frmUserProxy.Dispose()
            End If
        Else
            MessageIcon = MessageBoxButtons.OK
            MessageBox.Show(strMensagem, strTitulo, MessageIcon, MessageBoxIcon.Error)
        End If

    End Sub

    '===================================================================================================
    'Função para preencher a ComboBox de posição Grand View
    'Parâmetros: 0 - ComboBox a ser preenchida; 1 - Select para preencher o ComboBox; 2 - Campo que será o Item Name 
    'da ComboBox; 3 - Campo que será o Valor da ComboBox; 4 - Indica se o primeiro item deve ser o selecionado
    '===================================================================================================
    '@ Objetivo: Popular combobox GrandView
    Public Sub PreencheComboDevExpress(ByRef ComboBox As GridLookUpEdit, _
        ByVal strSQL As String, ByVal CampoNomeItem As String, ByVal CampoValorItem As String, _
        Optional ByVal blnPosicionaPrimeiroItem As Boolean = True, Optional blnMostraCheckbox As Boolean = False)
        ' Runs strSQL with a 180-second timeout into table tbRegistro, then binds the lookup so
        ' CampoNomeItem is shown and CampoValorItem becomes EditValue; the other overload does the
        ' same with a DataSet supplied by the caller.
        Dim dsRetorno As DataSet = New Data.DataSet

        Try
            Using Connection As New Data.SqlClient.SqlConnection(strConexao)
                Connection.Open()
                Using da As New SqlDataAdapter(strSQL, Connection)
                    da.SelectCommand.CommandTimeout = 180
                    da.Fill(dsRetorno, "tbRegistro")
                End Using
            End Using

            ' Automatic columns are turned off and the column list cleared, so the popup shows
            ' only the display field even when the query returns more columns.
            ComboBox.Properties.View.OptionsBehavior.AutoPopulateColumns = False
            ComboBox.Properties.DataSource = dsRetorno.Tables(0)
            ComboBox.Properties.DisplayMember = CampoNomeItem
            ComboBox.Properties.ValueMember = CampoValorItem

            ' BeginUpdate and EndUpdate enclose the view changes so the view is refreshed once; an
            ' exception in between skips EndUpdate and goes to the Catch.
            ComboBox.Properties.View.BeginUpdate()
            Dim Coluna As DevExpress.XtraGrid.Columns.GridColumn
            ComboBox.Properties.View.Columns.Clear()
            Coluna = ComboBox.Properties.View.Columns.AddField(CampoNomeItem)
            Coluna.VisibleIndex = 0
            Coluna.Caption = CampoNomeItem
            ComboBox.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            ComboBox.Properties.View.BestFitColumns()
            ComboBox.Properties.View.OptionsView.ShowIndicator = False
            ComboBox.Properties.View.OptionsView.ShowHorizontalLines = DefaultBoolean.False
            ' Typing filters the popup to rows whose display text starts with the typed text.
            ComboBox.Properties.PopupFilterMode = PopupFilterMode.StartsWith


            ComboBox.Properties.AutoComplete = True
            ComboBox.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
            ComboBox.Properties.NullText = "-"
            ComboBox.Properties.NullValuePromptShowForEmptyValue = True
            ComboBox.Properties.NullValuePrompt = "Selecione"
            ComboBox.Properties.ImmediatePopup = True
            ' Checkbox mode lets several rows be ticked and hides the text box, so the user can
            ' only pick; the single mode hides headers and footer and lets the user type.
            If blnMostraCheckbox Then
                ComboBox.Properties.View.OptionsSelection.MultiSelect = True
                ComboBox.Properties.View.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
                ComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            Else
                ComboBox.Properties.View.OptionsView.ShowColumnHeaders = False
                ComboBox.Properties.ShowFooter = False
                ComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            End If

            ' After EndUpdate, the first row's key becomes the value when blnPosicionaPrimeiroItem
            ' is True.
            ComboBox.Properties.View.EndUpdate()

            'Posiciona o primeiro item existente
            If blnPosicionaPrimeiroItem Then ComboBox.EditValue = ComboBox.Properties.GetKeyValue(0)

        Catch ex As Exception
            ' Any failure, in the query or the binding, shows only a generic message and leaves
            ' the combo as it was at that point.
            MessageBox.Show("Erro ao Carregar os Itens no ComboBox")
        End Try
    End Sub

    '@ Objetivo: Popular combobox GrandView
    Public Sub PreencheComboDevExpress(ByRef ComboBox As GridLookUpEdit, _
        ByRef dsRetorno As DataSet, ByVal CampoNomeItem As String, ByVal CampoValorItem As String, _
        Optional ByVal blnPosicionaPrimeiroItem As Boolean = True, Optional blnMostraCheckbox As Boolean = False)

        ' Only the first table of dsRetorno is bound, so the DataSet must contain at least one
        ' table; the rest mirrors the query-based overload.
        Try

            ComboBox.Properties.View.OptionsBehavior.AutoPopulateColumns = False
            ComboBox.Properties.DataSource = dsRetorno.Tables(0)
            ComboBox.Properties.DisplayMember = CampoNomeItem
            ComboBox.Properties.ValueMember = CampoValorItem

            ComboBox.Properties.View.BeginUpdate()
            Dim Coluna As DevExpress.XtraGrid.Columns.GridColumn
            ComboBox.Properties.View.Columns.Clear()
            Coluna = ComboBox.Properties.View.Columns.AddField(CampoNomeItem)
            Coluna.VisibleIndex = 0
            Coluna.Caption = CampoNomeItem
            ComboBox.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            ComboBox.Properties.View.BestFitColumns()
            ComboBox.Properties.View.OptionsView.ShowIndicator = False
            ComboBox.Properties.View.OptionsView.ShowHorizontalLines = DefaultBoolean.False
            ComboBox.Properties.PopupFilterMode = PopupFilterMode.StartsWith

            ComboBox.Properties.AutoComplete = True
            ComboBox.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
            ComboBox.Properties.NullText = "-"
            ComboBox.Properties.NullValuePromptShowForEmptyValue = True
            ComboBox.Properties.NullValuePrompt = "Selecione"
            ComboBox.Properties.ImmediatePopup = True

            If blnMostraCheckbox Then
                ComboBox.Properties.View.OptionsSelection.MultiSelect = True
                ComboBox.Properties.View.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
                ComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            Else
                ComboBox.Properties.View.OptionsView.ShowColumnHeaders = False
                ComboBox.Properties.ShowFooter = False
                ComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            End If

            ComboBox.Properties.View.EndUpdate()

            'Posiciona o primeiro item existente
            If blnPosicionaPrimeiroItem Then ComboBox.EditValue = ComboBox.Properties.GetKeyValue(0)

        Catch ex As Exception
            MessageBox.Show("Erro ao Carregar os Itens no ComboBox")
        End Try
    End Sub

    '////////////////////////////////////////////////////////////////////////////
    'Função para verificar se um CPF ou CNPJ é válido
    '///////////////////////////////////////////////////////////////////////////
    Public Function ValidaCPF_CNPJ(ByVal CPF_CNPJ As String) As Boolean
        Dim Resultado As Boolean 'guarda o valor de retorno da função

        ' Dots, dashes, slashes and spaces are removed so formatted and bare numbers validate
        ' alike.
        CPF_CNPJ = CPF_CNPJ.Trim
        CPF_CNPJ = Replace(CPF_CNPJ, ".", "") 'troca os pontos da string por vazio
        CPF_CNPJ = Replace(CPF_CNPJ, "-", "") 'troca os tracos da string por vazio
        CPF_CNPJ = Replace(CPF_CNPJ, "/", "") 'troca as barras da string por vazio
        CPF_CNPJ = Replace(CPF_CNPJ, " ", "") 'troca os espaços da string por vazio
        ' Only 11 or 14 characters pass, and comparing with SoNumero rejects any text that still
        ' holds a non-digit.
        If (CPF_CNPJ.Length <> 14 And CPF_CNPJ.Length <> 11) OrElse CPF_CNPJ <> SoNumero(CPF_CNPJ) Then
            Resultado = False
        Else
            If CPF_CNPJ.Length = 14 Then
                'Testa os digitos verificadores do CNPJ
                If DigCheck_CNPJ(CPF_CNPJ, 5, 13) = 0 Or DigCheck_CNPJ(CPF_CNPJ, 6, 14) = 0 Then
                    Resultado = False
                    ' Exit Function leaves the function result at its default False.
                    Exit Function
                End If
            Else
                If CPF_CNPJ.Length = 11 Then
                    'testa se existe alguma seqüencia de numeros
                    If CPF_CNPJ = "00000000000" Or CPF_CNPJ = "11111111111" Or CPF_CNPJ = "22222222222" Or CPF_CNPJ = "33333333333" Or CPF_CNPJ = "44444444444" Or CPF_CNPJ = "55555555555" Or CPF_CNPJ = "66666666666" Or CPF_CNPJ = "77777777777" Or CPF_CNPJ = "88888888888" Or CPF_CNPJ = "99999999999" Then
                        Resultado = False
                        Exit Function
                    End If
                    'Testa os digitos verificadores do CPF
                    If DigCheck_CPF(CPF_CNPJ, 10, 10) = 0 Or DigCheck_CPF(CPF_CNPJ, 11, 11) = 0 Then
                        Resultado = False
                        Exit Function
                    End If
                End If
            End If
            ' Reached only when the length is 11 or 14 and every check above passed.
            Resultado = True
        End If
        ValidaCPF_CNPJ = Resultado
    End Function

    '@ Objetivo: Validar CNPJ
    Public Function DigCheck_CNPJ(ByVal CNPJ As String, ByVal d1 As Integer, ByVal d2 As Integer) As Integer
        ' Weighs the digits before the checked one in two runs: from d1 down to 2, then from 9
        ' down to 2. With d1 = 5 digits 1 to 4 get 5, 4, 3, 2 and digits 5 to 12 get 9 to 2, and
        ' digit 13 is checked; with d1 = 6 digits 1 to 13 are weighed and digit 14 checked.
        Dim Soma As Integer = 0
        Dim Otem As Integer = 1
        Dim DigCheck As Integer

        While d1 <> 1
            Soma = Soma + (CInt(Mid(CNPJ, Otem, 1)) * d1)
            Otem = Otem + 1
            d1 = d1 - 1
        End While
        d1 = 9
        While d1 <> 1
            Soma = Soma + (CInt(Mid(CNPJ, Otem, 1)) * d1)
            Otem = Otem + 1
            d1 = d1 - 1
        End While

        ' A remainder of 0 or 1 gives check digit 0, otherwise 11 minus the remainder: a sum of
        ' 100 leaves 1 and gives 0, a sum of 102 leaves 3 and gives 8.
        If Soma Mod 11 = 0 Or Soma Mod 11 = 1 Then
            DigCheck = 0
        Else
            DigCheck = 11 - (Soma Mod 11)
        End If

        ' Mid is 1-based; the result is 1 when the digit at d2 matches and 0 otherwise.
        If CInt(Mid(CNPJ, d2, 1)) <> DigCheck Then
            DigCheck_CNPJ = 0
        Else
            DigCheck_CNPJ = 1
        End If
    End Function

    '@ Objetivo: Validar CPF
    Public Function DigCheck_CPF(ByVal CPF As String, ByVal d1 As Integer, ByVal d2 As Integer) As Integer
        ' A single run of weights from d1 down to 2 covers digits 1 to d1 - 1, then the same
        ' remainder rule as DigCheck_CNPJ applies; the result is 1 for a match at position d2 and
        ' 0 otherwise.
        Dim Soma As Integer = 0
        Dim Otem As Integer = 1
        Dim DigCheck As Integer

        While d1 <> 1
            Soma = Soma + (CInt(Mid(CPF, Otem, 1)) * d1)
            Otem = Otem + 1
            d1 = d1 - 1
        End While

        If Soma Mod 11 = 0 Or Soma Mod 11 = 1 Then
            DigCheck = 0
        Else
            DigCheck = 11 - (Soma Mod 11)
        End If

        If CInt(Mid(CPF, d2, 1)) <> DigCheck Then
            DigCheck_CPF = 0
        Else
            DigCheck_CPF = 1
        End If
    End Function

    '@ Objetivo: Extrair só números
    Public Function SoNumero(ByVal Texto As String) As String
        Dim n As Integer
        Dim caracter As String

        SoNumero = ""
        ' Each character is kept only when Int32.TryParse accepts it alone, which holds for 0 to
        ' 9; A1-2 gives 12, and empty text gives an empty string.
        For n = 0 To Texto.Length - 1
            caracter = Texto.Substring(n, 1)

            Dim Number As Integer
            If Int32.TryParse(caracter, Number) Then SoNumero = SoNumero & caracter
        Next
    End Function

    '@ Objetivo: Extrair só letras
    Public Function SoCaracter(ByVal Texto As String) As String
        Dim n As Integer
        Dim caracter As String
        Dim i As Integer

        SoCaracter = ""
        ' The opposite filter: a character is kept when CInt throws on it, so digits are dropped
        ' while letters stay; A1B2 gives AB.
        For n = 0 To Texto.Length - 1
            caracter = Texto.Substring(n, 1)

            Try
                i = CInt(caracter)
            Catch ex As Exception
                SoCaracter = SoCaracter & caracter
            End Try

        Next
    End Function

    '@ Objetivo: Retirar Caracteres Especiais
    Public Function RetiraAcento(ByVal Texto As String) As String
        ' Each accented character is replaced by the one at the same index of objSemAcento, so the
        ' two strings must stay the same length and aligned; characters not listed pass through
        ' unchanged.
        Dim objAcentos As Char() = "ÄÅÁÂÀÃäáâàãÉÊËÈéêëèÍÎÏÌíîïìÖÓÔÒÕöóôòõÜÚÛüúûùÇç".ToCharArray
        Dim objSemAcento As Char() = "AAAAAAaaaaaEEEEeeeeIIIIiiiiOOOOOoooooUUUuuuuCc".ToCharArray

        For i As Integer = 0 To objAcentos.Length - 1
            Texto = Texto.Replace(objAcentos(i), objSemAcento(i))
        Next

        Return Texto
    End Function

    '@ Objetivo:  Inserir Log de Ação
    Public Sub GravaAcao(ByVal idLogAcaoUsuario As String, ByVal idUsuario As String, _
                    ByVal idRegistro As String, ByVal Data As String, ByVal Tabela As String, _
                    ByVal Acao As String, ByVal Prioridade As String)
        Try
            ' The action log is written on a background thread with a fixed 0 as the last
            ' argument; errors during the write are swallowed inside the thread, and the empty
            ' Catch here only covers failures in starting it.
            ExecutaProcedimentoThread("InsLogAcaoUsuario", idLogAcaoUsuario, idUsuario, idRegistro, _
                Data, Tabela, Acao, Prioridade, 0)

        Catch
        End Try
    End Sub

    '@ Objetivo: Gerar Impressão
    Public Sub GeraImpressao(ByRef vGrid As GridControl, ByVal strCabecalho As String, _
    ByVal intTipoImpressao As Integer, Optional ByVal strPath As String = "")
        ' Declared outside the Try so the Finally can dispose it whatever happens.
        Dim printableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink = Nothing

        Try
            ' Instantiate a PrintableComponentLink object and assign the grid to it.
            printableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            printableComponentLink1.Component = vGrid

            'Imagem para o cabeçalho
            printableComponentLink1.Images.Add(My.Resources.Logo_3S_Tecnologia_Relatorio)

            'Configura o rodapé da página com informações do sistema
            Dim phf As DevExpress.XtraPrinting.PageHeaderFooter = TryCast(printableComponentLink1.PageHeaderFooter, DevExpress.XtraPrinting.PageHeaderFooter)
            ' The three header entries fill the left, centre and right cells; [Image 0] refers to
            ' the first image in the link's Images collection, which is why the logo is added
            ' first.
            Dim header() As String = New String() {"[Image 0]", strCabecalho, ""}
            ' The footer shows the print time, a fixed label, and page placeholders that the
            ' printing system replaces with the current and total page numbers.
            Dim footer() As String = New String() {"Impresso Em: " & Format(Now(), "dd/MM/yyyy HH:mm:ss"), "Vendor Software ®", "Página:[Page #]de[Pages #]"}
            phf.Header.Content.Clear()
            phf.Footer.Content.Clear()
            phf.Header.Font = New Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point)
            phf.Header.Content.AddRange(header)
            phf.Header.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Far
            phf.Footer.Font = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
            phf.Footer.Content.AddRange(footer)
            phf.Footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Center

            'Configura o tamanho da página
            printableComponentLink1.Margins.Left = 20
            printableComponentLink1.Margins.Right = 20
            ' Landscape A4 with the content scaled to fit one page wide.
            printableComponentLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
            printableComponentLink1.Landscape = True
            printableComponentLink1.PrintingSystem.Document.AutoFitToPagesWidth = 1

            'Gera o documento de impressão
            printableComponentLink1.CreateDocument()

            ' 0 opens the print dialog and 1, 2 and 3 export CSV, XLSX and PDF to strPath; any
            ' other value exports nothing but still asks to open strPath when one is given.
            Select Case intTipoImpressao
                Case 0
                    'Caso seja oriundo de grid previamente preparado para manter formatação original 
                    printableComponentLink1.PrintDlg()
                ' CSV is exported straight from the grid, not from the prepared document, so the
                ' header, footer and page settings above do not apply to it; values are separated
                ' by semicolons.
                Case 1
                    'Exporta o conteúdo da tela atual para um arquivo de csv (Excel text).
                    Dim optCsv As New DevExpress.XtraPrinting.CsvExportOptions()
                    'Define que o txt deve estar formatado para facilitar a visualização.
                    optCsv.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text
                    'Define um separador
                    optCsv.Separator = ";"
                    'Exporta o conteúdo da tela em formato horizontal tabular e exporta para o caminho selecionado
                    vGrid.ExportToCsv(strPath, optCsv)
                ' XLSX and PDF are exported from the link's prepared document rather than from the
                ' grid.
                Case 2
                    'Define opções do Excel
                    Dim optXLS As New DevExpress.XtraPrinting.XlsxExportOptions()
                    optXLS.SheetName = "Planilha"
                    optXLS.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Value
                    optXLS.ExportMode = DevExpress.XtraPrinting.XlsxExportMode.SingleFile
                    'Exporta o conteúdo da tela em formato horizontal tabular e exporta para o caminho selecionado
                    printableComponentLink1.ExportToXlsx(strPath, optXLS)
                Case 3
                    'Define opções do PDF
                    Dim optPdf As New PdfExportOptions()
                    ' Images are compressed as high-quality JPEG and the title metadata is the
                    ' header text.
                    optPdf.Compressed = True
                    optPdf.ConvertImagesToJpeg = True
                    optPdf.ImageQuality = PdfJpegImageQuality.High
                    optPdf.DocumentOptions.Author = "Vendor Software°"
                    optPdf.DocumentOptions.Title = strCabecalho

                    printableComponentLink1.ExportToPdf(strPath, optPdf)
            End Select

            ' Process.Start opens the exported file with the program associated with its
            ' extension.
            If strPath <> "" Then
                If MessageBox.Show("Deseja abrir o arquivo exportado?", "Abrir Arquivo", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Process.Start(strPath)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao gerar o documento, por favor, verifique e tente novamente." & vbCr & "Erro: " & ex.Message, "Erro ao Gerar Documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If printableComponentLink1 IsNot Nothing Then
                ' The PrintingSystem is taken before the link is disposed so it can be disposed
                ' afterwards, since the link was created here around a new PrintingSystem.
                Dim ps As IDisposable = printableComponentLink1.PrintingSystem
                printableComponentLink1.Dispose()
                If ps IsNot Nothing Then ps.Dispose()
            End If
        End Try
    End Sub

    '@ Objetivo: Verificar os Requisitos do Computador
    Public Sub VerificaRequisitos()
        Dim blnTelaOK As Boolean = True
        Dim blnMemoriaOK As Boolean = True
        Dim blnSOOK As Boolean = True
        Dim strMsgServidor As String

        ' All checks are skipped once the user has declined further warnings, and blnUsaDirectX
        ' then stays at its default False.
        If My.Settings.VerificaRequisitos Then

            If My.Computer.Screen.Bounds.Width < 1024 Or My.Computer.Screen.Bounds.Height < 768 Then
                blnTelaOK = False
            End If

            ' The threshold is 1,000,000,000 bytes, slightly under 1 GiB, so a machine reporting
            ' exactly 1 GiB passes.
            If My.Computer.Info.TotalPhysicalMemory < 1000000000 Then
                blnMemoriaOK = False
            End If

            ' Version 6.0 fails and 6.1 passes without DirectX, matching the message's Windows 7
            ' minimum; 6.2 and later 6.x, and any major version of 10 or above, pass and enable
            ' DirectX; other major versions fail.
            Select Case System.Environment.OSVersion.Version.Major
                Case 6
                    Select Case System.Environment.OSVersion.Version.Minor
                        Case 0
                            blnSOOK = False
                            blnUsaDirectX = False
                        Case 1
                            blnSOOK = True
                            blnUsaDirectX = False
                        Case Else
                            blnSOOK = True
                            blnUsaDirectX = True
                    End Select
                Case Is >= 10
                    blnSOOK = True
                    blnUsaDirectX = True
                Case Else
                    blnSOOK = False
                    blnUsaDirectX = False
            End Select

            If blnUsaDirectX Then
                ' DirectX painting is forced for DevExpress controls before the requirements
                ' message can appear.
                DevExpress.XtraEditors.WindowsFormsSettings.ForceDirectXPaint()
            End If

            strMsgServidor = "O computador não atende os requisitos mínimos listados abaixo para rodar o sistema Dalredex:" & vbCr
            If Not blnTelaOK Then strMsgServidor &= vbCr & "- Resolução da tela deve ser igual ou superior a 1024x768 pixels"
            If Not blnMemoriaOK Then strMsgServidor &= vbCr & "- Computador deve possuir ao menos 1GB de memória RAM"
            If Not blnSOOK Then strMsgServidor &= vbCr & "- Sistema operacional deve ser Windows 7 ou superior"
            strMsgServidor &= vbCr & vbCr & "O sistema continuará a execução entretanto algumas funções podem ficar prejudicadas." & vbCr & vbCr
            strMsgServidor &= "Deseja que o sistema continue exibindo esta mensagem a cada inicialização do sistema?"

            ' The message is shown only when a check failed; answering No turns the setting off,
            ' and Main saves settings when the program exits.
            If (Not blnTelaOK Or Not blnMemoriaOK Or Not blnSOOK) Then
                If System.Windows.Forms.MessageBox.Show(strMsgServidor, "Requisitos Mínimos", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                    My.Settings.VerificaRequisitos = False
                End If
            End If
        End If
    End Sub

    '@ Objetivo: Verifica atualização do sistema
    Public Sub VerificaAtualizacaoVersaoSistema(Optional ByVal blnForcaAtualizacao As Boolean = True)
        Try
            Using Connection As New Data.SqlClient.SqlConnection(strConexao)
                Using Cmd As SqlCommand = New SqlCommand("Qry_Dalredex_Main_RetornaNumeroVersao", Connection)
                    Connection.Open()
                    Cmd.CommandType = CommandType.StoredProcedure
                    Cmd.Parameters.Add(New SqlParameter("@idModuloSistema", strIdModulo))

                    Using reader As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        If reader.HasRows Then
                            reader.Read()
                            ' Reads the server's version, update path and deadline for this
                            ' module; with no row, the values set at start-up remain.
                            strNumVersaoNova = reader.Item("Versao").ToString
                            strCaminhoAtualizacao = reader.Item("PathUpd").ToString
                            dtDataLimiteUpdate = reader.Item("DataLimiteUpdate")

                            Dim arrVersao() As String = strNumVersaoNova.Split(".")
                            ' The display text is cut from the version number: 0.328 splits into 0
                            ' and 328, giving Versão 0.3 - Release 28. The part after the dot
                            ' needs at least three characters, or Substring throws and the error
                            ' goes to the caller.
                            strVersaoNova = "Versão " & arrVersao(0) & "." & arrVersao(1).Substring(0, 1) & " - " & strTipoVersao & " " & arrVersao(1).Substring(1, 2)

                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Throw ex

        End Try

        ' With blnForcaAtualizacao False the call only refreshes the fields above.
        If blnForcaAtualizacao Then
            ' Before the deadline a newer version is not imposed here.
            If Now > dtDataLimiteUpdate Then
                ' The dot is replaced by a comma before conversion, so the number is read as
                ' intended where the current culture uses the comma as decimal separator; then
                ' 0.328 below 0.33 asks for an update.
                If CType(strNumVersao.Replace(".", ","), Double) < CType(strNumVersaoNova.Replace(".", ","), Double) Then
                    'Notifica ao usuário que há necessidade de atualizar o sistema
                    System.Windows.Forms.MessageBox.Show("Existe uma atualização disponível para o sistema que deve ser instalada antes de prosseguir!" & vbCr & vbCr & "Clique em OK para iniciar o processo de atualização.", "Atualização do Sistema", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

                    ' The update form runs modally with True passed in, so login waits until it
                    ' closes.
                    Dim frmUpdate As New frmUpdate
                    frmUpdate.PassaDados(True)
                    frmUpdate.ShowDialog()
                    frmUpdate.Dispose()

                End If
            End If
        End If
    End Sub

    '@ Objetivo:  Verificar se usuário é administrador
    Public Function VerificaUsuarioAdministrador() As Boolean
        Dim Ret As Boolean = False

        ' Checks membership of the built-in Administrators role for the current Windows identity;
        ' under User Account Control a process that is not elevated reports False.
        Using Identity As WindowsIdentity = WindowsIdentity.GetCurrent()
            Dim User As WindowsPrincipal = New WindowsPrincipal(Identity)
            Ret = User.IsInRole(WindowsBuiltInRole.Administrator)
        End Using

        Return Ret

    End Function

    '@ Objetivo: Gera um arquivo KML
    Public Sub GeraKML(ByVal Placa As String, ByVal Descricao As String, ByVal Latitude As String, ByVal Longitude As String, ByVal TipoVeiculo As String, Optional ByVal strIcone As String = "/Imagens/Veiculos/caminhao.png")
        ' Files go to a folder under the user's Documents, created on first use.
        Dim strPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\Vendor Software\Dalredex"

        If Not Directory.Exists(strPath) Then
            Directory.CreateDirectory(strPath)
        End If

        Dim objArq As StreamWriter
        ' File.CreateText overwrites any earlier file for the same plate and writes UTF-8, the
        ' encoding the XML declaration names; the file name uses the plate without accents.
        objArq = File.CreateText(strPath & "\" & RetiraAcento(Placa) & ".kml")


        ' Two styles, normal and highlighted, use the same icon from the versioned web root plus
        ' strIcone. The place name shows underscores in the plate as spaces, and & in the
        ' description becomes a space so the XML stays well formed. Commas in the coordinates
        ' become dots because KML uses a dot decimal; coordinates are written longitude first, as
        ' KML requires, and the LookAt view uses a fixed range, tilt and heading.
        Dim Arquivo As String = "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?> " & _
            "<kml xmlns=""http://earth.google.com/kml/2.2""><Document><name>" & RetiraAcento(Placa) & ".kml</name> " & _
            "<StyleMap id=""msn_ylw-pushpin""><Pair><key>normal</key><styleUrl>#sn_ylw-pushpin</styleUrl> </Pair>" & _
            "<Pair><key>highlight</key><styleUrl>#sh_ylw-pushpin</styleUrl></Pair></StyleMap> " & _
            "<Style id=""sh_ylw-pushpin""><IconStyle><scale>1</scale><Icon> <href>https://www.vendor.example/mapa_dalredex/" & strNumVersao & strIcone & "</href></Icon> " & _
            "<hotSpot x=""16"" y=""16"" xunits=""pixels"" yunits=""pixels""></hotSpot></IconStyle> </Style>" & _
            "<Style id=""sn_ylw-pushpin""><IconStyle><scale>1</scale><Icon> <href>https://www.vendor.example/mapa_dalredex/" & strNumVersao & strIcone & "</href></Icon> " & _
            "<hotSpot x=""16"" y=""16"" xunits=""pixels"" yunits=""pixels""></hotSpot></IconStyle></Style> <Placemark><name>" & Placa.Replace("_", " ") & "</name>" & _
            "<description>" & Descricao.Replace("&", " ") & "</description><LookAt><longitude>" & Longitude.Replace(",", ".") & "</longitude> <latitude>" & Latitude.Replace(",", ".") & _
            "</latitude><altitude>0</altitude><range>477.4187430222327</range><tilt>21.65460721375773</tilt> <heading>-4.192883266169936</heading>" & _
            "</LookAt><styleUrl>#msn_ylw-pushpin</styleUrl><Point> <coordinates>" & Longitude.Replace(",", ".") & "," & Latitude.Replace(",", ".") & "</coordinates>" & _
            "</Point></Placemark></Document></kml>"

        objArq.Write(Arquivo)
        ' Close flushes the text to disk before the file is opened below.
        objArq.Close()

        ' The written file is opened with the program associated with the .kml extension.
        Diagnostics.Process.Start(strPath & "\" & RetiraAcento(Placa) & ".kml")

    End Sub

    '@ Objetivo:  Retorna Ícone Mapa
    Public Function RetornaIconeMapa(ByVal TipoVeiculo As String, ByVal Ign As String) As String
        ' Builds a relative icon path from the vehicle type and Ign: Caminhão with Ign 1 gives
        ' ../Imagens/IconesMapaPadrao/Caminhao1.png.
        Dim strRetorno As String = "../Imagens/IconesMapaPadrao/"

        Dim strMarker As String = ""
        Select Case TipoVeiculo
            Case "Van", "Moto", "Carreta", "Aeronave", "Empilhadeira"
                strMarker = TipoVeiculo
            Case "Embarcação", "Caminhão", "Utilitário", "Portátil", "Ônibus", _
                 "Máquina Amarela", "Maq. Agrícola"
                ' These names lose ç, ã, á and Ô so the file name is plain: Máquina Amarela
                ' becomes Maquina Amarela and Ônibus becomes Onibus, while spaces and dots are
                ' kept.
                strMarker = TipoVeiculo.Replace("ç", "c").Replace("ã", "a").Replace("á", "a").Replace("Ô", "O")
            Case Else
                ' Any other type, including an empty one, uses Passeio.
                strMarker = "Passeio"
        End Select

        RetornaIconeMapa = strRetorno & strMarker & Ign & ".png"
    End Function

    '@ Objetivo: Obtém imagem do marcador do mapa
    Public Function GetBitmap(ByVal Caption As String, ByVal Cor As System.Drawing.Color, ByVal Fonte As Font) As Bitmap
        Dim Size As System.Drawing.Size
        ' The text size is measured on a throwaway 1×1 bitmap because measuring needs a Graphics
        ' object; one pixel is then added in each direction.
        Using TmpBmp As New Bitmap(1, 1), TmpGfx As Graphics = Graphics.FromImage(TmpBmp)
            Size = TmpGfx.MeasureString(Caption, Fonte).ToSize()
        End Using
        Size.Width += 1
        Size.Height += 1
        Dim Bitmap As New Bitmap(Size.Width, Size.Height)
        Dim Rect As New Rectangle(New Point(0, 0), Size)
        Using Gfx As Graphics = Graphics.FromImage(Bitmap), Pincel As New SolidBrush(Cor)
            ' Fills white, draws the text in Cor, then makes white transparent so only the text
            ' remains visible; a white Cor would therefore vanish too. The caller owns and must
            ' dispose the returned Bitmap.
            Gfx.FillRectangle(Brushes.White, Rect)
            Gfx.DrawString(Caption, Fonte, Pincel, Rect)
        End Using
        Bitmap.MakeTransparent(Color.White)
        Return Bitmap
    End Function

    '@ Objetivo : Retorna o modelo de formulário de envio
    Public Function RetornaIdFormularioEnvio(ByVal IdEquipamento As String) As String
        ' Returns the first column of the first row as text; exceptions go back to the caller.
        RetornaIdFormularioEnvio = ""
        Try
            Using Connection As New Data.SqlClient.SqlConnection(strConexao)
                Dim strSQL As String = "EXEC Qry_Dalredex_Operacao_EnvioMensagem_RetornaIdFormularioEnvio @IdEquipamento"
                Using Cmd As SqlCommand = New SqlCommand(strSQL, Connection)
                    Cmd.Parameters.AddWithValue("@IdEquipamento", IdEquipamento)
                    Connection.Open()
                    Using reader As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        If reader.HasRows Then
                            reader.Read()
                            RetornaIdFormularioEnvio = reader.Item(0)
                        Else
                            '@ Caso seja uma versão só de simulador poderá não retornar nenhum resultado
                            RetornaIdFormularioEnvio = "0"
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function RetornaTempoSinistro() As Integer
        RetornaTempoSinistro = 0

        Try
            Using Connection As New Data.SqlClient.SqlConnection(strConexao)
                ' Reads the TempoSinistro entry of the auxiliary list table without taking shared
                ' locks; the value is converted to Integer implicitly, so a non-numeric entry
                ' throws to the caller and a missing entry gives 0.
                Dim strSql As String = "SELECT ItemLista FROM tbConteudoAuxiliar WITH (NOLOCK) WHERE NomeLista = 'TempoSinistro'"
                Using Cmd As SqlCommand = New SqlCommand(strSql, Connection)
                    Connection.Open()
                    Using reader As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        If reader.HasRows Then
                            reader.Read()
                            RetornaTempoSinistro = reader.Item(0)
                        Else
                            RetornaTempoSinistro = 0
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Asks the command_manager service client for the public IP through the proxy set by
    ''' SetarProxy; if that throws, the address is downloaded as text from a fixed HTTP endpoint,
    ''' which WebClient reaches through the default proxy, and quotes and surrounding spaces are
    ''' stripped.
    ''' </summary>
    Public Function RetornaIPExterno(Optional blnMostraConfiguracao As Boolean = True) As String

        RetornaIPExterno = ""

        Try
            Dim RS As New command_manager.Command_Manager
            RS.Proxy = RetornaProxy()
            Try
                RetornaIPExterno = RS.RetornaIPExterno
            Catch ex As Exception
                Dim WC As New System.Net.WebClient()
                Dim RB As Byte() = WC.DownloadData("http://vendor.example:8080/ipexterno")
                RetornaIPExterno = System.Text.Encoding.ASCII.GetString(RB).Replace("""", "").Trim
            End Try
        Catch ex As Exception
            ' Only when both attempts fail does the result stay empty; the proxy form is offered
            ' when blnMostraConfiguracao is True, and the lookup is not retried afterwards.
            If blnMostraConfiguracao Then
                If MessageBox.Show("Houve uma falha ao verificar o acesso com a Internet. Gostaria de verificar as configurações de Proxy?", "PROBLEMAS DE CONEXÃO COM A INTERNET", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Dim frmUserProxy As New frmUserProxy
                    frmUserProxy.ShowDialog()
                    frmUserProxy.Dispose()
                End If
            End If
        End Try
    End Function
End Module
