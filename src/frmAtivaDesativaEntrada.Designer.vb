<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAtivaDesativaEntrada
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAtivaDesativaEntrada))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundo2 = New System.Windows.Forms.Panel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pnlPosicao = New DevExpress.XtraEditors.GroupControl()
        Me.pnlSensorAtuador = New DevExpress.XtraEditors.PanelControl()
        Me.pnlAtuador = New DevExpress.XtraEditors.GroupControl()
        Me.grdAtuador = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexConsultaRetornaVeiculosUltimoEstadoSensorBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsConsRetornaSensorVeiculo = New Dalredex.dsConsRetornaSensorVeiculo()
        Me.grdViewAtuador = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNome1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEstado1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparador3 = New System.Windows.Forms.Panel()
        Me.pnlSensor = New DevExpress.XtraEditors.GroupControl()
        Me.grdSensor = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSensor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEstado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlGridPosicao = New DevExpress.XtraEditors.PanelControl()
        Me.grdPosicao = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsOprRetornaVeiculoUltimaPosicao = New Dalredex.dsOprRetornaVeiculoUltimaPosicao()
        Me.grdViewPosicao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colData = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataGPS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKM_h = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSatélites = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSinal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEndereço = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLatitude = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLongitude = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidUltimaPosicao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlRodapeBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.pnlBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEnviar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlSeparador2 = New System.Windows.Forms.Panel()
        Me.pnlComando = New DevExpress.XtraEditors.GroupControl()
        Me.cmdDesligar = New DevExpress.XtraEditors.CheckButton()
        Me.cmdLigar = New DevExpress.XtraEditors.CheckButton()
        Me.lblComando = New System.Windows.Forms.Label()
        Me.cmbEntrada = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.pnlDireito = New System.Windows.Forms.Panel()
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl()
        Me.lblFormaEnvio = New System.Windows.Forms.Label()
        Me.cmbFormaEnvio = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblVeiculo = New System.Windows.Forms.Label()
        Me.cmbVeiculo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.ttpAlertasMensagens = New System.Windows.Forms.ToolTip(Me.components)
        Me.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorTableAdapter = New Dalredex.dsConsRetornaSensorVeiculoTableAdapters.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorTableAdapter()
        Me.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter = New Dalredex.dsOprRetornaVeiculoUltimaPosicaoTableAdapters.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter()
        Me.bgwCarregaDados = New System.ComponentModel.BackgroundWorker()
        Me.bgwCarregaDadosVeiculo = New System.ComponentModel.BackgroundWorker()
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.pnlFundo.SuspendLayout()
        Me.pnlFundo2.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.pnlPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPosicao.SuspendLayout()
        CType(Me.pnlSensorAtuador, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSensorAtuador.SuspendLayout()
        CType(Me.pnlAtuador, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAtuador.SuspendLayout()
        CType(Me.grdAtuador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexConsultaRetornaVeiculosUltimoEstadoSensorBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsConsRetornaSensorVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewAtuador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSensor.SuspendLayout()
        CType(Me.grdSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGridPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridPosicao.SuspendLayout()
        CType(Me.grdPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOprRetornaVeiculoUltimaPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRodapeBotoesSalvarCancelar.SuspendLayout()
        Me.pnlBotoesSalvarCancelar.SuspendLayout()
        CType(Me.pnlComando, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlComando.SuspendLayout()
        CType(Me.cmbEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDireito.SuspendLayout()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.cmbFormaEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlLogo.TabIndex = 32
        Me.ttpAlertasMensagens.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da PELTELOR Tecnologia")
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlFundo2)
        Me.pnlFundo.Controls.Add(Me.pnlDireito)
        Me.pnlFundo.Controls.Add(Me.pnlBotoes)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Size = New System.Drawing.Size(584, 531)
        Me.pnlFundo.TabIndex = 31
        '
        'pnlFundo2
        '
        Me.pnlFundo2.Controls.Add(Me.pnlBordaGrid)
        Me.pnlFundo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo2.Location = New System.Drawing.Point(0, 92)
        Me.pnlFundo2.Name = "pnlFundo2"
        Me.pnlFundo2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo2.Size = New System.Drawing.Size(584, 439)
        Me.pnlFundo2.TabIndex = 1
        '
        'pnlBordaGrid
        '
        Me.pnlBordaGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGrid.Controls.Add(Me.pnlPosicao)
        Me.pnlBordaGrid.Controls.Add(Me.pnlRodapeBotoesSalvarCancelar)
        Me.pnlBordaGrid.Controls.Add(Me.pnlSeparador2)
        Me.pnlBordaGrid.Controls.Add(Me.pnlComando)
        Me.pnlBordaGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGrid.Location = New System.Drawing.Point(4, 0)
        Me.pnlBordaGrid.Name = "pnlBordaGrid"
        Me.pnlBordaGrid.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlBordaGrid.Size = New System.Drawing.Size(576, 435)
        Me.pnlBordaGrid.TabIndex = 0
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
        Me.pnlPosicao.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPosicao.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlPosicao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlPosicao.Location = New System.Drawing.Point(6, 90)
        Me.pnlPosicao.Name = "pnlPosicao"
        Me.pnlPosicao.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlPosicao.Size = New System.Drawing.Size(564, 310)
        Me.pnlPosicao.TabIndex = 1
        Me.pnlPosicao.Text = "Dados do Veículo"
        '
        'pnlSensorAtuador
        '
        Me.pnlSensorAtuador.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSensorAtuador.Controls.Add(Me.pnlAtuador)
        Me.pnlSensorAtuador.Controls.Add(Me.pnlSeparador3)
        Me.pnlSensorAtuador.Controls.Add(Me.pnlSensor)
        Me.pnlSensorAtuador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSensorAtuador.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSensorAtuador.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSensorAtuador.Location = New System.Drawing.Point(6, 72)
        Me.pnlSensorAtuador.Name = "pnlSensorAtuador"
        Me.pnlSensorAtuador.Size = New System.Drawing.Size(552, 232)
        Me.pnlSensorAtuador.TabIndex = 16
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
        Me.pnlAtuador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAtuador.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlAtuador.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlAtuador.Location = New System.Drawing.Point(278, 0)
        Me.pnlAtuador.Name = "pnlAtuador"
        Me.pnlAtuador.Size = New System.Drawing.Size(274, 232)
        Me.pnlAtuador.TabIndex = 2
        Me.pnlAtuador.Text = "Saídas"
        '
        'grdAtuador
        '
        Me.grdAtuador.DataSource = Me.QryDalredexConsultaRetornaVeiculosUltimoEstadoSensorBindingSource
        Me.grdAtuador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAtuador.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdAtuador.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdAtuador.Location = New System.Drawing.Point(2, 21)
        Me.grdAtuador.MainView = Me.grdViewAtuador
        Me.grdAtuador.Name = "grdAtuador"
        Me.grdAtuador.Size = New System.Drawing.Size(270, 209)
        Me.grdAtuador.TabIndex = 2
        Me.grdAtuador.TabStop = False
        Me.grdAtuador.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAtuador})
        '
        'QryDalredexConsultaRetornaVeiculosUltimoEstadoSensorBindingSource
        '
        Me.QryDalredexConsultaRetornaVeiculosUltimoEstadoSensorBindingSource.DataMember = "Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensor"
        Me.QryDalredexConsultaRetornaVeiculosUltimoEstadoSensorBindingSource.DataSource = Me.DsConsRetornaSensorVeiculo
        '
        'DsConsRetornaSensorVeiculo
        '
        Me.DsConsRetornaSensorVeiculo.DataSetName = "dsConsRetornaSensorVeiculo"
        Me.DsConsRetornaSensorVeiculo.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewAtuador
        '
        Me.grdViewAtuador.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewAtuador.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewAtuador.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewAtuador.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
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
        Me.grdViewAtuador.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNome1, Me.colEstado1})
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
        'colNome1
        '
        Me.colNome1.FieldName = "Nome"
        Me.colNome1.Name = "colNome1"
        Me.colNome1.Visible = True
        Me.colNome1.VisibleIndex = 0
        '
        'colEstado1
        '
        Me.colEstado1.FieldName = "Estado"
        Me.colEstado1.Name = "colEstado1"
        Me.colEstado1.Visible = True
        Me.colEstado1.VisibleIndex = 1
        '
        'pnlSeparador3
        '
        Me.pnlSeparador3.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador3.Location = New System.Drawing.Point(274, 0)
        Me.pnlSeparador3.Name = "pnlSeparador3"
        Me.pnlSeparador3.Size = New System.Drawing.Size(4, 232)
        Me.pnlSeparador3.TabIndex = 20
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
        Me.pnlSensor.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSensor.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSensor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSensor.Location = New System.Drawing.Point(0, 0)
        Me.pnlSensor.Name = "pnlSensor"
        Me.pnlSensor.Size = New System.Drawing.Size(274, 232)
        Me.pnlSensor.TabIndex = 1
        Me.pnlSensor.Text = "Entradas"
        '
        'grdSensor
        '
        Me.grdSensor.DataSource = Me.QryDalredexConsultaRetornaVeiculosUltimoEstadoSensorBindingSource
        Me.grdSensor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSensor.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdSensor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdSensor.Location = New System.Drawing.Point(2, 21)
        Me.grdSensor.MainView = Me.grdViewSensor
        Me.grdSensor.Name = "grdSensor"
        Me.grdSensor.Size = New System.Drawing.Size(270, 209)
        Me.grdSensor.TabIndex = 1
        Me.grdSensor.TabStop = False
        Me.grdSensor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSensor})
        '
        'grdViewSensor
        '
        Me.grdViewSensor.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewSensor.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewSensor.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewSensor.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewSensor.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewSensor.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewSensor.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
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
        Me.grdViewSensor.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNome, Me.colEstado})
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
        'colNome
        '
        Me.colNome.FieldName = "Nome"
        Me.colNome.Name = "colNome"
        Me.colNome.Visible = True
        Me.colNome.VisibleIndex = 0
        '
        'colEstado
        '
        Me.colEstado.FieldName = "Estado"
        Me.colEstado.Name = "colEstado"
        Me.colEstado.Visible = True
        Me.colEstado.VisibleIndex = 1
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparador.Location = New System.Drawing.Point(6, 68)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(552, 4)
        Me.pnlSeparador.TabIndex = 12
        '
        'pnlGridPosicao
        '
        Me.pnlGridPosicao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.pnlGridPosicao.Controls.Add(Me.grdPosicao)
        Me.pnlGridPosicao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGridPosicao.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlGridPosicao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridPosicao.Location = New System.Drawing.Point(6, 25)
        Me.pnlGridPosicao.Name = "pnlGridPosicao"
        Me.pnlGridPosicao.Size = New System.Drawing.Size(552, 43)
        Me.pnlGridPosicao.TabIndex = 0
        '
        'grdPosicao
        '
        Me.grdPosicao.DataSource = Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource
        Me.grdPosicao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPosicao.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdPosicao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdPosicao.Location = New System.Drawing.Point(2, 2)
        Me.grdPosicao.MainView = Me.grdViewPosicao
        Me.grdPosicao.Name = "grdPosicao"
        Me.grdPosicao.Size = New System.Drawing.Size(548, 39)
        Me.grdPosicao.TabIndex = 0
        Me.grdPosicao.TabStop = False
        Me.grdPosicao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPosicao})
        '
        'QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource
        '
        Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource.DataMember = "Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicao"
        Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource.DataSource = Me.DsOprRetornaVeiculoUltimaPosicao
        '
        'DsOprRetornaVeiculoUltimaPosicao
        '
        Me.DsOprRetornaVeiculoUltimaPosicao.DataSetName = "dsOprRetornaVeiculoUltimaPosicao"
        Me.DsOprRetornaVeiculoUltimaPosicao.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewPosicao
        '
        Me.grdViewPosicao.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewPosicao.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewPosicao.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewPosicao.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewPosicao.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewPosicao.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewPosicao.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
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
        Me.grdViewPosicao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colData, Me.colDataGPS, Me.colKM_h, Me.colSatélites, Me.colSinal, Me.colEndereço, Me.colLatitude, Me.colLongitude, Me.colidUltimaPosicao})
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
        Me.grdViewPosicao.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdViewPosicao.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grdViewPosicao.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewPosicao.OptionsView.ShowGroupedColumns = True
        Me.grdViewPosicao.OptionsView.ShowGroupPanel = False
        Me.grdViewPosicao.OptionsView.ShowIndicator = False
        Me.grdViewPosicao.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.None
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
        'colKM_h
        '
        Me.colKM_h.FieldName = "Km/h"
        Me.colKM_h.Name = "colKM_h"
        Me.colKM_h.Visible = True
        Me.colKM_h.VisibleIndex = 2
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
        'pnlRodapeBotoesSalvarCancelar
        '
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.pnlBotoesSalvarCancelar)
        Me.pnlRodapeBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlRodapeBotoesSalvarCancelar.Location = New System.Drawing.Point(6, 400)
        Me.pnlRodapeBotoesSalvarCancelar.Name = "pnlRodapeBotoesSalvarCancelar"
        Me.pnlRodapeBotoesSalvarCancelar.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlRodapeBotoesSalvarCancelar.Size = New System.Drawing.Size(564, 29)
        Me.pnlRodapeBotoesSalvarCancelar.TabIndex = 2
        '
        'pnlBotoesSalvarCancelar
        '
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdCancelar)
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdEnviar)
        Me.pnlBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBotoesSalvarCancelar.Location = New System.Drawing.Point(416, 5)
        Me.pnlBotoesSalvarCancelar.Name = "pnlBotoesSalvarCancelar"
        Me.pnlBotoesSalvarCancelar.Size = New System.Drawing.Size(148, 24)
        Me.pnlBotoesSalvarCancelar.TabIndex = 0
        '
        'cmdCancelar
        '
        Me.cmdCancelar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancelar.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdCancelar.Location = New System.Drawing.Point(76, 0)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(72, 24)
        Me.cmdCancelar.TabIndex = 1
        Me.cmdCancelar.Text = "Fechar"
        Me.cmdCancelar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdCancelar.ToolTipTitle = "Cancelar"
        '
        'cmdEnviar
        '
        Me.cmdEnviar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdEnviar.Enabled = False
        Me.cmdEnviar.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.cmdEnviar.Location = New System.Drawing.Point(0, 0)
        Me.cmdEnviar.Name = "cmdEnviar"
        Me.cmdEnviar.Size = New System.Drawing.Size(72, 24)
        Me.cmdEnviar.TabIndex = 0
        Me.cmdEnviar.Text = "Enviar"
        Me.cmdEnviar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdEnviar.ToolTipTitle = "Salvar"
        '
        'pnlSeparador2
        '
        Me.pnlSeparador2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparador2.Location = New System.Drawing.Point(6, 86)
        Me.pnlSeparador2.Name = "pnlSeparador2"
        Me.pnlSeparador2.Size = New System.Drawing.Size(564, 4)
        Me.pnlSeparador2.TabIndex = 7
        '
        'pnlComando
        '
        Me.pnlComando.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlComando.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pnlComando.AppearanceCaption.Options.UseFont = True
        Me.pnlComando.AppearanceCaption.Options.UseForeColor = True
        Me.pnlComando.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlComando.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlComando.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlComando.Controls.Add(Me.cmdDesligar)
        Me.pnlComando.Controls.Add(Me.cmdLigar)
        Me.pnlComando.Controls.Add(Me.lblComando)
        Me.pnlComando.Controls.Add(Me.cmbEntrada)
        Me.pnlComando.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlComando.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlComando.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlComando.Location = New System.Drawing.Point(6, 6)
        Me.pnlComando.Name = "pnlComando"
        Me.pnlComando.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlComando.Size = New System.Drawing.Size(564, 80)
        Me.pnlComando.TabIndex = 0
        Me.pnlComando.Text = "Sensor a Ativar/Desativar"
        '
        'cmdDesligar
        '
        Me.cmdDesligar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdDesligar.Checked = True
        Me.cmdDesligar.GroupIndex = 0
        Me.cmdDesligar.ImageOptions.Image = My.Resources.Resources.Generic_Desligado
        Me.cmdDesligar.Location = New System.Drawing.Point(448, 39)
        Me.cmdDesligar.Name = "cmdDesligar"
        Me.cmdDesligar.Size = New System.Drawing.Size(96, 24)
        Me.cmdDesligar.TabIndex = 2
        Me.cmdDesligar.Text = "Desativar"
        '
        'cmdLigar
        '
        Me.cmdLigar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdLigar.GroupIndex = 0
        Me.cmdLigar.ImageOptions.Image = My.Resources.Resources.Generic_Ligado
        Me.cmdLigar.Location = New System.Drawing.Point(336, 39)
        Me.cmdLigar.Name = "cmdLigar"
        Me.cmdLigar.Size = New System.Drawing.Size(96, 24)
        Me.cmdLigar.TabIndex = 1
        Me.cmdLigar.TabStop = False
        Me.cmdLigar.Text = "Ativar"
        '
        'lblComando
        '
        Me.lblComando.Location = New System.Drawing.Point(16, 44)
        Me.lblComando.Name = "lblComando"
        Me.lblComando.Size = New System.Drawing.Size(52, 14)
        Me.lblComando.TabIndex = 89
        Me.lblComando.Text = "Nome"
        Me.lblComando.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbEntrada
        '
        Me.cmbEntrada.EnterMoveNextControl = True
        Me.cmbEntrada.Location = New System.Drawing.Point(76, 40)
        Me.cmbEntrada.Name = "cmbEntrada"
        Me.cmbEntrada.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbEntrada.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEntrada.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbEntrada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEntrada.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbEntrada.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbEntrada.Properties.NullText = "-"
        Me.cmbEntrada.Size = New System.Drawing.Size(244, 22)
        Me.cmbEntrada.TabIndex = 0
        '
        'pnlDireito
        '
        Me.pnlDireito.Controls.Add(Me.pnlFiltro)
        Me.pnlDireito.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDireito.Location = New System.Drawing.Point(0, 32)
        Me.pnlDireito.Name = "pnlDireito"
        Me.pnlDireito.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlDireito.Size = New System.Drawing.Size(584, 60)
        Me.pnlDireito.TabIndex = 0
        '
        'pnlFiltro
        '
        Me.pnlFiltro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFiltro.Controls.Add(Me.lblFormaEnvio)
        Me.pnlFiltro.Controls.Add(Me.cmbFormaEnvio)
        Me.pnlFiltro.Controls.Add(Me.lblVeiculo)
        Me.pnlFiltro.Controls.Add(Me.cmbVeiculo)
        Me.pnlFiltro.Controls.Add(Me.lblCliente)
        Me.pnlFiltro.Controls.Add(Me.cmbCliente)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltro.Location = New System.Drawing.Point(4, 0)
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(576, 56)
        Me.pnlFiltro.TabIndex = 0
        '
        'lblFormaEnvio
        '
        Me.lblFormaEnvio.Location = New System.Drawing.Point(428, 8)
        Me.lblFormaEnvio.Name = "lblFormaEnvio"
        Me.lblFormaEnvio.Size = New System.Drawing.Size(96, 14)
        Me.lblFormaEnvio.TabIndex = 93
        Me.lblFormaEnvio.Text = "Forma de Envio"
        Me.lblFormaEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFormaEnvio.Visible = False
        '
        'cmbFormaEnvio
        '
        Me.cmbFormaEnvio.EnterMoveNextControl = True
        Me.cmbFormaEnvio.Location = New System.Drawing.Point(428, 28)
        Me.cmbFormaEnvio.Name = "cmbFormaEnvio"
        Me.cmbFormaEnvio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbFormaEnvio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbFormaEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbFormaEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFormaEnvio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbFormaEnvio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbFormaEnvio.Properties.NullText = "-"
        Me.cmbFormaEnvio.Size = New System.Drawing.Size(132, 22)
        Me.cmbFormaEnvio.TabIndex = 2
        Me.cmbFormaEnvio.Visible = False
        '
        'lblVeiculo
        '
        Me.lblVeiculo.Location = New System.Drawing.Point(284, 8)
        Me.lblVeiculo.Name = "lblVeiculo"
        Me.lblVeiculo.Size = New System.Drawing.Size(100, 14)
        Me.lblVeiculo.TabIndex = 84
        Me.lblVeiculo.Text = "Veículo"
        Me.lblVeiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbVeiculo
        '
        Me.cmbVeiculo.EnterMoveNextControl = True
        Me.cmbVeiculo.Location = New System.Drawing.Point(284, 28)
        Me.cmbVeiculo.Name = "cmbVeiculo"
        Me.cmbVeiculo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbVeiculo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbVeiculo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbVeiculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVeiculo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbVeiculo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbVeiculo.Properties.NullText = "-"
        Me.cmbVeiculo.Size = New System.Drawing.Size(132, 22)
        Me.cmbVeiculo.TabIndex = 1
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(8, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(100, 14)
        Me.lblCliente.TabIndex = 78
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
        Me.cmbCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCliente.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCliente.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbCliente.Properties.NullText = "-"
        Me.cmbCliente.Size = New System.Drawing.Size(264, 22)
        Me.cmbCliente.TabIndex = 0
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 0)
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Size = New System.Drawing.Size(584, 32)
        Me.pnlBotoes.TabIndex = 1
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(584, 30)
        Me.pnlTopo.TabIndex = 30
        '
        'ttpAlertasMensagens
        '
        Me.ttpAlertasMensagens.IsBalloon = True
        '
        'Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorTableAdapter
        '
        Me.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorTableAdapter.ClearBeforeFill = True
        '
        'Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter
        '
        Me.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter.ClearBeforeFill = True
        '
        'pgpProgresso
        '
        Me.pgpProgresso.Appearance.BackColor = System.Drawing.Color.White
        Me.pgpProgresso.Appearance.Options.UseBackColor = True
        Me.pgpProgresso.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pgpProgresso.AppearanceCaption.Options.UseFont = True
        Me.pgpProgresso.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.pgpProgresso.AppearanceDescription.Options.UseFont = True
        Me.pgpProgresso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pgpProgresso.BarAnimationElementThickness = 2
        Me.pgpProgresso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pgpProgresso.Caption = "Por Favor Aguarde"
        Me.pgpProgresso.Description = "Carregando ..."
        Me.pgpProgresso.ImageHorzOffset = 8
        Me.pgpProgresso.Location = New System.Drawing.Point(196, 255)
        Me.pgpProgresso.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.pgpProgresso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pgpProgresso.Name = "pgpProgresso"
        Me.pgpProgresso.ShowToolTips = False
        Me.pgpProgresso.Size = New System.Drawing.Size(192, 51)
        Me.pgpProgresso.TabIndex = 33
        Me.pgpProgresso.TabStop = False
        Me.pgpProgresso.Visible = False
        '
        'frmAtivaDesativaEntrada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.CancelButton = Me.cmdCancelar
        Me.ClientSize = New System.Drawing.Size(584, 561)
        Me.Controls.Add(Me.pgpProgresso)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAtivaDesativaEntrada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ativar/Desativar Sensores do Veículo"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlFundo2.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.pnlPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPosicao.ResumeLayout(False)
        CType(Me.pnlSensorAtuador, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSensorAtuador.ResumeLayout(False)
        CType(Me.pnlAtuador, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAtuador.ResumeLayout(False)
        CType(Me.grdAtuador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexConsultaRetornaVeiculosUltimoEstadoSensorBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsConsRetornaSensorVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewAtuador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSensor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSensor.ResumeLayout(False)
        CType(Me.grdSensor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSensor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGridPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridPosicao.ResumeLayout(False)
        CType(Me.grdPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOprRetornaVeiculoUltimaPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRodapeBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlBotoesSalvarCancelar.ResumeLayout(False)
        CType(Me.pnlComando, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlComando.ResumeLayout(False)
        CType(Me.cmbEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDireito.ResumeLayout(False)
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.cmbFormaEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents ttpAlertasMensagens As System.Windows.Forms.ToolTip
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo2 As System.Windows.Forms.Panel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlRodapeBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents pnlBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEnviar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlDireito As System.Windows.Forms.Panel
    Public WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblVeiculo As System.Windows.Forms.Label
    Public WithEvents cmbVeiculo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Public WithEvents pnlBotoes As System.Windows.Forms.Panel
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents pnlSeparador2 As System.Windows.Forms.Panel
    Friend WithEvents pnlComando As DevExpress.XtraEditors.GroupControl
    Public WithEvents lblComando As System.Windows.Forms.Label
    Public WithEvents cmbEntrada As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents pnlPosicao As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pnlSeparador As System.Windows.Forms.Panel
    Friend WithEvents pnlGridPosicao As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdPosicao As DevExpress.XtraGrid.GridControl
    Public WithEvents grdViewPosicao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pnlSensorAtuador As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparador3 As System.Windows.Forms.Panel
    Friend WithEvents pnlAtuador As DevExpress.XtraEditors.GroupControl
    Public WithEvents grdAtuador As DevExpress.XtraGrid.GridControl
    Public WithEvents grdViewAtuador As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pnlSensor As DevExpress.XtraEditors.GroupControl
    Public WithEvents grdSensor As DevExpress.XtraGrid.GridControl
    Public WithEvents grdViewSensor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DsConsRetornaPosicaoVeiculoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents QryDalredexConsultaRetornaVeiculosUltimoEstadoSensorBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsConsRetornaSensorVeiculo As Dalredex.dsConsRetornaSensorVeiculo
    Friend WithEvents colNome1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEstado1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorTableAdapter As Dalredex.dsConsRetornaSensorVeiculoTableAdapters.Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensorTableAdapter
    Friend WithEvents cmdDesligar As DevExpress.XtraEditors.CheckButton
    Friend WithEvents cmdLigar As DevExpress.XtraEditors.CheckButton
    Public WithEvents lblFormaEnvio As System.Windows.Forms.Label
    Public WithEvents cmbFormaEnvio As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents QryDalredexEventoRetornaVeiculoUltimaPosicaoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsOprRetornaVeiculoUltimaPosicao As Dalredex.dsOprRetornaVeiculoUltimaPosicao
    Friend WithEvents Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter As Dalredex.dsOprRetornaVeiculoUltimaPosicaoTableAdapters.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoTableAdapter
    Friend WithEvents colData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataGPS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKM_h As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSatélites As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSinal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEndereço As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLatitude As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLongitude As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidUltimaPosicao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bgwCarregaDados As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwCarregaDadosVeiculo As System.ComponentModel.BackgroundWorker
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
End Class
