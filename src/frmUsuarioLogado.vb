' A modal dialog for a user account that is signed in on two computers at once, set up through
' PassaDados before it is shown. In new-access mode it records this computer's session key in the
' database and then polls every five seconds until the earlier session ends or its stored key
' changes. Otherwise it shows a 60-step countdown asking either whether to allow a new access
' elsewhere or whether to end this access at an administrator's request. The outcome reaches the
' caller only through DialogResult: OK, Cancel or Abort.
Imports System.Data.SqlClient
Public Class frmUsuarioLogado

    ' VARIÁVEIS DE USO INTERNO
    Dim blnNovoAcesso As Boolean
    ''' <summary>
    ''' Key supplied by the caller: in new-access mode it is written to the database and then
    ''' compared with the stored key; otherwise the value "99999" selects the administrator prompt.
    ''' </summary>
    Dim strNovaChave As String
    ''' <summary>
    ''' Countdown steps left, set to 60 only outside new-access mode and lowered once per timer
    ''' tick.
    ''' </summary>
    Dim intTempoLimite As Integer
    ' -----------------------------------------------
    ' EVENTOS DO FORMULÁRIO
    ' -----------------------------------------------
    Private Sub frmUsuarioLogado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)

        If blnNovoAcesso = True Then

            ' Arguments are user id, module id, status 1, the current time, the quoted key and the
            ' version number; the time uses the invariant culture so its text does not depend on
            ' the machine's regional settings.
            Dim strSQL As String = "EXEC Upd_Dalredex_Home_AtualizaDadosUsuarioLogado " &
                                   Main.idUsuario &
                                   ", " &
                                   Main.strIdModulo &
                                   ", 1" &
                                   ", '" &
                                   Date.Now.ToString("yyyy-MM-dd'T'HH:mm:ss.fff", System.Globalization.CultureInfo.InvariantCulture) &
                                   "', '" &
                                   strNovaChave &
                                   "', " &
                                   Main.strNumVersao

            ExecutaSQL(strSQL, Nothing)

            ' EXIBIÇÃO DA JANELA
            Me.Text = "Acesso ao Sistema em Andamento"
            lblMensagem.Text = "O usuário " & Main.NomeUsuario & " já está acessando o sistema em outro computador." & vbCrLf & vbCrLf & "Deseja manter o acesso anterior?"
            lblMensagem2.Text = "Aguardando finalização da sessão anterior..."
            lblTempo.Visible = False
            ' In this mode Yes is the only button shown, and it keeps the previous access by
            ' returning Cancel.
            cmdSim.DialogResult = System.Windows.Forms.DialogResult.Cancel
            pnlSeparador2.Visible = False
            cmdNao.Visible = False
            tmrUsuarioLogado.Interval = 5000
        Else
            If strNovaChave = "99999" Then
                Me.Text = "Encerrar Acesso ao Sistema"
                lblMensagem.Text = "O usuário administrador solicitou o encerramento do acesso do usuário " & Main.NomeUsuario & " neste computador." & vbCrLf & vbCrLf & "Deseja encerrar o acesso agora?"
                lblMensagem2.Text = "Caso não haja nenhuma ação o acesso será encerrado automaticamente"
                ' Here Yes and the timeout both return Cancel.
                cmdSim.DialogResult = System.Windows.Forms.DialogResult.Cancel
                cmdSim.Visible = True
                pnlSeparador2.Width = 0
                cmdNao.Visible = False
            Else
                Me.Text = "Novo Acesso ao Sistema"
                lblMensagem.Text = "Um novo acesso do usuário " & Main.NomeUsuario & " foi realizado em outro computador." & vbCrLf & vbCrLf & "Deseja permitir o acesso?"
                lblMensagem2.Text = "Caso não haja nenhuma ação o acesso será concedido automaticamente"
                ' Here Yes and the timeout return OK, while No returns Cancel.
                cmdSim.DialogResult = System.Windows.Forms.DialogResult.OK
                cmdSim.Visible = True
                pnlSeparador2.Width = 6
                cmdNao.Visible = True
            End If

            intTempoLimite = 60
            lblTempo.Visible = True
            pnlSeparador2.Visible = True
        End If

        ' The timer is started only after the mode, labels and button results are set, because
        ' each tick reads them.
        tmrUsuarioLogado.Enabled = True

    End Sub
    Private Sub frmUsuarioLogado_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Cancel and Abort are kept; any other result, such as None from the window's close box,
        ' becomes OK.
        If Me.DialogResult <> System.Windows.Forms.DialogResult.Cancel And Me.DialogResult <> System.Windows.Forms.DialogResult.Abort Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    ' -----------------------------------------------
    ' EVENTOS DOS CONTROLES
    ' -----------------------------------------------

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Process.Start("https://www.fornecedor.example")
    End Sub

    ' -----------------------------------------------
    ' FUNÇÕES E PROCEDIMENTOS PÚBLICOS
    ' -----------------------------------------------
    Public Sub PassaDados(ByVal NovoAcesso As Boolean, ByVal NovaChave As String)
        ' Must be called before the form loads, since Load chooses the mode from these two fields.
        blnNovoAcesso = NovoAcesso
        strNovaChave = NovaChave
    End Sub

    Private Sub tmrUsuarioLogado_Tick(sender As Object, e As EventArgs) Handles tmrUsuarioLogado.Tick
        ' EXECUTA O TIMER PARA ENQUANTO AS INFORMAÇÕES DO USUÁRIO 
        ' E PRESTA ATENÇÃO EM AÇÕES DO USUÁRIO
        If blnNovoAcesso = True Then

            Try

                Dim strSQL As String = "EXEC Qry_Dalredex_Home_RetornaDadosUsuarioLogado @idUsuario, @idModulo"

                Using saidaSQL As New SqlConnection(strConexao)
                    ' Define o comando de interação com o banco de dados
                    Using strComando As New SqlCommand(strSQL, saidaSQL)
                        strComando.Parameters.AddWithValue("@idUsuario", Main.idUsuario)
                        strComando.Parameters.AddWithValue("@idModulo", Main.strIdModulo)
                        ' Abre a conexão com o Banco de Dados
                        saidaSQL.Open()
                        ' Lê as informações retornadas
                        Using sqlLeitor As SqlDataReader = strComando.ExecuteReader(CommandBehavior.CloseConnection)

                            ' VERIFICA SE RETORNOU ALGUM REGISTRO
                            If sqlLeitor.HasRows = True Then
                                sqlLeitor.Read()

                                ' A Status of "0" ends the dialog with OK and a different stored
                                ' key ends it with Abort; with no row or an unchanged key the
                                ' dialog stays open for the next tick.
                                If sqlLeitor.Item("Status").ToString = "0" Then
                                    ' FOI ENCERRADO NO BANCO DE DADOS
                                    ' ENTÃO LIBERAR O NOVO ACESSO AUTOMATICAMENTE
                                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                                    Me.Close()
                                ElseIf sqlLeitor.Item("ChaveAutenticacao").ToString <> strNovaChave Then
                                    ' SE A CHAVE DO CÓDIGO FOR DIFERENTE SIGNIFICA QUE
                                    ' UM NOVO LOGIN ZEROU O ANTERIOR OU UM ADMINISTRADOR ENCERRO
                                    ' SEU ACESSO AO SISTEMA
                                    Me.DialogResult = System.Windows.Forms.DialogResult.Abort
                                    Me.Close()
                                End If

                            End If
                        End Using   ' Libera a variável sqlLeitor
                    End Using       ' libera a variável strComando
                End Using           ' libera a variável saidaSQL

            Catch ex As Exception
                Throw ex
            End Try
        Else
            If intTempoLimite > 0 Then
                ' Example: at 60 the label shows "01:00" and the value becomes 59; after "00:01"
                ' is shown the value is 0, so the next tick closes the form.
                lblTempo.Text = "Tempo Restante: " & Format(TimeSerial(0, 0, intTempoLimite), "mm:ss")
                intTempoLimite -= 1
            Else
                ' On timeout the Yes button's result is used, so the default outcome is whatever
                ' Yes does in the current mode.
                Me.DialogResult = cmdSim.DialogResult
                Me.Close()
            End If
        End If

    End Sub

    Private Sub cmdSim_Click(sender As Object, e As EventArgs) Handles cmdSim.Click
        ' The timer is stopped first so a later tick cannot replace the chosen result.
        tmrUsuarioLogado.Enabled = False
        Me.DialogResult = cmdSim.DialogResult
        Me.Close()
    End Sub

    Private Sub cmdNao_Click(sender As Object, e As EventArgs) Handles cmdNao.Click
        tmrUsuarioLogado.Enabled = False
        ' No always returns Cancel, whatever the mode.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
