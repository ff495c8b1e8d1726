''' <summary>
''' Shows the installed and available versions and downloads the matching installer into a folder
''' under My Documents, then runs it silently and ends the application. PassaDados must be called
''' before the form loads, because Load reads the force flag; when it is set, the download starts at
''' once and the user gets neither the button nor the control box. ExecutaUpdate creates a Download
''' and subscribes three handlers: progress updates the labels, completion launches the installer,
''' and interruption deletes the partial file and closes the form. FormClosing blocks closing while
''' a download runs.
''' </summary>
Public Class frmUpdate

    Private blnForcaUpdate As Boolean = False
    Private vDownload As Download

    Private strCaminhoApp As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & _
                                                            "\PELTELOR Tecnologia\Dalredex\Setup.exe"
    Private Sub frmUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Registra log de acesso do usuário
        Call Main.ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)

        Me.lblDadosAtual.Text = Main.strVersao
        Me.lblDadosNovaVersao.Text = Main.strVersaoNova

        If Me.blnForcaUpdate Then
            Me.ControlBox = False
            Me.cmdAtualizar.Visible = False
            ExecutaUpdate()
        End If

    End Sub

    Private Sub frmUpdate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is always refused while a download is running, even after the user confirms
        ' cancellation. The form closes only when a later Close finds no download running, such as
        ' the one DownloadInterrompido makes.
        If vDownload IsNot Nothing AndAlso vDownload.DownloadExecucao Then
            If MessageBox.Show("Deseja cancelar o processo de atualização do sistema?", "Cancelar Atualização",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                vDownload.Cancelar()
            End If
            e.Cancel = True
        End If
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        System.Diagnostics.Process.Start("https://www.calranix.com.br")
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click

        ExecutaUpdate()

    End Sub

    Public Sub PassaDados(ByVal ForcaUpdate As Boolean)

        Me.blnForcaUpdate = ForcaUpdate

    End Sub

    Private Sub ExecutaUpdate()
        Try
            ' Disabling the button stops a second download from starting; the Catch block and a
            ' failed completion turn it back on.
            Me.cmdAtualizar.Enabled = False

            vDownload = New Download

            If Not System.IO.Directory.Exists(Me.strCaminhoApp.Replace("Setup.exe", "")) Then
                System.IO.Directory.CreateDirectory(Me.strCaminhoApp.Replace("Setup.exe", ""))
            End If

            ' Any installer left from an earlier run is deleted before the new download.
            If System.IO.File.Exists(Me.strCaminhoApp) Then
                Kill(Me.strCaminhoApp)
            End If

            ' The shared update address is changed in place, and only the lowercase text setup.exe
            ' is replaced.
            If System.Environment.Is64BitOperatingSystem Then
                Main.strCaminhoAtualizacao = Main.strCaminhoAtualizacao.Replace("setup.exe", "setup_x64.exe")
            Else
                Main.strCaminhoAtualizacao = Main.strCaminhoAtualizacao.Replace("setup.exe", "setup_x86.exe")
            End If

            vDownload.URL = Main.strCaminhoAtualizacao
            vDownload.Caminho = Me.strCaminhoApp

            AddHandler vDownload.ProgressoDownload, AddressOf ProgressoDownload
            AddHandler vDownload.DownloadCompleto, AddressOf DownloadCompleto
            AddHandler vDownload.DownloadInterrompido, AddressOf DownloadInterrompido

            vDownload.Iniciar()
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao baixar o arquivo de instalação." & vbCr & vbCr & _
                            "Erro: " & ex.Message, "Erro ao Baixar Arquivo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.cmdAtualizar.Enabled = True
        End Try

    End Sub

    Private Sub ProgressoDownload(sender As Download)
        ' This checks the form's current download rather than the sender.
        If vDownload.DownloadExecucao Then
            Me.lblDadosStatus.Text = "Baixando arquivo - " & Math.Round(sender.BytesRecebidos / 1024 / 1024, 2).ToString & " MB de " & Math.Round(sender.TamanhoDownload / 1024 / 1024, 2).ToString & " MB"

            Dim velocidade As String

            ' The speed is in bytes per second: 1572864 shows as 1.50 MBps, and 512000 shows as
            ' 500.00 KBps.
            If sender.Velocidade >= (1024 * 1024) Then
                velocidade = Math.Round(sender.Velocidade / (1024 * 1024), 2).ToString("#,##0.00") & " MBps"
            Else
                velocidade = Math.Round(sender.Velocidade / 1024, 2).ToString("#,##0.00") & " KBps"
            End If

            Me.lblDadosVelocidade.Text = velocidade

            Dim vTempoRestante As String

            ' The seconds are added to a midnight base date and formatted as a time of day, so
            ' 3725 seconds shows as 01:02:05.
            vTempoRestante = Format(CType("01/01/1900 00:00:00", DateTime).AddSeconds(sender.TempoRestante), "HH:mm:ss")

            Me.lblDadosTempoRestante.Text = vTempoRestante
            Me.pgbProgresso.Position = sender.Porcentagem
        End If
    End Sub

    Private Sub DownloadCompleto(sender As Download)
        If Not sender.ErroDownload Then
            Me.lblDadosStatus.Text = "Iniciando Atualização..."
            Application.DoEvents()
            ' The user's session is closed only when a user id is set.
            If Main.idUsuario <> "" Then Call Main.EncerraAcessoUsuario()
            System.Diagnostics.Process.Start(sender.Caminho, "/SILENT")
            ' End stops the process straight after Exit, so nothing else runs once the installer
            ' has started.
            Application.Exit()
            End
        Else
            MessageBox.Show("Ocorreu um erro ao baixar o arquivo de instalação.", "Erro ao Baixar Arquivo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.cmdAtualizar.Enabled = True
        End If
    End Sub

    Private Sub DownloadInterrompido(sender As Download)

        If System.IO.File.Exists(Me.strCaminhoApp) Then
            Kill(Me.strCaminhoApp)
        End If

        Me.Close()

    End Sub

End Class
