Partial Class frmPGR
    Inherits frmMatrizCadastro

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPGR))
        Me.DsCadPGRGridPrincipal = New Dalredex.dsCadPGRGridPrincipal()
        Me.QryDalredexCadastroPGRRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_PGR_RetornaGridTableAdapter = New Dalredex.dsCadPGRGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_PGR_RetornaGridTableAdapter()
        Me.pnlGridItensPGR = New DevExpress.XtraEditors.PanelControl()
        Me.tabItensPGR = New DevExpress.XtraTab.XtraTabControl()
        Me.tabVeiculoPGR = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlBordaGridVeiculo = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridVeiculoPGR = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroPGRRetornaVeiculosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadPGRRetornaVeiculos = New Dalredex.dsCadPGRRetornaVeiculos()
        Me.grdViewVeiculoPGR = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClienteVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFrota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMarca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparadorVeiculo = New System.Windows.Forms.Panel()
        Me.pnlVeiculoPGR = New DevExpress.XtraEditors.PanelControl()
        Me.cmdExcluirVeiculo = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdIncluirVeiculo = New DevExpress.XtraEditors.SimpleButton()
        Me.tabMotoristaPGR = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlBordaGridMotorista = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridMotoristaPGR = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroPGRRetornaMotoristasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadPGRRetornaMotoristas = New Dalredex.dsCadPGRRetornaMotoristas()
        Me.grdViewMotoristaPGR = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNome1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMatrícula = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNível = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCPF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidMotorista = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparadorMotorista = New System.Windows.Forms.Panel()
        Me.pnlMotoristaPGR = New DevExpress.XtraEditors.PanelControl()
        Me.cmdExcluirMotorista = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNovoMotorista = New DevExpress.XtraEditors.SimpleButton()
        Me.tabMensagemPGR = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlBordaGridMensagem = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridMensagemPGR = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroPGRRetornaMensagensBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadPGRRetornaMensagens = New Dalredex.dsCadPGRRetornaMensagens()
        Me.grdViewMensagemPGR = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMensagem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescrição1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGrupoOrigem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGrupoDestino = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSentido = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colÍndice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidMensagem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparadorMensagem = New System.Windows.Forms.Panel()
        Me.pnlMensagemPGR = New DevExpress.XtraEditors.PanelControl()
        Me.cmdMoverAbaixo = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdMoverAcima = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExcluirMensagem = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNovaMensagem = New DevExpress.XtraEditors.SimpleButton()
        Me.tabCercaPGR = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlBordaGridCercaEletronica = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridCercaPGR = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroPGRRetornaCercasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadPGRRetornaCercas = New Dalredex.dsCadPGRRetornaCercas()
        Me.grdViewCercaPGR = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDescrição2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoEntrar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoSair = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarAlerta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuração = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidCerca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparadorCercaEletronica = New System.Windows.Forms.Panel()
        Me.pnlCercaEletronicaPGR = New DevExpress.XtraEditors.PanelControl()
        Me.cmdExcluirCerca = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNovaCerca = New DevExpress.XtraEditors.SimpleButton()
        Me.tabSensorPGR = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlBordaGridSensor = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridSensorPGR = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroPGRRetornaSensoresBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadPGRRetornaSensor = New Dalredex.dsCadPGRRetornaSensor()
        Me.grdViewSensorPGR = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSensor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoLigar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoDesligar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeInício1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarAlerta1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuração1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeFim1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidAlertaSensor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdExcluirSensor = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNovoSensor = New DevExpress.XtraEditors.SimpleButton()
        Me.tabVelocidadePGR = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlBordaGridVelocidade = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridVelocidadePGR = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroPGRRetornaVelocidadesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadPGRRetornaVelocidades = New Dalredex.dsCadPGRRetornaVelocidades()
        Me.grdViewVelocidadePGR = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colVelocidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeInício2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarAlerta2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuração2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeFim2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidAlertaVelocidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdExcluirVelocidade = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNovoVelocidade = New DevExpress.XtraEditors.SimpleButton()
        Me.tabTemperatura = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridTemperaturaPGR = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroPGRRetornaTemperaturasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadPGRRetornaTemperaturas = New Dalredex.DsCadPGRRetornaTemperaturas()
        Me.grdViewTemperaturaPGR = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeInício = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarAlerta3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuração3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeFim3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidAlertaTemperatura = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdExcluirTemperatura = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNovoTemperatura = New DevExpress.XtraEditors.SimpleButton()
        Me.tbAlertasPGR = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlGridAlertas = New DevExpress.XtraEditors.PanelControl()
        Me.cmbComportamentoCerca = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblComportamentoCerca = New DevExpress.XtraEditors.LabelControl()
        Me.lblAlertaPerdaGPS = New DevExpress.XtraEditors.LabelControl()
        Me.tsPerdaGPS = New DevExpress.XtraEditors.ToggleSwitch()
        Me.lblTempo = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblAlerta = New DevExpress.XtraEditors.LabelControl()
        Me.lblAlertaBloqueioMotivo = New DevExpress.XtraEditors.LabelControl()
        Me.lblAlertaTempoOcioso = New DevExpress.XtraEditors.LabelControl()
        Me.lblAlertaTempoParado = New DevExpress.XtraEditors.LabelControl()
        Me.tedTempoOcioso = New DevExpress.XtraEditors.TimeEdit()
        Me.tedTempoParado = New DevExpress.XtraEditors.TimeEdit()
        Me.tsAlertaOcioso = New DevExpress.XtraEditors.ToggleSwitch()
        Me.tsAlertaParado = New DevExpress.XtraEditors.ToggleSwitch()
        Me.tsBloqueioMotivo = New DevExpress.XtraEditors.ToggleSwitch()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PnlTopoAlertas = New DevExpress.XtraEditors.PanelControl()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlDadoCadastro = New DevExpress.XtraEditors.PanelControl()
        Me.txtDescricao = New DevExpress.XtraEditors.MemoEdit()
        Me.lblDescricao = New System.Windows.Forms.Label()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.Qry_Dalredex_Cadastro_PGR_RetornaVeiculosTableAdapter = New Dalredex.dsCadPGRRetornaVeiculosTableAdapters.Qry_Dalredex_Cadastro_PGR_RetornaVeiculosTableAdapter()
        Me.bgwGridVeiculo = New System.ComponentModel.BackgroundWorker()
        Me.Qry_Dalredex_Cadastro_PGR_RetornaMensagensTableAdapter = New Dalredex.dsCadPGRRetornaMensagensTableAdapters.Qry_Dalredex_Cadastro_PGR_RetornaMensagensTableAdapter()
        Me.bgwGridMensagem = New System.ComponentModel.BackgroundWorker()
        Me.bgwGridMotorista = New System.ComponentModel.BackgroundWorker()
        Me.Qry_Dalredex_Cadastro_PGR_RetornaMotoristasTableAdapter = New Dalredex.dsCadPGRRetornaMotoristasTableAdapters.Qry_Dalredex_Cadastro_PGR_RetornaMotoristasTableAdapter()
        Me.Qry_Dalredex_Cadastro_PGR_RetornaCercasTableAdapter = New Dalredex.dsCadPGRRetornaCercasTableAdapters.Qry_Dalredex_Cadastro_PGR_RetornaCercasTableAdapter()
        Me.bgwGridCerca = New System.ComponentModel.BackgroundWorker()
        Me.Qry_Dalredex_Cadastro_PGR_RetornaVelocidadesTableAdapter = New Dalredex.dsCadPGRRetornaVelocidadesTableAdapters.Qry_Dalredex_Cadastro_PGR_RetornaVelocidadesTableAdapter()
        Me.bgwGridSensor = New System.ComponentModel.BackgroundWorker()
        Me.bgwGridVelocidade = New System.ComponentModel.BackgroundWorker()
        Me.Qry_Dalredex_Cadastro_PGR_RetornaSensoresTableAdapter = New Dalredex.dsCadPGRRetornaSensorTableAdapters.Qry_Dalredex_Cadastro_PGR_RetornaSensoresTableAdapter()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescrição = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVeículos = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMotoristas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMensagens = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCercasEletrônicas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAlertasdeSensores = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAlertasdeVelocidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Qry_Dalredex_Cadastro_PGR_RetornaTemperaturasTableAdapter = New Dalredex.DsCadPGRRetornaTemperaturasTableAdapters.Qry_Dalredex_Cadastro_PGR_RetornaTemperaturasTableAdapter()
        Me.bgwGridTemperatura = New System.ComponentModel.BackgroundWorker()
        Me.colAlertasdeTemperatura = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.tabCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCadastro.SuspendLayout()
        Me.tabGrid.SuspendLayout()
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContainerDados.SuspendLayout()
        CType(Me.grpDadosCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDadosCadastro.SuspendLayout()
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadPGRGridPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroPGRRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGridItensPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridItensPGR.SuspendLayout()
        CType(Me.tabItensPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabItensPGR.SuspendLayout()
        Me.tabVeiculoPGR.SuspendLayout()
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridVeiculo.SuspendLayout()
        CType(Me.grdGridVeiculoPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroPGRRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadPGRRetornaVeiculos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewVeiculoPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlVeiculoPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlVeiculoPGR.SuspendLayout()
        Me.tabMotoristaPGR.SuspendLayout()
        CType(Me.pnlBordaGridMotorista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridMotorista.SuspendLayout()
        CType(Me.grdGridMotoristaPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroPGRRetornaMotoristasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadPGRRetornaMotoristas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewMotoristaPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMotoristaPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMotoristaPGR.SuspendLayout()
        Me.tabMensagemPGR.SuspendLayout()
        CType(Me.pnlBordaGridMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridMensagem.SuspendLayout()
        CType(Me.grdGridMensagemPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroPGRRetornaMensagensBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadPGRRetornaMensagens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewMensagemPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMensagemPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMensagemPGR.SuspendLayout()
        Me.tabCercaPGR.SuspendLayout()
        CType(Me.pnlBordaGridCercaEletronica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridCercaEletronica.SuspendLayout()
        CType(Me.grdGridCercaPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroPGRRetornaCercasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadPGRRetornaCercas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCercaPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlCercaEletronicaPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCercaEletronicaPGR.SuspendLayout()
        Me.tabSensorPGR.SuspendLayout()
        CType(Me.pnlBordaGridSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridSensor.SuspendLayout()
        CType(Me.grdGridSensorPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroPGRRetornaSensoresBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadPGRRetornaSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSensorPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.tabVelocidadePGR.SuspendLayout()
        CType(Me.pnlBordaGridVelocidade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridVelocidade.SuspendLayout()
        CType(Me.grdGridVelocidadePGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroPGRRetornaVelocidadesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadPGRRetornaVelocidades, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewVelocidadePGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.tabTemperatura.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.grdGridTemperaturaPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroPGRRetornaTemperaturasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadPGRRetornaTemperaturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTemperaturaPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.tbAlertasPGR.SuspendLayout()
        CType(Me.pnlGridAlertas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridAlertas.SuspendLayout()
        CType(Me.cmbComportamentoCerca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsPerdaGPS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tedTempoOcioso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tedTempoParado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsAlertaOcioso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsAlertaParado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsBloqueioMotivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlTopoAlertas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDadoCadastro.SuspendLayout()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabCadastro
        '
        Me.tabCadastro.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.tabCadastro.Appearance.Options.UseBackColor = True
        Me.tabCadastro.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabCadastro.SelectedTabPage = Me.tabDadosCadastro
        '
        'tabGrid
        '
        Me.tabGrid.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tabGrid.Appearance.PageClient.Options.UseBackColor = True
        '
        'ttpMatrizCadastro
        '
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Exemplo Sistemas")
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da Exemplo Sistemas")
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.ImageOptions.Image = CType(resources.GetObject("cmdAtualizar.ImageOptions.Image"), System.Drawing.Image)
        '
        'cmdNovoRegistro
        '
        Me.cmdNovoRegistro.ImageOptions.Image = CType(resources.GetObject("cmdNovoRegistro.ImageOptions.Image"), System.Drawing.Image)
        '
        'pnlContainerDados
        '
        Me.pnlContainerDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlContainerDados.Controls.Add(Me.pnlGridItensPGR)
        Me.pnlContainerDados.Controls.Add(Me.pnlSeparador)
        Me.pnlContainerDados.Controls.Add(Me.pnlDadoCadastro)
        Me.pnlContainerDados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlContainerDados.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlContainerDados.Padding = New System.Windows.Forms.Padding(0)
        '
        'grpDadosCadastro
        '
        Me.grpDadosCadastro.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grpDadosCadastro.Appearance.Options.UseBackColor = True
        Me.grpDadosCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpDadosCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroPGRRetornaGridBindingSource
        Me.grdCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdCadastro.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnEditar, Me.btnExcluir})
        '
        'grdRegistro
        '
        Me.grdRegistro.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdRegistro.Appearance.Empty.Options.UseBackColor = True
        Me.grdRegistro.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdRegistro.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdRegistro.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdRegistro.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdRegistro.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdRegistro.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdRegistro.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdRegistro.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdRegistro.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdRegistro.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdRegistro.Appearance.GroupPanel.Options.UseFont = True
        Me.grdRegistro.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdRegistro.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdRegistro.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdRegistro.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdRegistro.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdRegistro.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdRegistro.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdRegistro.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdRegistro.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdRegistro.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdRegistro.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente, Me.colNome, Me.colDescrição, Me.colVeículos, Me.colMotoristas, Me.colMensagens, Me.colCercasEletrônicas, Me.colAlertasdeSensores, Me.colAlertasdeVelocidade, Me.colAlertasdeTemperatura, Me.colidSistema})
        Me.grdRegistro.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdRegistro.OptionsBehavior.ReadOnly = True
        Me.grdRegistro.OptionsCustomization.AllowFilter = False
        Me.grdRegistro.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdRegistro.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdRegistro.OptionsFind.AllowFindPanel = False
        Me.grdRegistro.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdRegistro.OptionsMenu.EnableColumnMenu = False
        Me.grdRegistro.OptionsMenu.EnableFooterMenu = False
        Me.grdRegistro.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdRegistro.OptionsPrint.AutoWidth = False
        Me.grdRegistro.OptionsPrint.PrintFooter = False
        Me.grdRegistro.OptionsView.EnableAppearanceEvenRow = True
        Me.grdRegistro.OptionsView.ShowAutoFilterRow = True
        Me.grdRegistro.OptionsView.ShowFooter = True
        Me.grdRegistro.OptionsView.ShowGroupedColumns = True
        Me.grdRegistro.OptionsView.ShowIndicator = False
        '
        'btnEditar
        '
        Me.btnEditar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnEditar.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnExcluir
        '
        Me.btnExcluir.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnExcluir.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'cmdCopiarCadastro
        '
        Me.cmdCopiarCadastro.ImageOptions.Image = CType(resources.GetObject("cmdCopiarCadastro.ImageOptions.Image"), System.Drawing.Image)
        '
        'DsCadPGRGridPrincipal
        '
        Me.DsCadPGRGridPrincipal.DataSetName = "dsCadPGRGridPrincipal"
        Me.DsCadPGRGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroPGRRetornaGridBindingSource
        '
        Me.QryDalredexCadastroPGRRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_PGR_RetornaGrid"
        Me.QryDalredexCadastroPGRRetornaGridBindingSource.DataSource = Me.DsCadPGRGridPrincipal
        '
        'Qry_Dalredex_Cadastro_PGR_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_PGR_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'pnlGridItensPGR
        '
        Me.pnlGridItensPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlGridItensPGR.Controls.Add(Me.tabItensPGR)
        Me.pnlGridItensPGR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridItensPGR.Location = New System.Drawing.Point(284, 0)
        Me.pnlGridItensPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlGridItensPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridItensPGR.Name = "pnlGridItensPGR"
        Me.pnlGridItensPGR.Padding = New System.Windows.Forms.Padding(4, 4, 0, 0)
        Me.pnlGridItensPGR.Size = New System.Drawing.Size(680, 563)
        Me.pnlGridItensPGR.TabIndex = 2
        '
        'tabItensPGR
        '
        Me.tabItensPGR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabItensPGR.Location = New System.Drawing.Point(6, 6)
        Me.tabItensPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tabItensPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabItensPGR.Name = "tabItensPGR"
        Me.tabItensPGR.SelectedTabPage = Me.tabVeiculoPGR
        Me.tabItensPGR.Size = New System.Drawing.Size(672, 555)
        Me.tabItensPGR.TabIndex = 1
        Me.tabItensPGR.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabVeiculoPGR, Me.tabMotoristaPGR, Me.tabMensagemPGR, Me.tabCercaPGR, Me.tabSensorPGR, Me.tabVelocidadePGR, Me.tabTemperatura, Me.tbAlertasPGR})
        '
        'tabVeiculoPGR
        '
        Me.tabVeiculoPGR.Controls.Add(Me.pnlBordaGridVeiculo)
        Me.tabVeiculoPGR.Controls.Add(Me.pnlSeparadorVeiculo)
        Me.tabVeiculoPGR.Controls.Add(Me.pnlVeiculoPGR)
        Me.tabVeiculoPGR.Name = "tabVeiculoPGR"
        Me.tabVeiculoPGR.Padding = New System.Windows.Forms.Padding(4)
        Me.tabVeiculoPGR.Size = New System.Drawing.Size(666, 527)
        Me.tabVeiculoPGR.Text = "Veículos"
        '
        'pnlBordaGridVeiculo
        '
        Me.pnlBordaGridVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridVeiculo.Controls.Add(Me.grdGridVeiculoPGR)
        Me.pnlBordaGridVeiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridVeiculo.Location = New System.Drawing.Point(4, 48)
        Me.pnlBordaGridVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridVeiculo.Name = "pnlBordaGridVeiculo"
        Me.pnlBordaGridVeiculo.Size = New System.Drawing.Size(658, 475)
        Me.pnlBordaGridVeiculo.TabIndex = 2
        '
        'grdGridVeiculoPGR
        '
        Me.grdGridVeiculoPGR.DataSource = Me.QryDalredexCadastroPGRRetornaVeiculosBindingSource
        Me.grdGridVeiculoPGR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridVeiculoPGR.Location = New System.Drawing.Point(2, 2)
        Me.grdGridVeiculoPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridVeiculoPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridVeiculoPGR.MainView = Me.grdViewVeiculoPGR
        Me.grdGridVeiculoPGR.Name = "grdGridVeiculoPGR"
        Me.grdGridVeiculoPGR.Size = New System.Drawing.Size(654, 471)
        Me.grdGridVeiculoPGR.TabIndex = 0
        Me.grdGridVeiculoPGR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewVeiculoPGR})
        '
        'QryDalredexCadastroPGRRetornaVeiculosBindingSource
        '
        Me.QryDalredexCadastroPGRRetornaVeiculosBindingSource.DataMember = "Qry_Dalredex_Cadastro_PGR_RetornaVeiculos"
        Me.QryDalredexCadastroPGRRetornaVeiculosBindingSource.DataSource = Me.DsCadPGRRetornaVeiculos
        '
        'DsCadPGRRetornaVeiculos
        '
        Me.DsCadPGRRetornaVeiculos.DataSetName = "dsCadPGRRetornaVeiculos"
        Me.DsCadPGRRetornaVeiculos.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewVeiculoPGR
        '
        Me.grdViewVeiculoPGR.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewVeiculoPGR.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewVeiculoPGR.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewVeiculoPGR.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewVeiculoPGR.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoPGR.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewVeiculoPGR.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoPGR.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewVeiculoPGR.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewVeiculoPGR.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewVeiculoPGR.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewVeiculoPGR.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewVeiculoPGR.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewVeiculoPGR.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewVeiculoPGR.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewVeiculoPGR.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewVeiculoPGR.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewVeiculoPGR.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewVeiculoPGR.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewVeiculoPGR.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewVeiculoPGR.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoPGR.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewVeiculoPGR.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoPGR.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewVeiculoPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewVeiculoPGR.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClienteVeiculo, Me.colFrota, Me.colPlaca, Me.colMarca, Me.colModelo, Me.colCor, Me.colidVeiculo})
        Me.grdViewVeiculoPGR.GridControl = Me.grdGridVeiculoPGR
        Me.grdViewVeiculoPGR.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewVeiculoPGR.Name = "grdViewVeiculoPGR"
        Me.grdViewVeiculoPGR.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewVeiculoPGR.OptionsBehavior.ReadOnly = True
        Me.grdViewVeiculoPGR.OptionsCustomization.AllowFilter = False
        Me.grdViewVeiculoPGR.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewVeiculoPGR.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewVeiculoPGR.OptionsFind.AllowFindPanel = False
        Me.grdViewVeiculoPGR.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewVeiculoPGR.OptionsMenu.EnableColumnMenu = False
        Me.grdViewVeiculoPGR.OptionsMenu.EnableFooterMenu = False
        Me.grdViewVeiculoPGR.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewVeiculoPGR.OptionsPrint.AutoWidth = False
        Me.grdViewVeiculoPGR.OptionsPrint.PrintFooter = False
        Me.grdViewVeiculoPGR.OptionsSelection.MultiSelect = True
        Me.grdViewVeiculoPGR.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewVeiculoPGR.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewVeiculoPGR.OptionsView.ShowAutoFilterRow = True
        Me.grdViewVeiculoPGR.OptionsView.ShowFooter = True
        Me.grdViewVeiculoPGR.OptionsView.ShowGroupedColumns = True
        Me.grdViewVeiculoPGR.OptionsView.ShowIndicator = False
        '
        'colClienteVeiculo
        '
        Me.colClienteVeiculo.Caption = "Cliente"
        Me.colClienteVeiculo.FieldName = "Cliente"
        Me.colClienteVeiculo.Name = "colClienteVeiculo"
        Me.colClienteVeiculo.Visible = True
        Me.colClienteVeiculo.VisibleIndex = 1
        '
        'colFrota
        '
        Me.colFrota.FieldName = "Frota"
        Me.colFrota.Name = "colFrota"
        Me.colFrota.Visible = True
        Me.colFrota.VisibleIndex = 2
        '
        'colPlaca
        '
        Me.colPlaca.FieldName = "Placa"
        Me.colPlaca.Name = "colPlaca"
        Me.colPlaca.Visible = True
        Me.colPlaca.VisibleIndex = 3
        '
        'colMarca
        '
        Me.colMarca.FieldName = "Marca"
        Me.colMarca.Name = "colMarca"
        Me.colMarca.Visible = True
        Me.colMarca.VisibleIndex = 4
        '
        'colModelo
        '
        Me.colModelo.FieldName = "Modelo"
        Me.colModelo.Name = "colModelo"
        Me.colModelo.Visible = True
        Me.colModelo.VisibleIndex = 5
        '
        'colCor
        '
        Me.colCor.FieldName = "Cor"
        Me.colCor.Name = "colCor"
        Me.colCor.Visible = True
        Me.colCor.VisibleIndex = 6
        '
        'colidVeiculo
        '
        Me.colidVeiculo.FieldName = "idVeiculo"
        Me.colidVeiculo.Name = "colidVeiculo"
        '
        'pnlSeparadorVeiculo
        '
        Me.pnlSeparadorVeiculo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparadorVeiculo.Location = New System.Drawing.Point(4, 44)
        Me.pnlSeparadorVeiculo.Name = "pnlSeparadorVeiculo"
        Me.pnlSeparadorVeiculo.Size = New System.Drawing.Size(658, 4)
        Me.pnlSeparadorVeiculo.TabIndex = 1
        '
        'pnlVeiculoPGR
        '
        Me.pnlVeiculoPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlVeiculoPGR.Controls.Add(Me.cmdExcluirVeiculo)
        Me.pnlVeiculoPGR.Controls.Add(Me.cmdIncluirVeiculo)
        Me.pnlVeiculoPGR.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlVeiculoPGR.Location = New System.Drawing.Point(4, 4)
        Me.pnlVeiculoPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlVeiculoPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlVeiculoPGR.Name = "pnlVeiculoPGR"
        Me.pnlVeiculoPGR.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlVeiculoPGR.Size = New System.Drawing.Size(658, 40)
        Me.pnlVeiculoPGR.TabIndex = 0
        '
        'cmdExcluirVeiculo
        '
        Me.cmdExcluirVeiculo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExcluirVeiculo.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdExcluirVeiculo.Location = New System.Drawing.Point(176, 8)
        Me.cmdExcluirVeiculo.Name = "cmdExcluirVeiculo"
        Me.cmdExcluirVeiculo.Size = New System.Drawing.Size(160, 24)
        Me.cmdExcluirVeiculo.TabIndex = 1
        Me.cmdExcluirVeiculo.Text = "Excluir Veículo"
        Me.cmdExcluirVeiculo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExcluirVeiculo.ToolTipTitle = "Excluir Veículo"
        '
        'cmdIncluirVeiculo
        '
        Me.cmdIncluirVeiculo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdIncluirVeiculo.ImageOptions.Image = My.Resources.Resources.Incluir
        Me.cmdIncluirVeiculo.Location = New System.Drawing.Point(8, 8)
        Me.cmdIncluirVeiculo.Name = "cmdIncluirVeiculo"
        Me.cmdIncluirVeiculo.Size = New System.Drawing.Size(160, 24)
        Me.cmdIncluirVeiculo.TabIndex = 0
        Me.cmdIncluirVeiculo.Text = "Novo Veículo"
        Me.cmdIncluirVeiculo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdIncluirVeiculo.ToolTipTitle = "Novo Veículo"
        '
        'tabMotoristaPGR
        '
        Me.tabMotoristaPGR.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.tabMotoristaPGR.Appearance.PageClient.Options.UseBackColor = True
        Me.tabMotoristaPGR.Controls.Add(Me.pnlBordaGridMotorista)
        Me.tabMotoristaPGR.Controls.Add(Me.pnlSeparadorMotorista)
        Me.tabMotoristaPGR.Controls.Add(Me.pnlMotoristaPGR)
        Me.tabMotoristaPGR.Name = "tabMotoristaPGR"
        Me.tabMotoristaPGR.Padding = New System.Windows.Forms.Padding(4)
        Me.tabMotoristaPGR.Size = New System.Drawing.Size(666, 527)
        Me.tabMotoristaPGR.Text = "Motoristas"
        '
        'pnlBordaGridMotorista
        '
        Me.pnlBordaGridMotorista.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridMotorista.Controls.Add(Me.grdGridMotoristaPGR)
        Me.pnlBordaGridMotorista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridMotorista.Location = New System.Drawing.Point(4, 48)
        Me.pnlBordaGridMotorista.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridMotorista.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridMotorista.Name = "pnlBordaGridMotorista"
        Me.pnlBordaGridMotorista.Size = New System.Drawing.Size(658, 475)
        Me.pnlBordaGridMotorista.TabIndex = 5
        '
        'grdGridMotoristaPGR
        '
        Me.grdGridMotoristaPGR.DataSource = Me.QryDalredexCadastroPGRRetornaMotoristasBindingSource
        Me.grdGridMotoristaPGR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridMotoristaPGR.Location = New System.Drawing.Point(2, 2)
        Me.grdGridMotoristaPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridMotoristaPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridMotoristaPGR.MainView = Me.grdViewMotoristaPGR
        Me.grdGridMotoristaPGR.Name = "grdGridMotoristaPGR"
        Me.grdGridMotoristaPGR.Size = New System.Drawing.Size(654, 471)
        Me.grdGridMotoristaPGR.TabIndex = 0
        Me.grdGridMotoristaPGR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewMotoristaPGR})
        '
        'QryDalredexCadastroPGRRetornaMotoristasBindingSource
        '
        Me.QryDalredexCadastroPGRRetornaMotoristasBindingSource.DataMember = "Qry_Dalredex_Cadastro_PGR_RetornaMotoristas"
        Me.QryDalredexCadastroPGRRetornaMotoristasBindingSource.DataSource = Me.DsCadPGRRetornaMotoristas
        '
        'DsCadPGRRetornaMotoristas
        '
        Me.DsCadPGRRetornaMotoristas.DataSetName = "dsCadPGRRetornaMotoristas"
        Me.DsCadPGRRetornaMotoristas.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewMotoristaPGR
        '
        Me.grdViewMotoristaPGR.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewMotoristaPGR.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewMotoristaPGR.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewMotoristaPGR.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewMotoristaPGR.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMotoristaPGR.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewMotoristaPGR.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMotoristaPGR.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewMotoristaPGR.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewMotoristaPGR.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewMotoristaPGR.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewMotoristaPGR.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewMotoristaPGR.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewMotoristaPGR.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewMotoristaPGR.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewMotoristaPGR.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewMotoristaPGR.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewMotoristaPGR.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewMotoristaPGR.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewMotoristaPGR.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewMotoristaPGR.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMotoristaPGR.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewMotoristaPGR.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMotoristaPGR.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewMotoristaPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewMotoristaPGR.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNome1, Me.colMatrícula, Me.colNível, Me.colRG, Me.colCPF, Me.colidMotorista})
        Me.grdViewMotoristaPGR.GridControl = Me.grdGridMotoristaPGR
        Me.grdViewMotoristaPGR.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewMotoristaPGR.Name = "grdViewMotoristaPGR"
        Me.grdViewMotoristaPGR.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewMotoristaPGR.OptionsBehavior.ReadOnly = True
        Me.grdViewMotoristaPGR.OptionsCustomization.AllowFilter = False
        Me.grdViewMotoristaPGR.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewMotoristaPGR.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewMotoristaPGR.OptionsFind.AllowFindPanel = False
        Me.grdViewMotoristaPGR.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewMotoristaPGR.OptionsMenu.EnableColumnMenu = False
        Me.grdViewMotoristaPGR.OptionsMenu.EnableFooterMenu = False
        Me.grdViewMotoristaPGR.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewMotoristaPGR.OptionsPrint.AutoWidth = False
        Me.grdViewMotoristaPGR.OptionsPrint.PrintFooter = False
        Me.grdViewMotoristaPGR.OptionsSelection.MultiSelect = True
        Me.grdViewMotoristaPGR.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewMotoristaPGR.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewMotoristaPGR.OptionsView.ShowAutoFilterRow = True
        Me.grdViewMotoristaPGR.OptionsView.ShowFooter = True
        Me.grdViewMotoristaPGR.OptionsView.ShowGroupedColumns = True
        Me.grdViewMotoristaPGR.OptionsView.ShowIndicator = False
        '
        'colNome1
        '
        Me.colNome1.FieldName = "Nome"
        Me.colNome1.Name = "colNome1"
        Me.colNome1.Visible = True
        Me.colNome1.VisibleIndex = 1
        '
        'colMatrícula
        '
        Me.colMatrícula.FieldName = "Matrícula"
        Me.colMatrícula.Name = "colMatrícula"
        Me.colMatrícula.Visible = True
        Me.colMatrícula.VisibleIndex = 2
        '
        'colNível
        '
        Me.colNível.FieldName = "Nível"
        Me.colNível.Name = "colNível"
        Me.colNível.Visible = True
        Me.colNível.VisibleIndex = 3
        '
        'colRG
        '
        Me.colRG.FieldName = "RG"
        Me.colRG.Name = "colRG"
        Me.colRG.Visible = True
        Me.colRG.VisibleIndex = 4
        '
        'colCPF
        '
        Me.colCPF.FieldName = "CPF"
        Me.colCPF.Name = "colCPF"
        Me.colCPF.Visible = True
        Me.colCPF.VisibleIndex = 5
        '
        'colidMotorista
        '
        Me.colidMotorista.FieldName = "idMotorista"
        Me.colidMotorista.Name = "colidMotorista"
        '
        'pnlSeparadorMotorista
        '
        Me.pnlSeparadorMotorista.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparadorMotorista.Location = New System.Drawing.Point(4, 44)
        Me.pnlSeparadorMotorista.Name = "pnlSeparadorMotorista"
        Me.pnlSeparadorMotorista.Size = New System.Drawing.Size(658, 4)
        Me.pnlSeparadorMotorista.TabIndex = 4
        '
        'pnlMotoristaPGR
        '
        Me.pnlMotoristaPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlMotoristaPGR.Controls.Add(Me.cmdExcluirMotorista)
        Me.pnlMotoristaPGR.Controls.Add(Me.cmdNovoMotorista)
        Me.pnlMotoristaPGR.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMotoristaPGR.Location = New System.Drawing.Point(4, 4)
        Me.pnlMotoristaPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlMotoristaPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlMotoristaPGR.Name = "pnlMotoristaPGR"
        Me.pnlMotoristaPGR.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlMotoristaPGR.Size = New System.Drawing.Size(658, 40)
        Me.pnlMotoristaPGR.TabIndex = 3
        '
        'cmdExcluirMotorista
        '
        Me.cmdExcluirMotorista.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExcluirMotorista.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdExcluirMotorista.Location = New System.Drawing.Point(176, 8)
        Me.cmdExcluirMotorista.Name = "cmdExcluirMotorista"
        Me.cmdExcluirMotorista.Size = New System.Drawing.Size(160, 24)
        Me.cmdExcluirMotorista.TabIndex = 1
        Me.cmdExcluirMotorista.Text = "Excluir Motorista"
        Me.cmdExcluirMotorista.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExcluirMotorista.ToolTipTitle = "Excluir Motorista"
        '
        'cmdNovoMotorista
        '
        Me.cmdNovoMotorista.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdNovoMotorista.ImageOptions.Image = My.Resources.Resources.Incluir
        Me.cmdNovoMotorista.Location = New System.Drawing.Point(8, 8)
        Me.cmdNovoMotorista.Name = "cmdNovoMotorista"
        Me.cmdNovoMotorista.Size = New System.Drawing.Size(160, 24)
        Me.cmdNovoMotorista.TabIndex = 0
        Me.cmdNovoMotorista.Text = "Novo Motorista"
        Me.cmdNovoMotorista.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdNovoMotorista.ToolTipTitle = "Novo Motorista"
        '
        'tabMensagemPGR
        '
        Me.tabMensagemPGR.Controls.Add(Me.pnlBordaGridMensagem)
        Me.tabMensagemPGR.Controls.Add(Me.pnlSeparadorMensagem)
        Me.tabMensagemPGR.Controls.Add(Me.pnlMensagemPGR)
        Me.tabMensagemPGR.Name = "tabMensagemPGR"
        Me.tabMensagemPGR.Padding = New System.Windows.Forms.Padding(4)
        Me.tabMensagemPGR.Size = New System.Drawing.Size(666, 527)
        Me.tabMensagemPGR.Text = "Mensagens"
        '
        'pnlBordaGridMensagem
        '
        Me.pnlBordaGridMensagem.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridMensagem.Controls.Add(Me.grdGridMensagemPGR)
        Me.pnlBordaGridMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridMensagem.Location = New System.Drawing.Point(4, 48)
        Me.pnlBordaGridMensagem.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridMensagem.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridMensagem.Name = "pnlBordaGridMensagem"
        Me.pnlBordaGridMensagem.Size = New System.Drawing.Size(658, 475)
        Me.pnlBordaGridMensagem.TabIndex = 5
        '
        'grdGridMensagemPGR
        '
        Me.grdGridMensagemPGR.DataSource = Me.QryDalredexCadastroPGRRetornaMensagensBindingSource
        Me.grdGridMensagemPGR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridMensagemPGR.Location = New System.Drawing.Point(2, 2)
        Me.grdGridMensagemPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridMensagemPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridMensagemPGR.MainView = Me.grdViewMensagemPGR
        Me.grdGridMensagemPGR.Name = "grdGridMensagemPGR"
        Me.grdGridMensagemPGR.Size = New System.Drawing.Size(654, 471)
        Me.grdGridMensagemPGR.TabIndex = 0
        Me.grdGridMensagemPGR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewMensagemPGR})
        '
        'QryDalredexCadastroPGRRetornaMensagensBindingSource
        '
        Me.QryDalredexCadastroPGRRetornaMensagensBindingSource.DataMember = "Qry_Dalredex_Cadastro_PGR_RetornaMensagens"
        Me.QryDalredexCadastroPGRRetornaMensagensBindingSource.DataSource = Me.DsCadPGRRetornaMensagens
        '
        'DsCadPGRRetornaMensagens
        '
        Me.DsCadPGRRetornaMensagens.DataSetName = "dsCadPGRRetornaMensagens"
        Me.DsCadPGRRetornaMensagens.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewMensagemPGR
        '
        Me.grdViewMensagemPGR.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewMensagemPGR.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewMensagemPGR.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewMensagemPGR.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewMensagemPGR.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMensagemPGR.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewMensagemPGR.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMensagemPGR.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewMensagemPGR.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewMensagemPGR.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewMensagemPGR.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewMensagemPGR.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewMensagemPGR.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewMensagemPGR.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewMensagemPGR.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewMensagemPGR.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewMensagemPGR.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewMensagemPGR.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewMensagemPGR.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewMensagemPGR.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewMensagemPGR.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMensagemPGR.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewMensagemPGR.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewMensagemPGR.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewMensagemPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewMensagemPGR.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMensagem, Me.colDescrição1, Me.colGrupoOrigem, Me.colGrupoDestino, Me.colSentido, Me.colÍndice, Me.colidMensagem})
        Me.grdViewMensagemPGR.GridControl = Me.grdGridMensagemPGR
        Me.grdViewMensagemPGR.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewMensagemPGR.Name = "grdViewMensagemPGR"
        Me.grdViewMensagemPGR.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewMensagemPGR.OptionsBehavior.ReadOnly = True
        Me.grdViewMensagemPGR.OptionsCustomization.AllowFilter = False
        Me.grdViewMensagemPGR.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewMensagemPGR.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewMensagemPGR.OptionsFind.AllowFindPanel = False
        Me.grdViewMensagemPGR.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewMensagemPGR.OptionsMenu.EnableColumnMenu = False
        Me.grdViewMensagemPGR.OptionsMenu.EnableFooterMenu = False
        Me.grdViewMensagemPGR.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewMensagemPGR.OptionsPrint.AutoWidth = False
        Me.grdViewMensagemPGR.OptionsPrint.PrintFooter = False
        Me.grdViewMensagemPGR.OptionsSelection.MultiSelect = True
        Me.grdViewMensagemPGR.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewMensagemPGR.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewMensagemPGR.OptionsView.ShowAutoFilterRow = True
        Me.grdViewMensagemPGR.OptionsView.ShowFooter = True
        Me.grdViewMensagemPGR.OptionsView.ShowGroupedColumns = True
        Me.grdViewMensagemPGR.OptionsView.ShowIndicator = False
        '
        'colMensagem
        '
        Me.colMensagem.FieldName = "Mensagem"
        Me.colMensagem.Name = "colMensagem"
        Me.colMensagem.Visible = True
        Me.colMensagem.VisibleIndex = 1
        '
        'colDescrição1
        '
        Me.colDescrição1.FieldName = "Descrição"
        Me.colDescrição1.Name = "colDescrição1"
        Me.colDescrição1.Visible = True
        Me.colDescrição1.VisibleIndex = 2
        '
        'colGrupoOrigem
        '
        Me.colGrupoOrigem.FieldName = "Grupo Origem"
        Me.colGrupoOrigem.Name = "colGrupoOrigem"
        Me.colGrupoOrigem.Visible = True
        Me.colGrupoOrigem.VisibleIndex = 3
        '
        'colGrupoDestino
        '
        Me.colGrupoDestino.FieldName = "Grupo Destino"
        Me.colGrupoDestino.Name = "colGrupoDestino"
        Me.colGrupoDestino.Visible = True
        Me.colGrupoDestino.VisibleIndex = 4
        '
        'colSentido
        '
        Me.colSentido.FieldName = "Sentido"
        Me.colSentido.Name = "colSentido"
        Me.colSentido.Visible = True
        Me.colSentido.VisibleIndex = 5
        '
        'colÍndice
        '
        Me.colÍndice.FieldName = "Índice"
        Me.colÍndice.Name = "colÍndice"
        Me.colÍndice.Visible = True
        Me.colÍndice.VisibleIndex = 6
        '
        'colidMensagem
        '
        Me.colidMensagem.FieldName = "idMensagem"
        Me.colidMensagem.Name = "colidMensagem"
        '
        'pnlSeparadorMensagem
        '
        Me.pnlSeparadorMensagem.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparadorMensagem.Location = New System.Drawing.Point(4, 44)
        Me.pnlSeparadorMensagem.Name = "pnlSeparadorMensagem"
        Me.pnlSeparadorMensagem.Size = New System.Drawing.Size(658, 4)
        Me.pnlSeparadorMensagem.TabIndex = 4
        '
        'pnlMensagemPGR
        '
        Me.pnlMensagemPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlMensagemPGR.Controls.Add(Me.cmdMoverAbaixo)
        Me.pnlMensagemPGR.Controls.Add(Me.cmdMoverAcima)
        Me.pnlMensagemPGR.Controls.Add(Me.cmdExcluirMensagem)
        Me.pnlMensagemPGR.Controls.Add(Me.cmdNovaMensagem)
        Me.pnlMensagemPGR.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMensagemPGR.Location = New System.Drawing.Point(4, 4)
        Me.pnlMensagemPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlMensagemPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlMensagemPGR.Name = "pnlMensagemPGR"
        Me.pnlMensagemPGR.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlMensagemPGR.Size = New System.Drawing.Size(658, 40)
        Me.pnlMensagemPGR.TabIndex = 3
        '
        'cmdMoverAbaixo
        '
        Me.cmdMoverAbaixo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdMoverAbaixo.ImageOptions.Image = My.Resources.Resources.movedown_16x16
        Me.cmdMoverAbaixo.Location = New System.Drawing.Point(508, 8)
        Me.cmdMoverAbaixo.Name = "cmdMoverAbaixo"
        Me.cmdMoverAbaixo.Size = New System.Drawing.Size(144, 24)
        Me.cmdMoverAbaixo.TabIndex = 3
        Me.cmdMoverAbaixo.Text = "Mover Abaixo"
        '
        'cmdMoverAcima
        '
        Me.cmdMoverAcima.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdMoverAcima.ImageOptions.Image = My.Resources.Resources.moveup_16x16
        Me.cmdMoverAcima.Location = New System.Drawing.Point(356, 8)
        Me.cmdMoverAcima.Name = "cmdMoverAcima"
        Me.cmdMoverAcima.Size = New System.Drawing.Size(144, 24)
        Me.cmdMoverAcima.TabIndex = 2
        Me.cmdMoverAcima.Text = "Mover Acima"
        '
        'cmdExcluirMensagem
        '
        Me.cmdExcluirMensagem.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExcluirMensagem.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdExcluirMensagem.Location = New System.Drawing.Point(176, 8)
        Me.cmdExcluirMensagem.Name = "cmdExcluirMensagem"
        Me.cmdExcluirMensagem.Size = New System.Drawing.Size(160, 24)
        Me.cmdExcluirMensagem.TabIndex = 1
        Me.cmdExcluirMensagem.Text = "Excluir Mensagem"
        Me.cmdExcluirMensagem.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExcluirMensagem.ToolTipTitle = "Excluir Mensagem"
        '
        'cmdNovaMensagem
        '
        Me.cmdNovaMensagem.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdNovaMensagem.ImageOptions.Image = My.Resources.Resources.Incluir
        Me.cmdNovaMensagem.Location = New System.Drawing.Point(8, 8)
        Me.cmdNovaMensagem.Name = "cmdNovaMensagem"
        Me.cmdNovaMensagem.Size = New System.Drawing.Size(160, 24)
        Me.cmdNovaMensagem.TabIndex = 0
        Me.cmdNovaMensagem.Text = "Nova Mensagem"
        Me.cmdNovaMensagem.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdNovaMensagem.ToolTipTitle = "Nova Mensagem"
        '
        'tabCercaPGR
        '
        Me.tabCercaPGR.Controls.Add(Me.pnlBordaGridCercaEletronica)
        Me.tabCercaPGR.Controls.Add(Me.pnlSeparadorCercaEletronica)
        Me.tabCercaPGR.Controls.Add(Me.pnlCercaEletronicaPGR)
        Me.tabCercaPGR.Name = "tabCercaPGR"
        Me.tabCercaPGR.Padding = New System.Windows.Forms.Padding(4)
        Me.tabCercaPGR.Size = New System.Drawing.Size(666, 527)
        Me.tabCercaPGR.Text = "Cercas Eletrônicas"
        '
        'pnlBordaGridCercaEletronica
        '
        Me.pnlBordaGridCercaEletronica.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridCercaEletronica.Controls.Add(Me.grdGridCercaPGR)
        Me.pnlBordaGridCercaEletronica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridCercaEletronica.Location = New System.Drawing.Point(4, 48)
        Me.pnlBordaGridCercaEletronica.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridCercaEletronica.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridCercaEletronica.Name = "pnlBordaGridCercaEletronica"
        Me.pnlBordaGridCercaEletronica.Size = New System.Drawing.Size(658, 475)
        Me.pnlBordaGridCercaEletronica.TabIndex = 5
        '
        'grdGridCercaPGR
        '
        Me.grdGridCercaPGR.DataSource = Me.QryDalredexCadastroPGRRetornaCercasBindingSource
        Me.grdGridCercaPGR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridCercaPGR.Location = New System.Drawing.Point(2, 2)
        Me.grdGridCercaPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridCercaPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridCercaPGR.MainView = Me.grdViewCercaPGR
        Me.grdGridCercaPGR.Name = "grdGridCercaPGR"
        Me.grdGridCercaPGR.Size = New System.Drawing.Size(654, 471)
        Me.grdGridCercaPGR.TabIndex = 0
        Me.grdGridCercaPGR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCercaPGR})
        '
        'QryDalredexCadastroPGRRetornaCercasBindingSource
        '
        Me.QryDalredexCadastroPGRRetornaCercasBindingSource.DataMember = "Qry_Dalredex_Cadastro_PGR_RetornaCercas"
        Me.QryDalredexCadastroPGRRetornaCercasBindingSource.DataSource = Me.DsCadPGRRetornaCercas
        '
        'DsCadPGRRetornaCercas
        '
        Me.DsCadPGRRetornaCercas.DataSetName = "dsCadPGRRetornaCercas"
        Me.DsCadPGRRetornaCercas.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewCercaPGR
        '
        Me.grdViewCercaPGR.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewCercaPGR.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewCercaPGR.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewCercaPGR.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewCercaPGR.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewCercaPGR.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewCercaPGR.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewCercaPGR.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewCercaPGR.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewCercaPGR.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewCercaPGR.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewCercaPGR.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewCercaPGR.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewCercaPGR.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewCercaPGR.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewCercaPGR.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewCercaPGR.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewCercaPGR.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewCercaPGR.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewCercaPGR.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewCercaPGR.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewCercaPGR.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewCercaPGR.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewCercaPGR.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewCercaPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewCercaPGR.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDescrição2, Me.colTipo, Me.colAoEntrar, Me.colAoSair, Me.colGerarAlerta, Me.colDuração, Me.colDatadeFim, Me.GridColumn3, Me.colidCerca})
        Me.grdViewCercaPGR.GridControl = Me.grdGridCercaPGR
        Me.grdViewCercaPGR.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewCercaPGR.Name = "grdViewCercaPGR"
        Me.grdViewCercaPGR.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewCercaPGR.OptionsBehavior.ReadOnly = True
        Me.grdViewCercaPGR.OptionsCustomization.AllowFilter = False
        Me.grdViewCercaPGR.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewCercaPGR.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewCercaPGR.OptionsFind.AllowFindPanel = False
        Me.grdViewCercaPGR.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewCercaPGR.OptionsMenu.EnableColumnMenu = False
        Me.grdViewCercaPGR.OptionsMenu.EnableFooterMenu = False
        Me.grdViewCercaPGR.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewCercaPGR.OptionsPrint.AutoWidth = False
        Me.grdViewCercaPGR.OptionsPrint.PrintFooter = False
        Me.grdViewCercaPGR.OptionsSelection.MultiSelect = True
        Me.grdViewCercaPGR.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewCercaPGR.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewCercaPGR.OptionsView.ShowAutoFilterRow = True
        Me.grdViewCercaPGR.OptionsView.ShowFooter = True
        Me.grdViewCercaPGR.OptionsView.ShowGroupedColumns = True
        Me.grdViewCercaPGR.OptionsView.ShowIndicator = False
        '
        'colDescrição2
        '
        Me.colDescrição2.FieldName = "Descrição"
        Me.colDescrição2.Name = "colDescrição2"
        Me.colDescrição2.Visible = True
        Me.colDescrição2.VisibleIndex = 1
        '
        'colTipo
        '
        Me.colTipo.FieldName = "Tipo"
        Me.colTipo.Name = "colTipo"
        Me.colTipo.Visible = True
        Me.colTipo.VisibleIndex = 2
        '
        'colAoEntrar
        '
        Me.colAoEntrar.FieldName = "Ao Entrar"
        Me.colAoEntrar.Name = "colAoEntrar"
        Me.colAoEntrar.Visible = True
        Me.colAoEntrar.VisibleIndex = 3
        '
        'colAoSair
        '
        Me.colAoSair.FieldName = "Ao Sair"
        Me.colAoSair.Name = "colAoSair"
        Me.colAoSair.Visible = True
        Me.colAoSair.VisibleIndex = 4
        '
        'colGerarAlerta
        '
        Me.colGerarAlerta.FieldName = "Gerar Alerta"
        Me.colGerarAlerta.Name = "colGerarAlerta"
        Me.colGerarAlerta.Visible = True
        Me.colGerarAlerta.VisibleIndex = 5
        '
        'colDuração
        '
        Me.colDuração.FieldName = "Duração"
        Me.colDuração.Name = "colDuração"
        Me.colDuração.Visible = True
        Me.colDuração.VisibleIndex = 6
        '
        'colDatadeFim
        '
        Me.colDatadeFim.FieldName = "Data de Fim"
        Me.colDatadeFim.Name = "colDatadeFim"
        Me.colDatadeFim.Visible = True
        Me.colDatadeFim.VisibleIndex = 7
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "E-mail"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 8
        '
        'colidCerca
        '
        Me.colidCerca.FieldName = "idCerca"
        Me.colidCerca.Name = "colidCerca"
        '
        'pnlSeparadorCercaEletronica
        '
        Me.pnlSeparadorCercaEletronica.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparadorCercaEletronica.Location = New System.Drawing.Point(4, 44)
        Me.pnlSeparadorCercaEletronica.Name = "pnlSeparadorCercaEletronica"
        Me.pnlSeparadorCercaEletronica.Size = New System.Drawing.Size(658, 4)
        Me.pnlSeparadorCercaEletronica.TabIndex = 4
        '
        'pnlCercaEletronicaPGR
        '
        Me.pnlCercaEletronicaPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlCercaEletronicaPGR.Controls.Add(Me.cmdExcluirCerca)
        Me.pnlCercaEletronicaPGR.Controls.Add(Me.cmdNovaCerca)
        Me.pnlCercaEletronicaPGR.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCercaEletronicaPGR.Location = New System.Drawing.Point(4, 4)
        Me.pnlCercaEletronicaPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlCercaEletronicaPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlCercaEletronicaPGR.Name = "pnlCercaEletronicaPGR"
        Me.pnlCercaEletronicaPGR.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlCercaEletronicaPGR.Size = New System.Drawing.Size(658, 40)
        Me.pnlCercaEletronicaPGR.TabIndex = 3
        '
        'cmdExcluirCerca
        '
        Me.cmdExcluirCerca.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExcluirCerca.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdExcluirCerca.Location = New System.Drawing.Point(176, 8)
        Me.cmdExcluirCerca.Name = "cmdExcluirCerca"
        Me.cmdExcluirCerca.Size = New System.Drawing.Size(160, 24)
        Me.cmdExcluirCerca.TabIndex = 1
        Me.cmdExcluirCerca.Text = "Excluir Cerca Eletrônica"
        Me.cmdExcluirCerca.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExcluirCerca.ToolTipTitle = "Excluir Cerca Eletrônica"
        '
        'cmdNovaCerca
        '
        Me.cmdNovaCerca.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdNovaCerca.ImageOptions.Image = My.Resources.Resources.Incluir
        Me.cmdNovaCerca.Location = New System.Drawing.Point(8, 8)
        Me.cmdNovaCerca.Name = "cmdNovaCerca"
        Me.cmdNovaCerca.Size = New System.Drawing.Size(160, 24)
        Me.cmdNovaCerca.TabIndex = 0
        Me.cmdNovaCerca.Text = "Nova Cerca Eletrônica"
        Me.cmdNovaCerca.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdNovaCerca.ToolTipTitle = "Nova Cerca Eletrônica"
        '
        'tabSensorPGR
        '
        Me.tabSensorPGR.Controls.Add(Me.pnlBordaGridSensor)
        Me.tabSensorPGR.Controls.Add(Me.Panel1)
        Me.tabSensorPGR.Controls.Add(Me.PanelControl1)
        Me.tabSensorPGR.Name = "tabSensorPGR"
        Me.tabSensorPGR.Padding = New System.Windows.Forms.Padding(4)
        Me.tabSensorPGR.Size = New System.Drawing.Size(666, 527)
        Me.tabSensorPGR.Text = "Alertas de Sensores"
        '
        'pnlBordaGridSensor
        '
        Me.pnlBordaGridSensor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridSensor.Controls.Add(Me.grdGridSensorPGR)
        Me.pnlBordaGridSensor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridSensor.Location = New System.Drawing.Point(4, 48)
        Me.pnlBordaGridSensor.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridSensor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridSensor.Name = "pnlBordaGridSensor"
        Me.pnlBordaGridSensor.Size = New System.Drawing.Size(658, 475)
        Me.pnlBordaGridSensor.TabIndex = 7
        '
        'grdGridSensorPGR
        '
        Me.grdGridSensorPGR.DataSource = Me.QryDalredexCadastroPGRRetornaSensoresBindingSource
        Me.grdGridSensorPGR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridSensorPGR.Location = New System.Drawing.Point(2, 2)
        Me.grdGridSensorPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridSensorPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridSensorPGR.MainView = Me.grdViewSensorPGR
        Me.grdGridSensorPGR.Name = "grdGridSensorPGR"
        Me.grdGridSensorPGR.Size = New System.Drawing.Size(654, 471)
        Me.grdGridSensorPGR.TabIndex = 0
        Me.grdGridSensorPGR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSensorPGR})
        '
        'QryDalredexCadastroPGRRetornaSensoresBindingSource
        '
        Me.QryDalredexCadastroPGRRetornaSensoresBindingSource.DataMember = "Qry_Dalredex_Cadastro_PGR_RetornaSensores"
        Me.QryDalredexCadastroPGRRetornaSensoresBindingSource.DataSource = Me.DsCadPGRRetornaSensor
        '
        'DsCadPGRRetornaSensor
        '
        Me.DsCadPGRRetornaSensor.DataSetName = "dsCadPGRRetornaSensor"
        Me.DsCadPGRRetornaSensor.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewSensorPGR
        '
        Me.grdViewSensorPGR.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewSensorPGR.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewSensorPGR.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewSensorPGR.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewSensorPGR.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewSensorPGR.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewSensorPGR.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewSensorPGR.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewSensorPGR.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewSensorPGR.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewSensorPGR.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewSensorPGR.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewSensorPGR.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewSensorPGR.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewSensorPGR.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewSensorPGR.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewSensorPGR.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewSensorPGR.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewSensorPGR.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewSensorPGR.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewSensorPGR.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewSensorPGR.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewSensorPGR.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewSensorPGR.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewSensorPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewSensorPGR.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSensor, Me.colAoLigar, Me.colAoDesligar, Me.colDatadeInício1, Me.colGerarAlerta1, Me.colDuração1, Me.colDatadeFim1, Me.GridColumn1, Me.colidAlertaSensor})
        Me.grdViewSensorPGR.GridControl = Me.grdGridSensorPGR
        Me.grdViewSensorPGR.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewSensorPGR.Name = "grdViewSensorPGR"
        Me.grdViewSensorPGR.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewSensorPGR.OptionsBehavior.ReadOnly = True
        Me.grdViewSensorPGR.OptionsCustomization.AllowFilter = False
        Me.grdViewSensorPGR.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewSensorPGR.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewSensorPGR.OptionsFind.AllowFindPanel = False
        Me.grdViewSensorPGR.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewSensorPGR.OptionsMenu.EnableColumnMenu = False
        Me.grdViewSensorPGR.OptionsMenu.EnableFooterMenu = False
        Me.grdViewSensorPGR.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewSensorPGR.OptionsPrint.AutoWidth = False
        Me.grdViewSensorPGR.OptionsPrint.PrintFooter = False
        Me.grdViewSensorPGR.OptionsSelection.MultiSelect = True
        Me.grdViewSensorPGR.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewSensorPGR.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewSensorPGR.OptionsView.ShowAutoFilterRow = True
        Me.grdViewSensorPGR.OptionsView.ShowFooter = True
        Me.grdViewSensorPGR.OptionsView.ShowGroupedColumns = True
        Me.grdViewSensorPGR.OptionsView.ShowIndicator = False
        '
        'colSensor
        '
        Me.colSensor.FieldName = "Sensor"
        Me.colSensor.Name = "colSensor"
        Me.colSensor.Visible = True
        Me.colSensor.VisibleIndex = 1
        '
        'colAoLigar
        '
        Me.colAoLigar.FieldName = "Ao Ligar"
        Me.colAoLigar.Name = "colAoLigar"
        Me.colAoLigar.Visible = True
        Me.colAoLigar.VisibleIndex = 2
        '
        'colAoDesligar
        '
        Me.colAoDesligar.FieldName = "Ao Desligar"
        Me.colAoDesligar.Name = "colAoDesligar"
        Me.colAoDesligar.Visible = True
        Me.colAoDesligar.VisibleIndex = 3
        '
        'colDatadeInício1
        '
        Me.colDatadeInício1.FieldName = "Data de Início"
        Me.colDatadeInício1.Name = "colDatadeInício1"
        '
        'colGerarAlerta1
        '
        Me.colGerarAlerta1.FieldName = "Gerar Alerta"
        Me.colGerarAlerta1.Name = "colGerarAlerta1"
        Me.colGerarAlerta1.Visible = True
        Me.colGerarAlerta1.VisibleIndex = 4
        '
        'colDuração1
        '
        Me.colDuração1.FieldName = "Duração"
        Me.colDuração1.Name = "colDuração1"
        Me.colDuração1.Visible = True
        Me.colDuração1.VisibleIndex = 5
        '
        'colDatadeFim1
        '
        Me.colDatadeFim1.FieldName = "Data de Fim"
        Me.colDatadeFim1.Name = "colDatadeFim1"
        Me.colDatadeFim1.Visible = True
        Me.colDatadeFim1.VisibleIndex = 6
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "E-mail"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 7
        '
        'colidAlertaSensor
        '
        Me.colidAlertaSensor.FieldName = "idAlertaSensor"
        Me.colidAlertaSensor.Name = "colidAlertaSensor"
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(4, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(658, 4)
        Me.Panel1.TabIndex = 6
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelControl1.Controls.Add(Me.cmdExcluirSensor)
        Me.PanelControl1.Controls.Add(Me.cmdNovoSensor)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(4, 4)
        Me.PanelControl1.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Size = New System.Drawing.Size(658, 40)
        Me.PanelControl1.TabIndex = 5
        '
        'cmdExcluirSensor
        '
        Me.cmdExcluirSensor.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExcluirSensor.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdExcluirSensor.Location = New System.Drawing.Point(176, 8)
        Me.cmdExcluirSensor.Name = "cmdExcluirSensor"
        Me.cmdExcluirSensor.Size = New System.Drawing.Size(160, 24)
        Me.cmdExcluirSensor.TabIndex = 1
        Me.cmdExcluirSensor.Text = "Excluir Alerta de Sensor"
        Me.cmdExcluirSensor.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExcluirSensor.ToolTipTitle = "Excluir Alerta de Sensor"
        '
        'cmdNovoSensor
        '
        Me.cmdNovoSensor.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdNovoSensor.ImageOptions.Image = My.Resources.Resources.Incluir
        Me.cmdNovoSensor.Location = New System.Drawing.Point(8, 8)
        Me.cmdNovoSensor.Name = "cmdNovoSensor"
        Me.cmdNovoSensor.Size = New System.Drawing.Size(160, 24)
        Me.cmdNovoSensor.TabIndex = 0
        Me.cmdNovoSensor.Text = "Novo Alerta de Sensor"
        Me.cmdNovoSensor.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdNovoSensor.ToolTipTitle = "Novo Alerta de Sensor"
        '
        'tabVelocidadePGR
        '
        Me.tabVelocidadePGR.Controls.Add(Me.pnlBordaGridVelocidade)
        Me.tabVelocidadePGR.Controls.Add(Me.Panel2)
        Me.tabVelocidadePGR.Controls.Add(Me.PanelControl3)
        Me.tabVelocidadePGR.Name = "tabVelocidadePGR"
        Me.tabVelocidadePGR.Padding = New System.Windows.Forms.Padding(4)
        Me.tabVelocidadePGR.Size = New System.Drawing.Size(666, 527)
        Me.tabVelocidadePGR.Text = "Alertas de Velocidade"
        '
        'pnlBordaGridVelocidade
        '
        Me.pnlBordaGridVelocidade.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridVelocidade.Controls.Add(Me.grdGridVelocidadePGR)
        Me.pnlBordaGridVelocidade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridVelocidade.Location = New System.Drawing.Point(4, 48)
        Me.pnlBordaGridVelocidade.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridVelocidade.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridVelocidade.Name = "pnlBordaGridVelocidade"
        Me.pnlBordaGridVelocidade.Size = New System.Drawing.Size(658, 475)
        Me.pnlBordaGridVelocidade.TabIndex = 8
        '
        'grdGridVelocidadePGR
        '
        Me.grdGridVelocidadePGR.DataSource = Me.QryDalredexCadastroPGRRetornaVelocidadesBindingSource
        Me.grdGridVelocidadePGR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridVelocidadePGR.Location = New System.Drawing.Point(2, 2)
        Me.grdGridVelocidadePGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridVelocidadePGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridVelocidadePGR.MainView = Me.grdViewVelocidadePGR
        Me.grdGridVelocidadePGR.Name = "grdGridVelocidadePGR"
        Me.grdGridVelocidadePGR.Size = New System.Drawing.Size(654, 471)
        Me.grdGridVelocidadePGR.TabIndex = 0
        Me.grdGridVelocidadePGR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewVelocidadePGR})
        '
        'QryDalredexCadastroPGRRetornaVelocidadesBindingSource
        '
        Me.QryDalredexCadastroPGRRetornaVelocidadesBindingSource.DataMember = "Qry_Dalredex_Cadastro_PGR_RetornaVelocidades"
        Me.QryDalredexCadastroPGRRetornaVelocidadesBindingSource.DataSource = Me.DsCadPGRRetornaVelocidades
        '
        'DsCadPGRRetornaVelocidades
        '
        Me.DsCadPGRRetornaVelocidades.DataSetName = "dsCadPGRRetornaVelocidades"
        Me.DsCadPGRRetornaVelocidades.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewVelocidadePGR
        '
        Me.grdViewVelocidadePGR.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewVelocidadePGR.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewVelocidadePGR.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewVelocidadePGR.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewVelocidadePGR.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVelocidadePGR.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewVelocidadePGR.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVelocidadePGR.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewVelocidadePGR.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewVelocidadePGR.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewVelocidadePGR.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewVelocidadePGR.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewVelocidadePGR.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewVelocidadePGR.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewVelocidadePGR.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewVelocidadePGR.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewVelocidadePGR.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewVelocidadePGR.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewVelocidadePGR.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewVelocidadePGR.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewVelocidadePGR.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVelocidadePGR.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewVelocidadePGR.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVelocidadePGR.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewVelocidadePGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewVelocidadePGR.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colVelocidade, Me.colDatadeInício2, Me.colGerarAlerta2, Me.colDuração2, Me.colDatadeFim2, Me.GridColumn2, Me.colidAlertaVelocidade})
        Me.grdViewVelocidadePGR.GridControl = Me.grdGridVelocidadePGR
        Me.grdViewVelocidadePGR.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewVelocidadePGR.Name = "grdViewVelocidadePGR"
        Me.grdViewVelocidadePGR.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewVelocidadePGR.OptionsBehavior.ReadOnly = True
        Me.grdViewVelocidadePGR.OptionsCustomization.AllowFilter = False
        Me.grdViewVelocidadePGR.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewVelocidadePGR.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewVelocidadePGR.OptionsFind.AllowFindPanel = False
        Me.grdViewVelocidadePGR.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewVelocidadePGR.OptionsMenu.EnableColumnMenu = False
        Me.grdViewVelocidadePGR.OptionsMenu.EnableFooterMenu = False
        Me.grdViewVelocidadePGR.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewVelocidadePGR.OptionsPrint.AutoWidth = False
        Me.grdViewVelocidadePGR.OptionsPrint.PrintFooter = False
        Me.grdViewVelocidadePGR.OptionsSelection.MultiSelect = True
        Me.grdViewVelocidadePGR.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewVelocidadePGR.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewVelocidadePGR.OptionsView.ShowAutoFilterRow = True
        Me.grdViewVelocidadePGR.OptionsView.ShowFooter = True
        Me.grdViewVelocidadePGR.OptionsView.ShowGroupedColumns = True
        Me.grdViewVelocidadePGR.OptionsView.ShowIndicator = False
        '
        'colVelocidade
        '
        Me.colVelocidade.FieldName = "Velocidade"
        Me.colVelocidade.Name = "colVelocidade"
        Me.colVelocidade.Visible = True
        Me.colVelocidade.VisibleIndex = 1
        '
        'colDatadeInício2
        '
        Me.colDatadeInício2.FieldName = "Data de Início"
        Me.colDatadeInício2.Name = "colDatadeInício2"
        '
        'colGerarAlerta2
        '
        Me.colGerarAlerta2.FieldName = "Gerar Alerta"
        Me.colGerarAlerta2.Name = "colGerarAlerta2"
        Me.colGerarAlerta2.Visible = True
        Me.colGerarAlerta2.VisibleIndex = 2
        '
        'colDuração2
        '
        Me.colDuração2.FieldName = "Duração"
        Me.colDuração2.Name = "colDuração2"
        Me.colDuração2.Visible = True
        Me.colDuração2.VisibleIndex = 3
        '
        'colDatadeFim2
        '
        Me.colDatadeFim2.FieldName = "Data de Fim"
        Me.colDatadeFim2.Name = "colDatadeFim2"
        Me.colDatadeFim2.Visible = True
        Me.colDatadeFim2.VisibleIndex = 4
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "E-mail"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 5
        '
        'colidAlertaVelocidade
        '
        Me.colidAlertaVelocidade.FieldName = "idAlertaVelocidade"
        Me.colidAlertaVelocidade.Name = "colidAlertaVelocidade"
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 44)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(658, 4)
        Me.Panel2.TabIndex = 7
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelControl3.Controls.Add(Me.cmdExcluirVelocidade)
        Me.PanelControl3.Controls.Add(Me.cmdNovoVelocidade)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(4, 4)
        Me.PanelControl3.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelControl3.Size = New System.Drawing.Size(658, 40)
        Me.PanelControl3.TabIndex = 6
        '
        'cmdExcluirVelocidade
        '
        Me.cmdExcluirVelocidade.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExcluirVelocidade.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdExcluirVelocidade.Location = New System.Drawing.Point(176, 8)
        Me.cmdExcluirVelocidade.Name = "cmdExcluirVelocidade"
        Me.cmdExcluirVelocidade.Size = New System.Drawing.Size(160, 24)
        Me.cmdExcluirVelocidade.TabIndex = 1
        Me.cmdExcluirVelocidade.Text = "Excluir Alerta de Velocidade"
        Me.cmdExcluirVelocidade.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExcluirVelocidade.ToolTipTitle = "Excluir Alerta de Velocidade"
        '
        'cmdNovoVelocidade
        '
        Me.cmdNovoVelocidade.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdNovoVelocidade.ImageOptions.Image = My.Resources.Resources.Incluir
        Me.cmdNovoVelocidade.Location = New System.Drawing.Point(8, 8)
        Me.cmdNovoVelocidade.Name = "cmdNovoVelocidade"
        Me.cmdNovoVelocidade.Size = New System.Drawing.Size(160, 24)
        Me.cmdNovoVelocidade.TabIndex = 0
        Me.cmdNovoVelocidade.Text = "Novo Alerta de Velocidade"
        Me.cmdNovoVelocidade.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdNovoVelocidade.ToolTipTitle = "Novo Alerta de Velocidade"
        '
        'tabTemperatura
        '
        Me.tabTemperatura.Controls.Add(Me.PanelControl2)
        Me.tabTemperatura.Controls.Add(Me.Panel4)
        Me.tabTemperatura.Controls.Add(Me.PanelControl4)
        Me.tabTemperatura.Name = "tabTemperatura"
        Me.tabTemperatura.Padding = New System.Windows.Forms.Padding(4)
        Me.tabTemperatura.Size = New System.Drawing.Size(666, 527)
        Me.tabTemperatura.Text = "Alertas de Temperatura"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelControl2.Controls.Add(Me.grdGridTemperaturaPGR)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(4, 48)
        Me.PanelControl2.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(658, 475)
        Me.PanelControl2.TabIndex = 11
        '
        'grdGridTemperaturaPGR
        '
        Me.grdGridTemperaturaPGR.DataSource = Me.QryDalredexCadastroPGRRetornaTemperaturasBindingSource
        Me.grdGridTemperaturaPGR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridTemperaturaPGR.Location = New System.Drawing.Point(2, 2)
        Me.grdGridTemperaturaPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridTemperaturaPGR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridTemperaturaPGR.MainView = Me.grdViewTemperaturaPGR
        Me.grdGridTemperaturaPGR.Name = "grdGridTemperaturaPGR"
        Me.grdGridTemperaturaPGR.Size = New System.Drawing.Size(654, 471)
        Me.grdGridTemperaturaPGR.TabIndex = 0
        Me.grdGridTemperaturaPGR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTemperaturaPGR})
        '
        'QryDalredexCadastroPGRRetornaTemperaturasBindingSource
        '
        Me.QryDalredexCadastroPGRRetornaTemperaturasBindingSource.DataMember = "Qry_Dalredex_Cadastro_PGR_RetornaTemperaturas"
        Me.QryDalredexCadastroPGRRetornaTemperaturasBindingSource.DataSource = Me.DsCadPGRRetornaTemperaturas
        '
        'DsCadPGRRetornaTemperaturas
        '
        Me.DsCadPGRRetornaTemperaturas.DataSetName = "DsCadPGRRetornaTemperaturas"
        Me.DsCadPGRRetornaTemperaturas.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewTemperaturaPGR
        '
        Me.grdViewTemperaturaPGR.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewTemperaturaPGR.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewTemperaturaPGR.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewTemperaturaPGR.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewTemperaturaPGR.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewTemperaturaPGR.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewTemperaturaPGR.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewTemperaturaPGR.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewTemperaturaPGR.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewTemperaturaPGR.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewTemperaturaPGR.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewTemperaturaPGR.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewTemperaturaPGR.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewTemperaturaPGR.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewTemperaturaPGR.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewTemperaturaPGR.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewTemperaturaPGR.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewTemperaturaPGR.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewTemperaturaPGR.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewTemperaturaPGR.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewTemperaturaPGR.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewTemperaturaPGR.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewTemperaturaPGR.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewTemperaturaPGR.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewTemperaturaPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewTemperaturaPGR.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.colDatadeInício, Me.colGerarAlerta3, Me.colDuração3, Me.colDatadeFim3, Me.GridColumn7, Me.colidAlertaTemperatura})
        Me.grdViewTemperaturaPGR.GridControl = Me.grdGridTemperaturaPGR
        Me.grdViewTemperaturaPGR.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewTemperaturaPGR.Name = "grdViewTemperaturaPGR"
        Me.grdViewTemperaturaPGR.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewTemperaturaPGR.OptionsBehavior.ReadOnly = True
        Me.grdViewTemperaturaPGR.OptionsCustomization.AllowFilter = False
        Me.grdViewTemperaturaPGR.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewTemperaturaPGR.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewTemperaturaPGR.OptionsFind.AllowFindPanel = False
        Me.grdViewTemperaturaPGR.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewTemperaturaPGR.OptionsMenu.EnableColumnMenu = False
        Me.grdViewTemperaturaPGR.OptionsMenu.EnableFooterMenu = False
        Me.grdViewTemperaturaPGR.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewTemperaturaPGR.OptionsPrint.AutoWidth = False
        Me.grdViewTemperaturaPGR.OptionsPrint.PrintFooter = False
        Me.grdViewTemperaturaPGR.OptionsSelection.MultiSelect = True
        Me.grdViewTemperaturaPGR.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewTemperaturaPGR.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewTemperaturaPGR.OptionsView.ShowAutoFilterRow = True
        Me.grdViewTemperaturaPGR.OptionsView.ShowFooter = True
        Me.grdViewTemperaturaPGR.OptionsView.ShowGroupedColumns = True
        Me.grdViewTemperaturaPGR.OptionsView.ShowIndicator = False
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "N° Sensor"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "Temp. Min."
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "Temp. Máx."
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        '
        'colDatadeInício
        '
        Me.colDatadeInício.FieldName = "Data de Início"
        Me.colDatadeInício.Name = "colDatadeInício"
        Me.colDatadeInício.Visible = True
        Me.colDatadeInício.VisibleIndex = 4
        '
        'colGerarAlerta3
        '
        Me.colGerarAlerta3.FieldName = "Gerar Alerta"
        Me.colGerarAlerta3.Name = "colGerarAlerta3"
        Me.colGerarAlerta3.Visible = True
        Me.colGerarAlerta3.VisibleIndex = 5
        '
        'colDuração3
        '
        Me.colDuração3.FieldName = "Duração"
        Me.colDuração3.Name = "colDuração3"
        Me.colDuração3.Visible = True
        Me.colDuração3.VisibleIndex = 6
        '
        'colDatadeFim3
        '
        Me.colDatadeFim3.FieldName = "Data de Fim"
        Me.colDatadeFim3.Name = "colDatadeFim3"
        Me.colDatadeFim3.Visible = True
        Me.colDatadeFim3.VisibleIndex = 7
        '
        'GridColumn7
        '
        Me.GridColumn7.FieldName = "E-mail"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 8
        '
        'colidAlertaTemperatura
        '
        Me.colidAlertaTemperatura.FieldName = "idAlertaTemperatura"
        Me.colidAlertaTemperatura.Name = "colidAlertaTemperatura"
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(4, 44)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(658, 4)
        Me.Panel4.TabIndex = 10
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelControl4.Controls.Add(Me.cmdExcluirTemperatura)
        Me.PanelControl4.Controls.Add(Me.cmdNovoTemperatura)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(4, 4)
        Me.PanelControl4.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelControl4.Size = New System.Drawing.Size(658, 40)
        Me.PanelControl4.TabIndex = 9
        '
        'cmdExcluirTemperatura
        '
        Me.cmdExcluirTemperatura.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExcluirTemperatura.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdExcluirTemperatura.Location = New System.Drawing.Point(188, 8)
        Me.cmdExcluirTemperatura.Name = "cmdExcluirTemperatura"
        Me.cmdExcluirTemperatura.Size = New System.Drawing.Size(172, 24)
        Me.cmdExcluirTemperatura.TabIndex = 1
        Me.cmdExcluirTemperatura.Text = "Excluir Alerta de Temperatura"
        Me.cmdExcluirTemperatura.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExcluirTemperatura.ToolTipTitle = "Excluir Alerta de Temperatura"
        '
        'cmdNovoTemperatura
        '
        Me.cmdNovoTemperatura.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdNovoTemperatura.ImageOptions.Image = My.Resources.Resources.Incluir
        Me.cmdNovoTemperatura.Location = New System.Drawing.Point(8, 8)
        Me.cmdNovoTemperatura.Name = "cmdNovoTemperatura"
        Me.cmdNovoTemperatura.Size = New System.Drawing.Size(172, 24)
        Me.cmdNovoTemperatura.TabIndex = 0
        Me.cmdNovoTemperatura.Text = "Novo Alerta de Temperatura"
        Me.cmdNovoTemperatura.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdNovoTemperatura.ToolTipTitle = "Novo Alerta de Temperatura"
        '
        'tbAlertasPGR
        '
        Me.tbAlertasPGR.Controls.Add(Me.pnlGridAlertas)
        Me.tbAlertasPGR.Controls.Add(Me.Panel3)
        Me.tbAlertasPGR.Controls.Add(Me.PnlTopoAlertas)
        Me.tbAlertasPGR.Name = "tbAlertasPGR"
        Me.tbAlertasPGR.Padding = New System.Windows.Forms.Padding(4)
        Me.tbAlertasPGR.Size = New System.Drawing.Size(666, 527)
        Me.tbAlertasPGR.Text = "Inteligência Embarcada"
        '
        'pnlGridAlertas
        '
        Me.pnlGridAlertas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlGridAlertas.Controls.Add(Me.cmbComportamentoCerca)
        Me.pnlGridAlertas.Controls.Add(Me.lblComportamentoCerca)
        Me.pnlGridAlertas.Controls.Add(Me.lblAlertaPerdaGPS)
        Me.pnlGridAlertas.Controls.Add(Me.tsPerdaGPS)
        Me.pnlGridAlertas.Controls.Add(Me.lblTempo)
        Me.pnlGridAlertas.Controls.Add(Me.lblStatus)
        Me.pnlGridAlertas.Controls.Add(Me.lblAlerta)
        Me.pnlGridAlertas.Controls.Add(Me.lblAlertaBloqueioMotivo)
        Me.pnlGridAlertas.Controls.Add(Me.lblAlertaTempoOcioso)
        Me.pnlGridAlertas.Controls.Add(Me.lblAlertaTempoParado)
        Me.pnlGridAlertas.Controls.Add(Me.tedTempoOcioso)
        Me.pnlGridAlertas.Controls.Add(Me.tedTempoParado)
        Me.pnlGridAlertas.Controls.Add(Me.tsAlertaOcioso)
        Me.pnlGridAlertas.Controls.Add(Me.tsAlertaParado)
        Me.pnlGridAlertas.Controls.Add(Me.tsBloqueioMotivo)
        Me.pnlGridAlertas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridAlertas.Location = New System.Drawing.Point(4, 48)
        Me.pnlGridAlertas.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlGridAlertas.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridAlertas.Name = "pnlGridAlertas"
        Me.pnlGridAlertas.Size = New System.Drawing.Size(658, 475)
        Me.pnlGridAlertas.TabIndex = 9
        '
        'cmbComportamentoCerca
        '
        Me.cmbComportamentoCerca.EnterMoveNextControl = True
        Me.cmbComportamentoCerca.Location = New System.Drawing.Point(212, 30)
        Me.cmbComportamentoCerca.Name = "cmbComportamentoCerca"
        Me.cmbComportamentoCerca.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbComportamentoCerca.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbComportamentoCerca.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbComportamentoCerca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbComportamentoCerca.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbComportamentoCerca.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbComportamentoCerca.Properties.NullText = "-"
        Me.cmbComportamentoCerca.Size = New System.Drawing.Size(272, 22)
        Me.cmbComportamentoCerca.TabIndex = 16
        '
        'lblComportamentoCerca
        '
        Me.lblComportamentoCerca.Location = New System.Drawing.Point(8, 34)
        Me.lblComportamentoCerca.Name = "lblComportamentoCerca"
        Me.lblComportamentoCerca.Size = New System.Drawing.Size(123, 13)
        Me.lblComportamentoCerca.TabIndex = 15
        Me.lblComportamentoCerca.Text = "Comportamento da Cerca"
        '
        'lblAlertaPerdaGPS
        '
        Me.lblAlertaPerdaGPS.Location = New System.Drawing.Point(8, 64)
        Me.lblAlertaPerdaGPS.Name = "lblAlertaPerdaGPS"
        Me.lblAlertaPerdaGPS.Size = New System.Drawing.Size(197, 13)
        Me.lblAlertaPerdaGPS.TabIndex = 11
        Me.lblAlertaPerdaGPS.Text = "Perda de GPS (Apenas para Imobilizador)"
        '
        'tsPerdaGPS
        '
        Me.tsPerdaGPS.Location = New System.Drawing.Point(212, 58)
        Me.tsPerdaGPS.Name = "tsPerdaGPS"
        Me.tsPerdaGPS.Properties.AllowFocused = False
        Me.tsPerdaGPS.Properties.AutoWidth = True
        Me.tsPerdaGPS.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.tsPerdaGPS.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsPerdaGPS.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsPerdaGPS.Properties.OffText = " Desligado"
        Me.tsPerdaGPS.Properties.OnText = " Ligado"
        Me.tsPerdaGPS.Size = New System.Drawing.Size(122, 24)
        Me.tsPerdaGPS.TabIndex = 12
        '
        'lblTempo
        '
        Me.lblTempo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTempo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.lblTempo.Appearance.Options.UseFont = True
        Me.lblTempo.Appearance.Options.UseForeColor = True
        Me.lblTempo.Location = New System.Drawing.Point(496, 8)
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(77, 13)
        Me.lblTempo.TabIndex = 2
        Me.lblTempo.Text = "Tempo Limite"
        Me.lblTempo.Visible = False
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.lblStatus.Appearance.Options.UseFont = True
        Me.lblStatus.Appearance.Options.UseForeColor = True
        Me.lblStatus.Location = New System.Drawing.Point(212, 8)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 1
        Me.lblStatus.Text = "Status"
        '
        'lblAlerta
        '
        Me.lblAlerta.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlerta.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.lblAlerta.Appearance.Options.UseFont = True
        Me.lblAlerta.Appearance.Options.UseForeColor = True
        Me.lblAlerta.Location = New System.Drawing.Point(8, 8)
        Me.lblAlerta.Name = "lblAlerta"
        Me.lblAlerta.Size = New System.Drawing.Size(35, 13)
        Me.lblAlerta.TabIndex = 0
        Me.lblAlerta.Text = "Alerta"
        '
        'lblAlertaBloqueioMotivo
        '
        Me.lblAlertaBloqueioMotivo.Location = New System.Drawing.Point(8, 92)
        Me.lblAlertaBloqueioMotivo.Name = "lblAlertaBloqueioMotivo"
        Me.lblAlertaBloqueioMotivo.Size = New System.Drawing.Size(91, 13)
        Me.lblAlertaBloqueioMotivo.TabIndex = 3
        Me.lblAlertaBloqueioMotivo.Text = "Bloqueio do Veículo"
        Me.lblAlertaBloqueioMotivo.Visible = False
        '
        'lblAlertaTempoOcioso
        '
        Me.lblAlertaTempoOcioso.Location = New System.Drawing.Point(8, 148)
        Me.lblAlertaTempoOcioso.Name = "lblAlertaTempoOcioso"
        Me.lblAlertaTempoOcioso.Size = New System.Drawing.Size(124, 13)
        Me.lblAlertaTempoOcioso.TabIndex = 8
        Me.lblAlertaTempoOcioso.Text = "Excesso de Tempo Ocioso"
        Me.lblAlertaTempoOcioso.Visible = False
        '
        'lblAlertaTempoParado
        '
        Me.lblAlertaTempoParado.Location = New System.Drawing.Point(8, 120)
        Me.lblAlertaTempoParado.Name = "lblAlertaTempoParado"
        Me.lblAlertaTempoParado.Size = New System.Drawing.Size(126, 13)
        Me.lblAlertaTempoParado.TabIndex = 5
        Me.lblAlertaTempoParado.Text = "Excesso de Tempo Parado"
        Me.lblAlertaTempoParado.Visible = False
        '
        'tedTempoOcioso
        '
        Me.tedTempoOcioso.EditValue = New Date(2015, 4, 24, 0, 0, 0, 0)
        Me.tedTempoOcioso.Enabled = False
        Me.tedTempoOcioso.Location = New System.Drawing.Point(496, 143)
        Me.tedTempoOcioso.Name = "tedTempoOcioso"
        Me.tedTempoOcioso.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tedTempoOcioso.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.tedTempoOcioso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.tedTempoOcioso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tedTempoOcioso.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tedTempoOcioso.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tedTempoOcioso.Properties.Mask.EditMask = "t"
        Me.tedTempoOcioso.Size = New System.Drawing.Size(60, 22)
        Me.tedTempoOcioso.TabIndex = 10
        Me.tedTempoOcioso.Visible = False
        '
        'tedTempoParado
        '
        Me.tedTempoParado.EditValue = New Date(2015, 4, 24, 0, 0, 0, 0)
        Me.tedTempoParado.Enabled = False
        Me.tedTempoParado.Location = New System.Drawing.Point(496, 115)
        Me.tedTempoParado.Name = "tedTempoParado"
        Me.tedTempoParado.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tedTempoParado.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.tedTempoParado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.tedTempoParado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tedTempoParado.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tedTempoParado.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tedTempoParado.Properties.Mask.EditMask = "t"
        Me.tedTempoParado.Size = New System.Drawing.Size(60, 22)
        Me.tedTempoParado.TabIndex = 7
        Me.tedTempoParado.Visible = False
        '
        'tsAlertaOcioso
        '
        Me.tsAlertaOcioso.Location = New System.Drawing.Point(212, 142)
        Me.tsAlertaOcioso.Name = "tsAlertaOcioso"
        Me.tsAlertaOcioso.Properties.AllowFocused = False
        Me.tsAlertaOcioso.Properties.Appearance.Options.UseTextOptions = True
        Me.tsAlertaOcioso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.tsAlertaOcioso.Properties.AutoWidth = True
        Me.tsAlertaOcioso.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.tsAlertaOcioso.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsAlertaOcioso.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsAlertaOcioso.Properties.OffText = " Desligado"
        Me.tsAlertaOcioso.Properties.OnText = " Ligado"
        Me.tsAlertaOcioso.Size = New System.Drawing.Size(122, 24)
        Me.tsAlertaOcioso.TabIndex = 9
        Me.tsAlertaOcioso.Visible = False
        '
        'tsAlertaParado
        '
        Me.tsAlertaParado.Location = New System.Drawing.Point(212, 114)
        Me.tsAlertaParado.Name = "tsAlertaParado"
        Me.tsAlertaParado.Properties.AllowFocused = False
        Me.tsAlertaParado.Properties.AutoWidth = True
        Me.tsAlertaParado.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.tsAlertaParado.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsAlertaParado.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsAlertaParado.Properties.OffText = " Desligado"
        Me.tsAlertaParado.Properties.OnText = " Ligado"
        Me.tsAlertaParado.Size = New System.Drawing.Size(122, 24)
        Me.tsAlertaParado.TabIndex = 6
        Me.tsAlertaParado.Visible = False
        '
        'tsBloqueioMotivo
        '
        Me.tsBloqueioMotivo.Location = New System.Drawing.Point(212, 86)
        Me.tsBloqueioMotivo.Name = "tsBloqueioMotivo"
        Me.tsBloqueioMotivo.Properties.AllowFocused = False
        Me.tsBloqueioMotivo.Properties.AutoWidth = True
        Me.tsBloqueioMotivo.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.tsBloqueioMotivo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsBloqueioMotivo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsBloqueioMotivo.Properties.OffText = " Desligado"
        Me.tsBloqueioMotivo.Properties.OnText = " Ligado"
        Me.tsBloqueioMotivo.Size = New System.Drawing.Size(122, 24)
        Me.tsBloqueioMotivo.TabIndex = 4
        Me.tsBloqueioMotivo.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(4, 44)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(658, 4)
        Me.Panel3.TabIndex = 8
        Me.Panel3.Visible = False
        '
        'PnlTopoAlertas
        '
        Me.PnlTopoAlertas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PnlTopoAlertas.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTopoAlertas.Location = New System.Drawing.Point(4, 4)
        Me.PnlTopoAlertas.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PnlTopoAlertas.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PnlTopoAlertas.Name = "PnlTopoAlertas"
        Me.PnlTopoAlertas.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlTopoAlertas.Size = New System.Drawing.Size(658, 40)
        Me.PnlTopoAlertas.TabIndex = 6
        Me.PnlTopoAlertas.Visible = False
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(280, 0)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 563)
        Me.pnlSeparador.TabIndex = 1
        '
        'pnlDadoCadastro
        '
        Me.pnlDadoCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDadoCadastro.Controls.Add(Me.txtDescricao)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDescricao)
        Me.pnlDadoCadastro.Controls.Add(Me.txtNome)
        Me.pnlDadoCadastro.Controls.Add(Me.lblNome)
        Me.pnlDadoCadastro.Controls.Add(Me.lblCliente)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbCliente)
        Me.pnlDadoCadastro.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDadoCadastro.Location = New System.Drawing.Point(0, 0)
        Me.pnlDadoCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDadoCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDadoCadastro.Name = "pnlDadoCadastro"
        Me.pnlDadoCadastro.Size = New System.Drawing.Size(280, 563)
        Me.pnlDadoCadastro.TabIndex = 0
        '
        'txtDescricao
        '
        Me.txtDescricao.EnterMoveNextControl = True
        Me.txtDescricao.Location = New System.Drawing.Point(8, 124)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtDescricao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDescricao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtDescricao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtDescricao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtDescricao.Properties.MaxLength = 100
        Me.txtDescricao.Size = New System.Drawing.Size(264, 70)
        Me.txtDescricao.TabIndex = 72
        '
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(8, 104)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(100, 14)
        Me.lblDescricao.TabIndex = 70
        Me.lblDescricao.Text = "Descrição"
        Me.lblDescricao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome
        '
        Me.txtNome.EnterMoveNextControl = True
        Me.txtNome.Location = New System.Drawing.Point(8, 76)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtNome.Properties.Appearance.Options.UseBackColor = True
        Me.txtNome.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtNome.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtNome.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtNome.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtNome.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtNome.Properties.MaxLength = 50
        Me.txtNome.Size = New System.Drawing.Size(264, 22)
        Me.txtNome.TabIndex = 69
        '
        'lblNome
        '
        Me.lblNome.Location = New System.Drawing.Point(8, 56)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(100, 14)
        Me.lblNome.TabIndex = 68
        Me.lblNome.Text = "Nome"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(8, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(100, 14)
        Me.lblCliente.TabIndex = 62
        Me.lblCliente.Text = "Cliente"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbCliente
        '
        Me.cmbCliente.EnterMoveNextControl = True
        Me.cmbCliente.Location = New System.Drawing.Point(8, 28)
        Me.cmbCliente.Name = "cmbCliente"
        Me.cmbCliente.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbCliente.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbCliente.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCliente.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbCliente.Properties.NullText = "-"
        Me.cmbCliente.Size = New System.Drawing.Size(264, 22)
        Me.cmbCliente.TabIndex = 1
        '
        'Qry_Dalredex_Cadastro_PGR_RetornaVeiculosTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_PGR_RetornaVeiculosTableAdapter.ClearBeforeFill = True
        '
        'bgwGridVeiculo
        '
        Me.bgwGridVeiculo.WorkerSupportsCancellation = True
        '
        'Qry_Dalredex_Cadastro_PGR_RetornaMensagensTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_PGR_RetornaMensagensTableAdapter.ClearBeforeFill = True
        '
        'bgwGridMensagem
        '
        Me.bgwGridMensagem.WorkerSupportsCancellation = True
        '
        'bgwGridMotorista
        '
        Me.bgwGridMotorista.WorkerSupportsCancellation = True
        '
        'Qry_Dalredex_Cadastro_PGR_RetornaMotoristasTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_PGR_RetornaMotoristasTableAdapter.ClearBeforeFill = True
        '
        'Qry_Dalredex_Cadastro_PGR_RetornaCercasTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_PGR_RetornaCercasTableAdapter.ClearBeforeFill = True
        '
        'bgwGridCerca
        '
        Me.bgwGridCerca.WorkerSupportsCancellation = True
        '
        'Qry_Dalredex_Cadastro_PGR_RetornaVelocidadesTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_PGR_RetornaVelocidadesTableAdapter.ClearBeforeFill = True
        '
        'bgwGridSensor
        '
        Me.bgwGridSensor.WorkerSupportsCancellation = True
        '
        'bgwGridVelocidade
        '
        Me.bgwGridVelocidade.WorkerSupportsCancellation = True
        '
        'Qry_Dalredex_Cadastro_PGR_RetornaSensoresTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_PGR_RetornaSensoresTableAdapter.ClearBeforeFill = True
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 2
        '
        'colNome
        '
        Me.colNome.FieldName = "Nome"
        Me.colNome.Name = "colNome"
        Me.colNome.Visible = True
        Me.colNome.VisibleIndex = 3
        '
        'colDescrição
        '
        Me.colDescrição.FieldName = "Descrição"
        Me.colDescrição.Name = "colDescrição"
        Me.colDescrição.Visible = True
        Me.colDescrição.VisibleIndex = 4
        '
        'colVeículos
        '
        Me.colVeículos.FieldName = "Veículos"
        Me.colVeículos.Name = "colVeículos"
        Me.colVeículos.Visible = True
        Me.colVeículos.VisibleIndex = 5
        '
        'colMotoristas
        '
        Me.colMotoristas.FieldName = "Motoristas"
        Me.colMotoristas.Name = "colMotoristas"
        Me.colMotoristas.Visible = True
        Me.colMotoristas.VisibleIndex = 6
        '
        'colMensagens
        '
        Me.colMensagens.FieldName = "Mensagens"
        Me.colMensagens.Name = "colMensagens"
        Me.colMensagens.Visible = True
        Me.colMensagens.VisibleIndex = 7
        '
        'colCercasEletrônicas
        '
        Me.colCercasEletrônicas.FieldName = "Cercas Eletrônicas"
        Me.colCercasEletrônicas.Name = "colCercasEletrônicas"
        Me.colCercasEletrônicas.Visible = True
        Me.colCercasEletrônicas.VisibleIndex = 8
        '
        'colAlertasdeSensores
        '
        Me.colAlertasdeSensores.FieldName = "Alertas de Sensores"
        Me.colAlertasdeSensores.Name = "colAlertasdeSensores"
        Me.colAlertasdeSensores.Visible = True
        Me.colAlertasdeSensores.VisibleIndex = 9
        '
        'colAlertasdeVelocidade
        '
        Me.colAlertasdeVelocidade.FieldName = "Alertas de Velocidade"
        Me.colAlertasdeVelocidade.Name = "colAlertasdeVelocidade"
        Me.colAlertasdeVelocidade.Visible = True
        Me.colAlertasdeVelocidade.VisibleIndex = 10
        '
        'colidSistema
        '
        Me.colidSistema.FieldName = "idSistema"
        Me.colidSistema.Name = "colidSistema"
        '
        'Qry_Dalredex_Cadastro_PGR_RetornaTemperaturasTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_PGR_RetornaTemperaturasTableAdapter.ClearBeforeFill = True
        '
        'bgwGridTemperatura
        '
        Me.bgwGridTemperatura.WorkerSupportsCancellation = True
        '
        'colAlertasdeTemperatura
        '
        Me.colAlertasdeTemperatura.FieldName = "Alertas de Temperatura"
        Me.colAlertasdeTemperatura.Name = "colAlertasdeTemperatura"
        Me.colAlertasdeTemperatura.Visible = True
        Me.colAlertasdeTemperatura.VisibleIndex = 11
        '
        'frmPGR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmPGR"
        Me.Text = "PGR por Embarcador/Operação"
        CType(Me.tabCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCadastro.ResumeLayout(False)
        Me.tabGrid.ResumeLayout(False)
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContainerDados.ResumeLayout(False)
        CType(Me.grpDadosCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDadosCadastro.ResumeLayout(False)
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExcluir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadPGRGridPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroPGRRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGridItensPGR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridItensPGR.ResumeLayout(False)
        CType(Me.tabItensPGR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabItensPGR.ResumeLayout(False)
        Me.tabVeiculoPGR.ResumeLayout(False)
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridVeiculo.ResumeLayout(False)
        CType(Me.grdGridVeiculoPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroPGRRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadPGRRetornaVeiculos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewVeiculoPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlVeiculoPGR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVeiculoPGR.ResumeLayout(False)
        Me.tabMotoristaPGR.ResumeLayout(False)
        CType(Me.pnlBordaGridMotorista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridMotorista.ResumeLayout(False)
        CType(Me.grdGridMotoristaPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroPGRRetornaMotoristasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadPGRRetornaMotoristas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewMotoristaPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMotoristaPGR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMotoristaPGR.ResumeLayout(False)
        Me.tabMensagemPGR.ResumeLayout(False)
        CType(Me.pnlBordaGridMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridMensagem.ResumeLayout(False)
        CType(Me.grdGridMensagemPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroPGRRetornaMensagensBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadPGRRetornaMensagens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewMensagemPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMensagemPGR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMensagemPGR.ResumeLayout(False)
        Me.tabCercaPGR.ResumeLayout(False)
        CType(Me.pnlBordaGridCercaEletronica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridCercaEletronica.ResumeLayout(False)
        CType(Me.grdGridCercaPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroPGRRetornaCercasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadPGRRetornaCercas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCercaPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlCercaEletronicaPGR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCercaEletronicaPGR.ResumeLayout(False)
        Me.tabSensorPGR.ResumeLayout(False)
        CType(Me.pnlBordaGridSensor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridSensor.ResumeLayout(False)
        CType(Me.grdGridSensorPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroPGRRetornaSensoresBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadPGRRetornaSensor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSensorPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.tabVelocidadePGR.ResumeLayout(False)
        CType(Me.pnlBordaGridVelocidade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridVelocidade.ResumeLayout(False)
        CType(Me.grdGridVelocidadePGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroPGRRetornaVelocidadesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadPGRRetornaVelocidades, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewVelocidadePGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.tabTemperatura.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.grdGridTemperaturaPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroPGRRetornaTemperaturasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadPGRRetornaTemperaturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTemperaturaPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.tbAlertasPGR.ResumeLayout(False)
        CType(Me.pnlGridAlertas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridAlertas.ResumeLayout(False)
        Me.pnlGridAlertas.PerformLayout()
        CType(Me.cmbComportamentoCerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsPerdaGPS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tedTempoOcioso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tedTempoParado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsAlertaOcioso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsAlertaParado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsBloqueioMotivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlTopoAlertas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDadoCadastro.ResumeLayout(False)
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
