Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.tmrPrincipal = New System.Windows.Forms.Timer(Me.components)
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundoTab = New DevExpress.XtraEditors.PanelControl()
        Me.tabPrincipal = New DevExpress.XtraTab.XtraTabControl()
        Me.tabVeiculos = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlGrid = New System.Windows.Forms.Panel()
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.pnlControleGrid = New DevExpress.XtraEditors.PanelControl()
        Me.optTodosVeiculos = New DevExpress.XtraEditors.CheckEdit()
        Me.optVeiculosAlerta = New DevExpress.XtraEditors.CheckEdit()
        Me.lblAtualizar = New System.Windows.Forms.Label()
        Me.pnlAtualizar = New System.Windows.Forms.Panel()
        Me.grdPrincipal = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexHomeGridPrincipalBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsHomeGridPrincipal = New Dalredex.dsHomeGridPrincipal()
        Me.grdVeiculo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colGoogleEarth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnGoogleEarth = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colAlerta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnAlerta = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colMensagem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnMensagem = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colGR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnGR = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colBloqueio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnBloqueio = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colPicFaixaComunicacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnFaixaComunicacao = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colIgnicao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnIgnicao = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFrota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colÚltimaComunicação = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKm_h = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEndereço = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPontodeInteresse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colObservação = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNomeGR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnLupa = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.splDivisor = New DevExpress.XtraEditors.SplitterControl()
        Me.pnlMapa = New System.Windows.Forms.Panel()
        Me.pnlMostraInfo = New DevExpress.XtraEditors.PanelControl()
        Me.chkMostraInfo = New DevExpress.XtraEditors.CheckEdit()
        Me.wvMapaPrincipal = New Microsoft.Web.WebView2.WinForms.WebView2()
        Me.wbMapaPrincipal = New System.Windows.Forms.WebBrowser()
        Me.tabPainel = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDashboard = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPrivivio = New DevExpress.XtraTab.XtraTabPage()
        Me.pgpProgressoDashBoardPrivivio = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.pnlDetalheDashboardPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.pnlTabControlDashboardPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.pnlFundoTabControlDashboardPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.tabDashBoardPrivivio = New DevExpress.XtraTab.XtraTabControl()
        Me.tabDashboardPrivivioViewMapa = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlBordaMapaPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.chkDashboardPrivivioMostraVeiculosAlerta = New DevExpress.XtraEditors.CheckEdit()
        Me.wbMapaDashboardPrivivio = New System.Windows.Forms.WebBrowser()
        Me.tabDashboardPrivivioViewGrid = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelBordaGridPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.grdPrivivio = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexDashBoardPrivivioRetornaStatusVeiculosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsHomeDashboardPrivivio = New Dalredex.dsHomeDashboardPrivivio()
        Me.grdViewPrivivio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colBateria = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFrota1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTempo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTempoEstimado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDestino = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocalização = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFlagCor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLatitude = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLongitude = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTempoOriginal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTempoFaixa1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTempoFaixa2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTempoSemComunicacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTempoOriginal1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBateriaOriginal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlDashboardPrivivioFiltroVeiculo = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBordaAtualizaDashboardPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.lblAtualizaDashboardPrivivio = New System.Windows.Forms.Label()
        Me.pnlAtualizaDashboardPrivivio = New System.Windows.Forms.Panel()
        Me.chkDashboardPrivivioFiltroStatus = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbDashboardPrivivioFiltroStatus = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblMostrarVeiculos = New DevExpress.XtraEditors.LabelControl()
        Me.chkDashBoardPrivivioTodosVeiculos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDashboardPrivivioVeiculosAtivos = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlDashboardTotaisPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.pnlDashboardTotalVeiculosPrivivio = New DevExpress.XtraEditors.GroupControl()
        Me.lblIndisponivel = New DevExpress.XtraEditors.LabelControl()
        Me.lblParado = New DevExpress.XtraEditors.LabelControl()
        Me.lblInativo = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmMovimento = New DevExpress.XtraEditors.LabelControl()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlDashboardLegendaPrivivio = New DevExpress.XtraEditors.GroupControl()
        Me.lblFaixa2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFaixa1 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlFaixa2 = New System.Windows.Forms.Panel()
        Me.pnlFaixa1 = New System.Windows.Forms.Panel()
        Me.pnlGridsStatusDashBoardPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.pnlDashboardTotalStatusPrivivio = New DevExpress.XtraEditors.GroupControl()
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBordaGridDashboardPrivivioInativoIndisponivel = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridDashboardPrivivioInativoIndisponivel = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDashboardPrivivioInativoIndisponivel = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlSeparadorDashboardPrivivioInativoIndisponivel = New System.Windows.Forms.Panel()
        Me.lblInativoIndisponivel = New DevExpress.XtraEditors.LabelControl()
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBordaGridDashboardPrivivioIndoPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridDashboardPrivivioIndoPrivivio = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDashboardPrivivioIndoPrivivio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlSeparadorDashboardPrivivioIndoPrivivio = New System.Windows.Forms.Panel()
        Me.lblIndoPrivivio = New DevExpress.XtraEditors.LabelControl()
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBordaGridDashboardPrivivioIndoProdutor = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridDashboardPrivivioIndoProdutor = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDashboardPrivivioIndoProdutor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlSeparadorDashboardPrivivioIndoProdutor = New System.Windows.Forms.Panel()
        Me.lblIndoProdutor = New DevExpress.XtraEditors.LabelControl()
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridDashboardPrivivioDescarregandoPrivivio = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDashboardPrivivioDescarregandoPrivivio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlSeparadorDashboardPrivivioDescarregandoPrivivio = New System.Windows.Forms.Panel()
        Me.lblDescarregando = New DevExpress.XtraEditors.LabelControl()
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBordaGridDashboardPrivivioCarregandoProdutor = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridDashboardPrivivioCarregandoProdutor = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDashboardPrivivioCarregandoProdutor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlSeparadorDashboardPrivivioCarregandoProdutor = New System.Windows.Forms.Panel()
        Me.lblCarregando = New DevExpress.XtraEditors.LabelControl()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.lblNovaVersao = New DevExpress.XtraEditors.LabelControl()
        Me.pnlFiltroVeiculoGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pnlDashboard = New System.Windows.Forms.Panel()
        Me.pnlMostraGridMapa = New System.Windows.Forms.Panel()
        Me.pnlMostraMapa = New System.Windows.Forms.Panel()
        Me.pnlMostraGrid = New System.Windows.Forms.Panel()
        Me.pnlNotificacao = New DevExpress.XtraEditors.PanelControl()
        Me.picMensagem = New System.Windows.Forms.PictureBox()
        Me.picAlerta = New System.Windows.Forms.PictureBox()
        Me.lblQtdeAlerta = New System.Windows.Forms.Label()
        Me.lblQtdeMensagem = New System.Windows.Forms.Label()
        Me.mnuPrincipal = New System.Windows.Forms.MenuStrip()
        Me.CadastroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TelemetriaGPSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatórioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ttpPrincipal = New System.Windows.Forms.ToolTip(Me.components)
        Me.altPrincipal = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.lblUsuario = New DevExpress.XtraEditors.LabelControl()
        Me.Qry_Dalredex_Home_GridPrincipalTableAdapter = New Dalredex.dsHomeGridPrincipalTableAdapters.Qry_Dalredex_Home_GridPrincipalTableAdapter()
        Me.bgwGrid = New System.ComponentModel.BackgroundWorker()
        Me.bgwAlerta_Mensagem = New System.ComponentModel.BackgroundWorker()
        Me.bgwSomSistema = New System.ComponentModel.BackgroundWorker()
        Me.bgwVerificaUsuarioLogado = New System.ComponentModel.BackgroundWorker()
        Me.Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosTableAdapter = New Dalredex.dsHomeDashboardPrivivioTableAdapters.Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosTableAdapter()
        Me.bgwDashboardPrivivio = New System.ComponentModel.BackgroundWorker()
        Me.bgwDashBoardPrivivioIndoProdutor = New System.ComponentModel.BackgroundWorker()
        Me.bgwDashBoardPrivivioCarregandoProdutor = New System.ComponentModel.BackgroundWorker()
        Me.bgwDashboardPrivivioDescarregandoPrivivio = New System.ComponentModel.BackgroundWorker()
        Me.bgwDashboardPrivivioIndoPrivivio = New System.ComponentModel.BackgroundWorker()
        Me.bgwDashboardPrivivioInativoIndisponivel = New System.ComponentModel.BackgroundWorker()
        Me.pnlFundo.SuspendLayout()
        CType(Me.pnlFundoTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundoTab.SuspendLayout()
        CType(Me.tabPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPrincipal.SuspendLayout()
        Me.tabVeiculos.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.pnlControleGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControleGrid.SuspendLayout()
        CType(Me.optTodosVeiculos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optVeiculosAlerta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexHomeGridPrincipalBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsHomeGridPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGoogleEarth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAlerta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBloqueio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFaixaComunicacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnIgnicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLupa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMapa.SuspendLayout()
        CType(Me.pnlMostraInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMostraInfo.SuspendLayout()
        CType(Me.chkMostraInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wvMapaPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPainel.SuspendLayout()
        CType(Me.tabDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDashboard.SuspendLayout()
        Me.tabPrivivio.SuspendLayout()
        CType(Me.pnlDetalheDashboardPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetalheDashboardPrivivio.SuspendLayout()
        CType(Me.pnlTabControlDashboardPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTabControlDashboardPrivivio.SuspendLayout()
        CType(Me.pnlFundoTabControlDashboardPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundoTabControlDashboardPrivivio.SuspendLayout()
        CType(Me.tabDashBoardPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDashBoardPrivivio.SuspendLayout()
        Me.tabDashboardPrivivioViewMapa.SuspendLayout()
        CType(Me.pnlBordaMapaPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaMapaPrivivio.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.chkDashboardPrivivioMostraVeiculosAlerta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDashboardPrivivioViewGrid.SuspendLayout()
        CType(Me.PanelBordaGridPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBordaGridPrivivio.SuspendLayout()
        CType(Me.grdPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexDashBoardPrivivioRetornaStatusVeiculosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsHomeDashboardPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDashboardPrivivioFiltroVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDashboardPrivivioFiltroVeiculo.SuspendLayout()
        CType(Me.pnlBordaAtualizaDashboardPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaAtualizaDashboardPrivivio.SuspendLayout()
        CType(Me.chkDashboardPrivivioFiltroStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDashboardPrivivioFiltroStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDashBoardPrivivioTodosVeiculos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDashboardPrivivioVeiculosAtivos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDashboardTotaisPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDashboardTotaisPrivivio.SuspendLayout()
        CType(Me.pnlDashboardTotalVeiculosPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDashboardTotalVeiculosPrivivio.SuspendLayout()
        CType(Me.pnlDashboardLegendaPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDashboardLegendaPrivivio.SuspendLayout()
        CType(Me.pnlGridsStatusDashBoardPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridsStatusDashBoardPrivivio.SuspendLayout()
        CType(Me.pnlDashboardTotalStatusPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDashboardTotalStatusPrivivio.SuspendLayout()
        CType(Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.SuspendLayout()
        CType(Me.pnlBordaGridDashboardPrivivioInativoIndisponivel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridDashboardPrivivioInativoIndisponivel.SuspendLayout()
        CType(Me.grdGridDashboardPrivivioInativoIndisponivel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDashboardPrivivioInativoIndisponivel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.SuspendLayout()
        CType(Me.pnlBordaGridDashboardPrivivioIndoPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridDashboardPrivivioIndoPrivivio.SuspendLayout()
        CType(Me.grdGridDashboardPrivivioIndoPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDashboardPrivivioIndoPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlConjuntoGridDashboardPrivivioIndoProdutor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.SuspendLayout()
        CType(Me.pnlBordaGridDashboardPrivivioIndoProdutor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridDashboardPrivivioIndoProdutor.SuspendLayout()
        CType(Me.grdGridDashboardPrivivioIndoProdutor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDashboardPrivivioIndoProdutor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.SuspendLayout()
        CType(Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio.SuspendLayout()
        CType(Me.grdGridDashboardPrivivioDescarregandoPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDashboardPrivivioDescarregandoPrivivio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.SuspendLayout()
        CType(Me.pnlBordaGridDashboardPrivivioCarregandoProdutor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridDashboardPrivivioCarregandoProdutor.SuspendLayout()
        CType(Me.grdGridDashboardPrivivioCarregandoProdutor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDashboardPrivivioCarregandoProdutor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBotoes.SuspendLayout()
        CType(Me.pnlFiltroVeiculoGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltroVeiculoGrid.SuspendLayout()
        CType(Me.pnlNotificacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNotificacao.SuspendLayout()
        CType(Me.picMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlerta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuPrincipal.SuspendLayout()
        Me.pnlTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrPrincipal
        '
        Me.tmrPrincipal.Interval = 60000
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo.BackgroundImage = My.Resources.Resources.Icone_Logo_3S_Metade_Branco
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlLogo.Location = New System.Drawing.Point(4, 4)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(52, 52)
        Me.pnlLogo.TabIndex = 3
        Me.ttpPrincipal.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da PELTELOR Tecnologia")
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlFundoTab)
        Me.pnlFundo.Controls.Add(Me.pnlBotoes)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Size = New System.Drawing.Size(984, 631)
        Me.pnlFundo.TabIndex = 4
        '
        'pnlFundoTab
        '
        Me.pnlFundoTab.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlFundoTab.Appearance.Options.UseBackColor = True
        Me.pnlFundoTab.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlFundoTab.Controls.Add(Me.tabPrincipal)
        Me.pnlFundoTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundoTab.Location = New System.Drawing.Point(0, 32)
        Me.pnlFundoTab.Name = "pnlFundoTab"
        Me.pnlFundoTab.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundoTab.Size = New System.Drawing.Size(984, 599)
        Me.pnlFundoTab.TabIndex = 9
        '
        'tabPrincipal
        '
        Me.tabPrincipal.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tabPrincipal.Appearance.Options.UseBackColor = True
        Me.tabPrincipal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.tabPrincipal.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPrincipal.Location = New System.Drawing.Point(4, 0)
        Me.tabPrincipal.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabPrincipal.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabPrincipal.Name = "tabPrincipal"
        Me.tabPrincipal.SelectedTabPage = Me.tabVeiculos
        Me.tabPrincipal.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.tabPrincipal.Size = New System.Drawing.Size(976, 595)
        Me.tabPrincipal.TabIndex = 8
        Me.tabPrincipal.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPainel, Me.tabVeiculos})
        '
        'tabVeiculos
        '
        Me.tabVeiculos.Controls.Add(Me.pnlGrid)
        Me.tabVeiculos.Controls.Add(Me.splDivisor)
        Me.tabVeiculos.Controls.Add(Me.pnlMapa)
        Me.tabVeiculos.Name = "tabVeiculos"
        Me.tabVeiculos.Size = New System.Drawing.Size(974, 593)
        Me.tabVeiculos.Text = "Veículos"
        '
        'pnlGrid
        '
        Me.pnlGrid.Controls.Add(Me.pgpProgresso)
        Me.pnlGrid.Controls.Add(Me.pnlControleGrid)
        Me.pnlGrid.Controls.Add(Me.grdPrincipal)
        Me.pnlGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrid.Location = New System.Drawing.Point(0, 206)
        Me.pnlGrid.MinimumSize = New System.Drawing.Size(0, 200)
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Size = New System.Drawing.Size(974, 387)
        Me.pnlGrid.TabIndex = 6
        '
        'pgpProgresso
        '
        Me.pgpProgresso.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pgpProgresso.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pgpProgresso.Appearance.Options.UseBackColor = True
        Me.pgpProgresso.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pgpProgresso.AppearanceCaption.Options.UseFont = True
        Me.pgpProgresso.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.pgpProgresso.AppearanceDescription.Options.UseFont = True
        Me.pgpProgresso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pgpProgresso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pgpProgresso.Caption = "Por Favor Aguarde"
        Me.pgpProgresso.Description = "Carregando ..."
        Me.pgpProgresso.ImageHorzOffset = 8
        Me.pgpProgresso.Location = New System.Drawing.Point(400, 161)
        Me.pgpProgresso.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.pgpProgresso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pgpProgresso.Name = "pgpProgresso"
        Me.pgpProgresso.ShowToolTips = False
        Me.pgpProgresso.Size = New System.Drawing.Size(192, 51)
        Me.pgpProgresso.TabIndex = 6
        Me.pgpProgresso.TabStop = False
        Me.pgpProgresso.Visible = False
        '
        'pnlControleGrid
        '
        Me.pnlControleGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlControleGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlControleGrid.Controls.Add(Me.optTodosVeiculos)
        Me.pnlControleGrid.Controls.Add(Me.optVeiculosAlerta)
        Me.pnlControleGrid.Controls.Add(Me.lblAtualizar)
        Me.pnlControleGrid.Controls.Add(Me.pnlAtualizar)
        Me.pnlControleGrid.Location = New System.Drawing.Point(636, 4)
        Me.pnlControleGrid.Name = "pnlControleGrid"
        Me.pnlControleGrid.Size = New System.Drawing.Size(334, 24)
        Me.pnlControleGrid.TabIndex = 2
        Me.pnlControleGrid.Visible = False
        '
        'optTodosVeiculos
        '
        Me.optTodosVeiculos.EditValue = True
        Me.optTodosVeiculos.Location = New System.Drawing.Point(6, 2)
        Me.optTodosVeiculos.Name = "optTodosVeiculos"
        Me.optTodosVeiculos.Properties.Caption = "Todos os Veículos"
        Me.optTodosVeiculos.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optTodosVeiculos.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.optTodosVeiculos.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.optTodosVeiculos.Properties.RadioGroupIndex = 0
        Me.optTodosVeiculos.Size = New System.Drawing.Size(112, 19)
        Me.optTodosVeiculos.TabIndex = 0
        Me.ttpPrincipal.SetToolTip(Me.optTodosVeiculos, "Mostra todos os veículos")
        '
        'optVeiculosAlerta
        '
        Me.optVeiculosAlerta.Location = New System.Drawing.Point(120, 2)
        Me.optVeiculosAlerta.Name = "optVeiculosAlerta"
        Me.optVeiculosAlerta.Properties.Caption = "Veículos com Alerta"
        Me.optVeiculosAlerta.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optVeiculosAlerta.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.optVeiculosAlerta.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.optVeiculosAlerta.Properties.RadioGroupIndex = 0
        Me.optVeiculosAlerta.Size = New System.Drawing.Size(116, 19)
        Me.optVeiculosAlerta.TabIndex = 1
        Me.optVeiculosAlerta.TabStop = False
        Me.ttpPrincipal.SetToolTip(Me.optVeiculosAlerta, "Mostra apenas os veículos que possuem alertas em aberto")
        '
        'lblAtualizar
        '
        Me.lblAtualizar.Location = New System.Drawing.Point(268, 6)
        Me.lblAtualizar.Name = "lblAtualizar"
        Me.lblAtualizar.Size = New System.Drawing.Size(62, 13)
        Me.lblAtualizar.TabIndex = 3
        Me.lblAtualizar.Text = "Atualizar"
        Me.lblAtualizar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttpPrincipal.SetToolTip(Me.lblAtualizar, "Atualiza os dados da tela com as informações mais recentes do banco de dados")
        '
        'pnlAtualizar
        '
        Me.pnlAtualizar.BackgroundImage = My.Resources.Resources.Atualizar
        Me.pnlAtualizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlAtualizar.Location = New System.Drawing.Point(252, 4)
        Me.pnlAtualizar.Name = "pnlAtualizar"
        Me.pnlAtualizar.Size = New System.Drawing.Size(16, 16)
        Me.pnlAtualizar.TabIndex = 2
        Me.ttpPrincipal.SetToolTip(Me.pnlAtualizar, "Atualiza os dados da tela com as informações mais recentes do banco de dados")
        '
        'grdPrincipal
        '
        Me.grdPrincipal.DataSource = Me.QryDalredexHomeGridPrincipalBindingSource
        Me.grdPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.grdPrincipal.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdPrincipal.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdPrincipal.MainView = Me.grdVeiculo
        Me.grdPrincipal.Name = "grdPrincipal"
        Me.grdPrincipal.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnAlerta, Me.btnMensagem, Me.btnFaixaComunicacao, Me.btnBloqueio, Me.btnIgnicao, Me.btnGR, Me.btnGoogleEarth, Me.btnLupa})
        Me.grdPrincipal.Size = New System.Drawing.Size(974, 387)
        Me.grdPrincipal.TabIndex = 0
        Me.grdPrincipal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVeiculo})
        Me.grdPrincipal.Visible = False
        '
        'QryDalredexHomeGridPrincipalBindingSource
        '
        Me.QryDalredexHomeGridPrincipalBindingSource.DataMember = "Qry_Dalredex_Home_GridPrincipal"
        Me.QryDalredexHomeGridPrincipalBindingSource.DataSource = Me.DsHomeGridPrincipal
        '
        'DsHomeGridPrincipal
        '
        Me.DsHomeGridPrincipal.DataSetName = "dsHomeGridPrincipal"
        Me.DsHomeGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdVeiculo
        '
        Me.grdVeiculo.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdVeiculo.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdVeiculo.Appearance.Empty.Options.UseBackColor = True
        Me.grdVeiculo.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdVeiculo.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdVeiculo.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdVeiculo.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdVeiculo.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdVeiculo.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdVeiculo.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdVeiculo.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdVeiculo.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdVeiculo.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdVeiculo.Appearance.GroupPanel.Options.UseFont = True
        Me.grdVeiculo.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdVeiculo.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdVeiculo.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdVeiculo.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdVeiculo.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdVeiculo.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdVeiculo.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdVeiculo.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdVeiculo.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdVeiculo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGoogleEarth, Me.colAlerta, Me.colMensagem, Me.colGR, Me.colBloqueio, Me.colPicFaixaComunicacao, Me.colIgnicao, Me.colCliente, Me.colFrota, Me.colPlaca, Me.colStatus, Me.colÚltimaComunicação, Me.colKm_h, Me.colEndereço, Me.colCidade, Me.colUF, Me.colPontodeInteresse, Me.colObservação, Me.colProduto, Me.colTipo, Me.colNomeGR})
        Me.grdVeiculo.GridControl = Me.grdPrincipal
        Me.grdVeiculo.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdVeiculo.Name = "grdVeiculo"
        Me.grdVeiculo.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdVeiculo.OptionsCustomization.AllowFilter = False
        Me.grdVeiculo.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdVeiculo.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdVeiculo.OptionsFind.AllowFindPanel = False
        Me.grdVeiculo.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdVeiculo.OptionsLayout.StoreAllOptions = True
        Me.grdVeiculo.OptionsLayout.StoreAppearance = True
        Me.grdVeiculo.OptionsLayout.StoreFormatRules = True
        Me.grdVeiculo.OptionsMenu.EnableColumnMenu = False
        Me.grdVeiculo.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdVeiculo.OptionsSelection.MultiSelect = True
        Me.grdVeiculo.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdVeiculo.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdVeiculo.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdVeiculo.OptionsView.ShowAutoFilterRow = True
        Me.grdVeiculo.OptionsView.ShowFooter = True
        Me.grdVeiculo.OptionsView.ShowGroupedColumns = True
        Me.grdVeiculo.OptionsView.ShowIndicator = False
        '
        'colGoogleEarth
        '
        Me.colGoogleEarth.AppearanceHeader.Options.UseTextOptions = True
        Me.colGoogleEarth.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGoogleEarth.Caption = " "
        Me.colGoogleEarth.ColumnEdit = Me.btnGoogleEarth
        Me.colGoogleEarth.FieldName = "colGoogleEarth"
        Me.colGoogleEarth.Name = "colGoogleEarth"
        Me.colGoogleEarth.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colGoogleEarth.OptionsColumn.AllowMove = False
        Me.colGoogleEarth.OptionsColumn.AllowSize = False
        Me.colGoogleEarth.OptionsColumn.FixedWidth = True
        Me.colGoogleEarth.OptionsFilter.AllowAutoFilter = False
        Me.colGoogleEarth.OptionsFilter.AllowFilter = False
        Me.colGoogleEarth.Visible = True
        Me.colGoogleEarth.VisibleIndex = 1
        Me.colGoogleEarth.Width = 24
        '
        'btnGoogleEarth
        '
        Me.btnGoogleEarth.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.GoogleEarth_Grid
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject2.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject2.Options.UseBackColor = True
        SerializableAppearanceObject3.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject3.Options.UseBackColor = True
        SerializableAppearanceObject4.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject4.Options.UseBackColor = True
        Me.btnGoogleEarth.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnGoogleEarth.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnGoogleEarth.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnGoogleEarth.Name = "btnGoogleEarth"
        Me.btnGoogleEarth.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colAlerta
        '
        Me.colAlerta.AppearanceHeader.Options.UseTextOptions = True
        Me.colAlerta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAlerta.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colAlerta.Caption = "Al"
        Me.colAlerta.ColumnEdit = Me.btnAlerta
        Me.colAlerta.FieldName = "FlagAlerta"
        Me.colAlerta.Name = "colAlerta"
        Me.colAlerta.OptionsColumn.AllowSize = False
        Me.colAlerta.OptionsColumn.FixedWidth = True
        Me.colAlerta.OptionsFilter.AllowAutoFilter = False
        Me.colAlerta.OptionsFilter.AllowFilter = False
        Me.colAlerta.Visible = True
        Me.colAlerta.VisibleIndex = 2
        Me.colAlerta.Width = 24
        '
        'btnAlerta
        '
        Me.btnAlerta.AutoHeight = False
        EditorButtonImageOptions2.Image = My.Resources.Resources.Alerta_Grid_Ligado
        SerializableAppearanceObject5.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject5.Options.UseBackColor = True
        SerializableAppearanceObject6.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject6.Options.UseBackColor = True
        SerializableAppearanceObject7.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject7.Options.UseBackColor = True
        SerializableAppearanceObject8.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject8.Options.UseBackColor = True
        Me.btnAlerta.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnAlerta.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnAlerta.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAlerta.Name = "btnAlerta"
        Me.btnAlerta.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colMensagem
        '
        Me.colMensagem.AppearanceHeader.Options.UseTextOptions = True
        Me.colMensagem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMensagem.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colMensagem.Caption = "M"
        Me.colMensagem.ColumnEdit = Me.btnMensagem
        Me.colMensagem.FieldName = "FlagMensagem"
        Me.colMensagem.Name = "colMensagem"
        Me.colMensagem.OptionsColumn.AllowSize = False
        Me.colMensagem.OptionsColumn.FixedWidth = True
        Me.colMensagem.OptionsFilter.AllowAutoFilter = False
        Me.colMensagem.OptionsFilter.AllowFilter = False
        Me.colMensagem.Visible = True
        Me.colMensagem.VisibleIndex = 3
        Me.colMensagem.Width = 24
        '
        'btnMensagem
        '
        Me.btnMensagem.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMensagem.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.btnMensagem.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMensagem.Appearance.Options.UseBackColor = True
        Me.btnMensagem.Appearance.Options.UseBorderColor = True
        Me.btnMensagem.AppearanceDisabled.BackColor = System.Drawing.Color.Transparent
        Me.btnMensagem.AppearanceDisabled.BackColor2 = System.Drawing.Color.Transparent
        Me.btnMensagem.AppearanceDisabled.BorderColor = System.Drawing.Color.Transparent
        Me.btnMensagem.AppearanceDisabled.Options.UseBackColor = True
        Me.btnMensagem.AppearanceDisabled.Options.UseBorderColor = True
        Me.btnMensagem.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.btnMensagem.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.btnMensagem.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.btnMensagem.AppearanceFocused.Options.UseBackColor = True
        Me.btnMensagem.AppearanceFocused.Options.UseBorderColor = True
        Me.btnMensagem.AppearanceReadOnly.BackColor = System.Drawing.Color.Transparent
        Me.btnMensagem.AppearanceReadOnly.BackColor2 = System.Drawing.Color.Transparent
        Me.btnMensagem.AppearanceReadOnly.BorderColor = System.Drawing.Color.Transparent
        Me.btnMensagem.AppearanceReadOnly.Options.UseBackColor = True
        Me.btnMensagem.AppearanceReadOnly.Options.UseBorderColor = True
        Me.btnMensagem.AutoHeight = False
        EditorButtonImageOptions3.Image = My.Resources.Resources.Mensagem_Grid
        SerializableAppearanceObject9.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject9.Image = My.Resources.Resources.Mensagem_Grid
        SerializableAppearanceObject9.Options.UseBackColor = True
        SerializableAppearanceObject9.Options.UseImage = True
        SerializableAppearanceObject10.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject10.Image = My.Resources.Resources.Mensagem_Grid
        SerializableAppearanceObject10.Options.UseBackColor = True
        SerializableAppearanceObject10.Options.UseImage = True
        SerializableAppearanceObject11.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject11.Image = My.Resources.Resources.Mensagem_Grid
        SerializableAppearanceObject11.Options.UseBackColor = True
        SerializableAppearanceObject11.Options.UseImage = True
        SerializableAppearanceObject12.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject12.BackColor2 = System.Drawing.Color.Transparent
        SerializableAppearanceObject12.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject12.Image = My.Resources.Resources.Mensagem_Grid
        SerializableAppearanceObject12.Options.UseBackColor = True
        SerializableAppearanceObject12.Options.UseBorderColor = True
        SerializableAppearanceObject12.Options.UseImage = True
        Me.btnMensagem.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnMensagem.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnMensagem.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnMensagem.Name = "btnMensagem"
        Me.btnMensagem.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colGR
        '
        Me.colGR.AppearanceHeader.Options.UseTextOptions = True
        Me.colGR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGR.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colGR.Caption = "Es"
        Me.colGR.ColumnEdit = Me.btnGR
        Me.colGR.FieldName = "IconeGR"
        Me.colGR.Name = "colGR"
        Me.colGR.OptionsColumn.AllowSize = False
        Me.colGR.OptionsColumn.FixedWidth = True
        Me.colGR.OptionsFilter.AllowAutoFilter = False
        Me.colGR.OptionsFilter.AllowFilter = False
        Me.colGR.Visible = True
        Me.colGR.VisibleIndex = 4
        Me.colGR.Width = 24
        '
        'btnGR
        '
        Me.btnGR.AutoHeight = False
        EditorButtonImageOptions4.Image = My.Resources.Resources.GR_Espelhado_OLD
        SerializableAppearanceObject13.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject13.Options.UseBackColor = True
        SerializableAppearanceObject14.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject14.Options.UseBackColor = True
        SerializableAppearanceObject15.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject15.Options.UseBackColor = True
        SerializableAppearanceObject16.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject16.Options.UseBackColor = True
        Me.btnGR.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnGR.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnGR.Name = "btnGR"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
