<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAceiteEspelhamentoAutomatico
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAceiteEspelhamentoAutomatico))
        Me.DsCadAceiteEspelhamentoAutomatico = New Dalredex.dsCadAceiteEspelhamentoAutomatico()
        Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridTableAdapter = New Dalredex.dsCadAceiteEspelhamentoAutomaticoTableAdapters.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridTableAdapter()
        Me.colGR_ASsoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTodosClientes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatusPadrao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataCriacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuracao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataInicio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAtivo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCriadoPor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIPOrigem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSemUso = New DevExpress.XtraEditors.PanelControl()
        Me.pnlGridCliente = New DevExpress.XtraEditors.PanelControl()
        Me.grdCliente = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridClientesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadAceiteEspelhamentoAutomatico_Cliente = New Dalredex.dsCadAceiteEspelhamentoAutomatico_Cliente()
        Me.grdViewCliente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGrupo1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparadorVeiculo = New System.Windows.Forms.Panel()
        Me.pnlBotaoCliente = New DevExpress.XtraEditors.PanelControl()
        Me.cmdExcluirCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdIncluirCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlDadoCadastro = New DevExpress.XtraEditors.PanelControl()
        Me.cmbTodosClientes = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbGrupo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit()
        Me.lblDataInicio = New System.Windows.Forms.Label()
        Me.cmbStatus = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbGRAssoc = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbDuracao = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblDuracao = New System.Windows.Forms.Label()
        Me.dtFim = New DevExpress.XtraEditors.DateEdit()
        Me.lblDataFim = New System.Windows.Forms.Label()
        Me.bgwGridCliente = New System.ComponentModel.BackgroundWorker()
        Me.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridClientesTableAdapter = New Dalredex.dsCadAceiteEspelhamentoAutomatico_ClienteTableAdapters.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridClientesTableAdapter()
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
        CType(Me.DsCadAceiteEspelhamentoAutomatico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSemUso.SuspendLayout()
        CType(Me.pnlGridCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridCliente.SuspendLayout()
        CType(Me.grdCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridClientesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadAceiteEspelhamentoAutomatico_Cliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBotaoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBotaoCliente.SuspendLayout()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDadoCadastro.SuspendLayout()
        CType(Me.cmbTodosClientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGRAssoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlContainerDados.Controls.Add(Me.pnlSemUso)
        Me.pnlContainerDados.Controls.Add(Me.pnlSeparador)
        Me.pnlContainerDados.Controls.Add(Me.pnlDadoCadastro)
        Me.pnlContainerDados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlContainerDados.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'grpDadosCadastro
        '
        Me.grpDadosCadastro.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grpDadosCadastro.Appearance.Options.UseBackColor = True
        Me.grpDadosCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpDadosCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpDadosCadastro.Text = "Cadastro de Aceite de Espelhamento Automático"
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridBindingSource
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGR_ASsoc, Me.colTodosClientes, Me.colStatusPadrao, Me.colGrupo, Me.colDataCriacao, Me.colDuracao, Me.colDataInicio, Me.colDataFim, Me.colAtivo, Me.colCriadoPor, Me.colIPOrigem, Me.colidSistema})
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
        'DsCadAceiteEspelhamentoAutomatico
        '
        Me.DsCadAceiteEspelhamentoAutomatico.DataSetName = "dsCadAceiteEspelhamentoAutomatico"
        Me.DsCadAceiteEspelhamentoAutomatico.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridBindingSource
        '
        Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGrid"
        Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridBindingSource.DataSource = Me.DsCadAceiteEspelhamentoAutomatico
        '
        'Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'colGR_ASsoc
        '
        Me.colGR_ASsoc.Caption = "GR/Assoc"
        Me.colGR_ASsoc.FieldName = "GR_ASsoc"
        Me.colGR_ASsoc.Name = "colGR_ASsoc"
        Me.colGR_ASsoc.Visible = True
        Me.colGR_ASsoc.VisibleIndex = 2
        '
        'colTodosClientes
        '
        Me.colTodosClientes.Caption = "Todos os Clientes"
        Me.colTodosClientes.FieldName = "TodosClientes"
        Me.colTodosClientes.Name = "colTodosClientes"
        Me.colTodosClientes.Visible = True
        Me.colTodosClientes.VisibleIndex = 3
        '
        'colStatusPadrao
        '
        Me.colStatusPadrao.Caption = "Status Padrão"
        Me.colStatusPadrao.FieldName = "StatusPadrao"
        Me.colStatusPadrao.Name = "colStatusPadrao"
        Me.colStatusPadrao.Visible = True
        Me.colStatusPadrao.VisibleIndex = 4
        '
        'colGrupo
        '
        Me.colGrupo.Caption = "Grupo"
        Me.colGrupo.FieldName = "Grupo"
        Me.colGrupo.Name = "colGrupo"
        Me.colGrupo.Visible = True
        Me.colGrupo.VisibleIndex = 5
        '
        'colDataCriacao
        '
        Me.colDataCriacao.Caption = "Data de Criação"
        Me.colDataCriacao.FieldName = "DataCriacao"
        Me.colDataCriacao.Name = "colDataCriacao"
        Me.colDataCriacao.Visible = True
        Me.colDataCriacao.VisibleIndex = 6
        '
        'colDuracao
        '
        Me.colDuracao.Caption = "Duração"
        Me.colDuracao.FieldName = "Duracao"
        Me.colDuracao.Name = "colDuracao"
        Me.colDuracao.Visible = True
        Me.colDuracao.VisibleIndex = 7
        '
        'colDataInicio
        '
        Me.colDataInicio.Caption = "Data de Início"
        Me.colDataInicio.FieldName = "DataInicio"
        Me.colDataInicio.Name = "colDataInicio"
        Me.colDataInicio.Visible = True
        Me.colDataInicio.VisibleIndex = 8
        '
        'colDataFim
        '
        Me.colDataFim.Caption = "Data de Fim"
        Me.colDataFim.FieldName = "DataFim"
        Me.colDataFim.Name = "colDataFim"
        Me.colDataFim.Visible = True
        Me.colDataFim.VisibleIndex = 9
        '
        'colAtivo
        '
        Me.colAtivo.Caption = "Ativo"
        Me.colAtivo.FieldName = "Ativo"
        Me.colAtivo.Name = "colAtivo"
        Me.colAtivo.Visible = True
        Me.colAtivo.VisibleIndex = 10
        '
        'colCriadoPor
        '
        Me.colCriadoPor.Caption = "Criado Por"
        Me.colCriadoPor.FieldName = "CriadoPor"
        Me.colCriadoPor.Name = "colCriadoPor"
        Me.colCriadoPor.Visible = True
        Me.colCriadoPor.VisibleIndex = 11
        '
        'colIPOrigem
        '
        Me.colIPOrigem.Caption = "IP Origem"
        Me.colIPOrigem.FieldName = "IPOrigem"
        Me.colIPOrigem.Name = "colIPOrigem"
        Me.colIPOrigem.Visible = True
        Me.colIPOrigem.VisibleIndex = 12
        '
        'colidSistema
        '
        Me.colidSistema.FieldName = "idSistema"
        Me.colidSistema.Name = "colidSistema"
        '
        'pnlSemUso
        '
        Me.pnlSemUso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSemUso.Controls.Add(Me.pnlGridCliente)
        Me.pnlSemUso.Controls.Add(Me.pnlSeparadorVeiculo)
        Me.pnlSemUso.Controls.Add(Me.pnlBotaoCliente)
        Me.pnlSemUso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSemUso.Location = New System.Drawing.Point(288, 4)
        Me.pnlSemUso.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSemUso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSemUso.Name = "pnlSemUso"
        Me.pnlSemUso.Size = New System.Drawing.Size(672, 555)
        Me.pnlSemUso.TabIndex = 64
        '
        'pnlGridCliente
        '
        Me.pnlGridCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlGridCliente.Controls.Add(Me.grdCliente)
        Me.pnlGridCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridCliente.Location = New System.Drawing.Point(0, 44)
        Me.pnlGridCliente.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlGridCliente.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridCliente.Name = "pnlGridCliente"
        Me.pnlGridCliente.Size = New System.Drawing.Size(672, 511)
        Me.pnlGridCliente.TabIndex = 4
        '
        'grdCliente
        '
        Me.grdCliente.DataSource = Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridClientesBindingSource
        Me.grdCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCliente.Location = New System.Drawing.Point(2, 2)
        Me.grdCliente.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdCliente.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdCliente.MainView = Me.grdViewCliente
        Me.grdCliente.Name = "grdCliente"
        Me.grdCliente.Size = New System.Drawing.Size(668, 507)
        Me.grdCliente.TabIndex = 1
        Me.grdCliente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCliente})
        '
        'QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridClientesBindingSource
        '
        Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridClientesBindingSource.DataMember = "Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridClientes"
        Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridClientesBindingSource.DataSource = Me.DsCadAceiteEspelhamentoAutomatico_Cliente
        '
        'DsCadAceiteEspelhamentoAutomatico_Cliente
        '
        Me.DsCadAceiteEspelhamentoAutomatico_Cliente.DataSetName = "dsCadAceiteEspelhamentoAutomatico_Cliente"
        Me.DsCadAceiteEspelhamentoAutomatico_Cliente.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewCliente
        '
        Me.grdViewCliente.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewCliente.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewCliente.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewCliente.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewCliente.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewCliente.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewCliente.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewCliente.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewCliente.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewCliente.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewCliente.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewCliente.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewCliente.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewCliente.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewCliente.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewCliente.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewCliente.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewCliente.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewCliente.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewCliente.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewCliente.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewCliente.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewCliente.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewCliente.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewCliente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente, Me.colStatus, Me.colGrupo1, Me.colidSistema1})
        Me.grdViewCliente.GridControl = Me.grdCliente
        Me.grdViewCliente.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewCliente.Name = "grdViewCliente"
        Me.grdViewCliente.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewCliente.OptionsBehavior.ReadOnly = True
        Me.grdViewCliente.OptionsCustomization.AllowFilter = False
        Me.grdViewCliente.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewCliente.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewCliente.OptionsFind.AllowFindPanel = False
        Me.grdViewCliente.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewCliente.OptionsMenu.EnableColumnMenu = False
        Me.grdViewCliente.OptionsMenu.EnableFooterMenu = False
        Me.grdViewCliente.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewCliente.OptionsPrint.AutoWidth = False
        Me.grdViewCliente.OptionsPrint.PrintFooter = False
        Me.grdViewCliente.OptionsSelection.MultiSelect = True
        Me.grdViewCliente.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewCliente.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewCliente.OptionsView.ShowAutoFilterRow = True
        Me.grdViewCliente.OptionsView.ShowFooter = True
        Me.grdViewCliente.OptionsView.ShowGroupedColumns = True
        Me.grdViewCliente.OptionsView.ShowIndicator = False
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 1
        '
        'colStatus
        '
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 2
        '
        'colGrupo1
        '
        Me.colGrupo1.FieldName = "Grupo"
        Me.colGrupo1.Name = "colGrupo1"
        Me.colGrupo1.Visible = True
        Me.colGrupo1.VisibleIndex = 3
        '
        'colidSistema1
        '
        Me.colidSistema1.FieldName = "idSistema"
        Me.colidSistema1.Name = "colidSistema1"
        '
        'pnlSeparadorVeiculo
        '
        Me.pnlSeparadorVeiculo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparadorVeiculo.Location = New System.Drawing.Point(0, 40)
        Me.pnlSeparadorVeiculo.Name = "pnlSeparadorVeiculo"
        Me.pnlSeparadorVeiculo.Size = New System.Drawing.Size(672, 4)
        Me.pnlSeparadorVeiculo.TabIndex = 3
        '
        'pnlBotaoCliente
        '
        Me.pnlBotaoCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBotaoCliente.Controls.Add(Me.cmdExcluirCliente)
        Me.pnlBotaoCliente.Controls.Add(Me.cmdIncluirCliente)
        Me.pnlBotaoCliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotaoCliente.Location = New System.Drawing.Point(0, 0)
        Me.pnlBotaoCliente.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBotaoCliente.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBotaoCliente.Name = "pnlBotaoCliente"
        Me.pnlBotaoCliente.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlBotaoCliente.Size = New System.Drawing.Size(672, 40)
        Me.pnlBotaoCliente.TabIndex = 2
        '
        'cmdExcluirCliente
        '
        Me.cmdExcluirCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExcluirCliente.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdExcluirCliente.Location = New System.Drawing.Point(176, 8)
        Me.cmdExcluirCliente.Name = "cmdExcluirCliente"
        Me.cmdExcluirCliente.Size = New System.Drawing.Size(160, 24)
        Me.cmdExcluirCliente.TabIndex = 1
        Me.cmdExcluirCliente.Text = "Excluir Cliente"
        Me.cmdExcluirCliente.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExcluirCliente.ToolTipTitle = "Excluir Cliente"
        '
        'cmdIncluirCliente
        '
        Me.cmdIncluirCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdIncluirCliente.ImageOptions.Image = My.Resources.Resources.Incluir
        Me.cmdIncluirCliente.Location = New System.Drawing.Point(8, 8)
        Me.cmdIncluirCliente.Name = "cmdIncluirCliente"
        Me.cmdIncluirCliente.Size = New System.Drawing.Size(160, 24)
        Me.cmdIncluirCliente.TabIndex = 0
        Me.cmdIncluirCliente.Text = "Novo Cliente"
        Me.cmdIncluirCliente.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdIncluirCliente.ToolTipTitle = "Novo Cliente"
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(284, 4)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 555)
        Me.pnlSeparador.TabIndex = 63
        '
        'pnlDadoCadastro
        '
        Me.pnlDadoCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDadoCadastro.Controls.Add(Me.cmbTodosClientes)
        Me.pnlDadoCadastro.Controls.Add(Me.Label3)
        Me.pnlDadoCadastro.Controls.Add(Me.Label2)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbGrupo)
        Me.pnlDadoCadastro.Controls.Add(Me.dtInicio)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDataInicio)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbStatus)
        Me.pnlDadoCadastro.Controls.Add(Me.Label4)
        Me.pnlDadoCadastro.Controls.Add(Me.Label1)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbGRAssoc)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbDuracao)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDuracao)
        Me.pnlDadoCadastro.Controls.Add(Me.dtFim)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDataFim)
        Me.pnlDadoCadastro.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDadoCadastro.Location = New System.Drawing.Point(4, 4)
        Me.pnlDadoCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDadoCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDadoCadastro.Name = "pnlDadoCadastro"
        Me.pnlDadoCadastro.Size = New System.Drawing.Size(280, 555)
        Me.pnlDadoCadastro.TabIndex = 62
        '
        'cmbTodosClientes
        '
        Me.cmbTodosClientes.EnterMoveNextControl = True
        Me.cmbTodosClientes.Location = New System.Drawing.Point(8, 76)
        Me.cmbTodosClientes.Name = "cmbTodosClientes"
        Me.cmbTodosClientes.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbTodosClientes.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTodosClientes.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbTodosClientes.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbTodosClientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbTodosClientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTodosClientes.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbTodosClientes.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbTodosClientes.Properties.NullText = "-"
        Me.cmbTodosClientes.Properties.PopupView = Me.GridView4
        Me.cmbTodosClientes.Size = New System.Drawing.Size(264, 22)
        Me.cmbTodosClientes.TabIndex = 3
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Todos os Clientes"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(244, 14)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Grupo de Visualização"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbGrupo
        '
        Me.cmbGrupo.EnterMoveNextControl = True
        Me.cmbGrupo.Location = New System.Drawing.Point(8, 172)
        Me.cmbGrupo.Name = "cmbGrupo"
        Me.cmbGrupo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbGrupo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbGrupo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGrupo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbGrupo.Properties.NullText = "-"
        Me.cmbGrupo.Properties.PopupView = Me.GridView3
        Me.cmbGrupo.Size = New System.Drawing.Size(264, 22)
        Me.cmbGrupo.TabIndex = 7
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = Nothing
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(8, 268)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtInicio.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.dtInicio.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtInicio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtInicio.Properties.Mask.EditMask = ""
        Me.dtInicio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtInicio.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicio.Size = New System.Drawing.Size(128, 22)
        Me.dtInicio.TabIndex = 11
        '
        'lblDataInicio
        '
        Me.lblDataInicio.Location = New System.Drawing.Point(8, 248)
        Me.lblDataInicio.Name = "lblDataInicio"
        Me.lblDataInicio.Size = New System.Drawing.Size(100, 14)
        Me.lblDataInicio.TabIndex = 10
        Me.lblDataInicio.Text = "Data de Início"
        Me.lblDataInicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbStatus
        '
        Me.cmbStatus.EnterMoveNextControl = True
        Me.cmbStatus.Location = New System.Drawing.Point(8, 124)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbStatus.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStatus.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbStatus.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbStatus.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatus.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbStatus.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbStatus.Properties.NullText = "-"
        Me.cmbStatus.Properties.PopupView = Me.GridView5
        Me.cmbStatus.Size = New System.Drawing.Size(264, 22)
        Me.cmbStatus.TabIndex = 5
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 14)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Status do Espelhamento"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(244, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Gerenciadora de Risco/Associação"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbGRAssoc
        '
        Me.cmbGRAssoc.EnterMoveNextControl = True
        Me.cmbGRAssoc.Location = New System.Drawing.Point(8, 28)
        Me.cmbGRAssoc.Name = "cmbGRAssoc"
        Me.cmbGRAssoc.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbGRAssoc.Properties.Appearance.Options.UseBackColor = True
        Me.cmbGRAssoc.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbGRAssoc.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbGRAssoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbGRAssoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGRAssoc.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGRAssoc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbGRAssoc.Properties.NullText = "-"
        Me.cmbGRAssoc.Properties.PopupView = Me.GridView1
        Me.cmbGRAssoc.Size = New System.Drawing.Size(264, 22)
        Me.cmbGRAssoc.TabIndex = 1
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'cmbDuracao
        '
        Me.cmbDuracao.EnterMoveNextControl = True
        Me.cmbDuracao.Location = New System.Drawing.Point(8, 220)
        Me.cmbDuracao.Name = "cmbDuracao"
        Me.cmbDuracao.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbDuracao.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDuracao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbDuracao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbDuracao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbDuracao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDuracao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbDuracao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbDuracao.Properties.NullText = "-"
        Me.cmbDuracao.Properties.PopupView = Me.GridView2
        Me.cmbDuracao.Size = New System.Drawing.Size(128, 22)
        Me.cmbDuracao.TabIndex = 9
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'lblDuracao
        '
        Me.lblDuracao.Location = New System.Drawing.Point(8, 200)
        Me.lblDuracao.Name = "lblDuracao"
        Me.lblDuracao.Size = New System.Drawing.Size(100, 14)
        Me.lblDuracao.TabIndex = 8
        Me.lblDuracao.Text = "Duração"
        Me.lblDuracao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtFim
        '
        Me.dtFim.EditValue = Nothing
        Me.dtFim.EnterMoveNextControl = True
        Me.dtFim.Location = New System.Drawing.Point(144, 268)
        Me.dtFim.Name = "dtFim"
        Me.dtFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFim.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtFim.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dtFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFim.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFim.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtFim.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.dtFim.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtFim.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFim.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtFim.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFim.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtFim.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtFim.Properties.Mask.EditMask = ""
        Me.dtFim.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtFim.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFim.Size = New System.Drawing.Size(128, 22)
        Me.dtFim.TabIndex = 13
        '
        'lblDataFim
        '
        Me.lblDataFim.Location = New System.Drawing.Point(144, 248)
        Me.lblDataFim.Name = "lblDataFim"
        Me.lblDataFim.Size = New System.Drawing.Size(100, 14)
        Me.lblDataFim.TabIndex = 12
        Me.lblDataFim.Text = "Data de Fim"
        Me.lblDataFim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridClientesTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridClientesTableAdapter.ClearBeforeFill = True
        '
        'frmAceiteEspelhamentoAutomatico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmAceiteEspelhamentoAutomatico"
        Me.Text = "Cadastro de Aceite de Espelhamento Automático"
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
        CType(Me.DsCadAceiteEspelhamentoAutomatico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSemUso.ResumeLayout(False)
        CType(Me.pnlGridCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridCliente.ResumeLayout(False)
        CType(Me.grdCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridClientesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadAceiteEspelhamentoAutomatico_Cliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBotaoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBotaoCliente.ResumeLayout(False)
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDadoCadastro.ResumeLayout(False)
        CType(Me.cmbTodosClientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGRAssoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadAceiteEspelhamentoAutomatico As Dalredex.dsCadAceiteEspelhamentoAutomatico
    Friend WithEvents colGR_ASsoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTodosClientes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatusPadrao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataCriacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDuracao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataInicio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataFim As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAtivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCriadoPor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIPOrigem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridTableAdapter As Dalredex.dsCadAceiteEspelhamentoAutomaticoTableAdapters.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridTableAdapter
    Friend WithEvents pnlSemUso As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparador As System.Windows.Forms.Panel
    Friend WithEvents pnlDadoCadastro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDataInicio As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbGRAssoc As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbDuracao As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDuracao As System.Windows.Forms.Label
    Friend WithEvents dtFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDataFim As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbGrupo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbTodosClientes As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlSeparadorVeiculo As System.Windows.Forms.Panel
    Friend WithEvents pnlBotaoCliente As DevExpress.XtraEditors.PanelControl
    Public WithEvents cmdExcluirCliente As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdIncluirCliente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlGridCliente As DevExpress.XtraEditors.PanelControl
    Friend WithEvents bgwGridCliente As System.ComponentModel.BackgroundWorker
    Friend WithEvents QryDalredexCadastroAceiteEspelhamentoAutomaticoRetornaGridClientesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadAceiteEspelhamentoAutomatico_Cliente As Dalredex.dsCadAceiteEspelhamentoAutomatico_Cliente
    Friend WithEvents Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridClientesTableAdapter As Dalredex.dsCadAceiteEspelhamentoAutomatico_ClienteTableAdapters.Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridClientesTableAdapter
    Public WithEvents grdCliente As DevExpress.XtraGrid.GridControl
    Public WithEvents grdViewCliente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGrupo1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema1 As DevExpress.XtraGrid.Columns.GridColumn

End Class
