Partial Class frmEventoMensagem
    Inherits System.Windows.Forms.Form

    'NOTE: A seguinte rotina é exigida pelo Windows Form Designer
    'Pode ser modificada usando o Windows Form Designer.  
    'Não a modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEventoMensagem))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundoEventoMensagem = New DevExpress.XtraEditors.PanelControl()
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.tabAlertaMapa = New DevExpress.XtraTab.XtraTabControl()
        Me.tpMapa = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlFundoMapa = New DevExpress.XtraEditors.PanelControl()
        Me.pnlMostraInfo = New DevExpress.XtraEditors.PanelControl()
        Me.chkMostraInfo = New DevExpress.XtraEditors.CheckEdit()
        Me.wvMapa = New Microsoft.Web.WebView2.WinForms.WebView2()
        Me.wbMapa = New System.Windows.Forms.WebBrowser()
        Me.pnlSeparador4 = New System.Windows.Forms.Panel()
        Me.pnlTopoVoltarMapa = New DevExpress.XtraEditors.PanelControl()
        Me.lblPosicaoAtualizada = New DevExpress.XtraEditors.LabelControl()
        Me.lblPosicaoAlerta_Mensagem = New DevExpress.XtraEditors.LabelControl()
        Me.cmdVoltar = New DevExpress.XtraEditors.SimpleButton()
        Me.tpAlerta = New DevExpress.XtraTab.XtraTabPage()
        Me.tabCAlertaMensagem = New DevExpress.XtraTab.XtraTabControl()
        Me.tpDadosAlerta = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlFundoDadosAlerta = New DevExpress.XtraEditors.PanelControl()
        Me.gcObservacao = New DevExpress.XtraEditors.GroupControl()
        Me.pnlSalvaObservacao = New DevExpress.XtraEditors.PanelControl()
        Me.txtHistoricoObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.pnlBotaoObservacao = New DevExpress.XtraEditors.PanelControl()
        Me.cmdSalvarObs = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlSeparador9 = New System.Windows.Forms.Panel()
        Me.pnlSeparador6 = New DevExpress.XtraEditors.PanelControl()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.pnlSeparador8 = New System.Windows.Forms.Panel()
        Me.gcProcedimentosAnalise = New DevExpress.XtraEditors.GroupControl()
        Me.grdProcedimento = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexEventoRetornaProcedimentoAlertaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsEvtRetornaProcedimentoAlerta = New Dalredex.dsEvtRetornaProcedimentoAlerta()
        Me.grdViewProcedimento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProcedimento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRespondido = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnResponder = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colObrigatório = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colResposta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidScriptPergunta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRespTexto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tpDadosMensagem = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grpEnviarMensagem = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblCaracteresRestantes = New System.Windows.Forms.Label()
        Me.cmdEnviarMensagem2 = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.txtMensagem = New DevExpress.XtraEditors.MemoEdit()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.grpMensagem = New DevExpress.XtraEditors.GroupControl()
        Me.grdMensagem = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexEventoRetornaCamposMensagemBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsEvtRetornaCamposMensagem = New Dalredex.dsEvtRetornaCamposMensagem()
        Me.grdViewMensagem = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCampo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlPosicao = New DevExpress.XtraEditors.GroupControl()
        Me.pnlSensorAtuador = New DevExpress.XtraEditors.PanelControl()
        Me.pnlVeiculo = New DevExpress.XtraEditors.GroupControl()
        Me.grdDadosVeiculo = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexEventoRetornaDadosVeiculoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsEventoRetornaDadosVeiculo = New Dalredex.dsEventoRetornaDadosVeiculo()
        Me.grdVeiculo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNomeItem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparador7 = New System.Windows.Forms.Panel()
        Me.pnlSensor = New DevExpress.XtraEditors.GroupControl()
        Me.grdSensor = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexEventoRetornaVeiculoUltimoEstadoSensorBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsEventoRetornaEstadoSensor = New Dalredex.dsEventoRetornaEstadoSensor()
        Me.grdViewSensor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNomeSensor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEstado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparador5 = New System.Windows.Forms.Panel()
        Me.pnlAtuador = New DevExpress.XtraEditors.GroupControl()
        Me.grdAtuador = New DevExpress.XtraGrid.GridControl()
        Me.grdViewAtuador = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNomeAtuador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEstado1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlGridPosicao = New DevExpress.XtraEditors.PanelControl()
        Me.grdPosicao = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsEventoRetornaUltimaPosicao = New Dalredex.dsEventoRetornaUltimaPosicao()
        Me.grdViewPosicao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colData = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataGPS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSatélites = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSinal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEndereço = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLatitude = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLongitude = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidUltimaPosicao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSalvar = New DevExpress.XtraEditors.PanelControl()
        Me.lblAssociacaoGR = New System.Windows.Forms.Label()
        Me.cmdConcluir = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlSeparador3 = New System.Windows.Forms.Panel()
        Me.cmdProximoAlerta = New DevExpress.XtraEditors.SimpleButton()
        Me.lblQtdeRestante = New System.Windows.Forms.Label()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.navAlertaMensagem = New DevExpress.XtraNavBar.NavBarControl()
        Me.navGroupAcao = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navRefresh = New DevExpress.XtraNavBar.NavBarItem()
        Me.navSolicitarPosicao = New DevExpress.XtraNavBar.NavBarItem()
        Me.navEnviarComando = New DevExpress.XtraNavBar.NavBarItem()
        Me.navEnviarMensagem = New DevExpress.XtraNavBar.NavBarItem()
        Me.navContraSenha = New DevExpress.XtraNavBar.NavBarItem()
        Me.navVeiculoSinistro = New DevExpress.XtraNavBar.NavBarItem()
        Me.navTrocaStatus = New DevExpress.XtraNavBar.NavBarItem()
        Me.navMonitoramentoDedicado = New DevExpress.XtraNavBar.NavBarItem()
        Me.navEspelhaGrupoPR = New DevExpress.XtraNavBar.NavBarItem()
        Me.navPosicaoLBS = New DevExpress.XtraNavBar.NavBarItem()
        Me.navRelatorio = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navObservacao = New DevExpress.XtraNavBar.NavBarItem()
        Me.navContato = New DevExpress.XtraNavBar.NavBarItem()
        Me.navAuditoria = New DevExpress.XtraNavBar.NavBarItem()
        Me.navTrocaComunicacao = New DevExpress.XtraNavBar.NavBarItem()
        Me.navOSVeiculo = New DevExpress.XtraNavBar.NavBarItem()
        Me.navHistorico = New DevExpress.XtraNavBar.NavBarItem()
        Me.navImobilizador = New DevExpress.XtraNavBar.NavBarItem()
        Me.navMapa = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navPosicaoMapa = New DevExpress.XtraNavBar.NavBarItem()
        Me.navAlertaGoogleEarth = New DevExpress.XtraNavBar.NavBarItem()
        Me.navAtualGoogleEarth = New DevExpress.XtraNavBar.NavBarItem()
        Me.navCopiaPosicao = New DevExpress.XtraNavBar.NavBarItem()
        Me.navCopiarEndereco = New DevExpress.XtraNavBar.NavBarItem()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.pnlMotivo = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblMotivo = New System.Windows.Forms.Label()
        Me.pnlTempo = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTempo = New System.Windows.Forms.Label()
        Me.pnlFinanceiro = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFinanceiro = New System.Windows.Forms.Label()
        Me.QryDalredexEventoRetornaDadosEventoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsEventoRetornaDadosEvento = New Dalredex.dsEventoRetornaDadosEvento()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.lblData = New System.Windows.Forms.Label()
        Me.lblAlerta = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Qry_Dalredex_Evento_RetornaDadosVeiculoTableAdapter = New Dalredex.dsEventoRetornaDadosVeiculoTableAdapters.Qry_Dalredex_Evento_RetornaDadosVeiculoTableAdapter()
        Me.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter = New Dalredex.dsEventoRetornaUltimaPosicaoTableAdapters.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter()
        Me.Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorTableAdapter = New Dalredex.dsEventoRetornaEstadoSensorTableAdapters.Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorTableAdapter()
        Me.Qry_Dalredex_Evento_RetornaDadosEventoTableAdapter = New Dalredex.dsEventoRetornaDadosEventoTableAdapters.Qry_Dalredex_Evento_RetornaDadosEventoTableAdapter()
        Me.Qry_Dalredex_Evento_RetornaCamposMensagemTableAdapter = New Dalredex.dsEvtRetornaCamposMensagemTableAdapters.Qry_Dalredex_Evento_RetornaCamposMensagemTableAdapter()
        Me.ttpEventoMensagem = New System.Windows.Forms.ToolTip(Me.components)
        Me.bgwPosicao = New System.ComponentModel.BackgroundWorker()
        Me.bgwVeiculo = New System.ComponentModel.BackgroundWorker()
        Me.bgwSensores = New System.ComponentModel.BackgroundWorker()
        Me.bgwAtuadores = New System.ComponentModel.BackgroundWorker()
        Me.bgwMensagem_Procedimento = New System.ComponentModel.BackgroundWorker()
        Me.bgwDadosEvento = New System.ComponentModel.BackgroundWorker()
        Me.Qry_Dalredex_Evento_RetornaProcedimentoAlertaTableAdapter = New Dalredex.dsEvtRetornaProcedimentoAlertaTableAdapters.Qry_Dalredex_Evento_RetornaProcedimentoAlertaTableAdapter()
        Me.tmrTempo = New System.Windows.Forms.Timer(Me.components)
        Me.pnlFundo.SuspendLayout()
        CType(Me.pnlFundoEventoMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundoEventoMensagem.SuspendLayout()
        CType(Me.tabAlertaMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAlertaMapa.SuspendLayout()
        Me.tpMapa.SuspendLayout()
        CType(Me.pnlFundoMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundoMapa.SuspendLayout()
        CType(Me.pnlMostraInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMostraInfo.SuspendLayout()
        CType(Me.chkMostraInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wvMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTopoVoltarMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopoVoltarMapa.SuspendLayout()
        Me.tpAlerta.SuspendLayout()
        CType(Me.tabCAlertaMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCAlertaMensagem.SuspendLayout()
        Me.tpDadosAlerta.SuspendLayout()
        CType(Me.pnlFundoDadosAlerta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundoDadosAlerta.SuspendLayout()
        CType(Me.gcObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcObservacao.SuspendLayout()
        CType(Me.pnlSalvaObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSalvaObservacao.SuspendLayout()
        CType(Me.txtHistoricoObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBotaoObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBotaoObservacao.SuspendLayout()
        CType(Me.pnlSeparador6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeparador6.SuspendLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcProcedimentosAnalise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcProcedimentosAnalise.SuspendLayout()
        CType(Me.grdProcedimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexEventoRetornaProcedimentoAlertaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsEvtRetornaProcedimentoAlerta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProcedimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnResponder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDadosMensagem.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpEnviarMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEnviarMensagem.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.txtMensagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMensagem.SuspendLayout()
        CType(Me.grdMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexEventoRetornaCamposMensagemBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsEvtRetornaCamposMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPosicao.SuspendLayout()
        CType(Me.pnlSensorAtuador, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSensorAtuador.SuspendLayout()
        CType(Me.pnlVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlVeiculo.SuspendLayout()
        CType(Me.grdDadosVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexEventoRetornaDadosVeiculoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsEventoRetornaDadosVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSensor.SuspendLayout()
        CType(Me.grdSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexEventoRetornaVeiculoUltimoEstadoSensorBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsEventoRetornaEstadoSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAtuador, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAtuador.SuspendLayout()
        CType(Me.grdAtuador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewAtuador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGridPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridPosicao.SuspendLayout()
        CType(Me.grdPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsEventoRetornaUltimaPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSalvar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSalvar.SuspendLayout()
        Me.pnlMenu.SuspendLayout()
        CType(Me.navAlertaMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBotoes.SuspendLayout()
        Me.pnlMotivo.SuspendLayout()
        Me.pnlTempo.SuspendLayout()
        Me.pnlFinanceiro.SuspendLayout()
        CType(Me.QryDalredexEventoRetornaDadosEventoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsEventoRetornaDadosEvento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopo.SuspendLayout()
        Me.SuspendLayout()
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
        Me.pnlLogo.TabIndex = 35
        Me.ttpEventoMensagem.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da PELTELOR Tecnologia")
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlFundoEventoMensagem)
        Me.pnlFundo.Controls.Add(Me.pnlMenu)
        Me.pnlFundo.Controls.Add(Me.pnlBotoes)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo.Size = New System.Drawing.Size(984, 655)
        Me.pnlFundo.TabIndex = 34
        '
        'pnlFundoEventoMensagem
        '
        Me.pnlFundoEventoMensagem.Controls.Add(Me.pgpProgresso)
        Me.pnlFundoEventoMensagem.Controls.Add(Me.tabAlertaMapa)
        Me.pnlFundoEventoMensagem.Controls.Add(Me.pnlSalvar)
        Me.pnlFundoEventoMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundoEventoMensagem.Location = New System.Drawing.Point(184, 32)
        Me.pnlFundoEventoMensagem.Name = "pnlFundoEventoMensagem"
        Me.pnlFundoEventoMensagem.Size = New System.Drawing.Size(796, 619)
        Me.pnlFundoEventoMensagem.TabIndex = 8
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
        Me.pgpProgresso.Location = New System.Drawing.Point(302, 284)
        Me.pgpProgresso.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.pgpProgresso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pgpProgresso.Name = "pgpProgresso"
        Me.pgpProgresso.ShowToolTips = False
        Me.pgpProgresso.Size = New System.Drawing.Size(192, 51)
        Me.pgpProgresso.TabIndex = 12
        Me.pgpProgresso.TabStop = False
        Me.pgpProgresso.Visible = False
        '
        'tabAlertaMapa
        '
        Me.tabAlertaMapa.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tabAlertaMapa.Appearance.Options.UseBackColor = True
        Me.tabAlertaMapa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabAlertaMapa.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabAlertaMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAlertaMapa.Location = New System.Drawing.Point(2, 2)
        Me.tabAlertaMapa.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabAlertaMapa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabAlertaMapa.Name = "tabAlertaMapa"
        Me.tabAlertaMapa.SelectedTabPage = Me.tpMapa
        Me.tabAlertaMapa.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.tabAlertaMapa.Size = New System.Drawing.Size(792, 586)
        Me.tabAlertaMapa.TabIndex = 7
        Me.tabAlertaMapa.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpAlerta, Me.tpMapa})
        '
        'tpMapa
        '
        Me.tpMapa.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.tpMapa.Appearance.PageClient.Options.UseBackColor = True
        Me.tpMapa.Controls.Add(Me.pnlFundoMapa)
        Me.tpMapa.Controls.Add(Me.pnlSeparador4)
        Me.tpMapa.Controls.Add(Me.pnlTopoVoltarMapa)
        Me.tpMapa.Name = "tpMapa"
        Me.tpMapa.Padding = New System.Windows.Forms.Padding(4)
        Me.tpMapa.Size = New System.Drawing.Size(792, 586)
        Me.tpMapa.Text = "Mapa"
        '
        'pnlFundoMapa
        '
        Me.pnlFundoMapa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFundoMapa.Controls.Add(Me.pnlMostraInfo)
        Me.pnlFundoMapa.Controls.Add(Me.wvMapa)
        Me.pnlFundoMapa.Controls.Add(Me.wbMapa)
        Me.pnlFundoMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundoMapa.Location = New System.Drawing.Point(4, 44)
        Me.pnlFundoMapa.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFundoMapa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFundoMapa.Name = "pnlFundoMapa"
        Me.pnlFundoMapa.Size = New System.Drawing.Size(784, 538)
        Me.pnlFundoMapa.TabIndex = 1
        '
        'pnlMostraInfo
        '
        Me.pnlMostraInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlMostraInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlMostraInfo.Controls.Add(Me.chkMostraInfo)
        Me.pnlMostraInfo.Location = New System.Drawing.Point(4, 510)
        Me.pnlMostraInfo.Name = "pnlMostraInfo"
        Me.pnlMostraInfo.Size = New System.Drawing.Size(184, 24)
        Me.pnlMostraInfo.TabIndex = 5
        '
        'chkMostraInfo
        '
        Me.chkMostraInfo.EnterMoveNextControl = True
        Me.chkMostraInfo.Location = New System.Drawing.Point(4, 3)
        Me.chkMostraInfo.Name = "chkMostraInfo"
        Me.chkMostraInfo.Properties.AllowFocused = False
        Me.chkMostraInfo.Properties.Caption = "Mostrar Informações da Posição"
        Me.chkMostraInfo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkMostraInfo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkMostraInfo.Size = New System.Drawing.Size(176, 19)
        Me.chkMostraInfo.TabIndex = 7
        '
        'wvMapa
        '
        Me.wvMapa.AllowExternalDrop = True
        Me.wvMapa.CreationProperties = Nothing
        Me.wvMapa.DefaultBackgroundColor = System.Drawing.Color.Transparent
        Me.wvMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wvMapa.Location = New System.Drawing.Point(2, 48)
        Me.wvMapa.Name = "wvMapa"
        Me.wvMapa.Size = New System.Drawing.Size(780, 488)
        Me.wvMapa.TabIndex = 6
        Me.wvMapa.ZoomFactor = 1.0R
        '
        'wbMapa
        '
        Me.wbMapa.AllowWebBrowserDrop = False
        Me.wbMapa.Dock = System.Windows.Forms.DockStyle.Top
        Me.wbMapa.IsWebBrowserContextMenuEnabled = False
        Me.wbMapa.Location = New System.Drawing.Point(2, 2)
        Me.wbMapa.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbMapa.Name = "wbMapa"
        Me.wbMapa.ScriptErrorsSuppressed = True
        Me.wbMapa.ScrollBarsEnabled = False
        Me.wbMapa.Size = New System.Drawing.Size(780, 46)
        Me.wbMapa.TabIndex = 0
        Me.wbMapa.Visible = False
        Me.wbMapa.WebBrowserShortcutsEnabled = False
        '
        'pnlSeparador4
        '
        Me.pnlSeparador4.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparador4.Location = New System.Drawing.Point(4, 40)
        Me.pnlSeparador4.Name = "pnlSeparador4"
        Me.pnlSeparador4.Size = New System.Drawing.Size(784, 4)
        Me.pnlSeparador4.TabIndex = 4
        '
        'pnlTopoVoltarMapa
        '
        Me.pnlTopoVoltarMapa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlTopoVoltarMapa.Controls.Add(Me.lblPosicaoAtualizada)
        Me.pnlTopoVoltarMapa.Controls.Add(Me.lblPosicaoAlerta_Mensagem)
        Me.pnlTopoVoltarMapa.Controls.Add(Me.cmdVoltar)
        Me.pnlTopoVoltarMapa.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopoVoltarMapa.Location = New System.Drawing.Point(4, 4)
        Me.pnlTopoVoltarMapa.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlTopoVoltarMapa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlTopoVoltarMapa.Name = "pnlTopoVoltarMapa"
        Me.pnlTopoVoltarMapa.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlTopoVoltarMapa.Size = New System.Drawing.Size(784, 36)
        Me.pnlTopoVoltarMapa.TabIndex = 0
        '
        'lblPosicaoAtualizada
        '
        Me.lblPosicaoAtualizada.Appearance.Image = My.Resources.Resources.Pin_Azul
        Me.lblPosicaoAtualizada.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPosicaoAtualizada.Appearance.Options.UseImage = True
        Me.lblPosicaoAtualizada.Appearance.Options.UseImageAlign = True
        Me.lblPosicaoAtualizada.Appearance.Options.UseTextOptions = True
        Me.lblPosicaoAtualizada.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPosicaoAtualizada.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblPosicaoAtualizada.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblPosicaoAtualizada.Location = New System.Drawing.Point(12, 9)
        Me.lblPosicaoAtualizada.Name = "lblPosicaoAtualizada"
        Me.lblPosicaoAtualizada.Size = New System.Drawing.Size(140, 18)
        Me.lblPosicaoAtualizada.TabIndex = 4
        Me.lblPosicaoAtualizada.Text = "Posição Atual do Veículo "
        '
        'lblPosicaoAlerta_Mensagem
        '
        Me.lblPosicaoAlerta_Mensagem.Appearance.Image = My.Resources.Resources.Alerta_Ligado
        Me.lblPosicaoAlerta_Mensagem.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPosicaoAlerta_Mensagem.Appearance.Options.UseImage = True
        Me.lblPosicaoAlerta_Mensagem.Appearance.Options.UseImageAlign = True
        Me.lblPosicaoAlerta_Mensagem.Appearance.Options.UseTextOptions = True
        Me.lblPosicaoAlerta_Mensagem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPosicaoAlerta_Mensagem.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblPosicaoAlerta_Mensagem.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblPosicaoAlerta_Mensagem.Location = New System.Drawing.Point(160, 9)
        Me.lblPosicaoAlerta_Mensagem.Name = "lblPosicaoAlerta_Mensagem"
        Me.lblPosicaoAlerta_Mensagem.Size = New System.Drawing.Size(132, 18)
        Me.lblPosicaoAlerta_Mensagem.TabIndex = 3
        Me.lblPosicaoAlerta_Mensagem.Text = "Posição da Mensagem "
        '
        'cmdVoltar
        '
        Me.cmdVoltar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdVoltar.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdVoltar.ImageOptions.Image = My.Resources.Resources.Voltar
        Me.cmdVoltar.Location = New System.Drawing.Point(706, 6)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(72, 24)
        Me.cmdVoltar.TabIndex = 0
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdVoltar.ToolTipTitle = "Voltar"
        '
        'tpAlerta
        '
        Me.tpAlerta.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.tpAlerta.Appearance.PageClient.Options.UseBackColor = True
        Me.tpAlerta.Controls.Add(Me.tabCAlertaMensagem)
        Me.tpAlerta.Controls.Add(Me.pnlPosicao)
        Me.tpAlerta.Name = "tpAlerta"
        Me.tpAlerta.Padding = New System.Windows.Forms.Padding(4)
        Me.tpAlerta.Size = New System.Drawing.Size(792, 586)
        Me.tpAlerta.Text = "Alerta"
        '
        'tabCAlertaMensagem
        '
        Me.tabCAlertaMensagem.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.tabCAlertaMensagem.Appearance.Options.UseBackColor = True
        Me.tabCAlertaMensagem.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabCAlertaMensagem.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabCAlertaMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCAlertaMensagem.Location = New System.Drawing.Point(4, 313)
        Me.tabCAlertaMensagem.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabCAlertaMensagem.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabCAlertaMensagem.Name = "tabCAlertaMensagem"
        Me.tabCAlertaMensagem.SelectedTabPage = Me.tpDadosAlerta
        Me.tabCAlertaMensagem.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.tabCAlertaMensagem.Size = New System.Drawing.Size(784, 269)
        Me.tabCAlertaMensagem.TabIndex = 7
        Me.tabCAlertaMensagem.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpDadosAlerta, Me.tpDadosMensagem})
        '
        'tpDadosAlerta
        '
        Me.tpDadosAlerta.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.tpDadosAlerta.Appearance.PageClient.Options.UseBackColor = True
        Me.tpDadosAlerta.Controls.Add(Me.pnlFundoDadosAlerta)
        Me.tpDadosAlerta.Name = "tpDadosAlerta"
        Me.tpDadosAlerta.Size = New System.Drawing.Size(784, 269)
        Me.tpDadosAlerta.Text = "Alerta"
        '
        'pnlFundoDadosAlerta
        '
        Me.pnlFundoDadosAlerta.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlFundoDadosAlerta.Controls.Add(Me.gcObservacao)
        Me.pnlFundoDadosAlerta.Controls.Add(Me.pnlSeparador8)
        Me.pnlFundoDadosAlerta.Controls.Add(Me.gcProcedimentosAnalise)
        Me.pnlFundoDadosAlerta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundoDadosAlerta.Location = New System.Drawing.Point(0, 0)
        Me.pnlFundoDadosAlerta.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFundoDadosAlerta.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFundoDadosAlerta.Name = "pnlFundoDadosAlerta"
        Me.pnlFundoDadosAlerta.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.pnlFundoDadosAlerta.Size = New System.Drawing.Size(784, 269)
        Me.pnlFundoDadosAlerta.TabIndex = 1
        '
        'gcObservacao
        '
        Me.gcObservacao.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcObservacao.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcObservacao.AppearanceCaption.Options.UseFont = True
        Me.gcObservacao.AppearanceCaption.Options.UseForeColor = True
        Me.gcObservacao.AppearanceCaption.Options.UseTextOptions = True
        Me.gcObservacao.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcObservacao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.gcObservacao.Controls.Add(Me.pnlSalvaObservacao)
        Me.gcObservacao.Controls.Add(Me.pnlBotaoObservacao)
        Me.gcObservacao.Controls.Add(Me.pnlSeparador9)
        Me.gcObservacao.Controls.Add(Me.pnlSeparador6)
        Me.gcObservacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcObservacao.Location = New System.Drawing.Point(394, 4)
        Me.gcObservacao.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.gcObservacao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcObservacao.Name = "gcObservacao"
        Me.gcObservacao.Padding = New System.Windows.Forms.Padding(4)
        Me.gcObservacao.Size = New System.Drawing.Size(390, 265)
        Me.gcObservacao.TabIndex = 17
        Me.gcObservacao.Text = "Observação"
        '
        'pnlSalvaObservacao
        '
        Me.pnlSalvaObservacao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSalvaObservacao.Controls.Add(Me.txtHistoricoObservacao)
        Me.pnlSalvaObservacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSalvaObservacao.Location = New System.Drawing.Point(6, 128)
        Me.pnlSalvaObservacao.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSalvaObservacao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSalvaObservacao.Name = "pnlSalvaObservacao"
        Me.pnlSalvaObservacao.Size = New System.Drawing.Size(378, 131)
        Me.pnlSalvaObservacao.TabIndex = 2
        '
        'txtHistoricoObservacao
        '
        Me.txtHistoricoObservacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHistoricoObservacao.EditValue = ""
        Me.txtHistoricoObservacao.Location = New System.Drawing.Point(0, 0)
        Me.txtHistoricoObservacao.Name = "txtHistoricoObservacao"
        Me.txtHistoricoObservacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtHistoricoObservacao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtHistoricoObservacao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtHistoricoObservacao.Properties.ReadOnly = True
        Me.txtHistoricoObservacao.Size = New System.Drawing.Size(378, 131)
        Me.txtHistoricoObservacao.TabIndex = 3
        '
        'pnlBotaoObservacao
        '
        Me.pnlBotaoObservacao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBotaoObservacao.Controls.Add(Me.cmdSalvarObs)
        Me.pnlBotaoObservacao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotaoObservacao.Location = New System.Drawing.Point(6, 100)
        Me.pnlBotaoObservacao.Name = "pnlBotaoObservacao"
        Me.pnlBotaoObservacao.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.pnlBotaoObservacao.Size = New System.Drawing.Size(378, 28)
        Me.pnlBotaoObservacao.TabIndex = 7
        '
        'cmdSalvarObs
        '
        Me.cmdSalvarObs.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSalvarObs.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdSalvarObs.Enabled = False
        Me.cmdSalvarObs.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.cmdSalvarObs.Location = New System.Drawing.Point(258, 0)
        Me.cmdSalvarObs.Name = "cmdSalvarObs"
        Me.cmdSalvarObs.Size = New System.Drawing.Size(120, 24)
        Me.cmdSalvarObs.TabIndex = 5
        Me.cmdSalvarObs.Text = "Salvar Observação"
        Me.cmdSalvarObs.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdSalvarObs.ToolTipTitle = "Salvar Observação"
        '
        'pnlSeparador9
        '
        Me.pnlSeparador9.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparador9.Location = New System.Drawing.Point(6, 96)
        Me.pnlSeparador9.Name = "pnlSeparador9"
        Me.pnlSeparador9.Size = New System.Drawing.Size(378, 4)
        Me.pnlSeparador9.TabIndex = 14
        '
        'pnlSeparador6
        '
        Me.pnlSeparador6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSeparador6.Controls.Add(Me.txtObservacao)
        Me.pnlSeparador6.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparador6.Location = New System.Drawing.Point(6, 25)
        Me.pnlSeparador6.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSeparador6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSeparador6.Name = "pnlSeparador6"
        Me.pnlSeparador6.Size = New System.Drawing.Size(378, 71)
        Me.pnlSeparador6.TabIndex = 1
        '
        'txtObservacao
        '
        Me.txtObservacao.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtObservacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObservacao.Location = New System.Drawing.Point(0, 0)
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtObservacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtObservacao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtObservacao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtObservacao.Size = New System.Drawing.Size(378, 71)
        Me.txtObservacao.TabIndex = 2
        '
        'pnlSeparador8
        '
        Me.pnlSeparador8.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador8.Location = New System.Drawing.Point(390, 4)
        Me.pnlSeparador8.Name = "pnlSeparador8"
        Me.pnlSeparador8.Size = New System.Drawing.Size(4, 265)
        Me.pnlSeparador8.TabIndex = 17
        '
        'gcProcedimentosAnalise
        '
        Me.gcProcedimentosAnalise.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcProcedimentosAnalise.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcProcedimentosAnalise.AppearanceCaption.Options.UseFont = True
        Me.gcProcedimentosAnalise.AppearanceCaption.Options.UseForeColor = True
        Me.gcProcedimentosAnalise.AppearanceCaption.Options.UseTextOptions = True
        Me.gcProcedimentosAnalise.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcProcedimentosAnalise.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.gcProcedimentosAnalise.Controls.Add(Me.grdProcedimento)
        Me.gcProcedimentosAnalise.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcProcedimentosAnalise.Location = New System.Drawing.Point(0, 4)
        Me.gcProcedimentosAnalise.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.gcProcedimentosAnalise.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcProcedimentosAnalise.Name = "gcProcedimentosAnalise"
        Me.gcProcedimentosAnalise.Size = New System.Drawing.Size(390, 265)
        Me.gcProcedimentosAnalise.TabIndex = 16
        Me.gcProcedimentosAnalise.Text = "Procedimentos de Análise"
        '
        'grdProcedimento
        '
        Me.grdProcedimento.DataSource = Me.QryDalredexEventoRetornaProcedimentoAlertaBindingSource
        Me.grdProcedimento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdProcedimento.Location = New System.Drawing.Point(2, 21)
        Me.grdProcedimento.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdProcedimento.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdProcedimento.MainView = Me.grdViewProcedimento
        Me.grdProcedimento.Name = "grdProcedimento"
        Me.grdProcedimento.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnResponder})
        Me.grdProcedimento.Size = New System.Drawing.Size(386, 242)
        Me.grdProcedimento.TabIndex = 1
        Me.grdProcedimento.TabStop = False
        Me.grdProcedimento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProcedimento})
        '
        'QryDalredexEventoRetornaProcedimentoAlertaBindingSource
        '
        Me.QryDalredexEventoRetornaProcedimentoAlertaBindingSource.DataMember = "Qry_Dalredex_Evento_RetornaProcedimentoAlerta"
        Me.QryDalredexEventoRetornaProcedimentoAlertaBindingSource.DataSource = Me.DsEvtRetornaProcedimentoAlerta
        '
        'DsEvtRetornaProcedimentoAlerta
        '
        Me.DsEvtRetornaProcedimentoAlerta.DataSetName = "dsEvtRetornaProcedimentoAlerta"
        Me.DsEvtRetornaProcedimentoAlerta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewProcedimento
        '
        Me.grdViewProcedimento.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewProcedimento.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewProcedimento.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewProcedimento.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewProcedimento.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewProcedimento.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewProcedimento.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewProcedimento.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewProcedimento.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewProcedimento.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewProcedimento.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProcedimento.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewProcedimento.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewProcedimento.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewProcedimento.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewProcedimento.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewProcedimento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewProcedimento.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProcedimento, Me.colRespondido, Me.colObrigatório, Me.colResposta, Me.colidScriptPergunta, Me.colRespTexto})
        Me.grdViewProcedimento.GridControl = Me.grdProcedimento
        Me.grdViewProcedimento.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewProcedimento.Name = "grdViewProcedimento"
        Me.grdViewProcedimento.OptionsCustomization.AllowFilter = False
        Me.grdViewProcedimento.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewProcedimento.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewProcedimento.OptionsMenu.EnableColumnMenu = False
        Me.grdViewProcedimento.OptionsMenu.EnableFooterMenu = False
        Me.grdViewProcedimento.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewProcedimento.OptionsPrint.AutoWidth = False
        Me.grdViewProcedimento.OptionsPrint.PrintFooter = False
        Me.grdViewProcedimento.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdViewProcedimento.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grdViewProcedimento.OptionsView.ShowColumnHeaders = False
        Me.grdViewProcedimento.OptionsView.ShowGroupPanel = False
        Me.grdViewProcedimento.OptionsView.ShowIndicator = False
        '
        'colProcedimento
        '
        Me.colProcedimento.FieldName = "Procedimento"
        Me.colProcedimento.Name = "colProcedimento"
        Me.colProcedimento.Visible = True
        Me.colProcedimento.VisibleIndex = 0
        '
        'colRespondido
        '
        Me.colRespondido.Caption = "Status"
        Me.colRespondido.ColumnEdit = Me.btnResponder
        Me.colRespondido.FieldName = "colRespondido"
        Me.colRespondido.Name = "colRespondido"
        Me.colRespondido.Visible = True
        Me.colRespondido.VisibleIndex = 1
        '
        'btnResponder
        '
        Me.btnResponder.AutoHeight = False
        Me.btnResponder.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.Image = My.Resources.Resources.Apagar
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject2.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject2.Options.UseBackColor = True
        SerializableAppearanceObject3.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject3.Options.UseBackColor = True
        SerializableAppearanceObject4.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject4.Options.UseBackColor = True
        Me.btnResponder.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Clique aqui para responder este procedimento", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnResponder.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.btnResponder.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnResponder.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnResponder.Name = "btnResponder"
        Me.btnResponder.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colObrigatório
        '
        Me.colObrigatório.FieldName = "Obrigatório"
        Me.colObrigatório.Name = "colObrigatório"
        '
        'colResposta
        '
        Me.colResposta.FieldName = "Resposta"
        Me.colResposta.Name = "colResposta"
        '
        'colidScriptPergunta
        '
        Me.colidScriptPergunta.FieldName = "idScriptPergunta"
        Me.colidScriptPergunta.Name = "colidScriptPergunta"
        '
        'colRespTexto
        '
        Me.colRespTexto.FieldName = "RespTexto"
        Me.colRespTexto.Name = "colRespTexto"
        '
        'tpDadosMensagem
        '
        Me.tpDadosMensagem.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.tpDadosMensagem.Appearance.PageClient.Options.UseBackColor = True
        Me.tpDadosMensagem.Controls.Add(Me.PanelControl1)
        Me.tpDadosMensagem.Name = "tpDadosMensagem"
        Me.tpDadosMensagem.Size = New System.Drawing.Size(784, 269)
        Me.tpDadosMensagem.Text = "Mensagem"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.grpEnviarMensagem)
        Me.PanelControl1.Controls.Add(Me.Panel2)
        Me.PanelControl1.Controls.Add(Me.grpMensagem)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.PanelControl1.Size = New System.Drawing.Size(784, 269)
        Me.PanelControl1.TabIndex = 2
        '
        'grpEnviarMensagem
        '
        Me.grpEnviarMensagem.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpEnviarMensagem.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.grpEnviarMensagem.AppearanceCaption.Options.UseFont = True
        Me.grpEnviarMensagem.AppearanceCaption.Options.UseForeColor = True
        Me.grpEnviarMensagem.AppearanceCaption.Options.UseTextOptions = True
        Me.grpEnviarMensagem.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpEnviarMensagem.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.grpEnviarMensagem.Controls.Add(Me.PanelControl3)
        Me.grpEnviarMensagem.Controls.Add(Me.Panel1)
        Me.grpEnviarMensagem.Controls.Add(Me.PanelControl4)
        Me.grpEnviarMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEnviarMensagem.Location = New System.Drawing.Point(394, 4)
        Me.grpEnviarMensagem.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpEnviarMensagem.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpEnviarMensagem.Name = "grpEnviarMensagem"
        Me.grpEnviarMensagem.Padding = New System.Windows.Forms.Padding(4)
        Me.grpEnviarMensagem.Size = New System.Drawing.Size(390, 265)
        Me.grpEnviarMensagem.TabIndex = 17
        Me.grpEnviarMensagem.Text = "Enviar Mensagem"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.lblCaracteresRestantes)
        Me.PanelControl3.Controls.Add(Me.cmdEnviarMensagem2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(6, 100)
        Me.PanelControl3.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.PanelControl3.Size = New System.Drawing.Size(378, 28)
        Me.PanelControl3.TabIndex = 7
        '
        'lblCaracteresRestantes
        '
        Me.lblCaracteresRestantes.AutoSize = True
        Me.lblCaracteresRestantes.Location = New System.Drawing.Point(0, 6)
        Me.lblCaracteresRestantes.Name = "lblCaracteresRestantes"
        Me.lblCaracteresRestantes.Size = New System.Drawing.Size(270, 13)
        Me.lblCaracteresRestantes.TabIndex = 6
        Me.lblCaracteresRestantes.Text = "Tamanho da Mensagem: 0 Caracteres (100 Restantes)"
        Me.lblCaracteresRestantes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdEnviarMensagem2
        '
        Me.cmdEnviarMensagem2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdEnviarMensagem2.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdEnviarMensagem2.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.cmdEnviarMensagem2.Location = New System.Drawing.Point(306, 0)
        Me.cmdEnviarMensagem2.Name = "cmdEnviarMensagem2"
        Me.cmdEnviarMensagem2.Size = New System.Drawing.Size(72, 24)
        Me.cmdEnviarMensagem2.TabIndex = 5
        Me.cmdEnviarMensagem2.Text = "Enviar"
        Me.cmdEnviarMensagem2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdEnviarMensagem2.ToolTipTitle = "Cancelar"
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(6, 96)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(378, 4)
        Me.Panel1.TabIndex = 14
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.txtMensagem)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(6, 25)
        Me.PanelControl4.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(378, 71)
        Me.PanelControl4.TabIndex = 1
        '
        'txtMensagem
        '
        Me.txtMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMensagem.Location = New System.Drawing.Point(0, 0)
        Me.txtMensagem.Name = "txtMensagem"
        Me.txtMensagem.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtMensagem.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtMensagem.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtMensagem.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtMensagem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtMensagem.Size = New System.Drawing.Size(378, 71)
        Me.txtMensagem.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(390, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(4, 265)
        Me.Panel2.TabIndex = 17
        '
        'grpMensagem
        '
        Me.grpMensagem.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpMensagem.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.grpMensagem.AppearanceCaption.Options.UseFont = True
        Me.grpMensagem.AppearanceCaption.Options.UseForeColor = True
        Me.grpMensagem.AppearanceCaption.Options.UseTextOptions = True
        Me.grpMensagem.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpMensagem.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.grpMensagem.Controls.Add(Me.grdMensagem)
        Me.grpMensagem.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpMensagem.Location = New System.Drawing.Point(0, 4)
        Me.grpMensagem.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpMensagem.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpMensagem.Name = "grpMensagem"
        Me.grpMensagem.Size = New System.Drawing.Size(390, 265)
        Me.grpMensagem.TabIndex = 16
        Me.grpMensagem.Text = "Dados da Mensagem"
        '
        'grdMensagem
        '
        Me.grdMensagem.DataSource = Me.QryDalredexEventoRetornaCamposMensagemBindingSource
        Me.grdMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMensagem.Location = New System.Drawing.Point(2, 21)
        Me.grdMensagem.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdMensagem.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdMensagem.MainView = Me.grdViewMensagem
        Me.grdMensagem.Name = "grdMensagem"
        Me.grdMensagem.Size = New System.Drawing.Size(386, 242)
        Me.grdMensagem.TabIndex = 1
        Me.grdMensagem.TabStop = False
        Me.grdMensagem.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewMensagem})
        '
        'QryDalredexEventoRetornaCamposMensagemBindingSource
        '
        Me.QryDalredexEventoRetornaCamposMensagemBindingSource.DataMember = "Qry_Dalredex_Evento_RetornaCamposMensagem"
        Me.QryDalredexEventoRetornaCamposMensagemBindingSource.DataSource = Me.DsEvtRetornaCamposMensagem
        '
        'DsEvtRetornaCamposMensagem
        '
        Me.DsEvtRetornaCamposMensagem.DataSetName = "dsEvtRetornaCamposMensagem"
        Me.DsEvtRetornaCamposMensagem.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewMensagem
        '
        Me.grdViewMensagem.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewMensagem.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewMensagem.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewMensagem.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewMensagem.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMensagem.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewMensagem.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMensagem.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewMensagem.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewMensagem.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewMensagem.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewMensagem.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewMensagem.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewMensagem.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewMensagem.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewMensagem.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewMensagem.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewMensagem.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewMensagem.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewMensagem.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewMensagem.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMensagem.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewMensagem.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMensagem.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewMensagem.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewMensagem.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewMensagem.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewMensagem.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCampo, Me.colValor})
        Me.grdViewMensagem.GridControl = Me.grdMensagem
        Me.grdViewMensagem.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewMensagem.Name = "grdViewMensagem"
        Me.grdViewMensagem.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewMensagem.OptionsBehavior.Editable = False
        Me.grdViewMensagem.OptionsBehavior.ReadOnly = True
        Me.grdViewMensagem.OptionsCustomization.AllowFilter = False
        Me.grdViewMensagem.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewMensagem.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewMensagem.OptionsMenu.EnableColumnMenu = False
        Me.grdViewMensagem.OptionsMenu.EnableFooterMenu = False
        Me.grdViewMensagem.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewMensagem.OptionsPrint.AutoWidth = False
        Me.grdViewMensagem.OptionsPrint.PrintFooter = False
        Me.grdViewMensagem.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewMensagem.OptionsView.ShowGroupedColumns = True
        Me.grdViewMensagem.OptionsView.ShowGroupPanel = False
        Me.grdViewMensagem.OptionsView.ShowIndicator = False
        '
        'colCampo
        '
        Me.colCampo.FieldName = "Campo"
        Me.colCampo.Name = "colCampo"
        Me.colCampo.Visible = True
        Me.colCampo.VisibleIndex = 0
        '
        'colValor
        '
        Me.colValor.FieldName = "Valor"
        Me.colValor.Name = "colValor"
        Me.colValor.Visible = True
        Me.colValor.VisibleIndex = 1
        '
        'pnlPosicao
        '
        Me.pnlPosicao.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlPosicao.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pnlPosicao.AppearanceCaption.Options.UseFont = True
        Me.pnlPosicao.AppearanceCaption.Options.UseForeColor = True
        Me.pnlPosicao.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlPosicao.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlPosicao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlPosicao.Controls.Add(Me.pnlSensorAtuador)
        Me.pnlPosicao.Controls.Add(Me.pnlSeparador)
        Me.pnlPosicao.Controls.Add(Me.pnlGridPosicao)
        Me.pnlPosicao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPosicao.Location = New System.Drawing.Point(4, 4)
        Me.pnlPosicao.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlPosicao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlPosicao.Name = "pnlPosicao"
        Me.pnlPosicao.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlPosicao.Size = New System.Drawing.Size(784, 309)
        Me.pnlPosicao.TabIndex = 6
        Me.pnlPosicao.Text = "Última Posição"
        '
        'pnlSensorAtuador
        '
        Me.pnlSensorAtuador.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSensorAtuador.Controls.Add(Me.pnlVeiculo)
        Me.pnlSensorAtuador.Controls.Add(Me.pnlSeparador7)
        Me.pnlSensorAtuador.Controls.Add(Me.pnlSensor)
        Me.pnlSensorAtuador.Controls.Add(Me.pnlSeparador5)
        Me.pnlSensorAtuador.Controls.Add(Me.pnlAtuador)
        Me.pnlSensorAtuador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSensorAtuador.Location = New System.Drawing.Point(6, 71)
        Me.pnlSensorAtuador.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSensorAtuador.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSensorAtuador.Name = "pnlSensorAtuador"
        Me.pnlSensorAtuador.Size = New System.Drawing.Size(772, 232)
        Me.pnlSensorAtuador.TabIndex = 16
        '
        'pnlVeiculo
        '
        Me.pnlVeiculo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlVeiculo.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pnlVeiculo.AppearanceCaption.Options.UseFont = True
        Me.pnlVeiculo.AppearanceCaption.Options.UseForeColor = True
        Me.pnlVeiculo.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlVeiculo.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlVeiculo.Controls.Add(Me.grdDadosVeiculo)
        Me.pnlVeiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlVeiculo.Location = New System.Drawing.Point(0, 0)
        Me.pnlVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlVeiculo.Name = "pnlVeiculo"
        Me.pnlVeiculo.Size = New System.Drawing.Size(384, 232)
        Me.pnlVeiculo.TabIndex = 15
        Me.pnlVeiculo.Text = "Dados do Veículo"
        '
        'grdDadosVeiculo
        '
        Me.grdDadosVeiculo.DataSource = Me.QryDalredexEventoRetornaDadosVeiculoBindingSource
        Me.grdDadosVeiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDadosVeiculo.Location = New System.Drawing.Point(2, 21)
        Me.grdDadosVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdDadosVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdDadosVeiculo.MainView = Me.grdVeiculo
        Me.grdDadosVeiculo.Name = "grdDadosVeiculo"
        Me.grdDadosVeiculo.Size = New System.Drawing.Size(380, 209)
        Me.grdDadosVeiculo.TabIndex = 1
        Me.grdDadosVeiculo.TabStop = False
        Me.grdDadosVeiculo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVeiculo})
        '
        'QryDalredexEventoRetornaDadosVeiculoBindingSource
        '
        Me.QryDalredexEventoRetornaDadosVeiculoBindingSource.DataMember = "Qry_Dalredex_Evento_RetornaDadosVeiculo"
        Me.QryDalredexEventoRetornaDadosVeiculoBindingSource.DataSource = Me.DsEventoRetornaDadosVeiculo
        '
        'DsEventoRetornaDadosVeiculo
        '
        Me.DsEventoRetornaDadosVeiculo.DataSetName = "dsEventoRetornaDadosVeiculo"
        Me.DsEventoRetornaDadosVeiculo.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdVeiculo
        '
        Me.grdVeiculo.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdVeiculo.Appearance.Empty.Options.UseBackColor = True
        Me.grdVeiculo.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdVeiculo.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdVeiculo.Appearance.FocusedCell.BackColor = System.Drawing.Color.Transparent
        Me.grdVeiculo.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdVeiculo.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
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
        Me.grdVeiculo.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdVeiculo.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdVeiculo.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdVeiculo.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdVeiculo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNomeItem, Me.coltotal})
        Me.grdVeiculo.GridControl = Me.grdDadosVeiculo
        Me.grdVeiculo.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdVeiculo.Name = "grdVeiculo"
        Me.grdVeiculo.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdVeiculo.OptionsBehavior.Editable = False
        Me.grdVeiculo.OptionsBehavior.ReadOnly = True
        Me.grdVeiculo.OptionsCustomization.AllowFilter = False
        Me.grdVeiculo.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdVeiculo.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdVeiculo.OptionsMenu.EnableColumnMenu = False
        Me.grdVeiculo.OptionsMenu.EnableFooterMenu = False
        Me.grdVeiculo.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdVeiculo.OptionsPrint.AutoWidth = False
        Me.grdVeiculo.OptionsPrint.PrintFooter = False
        Me.grdVeiculo.OptionsView.ShowColumnHeaders = False
        Me.grdVeiculo.OptionsView.ShowGroupedColumns = True
        Me.grdVeiculo.OptionsView.ShowGroupPanel = False
        Me.grdVeiculo.OptionsView.ShowIndicator = False
        '
        'colNomeItem
        '
        Me.colNomeItem.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colNomeItem.AppearanceCell.Options.UseBackColor = True
        Me.colNomeItem.FieldName = "Nome"
        Me.colNomeItem.Name = "colNomeItem"
        Me.colNomeItem.Visible = True
        Me.colNomeItem.VisibleIndex = 0
        '
        'coltotal
        '
        Me.coltotal.FieldName = "Total"
        Me.coltotal.Name = "coltotal"
        Me.coltotal.Visible = True
        Me.coltotal.VisibleIndex = 1
        '
        'pnlSeparador7
        '
        Me.pnlSeparador7.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSeparador7.Location = New System.Drawing.Point(384, 0)
        Me.pnlSeparador7.Name = "pnlSeparador7"
        Me.pnlSeparador7.Size = New System.Drawing.Size(4, 232)
        Me.pnlSeparador7.TabIndex = 14
        '
        'pnlSensor
        '
        Me.pnlSensor.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlSensor.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pnlSensor.AppearanceCaption.Options.UseFont = True
        Me.pnlSensor.AppearanceCaption.Options.UseForeColor = True
        Me.pnlSensor.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlSensor.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlSensor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlSensor.Controls.Add(Me.grdSensor)
        Me.pnlSensor.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSensor.Location = New System.Drawing.Point(388, 0)
        Me.pnlSensor.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSensor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSensor.Name = "pnlSensor"
        Me.pnlSensor.Size = New System.Drawing.Size(190, 232)
        Me.pnlSensor.TabIndex = 2
        Me.pnlSensor.Text = "Entradas"
        '
        'grdSensor
        '
        Me.grdSensor.DataSource = Me.QryDalredexEventoRetornaVeiculoUltimoEstadoSensorBindingSource
        Me.grdSensor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSensor.Location = New System.Drawing.Point(2, 21)
        Me.grdSensor.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdSensor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdSensor.MainView = Me.grdViewSensor
        Me.grdSensor.Name = "grdSensor"
        Me.grdSensor.Size = New System.Drawing.Size(186, 209)
        Me.grdSensor.TabIndex = 2
        Me.grdSensor.TabStop = False
        Me.grdSensor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSensor})
        '
        'QryDalredexEventoRetornaVeiculoUltimoEstadoSensorBindingSource
        '
        Me.QryDalredexEventoRetornaVeiculoUltimoEstadoSensorBindingSource.DataMember = "Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensor"
        Me.QryDalredexEventoRetornaVeiculoUltimoEstadoSensorBindingSource.DataSource = Me.DsEventoRetornaEstadoSensor
        '
        'DsEventoRetornaEstadoSensor
        '
        Me.DsEventoRetornaEstadoSensor.DataSetName = "dsEventoRetornaEstadoSensor"
        Me.DsEventoRetornaEstadoSensor.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewSensor
        '
        Me.grdViewSensor.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewSensor.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewSensor.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewSensor.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewSensor.Appearance.FocusedCell.BackColor = System.Drawing.Color.Transparent
        Me.grdViewSensor.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewSensor.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.grdViewSensor.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewSensor.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewSensor.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewSensor.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewSensor.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewSensor.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewSensor.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewSensor.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewSensor.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewSensor.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewSensor.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewSensor.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewSensor.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewSensor.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewSensor.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewSensor.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewSensor.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewSensor.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewSensor.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewSensor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewSensor.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNomeSensor, Me.colEstado})
        Me.grdViewSensor.GridControl = Me.grdSensor
        Me.grdViewSensor.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewSensor.Name = "grdViewSensor"
        Me.grdViewSensor.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewSensor.OptionsBehavior.Editable = False
        Me.grdViewSensor.OptionsBehavior.ReadOnly = True
        Me.grdViewSensor.OptionsCustomization.AllowFilter = False
        Me.grdViewSensor.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewSensor.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewSensor.OptionsMenu.EnableColumnMenu = False
        Me.grdViewSensor.OptionsMenu.EnableFooterMenu = False
        Me.grdViewSensor.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewSensor.OptionsPrint.AutoWidth = False
        Me.grdViewSensor.OptionsPrint.PrintFooter = False
        Me.grdViewSensor.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewSensor.OptionsView.ShowGroupedColumns = True
        Me.grdViewSensor.OptionsView.ShowGroupPanel = False
        Me.grdViewSensor.OptionsView.ShowIndicator = False
        '
        'colNomeSensor
        '
        Me.colNomeSensor.FieldName = "Nome"
        Me.colNomeSensor.Name = "colNomeSensor"
        Me.colNomeSensor.Visible = True
        Me.colNomeSensor.VisibleIndex = 0
        '
        'colEstado
        '
        Me.colEstado.FieldName = "Estado"
        Me.colEstado.Name = "colEstado"
        Me.colEstado.Visible = True
        Me.colEstado.VisibleIndex = 1
        '
        'pnlSeparador5
        '
        Me.pnlSeparador5.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSeparador5.Location = New System.Drawing.Point(578, 0)
        Me.pnlSeparador5.Name = "pnlSeparador5"
        Me.pnlSeparador5.Size = New System.Drawing.Size(4, 232)
        Me.pnlSeparador5.TabIndex = 13
        '
        'pnlAtuador
        '
        Me.pnlAtuador.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlAtuador.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pnlAtuador.AppearanceCaption.Options.UseFont = True
        Me.pnlAtuador.AppearanceCaption.Options.UseForeColor = True
        Me.pnlAtuador.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlAtuador.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlAtuador.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlAtuador.Controls.Add(Me.grdAtuador)
        Me.pnlAtuador.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlAtuador.Location = New System.Drawing.Point(582, 0)
        Me.pnlAtuador.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlAtuador.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlAtuador.Name = "pnlAtuador"
        Me.pnlAtuador.Size = New System.Drawing.Size(190, 232)
        Me.pnlAtuador.TabIndex = 1
        Me.pnlAtuador.Text = "Saídas"
        '
        'grdAtuador
        '
        Me.grdAtuador.DataSource = Me.QryDalredexEventoRetornaVeiculoUltimoEstadoSensorBindingSource
        Me.grdAtuador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAtuador.Location = New System.Drawing.Point(2, 21)
        Me.grdAtuador.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdAtuador.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdAtuador.MainView = Me.grdViewAtuador
        Me.grdAtuador.Name = "grdAtuador"
        Me.grdAtuador.Size = New System.Drawing.Size(186, 209)
        Me.grdAtuador.TabIndex = 3
        Me.grdAtuador.TabStop = False
        Me.grdAtuador.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAtuador})
        '
        'grdViewAtuador
        '
        Me.grdViewAtuador.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewAtuador.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewAtuador.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.FocusedCell.BackColor = System.Drawing.Color.Transparent
        Me.grdViewAtuador.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.grdViewAtuador.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewAtuador.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewAtuador.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewAtuador.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewAtuador.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewAtuador.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewAtuador.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewAtuador.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewAtuador.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewAtuador.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewAtuador.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewAtuador.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewAtuador.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewAtuador.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewAtuador.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewAtuador.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewAtuador.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewAtuador.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewAtuador.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNomeAtuador, Me.colEstado1})
        Me.grdViewAtuador.GridControl = Me.grdAtuador
        Me.grdViewAtuador.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewAtuador.Name = "grdViewAtuador"
        Me.grdViewAtuador.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewAtuador.OptionsBehavior.Editable = False
        Me.grdViewAtuador.OptionsBehavior.ReadOnly = True
        Me.grdViewAtuador.OptionsCustomization.AllowFilter = False
        Me.grdViewAtuador.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewAtuador.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewAtuador.OptionsMenu.EnableColumnMenu = False
        Me.grdViewAtuador.OptionsMenu.EnableFooterMenu = False
        Me.grdViewAtuador.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewAtuador.OptionsPrint.AutoWidth = False
        Me.grdViewAtuador.OptionsPrint.PrintFooter = False
        Me.grdViewAtuador.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewAtuador.OptionsView.ShowGroupedColumns = True
        Me.grdViewAtuador.OptionsView.ShowGroupPanel = False
        Me.grdViewAtuador.OptionsView.ShowIndicator = False
        '
        'colNomeAtuador
        '
        Me.colNomeAtuador.FieldName = "Nome"
        Me.colNomeAtuador.Name = "colNomeAtuador"
        Me.colNomeAtuador.Visible = True
        Me.colNomeAtuador.VisibleIndex = 0
        '
        'colEstado1
        '
        Me.colEstado1.FieldName = "Estado"
        Me.colEstado1.Name = "colEstado1"
        Me.colEstado1.Visible = True
        Me.colEstado1.VisibleIndex = 1
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparador.Location = New System.Drawing.Point(6, 67)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(772, 4)
        Me.pnlSeparador.TabIndex = 12
        '
        'pnlGridPosicao
        '
        Me.pnlGridPosicao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlGridPosicao.Controls.Add(Me.grdPosicao)
        Me.pnlGridPosicao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGridPosicao.Location = New System.Drawing.Point(6, 25)
        Me.pnlGridPosicao.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlGridPosicao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridPosicao.Name = "pnlGridPosicao"
        Me.pnlGridPosicao.Size = New System.Drawing.Size(772, 42)
        Me.pnlGridPosicao.TabIndex = 0
        '
        'grdPosicao
        '
        Me.grdPosicao.DataSource = Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource
        Me.grdPosicao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPosicao.Location = New System.Drawing.Point(2, 2)
        Me.grdPosicao.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdPosicao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdPosicao.MainView = Me.grdViewPosicao
        Me.grdPosicao.Name = "grdPosicao"
        Me.grdPosicao.Size = New System.Drawing.Size(768, 38)
        Me.grdPosicao.TabIndex = 0
        Me.grdPosicao.TabStop = False
        Me.grdPosicao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPosicao})
        '
        'QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource
        '
        Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource.DataMember = "Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicao"
        Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource.DataSource = Me.DsEventoRetornaUltimaPosicao
        '
        'DsEventoRetornaUltimaPosicao
        '
        Me.DsEventoRetornaUltimaPosicao.DataSetName = "dsEventoRetornaUltimaPosicao"
        Me.DsEventoRetornaUltimaPosicao.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewPosicao
        '
        Me.grdViewPosicao.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewPosicao.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewPosicao.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewPosicao.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewPosicao.Appearance.FocusedCell.BackColor = System.Drawing.Color.Transparent
        Me.grdViewPosicao.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewPosicao.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.grdViewPosicao.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewPosicao.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewPosicao.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewPosicao.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewPosicao.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewPosicao.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewPosicao.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewPosicao.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewPosicao.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewPosicao.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewPosicao.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewPosicao.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewPosicao.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewPosicao.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewPosicao.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewPosicao.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewPosicao.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewPosicao.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewPosicao.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewPosicao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewPosicao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colData, Me.colDataGPS, Me.GridColumn1, Me.colSatélites, Me.colSinal, Me.colEndereço, Me.colLatitude, Me.colLongitude, Me.colidUltimaPosicao})
        Me.grdViewPosicao.GridControl = Me.grdPosicao
        Me.grdViewPosicao.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewPosicao.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.grdViewPosicao.Name = "grdViewPosicao"
        Me.grdViewPosicao.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewPosicao.OptionsBehavior.Editable = False
        Me.grdViewPosicao.OptionsBehavior.ReadOnly = True
        Me.grdViewPosicao.OptionsCustomization.AllowFilter = False
        Me.grdViewPosicao.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewPosicao.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewPosicao.OptionsMenu.EnableColumnMenu = False
        Me.grdViewPosicao.OptionsMenu.EnableFooterMenu = False
        Me.grdViewPosicao.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewPosicao.OptionsPrint.AutoWidth = False
        Me.grdViewPosicao.OptionsPrint.PrintFooter = False
        Me.grdViewPosicao.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewPosicao.OptionsView.ShowGroupedColumns = True
        Me.grdViewPosicao.OptionsView.ShowGroupPanel = False
        Me.grdViewPosicao.OptionsView.ShowIndicator = False
        Me.grdViewPosicao.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.None
        Me.grdViewPosicao.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        '
        'colData
        '
        Me.colData.FieldName = "Data"
        Me.colData.Name = "colData"
        Me.colData.Visible = True
        Me.colData.VisibleIndex = 0
        '
        'colDataGPS
        '
        Me.colDataGPS.FieldName = "DataGPS"
        Me.colDataGPS.Name = "colDataGPS"
        Me.colDataGPS.Visible = True
        Me.colDataGPS.VisibleIndex = 1
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "Km/h"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        '
        'colSatélites
        '
        Me.colSatélites.FieldName = "Satélites"
        Me.colSatélites.Name = "colSatélites"
        Me.colSatélites.Visible = True
        Me.colSatélites.VisibleIndex = 3
        '
        'colSinal
        '
        Me.colSinal.FieldName = "Sinal"
        Me.colSinal.Name = "colSinal"
        Me.colSinal.Visible = True
        Me.colSinal.VisibleIndex = 4
        '
        'colEndereço
        '
        Me.colEndereço.FieldName = "Endereço"
        Me.colEndereço.Name = "colEndereço"
        Me.colEndereço.Visible = True
        Me.colEndereço.VisibleIndex = 5
        '
        'colLatitude
        '
        Me.colLatitude.FieldName = "Latitude"
        Me.colLatitude.Name = "colLatitude"
        '
        'colLongitude
        '
        Me.colLongitude.FieldName = "Longitude"
        Me.colLongitude.Name = "colLongitude"
        '
        'colidUltimaPosicao
        '
        Me.colidUltimaPosicao.FieldName = "idUltimaPosicao"
        Me.colidUltimaPosicao.Name = "colidUltimaPosicao"
        '
        'pnlSalvar
        '
        Me.pnlSalvar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSalvar.Controls.Add(Me.lblAssociacaoGR)
        Me.pnlSalvar.Controls.Add(Me.cmdConcluir)
        Me.pnlSalvar.Controls.Add(Me.pnlSeparador3)
        Me.pnlSalvar.Controls.Add(Me.cmdProximoAlerta)
        Me.pnlSalvar.Controls.Add(Me.lblQtdeRestante)
        Me.pnlSalvar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSalvar.Location = New System.Drawing.Point(2, 588)
        Me.pnlSalvar.Name = "pnlSalvar"
        Me.pnlSalvar.Padding = New System.Windows.Forms.Padding(4, 1, 4, 4)
        Me.pnlSalvar.Size = New System.Drawing.Size(792, 29)
        Me.pnlSalvar.TabIndex = 6
        '
        'lblAssociacaoGR
        '
        Me.lblAssociacaoGR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAssociacaoGR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblAssociacaoGR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.lblAssociacaoGR.Location = New System.Drawing.Point(124, 1)
        Me.lblAssociacaoGR.Name = "lblAssociacaoGR"
        Me.lblAssociacaoGR.Size = New System.Drawing.Size(420, 24)
        Me.lblAssociacaoGR.TabIndex = 18
        Me.lblAssociacaoGR.Text = "Associação:"
        Me.lblAssociacaoGR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAssociacaoGR.Visible = False
        '
        'cmdConcluir
        '
        Me.cmdConcluir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdConcluir.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdConcluir.ImageOptions.Image = My.Resources.Resources.task_16x16
        Me.cmdConcluir.Location = New System.Drawing.Point(544, 1)
        Me.cmdConcluir.Name = "cmdConcluir"
        Me.cmdConcluir.Size = New System.Drawing.Size(120, 24)
        Me.cmdConcluir.TabIndex = 4
        Me.cmdConcluir.Text = "Concluir Alerta"
        Me.cmdConcluir.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdConcluir.ToolTipTitle = "Concluir Alerta"
        '
        'pnlSeparador3
        '
        Me.pnlSeparador3.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSeparador3.Location = New System.Drawing.Point(664, 1)
        Me.pnlSeparador3.Name = "pnlSeparador3"
        Me.pnlSeparador3.Size = New System.Drawing.Size(4, 24)
        Me.pnlSeparador3.TabIndex = 14
        '
        'cmdProximoAlerta
        '
        Me.cmdProximoAlerta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdProximoAlerta.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdProximoAlerta.Enabled = False
        Me.cmdProximoAlerta.ImageOptions.Image = My.Resources.Resources.Avancar
        Me.cmdProximoAlerta.Location = New System.Drawing.Point(668, 1)
        Me.cmdProximoAlerta.Name = "cmdProximoAlerta"
        Me.cmdProximoAlerta.Size = New System.Drawing.Size(120, 24)
        Me.cmdProximoAlerta.TabIndex = 5
        Me.cmdProximoAlerta.Text = "Próximo Alerta"
        Me.cmdProximoAlerta.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdProximoAlerta.ToolTipTitle = "Próximo Alerta"
        '
        'lblQtdeRestante
        '
        Me.lblQtdeRestante.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblQtdeRestante.Location = New System.Drawing.Point(4, 1)
        Me.lblQtdeRestante.Name = "lblQtdeRestante"
        Me.lblQtdeRestante.Size = New System.Drawing.Size(120, 24)
        Me.lblQtdeRestante.TabIndex = 20
        Me.lblQtdeRestante.Text = "Alertas Restantes: 0"
        Me.lblQtdeRestante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMenu
        '
        Me.pnlMenu.Controls.Add(Me.navAlertaMensagem)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMenu.Location = New System.Drawing.Point(4, 32)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(180, 619)
        Me.pnlMenu.TabIndex = 12
        '
        'navAlertaMensagem
        '
        Me.navAlertaMensagem.ActiveGroup = Me.navGroupAcao
        Me.navAlertaMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.navAlertaMensagem.DragDropFlags = DevExpress.XtraNavBar.NavBarDragDrop.None
        Me.navAlertaMensagem.ExplorerBarShowGroupButtons = False
        Me.navAlertaMensagem.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.navGroupAcao, Me.navRelatorio, Me.navMapa})
        Me.navAlertaMensagem.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.navRefresh, Me.navSolicitarPosicao, Me.navObservacao, Me.navContato, Me.navEnviarComando, Me.navEnviarMensagem, Me.navVeiculoSinistro, Me.navTrocaStatus, Me.navAuditoria, Me.navTrocaComunicacao, Me.navOSVeiculo, Me.navHistorico, Me.navPosicaoMapa, Me.navAlertaGoogleEarth, Me.navAtualGoogleEarth, Me.navCopiaPosicao, Me.navCopiarEndereco, Me.navImobilizador, Me.navMonitoramentoDedicado, Me.navEspelhaGrupoPR, Me.navContraSenha, Me.navPosicaoLBS})
        Me.navAlertaMensagem.Location = New System.Drawing.Point(0, 0)
        Me.navAlertaMensagem.LookAndFeel.SkinName = "Office 2013"
        Me.navAlertaMensagem.LookAndFeel.UseDefaultLookAndFeel = False
        Me.navAlertaMensagem.Name = "navAlertaMensagem"
        Me.navAlertaMensagem.OptionsNavPane.ExpandedWidth = 180
        Me.navAlertaMensagem.Size = New System.Drawing.Size(180, 619)
        Me.navAlertaMensagem.TabIndex = 14
        '
        'navGroupAcao
        '
        Me.navGroupAcao.Caption = "Ações"
        Me.navGroupAcao.Expanded = True
        Me.navGroupAcao.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsText
        Me.navGroupAcao.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navRefresh), New DevExpress.XtraNavBar.NavBarItemLink(Me.navSolicitarPosicao), New DevExpress.XtraNavBar.NavBarItemLink(Me.navEnviarComando), New DevExpress.XtraNavBar.NavBarItemLink(Me.navEnviarMensagem), New DevExpress.XtraNavBar.NavBarItemLink(Me.navContraSenha), New DevExpress.XtraNavBar.NavBarItemLink(Me.navVeiculoSinistro), New DevExpress.XtraNavBar.NavBarItemLink(Me.navTrocaStatus), New DevExpress.XtraNavBar.NavBarItemLink(Me.navMonitoramentoDedicado), New DevExpress.XtraNavBar.NavBarItemLink(Me.navEspelhaGrupoPR), New DevExpress.XtraNavBar.NavBarItemLink(Me.navPosicaoLBS)})
        Me.navGroupAcao.Name = "navGroupAcao"
        '
        'navRefresh
        '
        Me.navRefresh.Caption = "Atualizar Informações"
        Me.navRefresh.ImageOptions.SmallImage = My.Resources.Resources.Atualizar
        Me.navRefresh.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.navRefresh.Name = "navRefresh"
        '
        'navSolicitarPosicao
        '
        Me.navSolicitarPosicao.Caption = "Solicitar Posição"
        Me.navSolicitarPosicao.ImageOptions.SmallImage = My.Resources.Resources.Incluir
        Me.navSolicitarPosicao.Name = "navSolicitarPosicao"
        '
        'navEnviarComando
        '
        Me.navEnviarComando.Caption = "Enviar Comandos"
        Me.navEnviarComando.ImageOptions.SmallImage = My.Resources.Resources.Bloqueio_Ligado
        Me.navEnviarComando.Name = "navEnviarComando"
        '
        'navEnviarMensagem
        '
        Me.navEnviarMensagem.Caption = "Enviar Mensagem"
        Me.navEnviarMensagem.ImageOptions.SmallImage = My.Resources.Resources.Mensagem
        Me.navEnviarMensagem.Name = "navEnviarMensagem"
        '
        'navContraSenha
        '
        Me.navContraSenha.Caption = "Gerar Contra-Senha"
        Me.navContraSenha.ImageOptions.SmallImage = My.Resources.Resources.Ignicao_Ligada
        Me.navContraSenha.Name = "navContraSenha"
        Me.navContraSenha.Visible = False
        '
        'navVeiculoSinistro
        '
        Me.navVeiculoSinistro.Caption = "Informar Sinistro"
        Me.navVeiculoSinistro.ImageOptions.SmallImage = My.Resources.Resources.Panico_Ligado
        Me.navVeiculoSinistro.Name = "navVeiculoSinistro"
        Me.navVeiculoSinistro.Visible = False
        '
        'navTrocaStatus
        '
        Me.navTrocaStatus.Caption = "Trocar Status do Veículo"
        Me.navTrocaStatus.ImageOptions.SmallImage = My.Resources.Resources.Editar
        Me.navTrocaStatus.Name = "navTrocaStatus"
        Me.navTrocaStatus.Visible = False
        '
        'navMonitoramentoDedicado
        '
        Me.navMonitoramentoDedicado.Caption = "Monitoramento Dedicado"
        Me.navMonitoramentoDedicado.ImageOptions.LargeImage = CType(resources.GetObject("navMonitoramentoDedicado.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.navMonitoramentoDedicado.ImageOptions.SmallImage = CType(resources.GetObject("navMonitoramentoDedicado.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.navMonitoramentoDedicado.Name = "navMonitoramentoDedicado"
        Me.navMonitoramentoDedicado.Visible = False
        '
        'navEspelhaGrupoPR
        '
        Me.navEspelhaGrupoPR.Caption = "Espelhar Pronta Resposta"
        Me.navEspelhaGrupoPR.ImageOptions.LargeImage = CType(resources.GetObject("navEspelhaGrupoPR.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.navEspelhaGrupoPR.ImageOptions.SmallImage = CType(resources.GetObject("navEspelhaGrupoPR.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.navEspelhaGrupoPR.Name = "navEspelhaGrupoPR"
        Me.navEspelhaGrupoPR.Visible = False
        '
        'navPosicaoLBS
        '
        Me.navPosicaoLBS.Caption = "Posição via LBS"
        Me.navPosicaoLBS.ImageOptions.LargeImage = CType(resources.GetObject("navPosicaoLBS.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.navPosicaoLBS.ImageOptions.SmallImage = CType(resources.GetObject("navPosicaoLBS.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.navPosicaoLBS.Name = "navPosicaoLBS"
        Me.navPosicaoLBS.Visible = False
        '
        'navRelatorio
        '
        Me.navRelatorio.Caption = "Relatórios"
        Me.navRelatorio.Expanded = True
        Me.navRelatorio.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsText
        Me.navRelatorio.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navObservacao), New DevExpress.XtraNavBar.NavBarItemLink(Me.navContato), New DevExpress.XtraNavBar.NavBarItemLink(Me.navAuditoria), New DevExpress.XtraNavBar.NavBarItemLink(Me.navTrocaComunicacao), New DevExpress.XtraNavBar.NavBarItemLink(Me.navOSVeiculo), New DevExpress.XtraNavBar.NavBarItemLink(Me.navHistorico), New DevExpress.XtraNavBar.NavBarItemLink(Me.navImobilizador)})
        Me.navRelatorio.Name = "navRelatorio"
        '
        'navObservacao
        '
        Me.navObservacao.Caption = "Observações"
        Me.navObservacao.ImageOptions.SmallImage = My.Resources.Resources.Sem_Mensagem
        Me.navObservacao.Name = "navObservacao"
        Me.navObservacao.Visible = False
        '
        'navContato
        '
        Me.navContato.Caption = "Contatos"
        Me.navContato.ImageOptions.LargeImage = CType(resources.GetObject("navContato.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.navContato.ImageOptions.SmallImage = CType(resources.GetObject("navContato.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.navContato.Name = "navContato"
        '
        'navAuditoria
        '
        Me.navAuditoria.Caption = "Auditoria"
        Me.navAuditoria.ImageOptions.SmallImage = My.Resources.Resources.task_16x16
        Me.navAuditoria.Name = "navAuditoria"
        '
        'navTrocaComunicacao
        '
        Me.navTrocaComunicacao.Caption = "Troca de Comunicação"
        Me.navTrocaComunicacao.ImageOptions.SmallImage = My.Resources.Resources.ganttview_16x16
        Me.navTrocaComunicacao.Name = "navTrocaComunicacao"
        Me.navTrocaComunicacao.Visible = False
        '
        'navOSVeiculo
        '
        Me.navOSVeiculo.Caption = "Ordens de Serviço"
        Me.navOSVeiculo.ImageOptions.SmallImage = My.Resources.Resources.Revisao
        Me.navOSVeiculo.Name = "navOSVeiculo"
        Me.navOSVeiculo.Visible = False
        '
        'navHistorico
        '
        Me.navHistorico.Caption = "Histórico de Posição"
        Me.navHistorico.ImageOptions.LargeImage = CType(resources.GetObject("navHistorico.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.navHistorico.ImageOptions.SmallImage = CType(resources.GetObject("navHistorico.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.navHistorico.Name = "navHistorico"
        '
        'navImobilizador
        '
        Me.navImobilizador.Caption = "Histórico de Imobilização"
        Me.navImobilizador.ImageOptions.LargeImage = CType(resources.GetObject("navImobilizador.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.navImobilizador.ImageOptions.SmallImage = My.Resources.Resources.Bloqueio_Grid_Ligado
        Me.navImobilizador.Name = "navImobilizador"
        Me.navImobilizador.Visible = False
        '
        'navMapa
        '
        Me.navMapa.Caption = "Posição"
        Me.navMapa.Expanded = True
        Me.navMapa.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsText
        Me.navMapa.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navPosicaoMapa), New DevExpress.XtraNavBar.NavBarItemLink(Me.navAlertaGoogleEarth), New DevExpress.XtraNavBar.NavBarItemLink(Me.navAtualGoogleEarth), New DevExpress.XtraNavBar.NavBarItemLink(Me.navCopiaPosicao), New DevExpress.XtraNavBar.NavBarItemLink(Me.navCopiarEndereco)})
        Me.navMapa.Name = "navMapa"
        '
        'navPosicaoMapa
        '
        Me.navPosicaoMapa.Caption = "Ver no Mapa"
        Me.navPosicaoMapa.ImageOptions.SmallImage = My.Resources.Resources.Mapa_Selecionado
        Me.navPosicaoMapa.Name = "navPosicaoMapa"
        '
        'navAlertaGoogleEarth
        '
        Me.navAlertaGoogleEarth.AllowHtmlString = DevExpress.Utils.DefaultBoolean.[True]
        Me.navAlertaGoogleEarth.Caption = "Alerta no Google Earth"
        Me.navAlertaGoogleEarth.ImageOptions.SmallImage = My.Resources.Resources.Alerta_Ligado
        Me.navAlertaGoogleEarth.Name = "navAlertaGoogleEarth"
        '
        'navAtualGoogleEarth
        '
        Me.navAtualGoogleEarth.Caption = "Posição no Google Earth"
        Me.navAtualGoogleEarth.ImageOptions.SmallImage = My.Resources.Resources.GoogleEarth
        Me.navAtualGoogleEarth.Name = "navAtualGoogleEarth"
        '
        'navCopiaPosicao
        '
        Me.navCopiaPosicao.Caption = "Copiar Coordenadas"
        Me.navCopiaPosicao.ImageOptions.LargeImage = CType(resources.GetObject("navCopiaPosicao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.navCopiaPosicao.ImageOptions.SmallImage = CType(resources.GetObject("navCopiaPosicao.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.navCopiaPosicao.Name = "navCopiaPosicao"
        '
        'navCopiarEndereco
        '
        Me.navCopiarEndereco.Caption = "Copiar Endereço"
        Me.navCopiarEndereco.ImageOptions.LargeImage = CType(resources.GetObject("navCopiarEndereco.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.navCopiarEndereco.ImageOptions.SmallImage = CType(resources.GetObject("navCopiarEndereco.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.navCopiarEndereco.Name = "navCopiarEndereco"
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Controls.Add(Me.pnlMotivo)
        Me.pnlBotoes.Controls.Add(Me.pnlTempo)
        Me.pnlBotoes.Controls.Add(Me.pnlFinanceiro)
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotoes.Location = New System.Drawing.Point(4, 0)
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Padding = New System.Windows.Forms.Padding(180, 0, 0, 0)
        Me.pnlBotoes.Size = New System.Drawing.Size(976, 32)
        Me.pnlBotoes.TabIndex = 1
        '
        'pnlMotivo
        '
        Me.pnlMotivo.Controls.Add(Me.Label3)
        Me.pnlMotivo.Controls.Add(Me.lblMotivo)
        Me.pnlMotivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMotivo.Location = New System.Drawing.Point(180, 0)
        Me.pnlMotivo.Name = "pnlMotivo"
        Me.pnlMotivo.Size = New System.Drawing.Size(588, 32)
        Me.pnlMotivo.TabIndex = 10
        Me.pnlMotivo.Visible = False
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(588, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Motivo do Alerta"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMotivo
        '
        Me.lblMotivo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMotivo.Location = New System.Drawing.Point(0, 16)
        Me.lblMotivo.Name = "lblMotivo"
        Me.lblMotivo.Size = New System.Drawing.Size(588, 16)
        Me.lblMotivo.TabIndex = 6
        Me.lblMotivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTempo
        '
        Me.pnlTempo.Controls.Add(Me.Label2)
        Me.pnlTempo.Controls.Add(Me.lblTempo)
        Me.pnlTempo.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlTempo.Location = New System.Drawing.Point(768, 0)
        Me.pnlTempo.Name = "pnlTempo"
        Me.pnlTempo.Size = New System.Drawing.Size(104, 32)
        Me.pnlTempo.TabIndex = 9
        Me.pnlTempo.Visible = False
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Tempo do Alerta"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTempo
        '
        Me.lblTempo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTempo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTempo.Location = New System.Drawing.Point(0, 16)
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(104, 16)
        Me.lblTempo.TabIndex = 7
        Me.lblTempo.Text = "44d 44h 44m 44s"
        Me.lblTempo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTempo.Visible = False
        '
        'pnlFinanceiro
        '
        Me.pnlFinanceiro.Controls.Add(Me.Label1)
        Me.pnlFinanceiro.Controls.Add(Me.lblFinanceiro)
        Me.pnlFinanceiro.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlFinanceiro.Location = New System.Drawing.Point(872, 0)
        Me.pnlFinanceiro.Name = "pnlFinanceiro"
        Me.pnlFinanceiro.Size = New System.Drawing.Size(104, 32)
        Me.pnlFinanceiro.TabIndex = 8
        Me.pnlFinanceiro.Visible = False
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Situação Financeira"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFinanceiro
        '
        Me.lblFinanceiro.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblFinanceiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinanceiro.ForeColor = System.Drawing.Color.Green
        Me.lblFinanceiro.Location = New System.Drawing.Point(0, 16)
        Me.lblFinanceiro.Name = "lblFinanceiro"
        Me.lblFinanceiro.Size = New System.Drawing.Size(104, 16)
        Me.lblFinanceiro.TabIndex = 8
        Me.lblFinanceiro.Text = "Desbloqueado"
        Me.lblFinanceiro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QryDalredexEventoRetornaDadosEventoBindingSource
        '
        Me.QryDalredexEventoRetornaDadosEventoBindingSource.DataMember = "Qry_Dalredex_Evento_RetornaDadosEvento"
        Me.QryDalredexEventoRetornaDadosEventoBindingSource.DataSource = Me.DsEventoRetornaDadosEvento
        '
        'DsEventoRetornaDadosEvento
        '
        Me.DsEventoRetornaDadosEvento.DataSetName = "dsEventoRetornaDadosEvento"
        Me.DsEventoRetornaDadosEvento.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Controls.Add(Me.lblData)
        Me.pnlTopo.Controls.Add(Me.lblAlerta)
        Me.pnlTopo.Controls.Add(Me.lblStatus)
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(984, 30)
        Me.pnlTopo.TabIndex = 33
        '
        'lblData
        '
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData.ForeColor = System.Drawing.Color.White
        Me.lblData.Location = New System.Drawing.Point(184, 8)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(168, 14)
        Me.lblData.TabIndex = 5
        Me.lblData.Text = "Data:"
        '
        'lblAlerta
        '
        Me.lblAlerta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlerta.ForeColor = System.Drawing.Color.White
        Me.lblAlerta.Location = New System.Drawing.Point(356, 8)
        Me.lblAlerta.Name = "lblAlerta"
        Me.lblAlerta.Size = New System.Drawing.Size(472, 14)
        Me.lblAlerta.TabIndex = 3
        Me.lblAlerta.Text = "Alerta:"
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.White
        Me.lblStatus.Location = New System.Drawing.Point(836, 8)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(140, 14)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Qry_Dalredex_Evento_RetornaDadosVeiculoTableAdapter
        '
        Me.Qry_Dalredex_Evento_RetornaDadosVeiculoTableAdapter.ClearBeforeFill = True
        '
        'Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter
        '
        Me.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter.ClearBeforeFill = True
        '
        'Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorTableAdapter
        '
        Me.Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorTableAdapter.ClearBeforeFill = True
        '
        'Qry_Dalredex_Evento_RetornaDadosEventoTableAdapter
        '
        Me.Qry_Dalredex_Evento_RetornaDadosEventoTableAdapter.ClearBeforeFill = True
        '
        'Qry_Dalredex_Evento_RetornaCamposMensagemTableAdapter
        '
        Me.Qry_Dalredex_Evento_RetornaCamposMensagemTableAdapter.ClearBeforeFill = True
        '
        'ttpEventoMensagem
        '
        Me.ttpEventoMensagem.IsBalloon = True
        '
        'bgwPosicao
        '
        Me.bgwPosicao.WorkerSupportsCancellation = True
        '
        'bgwVeiculo
        '
        Me.bgwVeiculo.WorkerSupportsCancellation = True
        '
        'bgwSensores
        '
        Me.bgwSensores.WorkerSupportsCancellation = True
        '
        'bgwAtuadores
        '
        Me.bgwAtuadores.WorkerSupportsCancellation = True
        '
        'bgwMensagem_Procedimento
        '
        Me.bgwMensagem_Procedimento.WorkerSupportsCancellation = True
        '
        'bgwDadosEvento
        '
        Me.bgwDadosEvento.WorkerSupportsCancellation = True
        '
        'Qry_Dalredex_Evento_RetornaProcedimentoAlertaTableAdapter
        '
        Me.Qry_Dalredex_Evento_RetornaProcedimentoAlertaTableAdapter.ClearBeforeFill = True
        '
        'tmrTempo
        '
        Me.tmrTempo.Interval = 1000
        '
        'frmEventoMensagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmEventoMensagem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmEventoMensagem"
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.pnlFundoEventoMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundoEventoMensagem.ResumeLayout(False)
        CType(Me.tabAlertaMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAlertaMapa.ResumeLayout(False)
        Me.tpMapa.ResumeLayout(False)
        CType(Me.pnlFundoMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundoMapa.ResumeLayout(False)
        CType(Me.pnlMostraInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMostraInfo.ResumeLayout(False)
        CType(Me.chkMostraInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wvMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTopoVoltarMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopoVoltarMapa.ResumeLayout(False)
        Me.tpAlerta.ResumeLayout(False)
        CType(Me.tabCAlertaMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCAlertaMensagem.ResumeLayout(False)
        Me.tpDadosAlerta.ResumeLayout(False)
        CType(Me.pnlFundoDadosAlerta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundoDadosAlerta.ResumeLayout(False)
        CType(Me.gcObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcObservacao.ResumeLayout(False)
        CType(Me.pnlSalvaObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSalvaObservacao.ResumeLayout(False)
        CType(Me.txtHistoricoObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBotaoObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBotaoObservacao.ResumeLayout(False)
        CType(Me.pnlSeparador6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeparador6.ResumeLayout(False)
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcProcedimentosAnalise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcProcedimentosAnalise.ResumeLayout(False)
        CType(Me.grdProcedimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexEventoRetornaProcedimentoAlertaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsEvtRetornaProcedimentoAlerta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProcedimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnResponder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDadosMensagem.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpEnviarMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEnviarMensagem.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.txtMensagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMensagem.ResumeLayout(False)
        CType(Me.grdMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexEventoRetornaCamposMensagemBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsEvtRetornaCamposMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPosicao.ResumeLayout(False)
        CType(Me.pnlSensorAtuador, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSensorAtuador.ResumeLayout(False)
        CType(Me.pnlVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVeiculo.ResumeLayout(False)
        CType(Me.grdDadosVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexEventoRetornaDadosVeiculoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsEventoRetornaDadosVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSensor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSensor.ResumeLayout(False)
        CType(Me.grdSensor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexEventoRetornaVeiculoUltimoEstadoSensorBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsEventoRetornaEstadoSensor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSensor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAtuador, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAtuador.ResumeLayout(False)
        CType(Me.grdAtuador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewAtuador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGridPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridPosicao.ResumeLayout(False)
        CType(Me.grdPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsEventoRetornaUltimaPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSalvar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSalvar.ResumeLayout(False)
        Me.pnlMenu.ResumeLayout(False)
        CType(Me.navAlertaMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBotoes.ResumeLayout(False)
        Me.pnlMotivo.ResumeLayout(False)
        Me.pnlTempo.ResumeLayout(False)
        Me.pnlFinanceiro.ResumeLayout(False)
        CType(Me.QryDalredexEventoRetornaDadosEventoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsEventoRetornaDadosEvento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
