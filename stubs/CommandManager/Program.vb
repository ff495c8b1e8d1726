' Stand-in for the Command_Manager service (a sign-in, licence and vehicle-command server): entry point.
' Listens on http://127.0.0.1:5080/ (any path, e.g. /command_manager.asmx) and answers each SOAP 1.1
' request on its own task. Environment: DALREDEX_MARIADB (MariaDB connection string of the tables it
' reads and writes) and DALREDEX_SQLSERVER (the connection string handed to the program at login).
Imports System.Net
Imports System.Threading.Tasks

Module Program

    Public Const Endereco As String = "http://127.0.0.1:5080/"

    Sub Main()

        Dim objListener As New HttpListener
        objListener.Prefixes.Add(Endereco)
        objListener.Start()

        Console.WriteLine("Command_Manager stand-in answering on " & Endereco)
        Console.WriteLine("MariaDB: " & Banco.ConexaoSemSenha())

        Do
            Dim objContexto As HttpListenerContext = objListener.GetContext()
            Task.Run(Sub() Atende(objContexto))
        Loop

    End Sub

    Private Sub Atende(objContexto As HttpListenerContext)

        Dim strResposta As String
        Dim intStatus As Integer = 200

        Try
            Dim strCorpo As String
            Using objLeitor As New IO.StreamReader(objContexto.Request.InputStream, Text.Encoding.UTF8)
                strCorpo = objLeitor.ReadToEnd()
            End Using

            ' The geolocation stand-in (frmPosicaoLBS) shares this listener and answers JSON.
            If objContexto.Request.Url.AbsolutePath.EndsWith(Geolocalizacao.Caminho, StringComparison.OrdinalIgnoreCase) Then
                strResposta = Geolocalizacao.Responde(strCorpo, intStatus)
                Console.WriteLine(Format(Now, "dd/MM/yyyy HH:mm:ss") & " geolocate -> " & intStatus)
                Responde(objContexto, intStatus, "application/json; charset=utf-8", strResposta)
                Return
            End If

            Dim objPedido As PedidoSoap = Nothing
            Try
                objPedido = PedidoSoap.Le(strCorpo)
            Catch ex As Exception
                objPedido = Nothing
            End Try

            If objContexto.Request.HttpMethod <> "POST" OrElse objPedido Is Nothing Then
                intStatus = 500
                strResposta = Soap.Falha("soap:Client", "Pedido SOAP 1.1 esperado (POST com soap:Envelope).")
            Else
                Dim objOperacao As Operacao = Nothing
                If Not Operacoes.Tabela.TryGetValue(objPedido.Nome, objOperacao) OrElse objOperacao.Namespace <> objPedido.Namespace Then
                    intStatus = 500
                    strResposta = Soap.Falha("soap:Client", "Operação não atendida por este serviço: {" & objPedido.Namespace & "}" & objPedido.Nome)
                Else
                    objPedido.EnderecoOrigem = objContexto.Request.RemoteEndPoint.Address.ToString()
                    Dim strResultado As String = objOperacao.Executa(objPedido)
                    strResposta = Soap.Resposta(objPedido.Nome, objPedido.Namespace, strResultado)
                End If
            End If

            Console.WriteLine(Format(Now, "dd/MM/yyyy HH:mm:ss") & " " & If(objPedido Is Nothing, "(inválido)", objPedido.Nome) & " -> " & intStatus)

        Catch ex As Exception
            intStatus = 500
            strResposta = Soap.Falha("soap:Server", ex.Message)
            Console.WriteLine(Format(Now, "dd/MM/yyyy HH:mm:ss") & " erro: " & ex.ToString())
        End Try

        Responde(objContexto, intStatus, "text/xml; charset=utf-8", strResposta)

    End Sub

    Private Sub Responde(objContexto As HttpListenerContext, intStatus As Integer, strTipo As String, strResposta As String)

        Try
            Dim arrBytes As Byte() = Text.Encoding.UTF8.GetBytes(strResposta)
            objContexto.Response.StatusCode = intStatus
            objContexto.Response.ContentType = strTipo
            objContexto.Response.ContentLength64 = arrBytes.Length
            objContexto.Response.OutputStream.Write(arrBytes, 0, arrBytes.Length)
            objContexto.Response.OutputStream.Close()
        Catch ex As Exception
            Console.WriteLine("falha ao responder: " & ex.Message)
        End Try

    End Sub

End Module
