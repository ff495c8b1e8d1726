<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGrupo
    Inherits Dalredex.frmMatrizCadastro

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmGrupo))
        pnlGridItensPGR = New DevExpress.XtraEditors.PanelControl()
        tabItensPGR = New DevExpress.XtraTab.XtraTabControl()
        tabVeiculoGrupo = New DevExpress.XtraTab.XtraTabPage()
        pnlBordaGridVeiculo = New DevExpress.XtraEditors.PanelControl()
        grdGridVeiculoGrupo = New DevExpress.XtraGrid.GridControl()
        QryDalredexCadastroGrupoRetornaVeiculosBindingSource = New BindingSource(components)
        DsCadGrupoRetornaVeiculos = New dsCadGrupoRetornaVeiculos()
        grdViewVeiculoGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        colFrota = New DevExpress.XtraGrid.Columns.GridColumn()
        colPlaca = New DevExpress.XtraGrid.Columns.GridColumn()
        colMarca = New DevExpress.XtraGrid.Columns.GridColumn()
        colModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        colCor = New DevExpress.XtraGrid.Columns.GridColumn()
        colidVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        pnlSeparadorVeiculo = New Panel()
        pnlVeiculoPGR = New DevExpress.XtraEditors.PanelControl()
        cmdExcluirVeiculo = New DevExpress.XtraEditors.SimpleButton()
        cmdIncluirVeiculo = New DevExpress.XtraEditors.SimpleButton()
        tabUsuarioGrupo = New DevExpress.XtraTab.XtraTabPage()
        PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        grdGridUsuarioGrupo = New DevExpress.XtraGrid.GridControl()
        QryDalredexCadastroGrupoRetornaUsuariosBindingSource = New BindingSource(components)
        DsCadGrupoRetornaUsuarios = New dsCadGrupoRetornaUsuarios()
        grdViewUsuarioGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        colNomeUsuario = New DevExpress.XtraGrid.Columns.GridColumn()
        colUsuario = New DevExpress.XtraGrid.Columns.GridColumn()
        colidUsuario = New DevExpress.XtraGrid.Columns.GridColumn()
        Panel1 = New Panel()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        cmdExcluirUsuario = New DevExpress.XtraEditors.SimpleButton()
        cmdIncluirUsuario = New DevExpress.XtraEditors.SimpleButton()
        pnlSeparador = New Panel()
        pnlDadoCadastro = New DevExpress.XtraEditors.PanelControl()
        tsExtracaoAutomatica = New DevExpress.XtraEditors.ToggleSwitch()
        lblExtracaoAutomatica = New Label()
        txtDescricao = New DevExpress.XtraEditors.MemoEdit()
        lblDescricao = New Label()
        txtNome = New DevExpress.XtraEditors.TextEdit()
        lblNome = New Label()
        lblCliente = New Label()
        cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        bgwGridVeiculo = New System.ComponentModel.BackgroundWorker()
        colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        colNome = New DevExpress.XtraGrid.Columns.GridColumn()
        colDescrição = New DevExpress.XtraGrid.Columns.GridColumn()
        colVeículos = New DevExpress.XtraGrid.Columns.GridColumn()
        colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        DsCadGrupoGridPrincipal = New dsCadGrupoGridPrincipal()
        QryDalredexCadastroGrupoRetornaGridBindingSource = New BindingSource(components)
        Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter = New dsCadGrupoGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter()
        colUsuários = New DevExpress.XtraGrid.Columns.GridColumn()
        colExtração = New DevExpress.XtraGrid.Columns.GridColumn()
        Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter = New dsCadGrupoRetornaVeiculosTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter()
        Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter = New dsCadGrupoRetornaUsuariosTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter()
        bgwGridUsuario = New System.ComponentModel.BackgroundWorker()
        colClienteVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(tabCadastro, ComponentModel.ISupportInitialize).BeginInit()
        tabCadastro.SuspendLayout()
        tabGrid.SuspendLayout()
        CType(pnlContainerDados, ComponentModel.ISupportInitialize).BeginInit()
        pnlContainerDados.SuspendLayout()
        CType(grpDadosCadastro, ComponentModel.ISupportInitialize).BeginInit()
        grpDadosCadastro.SuspendLayout()
        CType(grdCadastro, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdRegistro, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnEditar, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnExcluir, ComponentModel.ISupportInitialize).BeginInit()
        CType(pnlGridItensPGR, ComponentModel.ISupportInitialize).BeginInit()
        pnlGridItensPGR.SuspendLayout()
        CType(tabItensPGR, ComponentModel.ISupportInitialize).BeginInit()
        tabItensPGR.SuspendLayout()
        tabVeiculoGrupo.SuspendLayout()
        CType(pnlBordaGridVeiculo, ComponentModel.ISupportInitialize).BeginInit()
        pnlBordaGridVeiculo.SuspendLayout()
        CType(grdGridVeiculoGrupo, ComponentModel.ISupportInitialize).BeginInit()
        CType(QryDalredexCadastroGrupoRetornaVeiculosBindingSource, ComponentModel.ISupportInitialize).BeginInit()
        CType(DsCadGrupoRetornaVeiculos, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdViewVeiculoGrupo, ComponentModel.ISupportInitialize).BeginInit()
        CType(pnlVeiculoPGR, ComponentModel.ISupportInitialize).BeginInit()
        pnlVeiculoPGR.SuspendLayout()
        tabUsuarioGrupo.SuspendLayout()
        CType(PanelControl2, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(grdGridUsuarioGrupo, ComponentModel.ISupportInitialize).BeginInit()
        CType(QryDalredexCadastroGrupoRetornaUsuariosBindingSource, ComponentModel.ISupportInitialize).BeginInit()
        CType(DsCadGrupoRetornaUsuarios, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdViewUsuarioGrupo, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl1, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(pnlDadoCadastro, ComponentModel.ISupportInitialize).BeginInit()
        pnlDadoCadastro.SuspendLayout()
        CType(tsExtracaoAutomatica.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDescricao.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtNome.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbCliente.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(DsCadGrupoGridPrincipal, ComponentModel.ISupportInitialize).BeginInit()
        CType(QryDalredexCadastroGrupoRetornaGridBindingSource, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' tabCadastro
        ' 
        tabCadastro.Appearance.BackColor = SystemColors.Control
        tabCadastro.Appearance.Options.UseBackColor = True
        tabCadastro.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        tabCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        tabCadastro.SelectedTabPage = tabDadosCadastro
        ' 
        ' tabGrid
        ' 
        tabGrid.Appearance.PageClient.BackColor = Color.FromArgb(CByte(0), CByte(0), CByte(102))
        tabGrid.Appearance.PageClient.Options.UseBackColor = True
        ' 
        ' ttpMatrizCadastro
        ' 
        ttpMatrizCadastro.SetToolTip(pnlLogo, "Clique aqui para acessar o site da Nuvora Sistemas")
        ttpMatrizCadastro.SetToolTip(pnlLogo2, "Clique aqui para acessar o site da Nuvora Sistemas")
        ' 
        ' cmdAtualizar
        ' 
        cmdAtualizar.ImageOptions.Image = CType(resources.GetObject("cmdAtualizar.ImageOptions.Image"), Image)
        ' 
        ' cmdNovoRegistro
        ' 
        cmdNovoRegistro.ImageOptions.Image = CType(resources.GetObject("cmdNovoRegistro.ImageOptions.Image"), Image)
        ' 
        ' pnlContainerDados
        ' 
        pnlContainerDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnlContainerDados.Controls.Add(pnlGridItensPGR)
        pnlContainerDados.Controls.Add(pnlSeparador)
        pnlContainerDados.Controls.Add(pnlDadoCadastro)
        pnlContainerDados.LookAndFeel.SkinName = "Office 2010 Silver"
        pnlContainerDados.LookAndFeel.UseDefaultLookAndFeel = False
        pnlContainerDados.Padding = New Padding(0)
        ' 
        ' grpDadosCadastro
        ' 
        grpDadosCadastro.Appearance.BackColor = Color.FromArgb(CByte(233), CByte(237), CByte(241))
        grpDadosCadastro.Appearance.Options.UseBackColor = True
        grpDadosCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        grpDadosCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        ' 
        ' grdCadastro
        ' 
        grdCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        grdCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        grdCadastro.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {btnEditar, btnExcluir})
        ' 
        ' grdRegistro
        ' 
        grdRegistro.Appearance.Empty.BackColor = Color.WhiteSmoke
        grdRegistro.Appearance.Empty.Options.UseBackColor = True
        grdRegistro.Appearance.EvenRow.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        grdRegistro.Appearance.EvenRow.Options.UseBackColor = True
        grdRegistro.Appearance.FocusedCell.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdRegistro.Appearance.FocusedCell.Options.UseBackColor = True
        grdRegistro.Appearance.FocusedRow.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdRegistro.Appearance.FocusedRow.Options.UseBackColor = True
        grdRegistro.Appearance.FooterPanel.Options.UseTextOptions = True
        grdRegistro.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        grdRegistro.Appearance.GroupPanel.Font = New Font("Tahoma", 8F, FontStyle.Bold)
        grdRegistro.Appearance.GroupPanel.ForeColor = Color.MidnightBlue
        grdRegistro.Appearance.GroupPanel.Options.UseFont = True
        grdRegistro.Appearance.GroupPanel.Options.UseForeColor = True
        grdRegistro.Appearance.HeaderPanel.Font = New Font("Tahoma", 8F, FontStyle.Bold)
        grdRegistro.Appearance.HeaderPanel.ForeColor = Color.MidnightBlue
        grdRegistro.Appearance.HeaderPanel.Options.UseFont = True
        grdRegistro.Appearance.HeaderPanel.Options.UseForeColor = True
        grdRegistro.Appearance.HeaderPanel.Options.UseTextOptions = True
        grdRegistro.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        grdRegistro.Appearance.HideSelectionRow.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdRegistro.Appearance.HideSelectionRow.Options.UseBackColor = True
        grdRegistro.Appearance.SelectedRow.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdRegistro.Appearance.SelectedRow.Options.UseBackColor = True
        grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colCliente, colNome, colDescrição, colVeículos, colUsuários, colExtração, colidSistema})
        grdRegistro.OptionsBehavior.AutoExpandAllGroups = True
        grdRegistro.OptionsBehavior.ReadOnly = True
        grdRegistro.OptionsCustomization.AllowFilter = False
        grdRegistro.OptionsCustomization.AllowQuickHideColumns = False
        grdRegistro.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.False
        grdRegistro.OptionsFind.AllowFindPanel = False
        grdRegistro.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        grdRegistro.OptionsMenu.EnableColumnMenu = False
        grdRegistro.OptionsMenu.EnableFooterMenu = False
        grdRegistro.OptionsMenu.EnableGroupPanelMenu = False
        grdRegistro.OptionsPrint.AutoWidth = False
        grdRegistro.OptionsPrint.PrintFooter = False
        grdRegistro.OptionsView.EnableAppearanceEvenRow = True
        grdRegistro.OptionsView.ShowAutoFilterRow = True
        grdRegistro.OptionsView.ShowFooter = True
        grdRegistro.OptionsView.ShowGroupedColumns = True
        grdRegistro.OptionsView.ShowIndicator = False
        ' 
        ' btnEditar
        ' 
        btnEditar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        btnEditar.LookAndFeel.UseDefaultLookAndFeel = False
        ' 
        ' btnExcluir
        ' 
        btnExcluir.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        btnExcluir.LookAndFeel.UseDefaultLookAndFeel = False
        ' 
        ' cmdCopiarCadastro
        ' 
        cmdCopiarCadastro.ImageOptions.Image = CType(resources.GetObject("cmdCopiarCadastro.ImageOptions.Image"), Image)
        ' 
        ' pnlGridItensPGR
        ' 
        pnlGridItensPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        pnlGridItensPGR.Controls.Add(tabItensPGR)
        pnlGridItensPGR.Dock = DockStyle.Fill
        pnlGridItensPGR.Location = New Point(284, 0)
        pnlGridItensPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        pnlGridItensPGR.LookAndFeel.UseDefaultLookAndFeel = False
        pnlGridItensPGR.Name = "pnlGridItensPGR"
        pnlGridItensPGR.Padding = New Padding(4, 4, 0, 0)
        pnlGridItensPGR.Size = New Size(680, 563)
        pnlGridItensPGR.TabIndex = 2
        ' 
        ' tabItensPGR
        ' 
        tabItensPGR.Dock = DockStyle.Fill
        tabItensPGR.Location = New Point(6, 6)
        tabItensPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        tabItensPGR.LookAndFeel.UseDefaultLookAndFeel = False
        tabItensPGR.Name = "tabItensPGR"
        tabItensPGR.SelectedTabPage = tabVeiculoGrupo
        tabItensPGR.Size = New Size(672, 555)
        tabItensPGR.TabIndex = 1
        tabItensPGR.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {tabVeiculoGrupo, tabUsuarioGrupo})
        ' 
        ' tabVeiculoGrupo
        ' 
        tabVeiculoGrupo.Controls.Add(pnlBordaGridVeiculo)
        tabVeiculoGrupo.Controls.Add(pnlSeparadorVeiculo)
        tabVeiculoGrupo.Controls.Add(pnlVeiculoPGR)
        tabVeiculoGrupo.Name = "tabVeiculoGrupo"
        tabVeiculoGrupo.Padding = New Padding(4)
        tabVeiculoGrupo.Size = New Size(666, 527)
        tabVeiculoGrupo.Text = "Veículos"
        ' 
        ' pnlBordaGridVeiculo
        ' 
        pnlBordaGridVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        pnlBordaGridVeiculo.Controls.Add(grdGridVeiculoGrupo)
        pnlBordaGridVeiculo.Dock = DockStyle.Fill
        pnlBordaGridVeiculo.Location = New Point(4, 48)
        pnlBordaGridVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        pnlBordaGridVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        pnlBordaGridVeiculo.Name = "pnlBordaGridVeiculo"
        pnlBordaGridVeiculo.Size = New Size(658, 475)
        pnlBordaGridVeiculo.TabIndex = 2
        ' 
        ' grdGridVeiculoGrupo
        ' 
        grdGridVeiculoGrupo.DataSource = QryDalredexCadastroGrupoRetornaVeiculosBindingSource
        grdGridVeiculoGrupo.Dock = DockStyle.Fill
        grdGridVeiculoGrupo.Location = New Point(2, 2)
        grdGridVeiculoGrupo.LookAndFeel.SkinName = "Office 2010 Silver"
        grdGridVeiculoGrupo.LookAndFeel.UseDefaultLookAndFeel = False
        grdGridVeiculoGrupo.MainView = grdViewVeiculoGrupo
        grdGridVeiculoGrupo.Name = "grdGridVeiculoGrupo"
        grdGridVeiculoGrupo.Size = New Size(654, 471)
        grdGridVeiculoGrupo.TabIndex = 0
        grdGridVeiculoGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdViewVeiculoGrupo})
        ' 
        ' QryDalredexCadastroGrupoRetornaVeiculosBindingSource
        ' 
        QryDalredexCadastroGrupoRetornaVeiculosBindingSource.DataMember = "Qry_Dalredex_Cadastro_Grupo_RetornaVeiculos"
        QryDalredexCadastroGrupoRetornaVeiculosBindingSource.DataSource = DsCadGrupoRetornaVeiculos
        ' 
        ' DsCadGrupoRetornaVeiculos
        ' 
        DsCadGrupoRetornaVeiculos.DataSetName = "dsCadGrupoRetornaVeiculos"
        DsCadGrupoRetornaVeiculos.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        ' 
        ' grdViewVeiculoGrupo
        ' 
        grdViewVeiculoGrupo.Appearance.Empty.BackColor = Color.WhiteSmoke
        grdViewVeiculoGrupo.Appearance.Empty.Options.UseBackColor = True
        grdViewVeiculoGrupo.Appearance.EvenRow.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        grdViewVeiculoGrupo.Appearance.EvenRow.Options.UseBackColor = True
        grdViewVeiculoGrupo.Appearance.FocusedCell.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdViewVeiculoGrupo.Appearance.FocusedCell.Options.UseBackColor = True
        grdViewVeiculoGrupo.Appearance.FocusedRow.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdViewVeiculoGrupo.Appearance.FocusedRow.Options.UseBackColor = True
        grdViewVeiculoGrupo.Appearance.FooterPanel.Options.UseTextOptions = True
        grdViewVeiculoGrupo.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        grdViewVeiculoGrupo.Appearance.GroupPanel.Font = New Font("Tahoma", 8F, FontStyle.Bold)
        grdViewVeiculoGrupo.Appearance.GroupPanel.ForeColor = Color.MidnightBlue
        grdViewVeiculoGrupo.Appearance.GroupPanel.Options.UseFont = True
        grdViewVeiculoGrupo.Appearance.GroupPanel.Options.UseForeColor = True
        grdViewVeiculoGrupo.Appearance.HeaderPanel.Font = New Font("Tahoma", 8F, FontStyle.Bold)
        grdViewVeiculoGrupo.Appearance.HeaderPanel.ForeColor = Color.MidnightBlue
        grdViewVeiculoGrupo.Appearance.HeaderPanel.Options.UseFont = True
        grdViewVeiculoGrupo.Appearance.HeaderPanel.Options.UseForeColor = True
        grdViewVeiculoGrupo.Appearance.HeaderPanel.Options.UseTextOptions = True
        grdViewVeiculoGrupo.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        grdViewVeiculoGrupo.Appearance.HideSelectionRow.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdViewVeiculoGrupo.Appearance.HideSelectionRow.Options.UseBackColor = True
        grdViewVeiculoGrupo.Appearance.SelectedRow.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdViewVeiculoGrupo.Appearance.SelectedRow.Options.UseBackColor = True
        grdViewVeiculoGrupo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        grdViewVeiculoGrupo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colClienteVeiculo, colFrota, colPlaca, colMarca, colModelo, colCor, colidVeiculo})
        grdViewVeiculoGrupo.GridControl = grdGridVeiculoGrupo
        grdViewVeiculoGrupo.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        grdViewVeiculoGrupo.Name = "grdViewVeiculoGrupo"
        grdViewVeiculoGrupo.OptionsBehavior.AutoExpandAllGroups = True
        grdViewVeiculoGrupo.OptionsBehavior.ReadOnly = True
        grdViewVeiculoGrupo.OptionsCustomization.AllowFilter = False
        grdViewVeiculoGrupo.OptionsCustomization.AllowQuickHideColumns = False
        grdViewVeiculoGrupo.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.False
        grdViewVeiculoGrupo.OptionsFind.AllowFindPanel = False
        grdViewVeiculoGrupo.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        grdViewVeiculoGrupo.OptionsMenu.EnableColumnMenu = False
        grdViewVeiculoGrupo.OptionsMenu.EnableFooterMenu = False
        grdViewVeiculoGrupo.OptionsMenu.EnableGroupPanelMenu = False
        grdViewVeiculoGrupo.OptionsPrint.AutoWidth = False
        grdViewVeiculoGrupo.OptionsPrint.PrintFooter = False
        grdViewVeiculoGrupo.OptionsSelection.MultiSelect = True
        grdViewVeiculoGrupo.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        grdViewVeiculoGrupo.OptionsView.EnableAppearanceEvenRow = True
        grdViewVeiculoGrupo.OptionsView.ShowAutoFilterRow = True
        grdViewVeiculoGrupo.OptionsView.ShowFooter = True
        grdViewVeiculoGrupo.OptionsView.ShowGroupedColumns = True
        grdViewVeiculoGrupo.OptionsView.ShowIndicator = False
        ' 
        ' colFrota
        ' 
        colFrota.FieldName = "Frota"
        colFrota.Name = "colFrota"
        colFrota.Visible = True
        colFrota.VisibleIndex = 1
        ' 
        ' colPlaca
        ' 
        colPlaca.FieldName = "Placa"
        colPlaca.Name = "colPlaca"
        colPlaca.Visible = True
        colPlaca.VisibleIndex = 2
        ' 
        ' colMarca
        ' 
        colMarca.FieldName = "Marca"
        colMarca.Name = "colMarca"
        colMarca.Visible = True
        colMarca.VisibleIndex = 3
        ' 
        ' colModelo
        ' 
        colModelo.FieldName = "Modelo"
        colModelo.Name = "colModelo"
        colModelo.Visible = True
        colModelo.VisibleIndex = 4
        ' 
        ' colCor
        ' 
        colCor.FieldName = "Cor"
        colCor.Name = "colCor"
        colCor.Visible = True
        colCor.VisibleIndex = 5
        ' 
        ' colidVeiculo
        ' 
        colidVeiculo.FieldName = "idVeiculo"
        colidVeiculo.Name = "colidVeiculo"
        ' 
        ' pnlSeparadorVeiculo
        ' 
        pnlSeparadorVeiculo.Dock = DockStyle.Top
        pnlSeparadorVeiculo.Location = New Point(4, 44)
        pnlSeparadorVeiculo.Name = "pnlSeparadorVeiculo"
        pnlSeparadorVeiculo.Size = New Size(658, 4)
        pnlSeparadorVeiculo.TabIndex = 1
        ' 
        ' pnlVeiculoPGR
        ' 
        pnlVeiculoPGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        pnlVeiculoPGR.Controls.Add(cmdExcluirVeiculo)
        pnlVeiculoPGR.Controls.Add(cmdIncluirVeiculo)
        pnlVeiculoPGR.Dock = DockStyle.Top
        pnlVeiculoPGR.Location = New Point(4, 4)
        pnlVeiculoPGR.LookAndFeel.SkinName = "Office 2010 Silver"
        pnlVeiculoPGR.LookAndFeel.UseDefaultLookAndFeel = False
        pnlVeiculoPGR.Name = "pnlVeiculoPGR"
        pnlVeiculoPGR.Padding = New Padding(4)
        pnlVeiculoPGR.Size = New Size(658, 40)
        pnlVeiculoPGR.TabIndex = 0
        ' 
        ' cmdExcluirVeiculo
        ' 
        cmdExcluirVeiculo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        cmdExcluirVeiculo.ImageOptions.Image = My.Resources.Resources.Cancelar
        cmdExcluirVeiculo.Location = New Point(176, 8)
        cmdExcluirVeiculo.Name = "cmdExcluirVeiculo"
        cmdExcluirVeiculo.Size = New Size(160, 24)
        cmdExcluirVeiculo.TabIndex = 1
        cmdExcluirVeiculo.Text = "Excluir Veículo"
        cmdExcluirVeiculo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        cmdExcluirVeiculo.ToolTipTitle = "Excluir Veículo"
        ' 
        ' cmdIncluirVeiculo
        ' 
        cmdIncluirVeiculo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        cmdIncluirVeiculo.ImageOptions.Image = My.Resources.Resources.Incluir
        cmdIncluirVeiculo.Location = New Point(8, 8)
        cmdIncluirVeiculo.Name = "cmdIncluirVeiculo"
        cmdIncluirVeiculo.Size = New Size(160, 24)
        cmdIncluirVeiculo.TabIndex = 0
        cmdIncluirVeiculo.Text = "Novo Veículo"
        cmdIncluirVeiculo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        cmdIncluirVeiculo.ToolTipTitle = "Novo Veículo"
        ' 
        ' tabUsuarioGrupo
        ' 
        tabUsuarioGrupo.Controls.Add(PanelControl2)
        tabUsuarioGrupo.Controls.Add(Panel1)
        tabUsuarioGrupo.Controls.Add(PanelControl1)
        tabUsuarioGrupo.Name = "tabUsuarioGrupo"
        tabUsuarioGrupo.Padding = New Padding(4)
        tabUsuarioGrupo.Size = New Size(666, 527)
        tabUsuarioGrupo.Text = "Usuários"
        ' 
        ' PanelControl2
        ' 
        PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        PanelControl2.Controls.Add(grdGridUsuarioGrupo)
        PanelControl2.Dock = DockStyle.Fill
        PanelControl2.Location = New Point(4, 48)
        PanelControl2.LookAndFeel.SkinName = "Office 2010 Silver"
        PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New Size(658, 475)
        PanelControl2.TabIndex = 3
        ' 
        ' grdGridUsuarioGrupo
        ' 
        grdGridUsuarioGrupo.DataSource = QryDalredexCadastroGrupoRetornaUsuariosBindingSource
        grdGridUsuarioGrupo.Dock = DockStyle.Fill
        grdGridUsuarioGrupo.Location = New Point(2, 2)
        grdGridUsuarioGrupo.LookAndFeel.SkinName = "Office 2010 Silver"
        grdGridUsuarioGrupo.LookAndFeel.UseDefaultLookAndFeel = False
        grdGridUsuarioGrupo.MainView = grdViewUsuarioGrupo
        grdGridUsuarioGrupo.Name = "grdGridUsuarioGrupo"
        grdGridUsuarioGrupo.Size = New Size(654, 471)
        grdGridUsuarioGrupo.TabIndex = 0
        grdGridUsuarioGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdViewUsuarioGrupo})
        ' 
        ' QryDalredexCadastroGrupoRetornaUsuariosBindingSource
        ' 
        QryDalredexCadastroGrupoRetornaUsuariosBindingSource.DataMember = "Qry_Dalredex_Cadastro_Grupo_RetornaUsuarios"
        QryDalredexCadastroGrupoRetornaUsuariosBindingSource.DataSource = DsCadGrupoRetornaUsuarios
        ' 
        ' DsCadGrupoRetornaUsuarios
        ' 
        DsCadGrupoRetornaUsuarios.DataSetName = "dsCadGrupoRetornaUsuarios"
        DsCadGrupoRetornaUsuarios.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        ' 
        ' grdViewUsuarioGrupo
        ' 
        grdViewUsuarioGrupo.Appearance.Empty.BackColor = Color.WhiteSmoke
        grdViewUsuarioGrupo.Appearance.Empty.Options.UseBackColor = True
        grdViewUsuarioGrupo.Appearance.EvenRow.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        grdViewUsuarioGrupo.Appearance.EvenRow.Options.UseBackColor = True
        grdViewUsuarioGrupo.Appearance.FocusedCell.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdViewUsuarioGrupo.Appearance.FocusedCell.Options.UseBackColor = True
        grdViewUsuarioGrupo.Appearance.FocusedRow.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdViewUsuarioGrupo.Appearance.FocusedRow.Options.UseBackColor = True
        grdViewUsuarioGrupo.Appearance.FooterPanel.Options.UseTextOptions = True
        grdViewUsuarioGrupo.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        grdViewUsuarioGrupo.Appearance.GroupPanel.Font = New Font("Tahoma", 8F, FontStyle.Bold)
        grdViewUsuarioGrupo.Appearance.GroupPanel.ForeColor = Color.MidnightBlue
        grdViewUsuarioGrupo.Appearance.GroupPanel.Options.UseFont = True
        grdViewUsuarioGrupo.Appearance.GroupPanel.Options.UseForeColor = True
        grdViewUsuarioGrupo.Appearance.HeaderPanel.Font = New Font("Tahoma", 8F, FontStyle.Bold)
        grdViewUsuarioGrupo.Appearance.HeaderPanel.ForeColor = Color.MidnightBlue
        grdViewUsuarioGrupo.Appearance.HeaderPanel.Options.UseFont = True
        grdViewUsuarioGrupo.Appearance.HeaderPanel.Options.UseForeColor = True
        grdViewUsuarioGrupo.Appearance.HeaderPanel.Options.UseTextOptions = True
        grdViewUsuarioGrupo.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        grdViewUsuarioGrupo.Appearance.HideSelectionRow.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdViewUsuarioGrupo.Appearance.HideSelectionRow.Options.UseBackColor = True
        grdViewUsuarioGrupo.Appearance.SelectedRow.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        grdViewUsuarioGrupo.Appearance.SelectedRow.Options.UseBackColor = True
        grdViewUsuarioGrupo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        grdViewUsuarioGrupo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colNomeUsuario, colUsuario, colidUsuario})
        grdViewUsuarioGrupo.GridControl = grdGridUsuarioGrupo
        grdViewUsuarioGrupo.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        grdViewUsuarioGrupo.Name = "grdViewUsuarioGrupo"
        grdViewUsuarioGrupo.OptionsBehavior.AutoExpandAllGroups = True
        grdViewUsuarioGrupo.OptionsBehavior.ReadOnly = True
        grdViewUsuarioGrupo.OptionsCustomization.AllowFilter = False
        grdViewUsuarioGrupo.OptionsCustomization.AllowQuickHideColumns = False
        grdViewUsuarioGrupo.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.False
        grdViewUsuarioGrupo.OptionsFind.AllowFindPanel = False
        grdViewUsuarioGrupo.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        grdViewUsuarioGrupo.OptionsMenu.EnableColumnMenu = False
        grdViewUsuarioGrupo.OptionsMenu.EnableFooterMenu = False
        grdViewUsuarioGrupo.OptionsMenu.EnableGroupPanelMenu = False
        grdViewUsuarioGrupo.OptionsPrint.AutoWidth = False
        grdViewUsuarioGrupo.OptionsPrint.PrintFooter = False
        grdViewUsuarioGrupo.OptionsSelection.MultiSelect = True
        grdViewUsuarioGrupo.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        grdViewUsuarioGrupo.OptionsView.EnableAppearanceEvenRow = True
        grdViewUsuarioGrupo.OptionsView.ShowAutoFilterRow = True
        grdViewUsuarioGrupo.OptionsView.ShowFooter = True
        grdViewUsuarioGrupo.OptionsView.ShowGroupedColumns = True
        grdViewUsuarioGrupo.OptionsView.ShowIndicator = False
        ' 
        ' colNomeUsuario
        ' 
        colNomeUsuario.FieldName = "Nome"
        colNomeUsuario.Name = "colNomeUsuario"
        colNomeUsuario.Visible = True
        colNomeUsuario.VisibleIndex = 1
        ' 
        ' colUsuario
        ' 
        colUsuario.Caption = "Usuário"
        colUsuario.FieldName = "Usuario"
        colUsuario.Name = "colUsuario"
        colUsuario.Visible = True
        colUsuario.VisibleIndex = 2
        ' 
        ' colidUsuario
        ' 
        colidUsuario.FieldName = "idUsuario"
        colidUsuario.Name = "colidUsuario"
        ' 
        ' Panel1
        ' 
        Panel1.Dock = DockStyle.Top
        Panel1.Location = New Point(4, 44)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(658, 4)
        Panel1.TabIndex = 2
        ' 
        ' PanelControl1
        ' 
        PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        PanelControl1.Controls.Add(cmdExcluirUsuario)
        PanelControl1.Controls.Add(cmdIncluirUsuario)
        PanelControl1.Dock = DockStyle.Top
        PanelControl1.Location = New Point(4, 4)
        PanelControl1.LookAndFeel.SkinName = "Office 2010 Silver"
        PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Padding = New Padding(4)
        PanelControl1.Size = New Size(658, 40)
        PanelControl1.TabIndex = 1
        ' 
        ' cmdExcluirUsuario
        ' 
        cmdExcluirUsuario.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        cmdExcluirUsuario.ImageOptions.Image = My.Resources.Resources.Cancelar
        cmdExcluirUsuario.Location = New Point(176, 8)
        cmdExcluirUsuario.Name = "cmdExcluirUsuario"
        cmdExcluirUsuario.Size = New Size(160, 24)
        cmdExcluirUsuario.TabIndex = 1
        cmdExcluirUsuario.Text = "Excluir Usuário"
        cmdExcluirUsuario.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        cmdExcluirUsuario.ToolTipTitle = "Excluir Usuário"
        ' 
        ' cmdIncluirUsuario
        ' 
        cmdIncluirUsuario.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        cmdIncluirUsuario.ImageOptions.Image = My.Resources.Resources.Incluir
        cmdIncluirUsuario.Location = New Point(8, 8)
        cmdIncluirUsuario.Name = "cmdIncluirUsuario"
        cmdIncluirUsuario.Size = New Size(160, 24)
        cmdIncluirUsuario.TabIndex = 0
        cmdIncluirUsuario.Text = "Novo Usuário"
        cmdIncluirUsuario.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        cmdIncluirUsuario.ToolTipTitle = "Novo Usuário"
        ' 
        ' pnlSeparador
        ' 
        pnlSeparador.Dock = DockStyle.Left
        pnlSeparador.Location = New Point(280, 0)
        pnlSeparador.Name = "pnlSeparador"
        pnlSeparador.Size = New Size(4, 563)
        pnlSeparador.TabIndex = 1
        ' 
        ' pnlDadoCadastro
        ' 
        pnlDadoCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        pnlDadoCadastro.Controls.Add(tsExtracaoAutomatica)
        pnlDadoCadastro.Controls.Add(lblExtracaoAutomatica)
        pnlDadoCadastro.Controls.Add(txtDescricao)
        pnlDadoCadastro.Controls.Add(lblDescricao)
        pnlDadoCadastro.Controls.Add(txtNome)
        pnlDadoCadastro.Controls.Add(lblNome)
        pnlDadoCadastro.Controls.Add(lblCliente)
        pnlDadoCadastro.Controls.Add(cmbCliente)
        pnlDadoCadastro.Dock = DockStyle.Left
        pnlDadoCadastro.Location = New Point(0, 0)
        pnlDadoCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        pnlDadoCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        pnlDadoCadastro.Name = "pnlDadoCadastro"
        pnlDadoCadastro.Size = New Size(280, 563)
        pnlDadoCadastro.TabIndex = 0
        ' 
        ' tsExtracaoAutomatica
        ' 
        tsExtracaoAutomatica.Location = New Point(8, 220)
        tsExtracaoAutomatica.Name = "tsExtracaoAutomatica"
        tsExtracaoAutomatica.Properties.AllowFocused = False
        tsExtracaoAutomatica.Properties.AutoWidth = True
        tsExtracaoAutomatica.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default
        tsExtracaoAutomatica.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        tsExtracaoAutomatica.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        tsExtracaoAutomatica.Properties.OffText = " Não"
        tsExtracaoAutomatica.Properties.OnText = " Sim"
        tsExtracaoAutomatica.Size = New Size(95, 24)
        tsExtracaoAutomatica.TabIndex = 75
        tsExtracaoAutomatica.Visible = False
        ' 
        ' lblExtracaoAutomatica
        ' 
        lblExtracaoAutomatica.Location = New Point(8, 200)
        lblExtracaoAutomatica.Name = "lblExtracaoAutomatica"
        lblExtracaoAutomatica.Size = New Size(144, 14)
        lblExtracaoAutomatica.TabIndex = 74
        lblExtracaoAutomatica.Text = "Extração Automática"
        lblExtracaoAutomatica.TextAlign = ContentAlignment.MiddleLeft
        lblExtracaoAutomatica.Visible = False
        ' 
        ' txtDescricao
        ' 
        txtDescricao.EnterMoveNextControl = True
        txtDescricao.Location = New Point(8, 124)
        txtDescricao.Name = "txtDescricao"
        txtDescricao.Properties.AppearanceFocused.BorderColor = Color.FromArgb(CByte(0), CByte(0), CByte(102))
        txtDescricao.Properties.AppearanceFocused.Options.UseBorderColor = True
        txtDescricao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        txtDescricao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        txtDescricao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        txtDescricao.Properties.MaxLength = 100
        txtDescricao.Size = New Size(264, 70)
        txtDescricao.TabIndex = 3
        ' 
        ' lblDescricao
        ' 
        lblDescricao.Location = New Point(8, 104)
        lblDescricao.Name = "lblDescricao"
        lblDescricao.Size = New Size(100, 14)
        lblDescricao.TabIndex = 70
        lblDescricao.Text = "Descrição"
        lblDescricao.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' txtNome
        ' 
        txtNome.EnterMoveNextControl = True
        txtNome.Location = New Point(8, 76)
        txtNome.Name = "txtNome"
        txtNome.Properties.Appearance.BackColor = Color.FromArgb(CByte(207), CByte(222), CByte(241))
        txtNome.Properties.Appearance.Options.UseBackColor = True
        txtNome.Properties.AppearanceFocused.BorderColor = Color.FromArgb(CByte(0), CByte(0), CByte(102))
        txtNome.Properties.AppearanceFocused.Options.UseBorderColor = True
        txtNome.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        txtNome.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        txtNome.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        txtNome.Properties.MaxLength = 50
        txtNome.Size = New Size(264, 22)
        txtNome.TabIndex = 2
        ' 
        ' lblNome
        ' 
        lblNome.Location = New Point(8, 56)
        lblNome.Name = "lblNome"
        lblNome.Size = New Size(100, 14)
        lblNome.TabIndex = 68
        lblNome.Text = "Nome"
        lblNome.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblCliente
        ' 
        lblCliente.Location = New Point(8, 8)
        lblCliente.Name = "lblCliente"
        lblCliente.Size = New Size(100, 14)
        lblCliente.TabIndex = 62
        lblCliente.Text = "Cliente"
        lblCliente.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' cmbCliente
        ' 
        cmbCliente.EnterMoveNextControl = True
        cmbCliente.Location = New Point(8, 28)
        cmbCliente.Name = "cmbCliente"
        cmbCliente.Properties.AppearanceFocused.BorderColor = Color.FromArgb(CByte(0), CByte(0), CByte(102))
        cmbCliente.Properties.AppearanceFocused.Options.UseBorderColor = True
        cmbCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        cmbCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCliente.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        cmbCliente.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        cmbCliente.Properties.NullText = "-"
        cmbCliente.Size = New Size(264, 22)
        cmbCliente.TabIndex = 1
        ' 
        ' bgwGridVeiculo
        ' 
        bgwGridVeiculo.WorkerSupportsCancellation = True
        ' 
        ' colCliente
        ' 
        colCliente.FieldName = "Cliente"
        colCliente.Name = "colCliente"
        colCliente.Visible = True
        colCliente.VisibleIndex = 2
        ' 
        ' colNome
        ' 
        colNome.FieldName = "Nome"
        colNome.Name = "colNome"
        colNome.Visible = True
        colNome.VisibleIndex = 3
        ' 
        ' colDescrição
        ' 
        colDescrição.FieldName = "Descrição"
        colDescrição.Name = "colDescrição"
        colDescrição.Visible = True
        colDescrição.VisibleIndex = 4
        ' 
        ' colVeículos
        ' 
        colVeículos.FieldName = "Veículos"
        colVeículos.Name = "colVeículos"
        colVeículos.Visible = True
        colVeículos.VisibleIndex = 5
        ' 
        ' colidSistema
        ' 
        colidSistema.FieldName = "idSistema"
        colidSistema.Name = "colidSistema"
        ' 
        ' DsCadGrupoGridPrincipal
        ' 
        DsCadGrupoGridPrincipal.DataSetName = "dsCadGrupoGridPrincipal"
        DsCadGrupoGridPrincipal.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        ' 
        ' QryDalredexCadastroGrupoRetornaGridBindingSource
        ' 
        QryDalredexCadastroGrupoRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_Grupo_RetornaGrid"
        QryDalredexCadastroGrupoRetornaGridBindingSource.DataSource = DsCadGrupoGridPrincipal
        ' 
        ' Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter
        ' 
        Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter.ClearBeforeFill = True
        ' 
        ' colUsuários
        ' 
        colUsuários.FieldName = "Usuários"
        colUsuários.Name = "colUsuários"
        colUsuários.Visible = True
        colUsuários.VisibleIndex = 6
        ' 
        ' colExtração
        ' 
        colExtração.Caption = "Extração Automática"
        colExtração.FieldName = "Extração"
        colExtração.Name = "colExtração"
        ' 
        ' Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter
        ' 
        Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter.ClearBeforeFill = True
        ' 
        ' Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter
        ' 
        Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter.ClearBeforeFill = True
        ' 
        ' bgwGridUsuario
        ' 
        bgwGridUsuario.WorkerSupportsCancellation = True
        ' 
        ' colClienteVeiculo
        ' 
        colClienteVeiculo.Caption = "Cliente"
        colClienteVeiculo.FieldName = "Cliente"
        colClienteVeiculo.Name = "colClienteVeiculo"
        colClienteVeiculo.Visible = True
        colClienteVeiculo.VisibleIndex = 1
        ' 
        ' frmGrupo
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        ClientSize = New Size(984, 685)
        Name = "frmGrupo"
        Text = "Cadastro de Grupos"
        CType(tabCadastro, ComponentModel.ISupportInitialize).EndInit()
        tabCadastro.ResumeLayout(False)
        tabGrid.ResumeLayout(False)
        CType(pnlContainerDados, ComponentModel.ISupportInitialize).EndInit()
        pnlContainerDados.ResumeLayout(False)
        CType(grpDadosCadastro, ComponentModel.ISupportInitialize).EndInit()
        grpDadosCadastro.ResumeLayout(False)
        CType(grdCadastro, ComponentModel.ISupportInitialize).EndInit()
        CType(grdRegistro, ComponentModel.ISupportInitialize).EndInit()
        CType(btnEditar, ComponentModel.ISupportInitialize).EndInit()
        CType(btnExcluir, ComponentModel.ISupportInitialize).EndInit()
        CType(pnlGridItensPGR, ComponentModel.ISupportInitialize).EndInit()
        pnlGridItensPGR.ResumeLayout(False)
        CType(tabItensPGR, ComponentModel.ISupportInitialize).EndInit()
        tabItensPGR.ResumeLayout(False)
        tabVeiculoGrupo.ResumeLayout(False)
        CType(pnlBordaGridVeiculo, ComponentModel.ISupportInitialize).EndInit()
        pnlBordaGridVeiculo.ResumeLayout(False)
        CType(grdGridVeiculoGrupo, ComponentModel.ISupportInitialize).EndInit()
        CType(QryDalredexCadastroGrupoRetornaVeiculosBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(DsCadGrupoRetornaVeiculos, ComponentModel.ISupportInitialize).EndInit()
        CType(grdViewVeiculoGrupo, ComponentModel.ISupportInitialize).EndInit()
        CType(pnlVeiculoPGR, ComponentModel.ISupportInitialize).EndInit()
        pnlVeiculoPGR.ResumeLayout(False)
        tabUsuarioGrupo.ResumeLayout(False)
        CType(PanelControl2, ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(grdGridUsuarioGrupo, ComponentModel.ISupportInitialize).EndInit()
        CType(QryDalredexCadastroGrupoRetornaUsuariosBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(DsCadGrupoRetornaUsuarios, ComponentModel.ISupportInitialize).EndInit()
        CType(grdViewUsuarioGrupo, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl1, ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(pnlDadoCadastro, ComponentModel.ISupportInitialize).EndInit()
        pnlDadoCadastro.ResumeLayout(False)
        pnlDadoCadastro.PerformLayout()
        CType(tsExtracaoAutomatica.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtDescricao.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtNome.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbCliente.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(DsCadGrupoGridPrincipal, ComponentModel.ISupportInitialize).EndInit()
        CType(QryDalredexCadastroGrupoRetornaGridBindingSource, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents pnlGridItensPGR As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparador As Panel
    Friend WithEvents pnlDadoCadastro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblNome As Label
    Friend WithEvents lblCliente As Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txtNome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDescricao As Label
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents tabItensPGR As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabVeiculoGrupo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents pnlVeiculoPGR As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparadorVeiculo As Panel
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
    Friend WithEvents DsCadGrupoGridPrincipal As dsCadGrupoGridPrincipal
    Friend WithEvents QryDalredexCadastroGrupoRetornaGridBindingSource As BindingSource
    Friend WithEvents Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter As dsCadGrupoGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaGridTableAdapter
    Friend WithEvents colUsuários As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExtração As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblExtracaoAutomatica As Label
    Friend WithEvents tsExtracaoAutomatica As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents tabUsuarioGrupo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdGridUsuarioGrupo As DevExpress.XtraGrid.GridControl
    Public WithEvents grdViewUsuarioGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents cmdExcluirUsuario As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdIncluirUsuario As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QryDalredexCadastroGrupoRetornaVeiculosBindingSource As BindingSource
    Friend WithEvents DsCadGrupoRetornaVeiculos As dsCadGrupoRetornaVeiculos
    Friend WithEvents Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter As dsCadGrupoRetornaVeiculosTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaVeiculosTableAdapter
    Friend WithEvents QryDalredexCadastroGrupoRetornaUsuariosBindingSource As BindingSource
    Friend WithEvents DsCadGrupoRetornaUsuarios As dsCadGrupoRetornaUsuarios
    Friend WithEvents colNomeUsuario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUsuario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidUsuario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter As dsCadGrupoRetornaUsuariosTableAdapters.Qry_Dalredex_Cadastro_Grupo_RetornaUsuariosTableAdapter
    Friend WithEvents bgwGridUsuario As System.ComponentModel.BackgroundWorker
    Friend WithEvents colClienteVeiculo As DevExpress.XtraGrid.Columns.GridColumn
End Class
