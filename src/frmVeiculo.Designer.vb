<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVeiculo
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
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVeiculo))
        Me.pnlDadoVeiculo = New DevExpress.XtraEditors.PanelControl()
        Me.lblConfiguracao = New System.Windows.Forms.Label()
        Me.txtConfiguracao = New DevExpress.XtraEditors.TextEdit()
        Me.lblEquipamento = New System.Windows.Forms.Label()
        Me.txtEquipamento = New DevExpress.XtraEditors.TextEdit()
        Me.lblOperadora = New System.Windows.Forms.Label()
        Me.txtOperadora = New DevExpress.XtraEditors.TextEdit()
        Me.lblNumSerie = New System.Windows.Forms.Label()
        Me.txtNumSerie = New DevExpress.XtraEditors.TextEdit()
        Me.lblIdEquipamento = New System.Windows.Forms.Label()
        Me.txtIdEquipamento = New DevExpress.XtraEditors.TextEdit()
        Me.lblFrota = New System.Windows.Forms.Label()
        Me.lblPlaca = New System.Windows.Forms.Label()
        Me.txtFrota = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlaca = New DevExpress.XtraEditors.TextEdit()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlSemUso = New DevExpress.XtraEditors.PanelControl()
        Me.DsCadVeiculoGridPrincipal = New Dalredex.dsCadVeiculoGridPrincipal()
        Me.QryDalredexCadastroVeiculoRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_Veiculo_RetornaGridTableAdapter = New Dalredex.dsCadVeiculoGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Veiculo_RetornaGridTableAdapter()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProprietário = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEspelhado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFrota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMarca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChassi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRenavam = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAnoFabricação = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAnoModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidEquipamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEquipamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperadora = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colConfiguracao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSituacaoFinanc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVersaoImobilizador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTelefone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSegmento = New DevExpress.XtraGrid.Columns.GridColumn()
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
        CType(Me.pnlDadoVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDadoVeiculo.SuspendLayout()
        CType(Me.txtConfiguracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEquipamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOperadora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdEquipamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFrota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlaca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadVeiculoGridPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroVeiculoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnlLogo
        '
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da calraNix")
        '
        'pnlLogo2
        '
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da calraNix")
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.ImageOptions.Image = CType(resources.GetObject("cmdAtualizar.ImageOptions.Image"), System.Drawing.Image)
        '
        'cmdNovoRegistro
        '
        Me.cmdNovoRegistro.ImageOptions.Image = CType(resources.GetObject("cmdNovoRegistro.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdNovoRegistro.Visible = False
        '
        'pnlContainerDados
        '
        Me.pnlContainerDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlContainerDados.Controls.Add(Me.pnlSemUso)
        Me.pnlContainerDados.Controls.Add(Me.pnlSeparador)
        Me.pnlContainerDados.Controls.Add(Me.pnlDadoVeiculo)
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
        Me.grpDadosCadastro.Text = "Cadastro de Veículos"
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroVeiculoRetornaGridBindingSource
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSituacaoFinanc, Me.colSegmento, Me.colCliente, Me.colProprietário, Me.colEspelhado, Me.colProduto, Me.colFrota, Me.colPlaca, Me.colMarca, Me.colModelo, Me.colCor, Me.colChassi, Me.colRenavam, Me.colAnoFabricação, Me.colAnoModelo, Me.colStatus, Me.colConfiguracao, Me.colEquipamento, Me.colNumSerie, Me.colOperadora, Me.colTelefone, Me.colVersaoImobilizador, Me.colidEquipamento, Me.colidSistema})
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
        'Excluir
        '
        Me.Excluir.FieldName = "Excluir"
        Me.Excluir.Visible = False
        Me.Excluir.VisibleIndex = -1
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
        'pnlDadoVeiculo
        '
        Me.pnlDadoVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDadoVeiculo.Controls.Add(Me.lblConfiguracao)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtConfiguracao)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblEquipamento)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtEquipamento)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblOperadora)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtOperadora)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblNumSerie)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtNumSerie)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblIdEquipamento)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtIdEquipamento)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblFrota)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblPlaca)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtFrota)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtPlaca)
        Me.pnlDadoVeiculo.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDadoVeiculo.Location = New System.Drawing.Point(0, 0)
        Me.pnlDadoVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDadoVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDadoVeiculo.Name = "pnlDadoVeiculo"
        Me.pnlDadoVeiculo.Size = New System.Drawing.Size(280, 563)
        Me.pnlDadoVeiculo.TabIndex = 0
        '
        'lblConfiguracao
        '
        Me.lblConfiguracao.Location = New System.Drawing.Point(8, 104)
        Me.lblConfiguracao.Name = "lblConfiguracao"
        Me.lblConfiguracao.Size = New System.Drawing.Size(100, 14)
        Me.lblConfiguracao.TabIndex = 68
        Me.lblConfiguracao.Text = "Configuração"
        Me.lblConfiguracao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConfiguracao
        '
        Me.txtConfiguracao.EditValue = ""
        Me.txtConfiguracao.Enabled = False
        Me.txtConfiguracao.EnterMoveNextControl = True
        Me.txtConfiguracao.Location = New System.Drawing.Point(8, 124)
        Me.txtConfiguracao.Name = "txtConfiguracao"
        Me.txtConfiguracao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtConfiguracao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtConfiguracao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtConfiguracao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtConfiguracao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtConfiguracao.Properties.ReadOnly = True
        Me.txtConfiguracao.Size = New System.Drawing.Size(264, 22)
        Me.txtConfiguracao.TabIndex = 2
        '
        'lblEquipamento
        '
        Me.lblEquipamento.Location = New System.Drawing.Point(8, 152)
        Me.lblEquipamento.Name = "lblEquipamento"
        Me.lblEquipamento.Size = New System.Drawing.Size(100, 14)
        Me.lblEquipamento.TabIndex = 66
        Me.lblEquipamento.Text = "Equipamento"
        Me.lblEquipamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEquipamento
        '
        Me.txtEquipamento.EditValue = ""
        Me.txtEquipamento.Enabled = False
        Me.txtEquipamento.EnterMoveNextControl = True
        Me.txtEquipamento.Location = New System.Drawing.Point(8, 172)
        Me.txtEquipamento.Name = "txtEquipamento"
        Me.txtEquipamento.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtEquipamento.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtEquipamento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtEquipamento.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtEquipamento.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtEquipamento.Properties.ReadOnly = True
        Me.txtEquipamento.Size = New System.Drawing.Size(264, 22)
        Me.txtEquipamento.TabIndex = 3
        '
        'lblOperadora
        '
        Me.lblOperadora.Location = New System.Drawing.Point(8, 248)
        Me.lblOperadora.Name = "lblOperadora"
        Me.lblOperadora.Size = New System.Drawing.Size(100, 14)
        Me.lblOperadora.TabIndex = 64
        Me.lblOperadora.Text = "Operadora"
        Me.lblOperadora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperadora
        '
        Me.txtOperadora.EditValue = ""
        Me.txtOperadora.Enabled = False
        Me.txtOperadora.EnterMoveNextControl = True
        Me.txtOperadora.Location = New System.Drawing.Point(8, 268)
        Me.txtOperadora.Name = "txtOperadora"
        Me.txtOperadora.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtOperadora.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtOperadora.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtOperadora.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtOperadora.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtOperadora.Properties.ReadOnly = True
        Me.txtOperadora.Size = New System.Drawing.Size(264, 22)
        Me.txtOperadora.TabIndex = 5
        '
        'lblNumSerie
        '
        Me.lblNumSerie.Location = New System.Drawing.Point(8, 200)
        Me.lblNumSerie.Name = "lblNumSerie"
        Me.lblNumSerie.Size = New System.Drawing.Size(100, 14)
        Me.lblNumSerie.TabIndex = 62
        Me.lblNumSerie.Text = "N° Série"
        Me.lblNumSerie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumSerie
        '
        Me.txtNumSerie.EditValue = ""
        Me.txtNumSerie.Enabled = False
        Me.txtNumSerie.EnterMoveNextControl = True
        Me.txtNumSerie.Location = New System.Drawing.Point(8, 220)
        Me.txtNumSerie.Name = "txtNumSerie"
        Me.txtNumSerie.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtNumSerie.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtNumSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtNumSerie.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtNumSerie.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtNumSerie.Properties.ReadOnly = True
        Me.txtNumSerie.Size = New System.Drawing.Size(264, 22)
        Me.txtNumSerie.TabIndex = 4
        '
        'lblIdEquipamento
        '
        Me.lblIdEquipamento.Location = New System.Drawing.Point(8, 296)
        Me.lblIdEquipamento.Name = "lblIdEquipamento"
        Me.lblIdEquipamento.Size = New System.Drawing.Size(100, 14)
        Me.lblIdEquipamento.TabIndex = 60
        Me.lblIdEquipamento.Text = "IdEquipamento"
        Me.lblIdEquipamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblIdEquipamento.Visible = False
        '
        'txtIdEquipamento
        '
        Me.txtIdEquipamento.EditValue = ""
        Me.txtIdEquipamento.Enabled = False
        Me.txtIdEquipamento.EnterMoveNextControl = True
        Me.txtIdEquipamento.Location = New System.Drawing.Point(8, 316)
        Me.txtIdEquipamento.Name = "txtIdEquipamento"
        Me.txtIdEquipamento.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtIdEquipamento.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtIdEquipamento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtIdEquipamento.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtIdEquipamento.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtIdEquipamento.Properties.ReadOnly = True
        Me.txtIdEquipamento.Size = New System.Drawing.Size(264, 22)
        Me.txtIdEquipamento.TabIndex = 6
        Me.txtIdEquipamento.Visible = False
        '
        'lblFrota
        '
        Me.lblFrota.Location = New System.Drawing.Point(8, 56)
        Me.lblFrota.Name = "lblFrota"
        Me.lblFrota.Size = New System.Drawing.Size(100, 14)
        Me.lblFrota.TabIndex = 58
        Me.lblFrota.Text = "Frota"
        Me.lblFrota.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlaca
        '
        Me.lblPlaca.Location = New System.Drawing.Point(8, 8)
        Me.lblPlaca.Name = "lblPlaca"
        Me.lblPlaca.Size = New System.Drawing.Size(100, 14)
        Me.lblPlaca.TabIndex = 57
        Me.lblPlaca.Text = "Placa"
        Me.lblPlaca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFrota
        '
        Me.txtFrota.EnterMoveNextControl = True
        Me.txtFrota.Location = New System.Drawing.Point(8, 76)
        Me.txtFrota.Name = "txtFrota"
        Me.txtFrota.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtFrota.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtFrota.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtFrota.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtFrota.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtFrota.Properties.MaxLength = 100
        Me.txtFrota.Size = New System.Drawing.Size(264, 22)
        Me.txtFrota.TabIndex = 1
        '
        'txtPlaca
        '
        Me.txtPlaca.EditValue = ""
        Me.txtPlaca.Enabled = False
        Me.txtPlaca.EnterMoveNextControl = True
        Me.txtPlaca.Location = New System.Drawing.Point(8, 28)
        Me.txtPlaca.Name = "txtPlaca"
        Me.txtPlaca.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtPlaca.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtPlaca.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtPlaca.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtPlaca.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtPlaca.Properties.ReadOnly = True
        Me.txtPlaca.Size = New System.Drawing.Size(264, 22)
        Me.txtPlaca.TabIndex = 0
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(280, 0)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 563)
        Me.pnlSeparador.TabIndex = 56
        '
        'pnlSemUso
        '
        Me.pnlSemUso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlSemUso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSemUso.Location = New System.Drawing.Point(284, 0)
        Me.pnlSemUso.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSemUso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSemUso.Name = "pnlSemUso"
        Me.pnlSemUso.Size = New System.Drawing.Size(680, 563)
        Me.pnlSemUso.TabIndex = 1
        '
        'DsCadVeiculoGridPrincipal
        '
        Me.DsCadVeiculoGridPrincipal.DataSetName = "dsCadVeiculoGridPrincipal"
        Me.DsCadVeiculoGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroVeiculoRetornaGridBindingSource
        '
        Me.QryDalredexCadastroVeiculoRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_Veiculo_RetornaGrid"
        Me.QryDalredexCadastroVeiculoRetornaGridBindingSource.DataSource = Me.DsCadVeiculoGridPrincipal
        '
        'Qry_Dalredex_Cadastro_Veiculo_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Veiculo_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 3
        '
        'colProprietário
        '
        Me.colProprietário.FieldName = "Proprietário"
        Me.colProprietário.Name = "colProprietário"
        Me.colProprietário.Visible = True
        Me.colProprietário.VisibleIndex = 4
        '
        'colEspelhado
        '
        Me.colEspelhado.FieldName = "Espelhado"
        Me.colEspelhado.Name = "colEspelhado"
        Me.colEspelhado.Visible = True
        Me.colEspelhado.VisibleIndex = 5
        '
        'colFrota
        '
        Me.colFrota.FieldName = "Frota"
        Me.colFrota.Name = "colFrota"
        Me.colFrota.Visible = True
        Me.colFrota.VisibleIndex = 7
        '
        'colPlaca
        '
        Me.colPlaca.FieldName = "Placa"
        Me.colPlaca.Name = "colPlaca"
        Me.colPlaca.Visible = True
        Me.colPlaca.VisibleIndex = 8
        '
        'colMarca
        '
        Me.colMarca.FieldName = "Marca"
        Me.colMarca.Name = "colMarca"
        Me.colMarca.Visible = True
        Me.colMarca.VisibleIndex = 9
        '
        'colModelo
        '
        Me.colModelo.FieldName = "Modelo"
        Me.colModelo.Name = "colModelo"
        Me.colModelo.Visible = True
        Me.colModelo.VisibleIndex = 10
        '
        'colCor
        '
        Me.colCor.FieldName = "Cor"
        Me.colCor.Name = "colCor"
        Me.colCor.Visible = True
        Me.colCor.VisibleIndex = 11
        '
        'colChassi
        '
        Me.colChassi.FieldName = "Chassi"
        Me.colChassi.Name = "colChassi"
        Me.colChassi.Visible = True
        Me.colChassi.VisibleIndex = 12
        '
        'colRenavam
        '
        Me.colRenavam.FieldName = "Renavam"
        Me.colRenavam.Name = "colRenavam"
        Me.colRenavam.Visible = True
        Me.colRenavam.VisibleIndex = 13
        '
        'colAnoFabricação
        '
        Me.colAnoFabricação.FieldName = "Ano Fabricação"
        Me.colAnoFabricação.Name = "colAnoFabricação"
        Me.colAnoFabricação.Visible = True
        Me.colAnoFabricação.VisibleIndex = 14
        '
        'colAnoModelo
        '
        Me.colAnoModelo.FieldName = "Ano Modelo"
        Me.colAnoModelo.Name = "colAnoModelo"
        Me.colAnoModelo.Visible = True
        Me.colAnoModelo.VisibleIndex = 15
        '
        'colStatus
        '
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 16
        '
        'colidEquipamento
        '
        Me.colidEquipamento.Caption = "IdEquipamento"
        Me.colidEquipamento.FieldName = "idEquipamento"
        Me.colidEquipamento.Name = "colidEquipamento"
        '
        'colNumSerie
        '
        Me.colNumSerie.Caption = "N° Série"
        Me.colNumSerie.FieldName = "NumSerie"
        Me.colNumSerie.Name = "colNumSerie"
        Me.colNumSerie.Visible = True
        Me.colNumSerie.VisibleIndex = 19
        '
        'colidSistema
        '
        Me.colidSistema.FieldName = "idSistema"
        Me.colidSistema.Name = "colidSistema"
        '
        'colEquipamento
        '
        Me.colEquipamento.Caption = "Equipamento"
        Me.colEquipamento.FieldName = "Equipamento"
        Me.colEquipamento.Name = "colEquipamento"
        Me.colEquipamento.Visible = True
        Me.colEquipamento.VisibleIndex = 18
        '
        'colOperadora
        '
        Me.colOperadora.Caption = "Operadora"
        Me.colOperadora.FieldName = "Operadora"
        Me.colOperadora.Name = "colOperadora"
        Me.colOperadora.Visible = True
        Me.colOperadora.VisibleIndex = 20
        '
        'colConfiguracao
        '
        Me.colConfiguracao.Caption = "Configuração"
        Me.colConfiguracao.FieldName = "Configuração"
        Me.colConfiguracao.Name = "colConfiguracao"
        Me.colConfiguracao.Visible = True
        Me.colConfiguracao.VisibleIndex = 17
        '
        'colSituacaoFinanc
        '
        Me.colSituacaoFinanc.Caption = "Situação Financeira"
        Me.colSituacaoFinanc.FieldName = "PendenciaFinanc"
        Me.colSituacaoFinanc.Name = "colSituacaoFinanc"
        Me.colSituacaoFinanc.Visible = True
        Me.colSituacaoFinanc.VisibleIndex = 1
        '
        'colProduto
        '
        Me.colProduto.FieldName = "Produto"
        Me.colProduto.Name = "colProduto"
        Me.colProduto.Visible = True
        Me.colProduto.VisibleIndex = 6
        '
        'colVersaoImobilizador
        '
        Me.colVersaoImobilizador.Caption = "Versão Imobilizador"
        Me.colVersaoImobilizador.FieldName = "Versão Imobilizador"
        Me.colVersaoImobilizador.Name = "colVersaoImobilizador"
        Me.colVersaoImobilizador.Visible = True
        Me.colVersaoImobilizador.VisibleIndex = 22
        '
        'colTelefone
        '
        Me.colTelefone.Caption = "Telefone"
        Me.colTelefone.FieldName = "Telefone"
        Me.colTelefone.Name = "colTelefone"
        Me.colTelefone.Visible = True
        Me.colTelefone.VisibleIndex = 21
        '
        'colSegmento
        '
        Me.colSegmento.Caption = "Segmento"
        Me.colSegmento.FieldName = "Segmento"
        Me.colSegmento.Name = "colSegmento"
        Me.colSegmento.Visible = True
        Me.colSegmento.VisibleIndex = 2
        '
        'frmVeiculo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmVeiculo"
        Me.Text = "Cadastro de Veículos"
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
        CType(Me.pnlDadoVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDadoVeiculo.ResumeLayout(False)
        CType(Me.txtConfiguracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEquipamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOperadora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdEquipamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlaca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadVeiculoGridPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroVeiculoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlDadoVeiculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFrota As Label
    Friend WithEvents lblPlaca As Label
    Friend WithEvents txtFrota As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPlaca As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlSemUso As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparador As Panel
    Friend WithEvents QryDalredexCadastroVeiculoRetornaGridBindingSource As BindingSource
    Friend WithEvents DsCadVeiculoGridPrincipal As dsCadVeiculoGridPrincipal
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProprietário As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEspelhado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFrota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlaca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMarca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChassi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRenavam As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAnoFabricação As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAnoModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidEquipamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Qry_Dalredex_Cadastro_Veiculo_RetornaGridTableAdapter As dsCadVeiculoGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Veiculo_RetornaGridTableAdapter
    Friend WithEvents lblNumSerie As Label
    Friend WithEvents txtNumSerie As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblIdEquipamento As Label
    Friend WithEvents txtIdEquipamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colEquipamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOperadora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblEquipamento As Label
    Friend WithEvents txtEquipamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOperadora As Label
    Friend WithEvents txtOperadora As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblConfiguracao As Label
    Friend WithEvents txtConfiguracao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colConfiguracao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSituacaoFinanc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVersaoImobilizador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSegmento As DevExpress.XtraGrid.Columns.GridColumn
End Class
