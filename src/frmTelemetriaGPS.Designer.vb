<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTelemetriaGPS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTelemetriaGPS))
        Me.VelocidadeSeco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VelocidadeChuva = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AceleracaoBrusca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FreadaBrusca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlDadoVeiculo = New DevExpress.XtraEditors.PanelControl()
        Me.txtToleranciaChuva = New DevExpress.XtraEditors.TextEdit()
        Me.lblToleranciaChuva = New System.Windows.Forms.Label()
        Me.txtToleranciaSeco = New DevExpress.XtraEditors.TextEdit()
        Me.lblToleranciaSeco = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblVeiculo = New System.Windows.Forms.Label()
        Me.cmbVeiculo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblVelocidadeSeco = New System.Windows.Forms.Label()
        Me.lblOdometro = New System.Windows.Forms.Label()
        Me.txtVelocidadeChuva = New DevExpress.XtraEditors.TextEdit()
        Me.txtOdometro = New DevExpress.XtraEditors.TextEdit()
        Me.lblFreadaBrusca = New System.Windows.Forms.Label()
        Me.txtFreadaBrusca = New DevExpress.XtraEditors.TextEdit()
        Me.lblAceleracaoBrusca = New System.Windows.Forms.Label()
        Me.lblVelocidadeChuva = New System.Windows.Forms.Label()
        Me.txtAceleracaoBrusca = New DevExpress.XtraEditors.TextEdit()
        Me.txtVelocidadeSeco = New DevExpress.XtraEditors.TextEdit()
        Me.Placa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.idCalcTelemetria = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOdômetro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSemUso = New DevExpress.XtraEditors.PanelControl()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.ToleranciaSeco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToleranciaChuva = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DsCadTelemetriaGPS = New Dalredex.dsCadTelemetriaGPS()
        Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter = New Dalredex.dsCadTelemetriaGPSTableAdapters.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter()
        Me.colModelo = New DevExpress.XtraGrid.Columns.GridColumn()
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
        CType(Me.txtToleranciaChuva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtToleranciaSeco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVelocidadeChuva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdometro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreadaBrusca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAceleracaoBrusca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVelocidadeSeco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadTelemetriaGPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnlLogo
        '
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Empresa Modelo")
        '
        'pnlLogo2
        '
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da Empresa Modelo")
        '
        'cmdAtualizar
        '
        CType(Me.cmdAtualizar.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdAtualizar.ImageOptions.Image"), System.Drawing.Image)
        '
        'cmdNovoRegistro
        '
        CType(Me.cmdNovoRegistro.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdNovoRegistro.ImageOptions.Image"), System.Drawing.Image)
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
        Me.pnlContainerDados.Size = New System.Drawing.Size(964, 563)
        '
        'grpDadosCadastro
        '
        Me.grpDadosCadastro.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grpDadosCadastro.Appearance.Options.UseBackColor = True
        Me.grpDadosCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpDadosCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpDadosCadastro.Size = New System.Drawing.Size(976, 623)
        Me.grpDadosCadastro.Text = "Cadastro Parametros "
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.VelocidadeSeco, Me.VelocidadeChuva, Me.AceleracaoBrusca, Me.FreadaBrusca, Me.Placa, Me.colOdômetro, Me.ToleranciaSeco, Me.ToleranciaChuva, Me.idCalcTelemetria, Me.colModelo})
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
        Me.grdRegistro.OptionsView.ShowAutoFilterRow = True
        Me.grdRegistro.OptionsView.ShowFooter = True
        Me.grdRegistro.OptionsView.ShowGroupedColumns = True
        Me.grdRegistro.OptionsView.ShowIndicator = False
        '
        'Editar
        '
        Me.Editar.Width = 135
        '
        'btnEditar
        '
        Me.btnEditar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnEditar.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'Excluir
        '
        Me.Excluir.Width = 135
        '
        'btnExcluir
        '
        Me.btnExcluir.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnExcluir.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'cmdCopiarCadastro
        '
        CType(Me.cmdCopiarCadastro.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdCopiarCadastro.ImageOptions.Image"), System.Drawing.Image)
        '
        'VelocidadeSeco
        '
        Me.VelocidadeSeco.AppearanceCell.Options.UseTextOptions = True
        Me.VelocidadeSeco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.VelocidadeSeco.AppearanceHeader.Options.UseTextOptions = True
        Me.VelocidadeSeco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.VelocidadeSeco.Caption = "Velocidade Seco (km/h)"
        Me.VelocidadeSeco.FieldName = "VelocidadeSeco"
        Me.VelocidadeSeco.Name = "VelocidadeSeco"
        Me.VelocidadeSeco.Visible = True
        Me.VelocidadeSeco.VisibleIndex = 3
        Me.VelocidadeSeco.Width = 200
        '
        'VelocidadeChuva
        '
        Me.VelocidadeChuva.AppearanceCell.Options.UseTextOptions = True
        Me.VelocidadeChuva.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.VelocidadeChuva.AppearanceHeader.Options.UseTextOptions = True
        Me.VelocidadeChuva.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.VelocidadeChuva.Caption = "Velocidade Chuva (km/h)"
        Me.VelocidadeChuva.FieldName = "VelocidadeChuva"
        Me.VelocidadeChuva.Name = "VelocidadeChuva"
        Me.VelocidadeChuva.Visible = True
        Me.VelocidadeChuva.VisibleIndex = 5
        Me.VelocidadeChuva.Width = 105
        '
        'AceleracaoBrusca
        '
        Me.AceleracaoBrusca.AppearanceCell.Options.UseTextOptions = True
        Me.AceleracaoBrusca.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AceleracaoBrusca.AppearanceHeader.Options.UseTextOptions = True
        Me.AceleracaoBrusca.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AceleracaoBrusca.Caption = "Aceleração Brusca (km/h/s)"
        Me.AceleracaoBrusca.FieldName = "AceleracaoBrusca"
        Me.AceleracaoBrusca.Name = "AceleracaoBrusca"
        Me.AceleracaoBrusca.Visible = True
        Me.AceleracaoBrusca.VisibleIndex = 7
        Me.AceleracaoBrusca.Width = 105
        '
        'FreadaBrusca
        '
        Me.FreadaBrusca.AppearanceCell.Options.UseTextOptions = True
        Me.FreadaBrusca.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FreadaBrusca.AppearanceHeader.Options.UseTextOptions = True
        Me.FreadaBrusca.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FreadaBrusca.Caption = "Freada Brusca (km/h/s)"
        Me.FreadaBrusca.FieldName = "FreadaBrusca"
        Me.FreadaBrusca.Name = "FreadaBrusca"
        Me.FreadaBrusca.Visible = True
        Me.FreadaBrusca.VisibleIndex = 8
        Me.FreadaBrusca.Width = 106
        '
        'pnlDadoVeiculo
        '
        Me.pnlDadoVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDadoVeiculo.Controls.Add(Me.txtToleranciaChuva)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblToleranciaChuva)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtToleranciaSeco)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblToleranciaSeco)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblCliente)
        Me.pnlDadoVeiculo.Controls.Add(Me.cmbCliente)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblVeiculo)
        Me.pnlDadoVeiculo.Controls.Add(Me.cmbVeiculo)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblVelocidadeSeco)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblOdometro)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtVelocidadeChuva)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtOdometro)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblFreadaBrusca)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtFreadaBrusca)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblAceleracaoBrusca)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblVelocidadeChuva)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtAceleracaoBrusca)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtVelocidadeSeco)
        Me.pnlDadoVeiculo.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDadoVeiculo.Location = New System.Drawing.Point(0, 0)
        Me.pnlDadoVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDadoVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDadoVeiculo.Name = "pnlDadoVeiculo"
        Me.pnlDadoVeiculo.Size = New System.Drawing.Size(280, 563)
        Me.pnlDadoVeiculo.TabIndex = 0
        '
        'txtToleranciaChuva
        '
        Me.txtToleranciaChuva.EnterMoveNextControl = True
        Me.txtToleranciaChuva.Location = New System.Drawing.Point(8, 312)
        Me.txtToleranciaChuva.Name = "txtToleranciaChuva"
        Me.txtToleranciaChuva.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtToleranciaChuva.Properties.Appearance.Options.UseBackColor = True
        Me.txtToleranciaChuva.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtToleranciaChuva.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtToleranciaChuva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtToleranciaChuva.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtToleranciaChuva.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtToleranciaChuva.Size = New System.Drawing.Size(264, 22)
        Me.txtToleranciaChuva.TabIndex = 6
        '
        'lblToleranciaChuva
        '
        Me.lblToleranciaChuva.AutoSize = True
        Me.lblToleranciaChuva.Location = New System.Drawing.Point(8, 292)
        Me.lblToleranciaChuva.Name = "lblToleranciaChuva"
        Me.lblToleranciaChuva.Size = New System.Drawing.Size(137, 13)
        Me.lblToleranciaChuva.TabIndex = 87
        Me.lblToleranciaChuva.Text = "Tolerância na Chuva (seg.)"
        '
        'txtToleranciaSeco
        '
        Me.txtToleranciaSeco.EnterMoveNextControl = True
        Me.txtToleranciaSeco.Location = New System.Drawing.Point(8, 220)
        Me.txtToleranciaSeco.Name = "txtToleranciaSeco"
        Me.txtToleranciaSeco.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtToleranciaSeco.Properties.Appearance.Options.UseBackColor = True
        Me.txtToleranciaSeco.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtToleranciaSeco.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtToleranciaSeco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtToleranciaSeco.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtToleranciaSeco.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtToleranciaSeco.Size = New System.Drawing.Size(264, 22)
        Me.txtToleranciaSeco.TabIndex = 4
        '
        'lblToleranciaSeco
        '
        Me.lblToleranciaSeco.AutoSize = True
        Me.lblToleranciaSeco.Location = New System.Drawing.Point(8, 200)
        Me.lblToleranciaSeco.Name = "lblToleranciaSeco"
        Me.lblToleranciaSeco.Size = New System.Drawing.Size(129, 13)
        Me.lblToleranciaSeco.TabIndex = 85
        Me.lblToleranciaSeco.Text = "Tolerância no Seco (seg.)"
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(8, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(140, 14)
        Me.lblCliente.TabIndex = 84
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
        'lblVeiculo
        '
        Me.lblVeiculo.Location = New System.Drawing.Point(8, 56)
        Me.lblVeiculo.Name = "lblVeiculo"
        Me.lblVeiculo.Size = New System.Drawing.Size(140, 14)
        Me.lblVeiculo.TabIndex = 82
        Me.lblVeiculo.Text = "Veiculo"
        Me.lblVeiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbVeiculo
        '
        Me.cmbVeiculo.EnterMoveNextControl = True
        Me.cmbVeiculo.Location = New System.Drawing.Point(8, 76)
        Me.cmbVeiculo.Name = "cmbVeiculo"
        Me.cmbVeiculo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbVeiculo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbVeiculo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbVeiculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVeiculo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbVeiculo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbVeiculo.Properties.NullText = "-"
        Me.cmbVeiculo.Size = New System.Drawing.Size(264, 22)
        Me.cmbVeiculo.TabIndex = 1
        '
        'lblVelocidadeSeco
        '
        Me.lblVelocidadeSeco.AutoSize = True
        Me.lblVelocidadeSeco.Location = New System.Drawing.Point(8, 152)
        Me.lblVelocidadeSeco.Name = "lblVelocidadeSeco"
        Me.lblVelocidadeSeco.Size = New System.Drawing.Size(133, 13)
        Me.lblVelocidadeSeco.TabIndex = 68
        Me.lblVelocidadeSeco.Text = "Velocidade no Seco (km/h)"
        '
        'lblOdometro
        '
        Me.lblOdometro.AutoSize = True
        Me.lblOdometro.Location = New System.Drawing.Point(8, 104)
        Me.lblOdometro.Name = "lblOdometro"
        Me.lblOdometro.Size = New System.Drawing.Size(79, 13)
        Me.lblOdometro.TabIndex = 67
        Me.lblOdometro.Text = "Odômetro (km)"
        '
        'txtVelocidadeChuva
        '
        Me.txtVelocidadeChuva.EnterMoveNextControl = True
        Me.txtVelocidadeChuva.Location = New System.Drawing.Point(8, 264)
        Me.txtVelocidadeChuva.Name = "txtVelocidadeChuva"
        Me.txtVelocidadeChuva.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtVelocidadeChuva.Properties.Appearance.Options.UseBackColor = True
        Me.txtVelocidadeChuva.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtVelocidadeChuva.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtVelocidadeChuva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtVelocidadeChuva.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtVelocidadeChuva.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtVelocidadeChuva.Size = New System.Drawing.Size(264, 22)
        Me.txtVelocidadeChuva.TabIndex = 5
        '
        'txtOdometro
        '
        Me.txtOdometro.EnterMoveNextControl = True
        Me.txtOdometro.Location = New System.Drawing.Point(8, 124)
        Me.txtOdometro.Name = "txtOdometro"
        Me.txtOdometro.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtOdometro.Properties.Appearance.Options.UseBackColor = True
        Me.txtOdometro.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtOdometro.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtOdometro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtOdometro.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtOdometro.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtOdometro.Size = New System.Drawing.Size(264, 22)
        Me.txtOdometro.TabIndex = 2
        '
        'lblFreadaBrusca
        '
        Me.lblFreadaBrusca.AutoSize = True
        Me.lblFreadaBrusca.Location = New System.Drawing.Point(12, 388)
        Me.lblFreadaBrusca.Name = "lblFreadaBrusca"
        Me.lblFreadaBrusca.Size = New System.Drawing.Size(119, 13)
        Me.lblFreadaBrusca.TabIndex = 64
        Me.lblFreadaBrusca.Text = "Freada Brusca (km/h/s)"
        '
        'txtFreadaBrusca
        '
        Me.txtFreadaBrusca.EnterMoveNextControl = True
        Me.txtFreadaBrusca.Location = New System.Drawing.Point(8, 408)
        Me.txtFreadaBrusca.Name = "txtFreadaBrusca"
        Me.txtFreadaBrusca.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtFreadaBrusca.Properties.Appearance.Options.UseBackColor = True
        Me.txtFreadaBrusca.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtFreadaBrusca.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtFreadaBrusca.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtFreadaBrusca.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtFreadaBrusca.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtFreadaBrusca.Size = New System.Drawing.Size(264, 22)
        Me.txtFreadaBrusca.TabIndex = 8
        '
        'lblAceleracaoBrusca
        '
        Me.lblAceleracaoBrusca.AutoSize = True
        Me.lblAceleracaoBrusca.Location = New System.Drawing.Point(8, 340)
        Me.lblAceleracaoBrusca.Name = "lblAceleracaoBrusca"
        Me.lblAceleracaoBrusca.Size = New System.Drawing.Size(138, 13)
        Me.lblAceleracaoBrusca.TabIndex = 62
        Me.lblAceleracaoBrusca.Text = "Aceleração Brusca (km/h/s)"
        '
        'lblVelocidadeChuva
        '
        Me.lblVelocidadeChuva.AutoSize = True
        Me.lblVelocidadeChuva.Location = New System.Drawing.Point(8, 248)
        Me.lblVelocidadeChuva.Name = "lblVelocidadeChuva"
        Me.lblVelocidadeChuva.Size = New System.Drawing.Size(126, 13)
        Me.lblVelocidadeChuva.TabIndex = 61
        Me.lblVelocidadeChuva.Text = "Velocidade Chuva (km/h)"
        '
        'txtAceleracaoBrusca
        '
        Me.txtAceleracaoBrusca.EnterMoveNextControl = True
        Me.txtAceleracaoBrusca.Location = New System.Drawing.Point(8, 360)
        Me.txtAceleracaoBrusca.Name = "txtAceleracaoBrusca"
        Me.txtAceleracaoBrusca.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtAceleracaoBrusca.Properties.Appearance.Options.UseBackColor = True
        Me.txtAceleracaoBrusca.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtAceleracaoBrusca.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtAceleracaoBrusca.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtAceleracaoBrusca.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtAceleracaoBrusca.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtAceleracaoBrusca.Size = New System.Drawing.Size(264, 22)
        Me.txtAceleracaoBrusca.TabIndex = 7
        '
        'txtVelocidadeSeco
        '
        Me.txtVelocidadeSeco.EnterMoveNextControl = True
        Me.txtVelocidadeSeco.Location = New System.Drawing.Point(8, 172)
        Me.txtVelocidadeSeco.Name = "txtVelocidadeSeco"
        Me.txtVelocidadeSeco.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtVelocidadeSeco.Properties.Appearance.Options.UseBackColor = True
        Me.txtVelocidadeSeco.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtVelocidadeSeco.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtVelocidadeSeco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtVelocidadeSeco.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtVelocidadeSeco.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtVelocidadeSeco.Size = New System.Drawing.Size(264, 22)
        Me.txtVelocidadeSeco.TabIndex = 3
        '
        'Placa
        '
        Me.Placa.AppearanceCell.Options.UseTextOptions = True
        Me.Placa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Placa.AppearanceHeader.Options.UseTextOptions = True
        Me.Placa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Placa.Caption = "Placa"
        Me.Placa.FieldName = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.Visible = True
        Me.Placa.VisibleIndex = 2
        Me.Placa.Width = 62
        '
        'idCalcTelemetria
        '
        Me.idCalcTelemetria.Caption = "idCalcTelemetria"
        Me.idCalcTelemetria.FieldName = "idCalcTelemetria"
        Me.idCalcTelemetria.Name = "idCalcTelemetria"
        '
        'colOdômetro
        '
        Me.colOdômetro.FieldName = "Odômetro"
        Me.colOdômetro.Name = "colOdômetro"
        Me.colOdômetro.Visible = True
        Me.colOdômetro.VisibleIndex = 9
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
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(280, 0)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 563)
        Me.pnlSeparador.TabIndex = 61
        '
        'ToleranciaSeco
        '
        Me.ToleranciaSeco.AppearanceCell.Options.UseTextOptions = True
        Me.ToleranciaSeco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ToleranciaSeco.Caption = "Tolerância Seco (seg.)"
        Me.ToleranciaSeco.FieldName = "ToleranciaSeco"
        Me.ToleranciaSeco.Name = "ToleranciaSeco"
        Me.ToleranciaSeco.Visible = True
        Me.ToleranciaSeco.VisibleIndex = 4
        '
        'ToleranciaChuva
        '
        Me.ToleranciaChuva.AppearanceCell.Options.UseTextOptions = True
        Me.ToleranciaChuva.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ToleranciaChuva.Caption = "Tolerância Chuva (seg.)"
        Me.ToleranciaChuva.FieldName = "ToleranciaChuva"
        Me.ToleranciaChuva.Name = "ToleranciaChuva"
        Me.ToleranciaChuva.Visible = True
        Me.ToleranciaChuva.VisibleIndex = 6
        '
        'DsCadTelemetriaGPS
        '
        Me.DsCadTelemetriaGPS.DataSetName = "dsCadTelemetriaGPS"
        Me.DsCadTelemetriaGPS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource
        '
        Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid"
        Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource.DataSource = Me.DsCadTelemetriaGPS
        '
        'Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'colModelo
        '
        Me.colModelo.FieldName = "Modelo"
        Me.colModelo.Name = "colModelo"
        '
        'frmTelemetriaGPS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmTelemetriaGPS"
        Me.Text = "Telemetria GPS"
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
        Me.pnlDadoVeiculo.PerformLayout()
        CType(Me.txtToleranciaChuva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtToleranciaSeco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVelocidadeChuva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdometro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreadaBrusca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAceleracaoBrusca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVelocidadeSeco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadTelemetriaGPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VelocidadeSeco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VelocidadeChuva As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AceleracaoBrusca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FreadaBrusca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlDadoVeiculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblVelocidadeSeco As System.Windows.Forms.Label
    Friend WithEvents lblOdometro As System.Windows.Forms.Label
    Friend WithEvents txtVelocidadeChuva As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOdometro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFreadaBrusca As System.Windows.Forms.Label
    Friend WithEvents txtFreadaBrusca As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAceleracaoBrusca As System.Windows.Forms.Label
    Friend WithEvents lblVelocidadeChuva As System.Windows.Forms.Label
    Friend WithEvents txtAceleracaoBrusca As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVelocidadeSeco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblVeiculo As System.Windows.Forms.Label
    Friend WithEvents cmbVeiculo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Placa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents idCalcTelemetria As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOdômetro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents pnlSemUso As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparador As System.Windows.Forms.Panel
    Friend WithEvents txtToleranciaChuva As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblToleranciaChuva As System.Windows.Forms.Label
    Friend WithEvents txtToleranciaSeco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblToleranciaSeco As System.Windows.Forms.Label
    Friend WithEvents ToleranciaSeco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToleranciaChuva As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadTelemetriaGPS As dsCadTelemetriaGPS
    Friend WithEvents Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter As Dalredex.dsCadTelemetriaGPSTableAdapters.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter
    Friend WithEvents colModelo As DevExpress.XtraGrid.Columns.GridColumn
End Class
