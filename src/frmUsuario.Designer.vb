<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsuario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUsuario))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.DsCadUsuarioGridPrincipal = New Dalredex.dsCadUsuarioGridPrincipal()
        Me.DsCadUsuarioGridPrincipalBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_Usuario_RetornaGridTableAdapter = New Dalredex.dsCadUsuarioGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Usuario_RetornaGridTableAdapter()
        Me.DsCadUsuarioRetornaPermissoesUsuarioBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsCadUsuarioRetornaPermissoesUsuario = New Dalredex.dsCadUsuarioRetornaPermissoesUsuario()
        Me.Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuarioTableAdapter = New Dalredex.dsCadUsuarioRetornaPermissoesUsuarioTableAdapters.Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuarioTableAdapter()
        Me.pnlCamposCadastro = New DevExpress.XtraEditors.PanelControl()
        Me.cmbDuracao = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblDuracao = New System.Windows.Forms.Label()
        Me.dtValidade = New DevExpress.XtraEditors.DateEdit()
        Me.optNao = New DevExpress.XtraEditors.CheckEdit()
        Me.optSim = New DevExpress.XtraEditors.CheckEdit()
        Me.lblNotificacaoUso = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.lblTipoUsuario = New System.Windows.Forms.Label()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.lblDataValidade = New System.Windows.Forms.Label()
        Me.txtConfSenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.lblUsuario = New System.Windows.Forms.Label()
        Me.lblSenha = New System.Windows.Forms.Label()
        Me.txtSenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtRG = New DevExpress.XtraEditors.TextEdit()
        Me.lblCPF = New System.Windows.Forms.Label()
        Me.lblConfirmaSenha = New System.Windows.Forms.Label()
        Me.txtUsuario = New DevExpress.XtraEditors.TextEdit()
        Me.txtCPF = New DevExpress.XtraEditors.TextEdit()
        Me.lblRG = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbTipoUsuario = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlEspacador = New System.Windows.Forms.Panel()
        Me.pnlPermissao = New DevExpress.XtraEditors.PanelControl()
        Me.trlPermissoes = New DevExpress.XtraTreeList.TreeList()
        Me.colPermissões = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colMarcado = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colidMenuSistema = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCPF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUsuário = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoUsuário = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVálidoAté = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuração = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAcessoSistema = New DevExpress.XtraGrid.Columns.GridColumn()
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
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadUsuarioGridPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadUsuarioGridPrincipalBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadUsuarioRetornaPermissoesUsuarioBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadUsuarioRetornaPermissoesUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlCamposCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCamposCadastro.SuspendLayout()
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValidade.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlPermissao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPermissao.SuspendLayout()
        CType(Me.trlPermissoes, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Nortex Sistemas")
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da Nortex Sistemas")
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
        Me.pnlContainerDados.Controls.Add(Me.pnlPermissao)
        Me.pnlContainerDados.Controls.Add(Me.pnlEspacador)
        Me.pnlContainerDados.Controls.Add(Me.pnlCamposCadastro)
        Me.pnlContainerDados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlContainerDados.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlContainerDados.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlContainerDados.Padding = New System.Windows.Forms.Padding(0)
        '
        'grpDadosCadastro
        '
        Me.grpDadosCadastro.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grpDadosCadastro.Appearance.Options.UseBackColor = True
        Me.grpDadosCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpDadosCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpDadosCadastro.Text = "Cadastro de Usuários"
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.DsCadUsuarioGridPrincipalBindingSource
        GridLevelNode1.RelationName = "Level1"
        Me.grdCadastro.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdCadastro.Margin = New System.Windows.Forms.Padding(33)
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente, Me.colNome, Me.colRG, Me.colCPF, Me.colUsuário, Me.colTipoUsuário, Me.GridColumn1, Me.colVálidoAté, Me.colDuração, Me.colDatadeFim, Me.colAcessoSistema, Me.colidSistema})
        Me.grdRegistro.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdRegistro.OptionsBehavior.ReadOnly = True
        Me.grdRegistro.OptionsCustomization.AllowFilter = False
        Me.grdRegistro.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdRegistro.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdRegistro.OptionsMenu.EnableColumnMenu = False
        Me.grdRegistro.OptionsMenu.EnableFooterMenu = False
        Me.grdRegistro.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdRegistro.OptionsPrint.AutoWidth = False
        Me.grdRegistro.OptionsPrint.PrintFooter = False
        Me.grdRegistro.OptionsView.EnableAppearanceEvenRow = True
        Me.grdRegistro.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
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
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'DsCadUsuarioGridPrincipal
        '
        Me.DsCadUsuarioGridPrincipal.DataSetName = "dsCadUsuarioGridPrincipal"
        Me.DsCadUsuarioGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsCadUsuarioGridPrincipalBindingSource
        '
        Me.DsCadUsuarioGridPrincipalBindingSource.DataMember = "Qry_Dalredex_Cadastro_Usuario_RetornaGrid"
        Me.DsCadUsuarioGridPrincipalBindingSource.DataSource = Me.DsCadUsuarioGridPrincipal
        '
        'Qry_Dalredex_Cadastro_Usuario_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Usuario_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'DsCadUsuarioRetornaPermissoesUsuarioBindingSource
        '
        Me.DsCadUsuarioRetornaPermissoesUsuarioBindingSource.DataMember = "Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuario"
        Me.DsCadUsuarioRetornaPermissoesUsuarioBindingSource.DataSource = Me.DsCadUsuarioRetornaPermissoesUsuario
        '
        'DsCadUsuarioRetornaPermissoesUsuario
        '
        Me.DsCadUsuarioRetornaPermissoesUsuario.DataSetName = "dsCadUsuarioRetornaPermissoesUsuario"
        Me.DsCadUsuarioRetornaPermissoesUsuario.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuarioTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuarioTableAdapter.ClearBeforeFill = True
        '
        'pnlCamposCadastro
        '
        Me.pnlCamposCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlCamposCadastro.Controls.Add(Me.cmbDuracao)
        Me.pnlCamposCadastro.Controls.Add(Me.lblDuracao)
        Me.pnlCamposCadastro.Controls.Add(Me.dtValidade)
        Me.pnlCamposCadastro.Controls.Add(Me.optNao)
        Me.pnlCamposCadastro.Controls.Add(Me.optSim)
        Me.pnlCamposCadastro.Controls.Add(Me.lblNotificacaoUso)
        Me.pnlCamposCadastro.Controls.Add(Me.lblEmail)
        Me.pnlCamposCadastro.Controls.Add(Me.lblCliente)
        Me.pnlCamposCadastro.Controls.Add(Me.lblTipoUsuario)
        Me.pnlCamposCadastro.Controls.Add(Me.txtEmail)
        Me.pnlCamposCadastro.Controls.Add(Me.lblNome)
        Me.pnlCamposCadastro.Controls.Add(Me.lblDataValidade)
        Me.pnlCamposCadastro.Controls.Add(Me.txtConfSenha)
        Me.pnlCamposCadastro.Controls.Add(Me.txtNome)
        Me.pnlCamposCadastro.Controls.Add(Me.lblUsuario)
        Me.pnlCamposCadastro.Controls.Add(Me.lblSenha)
        Me.pnlCamposCadastro.Controls.Add(Me.txtSenha)
        Me.pnlCamposCadastro.Controls.Add(Me.txtRG)
        Me.pnlCamposCadastro.Controls.Add(Me.lblCPF)
        Me.pnlCamposCadastro.Controls.Add(Me.lblConfirmaSenha)
        Me.pnlCamposCadastro.Controls.Add(Me.txtUsuario)
        Me.pnlCamposCadastro.Controls.Add(Me.txtCPF)
        Me.pnlCamposCadastro.Controls.Add(Me.lblRG)
        Me.pnlCamposCadastro.Controls.Add(Me.cmbCliente)
        Me.pnlCamposCadastro.Controls.Add(Me.cmbTipoUsuario)
        Me.pnlCamposCadastro.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCamposCadastro.Location = New System.Drawing.Point(0, 0)
        Me.pnlCamposCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlCamposCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlCamposCadastro.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCamposCadastro.Name = "pnlCamposCadastro"
        Me.pnlCamposCadastro.Size = New System.Drawing.Size(280, 563)
        Me.pnlCamposCadastro.TabIndex = 8
        '
        'cmbDuracao
        '
        Me.cmbDuracao.EnterMoveNextControl = True
        Me.cmbDuracao.Location = New System.Drawing.Point(8, 316)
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
        Me.cmbDuracao.TabIndex = 15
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
        Me.lblDuracao.Location = New System.Drawing.Point(8, 296)
        Me.lblDuracao.Name = "lblDuracao"
        Me.lblDuracao.Size = New System.Drawing.Size(100, 14)
        Me.lblDuracao.TabIndex = 14
        Me.lblDuracao.Text = "Duração"
        Me.lblDuracao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtValidade
        '
        Me.dtValidade.EditValue = Nothing
        Me.dtValidade.EnterMoveNextControl = True
        Me.dtValidade.Location = New System.Drawing.Point(144, 316)
        Me.dtValidade.Name = "dtValidade"
        Me.dtValidade.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtValidade.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtValidade.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtValidade.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dtValidade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtValidade.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtValidade.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtValidade.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtValidade.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtValidade.Size = New System.Drawing.Size(128, 22)
        Me.dtValidade.TabIndex = 17
        '
        'optNao
        '
        Me.optNao.EditValue = True
        Me.optNao.EnterMoveNextControl = True
        Me.optNao.Location = New System.Drawing.Point(64, 460)
        Me.optNao.Name = "optNao"
        Me.optNao.Properties.Caption = "Não"
        Me.optNao.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optNao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.optNao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.optNao.Properties.RadioGroupIndex = 0
        Me.optNao.Size = New System.Drawing.Size(52, 19)
        Me.optNao.TabIndex = 24
        '
        'optSim
        '
        Me.optSim.EnterMoveNextControl = True
        Me.optSim.Location = New System.Drawing.Point(8, 460)
        Me.optSim.Name = "optSim"
        Me.optSim.Properties.Caption = "Sim"
        Me.optSim.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSim.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.optSim.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.optSim.Properties.RadioGroupIndex = 0
        Me.optSim.Size = New System.Drawing.Size(52, 19)
        Me.optSim.TabIndex = 23
        Me.optSim.TabStop = False
        '
        'lblNotificacaoUso
        '
        Me.lblNotificacaoUso.Location = New System.Drawing.Point(8, 440)
        Me.lblNotificacaoUso.Name = "lblNotificacaoUso"
        Me.lblNotificacaoUso.Size = New System.Drawing.Size(100, 14)
        Me.lblNotificacaoUso.TabIndex = 22
        Me.lblNotificacaoUso.Text = "Notificação de Uso"
        Me.lblNotificacaoUso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(8, 392)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(100, 14)
        Me.lblEmail.TabIndex = 20
        Me.lblEmail.Text = "E-mail"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(8, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(100, 14)
        Me.lblCliente.TabIndex = 0
        Me.lblCliente.Text = "Cliente"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTipoUsuario
        '
        Me.lblTipoUsuario.Location = New System.Drawing.Point(8, 344)
        Me.lblTipoUsuario.Name = "lblTipoUsuario"
        Me.lblTipoUsuario.Size = New System.Drawing.Size(100, 14)
        Me.lblTipoUsuario.TabIndex = 18
        Me.lblTipoUsuario.Text = "Tipo do Usuário"
        Me.lblTipoUsuario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(8, 412)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtEmail.Properties.MaxLength = 100
        Me.txtEmail.Size = New System.Drawing.Size(264, 22)
        Me.txtEmail.TabIndex = 21
        '
        'lblNome
        '
        Me.lblNome.Location = New System.Drawing.Point(8, 56)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(100, 14)
        Me.lblNome.TabIndex = 2
        Me.lblNome.Text = "Nome"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataValidade
        '
        Me.lblDataValidade.Location = New System.Drawing.Point(144, 296)
        Me.lblDataValidade.Name = "lblDataValidade"
        Me.lblDataValidade.Size = New System.Drawing.Size(100, 14)
        Me.lblDataValidade.TabIndex = 16
        Me.lblDataValidade.Text = "Data de Fim"
        Me.lblDataValidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConfSenha
        '
        Me.txtConfSenha.EnterMoveNextControl = True
        Me.txtConfSenha.Location = New System.Drawing.Point(144, 268)
        Me.txtConfSenha.Name = "txtConfSenha"
        Me.txtConfSenha.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtConfSenha.Properties.Appearance.Options.UseBackColor = True
        Me.txtConfSenha.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtConfSenha.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtConfSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtConfSenha.Properties.MaxLength = 30
        Me.txtConfSenha.Properties.UseSystemPasswordChar = True
        Me.txtConfSenha.Size = New System.Drawing.Size(128, 22)
        Me.txtConfSenha.TabIndex = 13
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
        Me.txtNome.Properties.MaxLength = 50
        Me.txtNome.Size = New System.Drawing.Size(264, 22)
        Me.txtNome.TabIndex = 3
        '
        'lblUsuario
        '
        Me.lblUsuario.Location = New System.Drawing.Point(8, 200)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(100, 14)
        Me.lblUsuario.TabIndex = 8
        Me.lblUsuario.Text = "Usuário"
        Me.lblUsuario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSenha
        '
        Me.lblSenha.Location = New System.Drawing.Point(8, 248)
        Me.lblSenha.Name = "lblSenha"
        Me.lblSenha.Size = New System.Drawing.Size(100, 14)
        Me.lblSenha.TabIndex = 10
        Me.lblSenha.Text = "Senha"
        Me.lblSenha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSenha
        '
        Me.txtSenha.EnterMoveNextControl = True
        Me.txtSenha.Location = New System.Drawing.Point(8, 268)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtSenha.Properties.Appearance.Options.UseBackColor = True
        Me.txtSenha.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtSenha.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtSenha.Properties.MaxLength = 30
        Me.txtSenha.Properties.UseSystemPasswordChar = True
        Me.txtSenha.Size = New System.Drawing.Size(128, 22)
        Me.txtSenha.TabIndex = 11
        '
        'txtRG
        '
        Me.txtRG.EnterMoveNextControl = True
        Me.txtRG.Location = New System.Drawing.Point(8, 124)
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtRG.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtRG.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtRG.Properties.MaxLength = 15
        Me.txtRG.Size = New System.Drawing.Size(264, 22)
        Me.txtRG.TabIndex = 5
        '
        'lblCPF
        '
        Me.lblCPF.Location = New System.Drawing.Point(8, 152)
        Me.lblCPF.Name = "lblCPF"
        Me.lblCPF.Size = New System.Drawing.Size(100, 14)
        Me.lblCPF.TabIndex = 6
        Me.lblCPF.Text = "CPF"
        Me.lblCPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblConfirmaSenha
        '
        Me.lblConfirmaSenha.Location = New System.Drawing.Point(144, 248)
        Me.lblConfirmaSenha.Name = "lblConfirmaSenha"
        Me.lblConfirmaSenha.Size = New System.Drawing.Size(100, 14)
        Me.lblConfirmaSenha.TabIndex = 12
        Me.lblConfirmaSenha.Text = "Confere Senha"
        Me.lblConfirmaSenha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUsuario
        '
        Me.txtUsuario.EnterMoveNextControl = True
        Me.txtUsuario.Location = New System.Drawing.Point(8, 220)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtUsuario.Properties.Appearance.Options.UseBackColor = True
        Me.txtUsuario.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtUsuario.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtUsuario.Properties.MaxLength = 30
        Me.txtUsuario.Size = New System.Drawing.Size(264, 22)
        Me.txtUsuario.TabIndex = 9
        '
        'txtCPF
        '
        Me.txtCPF.EnterMoveNextControl = True
        Me.txtCPF.Location = New System.Drawing.Point(8, 172)
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtCPF.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCPF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtCPF.Properties.MaxLength = 15
        Me.txtCPF.Size = New System.Drawing.Size(264, 22)
        Me.txtCPF.TabIndex = 7
        '
        'lblRG
        '
        Me.lblRG.Location = New System.Drawing.Point(8, 104)
        Me.lblRG.Name = "lblRG"
        Me.lblRG.Size = New System.Drawing.Size(100, 14)
        Me.lblRG.TabIndex = 4
        Me.lblRG.Text = "RG"
        Me.lblRG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbCliente
        '
        Me.cmbCliente.EnterMoveNextControl = True
        Me.cmbCliente.Location = New System.Drawing.Point(8, 28)
        Me.cmbCliente.Name = "cmbCliente"
        Me.cmbCliente.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbCliente.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbCliente.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCliente.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCliente.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbCliente.Properties.NullText = "-"
        Me.cmbCliente.Properties.PopupView = Me.GridLookUpEdit1View
        Me.cmbCliente.Size = New System.Drawing.Size(264, 22)
        Me.cmbCliente.TabIndex = 1
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'cmbTipoUsuario
        '
        Me.cmbTipoUsuario.EnterMoveNextControl = True
        Me.cmbTipoUsuario.Location = New System.Drawing.Point(8, 364)
        Me.cmbTipoUsuario.Name = "cmbTipoUsuario"
        Me.cmbTipoUsuario.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbTipoUsuario.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbTipoUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbTipoUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipoUsuario.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbTipoUsuario.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbTipoUsuario.Properties.PopupView = Me.GridView1
        Me.cmbTipoUsuario.Size = New System.Drawing.Size(264, 22)
        Me.cmbTipoUsuario.TabIndex = 19
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'pnlEspacador
        '
        Me.pnlEspacador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlEspacador.Location = New System.Drawing.Point(280, 0)
        Me.pnlEspacador.Name = "pnlEspacador"
        Me.pnlEspacador.Size = New System.Drawing.Size(4, 563)
        Me.pnlEspacador.TabIndex = 52
        '
        'pnlPermissao
        '
        Me.pnlPermissao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlPermissao.Controls.Add(Me.trlPermissoes)
        Me.pnlPermissao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPermissao.Location = New System.Drawing.Point(284, 0)
        Me.pnlPermissao.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlPermissao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlPermissao.Name = "pnlPermissao"
        Me.pnlPermissao.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlPermissao.Size = New System.Drawing.Size(680, 563)
        Me.pnlPermissao.TabIndex = 53
        '
        'trlPermissoes
        '
        Me.trlPermissoes.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.trlPermissoes.Appearance.EvenRow.Options.UseBackColor = True
        Me.trlPermissoes.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.trlPermissoes.Appearance.FilterPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.trlPermissoes.Appearance.FilterPanel.Options.UseFont = True
        Me.trlPermissoes.Appearance.FilterPanel.Options.UseForeColor = True
        Me.trlPermissoes.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.trlPermissoes.Appearance.FocusedCell.Options.UseBackColor = True
        Me.trlPermissoes.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.trlPermissoes.Appearance.FocusedRow.Options.UseBackColor = True
        Me.trlPermissoes.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.trlPermissoes.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.trlPermissoes.Appearance.HeaderPanel.Options.UseFont = True
        Me.trlPermissoes.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.trlPermissoes.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.trlPermissoes.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.trlPermissoes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.trlPermissoes.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colPermissões, Me.colMarcado, Me.colidMenuSistema})
        Me.trlPermissoes.DataSource = Me.DsCadUsuarioRetornaPermissoesUsuarioBindingSource
        Me.trlPermissoes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trlPermissoes.KeyFieldName = "idMenuSistema"
        Me.trlPermissoes.Location = New System.Drawing.Point(6, 6)
        Me.trlPermissoes.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.trlPermissoes.LookAndFeel.UseDefaultLookAndFeel = False
        Me.trlPermissoes.Name = "trlPermissoes"
        Me.trlPermissoes.OptionsBehavior.AllowRecursiveNodeChecking = True
        Me.trlPermissoes.OptionsBehavior.Editable = False
        Me.trlPermissoes.OptionsBehavior.EditorShowMode = DevExpress.XtraTreeList.TreeListEditorShowMode.MouseDownFocused
        Me.trlPermissoes.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.trlPermissoes.OptionsFilter.AllowColumnMRUFilterList = False
        Me.trlPermissoes.OptionsFilter.AllowFilterEditor = False
        Me.trlPermissoes.OptionsFilter.AllowMRUFilterList = False
        Me.trlPermissoes.OptionsMenu.EnableColumnMenu = False
        Me.trlPermissoes.OptionsSelection.MultiSelect = True
        Me.trlPermissoes.OptionsView.CheckBoxStyle = DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.Check
        Me.trlPermissoes.OptionsView.EnableAppearanceEvenRow = True
        Me.trlPermissoes.OptionsView.ShowAutoFilterRow = True
        Me.trlPermissoes.OptionsView.ShowFilterPanelMode = DevExpress.XtraTreeList.ShowFilterPanelMode.Never
        Me.trlPermissoes.ParentFieldName = "idPai"
        Me.trlPermissoes.PreviewFieldName = "NomeExibicao"
        Me.trlPermissoes.Size = New System.Drawing.Size(668, 551)
        Me.trlPermissoes.TabIndex = 0
        '
        'colPermissões
        '
        Me.colPermissões.FieldName = "Permissões"
        Me.colPermissões.MinWidth = 34
        Me.colPermissões.Name = "colPermissões"
        Me.colPermissões.Visible = True
        Me.colPermissões.VisibleIndex = 0
        Me.colPermissões.Width = 173
        '
        'colMarcado
        '
        Me.colMarcado.FieldName = "Marcado"
        Me.colMarcado.Name = "colMarcado"
        Me.colMarcado.OptionsColumn.ReadOnly = True
        Me.colMarcado.Width = 156
        '
        'colidMenuSistema
        '
        Me.colidMenuSistema.FieldName = "idMenuSistema"
        Me.colidMenuSistema.Name = "colidMenuSistema"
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
        'colUsuário
        '
        Me.colUsuário.FieldName = "Usuário"
        Me.colUsuário.Name = "colUsuário"
        Me.colUsuário.Visible = True
        Me.colUsuário.VisibleIndex = 6
        '
        'colTipoUsuário
        '
        Me.colTipoUsuário.FieldName = "Tipo Usuário"
        Me.colTipoUsuário.Name = "colTipoUsuário"
        Me.colTipoUsuário.Visible = True
        Me.colTipoUsuário.VisibleIndex = 7
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "E-mail"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 8
        '
        'colVálidoAté
        '
        Me.colVálidoAté.FieldName = "Válido Até"
        Me.colVálidoAté.Name = "colVálidoAté"
        '
        'colDuração
        '
        Me.colDuração.FieldName = "Duração"
        Me.colDuração.Name = "colDuração"
        Me.colDuração.Visible = True
        Me.colDuração.VisibleIndex = 9
        '
        'colDatadeFim
        '
        Me.colDatadeFim.FieldName = "Data de Fim"
        Me.colDatadeFim.Name = "colDatadeFim"
        Me.colDatadeFim.Visible = True
        Me.colDatadeFim.VisibleIndex = 10
        '
        'colidSistema
        '
        Me.colidSistema.FieldName = "idSistema"
        Me.colidSistema.Name = "colidSistema"
        '
        'colAcessoSistema
        '
        Me.colAcessoSistema.FieldName = "Acesso Sistema"
        Me.colAcessoSistema.Name = "colAcessoSistema"
        Me.colAcessoSistema.Visible = True
        Me.colAcessoSistema.VisibleIndex = 11
        '
        'frmUsuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmUsuario"
        Me.Text = "Cadastro de Usuários"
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
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadUsuarioGridPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadUsuarioGridPrincipalBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadUsuarioRetornaPermissoesUsuarioBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadUsuarioRetornaPermissoesUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlCamposCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCamposCadastro.ResumeLayout(False)
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValidade.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlPermissao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPermissao.ResumeLayout(False)
        CType(Me.trlPermissoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsCadUsuarioGridPrincipalBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadUsuarioGridPrincipal As Dalredex.dsCadUsuarioGridPrincipal
    Friend WithEvents Qry_Dalredex_Cadastro_Usuario_RetornaGridTableAdapter As Dalredex.dsCadUsuarioGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Usuario_RetornaGridTableAdapter
    Friend WithEvents DsCadUsuarioRetornaPermissoesUsuarioBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadUsuarioRetornaPermissoesUsuario As Dalredex.dsCadUsuarioRetornaPermissoesUsuario
    Friend WithEvents Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuarioTableAdapter As Dalredex.dsCadUsuarioRetornaPermissoesUsuarioTableAdapters.Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuarioTableAdapter
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents pnlEspacador As System.Windows.Forms.Panel
    Friend WithEvents pnlCamposCadastro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPermissao As DevExpress.XtraEditors.PanelControl
    Friend WithEvents trlPermissoes As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colPermissões As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colMarcado As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents optNao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSim As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblNotificacaoUso As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents lblTipoUsuario As System.Windows.Forms.Label
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents lblDataValidade As System.Windows.Forms.Label
    Friend WithEvents txtConfSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents lblSenha As System.Windows.Forms.Label
    Friend WithEvents txtSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCPF As System.Windows.Forms.Label
    Friend WithEvents lblConfirmaSenha As System.Windows.Forms.Label
    Friend WithEvents txtUsuario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCPF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRG As System.Windows.Forms.Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbTipoUsuario As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtValidade As DevExpress.XtraEditors.DateEdit
    Friend WithEvents colidMenuSistema As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents cmbDuracao As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDuracao As System.Windows.Forms.Label
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCPF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUsuário As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoUsuário As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVálidoAté As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDuração As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatadeFim As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAcessoSistema As DevExpress.XtraGrid.Columns.GridColumn
End Class
