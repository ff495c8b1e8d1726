<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaMotorista
    Inherits Dalredex.frmMatrizCadastro

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListaMotorista))
        Me.pnlGridItensPGR = New DevExpress.XtraEditors.PanelControl()
        Me.tabItensPGR = New DevExpress.XtraTab.XtraTabControl()
        Me.tabVeiculoGrupo = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlBordaGridVeiculo = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridVeiculoGrupo = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroListaMotoristaRetornaVeiculosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadListaMotoristaRetornaVeiculo = New Dalredex.dsCadListaMotoristaRetornaVeiculo()
        Me.grdViewVeiculoGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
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
        Me.tabMotoristaGrupo = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridMotoristaGrupo = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroListaMotoristaRetornaMotoristasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadListaMotoristaRetornaMotorista = New Dalredex.dsCadListaMotoristaRetornaMotorista()
        Me.grdViewUsuarioGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNomeUsuario = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUsuario = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidUsuario = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdExcluirMotorista = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdIncluirMotorista = New DevExpress.XtraEditors.SimpleButton()
        Me.QryDalredexCadastroGrupoRetornaVeiculosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadGrupoRetornaVeiculos = New Dalredex.dsCadGrupoRetornaVeiculos()
        Me.QryDalredexCadastroGrupoRetornaUsuariosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadGrupoRetornaUsuarios = New Dalredex.dsCadGrupoRetornaUsuarios()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlDadoCadastro = New DevExpress.XtraEditors.PanelControl()
        Me.txtDescricao = New DevExpress.XtraEditors.MemoEdit()
        Me.lblDescricao = New System.Windows.Forms.Label()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.bgwGridVeiculo = New System.ComponentModel.BackgroundWorker()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescrição = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVeículos = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DsCadGrupoGridPrincipal = New Dalredex.dsCadGrupoGridPrincipal()
        Me.QryDalredexCadastroGrupoRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter = New Dalredex.dsCadGrupoGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter()
        Me.colUsuários = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExtração = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter = New Dalredex.dsCadGrupoRetornaVeiculosTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter()
        Me.Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter = New Dalredex.dsCadGrupoRetornaUsuariosTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter()
        Me.bgwGridMotorista = New System.ComponentModel.BackgroundWorker()
        Me.Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculosTableAdapter = New Dalredex.dsCadListaMotoristaRetornaVeiculoTableAdapters.Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculosTableAdapter()
        Me.Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristasTableAdapter = New Dalredex.dsCadListaMotoristaRetornaMotoristaTableAdapters.Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristasTableAdapter()
        Me.DsCadListaMotoristaRetornaGrid = New Dalredex.dsCadListaMotoristaRetornaGrid()
        Me.QryDalredexCadastroListaMotoristaRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_ListaMotorista_RetornaGridTableAdapter = New Dalredex.dsCadListaMotoristaRetornaGridTableAdapters.Qry_Dalredex_Cadastro_ListaMotorista_RetornaGridTableAdapter()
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
        CType(Me.pnlGridItensPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridItensPGR.SuspendLayout()
        CType(Me.tabItensPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabItensPGR.SuspendLayout()
        Me.tabVeiculoGrupo.SuspendLayout()
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridVeiculo.SuspendLayout()
        CType(Me.grdGridVeiculoGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroListaMotoristaRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadListaMotoristaRetornaVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewVeiculoGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlVeiculoPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlVeiculoPGR.SuspendLayout()
        Me.tabMotoristaGrupo.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.grdGridMotoristaGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroListaMotoristaRetornaMotoristasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadListaMotoristaRetornaMotorista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewUsuarioGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.QryDalredexCadastroGrupoRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadGrupoRetornaVeiculos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroGrupoRetornaUsuariosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadGrupoRetornaUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDadoCadastro.SuspendLayout()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadGrupoGridPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroGrupoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadListaMotoristaRetornaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroListaMotoristaRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da calraNix")
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da calraNix")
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
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroListaMotoristaRetornaGridBindingSource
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente, Me.colNome, Me.colDescrição, Me.colVeículos, Me.colUsuários, Me.colExtração, Me.colidSistema})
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
        Me.tabItensPGR.SelectedTabPage = Me.tabVeiculoGrupo
        Me.tabItensPGR.Size = New System.Drawing.Size(672, 555)
        Me.tabItensPGR.TabIndex = 1
        Me.tabItensPGR.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabVeiculoGrupo, Me.tabMotoristaGrupo})
        '
        'tabVeiculoGrupo
        '
        Me.tabVeiculoGrupo.Controls.Add(Me.pnlBordaGridVeiculo)
        Me.tabVeiculoGrupo.Controls.Add(Me.pnlSeparadorVeiculo)
        Me.tabVeiculoGrupo.Controls.Add(Me.pnlVeiculoPGR)
        Me.tabVeiculoGrupo.Name = "tabVeiculoGrupo"
        Me.tabVeiculoGrupo.Padding = New System.Windows.Forms.Padding(4)
        Me.tabVeiculoGrupo.Size = New System.Drawing.Size(666, 527)
        Me.tabVeiculoGrupo.Text = "Veículos"
        '
        'pnlBordaGridVeiculo
        '
        Me.pnlBordaGridVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridVeiculo.Controls.Add(Me.grdGridVeiculoGrupo)
        Me.pnlBordaGridVeiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridVeiculo.Location = New System.Drawing.Point(4, 48)
        Me.pnlBordaGridVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridVeiculo.Name = "pnlBordaGridVeiculo"
        Me.pnlBordaGridVeiculo.Size = New System.Drawing.Size(658, 475)
        Me.pnlBordaGridVeiculo.TabIndex = 2
        '
        'grdGridVeiculoGrupo
        '
        Me.grdGridVeiculoGrupo.DataSource = Me.QryDalredexCadastroListaMotoristaRetornaVeiculosBindingSource
        Me.grdGridVeiculoGrupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridVeiculoGrupo.Location = New System.Drawing.Point(2, 2)
        Me.grdGridVeiculoGrupo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridVeiculoGrupo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridVeiculoGrupo.MainView = Me.grdViewVeiculoGrupo
        Me.grdGridVeiculoGrupo.Name = "grdGridVeiculoGrupo"
        Me.grdGridVeiculoGrupo.Size = New System.Drawing.Size(654, 471)
        Me.grdGridVeiculoGrupo.TabIndex = 0
        Me.grdGridVeiculoGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewVeiculoGrupo})
        '
        'QryDalredexCadastroListaMotoristaRetornaVeiculosBindingSource
        '
        Me.QryDalredexCadastroListaMotoristaRetornaVeiculosBindingSource.DataMember = "Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculos"
        Me.QryDalredexCadastroListaMotoristaRetornaVeiculosBindingSource.DataSource = Me.DsCadListaMotoristaRetornaVeiculo
        '
        'DsCadListaMotoristaRetornaVeiculo
        '
        Me.DsCadListaMotoristaRetornaVeiculo.DataSetName = "dsCadListaMotoristaRetornaVeiculo"
        Me.DsCadListaMotoristaRetornaVeiculo.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewVeiculoGrupo
        '
        Me.grdViewVeiculoGrupo.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewVeiculoGrupo.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewVeiculoGrupo.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewVeiculoGrupo.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewVeiculoGrupo.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoGrupo.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewVeiculoGrupo.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoGrupo.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewVeiculoGrupo.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewVeiculoGrupo.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewVeiculoGrupo.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewVeiculoGrupo.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewVeiculoGrupo.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewVeiculoGrupo.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewVeiculoGrupo.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewVeiculoGrupo.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewVeiculoGrupo.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewVeiculoGrupo.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewVeiculoGrupo.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewVeiculoGrupo.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewVeiculoGrupo.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoGrupo.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewVeiculoGrupo.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoGrupo.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewVeiculoGrupo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewVeiculoGrupo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFrota, Me.colPlaca, Me.colMarca, Me.colModelo, Me.colCor, Me.colidVeiculo})
        Me.grdViewVeiculoGrupo.GridControl = Me.grdGridVeiculoGrupo
        Me.grdViewVeiculoGrupo.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewVeiculoGrupo.Name = "grdViewVeiculoGrupo"
        Me.grdViewVeiculoGrupo.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewVeiculoGrupo.OptionsBehavior.ReadOnly = True
        Me.grdViewVeiculoGrupo.OptionsCustomization.AllowFilter = False
        Me.grdViewVeiculoGrupo.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewVeiculoGrupo.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewVeiculoGrupo.OptionsFind.AllowFindPanel = False
        Me.grdViewVeiculoGrupo.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewVeiculoGrupo.OptionsMenu.EnableColumnMenu = False
        Me.grdViewVeiculoGrupo.OptionsMenu.EnableFooterMenu = False
        Me.grdViewVeiculoGrupo.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewVeiculoGrupo.OptionsPrint.AutoWidth = False
        Me.grdViewVeiculoGrupo.OptionsPrint.PrintFooter = False
        Me.grdViewVeiculoGrupo.OptionsSelection.MultiSelect = True
        Me.grdViewVeiculoGrupo.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewVeiculoGrupo.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewVeiculoGrupo.OptionsView.ShowAutoFilterRow = True
        Me.grdViewVeiculoGrupo.OptionsView.ShowFooter = True
        Me.grdViewVeiculoGrupo.OptionsView.ShowGroupedColumns = True
        Me.grdViewVeiculoGrupo.OptionsView.ShowIndicator = False
        '
        'colFrota
        '
        Me.colFrota.FieldName = "Frota"
        Me.colFrota.Name = "colFrota"
        Me.colFrota.Visible = True
        Me.colFrota.VisibleIndex = 1
        '
        'colPlaca
        '
        Me.colPlaca.FieldName = "Placa"
        Me.colPlaca.Name = "colPlaca"
        Me.colPlaca.Visible = True
        Me.colPlaca.VisibleIndex = 2
        '
        'colMarca
        '
        Me.colMarca.FieldName = "Marca"
        Me.colMarca.Name = "colMarca"
        Me.colMarca.Visible = True
        Me.colMarca.VisibleIndex = 3
        '
        'colModelo
        '
        Me.colModelo.FieldName = "Modelo"
        Me.colModelo.Name = "colModelo"
        Me.colModelo.Visible = True
        Me.colModelo.VisibleIndex = 4
        '
        'colCor
        '
        Me.colCor.FieldName = "Cor"
        Me.colCor.Name = "colCor"
        Me.colCor.Visible = True
        Me.colCor.VisibleIndex = 5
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
        'tabMotoristaGrupo
        '
        Me.tabMotoristaGrupo.Controls.Add(Me.PanelControl2)
        Me.tabMotoristaGrupo.Controls.Add(Me.Panel1)
        Me.tabMotoristaGrupo.Controls.Add(Me.PanelControl1)
        Me.tabMotoristaGrupo.Name = "tabMotoristaGrupo"
        Me.tabMotoristaGrupo.Padding = New System.Windows.Forms.Padding(4)
        Me.tabMotoristaGrupo.Size = New System.Drawing.Size(666, 527)
        Me.tabMotoristaGrupo.Text = "Motorista"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelControl2.Controls.Add(Me.grdGridMotoristaGrupo)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(4, 48)
        Me.PanelControl2.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(658, 475)
        Me.PanelControl2.TabIndex = 3
        '
        'grdGridMotoristaGrupo
        '
        Me.grdGridMotoristaGrupo.DataSource = Me.QryDalredexCadastroListaMotoristaRetornaMotoristasBindingSource
        Me.grdGridMotoristaGrupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridMotoristaGrupo.Location = New System.Drawing.Point(2, 2)
        Me.grdGridMotoristaGrupo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridMotoristaGrupo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridMotoristaGrupo.MainView = Me.grdViewUsuarioGrupo
        Me.grdGridMotoristaGrupo.Name = "grdGridMotoristaGrupo"
        Me.grdGridMotoristaGrupo.Size = New System.Drawing.Size(654, 471)
        Me.grdGridMotoristaGrupo.TabIndex = 0
        Me.grdGridMotoristaGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewUsuarioGrupo})
        '
        'QryDalredexCadastroListaMotoristaRetornaMotoristasBindingSource
        '
        Me.QryDalredexCadastroListaMotoristaRetornaMotoristasBindingSource.DataMember = "Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristas"
        Me.QryDalredexCadastroListaMotoristaRetornaMotoristasBindingSource.DataSource = Me.DsCadListaMotoristaRetornaMotorista
        '
        'DsCadListaMotoristaRetornaMotorista
        '
        Me.DsCadListaMotoristaRetornaMotorista.DataSetName = "dsCadListaMotoristaRetornaMotorista"
        Me.DsCadListaMotoristaRetornaMotorista.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewUsuarioGrupo
        '
        Me.grdViewUsuarioGrupo.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewUsuarioGrupo.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewUsuarioGrupo.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewUsuarioGrupo.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewUsuarioGrupo.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewUsuarioGrupo.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewUsuarioGrupo.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewUsuarioGrupo.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewUsuarioGrupo.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewUsuarioGrupo.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewUsuarioGrupo.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewUsuarioGrupo.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewUsuarioGrupo.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewUsuarioGrupo.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewUsuarioGrupo.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewUsuarioGrupo.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewUsuarioGrupo.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewUsuarioGrupo.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewUsuarioGrupo.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewUsuarioGrupo.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewUsuarioGrupo.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewUsuarioGrupo.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewUsuarioGrupo.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewUsuarioGrupo.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewUsuarioGrupo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewUsuarioGrupo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNomeUsuario, Me.colUsuario, Me.colidUsuario})
        Me.grdViewUsuarioGrupo.GridControl = Me.grdGridMotoristaGrupo
        Me.grdViewUsuarioGrupo.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewUsuarioGrupo.Name = "grdViewUsuarioGrupo"
        Me.grdViewUsuarioGrupo.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewUsuarioGrupo.OptionsBehavior.ReadOnly = True
        Me.grdViewUsuarioGrupo.OptionsCustomization.AllowFilter = False
        Me.grdViewUsuarioGrupo.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewUsuarioGrupo.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewUsuarioGrupo.OptionsFind.AllowFindPanel = False
        Me.grdViewUsuarioGrupo.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewUsuarioGrupo.OptionsMenu.EnableColumnMenu = False
        Me.grdViewUsuarioGrupo.OptionsMenu.EnableFooterMenu = False
        Me.grdViewUsuarioGrupo.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewUsuarioGrupo.OptionsPrint.AutoWidth = False
        Me.grdViewUsuarioGrupo.OptionsPrint.PrintFooter = False
        Me.grdViewUsuarioGrupo.OptionsSelection.MultiSelect = True
        Me.grdViewUsuarioGrupo.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewUsuarioGrupo.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewUsuarioGrupo.OptionsView.ShowAutoFilterRow = True
        Me.grdViewUsuarioGrupo.OptionsView.ShowFooter = True
        Me.grdViewUsuarioGrupo.OptionsView.ShowGroupedColumns = True
        Me.grdViewUsuarioGrupo.OptionsView.ShowIndicator = False
        '
        'colNomeUsuario
        '
        Me.colNomeUsuario.FieldName = "Nome"
        Me.colNomeUsuario.Name = "colNomeUsuario"
        Me.colNomeUsuario.Visible = True
        Me.colNomeUsuario.VisibleIndex = 1
        '
        'colUsuario
        '
        Me.colUsuario.Caption = "Usuário"
        Me.colUsuario.FieldName = "Usuario"
        Me.colUsuario.Name = "colUsuario"
        Me.colUsuario.Visible = True
        Me.colUsuario.VisibleIndex = 2
        '
        'colidUsuario
        '
        Me.colidUsuario.FieldName = "idUsuario"
        Me.colidUsuario.Name = "colidUsuario"
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(4, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(658, 4)
        Me.Panel1.TabIndex = 2
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelControl1.Controls.Add(Me.cmdExcluirMotorista)
        Me.PanelControl1.Controls.Add(Me.cmdIncluirMotorista)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(4, 4)
        Me.PanelControl1.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Size = New System.Drawing.Size(658, 40)
        Me.PanelControl1.TabIndex = 1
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
        Me.cmdExcluirMotorista.ToolTipTitle = "Excluir Veículo"
        '
        'cmdIncluirMotorista
        '
        Me.cmdIncluirMotorista.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdIncluirMotorista.ImageOptions.Image = My.Resources.Resources.Incluir
        Me.cmdIncluirMotorista.Location = New System.Drawing.Point(8, 8)
        Me.cmdIncluirMotorista.Name = "cmdIncluirMotorista"
        Me.cmdIncluirMotorista.Size = New System.Drawing.Size(160, 24)
        Me.cmdIncluirMotorista.TabIndex = 0
        Me.cmdIncluirMotorista.Text = "Novo Motorista"
        Me.cmdIncluirMotorista.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdIncluirMotorista.ToolTipTitle = "Novo Veículo"
        '
        'QryDalredexCadastroGrupoRetornaVeiculosBindingSource
        '
        Me.QryDalredexCadastroGrupoRetornaVeiculosBindingSource.DataMember = "Qry_Dalredex_Cadastro_Grupo_RetornaVeiculos"
        Me.QryDalredexCadastroGrupoRetornaVeiculosBindingSource.DataSource = Me.DsCadGrupoRetornaVeiculos
        '
        'DsCadGrupoRetornaVeiculos
        '
        Me.DsCadGrupoRetornaVeiculos.DataSetName = "dsCadGrupoRetornaVeiculos"
        Me.DsCadGrupoRetornaVeiculos.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroGrupoRetornaUsuariosBindingSource
        '
        Me.QryDalredexCadastroGrupoRetornaUsuariosBindingSource.DataMember = "Qry_Dalredex_Cadastro_Grupo_RetornaUsuarios"
        Me.QryDalredexCadastroGrupoRetornaUsuariosBindingSource.DataSource = Me.DsCadGrupoRetornaUsuarios
        '
        'DsCadGrupoRetornaUsuarios
        '
        Me.DsCadGrupoRetornaUsuarios.DataSetName = "dsCadGrupoRetornaUsuarios"
        Me.DsCadGrupoRetornaUsuarios.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.txtDescricao.TabIndex = 3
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
        Me.txtNome.TabIndex = 2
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
        Me.cmbCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCliente.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCliente.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbCliente.Properties.NullText = "-"
        Me.cmbCliente.Size = New System.Drawing.Size(264, 22)
        Me.cmbCliente.TabIndex = 1
        '
        'bgwGridVeiculo
        '
        Me.bgwGridVeiculo.WorkerSupportsCancellation = True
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
        'colidSistema
        '
        Me.colidSistema.FieldName = "idSistema"
        Me.colidSistema.Name = "colidSistema"
        '
        'DsCadGrupoGridPrincipal
        '
        Me.DsCadGrupoGridPrincipal.DataSetName = "dsCadGrupoGridPrincipal"
        Me.DsCadGrupoGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroGrupoRetornaGridBindingSource
        '
        Me.QryDalredexCadastroGrupoRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_Grupo_RetornaGrid"
        Me.QryDalredexCadastroGrupoRetornaGridBindingSource.DataSource = Me.DsCadGrupoGridPrincipal
        '
        'Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'colUsuários
        '
        Me.colUsuários.FieldName = "Usuários"
        Me.colUsuários.Name = "colUsuários"
        Me.colUsuários.Visible = True
        Me.colUsuários.VisibleIndex = 6
        '
        'colExtração
        '
        Me.colExtração.Caption = "Extração Automática"
        Me.colExtração.FieldName = "Extração"
        Me.colExtração.Name = "colExtração"
        Me.colExtração.Visible = True
        Me.colExtração.VisibleIndex = 7
        '
        'Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter.ClearBeforeFill = True
        '
        'Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter.ClearBeforeFill = True
        '
        'bgwGridMotorista
        '
        Me.bgwGridMotorista.WorkerSupportsCancellation = True
        '
        'Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculosTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculosTableAdapter.ClearBeforeFill = True
        '
        'Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristasTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristasTableAdapter.ClearBeforeFill = True
        '
        'DsCadListaMotoristaRetornaGrid
        '
        Me.DsCadListaMotoristaRetornaGrid.DataSetName = "dsCadListaMotoristaRetornaGrid"
        Me.DsCadListaMotoristaRetornaGrid.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroListaMotoristaRetornaGridBindingSource
        '
        Me.QryDalredexCadastroListaMotoristaRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_ListaMotorista_RetornaGrid"
        Me.QryDalredexCadastroListaMotoristaRetornaGridBindingSource.DataSource = Me.DsCadListaMotoristaRetornaGrid
        '
        'Qry_Dalredex_Cadastro_ListaMotorista_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_ListaMotorista_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'frmListaMotorista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmListaMotorista"
        Me.Text = "Cadastro de Lista de Motoristas"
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
        CType(Me.pnlGridItensPGR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridItensPGR.ResumeLayout(False)
        CType(Me.tabItensPGR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabItensPGR.ResumeLayout(False)
        Me.tabVeiculoGrupo.ResumeLayout(False)
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridVeiculo.ResumeLayout(False)
        CType(Me.grdGridVeiculoGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroListaMotoristaRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadListaMotoristaRetornaVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewVeiculoGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlVeiculoPGR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVeiculoPGR.ResumeLayout(False)
        Me.tabMotoristaGrupo.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.grdGridMotoristaGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroListaMotoristaRetornaMotoristasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadListaMotoristaRetornaMotorista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewUsuarioGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.QryDalredexCadastroGrupoRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadGrupoRetornaVeiculos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroGrupoRetornaUsuariosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadGrupoRetornaUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDadoCadastro.ResumeLayout(False)
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadGrupoGridPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroGrupoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadListaMotoristaRetornaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroListaMotoristaRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlGridItensPGR As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparador As System.Windows.Forms.Panel
    Friend WithEvents pnlDadoCadastro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txtNome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDescricao As System.Windows.Forms.Label
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents tabItensPGR As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabVeiculoGrupo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents pnlVeiculoPGR As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparadorVeiculo As System.Windows.Forms.Panel
    Friend WithEvents pnlBordaGridVeiculo As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdGridVeiculoGrupo As DevExpress.XtraGrid.GridControl
    Public WithEvents grdViewVeiculoGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents cmdIncluirVeiculo As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdExcluirVeiculo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bgwGridVeiculo As System.ComponentModel.BackgroundWorker
    Friend WithEvents colFrota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlaca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMarca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescrição As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVeículos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DsCadGrupoGridPrincipal As Dalredex.dsCadGrupoGridPrincipal
    Friend WithEvents QryDalredexCadastroGrupoRetornaGridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter As Dalredex.dsCadGrupoGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter
    Friend WithEvents colUsuários As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExtração As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tabMotoristaGrupo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdGridMotoristaGrupo As DevExpress.XtraGrid.GridControl
    Public WithEvents grdViewUsuarioGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents cmdExcluirMotorista As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdIncluirMotorista As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QryDalredexCadastroGrupoRetornaVeiculosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadGrupoRetornaVeiculos As Dalredex.dsCadGrupoRetornaVeiculos
    Friend WithEvents Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter As Dalredex.dsCadGrupoRetornaVeiculosTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter
    Friend WithEvents QryDalredexCadastroGrupoRetornaUsuariosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadGrupoRetornaUsuarios As Dalredex.dsCadGrupoRetornaUsuarios
    Friend WithEvents colNomeUsuario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUsuario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidUsuario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter As Dalredex.dsCadGrupoRetornaUsuariosTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter
    Friend WithEvents bgwGridMotorista As System.ComponentModel.BackgroundWorker
    Friend WithEvents QryDalredexCadastroListaMotoristaRetornaVeiculosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadListaMotoristaRetornaVeiculo As Dalredex.dsCadListaMotoristaRetornaVeiculo
    Friend WithEvents Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculosTableAdapter As Dalredex.dsCadListaMotoristaRetornaVeiculoTableAdapters.Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculosTableAdapter
    Friend WithEvents QryDalredexCadastroListaMotoristaRetornaMotoristasBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadListaMotoristaRetornaMotorista As Dalredex.dsCadListaMotoristaRetornaMotorista
    Friend WithEvents QryDalredexCadastroListaMotoristaRetornaGridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadListaMotoristaRetornaGrid As Dalredex.dsCadListaMotoristaRetornaGrid
    Friend WithEvents Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristasTableAdapter As Dalredex.dsCadListaMotoristaRetornaMotoristaTableAdapters.Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristasTableAdapter
    Friend WithEvents Qry_Dalredex_Cadastro_ListaMotorista_RetornaGridTableAdapter As Dalredex.dsCadListaMotoristaRetornaGridTableAdapters.Qry_Dalredex_Cadastro_ListaMotorista_RetornaGridTableAdapter
End Class
