<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgendamentoRelatorio
    Inherits Dalredex.frmMatrizCadastro

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAgendamentoRelatorio))
        Me.DsCadAgendamentoRelatorio = New Dalredex.DsCadAgendamentoRelatorioGidPrincipal()
        Me.QryDalredexCadastroAgendamentoRelatorioRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalTableAdapter = New Dalredex.DsCadAgendamentoRelatorioGidPrincipalTableAdapters.Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalTableAdapter()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlSemUso = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridVeiculoCadRelatorio = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroAgendamentoRelatorioVeiculoRelatorioBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadAgendamentoRelatorioVeiculoRelatorio = New Dalredex.dsCadAgendamentoRelatorioVeiculoRelatorio()
        Me.grdViewVeiculoCadRelatorio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFrotaCad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlacaCad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMarcaCad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModeloCad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCorCad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.idVeiculoCad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbTipoVeiculo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblVeiculo = New System.Windows.Forms.Label()
        Me.pnlDadoCadastro = New DevExpress.XtraEditors.PanelControl()
        Me.txtEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.dtFim = New DevExpress.XtraEditors.DateEdit()
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit()
        Me.lblTipoRelatorio = New System.Windows.Forms.Label()
        Me.cmbTipoRelatorio = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lbldtFim = New System.Windows.Forms.Label()
        Me.lblDtInicio = New System.Windows.Forms.Label()
        Me.colIdAgendamentoRelatorio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFrota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataExecucao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataPrevisao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldtInicio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldtFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataSolicitacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorioTableAdapter = New Dalredex.dsCadAgendamentoRelatorioVeiculoRelatorioTableAdapters.Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorioTableAdapter()
        Me.colUsuarioSolicitacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRelatorio = New DevExpress.XtraGrid.Columns.GridColumn()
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
        CType(Me.DsCadAgendamentoRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroAgendamentoRelatorioRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSemUso.SuspendLayout()
        CType(Me.grdGridVeiculoCadRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroAgendamentoRelatorioVeiculoRelatorioBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadAgendamentoRelatorioVeiculoRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewVeiculoCadRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDadoCadastro.SuspendLayout()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoRelatorio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabCadastro
        '
        Me.tabCadastro.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.tabCadastro.Appearance.Options.UseBackColor = True
        Me.tabCadastro.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabCadastro.SelectedTabPage = Me.tabGrid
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
        Me.pnlContainerDados.Padding = New System.Windows.Forms.Padding(0)
        '
        'grpDadosCadastro
        '
        Me.grpDadosCadastro.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grpDadosCadastro.Appearance.Options.UseBackColor = True
        Me.grpDadosCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpDadosCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpDadosCadastro.Text = "Cadastro de Agendamento de Relatório"
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroAgendamentoRelatorioRetornaGridBindingSource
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
        Me.grdRegistro.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente, Me.colFrota, Me.colPlaca, Me.colRelatorio, Me.colDataSolicitacao, Me.coldtInicio, Me.coldtFim, Me.colDataPrevisao, Me.colStatus, Me.colDataExecucao, Me.colUsuarioSolicitacao, Me.colEmail, Me.colIdAgendamentoRelatorio, Me.colIdCliente, Me.colIdVeiculo})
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
        'Editar
        '
        Me.Editar.Visible = False
        Me.Editar.VisibleIndex = -1
        '
        'btnEditar
        '
        Me.btnEditar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnEditar.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'Excluir
        '
        Me.Excluir.VisibleIndex = 0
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
        'DsCadAgendamentoRelatorio
        '
        Me.DsCadAgendamentoRelatorio.DataSetName = "DsCadAgendamentoRelatorio"
        Me.DsCadAgendamentoRelatorio.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroAgendamentoRelatorioRetornaGridBindingSource
        '
        Me.QryDalredexCadastroAgendamentoRelatorioRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal"
        Me.QryDalredexCadastroAgendamentoRelatorioRetornaGridBindingSource.DataSource = Me.DsCadAgendamentoRelatorio
        '
        'Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalTableAdapter.ClearBeforeFill = True
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(280, 0)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 563)
        Me.pnlSeparador.TabIndex = 1
        '
        'pnlSemUso
        '
        Me.pnlSemUso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlSemUso.Controls.Add(Me.grdGridVeiculoCadRelatorio)
        Me.pnlSemUso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSemUso.Location = New System.Drawing.Point(284, 0)
        Me.pnlSemUso.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSemUso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSemUso.Name = "pnlSemUso"
        Me.pnlSemUso.Size = New System.Drawing.Size(680, 563)
        Me.pnlSemUso.TabIndex = 2
        '
        'grdGridVeiculoCadRelatorio
        '
        Me.grdGridVeiculoCadRelatorio.DataSource = Me.QryDalredexCadastroAgendamentoRelatorioVeiculoRelatorioBindingSource
        Me.grdGridVeiculoCadRelatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridVeiculoCadRelatorio.Location = New System.Drawing.Point(2, 2)
        Me.grdGridVeiculoCadRelatorio.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridVeiculoCadRelatorio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridVeiculoCadRelatorio.MainView = Me.grdViewVeiculoCadRelatorio
        Me.grdGridVeiculoCadRelatorio.Name = "grdGridVeiculoCadRelatorio"
        Me.grdGridVeiculoCadRelatorio.Size = New System.Drawing.Size(676, 559)
        Me.grdGridVeiculoCadRelatorio.TabIndex = 1
        Me.grdGridVeiculoCadRelatorio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewVeiculoCadRelatorio})
        '
        'QryDalredexCadastroAgendamentoRelatorioVeiculoRelatorioBindingSource
        '
        Me.QryDalredexCadastroAgendamentoRelatorioVeiculoRelatorioBindingSource.DataMember = "Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorio"
        Me.QryDalredexCadastroAgendamentoRelatorioVeiculoRelatorioBindingSource.DataSource = Me.DsCadAgendamentoRelatorioVeiculoRelatorio
        '
        'DsCadAgendamentoRelatorioVeiculoRelatorio
        '
        Me.DsCadAgendamentoRelatorioVeiculoRelatorio.DataSetName = "dsCadAgendamentoRelatorioVeiculoRelatorio"
        Me.DsCadAgendamentoRelatorioVeiculoRelatorio.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewVeiculoCadRelatorio
        '
        Me.grdViewVeiculoCadRelatorio.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewVeiculoCadRelatorio.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewVeiculoCadRelatorio.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewVeiculoCadRelatorio.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewVeiculoCadRelatorio.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoCadRelatorio.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewVeiculoCadRelatorio.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoCadRelatorio.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewVeiculoCadRelatorio.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewVeiculoCadRelatorio.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.grdViewVeiculoCadRelatorio.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewVeiculoCadRelatorio.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewVeiculoCadRelatorio.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewVeiculoCadRelatorio.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewVeiculoCadRelatorio.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewVeiculoCadRelatorio.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewVeiculoCadRelatorio.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewVeiculoCadRelatorio.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewVeiculoCadRelatorio.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewVeiculoCadRelatorio.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewVeiculoCadRelatorio.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoCadRelatorio.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewVeiculoCadRelatorio.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoCadRelatorio.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewVeiculoCadRelatorio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewVeiculoCadRelatorio.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFrotaCad, Me.colPlacaCad, Me.colMarcaCad, Me.colModeloCad, Me.colCorCad, Me.idVeiculoCad})
        Me.grdViewVeiculoCadRelatorio.GridControl = Me.grdGridVeiculoCadRelatorio
        Me.grdViewVeiculoCadRelatorio.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewVeiculoCadRelatorio.Name = "grdViewVeiculoCadRelatorio"
        Me.grdViewVeiculoCadRelatorio.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewVeiculoCadRelatorio.OptionsBehavior.ReadOnly = True
        Me.grdViewVeiculoCadRelatorio.OptionsCustomization.AllowFilter = False
        Me.grdViewVeiculoCadRelatorio.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewVeiculoCadRelatorio.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewVeiculoCadRelatorio.OptionsFind.AllowFindPanel = False
        Me.grdViewVeiculoCadRelatorio.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewVeiculoCadRelatorio.OptionsMenu.EnableColumnMenu = False
        Me.grdViewVeiculoCadRelatorio.OptionsMenu.EnableFooterMenu = False
        Me.grdViewVeiculoCadRelatorio.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewVeiculoCadRelatorio.OptionsPrint.AutoWidth = False
        Me.grdViewVeiculoCadRelatorio.OptionsPrint.PrintFooter = False
        Me.grdViewVeiculoCadRelatorio.OptionsSelection.MultiSelect = True
        Me.grdViewVeiculoCadRelatorio.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewVeiculoCadRelatorio.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewVeiculoCadRelatorio.OptionsView.ShowAutoFilterRow = True
        Me.grdViewVeiculoCadRelatorio.OptionsView.ShowFooter = True
        Me.grdViewVeiculoCadRelatorio.OptionsView.ShowGroupedColumns = True
        Me.grdViewVeiculoCadRelatorio.OptionsView.ShowIndicator = False
        '
        'colFrotaCad
        '
        Me.colFrotaCad.FieldName = "Frota"
        Me.colFrotaCad.Name = "colFrotaCad"
        Me.colFrotaCad.Visible = True
        Me.colFrotaCad.VisibleIndex = 1
        '
        'colPlacaCad
        '
        Me.colPlacaCad.FieldName = "Placa"
        Me.colPlacaCad.Name = "colPlacaCad"
        Me.colPlacaCad.Visible = True
        Me.colPlacaCad.VisibleIndex = 2
        '
        'colMarcaCad
        '
        Me.colMarcaCad.FieldName = "Marca"
        Me.colMarcaCad.Name = "colMarcaCad"
        Me.colMarcaCad.Visible = True
        Me.colMarcaCad.VisibleIndex = 3
        '
        'colModeloCad
        '
        Me.colModeloCad.FieldName = "Modelo"
        Me.colModeloCad.Name = "colModeloCad"
        Me.colModeloCad.Visible = True
        Me.colModeloCad.VisibleIndex = 4
        '
        'colCorCad
        '
        Me.colCorCad.FieldName = "Cor"
        Me.colCorCad.Name = "colCorCad"
        Me.colCorCad.Visible = True
        Me.colCorCad.VisibleIndex = 5
        '
        'idVeiculoCad
        '
        Me.idVeiculoCad.FieldName = "idVeiculo"
        Me.idVeiculoCad.Name = "idVeiculoCad"
        '
        'cmbCliente
        '
        Me.cmbCliente.EnterMoveNextControl = True
        Me.cmbCliente.Location = New System.Drawing.Point(8, 28)
        Me.cmbCliente.Name = "cmbCliente"
        Me.cmbCliente.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbCliente.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCliente.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbCliente.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCliente.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCliente.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbCliente.Properties.NullText = "-"
        Me.cmbCliente.Properties.PopupView = Me.GridLookUpEdit1View
        Me.cmbCliente.Size = New System.Drawing.Size(264, 22)
        Me.cmbCliente.TabIndex = 0
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(8, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(100, 14)
        Me.lblCliente.TabIndex = 64
        Me.lblCliente.Text = "Cliente"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTipoVeiculo
        '
        Me.cmbTipoVeiculo.Enabled = False
        Me.cmbTipoVeiculo.EnterMoveNextControl = True
        Me.cmbTipoVeiculo.Location = New System.Drawing.Point(8, 124)
        Me.cmbTipoVeiculo.Name = "cmbTipoVeiculo"
        Me.cmbTipoVeiculo.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbTipoVeiculo.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTipoVeiculo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbTipoVeiculo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbTipoVeiculo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbTipoVeiculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipoVeiculo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbTipoVeiculo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbTipoVeiculo.Properties.NullText = "-"
        Me.cmbTipoVeiculo.Properties.PopupView = Me.GridView1
        Me.cmbTipoVeiculo.Size = New System.Drawing.Size(264, 22)
        Me.cmbTipoVeiculo.TabIndex = 1
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'lblVeiculo
        '
        Me.lblVeiculo.Location = New System.Drawing.Point(8, 104)
        Me.lblVeiculo.Name = "lblVeiculo"
        Me.lblVeiculo.Size = New System.Drawing.Size(100, 14)
        Me.lblVeiculo.TabIndex = 104
        Me.lblVeiculo.Text = "Tipo Veículo"
        Me.lblVeiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDadoCadastro
        '
        Me.pnlDadoCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDadoCadastro.Controls.Add(Me.txtEmail)
        Me.pnlDadoCadastro.Controls.Add(Me.dtFim)
        Me.pnlDadoCadastro.Controls.Add(Me.dtInicio)
        Me.pnlDadoCadastro.Controls.Add(Me.lblTipoRelatorio)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbTipoRelatorio)
        Me.pnlDadoCadastro.Controls.Add(Me.lblEmail)
        Me.pnlDadoCadastro.Controls.Add(Me.lbldtFim)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDtInicio)
        Me.pnlDadoCadastro.Controls.Add(Me.lblVeiculo)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbTipoVeiculo)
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
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(8, 268)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtEmail.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtEmail.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtEmail.Properties.MaxLength = 100
        Me.txtEmail.Size = New System.Drawing.Size(264, 70)
        Me.txtEmail.TabIndex = 115
        '
        'dtFim
        '
        Me.dtFim.EditValue = ""
        Me.dtFim.EnterMoveNextControl = True
        Me.dtFim.Location = New System.Drawing.Point(8, 220)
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
        Me.dtFim.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtFim.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFim.Size = New System.Drawing.Size(264, 22)
        Me.dtFim.TabIndex = 4
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = ""
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(8, 172)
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
        Me.dtInicio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtInicio.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicio.Size = New System.Drawing.Size(264, 22)
        Me.dtInicio.TabIndex = 3
        '
        'lblTipoRelatorio
        '
        Me.lblTipoRelatorio.Location = New System.Drawing.Point(8, 57)
        Me.lblTipoRelatorio.Name = "lblTipoRelatorio"
        Me.lblTipoRelatorio.Size = New System.Drawing.Size(100, 14)
        Me.lblTipoRelatorio.TabIndex = 113
        Me.lblTipoRelatorio.Text = "Tipo de Relatório"
        Me.lblTipoRelatorio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTipoRelatorio
        '
        Me.cmbTipoRelatorio.EnterMoveNextControl = True
        Me.cmbTipoRelatorio.Location = New System.Drawing.Point(8, 77)
        Me.cmbTipoRelatorio.Name = "cmbTipoRelatorio"
        Me.cmbTipoRelatorio.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbTipoRelatorio.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTipoRelatorio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbTipoRelatorio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbTipoRelatorio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbTipoRelatorio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipoRelatorio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbTipoRelatorio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbTipoRelatorio.Properties.NullText = "-"
        Me.cmbTipoRelatorio.Properties.PopupView = Me.GridView2
        Me.cmbTipoRelatorio.Size = New System.Drawing.Size(264, 22)
        Me.cmbTipoRelatorio.TabIndex = 2
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(8, 248)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(172, 14)
        Me.lblEmail.TabIndex = 110
        Me.lblEmail.Text = "Enviar E-mail de Alerta Para"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttpMatrizCadastro.SetToolTip(Me.lblEmail, "Separados por ponto e vírgula(;)")
        '
        'lbldtFim
        '
        Me.lbldtFim.Location = New System.Drawing.Point(8, 200)
        Me.lbldtFim.Name = "lbldtFim"
        Me.lbldtFim.Size = New System.Drawing.Size(100, 14)
        Me.lbldtFim.TabIndex = 108
        Me.lbldtFim.Text = "Data de Fim"
        Me.lbldtFim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDtInicio
        '
        Me.lblDtInicio.Location = New System.Drawing.Point(8, 152)
        Me.lblDtInicio.Name = "lblDtInicio"
        Me.lblDtInicio.Size = New System.Drawing.Size(100, 14)
        Me.lblDtInicio.TabIndex = 106
        Me.lblDtInicio.Text = "Data de Início"
        Me.lblDtInicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'colIdAgendamentoRelatorio
        '
        Me.colIdAgendamentoRelatorio.FieldName = "idAgendamento"
        Me.colIdAgendamentoRelatorio.Name = "colIdAgendamentoRelatorio"
        '
        'colIdCliente
        '
        Me.colIdCliente.FieldName = "idCliente"
        Me.colIdCliente.Name = "colIdCliente"
        '
        'colIdVeiculo
        '
        Me.colIdVeiculo.FieldName = "idVeiculo"
        Me.colIdVeiculo.Name = "colIdVeiculo"
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.OptionsColumn.ReadOnly = True
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 1
        '
        'colFrota
        '
        Me.colFrota.FieldName = "Frota"
        Me.colFrota.Name = "colFrota"
        Me.colFrota.OptionsColumn.ReadOnly = True
        Me.colFrota.Visible = True
        Me.colFrota.VisibleIndex = 2
        '
        'colPlaca
        '
        Me.colPlaca.FieldName = "Placa"
        Me.colPlaca.Name = "colPlaca"
        Me.colPlaca.OptionsColumn.ReadOnly = True
        Me.colPlaca.Visible = True
        Me.colPlaca.VisibleIndex = 3
        '
        'colDataExecucao
        '
        Me.colDataExecucao.FieldName = "Data Execução"
        Me.colDataExecucao.Name = "colDataExecucao"
        Me.colDataExecucao.OptionsColumn.ReadOnly = True
        Me.colDataExecucao.Visible = True
        Me.colDataExecucao.VisibleIndex = 10
        '
        'colDataPrevisao
        '
        Me.colDataPrevisao.FieldName = "Data Previsão"
        Me.colDataPrevisao.Name = "colDataPrevisao"
        Me.colDataPrevisao.OptionsColumn.ReadOnly = True
        Me.colDataPrevisao.Visible = True
        Me.colDataPrevisao.VisibleIndex = 8
        '
        'coldtInicio
        '
        Me.coldtInicio.FieldName = "Data Inicio"
        Me.coldtInicio.Name = "coldtInicio"
        Me.coldtInicio.OptionsColumn.ReadOnly = True
        Me.coldtInicio.Visible = True
        Me.coldtInicio.VisibleIndex = 6
        '
        'coldtFim
        '
        Me.coldtFim.FieldName = "Data Fim"
        Me.coldtFim.Name = "coldtFim"
        Me.coldtFim.OptionsColumn.ReadOnly = True
        Me.coldtFim.Visible = True
        Me.coldtFim.VisibleIndex = 7
        '
        'colDataSolicitacao
        '
        Me.colDataSolicitacao.FieldName = "Data Solicitação"
        Me.colDataSolicitacao.Name = "colDataSolicitacao"
        Me.colDataSolicitacao.OptionsColumn.ReadOnly = True
        Me.colDataSolicitacao.Visible = True
        Me.colDataSolicitacao.VisibleIndex = 5
        '
        'colStatus
        '
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.ReadOnly = True
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 9
        '
        'colEmail
        '
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.OptionsColumn.ReadOnly = True
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 11
        '
        'Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorioTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorioTableAdapter.ClearBeforeFill = True
        '
        'colUsuarioSolicitacao
        '
        Me.colUsuarioSolicitacao.Caption = "Solicitante"
        Me.colUsuarioSolicitacao.FieldName = "UsuarioSolicitacao"
        Me.colUsuarioSolicitacao.Name = "colUsuarioSolicitacao"
        Me.colUsuarioSolicitacao.Visible = True
        Me.colUsuarioSolicitacao.VisibleIndex = 12
        '
        'colRelatorio
        '
        Me.colRelatorio.FieldName = "Relatório"
        Me.colRelatorio.Name = "colRelatorio"
        Me.colRelatorio.Visible = True
        Me.colRelatorio.VisibleIndex = 4
        '
        'frmAgendamentoRelatorio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmAgendamentoRelatorio"
        Me.Text = "Cadastro de Agendamento de Relatório"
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
        CType(Me.DsCadAgendamentoRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroAgendamentoRelatorioRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSemUso.ResumeLayout(False)
        CType(Me.grdGridVeiculoCadRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroAgendamentoRelatorioVeiculoRelatorioBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadAgendamentoRelatorioVeiculoRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewVeiculoCadRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDadoCadastro.ResumeLayout(False)
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoRelatorio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents QryDalredexCadastroAgendamentoRelatorioRetornaGridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadAgendamentoRelatorio As Dalredex.DsCadAgendamentoRelatorioGidPrincipal
    Friend WithEvents Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalTableAdapter As Dalredex.DsCadAgendamentoRelatorioGidPrincipalTableAdapters.Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalTableAdapter

    Friend WithEvents pnlSemUso As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparador As System.Windows.Forms.Panel
    Friend WithEvents pnlDadoCadastro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblVeiculo As System.Windows.Forms.Label
    Friend WithEvents cmbTipoVeiculo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbldtFim As System.Windows.Forms.Label
    Friend WithEvents lblDtInicio As System.Windows.Forms.Label
    Friend WithEvents lblTipoRelatorio As System.Windows.Forms.Label
    Friend WithEvents cmbTipoRelatorio As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents colIdAgendamentoRelatorio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFrota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlaca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataSolicitacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataPrevisao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldtInicio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldtFim As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataExecucao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtEmail As DevExpress.XtraEditors.MemoEdit
    Public WithEvents grdGridVeiculoCadRelatorio As DevExpress.XtraGrid.GridControl
    Friend WithEvents QryDalredexCadastroAgendamentoRelatorioVeiculoRelatorioBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadAgendamentoRelatorioVeiculoRelatorio As Dalredex.dsCadAgendamentoRelatorioVeiculoRelatorio
    Public WithEvents grdViewVeiculoCadRelatorio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFrotaCad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlacaCad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMarcaCad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModeloCad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCorCad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents idVeiculoCad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorioTableAdapter As Dalredex.dsCadAgendamentoRelatorioVeiculoRelatorioTableAdapters.Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorioTableAdapter
    Friend WithEvents colUsuarioSolicitacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRelatorio As DevExpress.XtraGrid.Columns.GridColumn

End Class
