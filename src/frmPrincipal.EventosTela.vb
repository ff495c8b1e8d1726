' Handles the main form's screen events. On load it flags a newer version, builds the menu, fills
' the user tooltip, trims controls for non-internal users and switches components to Portuguese
' text. Once the form is shown, it loads configuration, centres the progress panel and starts the
' grid and alert background workers, each only if it is not already busy. Each timer tick repeats
' the version check, starts the logged-in-user and sound workers, and either refreshes all data or
' only the alert count. Resize keeps the five dashboard boxes filling their panel, and clicks and
' keys route to view switching, refresh and logoff.
Imports System.Web
Imports System.Web.Services
Imports System.ComponentModel
Imports Newtonsoft

Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Serializing
Imports DevExpress.XtraWaitForm
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.LookAndFeel

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Private Sub frmPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim strMensagem As String

        ' The label is shown only when the installed and available version strings differ; vbCr
        ' splits the two lines, and the bold tags render because HTML tooltip text is enabled.
        If Not (strVersao = strVersaoNova) Then

            '===========Atualização do Sistema===========
            lblNovaVersao.Visible = True

            lblNovaVersao.ToolTipTitle = "Clique aqui para atualizar a versão do sistema"
            lblNovaVersao.ToolTip = "<b>Instalada: </b>" & strVersao & vbCr & "<b>Disponível: </b>" & strVersaoNova
            lblNovaVersao.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.True
            lblNovaVersao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand

        End If

        CarregaMenu()

        'Carrega dados do usuário
        strMensagem = "<b>Nome: </b>" & NomeUsuario & "<br>"
        ' The br, b and color tags render only because AllowHtmlTextInToolTip is set True below;
        ' the login time uses day/month/year with a 24-hour clock.
        strMensagem = strMensagem & "<b>Tipo: </b>" & TipoUsuario & "<br>"
        strMensagem = strMensagem & "<b>Login: </b>" & Format(DataLogin, "dd/MM/yyyy HH:mm:ss") & "<br><br>" & "<b><color=navy>(Dê um duplo-clique para trocar de usuário)</color></b>"

        lblUsuario.Text = "Usuário: " & NomeUsuario

        lblUsuario.ToolTipTitle = "Dados do Usuário"
        lblUsuario.ToolTip = strMensagem
        lblUsuario.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.True
        lblUsuario.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand

        ' For users not flagged internal, both filter options are hidden, the grid control panel
        ' is narrowed to 88 pixels and placed 4 pixels from the grid's right edge (Width - 92),
        ' and the refresh button moves left; the filter is forced to all vehicles and the saved
        ' alert-only setting is set False.
        If Not FlagUsuarioInterno Then
            optTodosVeiculos.Visible = False
            optVeiculosAlerta.Visible = False

            pnlControleGrid.Width = 88
            pnlControleGrid.Left = pnlGrid.Width - 92

            pnlAtualizar.Left = 8
            lblAtualizar.Left = 24

            optTodosVeiculos.Checked = True
            My.Settings.VeiculosAlerta = False
        End If

        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer() 'Traduz componentes para idioma Português-Brasil
        GridLocalizer.Active = New PTBR_Localizer_Grid() 'Traduz grid para idioma Português-Brasil

        Me.WindowState = Windows.Forms.FormWindowState.Maximized

        ' Processes pending window messages, such as the repaint from maximizing, before Load
        ' returns.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub frmPrincipal_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Cursor = Cursors.WaitCursor

        ' Carrega as configurações de acordo com cada Cliente.
        CarregaConfiguracaoSistema()

        ' The handler is attached in code after configuration loads, so changes to the option made
        ' before this line, including in Load, do not run it.
        AddHandler optVeiculosAlerta.CheckedChanged, AddressOf optVeiculosAlerta_CheckedChanged

        'Centraliza o painel de progresso no grid de veículos.
        pgpProgresso.Left = (pnlGrid.Width - pgpProgresso.Width) / 2
        pgpProgresso.Top = (pnlGrid.Height - pgpProgresso.Height) / 2

        ' Grid controls stay disabled and the progress panel visible while the first load runs.
        pnlControleGrid.Enabled = False
        pgpProgresso.Visible = True

        ' RunWorkerAsync throws if the worker is still running, so each start is guarded by
        ' IsBusy.
        If Not bgwGrid.IsBusy = True Then

            'Inicia a primeira atualização de dados.
            bgwGrid.RunWorkerAsync()

        End If

        If Not bgwAlerta_Mensagem.IsBusy = True Then

            'Atualiza número de alerta.
            bgwAlerta_Mensagem.RunWorkerAsync()

        End If

        VerificaRequisitos()

    End Sub

    Private Sub frmPrincipal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Grid layout is saved on every close, whatever the close reason.
        Call SalvaLayout(grdVeiculo)

    End Sub

    Private Sub frmPrincipal_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        Dim int5Caixas As Integer

        Dim intAlturaGroupControl As Integer

        ' Centres the filter panel horizontally within the buttons panel.
        pnlFiltroVeiculoGrid.Left = (pnlBotoes.Width - pnlFiltroVeiculoGrid.Width) / 2

        'Redimensionamento dos sub-elementos da caixa de Status Frota.
        intAlturaGroupControl = 27

        '5 caixas que terão alturas iguais. Arredonda pra cima evita 'estrangulamento' do espaço.
        int5Caixas = Math.Ceiling((pnlDashboardTotalStatusPrivivio.Height - intAlturaGroupControl) / 5)

        ' Example: panel height 300 minus 27 leaves 273; 273 / 5 = 54.6 rounds up to 55 for each
        ' of the first four boxes.
        pnlConjuntoGridDashboardPrivivioIndoProdutor.Height = int5Caixas

        pnlConjuntoGridDashboardPrivivioCarregandoProdutor.Height = int5Caixas

        pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.Height = int5Caixas

        pnlConjuntoGridDashboardPrivivioIndoPrivivio.Height = int5Caixas

        ' The last box takes the remainder (273 - 4 * 55 = 53), so the five heights add up exactly
        ' to the space available even after rounding up.
        pnlConjuntoGridDashboardPrivivioInativoIndisponivel.Height = pnlDashboardTotalStatusPrivivio.Height - intAlturaGroupControl - 4 * int5Caixas

    End Sub

    Private Sub frmPrincipal_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp

        ProcessaTeclas(e.KeyCode)

    End Sub

    Private Sub tmrPrincipal_Tick(sender As Object, e As EventArgs) Handles tmrPrincipal.Tick

        ' The whole tick is skipped while blnExecutaContraSenha is True, including the version and
        ' logged-in-user checks.
        If blnExecutaContraSenha = True Then Exit Sub

        'Verifica se existe uma nova versão para o sistema.
        VerificaAtualizacaoVersaoSistema(False)

        ' Atualização da Versão.
        If Not (strVersao = strVersaoNova) Then

            '===========Atualização do Sistema===========
            lblNovaVersao.Visible = True

            lblNovaVersao.ToolTipTitle = "Clique aqui para atualizar a versão do sistema"
            lblNovaVersao.ToolTip = "<b>Instalada: </b>" & strVersao & vbCr & "<b>Disponível: </b>" & strVersaoNova
            lblNovaVersao.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.True
            lblNovaVersao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand

        Else
            lblNovaVersao.Visible = False
        End If

        If Not bgwVerificaUsuarioLogado.IsBusy = True Then

            'Verifica se o usuário foi forçado a deslogar.
            bgwVerificaUsuarioLogado.RunWorkerAsync()

        End If

        ' Verifica se tem usuário para alertar.
        If My.Settings.LembreteAlerta = True Or
                My.Settings.LembreteMensagem = True Then

            ' The flag is only set here, never cleared.
            blnGeraNotificacao = True
        End If

        ' With automatic update on, the full data refresh runs; otherwise only the alert counter
        ' worker is started.
        If blnAtualizacaoAutomatica Then

            Me.Text = "Norte Sistemas - Atualização Automática - Atualizando informações..."

            AtualizaDados()

        Else
            Me.Text = "Norte Sistemas - Atualizando informações..."

            If Not bgwAlerta_Mensagem.IsBusy = True Then

                'Atualiza número de alertas.
                bgwAlerta_Mensagem.RunWorkerAsync()

            End If

        End If

        If Not bgwSomSistema.IsBusy = True Then

            'Carrega configurações de sons.
            bgwSomSistema.RunWorkerAsync()

        End If


    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click

        System.Diagnostics.Process.Start("https://www.nortesistemas.example")

    End Sub

    Private Sub pnlMostraGrid_Click(sender As Object, e As EventArgs) Handles pnlMostraGrid.Click

        ' Each view panel passes a fixed index: 0 for grid, 1 for grid with map, 2 for map and 3
        ' for dashboard.
        MudaVisualizacao(0)

    End Sub

    Private Sub pnlMostraGridMapa_Click(sender As Object, e As EventArgs) Handles pnlMostraGridMapa.Click

        MudaVisualizacao(1)

    End Sub

    Private Sub pnlMostraMapa_Click(sender As Object, e As EventArgs) Handles pnlMostraMapa.Click

        MudaVisualizacao(2)

    End Sub

    Private Sub pnlDashboard_Click(sender As Object, e As EventArgs) Handles pnlDashboard.Click

        MudaVisualizacao(3)

    End Sub

    ''' <summary>
    ''' The label and its panel share this handler, so clicking either the text or the area around
    ''' it refreshes.
    ''' </summary>
    Private Sub pnlAtualizar_Click(sender As Object, e As EventArgs) Handles lblAtualizar.Click, pnlAtualizar.Click

        AtualizaDados()

    End Sub

    Private Sub lblUsuario_DoubleClick(sender As Object, e As EventArgs) Handles lblUsuario.DoubleClick

        ' Matches the double-click hint shown in the user tooltip built during Load.
        LogoffUsuario()

    End Sub
End Class
