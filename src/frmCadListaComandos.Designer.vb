<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadListaComandos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadListaComandos))
        Me.pnlDadoVeiculo = New DevExpress.XtraEditors.PanelControl()
        Me.lblFormaEnvio = New System.Windows.Forms.Label()
        Me.cmbFormaEnvio = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdAdicionar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExcluir = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDesligar = New DevExpress.XtraEditors.CheckButton()
        Me.cmdLigar = New DevExpress.XtraEditors.CheckButton()
        Me.lblSensor = New System.Windows.Forms.Label()
        Me.cmbSaida = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.txtDescricao = New DevExpress.XtraEditors.MemoEdit()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblVeiculo = New System.Windows.Forms.Label()
        Me.cmbVeiculo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblDescricao = New System.Windows.Forms.Label()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.Placa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.idCalcTelemetria = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOdômetro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSemUso = New DevExpress.XtraEditors.PanelControl()
        Me.grdComandosSelecionados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewComandos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNomeComando = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescricaoComando = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClienteNome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFormaEnvio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSensor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAcao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSensor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidItemComando = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grbMoveCimaBaixo = New System.Windows.Forms.GroupBox()
        Me.cmdMoverAcima = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdMoverAbaixo = New DevExpress.XtraEditors.SimpleButton()
        Me.colComando = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescricao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNomeCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.DsCadListaComandosGridPrincipal = New Dalredex.DsCadListaComandosGridPrincipal()
        Me.Qry_Dalredex_Cadastro_Lista_Comandos_RetornaGridTableAdapter = New Dalredex.DsCadListaComandosGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Lista_Comandos_RetornaGridTableAdapter()
        Me.Qry_Dalredex_Cadastro_Lista_Itens_Do_ComandoTableAdapter = New Dalredex.DsCadListaComandosRetornaItensTableAdapters.Qry_Dalredex_Cadastro_Lista_Itens_Do_ComandoTableAdapter()
        Me.colModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdComando = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.bgwGridComandos = New System.ComponentModel.BackgroundWorker()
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
        CType(Me.cmbFormaEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSaida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSemUso.SuspendLayout()
        CType(Me.grdComandosSelecionados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewComandos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbMoveCimaBaixo.SuspendLayout()
        CType(Me.DsCadListaComandosGridPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da PELTELOR Tecnologia")
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da PELTELOR Tecnologia")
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
        Me.grpDadosCadastro.Text = "Cadastro Lista de Comandos"
        '
        'grdCadastro
        '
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colIdComando, Me.colComando, Me.colDescricao, Me.colNomeCliente})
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
        Me.cmdCopiarCadastro.ImageOptions.Image = CType(resources.GetObject("cmdCopiarCadastro.ImageOptions.Image"), System.Drawing.Image)
        '
        'pnlDadoVeiculo
        '
        Me.pnlDadoVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDadoVeiculo.Controls.Add(Me.lblFormaEnvio)
        Me.pnlDadoVeiculo.Controls.Add(Me.cmbFormaEnvio)
        Me.pnlDadoVeiculo.Controls.Add(Me.cmdAdicionar)
        Me.pnlDadoVeiculo.Controls.Add(Me.cmdExcluir)
        Me.pnlDadoVeiculo.Controls.Add(Me.cmdDesligar)
        Me.pnlDadoVeiculo.Controls.Add(Me.cmdLigar)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblSensor)
        Me.pnlDadoVeiculo.Controls.Add(Me.cmbSaida)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtDescricao)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblCliente)
        Me.pnlDadoVeiculo.Controls.Add(Me.cmbCliente)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblVeiculo)
        Me.pnlDadoVeiculo.Controls.Add(Me.cmbVeiculo)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblDescricao)
        Me.pnlDadoVeiculo.Controls.Add(Me.lblNome)
        Me.pnlDadoVeiculo.Controls.Add(Me.txtNome)
        Me.pnlDadoVeiculo.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDadoVeiculo.Location = New System.Drawing.Point(0, 0)
        Me.pnlDadoVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDadoVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDadoVeiculo.Name = "pnlDadoVeiculo"
        Me.pnlDadoVeiculo.Size = New System.Drawing.Size(280, 563)
        Me.pnlDadoVeiculo.TabIndex = 0
        '
        'lblFormaEnvio
        '
        Me.lblFormaEnvio.Location = New System.Drawing.Point(5, 312)
        Me.lblFormaEnvio.Name = "lblFormaEnvio"
        Me.lblFormaEnvio.Size = New System.Drawing.Size(100, 14)
        Me.lblFormaEnvio.TabIndex = 122
        Me.lblFormaEnvio.Text = "Forma de Envio"
        Me.lblFormaEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbFormaEnvio
        '
        Me.cmbFormaEnvio.EditValue = "WW"
        Me.cmbFormaEnvio.EnterMoveNextControl = True
        Me.cmbFormaEnvio.Location = New System.Drawing.Point(8, 329)
        Me.cmbFormaEnvio.Name = "cmbFormaEnvio"
        Me.cmbFormaEnvio.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbFormaEnvio.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFormaEnvio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbFormaEnvio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbFormaEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbFormaEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFormaEnvio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbFormaEnvio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbFormaEnvio.Properties.NullText = "-"
        Me.cmbFormaEnvio.Properties.PopupView = Me.GridView2
        Me.cmbFormaEnvio.Size = New System.Drawing.Size(261, 22)
        Me.cmbFormaEnvio.TabIndex = 121
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'cmdAdicionar
        '
        Me.cmdAdicionar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdAdicionar.ImageOptions.Image = My.Resources.Resources.Incluir
        Me.cmdAdicionar.Location = New System.Drawing.Point(2, 469)
        Me.cmdAdicionar.Name = "cmdAdicionar"
        Me.cmdAdicionar.Size = New System.Drawing.Size(126, 24)
        Me.cmdAdicionar.TabIndex = 119
        Me.cmdAdicionar.Text = "Adicionar Comando"
        Me.cmdAdicionar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdAdicionar.ToolTipTitle = "Novo Veículo"
        '
        'cmdExcluir
        '
        Me.cmdExcluir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExcluir.Enabled = False
        Me.cmdExcluir.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdExcluir.Location = New System.Drawing.Point(144, 469)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(125, 24)
        Me.cmdExcluir.TabIndex = 120
        Me.cmdExcluir.Text = "Excluir Comando"
        Me.cmdExcluir.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExcluir.ToolTipTitle = "Excluir Mensagem"
        '
        'cmdDesligar
        '
        Me.cmdDesligar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdDesligar.Checked = True
        Me.cmdDesligar.GroupIndex = 0
        Me.cmdDesligar.Location = New System.Drawing.Point(173, 395)
        Me.cmdDesligar.Name = "cmdDesligar"
        Me.cmdDesligar.Size = New System.Drawing.Size(96, 24)
        Me.cmdDesligar.TabIndex = 118
        Me.cmdDesligar.Text = "Não Enviar"
        '
        'cmdLigar
        '
        Me.cmdLigar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdLigar.GroupIndex = 0
        Me.cmdLigar.Location = New System.Drawing.Point(8, 395)
        Me.cmdLigar.Name = "cmdLigar"
        Me.cmdLigar.Size = New System.Drawing.Size(96, 24)
        Me.cmdLigar.TabIndex = 117
        Me.cmdLigar.TabStop = False
        Me.cmdLigar.Text = "Enviar"
        '
        'lblSensor
        '
        Me.lblSensor.Location = New System.Drawing.Point(5, 248)
        Me.lblSensor.Name = "lblSensor"
        Me.lblSensor.Size = New System.Drawing.Size(140, 14)
        Me.lblSensor.TabIndex = 90
        Me.lblSensor.Text = "Sensor"
        Me.lblSensor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSaida
        '
        Me.cmbSaida.EnterMoveNextControl = True
        Me.cmbSaida.Location = New System.Drawing.Point(8, 265)
        Me.cmbSaida.Name = "cmbSaida"
        Me.cmbSaida.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbSaida.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSaida.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbSaida.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbSaida.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbSaida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSaida.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbSaida.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbSaida.Properties.NullText = "-"
        Me.cmbSaida.Size = New System.Drawing.Size(264, 22)
        Me.cmbSaida.TabIndex = 89
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(5, 77)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.MaxLength = 60
        Me.txtDescricao.Size = New System.Drawing.Size(264, 61)
        Me.txtDescricao.TabIndex = 88
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(5, 148)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(140, 14)
        Me.lblCliente.TabIndex = 84
        Me.lblCliente.Text = "Cliente"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbCliente
        '
        Me.cmbCliente.EnterMoveNextControl = True
        Me.cmbCliente.Location = New System.Drawing.Point(8, 165)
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
        Me.cmbCliente.Size = New System.Drawing.Size(264, 22)
        Me.cmbCliente.TabIndex = 0
        '
        'lblVeiculo
        '
        Me.lblVeiculo.Location = New System.Drawing.Point(5, 196)
        Me.lblVeiculo.Name = "lblVeiculo"
        Me.lblVeiculo.Size = New System.Drawing.Size(140, 14)
        Me.lblVeiculo.TabIndex = 82
        Me.lblVeiculo.Text = "Veiculo"
        Me.lblVeiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbVeiculo
        '
        Me.cmbVeiculo.EnterMoveNextControl = True
        Me.cmbVeiculo.Location = New System.Drawing.Point(8, 213)
        Me.cmbVeiculo.Name = "cmbVeiculo"
        Me.cmbVeiculo.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbVeiculo.Properties.Appearance.Options.UseBackColor = True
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
        'lblDescricao
        '
        Me.lblDescricao.AutoSize = True
        Me.lblDescricao.Location = New System.Drawing.Point(2, 57)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(53, 13)
        Me.lblDescricao.TabIndex = 68
        Me.lblDescricao.Text = "Descrição"
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.Location = New System.Drawing.Point(2, 11)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(34, 13)
        Me.lblNome.TabIndex = 67
        Me.lblNome.Text = "Nome"
        '
        'txtNome
        '
        Me.txtNome.EnterMoveNextControl = True
        Me.txtNome.Location = New System.Drawing.Point(5, 32)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtNome.Properties.Appearance.Options.UseBackColor = True
        Me.txtNome.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtNome.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtNome.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtNome.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtNome.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtNome.Size = New System.Drawing.Size(264, 22)
        Me.txtNome.TabIndex = 2
        '
        'Placa
        '
        Me.Placa.Name = "Placa"
        '
        'idCalcTelemetria
        '
        Me.idCalcTelemetria.Name = "idCalcTelemetria"
        '
        'colOdômetro
        '
        Me.colOdômetro.Name = "colOdômetro"
        '
        'pnlSemUso
        '
        Me.pnlSemUso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlSemUso.Controls.Add(Me.grdComandosSelecionados)
        Me.pnlSemUso.Controls.Add(Me.grbMoveCimaBaixo)
        Me.pnlSemUso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSemUso.Location = New System.Drawing.Point(284, 0)
        Me.pnlSemUso.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSemUso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSemUso.Name = "pnlSemUso"
        Me.pnlSemUso.Size = New System.Drawing.Size(680, 563)
        Me.pnlSemUso.TabIndex = 1
        '
        'grdComandosSelecionados
        '
        Me.grdComandosSelecionados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdComandosSelecionados.Location = New System.Drawing.Point(2, 74)
        Me.grdComandosSelecionados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdComandosSelecionados.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdComandosSelecionados.MainView = Me.grdViewComandos
        Me.grdComandosSelecionados.Name = "grdComandosSelecionados"
        Me.grdComandosSelecionados.Size = New System.Drawing.Size(676, 487)
        Me.grdComandosSelecionados.TabIndex = 7
        Me.grdComandosSelecionados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewComandos})
        '
        'grdViewComandos
        '
        Me.grdViewComandos.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewComandos.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewComandos.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewComandos.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewComandos.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewComandos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewComandos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewComandos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewComandos.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewComandos.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewComandos.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewComandos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewComandos.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewComandos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewComandos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewComandos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewComandos.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewComandos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewComandos.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewComandos.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewComandos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewComandos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewComandos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewComandos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewComandos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewComandos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNomeComando, Me.colDescricaoComando, Me.colClienteNome, Me.colVeiculo, Me.colFormaEnvio, Me.colSensor, Me.colAcao, Me.colidSensor, Me.colidVeiculo, Me.colIdCliente, Me.colidItemComando})
        Me.grdViewComandos.GridControl = Me.grdComandosSelecionados
        Me.grdViewComandos.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewComandos.Name = "grdViewComandos"
        Me.grdViewComandos.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewComandos.OptionsBehavior.ReadOnly = True
        Me.grdViewComandos.OptionsCustomization.AllowFilter = False
        Me.grdViewComandos.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewComandos.OptionsMenu.EnableColumnMenu = False
        Me.grdViewComandos.OptionsMenu.EnableFooterMenu = False
        Me.grdViewComandos.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewComandos.OptionsPrint.AutoWidth = False
        Me.grdViewComandos.OptionsPrint.PrintFooter = False
        Me.grdViewComandos.OptionsSelection.MultiSelect = True
        Me.grdViewComandos.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewComandos.OptionsView.ShowAutoFilterRow = True
        Me.grdViewComandos.OptionsView.ShowFooter = True
        Me.grdViewComandos.OptionsView.ShowGroupedColumns = True
        Me.grdViewComandos.OptionsView.ShowIndicator = False
        '
        'colNomeComando
        '
        Me.colNomeComando.Caption = "Comando"
        Me.colNomeComando.FieldName = "Comando"
        Me.colNomeComando.Name = "colNomeComando"
        Me.colNomeComando.Visible = True
        Me.colNomeComando.VisibleIndex = 0
        '
        'colDescricaoComando
        '
        Me.colDescricaoComando.Caption = "Descrição"
        Me.colDescricaoComando.FieldName = "Descrição"
        Me.colDescricaoComando.Name = "colDescricaoComando"
        Me.colDescricaoComando.Visible = True
        Me.colDescricaoComando.VisibleIndex = 1
        '
        'colClienteNome
        '
        Me.colClienteNome.Caption = "Cliente"
        Me.colClienteNome.FieldName = "Cliente"
        Me.colClienteNome.Name = "colClienteNome"
        Me.colClienteNome.Visible = True
        Me.colClienteNome.VisibleIndex = 2
        '
        'colVeiculo
        '
        Me.colVeiculo.FieldName = "Veiculo"
        Me.colVeiculo.Name = "colVeiculo"
        Me.colVeiculo.Visible = True
        Me.colVeiculo.VisibleIndex = 3
        '
        'colFormaEnvio
        '
        Me.colFormaEnvio.Caption = "Envio"
        Me.colFormaEnvio.FieldName = "Envio"
        Me.colFormaEnvio.Name = "colFormaEnvio"
        Me.colFormaEnvio.Visible = True
        Me.colFormaEnvio.VisibleIndex = 4
        '
        'colSensor
        '
        Me.colSensor.Caption = "Sensor"
        Me.colSensor.FieldName = "Sensor"
        Me.colSensor.Name = "colSensor"
        Me.colSensor.Visible = True
        Me.colSensor.VisibleIndex = 5
        '
        'colAcao
        '
        Me.colAcao.Caption = "Ação"
        Me.colAcao.FieldName = "Ação"
        Me.colAcao.Name = "colAcao"
        Me.colAcao.Visible = True
        Me.colAcao.VisibleIndex = 6
        '
        'colidSensor
        '
        Me.colidSensor.FieldName = "idSensor"
        Me.colidSensor.Name = "colidSensor"
        '
        'colidVeiculo
        '
        Me.colidVeiculo.FieldName = "idVeiculo"
        Me.colidVeiculo.Name = "colidVeiculo"
        '
        'colIdCliente
        '
        Me.colIdCliente.FieldName = "idCliente"
        Me.colIdCliente.Name = "colIdCliente"
        '
        'colidItemComando
        '
        Me.colidItemComando.Caption = "idItemComando"
        Me.colidItemComando.FieldName = "idItemComando"
        Me.colidItemComando.Name = "colidItemComando"
        '
        'grbMoveCimaBaixo
        '
        Me.grbMoveCimaBaixo.Controls.Add(Me.cmdMoverAcima)
        Me.grbMoveCimaBaixo.Controls.Add(Me.cmdMoverAbaixo)
        Me.grbMoveCimaBaixo.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbMoveCimaBaixo.Location = New System.Drawing.Point(2, 2)
        Me.grbMoveCimaBaixo.Name = "grbMoveCimaBaixo"
        Me.grbMoveCimaBaixo.Size = New System.Drawing.Size(676, 72)
        Me.grbMoveCimaBaixo.TabIndex = 4
        Me.grbMoveCimaBaixo.TabStop = False
        '
        'cmdMoverAcima
        '
        Me.cmdMoverAcima.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdMoverAcima.ImageOptions.Image = My.Resources.Resources.moveup_16x16
        Me.cmdMoverAcima.Location = New System.Drawing.Point(184, 29)
        Me.cmdMoverAcima.Name = "cmdMoverAcima"
        Me.cmdMoverAcima.Size = New System.Drawing.Size(144, 24)
        Me.cmdMoverAcima.TabIndex = 2
        Me.cmdMoverAcima.Text = "Mover Acima"
        '
        'cmdMoverAbaixo
        '
        Me.cmdMoverAbaixo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdMoverAbaixo.ImageOptions.Image = My.Resources.Resources.movedown_16x16
        Me.cmdMoverAbaixo.Location = New System.Drawing.Point(370, 29)
        Me.cmdMoverAbaixo.Name = "cmdMoverAbaixo"
        Me.cmdMoverAbaixo.Size = New System.Drawing.Size(144, 24)
        Me.cmdMoverAbaixo.TabIndex = 3
        Me.cmdMoverAbaixo.Text = "Mover Abaixo"
        '
        'colComando
        '
        Me.colComando.FieldName = "Comando"
        Me.colComando.Name = "colComando"
        Me.colComando.Visible = True
        Me.colComando.VisibleIndex = 2
        '
        'colDescricao
        '
        Me.colDescricao.FieldName = "Descrição"
        Me.colDescricao.Name = "colDescricao"
        Me.colDescricao.Visible = True
        Me.colDescricao.VisibleIndex = 3
        '
        'colNomeCliente
        '
        Me.colNomeCliente.FieldName = "Cliente"
        Me.colNomeCliente.Name = "colNomeCliente"
        Me.colNomeCliente.Visible = True
        Me.colNomeCliente.VisibleIndex = 4
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(280, 0)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 563)
        Me.pnlSeparador.TabIndex = 61
        '
        'DsCadListaComandosGridPrincipal
        '
        Me.DsCadListaComandosGridPrincipal.DataSetName = "DsCadListaComandosGridPrincipal"
        Me.DsCadListaComandosGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Qry_Dalredex_Cadastro_Lista_Comandos_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Lista_Comandos_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'Qry_Dalredex_Cadastro_Lista_Itens_Do_ComandoTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Lista_Itens_Do_ComandoTableAdapter.ClearBeforeFill = True
        '
        'colModelo
        '
        Me.colModelo.Name = "colModelo"
        '
        'colIdComando
        '
        Me.colIdComando.FieldName = "idComando"
        Me.colIdComando.Name = "colIdComando"
        '
        'bgwGridComandos
        '
        Me.bgwGridComandos.WorkerSupportsCancellation = True
        '
        'frmCadListaComandos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmCadListaComandos"
        Me.Text = "Cadastro de Lista de Comandos"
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
        CType(Me.cmbFormaEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSaida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSemUso.ResumeLayout(False)
        CType(Me.grdComandosSelecionados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewComandos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbMoveCimaBaixo.ResumeLayout(False)
        CType(Me.DsCadListaComandosGridPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlDadoVeiculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblDescricao As System.Windows.Forms.Label
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents txtNome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblVeiculo As System.Windows.Forms.Label
    Friend WithEvents cmbVeiculo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Placa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents idCalcTelemetria As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOdômetro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents pnlSemUso As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparador As System.Windows.Forms.Panel
    Friend WithEvents DsCadListaComandosGridPrincipal As Dalredex.DsCadListaComandosGridPrincipal
    Friend WithEvents Qry_Dalredex_Cadastro_Lista_Comandos_RetornaGridTableAdapter As Dalredex.DsCadListaComandosGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Lista_Comandos_RetornaGridTableAdapter
    Friend WithEvents Qry_Dalredex_Cadastro_Lista_Itens_Do_ComandoTableAdapter As Dalredex.DsCadListaComandosRetornaItensTableAdapters.Qry_Dalredex_Cadastro_Lista_Itens_Do_ComandoTableAdapter
    Friend WithEvents colModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblSensor As Label
    Friend WithEvents cmbSaida As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents colIdComando As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblFormaEnvio As Label
    Friend WithEvents cmbFormaEnvio As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents cmdAdicionar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdExcluir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDesligar As DevExpress.XtraEditors.CheckButton
    Friend WithEvents cmdLigar As DevExpress.XtraEditors.CheckButton
    Friend WithEvents cmdMoverAbaixo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdMoverAcima As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bgwGridComandos As System.ComponentModel.BackgroundWorker
    Friend WithEvents colNomeComando As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescricaoComando As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClienteNome As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents grdComandosSelecionados As DevExpress.XtraGrid.GridControl
    Public WithEvents grdViewComandos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colComando As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescricao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNomeCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFormaEnvio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSensor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAcao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSensor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grbMoveCimaBaixo As GroupBox
    Friend WithEvents colidItemComando As DevExpress.XtraGrid.Columns.GridColumn
End Class
