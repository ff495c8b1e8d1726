Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim AlertButton1 As DevExpress.XtraBars.Alerter.AlertButton = New DevExpress.XtraBars.Alerter.AlertButton()
        Dim AlertButton2 As DevExpress.XtraBars.Alerter.AlertButton = New DevExpress.XtraBars.Alerter.AlertButton()
        '
        'pnlConjuntoGridDashboardPrivivioCarregandoProdutor
        '
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.Size = New System.Drawing.Size(295, 110)
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.TabIndex = 0
        '
        'pnlBordaGridDashboardPrivivioCarregandoProdutor
        '
        Me.pnlBordaGridDashboardPrivivioCarregandoProdutor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridDashboardPrivivioCarregandoProdutor.Controls.Add(Me.grdGridDashboardPrivivioCarregandoProdutor)
        Me.pnlBordaGridDashboardPrivivioCarregandoProdutor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridDashboardPrivivioCarregandoProdutor.Location = New System.Drawing.Point(0, 27)
        Me.pnlBordaGridDashboardPrivivioCarregandoProdutor.Name = "pnlBordaGridDashboardPrivivioCarregandoProdutor"
        Me.pnlBordaGridDashboardPrivivioCarregandoProdutor.Size = New System.Drawing.Size(295, 79)
        Me.pnlBordaGridDashboardPrivivioCarregandoProdutor.TabIndex = 2
        '
        'grdGridDashboardPrivivioCarregandoProdutor
        '
        Me.grdGridDashboardPrivivioCarregandoProdutor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridDashboardPrivivioCarregandoProdutor.Location = New System.Drawing.Point(2, 2)
        Me.grdGridDashboardPrivivioCarregandoProdutor.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridDashboardPrivivioCarregandoProdutor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridDashboardPrivivioCarregandoProdutor.MainView = Me.grdViewDashboardPrivivioCarregandoProdutor
        Me.grdGridDashboardPrivivioCarregandoProdutor.Name = "grdGridDashboardPrivivioCarregandoProdutor"
        Me.grdGridDashboardPrivivioCarregandoProdutor.Size = New System.Drawing.Size(291, 75)
        Me.grdGridDashboardPrivivioCarregandoProdutor.TabIndex = 0
        Me.grdGridDashboardPrivivioCarregandoProdutor.TabStop = False
        Me.grdGridDashboardPrivivioCarregandoProdutor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDashboardPrivivioCarregandoProdutor})
        '
        'grdViewDashboardPrivivioCarregandoProdutor
        '
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.FocusedCell.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.SelectedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioCarregandoProdutor.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewDashboardPrivivioCarregandoProdutor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Faixa Amarela"
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue1.Expression = "[FlagCor] = 1"
        FormatConditionRuleValue1.PredefinedName = "Yellow Fill, Yellow Text"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Name = "Faixa Vermelha"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue2.Expression = "[FlagCor] = 2"
        FormatConditionRuleValue2.PredefinedName = "Red Fill, Red Text"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.grdViewDashboardPrivivioCarregandoProdutor.FormatRules.Add(GridFormatRule1)
        Me.grdViewDashboardPrivivioCarregandoProdutor.FormatRules.Add(GridFormatRule2)
        Me.grdViewDashboardPrivivioCarregandoProdutor.GridControl = Me.grdGridDashboardPrivivioCarregandoProdutor
        Me.grdViewDashboardPrivivioCarregandoProdutor.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewDashboardPrivivioCarregandoProdutor.Name = "grdViewDashboardPrivivioCarregandoProdutor"
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsBehavior.Editable = False
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsBehavior.ReadOnly = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsCustomization.AllowFilter = False
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsMenu.EnableColumnMenu = False
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsMenu.EnableFooterMenu = False
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsPrint.AutoWidth = False
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsPrint.PrintFooter = False
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsView.ShowGroupedColumns = True
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsView.ShowGroupPanel = False
        Me.grdViewDashboardPrivivioCarregandoProdutor.OptionsView.ShowIndicator = False
        '
        'pnlSeparadorDashboardPrivivioCarregandoProdutor
        '
        Me.pnlSeparadorDashboardPrivivioCarregandoProdutor.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparadorDashboardPrivivioCarregandoProdutor.Location = New System.Drawing.Point(0, 23)
        Me.pnlSeparadorDashboardPrivivioCarregandoProdutor.Name = "pnlSeparadorDashboardPrivivioCarregandoProdutor"
        Me.pnlSeparadorDashboardPrivivioCarregandoProdutor.Size = New System.Drawing.Size(295, 4)
        Me.pnlSeparadorDashboardPrivivioCarregandoProdutor.TabIndex = 1
        '
        'lblCarregando
        '
        Me.lblCarregando.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCarregando.Appearance.Options.UseFont = True
        Me.lblCarregando.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCarregando.Location = New System.Drawing.Point(0, 4)
        Me.lblCarregando.Name = "lblCarregando"
        Me.lblCarregando.Size = New System.Drawing.Size(232, 19)
        Me.lblCarregando.TabIndex = 0
        Me.lblCarregando.Text = "000 Carregando no Produtor"
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Controls.Add(Me.lblNovaVersao)
        Me.pnlBotoes.Controls.Add(Me.pnlFiltroVeiculoGrid)
        Me.pnlBotoes.Controls.Add(Me.pnlNotificacao)
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 0)
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Padding = New System.Windows.Forms.Padding(58, 4, 0, 4)
        Me.pnlBotoes.Size = New System.Drawing.Size(984, 32)
        Me.pnlBotoes.TabIndex = 8
        '
        'lblNovaVersao
        '
        Me.lblNovaVersao.Appearance.BackColor = System.Drawing.Color.Gold
        Me.lblNovaVersao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNovaVersao.Appearance.BorderColor = System.Drawing.Color.DarkOrange
        Me.lblNovaVersao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNovaVersao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.lblNovaVersao.Appearance.Image = My.Resources.Resources.publish_16x16
        Me.lblNovaVersao.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNovaVersao.Appearance.Options.UseBackColor = True
        Me.lblNovaVersao.Appearance.Options.UseBorderColor = True
        Me.lblNovaVersao.Appearance.Options.UseFont = True
        Me.lblNovaVersao.Appearance.Options.UseForeColor = True
        Me.lblNovaVersao.Appearance.Options.UseImage = True
        Me.lblNovaVersao.Appearance.Options.UseImageAlign = True
        Me.lblNovaVersao.Appearance.Options.UseTextOptions = True
        Me.lblNovaVersao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblNovaVersao.AutoEllipsis = True
        Me.lblNovaVersao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNovaVersao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNovaVersao.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNovaVersao.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNovaVersao.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblNovaVersao.ImageOptions.Image = My.Resources.Resources.publish_16x16
        Me.lblNovaVersao.Location = New System.Drawing.Point(58, 4)
        Me.lblNovaVersao.Name = "lblNovaVersao"
        Me.lblNovaVersao.Size = New System.Drawing.Size(158, 24)
        Me.lblNovaVersao.TabIndex = 7
        Me.lblNovaVersao.Text = "Nova Versão Disponível"
        Me.lblNovaVersao.Visible = False
        '
        'pnlFiltroVeiculoGrid
        '
        Me.pnlFiltroVeiculoGrid.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlFiltroVeiculoGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFiltroVeiculoGrid.Controls.Add(Me.pnlDashboard)
        Me.pnlFiltroVeiculoGrid.Controls.Add(Me.pnlMostraGridMapa)
        Me.pnlFiltroVeiculoGrid.Controls.Add(Me.pnlMostraMapa)
        Me.pnlFiltroVeiculoGrid.Controls.Add(Me.pnlMostraGrid)
        Me.pnlFiltroVeiculoGrid.Location = New System.Drawing.Point(450, 4)
        Me.pnlFiltroVeiculoGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltroVeiculoGrid.Name = "pnlFiltroVeiculoGrid"
        Me.pnlFiltroVeiculoGrid.Size = New System.Drawing.Size(84, 24)
        Me.pnlFiltroVeiculoGrid.TabIndex = 5
        '
        'pnlDashboard
        '
        Me.pnlDashboard.BackColor = System.Drawing.Color.Transparent
        Me.pnlDashboard.BackgroundImage = My.Resources.Resources.Dashboard
        Me.pnlDashboard.Enabled = False
        Me.pnlDashboard.Location = New System.Drawing.Point(64, 4)
        Me.pnlDashboard.Name = "pnlDashboard"
        Me.pnlDashboard.Size = New System.Drawing.Size(16, 16)
        Me.pnlDashboard.TabIndex = 3
        Me.ttpPrincipal.SetToolTip(Me.pnlDashboard, "Visualização - Dashboard")
        '
        'pnlMostraGridMapa
        '
        Me.pnlMostraGridMapa.BackgroundImage = My.Resources.Resources.Grid_Mapa
        Me.pnlMostraGridMapa.Location = New System.Drawing.Point(24, 4)
        Me.pnlMostraGridMapa.Name = "pnlMostraGridMapa"
        Me.pnlMostraGridMapa.Size = New System.Drawing.Size(16, 16)
        Me.pnlMostraGridMapa.TabIndex = 1
        Me.ttpPrincipal.SetToolTip(Me.pnlMostraGridMapa, "Visualização - Grid + Mapa")
        '
        'pnlMostraMapa
        '
        Me.pnlMostraMapa.BackgroundImage = My.Resources.Resources.Mapa
        Me.pnlMostraMapa.Location = New System.Drawing.Point(44, 4)
        Me.pnlMostraMapa.Name = "pnlMostraMapa"
        Me.pnlMostraMapa.Size = New System.Drawing.Size(16, 16)
        Me.pnlMostraMapa.TabIndex = 2
        Me.ttpPrincipal.SetToolTip(Me.pnlMostraMapa, "Visualização - Apenas Mapa")
        '
        'pnlMostraGrid
        '
        Me.pnlMostraGrid.BackColor = System.Drawing.Color.Transparent
        Me.pnlMostraGrid.BackgroundImage = My.Resources.Resources.Grid
        Me.pnlMostraGrid.Location = New System.Drawing.Point(4, 4)
        Me.pnlMostraGrid.Name = "pnlMostraGrid"
        Me.pnlMostraGrid.Size = New System.Drawing.Size(16, 16)
        Me.pnlMostraGrid.TabIndex = 0
        Me.ttpPrincipal.SetToolTip(Me.pnlMostraGrid, "Visualização - Apenas Grid")
        '
        'pnlNotificacao
        '
        Me.pnlNotificacao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNotificacao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlNotificacao.Controls.Add(Me.picMensagem)
        Me.pnlNotificacao.Controls.Add(Me.picAlerta)
        Me.pnlNotificacao.Controls.Add(Me.lblQtdeAlerta)
        Me.pnlNotificacao.Controls.Add(Me.lblQtdeMensagem)
        Me.pnlNotificacao.Location = New System.Drawing.Point(748, 4)
        Me.pnlNotificacao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlNotificacao.Name = "pnlNotificacao"
        Me.pnlNotificacao.Size = New System.Drawing.Size(232, 24)
        Me.pnlNotificacao.TabIndex = 6
        '
        'picMensagem
        '
        Me.picMensagem.BackColor = System.Drawing.Color.Transparent
        Me.picMensagem.BackgroundImage = My.Resources.Resources.Sem_Mensagem
        Me.picMensagem.ErrorImage = Nothing
        Me.picMensagem.InitialImage = Nothing
        Me.picMensagem.Location = New System.Drawing.Point(108, 4)
        Me.picMensagem.Name = "picMensagem"
        Me.picMensagem.Size = New System.Drawing.Size(16, 16)
        Me.picMensagem.TabIndex = 20
        Me.picMensagem.TabStop = False
        '
        'picAlerta
        '
        Me.picAlerta.BackColor = System.Drawing.Color.Transparent
        Me.picAlerta.BackgroundImage = My.Resources.Resources.Alerta_Desligado
        Me.picAlerta.ErrorImage = Nothing
        Me.picAlerta.InitialImage = Nothing
        Me.picAlerta.Location = New System.Drawing.Point(6, 4)
        Me.picAlerta.Name = "picAlerta"
        Me.picAlerta.Size = New System.Drawing.Size(16, 16)
        Me.picAlerta.TabIndex = 19
        Me.picAlerta.TabStop = False
        '
        'lblQtdeAlerta
        '
        Me.lblQtdeAlerta.BackColor = System.Drawing.Color.Transparent
        Me.lblQtdeAlerta.Location = New System.Drawing.Point(26, 4)
        Me.lblQtdeAlerta.Name = "lblQtdeAlerta"
        Me.lblQtdeAlerta.Size = New System.Drawing.Size(78, 16)
        Me.lblQtdeAlerta.TabIndex = 1
        Me.lblQtdeAlerta.Text = "Alertas: 00000"
        Me.lblQtdeAlerta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQtdeMensagem
        '
        Me.lblQtdeMensagem.BackColor = System.Drawing.Color.Transparent
        Me.lblQtdeMensagem.Location = New System.Drawing.Point(128, 4)
        Me.lblQtdeMensagem.Name = "lblQtdeMensagem"
        Me.lblQtdeMensagem.Size = New System.Drawing.Size(98, 16)
        Me.lblQtdeMensagem.TabIndex = 3
        Me.lblQtdeMensagem.Text = "Mensagens: 00000"
        Me.lblQtdeMensagem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuPrincipal
        '
        Me.mnuPrincipal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.mnuPrincipal.Dock = System.Windows.Forms.DockStyle.None
        Me.mnuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastroToolStripMenuItem, Me.OperaçãoToolStripMenuItem, Me.ConsultaToolStripMenuItem, Me.RelatórioToolStripMenuItem})
        Me.mnuPrincipal.Location = New System.Drawing.Point(56, 3)
        Me.mnuPrincipal.Name = "mnuPrincipal"
        Me.mnuPrincipal.Size = New System.Drawing.Size(293, 24)
        Me.mnuPrincipal.TabIndex = 5
        Me.mnuPrincipal.Text = "MenuStrip1"
        Me.mnuPrincipal.Visible = False
        '
        'CadastroToolStripMenuItem
        '
        Me.CadastroToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TelemetriaGPSToolStripMenuItem})
        Me.CadastroToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CadastroToolStripMenuItem.ForeColor = System.Drawing.Color.LightGray
        Me.CadastroToolStripMenuItem.Name = "CadastroToolStripMenuItem"
        Me.CadastroToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.CadastroToolStripMenuItem.Text = "Cadastro"
        '
        'TelemetriaGPSToolStripMenuItem
        '
        Me.TelemetriaGPSToolStripMenuItem.Name = "TelemetriaGPSToolStripMenuItem"
        Me.TelemetriaGPSToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.TelemetriaGPSToolStripMenuItem.Text = "Telemetria GPS"
        '
        'OperaçãoToolStripMenuItem
        '
        Me.OperaçãoToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.OperaçãoToolStripMenuItem.ForeColor = System.Drawing.Color.LightGray
        Me.OperaçãoToolStripMenuItem.Name = "OperaçãoToolStripMenuItem"
        Me.OperaçãoToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.OperaçãoToolStripMenuItem.Text = "Operação"
        '
        'ConsultaToolStripMenuItem
        '
        Me.ConsultaToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ConsultaToolStripMenuItem.ForeColor = System.Drawing.Color.LightGray
        Me.ConsultaToolStripMenuItem.Name = "ConsultaToolStripMenuItem"
        Me.ConsultaToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.ConsultaToolStripMenuItem.Text = "Consulta"
        '
        'RelatórioToolStripMenuItem
        '
        Me.RelatórioToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RelatórioToolStripMenuItem.ForeColor = System.Drawing.Color.LightGray
        Me.RelatórioToolStripMenuItem.Name = "RelatórioToolStripMenuItem"
        Me.RelatórioToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.RelatórioToolStripMenuItem.Text = "Relatório"
        '
        'ttpPrincipal
        '
        Me.ttpPrincipal.AutoPopDelay = 15000
        Me.ttpPrincipal.InitialDelay = 1000
        Me.ttpPrincipal.IsBalloon = True
        Me.ttpPrincipal.ReshowDelay = 100
        '
        'altPrincipal
        '
        Me.altPrincipal.AllowHotTrack = False
        Me.altPrincipal.AllowHtmlText = True
        Me.altPrincipal.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.altPrincipal.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.altPrincipal.AppearanceCaption.Options.UseFont = True
        Me.altPrincipal.AppearanceCaption.Options.UseForeColor = True
        Me.altPrincipal.AutoFormDelay = 86400000
        Me.altPrincipal.AutoHeight = True
        AlertButton1.Name = "btnAcessoAlerta"
        AlertButton2.Name = "btnAcessoMensagem"
        AlertButton2.Visible = False
        Me.altPrincipal.Buttons.Add(AlertButton1)
        Me.altPrincipal.Buttons.Add(AlertButton2)
        Me.altPrincipal.FormDisplaySpeed = DevExpress.XtraBars.Alerter.AlertFormDisplaySpeed.Slow
        Me.altPrincipal.FormShowingEffect = DevExpress.XtraBars.Alerter.AlertFormShowingEffect.SlideHorizontal
        Me.altPrincipal.ShowToolTips = False
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pnlTopo.Controls.Add(Me.lblUsuario)
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.pnlTopo.Size = New System.Drawing.Size(984, 30)
        Me.pnlTopo.TabIndex = 6
        '
        'lblUsuario
        '
        Me.lblUsuario.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.lblUsuario.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblUsuario.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUsuario.Appearance.Image = My.Resources.Resources.Usuario
        Me.lblUsuario.Appearance.Options.UseBackColor = True
        Me.lblUsuario.Appearance.Options.UseFont = True
        Me.lblUsuario.Appearance.Options.UseForeColor = True
        Me.lblUsuario.Appearance.Options.UseImage = True
        Me.lblUsuario.Appearance.Options.UseTextOptions = True
        Me.lblUsuario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblUsuario.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblUsuario.AutoEllipsis = True
        Me.lblUsuario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblUsuario.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblUsuario.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblUsuario.Location = New System.Drawing.Point(480, 0)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(500, 30)
        Me.lblUsuario.TabIndex = 7
        Me.lblUsuario.Text = "Usuário: Nome do Usuário "
        '
        'Qry_Dalredex_Home_GridPrincipalTableAdapter
        '
        Me.Qry_Dalredex_Home_GridPrincipalTableAdapter.ClearBeforeFill = True
        '
        'bgwGrid
        '
        Me.bgwGrid.WorkerSupportsCancellation = True
        '
        'bgwAlerta_Mensagem
        '
        Me.bgwAlerta_Mensagem.WorkerSupportsCancellation = True
        '
        'bgwSomSistema
        '
        Me.bgwSomSistema.WorkerSupportsCancellation = True
        '
        'bgwVerificaUsuarioLogado
        '
        Me.bgwVerificaUsuarioLogado.WorkerSupportsCancellation = True
        '
        'Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosTableAdapter
        '
        Me.Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosTableAdapter.ClearBeforeFill = True
        '
        'bgwDashboardPrivivio
        '
        Me.bgwDashboardPrivivio.WorkerSupportsCancellation = True
        '
        'bgwDashBoardPrivivioIndoProdutor
        '
        Me.bgwDashBoardPrivivioIndoProdutor.WorkerSupportsCancellation = True
        '
        'bgwDashBoardPrivivioCarregandoProdutor
        '
        Me.bgwDashBoardPrivivioCarregandoProdutor.WorkerSupportsCancellation = True
        '
        'bgwDashboardPrivivioDescarregandoPrivivio
        '
        Me.bgwDashboardPrivivioDescarregandoPrivivio.WorkerSupportsCancellation = True
        '
        'bgwDashboardPrivivioIndoPrivivio
        '
        Me.bgwDashboardPrivivioIndoPrivivio.WorkerSupportsCancellation = True
        '
        'bgwDashboardPrivivioInativoIndisponivel
        '
        Me.bgwDashboardPrivivioInativoIndisponivel.WorkerSupportsCancellation = True
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 661)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.mnuPrincipal)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exemplo Sistemas"
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.pnlFundoTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundoTab.ResumeLayout(False)
        CType(Me.tabPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPrincipal.ResumeLayout(False)
        Me.tabVeiculos.ResumeLayout(False)
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.pnlControleGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControleGrid.ResumeLayout(False)
        CType(Me.optTodosVeiculos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optVeiculosAlerta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexHomeGridPrincipalBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsHomeGridPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGoogleEarth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAlerta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBloqueio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFaixaComunicacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnIgnicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLupa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMapa.ResumeLayout(False)
        CType(Me.pnlMostraInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMostraInfo.ResumeLayout(False)
        CType(Me.chkMostraInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wvMapaPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPainel.ResumeLayout(False)
        CType(Me.tabDashboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDashboard.ResumeLayout(False)
        Me.tabPrivivio.ResumeLayout(False)
        CType(Me.pnlDetalheDashboardPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetalheDashboardPrivivio.ResumeLayout(False)
        CType(Me.pnlTabControlDashboardPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTabControlDashboardPrivivio.ResumeLayout(False)
        CType(Me.pnlFundoTabControlDashboardPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundoTabControlDashboardPrivivio.ResumeLayout(False)
        CType(Me.tabDashBoardPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDashBoardPrivivio.ResumeLayout(False)
        Me.tabDashboardPrivivioViewMapa.ResumeLayout(False)
        CType(Me.pnlBordaMapaPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaMapaPrivivio.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.chkDashboardPrivivioMostraVeiculosAlerta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDashboardPrivivioViewGrid.ResumeLayout(False)
        CType(Me.PanelBordaGridPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBordaGridPrivivio.ResumeLayout(False)
        CType(Me.grdPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexDashBoardPrivivioRetornaStatusVeiculosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsHomeDashboardPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDashboardPrivivioFiltroVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDashboardPrivivioFiltroVeiculo.ResumeLayout(False)
        Me.pnlDashboardPrivivioFiltroVeiculo.PerformLayout()
        CType(Me.pnlBordaAtualizaDashboardPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaAtualizaDashboardPrivivio.ResumeLayout(False)
        CType(Me.chkDashboardPrivivioFiltroStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDashboardPrivivioFiltroStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDashBoardPrivivioTodosVeiculos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDashboardPrivivioVeiculosAtivos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDashboardTotaisPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDashboardTotaisPrivivio.ResumeLayout(False)
        CType(Me.pnlDashboardTotalVeiculosPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDashboardTotalVeiculosPrivivio.ResumeLayout(False)
        Me.pnlDashboardTotalVeiculosPrivivio.PerformLayout()
        CType(Me.pnlDashboardLegendaPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDashboardLegendaPrivivio.ResumeLayout(False)
        Me.pnlDashboardLegendaPrivivio.PerformLayout()
        CType(Me.pnlGridsStatusDashBoardPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridsStatusDashBoardPrivivio.ResumeLayout(False)
        CType(Me.pnlDashboardTotalStatusPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDashboardTotalStatusPrivivio.ResumeLayout(False)
        CType(Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.ResumeLayout(False)
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.PerformLayout()
        CType(Me.pnlBordaGridDashboardPrivivioInativoIndisponivel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridDashboardPrivivioInativoIndisponivel.ResumeLayout(False)
        CType(Me.grdGridDashboardPrivivioInativoIndisponivel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDashboardPrivivioInativoIndisponivel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.ResumeLayout(False)
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.PerformLayout()
        CType(Me.pnlBordaGridDashboardPrivivioIndoPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridDashboardPrivivioIndoPrivivio.ResumeLayout(False)
        CType(Me.grdGridDashboardPrivivioIndoPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDashboardPrivivioIndoPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlConjuntoGridDashboardPrivivioIndoProdutor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.ResumeLayout(False)
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.PerformLayout()
        CType(Me.pnlBordaGridDashboardPrivivioIndoProdutor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridDashboardPrivivioIndoProdutor.ResumeLayout(False)
        CType(Me.grdGridDashboardPrivivioIndoProdutor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDashboardPrivivioIndoProdutor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.ResumeLayout(False)
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.PerformLayout()
        CType(Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio.ResumeLayout(False)
        CType(Me.grdGridDashboardPrivivioDescarregandoPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDashboardPrivivioDescarregandoPrivivio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.ResumeLayout(False)
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.PerformLayout()
        CType(Me.pnlBordaGridDashboardPrivivioCarregandoProdutor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridDashboardPrivivioCarregandoProdutor.ResumeLayout(False)
        CType(Me.grdGridDashboardPrivivioCarregandoProdutor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDashboardPrivivioCarregandoProdutor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBotoes.ResumeLayout(False)
        CType(Me.pnlFiltroVeiculoGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltroVeiculoGrid.ResumeLayout(False)
        CType(Me.pnlNotificacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNotificacao.ResumeLayout(False)
        CType(Me.picMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlerta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuPrincipal.ResumeLayout(False)
        Me.mnuPrincipal.PerformLayout()
        Me.pnlTopo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
