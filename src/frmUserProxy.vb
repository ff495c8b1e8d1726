' Lets the user enter an HTTP proxy (server, port, optional user, password and domain, and a flag
' to bypass it for local addresses), tests it, and saves it to My.Settings. Load fills the fields
' from the saved settings. Confirm installs the proxy as the process-wide
' WebRequest.DefaultWebProxy. It then checks in turn that the server name resolves, that a TCP
' connection to server and port opens, and that an HTTPS request through the proxy succeeds,
' asking the user whether to keep the setup when a step fails. When kept, the values are written
' to settings, SetarProxy is called and the form closes with Persiste set. The Closed handler puts
' back the proxy captured when the form was created unless Persiste is True, so cancelling or
' closing after a refused test undoes the global change.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Public Class frmUserProxy
    ''' <summary>
    ''' Each of these four properties only stores and returns its backing string, with no trimming
    ''' or validation; they start as empty strings.
    ''' </summary>
    Private _servidor As String = String.Empty
    Public Property Servidor() As String
        Get
            Return _servidor
        End Get
        Set(ByVal value As String)
            _servidor = value
        End Set
    End Property
    Private _dominio As String = String.Empty
    Public Property dominio() As String
        Get
            Return _dominio
        End Get
        Set(ByVal value As String)
            _dominio = value
        End Set
    End Property
    Private _usuario As String = String.Empty
    Public Property usuario() As String
        Get
            Return _usuario
        End Get
        Set(ByVal value As String)
            _usuario = value
        End Set
    End Property
    Private _senha As String = String.Empty
    Public Property senha() As String
        Get
            Return _senha
        End Get
        Set(ByVal value As String)
            _senha = value
        End Set
    End Property

    Private Sub frmUserProxy_Load(sender As Object, e As EventArgs) Handles Me.Load
        ControleAcesso(Me.Text, strIPExterno, idUsuario)
        If My.Settings.UtilizarProxy Then
            Me.txtServidor.Text = My.Settings.Servidor
            Me.txtPorta.Text = My.Settings.Porta
            Me.ckbConexoesLocais.Checked = My.Settings.NaoUtilizarProxyLocal
            Me.txtUsuario.Text = My.Settings.Usuario
            ' IIf is an ordinary function that evaluates both arguments, so CriptoDescripto is
            ' called even when the stored password is empty; only its result is then discarded.
            ' The call with False and 0 is the counterpart of the one with True in Confirm.
            Me.txtSenha.Text = IIf(My.Settings.Senha = "", "", CriptoDescripto(False, My.Settings.Senha, 0)).ToString
            Me.txtDominio.Text = My.Settings.Dominio
        Else
            ' With no saved proxy the fields stay blank and the global default becomes the system
            ' proxy; if the form then closes without confirming, Closed restores the proxy
            ' captured at construction.
            System.Net.WebRequest.DefaultWebProxy = System.Net.WebRequest.GetSystemWebProxy
        End If
    End Sub

    Private Sub cmdConfirmar_Click(sender As Object, e As EventArgs) Handles cmdConfirmar.Click

        ' An empty server skips every test and goes straight to saving, where UtilizarProxy is
        ' stored as False.
        If Me.txtServidor.Text.Trim <> String.Empty Then
            Me.Cursor = Cursors.WaitCursor
            ' Teste de rede
            Me.prbTesteNet.Visible = True
            Me.lblStatus.Visible = True

            Application.DoEvents()
            ' The maximum of 50 matches the final Position set just before closing; the positions
            ' in between are only progress markers.
            prbTesteNet.Properties.Maximum = 50
            Application.DoEvents()
            prbTesteNet.Position = 1
            Application.DoEvents()
            Me.lblStatus.Text = "Configurando o Proxy..."
            prbTesteNet.Position = 2
            Application.DoEvents()

            ' Processo de Proxy
            Dim porta As Integer
            ' A non-numeric port aborts before anything is installed or saved; because it is
            ' checked here, the later CInt on the same text cannot fail on format.
            If Not Integer.TryParse(Me.txtPorta.Text, porta) Then
                Me.Cursor = Cursors.Arrow
                prbTesteNet.Visible = False
                Me.lblStatus.Text = String.Empty : Me.lblStatus.Visible = False
                MessageBox.Show("Porta inválida.", "Proxy", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim myProxy As WebProxy = New WebProxy(Me.txtServidor.Text.Trim, porta)
            prbTesteNet.Position = 7
            Application.DoEvents()

            If Me.txtUsuario.Text.Trim <> String.Empty Then
                myProxy.Credentials = New NetworkCredential(Me.txtUsuario.Text.Trim, Me.txtSenha.Text.Trim, Me.txtDominio.Text.Trim)
            Else
                ' Without a user name the proxy authenticates as the account running the process.
                myProxy.Credentials = System.Net.CredentialCache.DefaultCredentials
            End If

            myProxy.BypassProxyOnLocal = Me.ckbConexoesLocais.Checked
            prbTesteNet.Position = 10
            Application.DoEvents()
            System.Threading.Thread.Sleep(1000)
            ' The proxy is installed globally before the tests, so the WebRequest created below
            ' goes through it. If the user later refuses, the form stays open with this proxy
            ' active until Closed restores the previous one.
            System.Net.WebRequest.DefaultWebProxy = myProxy
            System.Threading.Thread.Sleep(1000)
            prbTesteNet.Position = 12
            Application.DoEvents()
            ' Teste de resolução de endereços
            prbTesteNet.Position = 13
            Application.DoEvents()
            Dim s As Socket
            Try
                prbTesteNet.Position = 14
                Application.DoEvents()
                Me.Cursor = Cursors.WaitCursor

                prbTesteNet.Position = 15
                Application.DoEvents()
                ' Resolve o endereço para Testar
                Dim hf As IPHostEntry = Dns.GetHostEntry(Me.txtServidor.Text)
                prbTesteNet.Position = 18
                Application.DoEvents()

                prbTesteNet.Position = 20
                Application.DoEvents()
                prbTesteNet.Text = String.Format("Resolvendo o endereço '{0}'.", Me.txtServidor.Text.Trim)
                prbTesteNet.Position = 22
                Application.DoEvents()

                ' An empty host name is turned into an exception so it takes the same "keep
                ' anyway?" path as a failed lookup; answering Yes continues the tests.
                If hf.HostName = String.Empty Then Throw New System.Exception()

                prbTesteNet.Position = 23
                Application.DoEvents()

            Catch ex As System.Exception
                If MessageBox.Show("Não foi possível resolver o endereço de Proxy informado, deseja manter?", "Proxy", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    Me.Cursor = Cursors.Arrow
                    prbTesteNet.Visible = False
                    Me.lblStatus.Text = String.Empty : Me.lblStatus.Visible = False
                    Exit Sub
                End If
            End Try

            ' Cria o Socket
            prbTesteNet.Position = 26
            Application.DoEvents()
            prbTesteNet.Position = 27
            Application.DoEvents()
            ' An IPv4 TCP socket, matching the IPv4-only address choice below; the 20 ms timeout
            ' applies to sends.
            s = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            s.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, 20)
            prbTesteNet.Position = 28
            Application.DoEvents()
            prbTesteNet.Position = 30
            Application.DoEvents()
            Me.lblStatus.Text = String.Format("Conectando em {0}:{1}.", Me.txtServidor.Text.Trim, Me.txtPorta.Text)
            prbTesteNet.Position = 32
            Application.DoEvents()

            prbTesteNet.Position = 35
            Application.DoEvents()
            Try
                ' A literal IP address is used as it is; a host name is resolved to its first IPv4
                ' address (the socket above is IPv4). A failure leaves the socket unconnected, and the
                ' user gets the question below.
                Dim addr As IPAddress = Nothing
                If Not IPAddress.TryParse(Me.txtServidor.Text.Trim, addr) Then addr = Array.Find(Dns.GetHostAddresses(Me.txtServidor.Text.Trim), Function(a) a.AddressFamily = AddressFamily.InterNetwork)

                prbTesteNet.Position = 37
                Application.DoEvents()
                Dim endp As System.Net.IPEndPoint = New IPEndPoint(addr, CInt(Me.txtPorta.Text))
                prbTesteNet.Position = 38
                Application.DoEvents()

                prbTesteNet.Position = 39
                Application.DoEvents()
                Me.Cursor = Cursors.WaitCursor
                ' Connect blocks the UI thread until it succeeds or fails. Any exception,
                ' including a null address when the name has no IPv4 entry, is swallowed and shows
                ' up as an unconnected socket.
                s.Connect(endp)

                prbTesteNet.Position = 40
                Application.DoEvents()
            Catch ex As System.Exception
            End Try

            ' The connection state is read before Close so the result survives the socket's
            ' release.
            Dim conectado As Boolean = s.Connected
            s.Close()
            If Not conectado Then
                ' The dialog offers only Yes and No, so any answer other than No keeps the
                ' configuration and moves on to the web test.
                If MessageBox.Show(String.Format("Não foi possível conectar no endereço '{0}:{1}', deseja manter esta configuração?", Me.txtServidor.Text.Trim, Me.txtPorta.Text.Trim), "Proxy", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Me.Cursor = Cursors.Arrow
                    prbTesteNet.Visible = False
                    Me.lblStatus.Text = String.Empty : Me.lblStatus.Visible = False
                    Exit Sub
                End If
            End If
            ' Teste de acesso á Internet
            Try
                prbTesteNet.Position = 42
                Application.DoEvents()
                System.Net.WebRequest.DefaultWebProxy = myProxy
                Application.DoEvents()
                System.Threading.Thread.Sleep(1000)
                Me.lblStatus.Text = String.Format("Acessando www.calranix.com.br")

                Dim wr As System.Net.WebRequest
                wr = WebRequest.Create("https://www.calranix.com.br")
                ' Ten-second timeout for the HTTPS request sent through the proxy.
                wr.Timeout = 10000

                ' GetResponse throws WebException for failures and error HTTP statuses, so
                ' reaching the body means success. The body is read in 256-character chunks and
                ' echoed to the console only to drain the stream.
                Using resp As System.Net.WebResponse = wr.GetResponse()
                    Dim respStream As Stream = resp.GetResponseStream()

                    Dim buffer(256) As [Char]
                    Dim reader As StreamReader = New StreamReader(respStream)

                    Dim count As Integer = reader.Read(buffer, 0, 256)
                    While count > 0
                        Console.Write(buffer, 0, count)
                        count = reader.Read(buffer, 0, 256)
                        Application.DoEvents()
                    End While

                    respStream.Close()
                    reader.Close()
                    resp.Close()
                End Using

                prbTesteNet.Position = 43
                Application.DoEvents()
                Me.Cursor = Cursors.WaitCursor

                prbTesteNet.Position = 45
                Application.DoEvents()
                prbTesteNet.Position = 48
                Application.DoEvents()

            Catch wex As WebException
                Try
                    ' No Response means no HTTP reply came back at all (name, connection or
                    ' timeout failure) rather than an error status.
                    If wex.Response Is Nothing Then
                        If MessageBox.Show("Não foi possível conectar à internet com as configurações informadas, deseja manter?", "Proxy", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                            Me.Cursor = Cursors.Arrow
                            prbTesteNet.Visible = False
                            Me.lblStatus.Text = String.Empty : Me.lblStatus.Visible = False
                            Exit Sub
                        End If
                    Else
                        ' Status 407 means the proxy rejected the credentials, so the message
                        ' names the proxy address.
                        If CType(wex.Response, HttpWebResponse).StatusCode = HttpStatusCode.ProxyAuthenticationRequired Then
                            If MessageBox.Show(String.Format("Não foi possível conectar à internet com as configurações informadas, falha na autenticação no Proxy: '{0}' , manter configuração ?", Me.txtServidor.Text.Trim & ":" & Me.txtPorta.Text), "Proxy", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                                Me.Cursor = Cursors.Arrow
                                prbTesteNet.Visible = False
                                Me.lblStatus.Text = String.Empty : Me.lblStatus.Visible = False
                                Exit Sub
                            End If
                        Else
                            ' Placeholder {3} is vbCrLf, giving line breaks; {0} is the status,
                            ' {1} the URI that answered, {2} the exception message.
                            If MessageBox.Show(String.Format("Falha no acesso à Internet, Status: '{0}'. {3}{3}Endereço: '{1}'.{3}Mensagem: '{2}'.{3}{3}Deseja manter estas configurações?", CType(wex.Response, HttpWebResponse).StatusCode.ToString, CType(wex.Response, HttpWebResponse).ResponseUri.AbsoluteUri.ToString, wex.Message.Trim, vbCrLf), "ERRO", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                                Me.Cursor = Cursors.Arrow
                                prbTesteNet.Visible = False
                                Me.lblStatus.Text = String.Empty : Me.lblStatus.Visible = False
                                Exit Sub
                            End If
                        End If
                    End If
                Finally
                    ' Runs on every branch above, including the Exit Sub paths, so the error
                    ' response is always released.
                    If wex.Response IsNot Nothing Then wex.Response.Close()
                End Try
            Catch ex As System.Exception
                ' Any other failure is only reported; execution then falls through to saving, as
                ' if the user had chosen to keep the settings.
                Me.Cursor = Cursors.Arrow
                MessageBox.Show(String.Format("Erro geral: {0}", ex.Message.Trim), "Erro", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

        ' Whether the proxy is used depends only on the server field, not on which tests passed.
        If Me.txtServidor.Text.Trim <> String.Empty Then
            My.Settings.UtilizarProxy = True
        Else
            My.Settings.UtilizarProxy = False
        End If
        prbTesteNet.Position = 49
        System.Threading.Thread.Sleep(1000)
        Application.DoEvents()
        My.Settings.Servidor = Me.txtServidor.Text
        My.Settings.Porta = Me.txtPorta.Text
        My.Settings.NaoUtilizarProxyLocal = Me.ckbConexoesLocais.Checked
        ' IIf returns Object, so the setting receives the string "True" or "False".
        My.Settings.UtilizarUserProxy = IIf(Me.txtUsuario.Text.Trim <> String.Empty, "True", "False")
        My.Settings.Dominio = Me.txtDominio.Text
        My.Settings.Usuario = Me.txtUsuario.Text
        If Me.txtSenha.Text <> String.Empty Then
            ' The password is stored through CriptoDescripto with True and its length; an empty
            ' password is saved as an empty string, which Load treats as no password.
            My.Settings.Senha = CriptoDescripto(True, Me.txtSenha.Text, Me.txtSenha.Text.Length)
        Else
            My.Settings.Senha = ""
        End If

        ' Called only after every setting above has been assigned.
        SetarProxy()
        prbTesteNet.Position = 50
        Application.DoEvents()
        System.Threading.Thread.Sleep(1000)
        Application.DoEvents()

        Me.lblStatus.Text = "Configuração completa."
        Application.DoEvents()
        System.Threading.Thread.Sleep(1000)
        Application.DoEvents()
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()
        ' Set before Close so the Closed handler keeps the new proxy instead of restoring the old
        ' one.
        Persiste = True
        Application.DoEvents()
        Me.Cursor = Cursors.Arrow

        Me.Close()
    End Sub

    Private Sub frmUserProxy_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Any close without a completed Confirm, through Cancel, the window's close box or after
        ' an aborted test, puts back the global proxy that was in effect when the form was
        ' created.
        If Persiste = False Then
            System.Net.WebRequest.DefaultWebProxy = ProxyAnterior
        End If
    End Sub
    ''' <summary>
    ''' Field initialisers run when the form instance is built, before Load, so this holds the
    ''' default proxy as it was before Load or Confirm changed it.
    ''' </summary>
    Private ProxyAnterior As System.Net.IWebProxy = System.Net.WebRequest.DefaultWebProxy
    Private Persiste As Boolean = False

    Private Sub pnlLogo_Click(sender As Object, e As System.EventArgs) Handles pnlLogo.Click
        ' Opens the same HTTPS address used by the connectivity test in the default browser.
        System.Diagnostics.Process.Start("https://www.calranix.com.br")
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        ' Closing here leaves Persiste False, so the global proxy is restored.
        Me.Close()
    End Sub


End Class
