Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim GridFormatRule12 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue13 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule13 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue14 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule14 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue15 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule15 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue16 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule16 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue17 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule17 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue18 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule18 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue19 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule19 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue20 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.pnlDashboardTotalVeiculosPrivivio.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDashboardTotalVeiculosPrivivio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDashboardTotalVeiculosPrivivio.Name = "pnlDashboardTotalVeiculosPrivivio"
        Me.pnlDashboardTotalVeiculosPrivivio.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlDashboardTotalVeiculosPrivivio.Size = New System.Drawing.Size(471, 83)
        Me.pnlDashboardTotalVeiculosPrivivio.TabIndex = 0
        Me.pnlDashboardTotalVeiculosPrivivio.Text = "Total de Veículos: Operacionais 0 - Não Operacionais: 0"
        '
        'lblIndisponivel
        '
        Me.lblIndisponivel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblIndisponivel.Appearance.Options.UseFont = True
        Me.lblIndisponivel.Location = New System.Drawing.Point(240, 56)
        Me.lblIndisponivel.Name = "lblIndisponivel"
        Me.lblIndisponivel.Size = New System.Drawing.Size(142, 19)
        Me.lblIndisponivel.TabIndex = 6
        Me.lblIndisponivel.Text = "000 Indisponíveis"
        '
        'lblParado
        '
        Me.lblParado.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParado.Appearance.Options.UseFont = True
        Me.lblParado.Location = New System.Drawing.Point(240, 28)
        Me.lblParado.Name = "lblParado"
        Me.lblParado.Size = New System.Drawing.Size(101, 19)
        Me.lblParado.TabIndex = 5
        Me.lblParado.Text = "000 Parados"
        '
        'lblInativo
        '
        Me.lblInativo.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInativo.Appearance.Options.UseFont = True
        Me.lblInativo.Location = New System.Drawing.Point(8, 56)
        Me.lblInativo.Name = "lblInativo"
        Me.lblInativo.Size = New System.Drawing.Size(101, 19)
        Me.lblInativo.TabIndex = 4
        Me.lblInativo.Text = "000 Inativos"
        '
        'lblEmMovimento
        '
        Me.lblEmMovimento.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblEmMovimento.Appearance.Options.UseFont = True
        Me.lblEmMovimento.Location = New System.Drawing.Point(8, 28)
        Me.lblEmMovimento.Name = "lblEmMovimento"
        Me.lblEmMovimento.Size = New System.Drawing.Size(155, 19)
        Me.lblEmMovimento.TabIndex = 3
        Me.lblEmMovimento.Text = "000 Em Movimento"
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSeparador.Location = New System.Drawing.Point(471, 5)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(9, 83)
        Me.pnlSeparador.TabIndex = 1
        '
        'pnlDashboardLegendaPrivivio
        '
        Me.pnlDashboardLegendaPrivivio.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlDashboardLegendaPrivivio.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pnlDashboardLegendaPrivivio.AppearanceCaption.Options.UseFont = True
        Me.pnlDashboardLegendaPrivivio.AppearanceCaption.Options.UseForeColor = True
        Me.pnlDashboardLegendaPrivivio.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlDashboardLegendaPrivivio.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlDashboardLegendaPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDashboardLegendaPrivivio.Controls.Add(Me.lblFaixa2)
        Me.pnlDashboardLegendaPrivivio.Controls.Add(Me.lblFaixa1)
        Me.pnlDashboardLegendaPrivivio.Controls.Add(Me.pnlFaixa2)
        Me.pnlDashboardLegendaPrivivio.Controls.Add(Me.pnlFaixa1)
        Me.pnlDashboardLegendaPrivivio.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDashboardLegendaPrivivio.Location = New System.Drawing.Point(480, 5)
        Me.pnlDashboardLegendaPrivivio.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDashboardLegendaPrivivio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDashboardLegendaPrivivio.Name = "pnlDashboardLegendaPrivivio"
        Me.pnlDashboardLegendaPrivivio.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlDashboardLegendaPrivivio.Size = New System.Drawing.Size(160, 83)
        Me.pnlDashboardLegendaPrivivio.TabIndex = 2
        Me.pnlDashboardLegendaPrivivio.Text = "Legenda"
        '
        'lblFaixa2
        '
        Me.lblFaixa2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblFaixa2.Appearance.Options.UseFont = True
        Me.lblFaixa2.Location = New System.Drawing.Point(36, 60)
        Me.lblFaixa2.Name = "lblFaixa2"
        Me.lblFaixa2.Size = New System.Drawing.Size(112, 16)
        Me.lblFaixa2.TabIndex = 3
        Me.lblFaixa2.Text = "Acima de 4 horas"
        '
        'lblFaixa1
        '
        Me.lblFaixa1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblFaixa1.Appearance.Options.UseFont = True
        Me.lblFaixa1.Location = New System.Drawing.Point(36, 32)
        Me.lblFaixa1.Name = "lblFaixa1"
        Me.lblFaixa1.Size = New System.Drawing.Size(112, 16)
        Me.lblFaixa1.TabIndex = 2
        Me.lblFaixa1.Text = "Entre 2 e 4 horas"
        '
        'pnlFaixa2
        '
        Me.pnlFaixa2.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.pnlFaixa2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFaixa2.Location = New System.Drawing.Point(12, 60)
        Me.pnlFaixa2.Name = "pnlFaixa2"
        Me.pnlFaixa2.Size = New System.Drawing.Size(16, 16)
        Me.pnlFaixa2.TabIndex = 1
        '
        'pnlFaixa1
        '
        Me.pnlFaixa1.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.pnlFaixa1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFaixa1.Location = New System.Drawing.Point(12, 32)
        Me.pnlFaixa1.Name = "pnlFaixa1"
        Me.pnlFaixa1.Size = New System.Drawing.Size(16, 16)
        Me.pnlFaixa1.TabIndex = 0
        '
        'pnlGridsStatusDashBoardPrivivio
        '
        Me.pnlGridsStatusDashBoardPrivivio.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlGridsStatusDashBoardPrivivio.Appearance.Options.UseBackColor = True
        Me.pnlGridsStatusDashBoardPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGridsStatusDashBoardPrivivio.Controls.Add(Me.pnlDashboardTotalStatusPrivivio)
        Me.pnlGridsStatusDashBoardPrivivio.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlGridsStatusDashBoardPrivivio.Location = New System.Drawing.Point(0, 0)
        Me.pnlGridsStatusDashBoardPrivivio.Name = "pnlGridsStatusDashBoardPrivivio"
        Me.pnlGridsStatusDashBoardPrivivio.Padding = New System.Windows.Forms.Padding(9, 9, 4, 9)
        Me.pnlGridsStatusDashBoardPrivivio.Size = New System.Drawing.Size(320, 593)
        Me.pnlGridsStatusDashBoardPrivivio.TabIndex = 0
        '
        'pnlDashboardTotalStatusPrivivio
        '
        Me.pnlDashboardTotalStatusPrivivio.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlDashboardTotalStatusPrivivio.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pnlDashboardTotalStatusPrivivio.AppearanceCaption.Options.UseFont = True
        Me.pnlDashboardTotalStatusPrivivio.AppearanceCaption.Options.UseForeColor = True
        Me.pnlDashboardTotalStatusPrivivio.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlDashboardTotalStatusPrivivio.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlDashboardTotalStatusPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDashboardTotalStatusPrivivio.Controls.Add(Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel)
        Me.pnlDashboardTotalStatusPrivivio.Controls.Add(Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio)
        Me.pnlDashboardTotalStatusPrivivio.Controls.Add(Me.pnlConjuntoGridDashboardPrivivioIndoProdutor)
        Me.pnlDashboardTotalStatusPrivivio.Controls.Add(Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio)
        Me.pnlDashboardTotalStatusPrivivio.Controls.Add(Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor)
        Me.pnlDashboardTotalStatusPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDashboardTotalStatusPrivivio.Location = New System.Drawing.Point(9, 9)
        Me.pnlDashboardTotalStatusPrivivio.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDashboardTotalStatusPrivivio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDashboardTotalStatusPrivivio.Name = "pnlDashboardTotalStatusPrivivio"
        Me.pnlDashboardTotalStatusPrivivio.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.pnlDashboardTotalStatusPrivivio.Size = New System.Drawing.Size(307, 575)
        Me.pnlDashboardTotalStatusPrivivio.TabIndex = 6
        Me.pnlDashboardTotalStatusPrivivio.Text = "Total de Veículos: 0"
        '
        'pnlConjuntoGridDashboardPrivivioInativoIndisponivel
        '
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.Controls.Add(Me.pnlBordaGridDashboardPrivivioInativoIndisponivel)
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.Controls.Add(Me.pnlSeparadorDashboardPrivivioInativoIndisponivel)
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.Controls.Add(Me.lblInativoIndisponivel)
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.Location = New System.Drawing.Point(6, 465)
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.Name = "pnlConjuntoGridDashboardPrivivioInativoIndisponivel"
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.Size = New System.Drawing.Size(295, 108)
        Me.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.TabIndex = 4
        '
        'pnlBordaGridDashboardPrivivioInativoIndisponivel
        '
        Me.pnlBordaGridDashboardPrivivioInativoIndisponivel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridDashboardPrivivioInativoIndisponivel.Controls.Add(Me.grdGridDashboardPrivivioInativoIndisponivel)
        Me.pnlBordaGridDashboardPrivivioInativoIndisponivel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridDashboardPrivivioInativoIndisponivel.Location = New System.Drawing.Point(0, 27)
        Me.pnlBordaGridDashboardPrivivioInativoIndisponivel.Name = "pnlBordaGridDashboardPrivivioInativoIndisponivel"
        Me.pnlBordaGridDashboardPrivivioInativoIndisponivel.Size = New System.Drawing.Size(295, 77)
        Me.pnlBordaGridDashboardPrivivioInativoIndisponivel.TabIndex = 2
        '
        'grdGridDashboardPrivivioInativoIndisponivel
        '
        Me.grdGridDashboardPrivivioInativoIndisponivel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridDashboardPrivivioInativoIndisponivel.Location = New System.Drawing.Point(2, 2)
        Me.grdGridDashboardPrivivioInativoIndisponivel.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridDashboardPrivivioInativoIndisponivel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridDashboardPrivivioInativoIndisponivel.MainView = Me.grdViewDashboardPrivivioInativoIndisponivel
        Me.grdGridDashboardPrivivioInativoIndisponivel.Name = "grdGridDashboardPrivivioInativoIndisponivel"
        Me.grdGridDashboardPrivivioInativoIndisponivel.Size = New System.Drawing.Size(291, 73)
        Me.grdGridDashboardPrivivioInativoIndisponivel.TabIndex = 0
        Me.grdGridDashboardPrivivioInativoIndisponivel.TabStop = False
        Me.grdGridDashboardPrivivioInativoIndisponivel.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDashboardPrivivioInativoIndisponivel})
        '
        'grdViewDashboardPrivivioInativoIndisponivel
        '
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.FocusedCell.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.SelectedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioInativoIndisponivel.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewDashboardPrivivioInativoIndisponivel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridFormatRule12.ApplyToRow = True
        GridFormatRule12.Name = "Faixa Amarela"
        FormatConditionRuleValue13.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue13.Expression = "[FlagCor] = 1"
        FormatConditionRuleValue13.PredefinedName = "Yellow Fill, Yellow Text"
        GridFormatRule12.Rule = FormatConditionRuleValue13
        GridFormatRule13.ApplyToRow = True
        GridFormatRule13.Name = "Faixa Vermelha"
        FormatConditionRuleValue14.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue14.Expression = "[FlagCor] = 2"
        FormatConditionRuleValue14.PredefinedName = "Red Fill, Red Text"
        GridFormatRule13.Rule = FormatConditionRuleValue14
        Me.grdViewDashboardPrivivioInativoIndisponivel.FormatRules.Add(GridFormatRule12)
        Me.grdViewDashboardPrivivioInativoIndisponivel.FormatRules.Add(GridFormatRule13)
        Me.grdViewDashboardPrivivioInativoIndisponivel.GridControl = Me.grdGridDashboardPrivivioInativoIndisponivel
        Me.grdViewDashboardPrivivioInativoIndisponivel.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewDashboardPrivivioInativoIndisponivel.Name = "grdViewDashboardPrivivioInativoIndisponivel"
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsBehavior.Editable = False
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsBehavior.ReadOnly = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsCustomization.AllowFilter = False
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsMenu.EnableColumnMenu = False
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsMenu.EnableFooterMenu = False
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsPrint.AutoWidth = False
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsPrint.PrintFooter = False
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsView.ShowGroupedColumns = True
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsView.ShowGroupPanel = False
        Me.grdViewDashboardPrivivioInativoIndisponivel.OptionsView.ShowIndicator = False
        '
        'pnlSeparadorDashboardPrivivioInativoIndisponivel
        '
        Me.pnlSeparadorDashboardPrivivioInativoIndisponivel.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparadorDashboardPrivivioInativoIndisponivel.Location = New System.Drawing.Point(0, 23)
        Me.pnlSeparadorDashboardPrivivioInativoIndisponivel.Name = "pnlSeparadorDashboardPrivivioInativoIndisponivel"
        Me.pnlSeparadorDashboardPrivivioInativoIndisponivel.Size = New System.Drawing.Size(295, 4)
        Me.pnlSeparadorDashboardPrivivioInativoIndisponivel.TabIndex = 1
        '
        'lblInativoIndisponivel
        '
        Me.lblInativoIndisponivel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInativoIndisponivel.Appearance.Options.UseFont = True
        Me.lblInativoIndisponivel.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInativoIndisponivel.Location = New System.Drawing.Point(0, 4)
        Me.lblInativoIndisponivel.Name = "lblInativoIndisponivel"
        Me.lblInativoIndisponivel.Size = New System.Drawing.Size(177, 19)
        Me.lblInativoIndisponivel.TabIndex = 0
        Me.lblInativoIndisponivel.Text = "000 Não Operacionais"
        '
        'pnlConjuntoGridDashboardPrivivioIndoPrivivio
        '
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.Controls.Add(Me.pnlBordaGridDashboardPrivivioIndoPrivivio)
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.Controls.Add(Me.pnlSeparadorDashboardPrivivioIndoPrivivio)
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.Controls.Add(Me.lblIndoPrivivio)
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.Location = New System.Drawing.Point(6, 355)
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.Name = "pnlConjuntoGridDashboardPrivivioIndoPrivivio"
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.Size = New System.Drawing.Size(295, 110)
        Me.pnlConjuntoGridDashboardPrivivioIndoPrivivio.TabIndex = 3
        '
        'pnlBordaGridDashboardPrivivioIndoPrivivio
        '
        Me.pnlBordaGridDashboardPrivivioIndoPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridDashboardPrivivioIndoPrivivio.Controls.Add(Me.grdGridDashboardPrivivioIndoPrivivio)
        Me.pnlBordaGridDashboardPrivivioIndoPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridDashboardPrivivioIndoPrivivio.Location = New System.Drawing.Point(0, 27)
        Me.pnlBordaGridDashboardPrivivioIndoPrivivio.Name = "pnlBordaGridDashboardPrivivioIndoPrivivio"
        Me.pnlBordaGridDashboardPrivivioIndoPrivivio.Size = New System.Drawing.Size(295, 79)
        Me.pnlBordaGridDashboardPrivivioIndoPrivivio.TabIndex = 14
        '
        'grdGridDashboardPrivivioIndoPrivivio
        '
        Me.grdGridDashboardPrivivioIndoPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridDashboardPrivivioIndoPrivivio.Location = New System.Drawing.Point(2, 2)
        Me.grdGridDashboardPrivivioIndoPrivivio.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridDashboardPrivivioIndoPrivivio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridDashboardPrivivioIndoPrivivio.MainView = Me.grdViewDashboardPrivivioIndoPrivivio
        Me.grdGridDashboardPrivivioIndoPrivivio.Name = "grdGridDashboardPrivivioIndoPrivivio"
        Me.grdGridDashboardPrivivioIndoPrivivio.Size = New System.Drawing.Size(291, 75)
        Me.grdGridDashboardPrivivioIndoPrivivio.TabIndex = 0
        Me.grdGridDashboardPrivivioIndoPrivivio.TabStop = False
        Me.grdGridDashboardPrivivioIndoPrivivio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDashboardPrivivioIndoPrivivio})
        '
        'grdViewDashboardPrivivioIndoPrivivio
        '
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.FocusedCell.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.SelectedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioIndoPrivivio.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioIndoPrivivio.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioIndoPrivivio.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewDashboardPrivivioIndoPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridFormatRule14.ApplyToRow = True
        GridFormatRule14.Name = "Faixa Amarela"
        FormatConditionRuleValue15.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue15.Expression = "[FlagCor] = 1"
        FormatConditionRuleValue15.PredefinedName = "Yellow Fill, Yellow Text"
        GridFormatRule14.Rule = FormatConditionRuleValue15
        GridFormatRule15.ApplyToRow = True
        GridFormatRule15.Name = "Faixa Vermelha"
        FormatConditionRuleValue16.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue16.Expression = "[FlagCor] = 2"
        FormatConditionRuleValue16.PredefinedName = "Red Fill, Red Text"
        GridFormatRule15.Rule = FormatConditionRuleValue16
        Me.grdViewDashboardPrivivioIndoPrivivio.FormatRules.Add(GridFormatRule14)
        Me.grdViewDashboardPrivivioIndoPrivivio.FormatRules.Add(GridFormatRule15)
        Me.grdViewDashboardPrivivioIndoPrivivio.GridControl = Me.grdGridDashboardPrivivioIndoPrivivio
        Me.grdViewDashboardPrivivioIndoPrivivio.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewDashboardPrivivioIndoPrivivio.Name = "grdViewDashboardPrivivioIndoPrivivio"
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsBehavior.Editable = False
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsBehavior.ReadOnly = True
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsCustomization.AllowFilter = False
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsMenu.EnableColumnMenu = False
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsMenu.EnableFooterMenu = False
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsPrint.AutoWidth = False
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsPrint.PrintFooter = False
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsView.ShowGroupedColumns = True
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsView.ShowGroupPanel = False
        Me.grdViewDashboardPrivivioIndoPrivivio.OptionsView.ShowIndicator = False
        '
        'pnlSeparadorDashboardPrivivioIndoPrivivio
        '
        Me.pnlSeparadorDashboardPrivivioIndoPrivivio.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparadorDashboardPrivivioIndoPrivivio.Location = New System.Drawing.Point(0, 23)
        Me.pnlSeparadorDashboardPrivivioIndoPrivivio.Name = "pnlSeparadorDashboardPrivivioIndoPrivivio"
        Me.pnlSeparadorDashboardPrivivioIndoPrivivio.Size = New System.Drawing.Size(295, 4)
        Me.pnlSeparadorDashboardPrivivioIndoPrivivio.TabIndex = 1
        '
        'lblIndoPrivivio
        '
        Me.lblIndoPrivivio.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblIndoPrivivio.Appearance.Options.UseFont = True
        Me.lblIndoPrivivio.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblIndoPrivivio.Location = New System.Drawing.Point(0, 4)
        Me.lblIndoPrivivio.Name = "lblIndoPrivivio"
        Me.lblIndoPrivivio.Size = New System.Drawing.Size(180, 19)
        Me.lblIndoPrivivio.TabIndex = 0
        Me.lblIndoPrivivio.Text = "000 Indo para a Privivio"
        '
        'pnlConjuntoGridDashboardPrivivioIndoProdutor
        '
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.Controls.Add(Me.pnlBordaGridDashboardPrivivioIndoProdutor)
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.Controls.Add(Me.pnlSeparadorDashboardPrivivioIndoProdutor)
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.Controls.Add(Me.lblIndoProdutor)
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.Location = New System.Drawing.Point(6, 245)
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.Name = "pnlConjuntoGridDashboardPrivivioIndoProdutor"
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.Size = New System.Drawing.Size(295, 110)
        Me.pnlConjuntoGridDashboardPrivivioIndoProdutor.TabIndex = 2
        '
        'pnlBordaGridDashboardPrivivioIndoProdutor
        '
        Me.pnlBordaGridDashboardPrivivioIndoProdutor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridDashboardPrivivioIndoProdutor.Controls.Add(Me.grdGridDashboardPrivivioIndoProdutor)
        Me.pnlBordaGridDashboardPrivivioIndoProdutor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridDashboardPrivivioIndoProdutor.Location = New System.Drawing.Point(0, 27)
        Me.pnlBordaGridDashboardPrivivioIndoProdutor.Name = "pnlBordaGridDashboardPrivivioIndoProdutor"
        Me.pnlBordaGridDashboardPrivivioIndoProdutor.Size = New System.Drawing.Size(295, 79)
        Me.pnlBordaGridDashboardPrivivioIndoProdutor.TabIndex = 2
        '
        'grdGridDashboardPrivivioIndoProdutor
        '
        Me.grdGridDashboardPrivivioIndoProdutor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridDashboardPrivivioIndoProdutor.Location = New System.Drawing.Point(2, 2)
        Me.grdGridDashboardPrivivioIndoProdutor.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridDashboardPrivivioIndoProdutor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridDashboardPrivivioIndoProdutor.MainView = Me.grdViewDashboardPrivivioIndoProdutor
        Me.grdGridDashboardPrivivioIndoProdutor.Name = "grdGridDashboardPrivivioIndoProdutor"
        Me.grdGridDashboardPrivivioIndoProdutor.Size = New System.Drawing.Size(291, 75)
        Me.grdGridDashboardPrivivioIndoProdutor.TabIndex = 0
        Me.grdGridDashboardPrivivioIndoProdutor.TabStop = False
        Me.grdGridDashboardPrivivioIndoProdutor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDashboardPrivivioIndoProdutor})
        '
        'grdViewDashboardPrivivioIndoProdutor
        '
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.FocusedCell.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.SelectedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioIndoProdutor.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioIndoProdutor.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioIndoProdutor.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewDashboardPrivivioIndoProdutor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridFormatRule16.ApplyToRow = True
        GridFormatRule16.Name = "Faixa Amarela"
        FormatConditionRuleValue17.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue17.Expression = "[FlagCor] = 1"
        FormatConditionRuleValue17.PredefinedName = "Yellow Fill, Yellow Text"
        GridFormatRule16.Rule = FormatConditionRuleValue17
        GridFormatRule17.ApplyToRow = True
        GridFormatRule17.Name = "Faixa Vermelha"
        FormatConditionRuleValue18.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue18.Expression = "[FlagCor] = 2"
        FormatConditionRuleValue18.PredefinedName = "Red Fill, Red Text"
        GridFormatRule17.Rule = FormatConditionRuleValue18
        Me.grdViewDashboardPrivivioIndoProdutor.FormatRules.Add(GridFormatRule16)
        Me.grdViewDashboardPrivivioIndoProdutor.FormatRules.Add(GridFormatRule17)
        Me.grdViewDashboardPrivivioIndoProdutor.GridControl = Me.grdGridDashboardPrivivioIndoProdutor
        Me.grdViewDashboardPrivivioIndoProdutor.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewDashboardPrivivioIndoProdutor.Name = "grdViewDashboardPrivivioIndoProdutor"
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsBehavior.Editable = False
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsBehavior.ReadOnly = True
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsCustomization.AllowFilter = False
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsMenu.EnableColumnMenu = False
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsMenu.EnableFooterMenu = False
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsPrint.AutoWidth = False
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsPrint.PrintFooter = False
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsView.ShowGroupedColumns = True
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsView.ShowGroupPanel = False
        Me.grdViewDashboardPrivivioIndoProdutor.OptionsView.ShowIndicator = False
        '
        'pnlSeparadorDashboardPrivivioIndoProdutor
        '
        Me.pnlSeparadorDashboardPrivivioIndoProdutor.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparadorDashboardPrivivioIndoProdutor.Location = New System.Drawing.Point(0, 23)
        Me.pnlSeparadorDashboardPrivivioIndoProdutor.Name = "pnlSeparadorDashboardPrivivioIndoProdutor"
        Me.pnlSeparadorDashboardPrivivioIndoProdutor.Size = New System.Drawing.Size(295, 4)
        Me.pnlSeparadorDashboardPrivivioIndoProdutor.TabIndex = 12
        '
        'lblIndoProdutor
        '
        Me.lblIndoProdutor.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblIndoProdutor.Appearance.Options.UseFont = True
        Me.lblIndoProdutor.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblIndoProdutor.Location = New System.Drawing.Point(0, 4)
        Me.lblIndoProdutor.Name = "lblIndoProdutor"
        Me.lblIndoProdutor.Size = New System.Drawing.Size(206, 19)
        Me.lblIndoProdutor.TabIndex = 0
        Me.lblIndoProdutor.Text = "000 Indo para o Produtor"
        '
        'pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio
        '
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.Controls.Add(Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio)
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.Controls.Add(Me.pnlSeparadorDashboardPrivivioDescarregandoPrivivio)
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.Controls.Add(Me.lblDescarregando)
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.Location = New System.Drawing.Point(6, 135)
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.Name = "pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio"
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.Size = New System.Drawing.Size(295, 110)
        Me.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.TabIndex = 1
        '
        'pnlBordaGridDashboardPrivivioDescarregandoPrivivio
        '
        Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio.Controls.Add(Me.grdGridDashboardPrivivioDescarregandoPrivivio)
        Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio.Location = New System.Drawing.Point(0, 27)
        Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio.Name = "pnlBordaGridDashboardPrivivioDescarregandoPrivivio"
        Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio.Size = New System.Drawing.Size(295, 79)
        Me.pnlBordaGridDashboardPrivivioDescarregandoPrivivio.TabIndex = 2
        '
        'grdGridDashboardPrivivioDescarregandoPrivivio
        '
        Me.grdGridDashboardPrivivioDescarregandoPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridDashboardPrivivioDescarregandoPrivivio.Location = New System.Drawing.Point(2, 2)
        Me.grdGridDashboardPrivivioDescarregandoPrivivio.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridDashboardPrivivioDescarregandoPrivivio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridDashboardPrivivioDescarregandoPrivivio.MainView = Me.grdViewDashboardPrivivioDescarregandoPrivivio
        Me.grdGridDashboardPrivivioDescarregandoPrivivio.Name = "grdGridDashboardPrivivioDescarregandoPrivivio"
        Me.grdGridDashboardPrivivioDescarregandoPrivivio.Size = New System.Drawing.Size(291, 75)
        Me.grdGridDashboardPrivivioDescarregandoPrivivio.TabIndex = 0
        Me.grdGridDashboardPrivivioDescarregandoPrivivio.TabStop = False
        Me.grdGridDashboardPrivivioDescarregandoPrivivio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDashboardPrivivioDescarregandoPrivivio})
        '
        'grdViewDashboardPrivivioDescarregandoPrivivio
        '
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.FocusedCell.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.SelectedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridFormatRule18.ApplyToRow = True
        GridFormatRule18.Name = "Faixa Amarela"
        FormatConditionRuleValue19.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue19.Expression = "[FlagCor] = 1"
        FormatConditionRuleValue19.PredefinedName = "Yellow Fill, Yellow Text"
        GridFormatRule18.Rule = FormatConditionRuleValue19
        GridFormatRule19.ApplyToRow = True
        GridFormatRule19.Name = "Faixa Vermelha"
        FormatConditionRuleValue20.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue20.Expression = "[FlagCor] = 2"
        FormatConditionRuleValue20.PredefinedName = "Red Fill, Red Text"
        GridFormatRule19.Rule = FormatConditionRuleValue20
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.FormatRules.Add(GridFormatRule18)
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.FormatRules.Add(GridFormatRule19)
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.GridControl = Me.grdGridDashboardPrivivioDescarregandoPrivivio
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.Name = "grdViewDashboardPrivivioDescarregandoPrivivio"
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsBehavior.Editable = False
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsBehavior.ReadOnly = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsCustomization.AllowFilter = False
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsMenu.EnableColumnMenu = False
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsMenu.EnableFooterMenu = False
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsPrint.AutoWidth = False
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsPrint.PrintFooter = False
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsView.ShowGroupedColumns = True
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsView.ShowGroupPanel = False
        Me.grdViewDashboardPrivivioDescarregandoPrivivio.OptionsView.ShowIndicator = False
        '
        'pnlSeparadorDashboardPrivivioDescarregandoPrivivio
        '
        Me.pnlSeparadorDashboardPrivivioDescarregandoPrivivio.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparadorDashboardPrivivioDescarregandoPrivivio.Location = New System.Drawing.Point(0, 23)
        Me.pnlSeparadorDashboardPrivivioDescarregandoPrivivio.Name = "pnlSeparadorDashboardPrivivioDescarregandoPrivivio"
        Me.pnlSeparadorDashboardPrivivioDescarregandoPrivivio.Size = New System.Drawing.Size(295, 4)
        Me.pnlSeparadorDashboardPrivivioDescarregandoPrivivio.TabIndex = 1
        '
        'lblDescarregando
        '
        Me.lblDescarregando.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDescarregando.Appearance.Options.UseFont = True
        Me.lblDescarregando.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDescarregando.Location = New System.Drawing.Point(0, 4)
        Me.lblDescarregando.Name = "lblDescarregando"
        Me.lblDescarregando.Size = New System.Drawing.Size(233, 19)
        Me.lblDescarregando.TabIndex = 0
        Me.lblDescarregando.Text = "000 Descarregando na Privivio"
        '
        'pnlConjuntoGridDashboardPrivivioCarregandoProdutor
        '
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.Controls.Add(Me.pnlBordaGridDashboardPrivivioCarregandoProdutor)
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.Controls.Add(Me.pnlSeparadorDashboardPrivivioCarregandoProdutor)
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.Controls.Add(Me.lblCarregando)
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.Location = New System.Drawing.Point(6, 25)
        Me.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.Name = "pnlConjuntoGridDashboardPrivivioCarregandoProdutor"
    End Sub
End Class
