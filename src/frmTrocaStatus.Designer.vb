<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrocaStatus
    Inherits System.Windows.Forms.Form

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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTrocaStatus))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundo2 = New System.Windows.Forms.Panel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBordaGridVeiculo = New DevExpress.XtraEditors.PanelControl()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDataEncerramento = New System.Windows.Forms.Label()
        Me.dtEncerramento = New DevExpress.XtraEditors.DateEdit()
        Me.pnlSubStatus = New DevExpress.XtraEditors.PanelControl()
        Me.grdDadosSubStatus = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexOperacaoTrocarStatusRetornaSubStatusBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsOperRetornaSubStatus = New Dalredex.dsOperRetornaSubStatus()
        Me.grdViewSubStatus = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colidSubStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarEvento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMarcado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbStatus = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.pnlRodapeBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.pnlBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEnviar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatusTableAdapter = New Dalredex.dsOperRetornaSubStatusTableAdapters.Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatusTableAdapter()
        Me.bgwSubstatus = New System.ComponentModel.BackgroundWorker()
        Me.bgwStatus = New System.ComponentModel.BackgroundWorker()
        Me.pnlFundo.SuspendLayout()
        Me.pnlFundo2.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridVeiculo.SuspendLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEncerramento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEncerramento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSubStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSubStatus.SuspendLayout()
        CType(Me.grdDadosSubStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexOperacaoTrocarStatusRetornaSubStatusBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOperRetornaSubStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSubStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRodapeBotoesSalvarCancelar.SuspendLayout()
        Me.pnlBotoesSalvarCancelar.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo.BackgroundImage = My.Resources.Resources.Icone_Logo_3S_Metade_Branco
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlLogo.Location = New System.Drawing.Point(4, 4)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(52, 52)
        Me.pnlLogo.TabIndex = 44
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlFundo2)
        Me.pnlFundo.Controls.Add(Me.pnlBotoes)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Size = New System.Drawing.Size(478, 425)
        Me.pnlFundo.TabIndex = 43
        '
        'pnlFundo2
        '
        Me.pnlFundo2.Controls.Add(Me.pnlBordaGrid)
        Me.pnlFundo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo2.Location = New System.Drawing.Point(0, 32)
        Me.pnlFundo2.Name = "pnlFundo2"
        Me.pnlFundo2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo2.Size = New System.Drawing.Size(478, 393)
        Me.pnlFundo2.TabIndex = 1
        '
        'pnlBordaGrid
        '
        Me.pnlBordaGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGrid.Controls.Add(Me.pnlBordaGridVeiculo)
        Me.pnlBordaGrid.Controls.Add(Me.pnlRodapeBotoesSalvarCancelar)
        Me.pnlBordaGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGrid.Location = New System.Drawing.Point(4, 0)
        Me.pnlBordaGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGrid.Name = "pnlBordaGrid"
        Me.pnlBordaGrid.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlBordaGrid.Size = New System.Drawing.Size(470, 389)
        Me.pnlBordaGrid.TabIndex = 0
        '
        'pnlBordaGridVeiculo
        '
        Me.pnlBordaGridVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridVeiculo.Controls.Add(Me.txtObservacao)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.Label1)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.lblDataEncerramento)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.dtEncerramento)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.pnlSubStatus)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.lblCliente)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.cmbStatus)
        Me.pnlBordaGridVeiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridVeiculo.Location = New System.Drawing.Point(6, 6)
        Me.pnlBordaGridVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridVeiculo.Name = "pnlBordaGridVeiculo"
        Me.pnlBordaGridVeiculo.Size = New System.Drawing.Size(458, 348)
        Me.pnlBordaGridVeiculo.TabIndex = 0
        '
        'txtObservacao
        '
        Me.txtObservacao.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtObservacao.Location = New System.Drawing.Point(8, 252)
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtObservacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtObservacao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtObservacao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtObservacao.Size = New System.Drawing.Size(442, 88)
        Me.txtObservacao.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 232)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 14)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Observação"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataEncerramento
        '
        Me.lblDataEncerramento.Location = New System.Drawing.Point(216, 8)
        Me.lblDataEncerramento.Name = "lblDataEncerramento"
        Me.lblDataEncerramento.Size = New System.Drawing.Size(132, 14)
        Me.lblDataEncerramento.TabIndex = 2
        Me.lblDataEncerramento.Text = "Data de Encerramento"
        Me.lblDataEncerramento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDataEncerramento.Visible = False
        '
        'dtEncerramento
        '
        Me.dtEncerramento.EditValue = ""
        Me.dtEncerramento.EnterMoveNextControl = True
        Me.dtEncerramento.Location = New System.Drawing.Point(216, 28)
        Me.dtEncerramento.Name = "dtEncerramento"
        Me.dtEncerramento.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtEncerramento.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtEncerramento.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtEncerramento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dtEncerramento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEncerramento.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtEncerramento.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtEncerramento.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.dtEncerramento.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtEncerramento.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtEncerramento.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtEncerramento.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtEncerramento.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtEncerramento.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtEncerramento.Properties.Mask.EditMask = ""
        Me.dtEncerramento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtEncerramento.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtEncerramento.Size = New System.Drawing.Size(132, 22)
        Me.dtEncerramento.TabIndex = 3
        Me.dtEncerramento.Visible = False
        '
        'pnlSubStatus
        '
        Me.pnlSubStatus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSubStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlSubStatus.Controls.Add(Me.grdDadosSubStatus)
        Me.pnlSubStatus.Location = New System.Drawing.Point(8, 58)
        Me.pnlSubStatus.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSubStatus.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSubStatus.Name = "pnlSubStatus"
        Me.pnlSubStatus.Size = New System.Drawing.Size(442, 166)
        Me.pnlSubStatus.TabIndex = 4
        '
        'grdDadosSubStatus
        '
        Me.grdDadosSubStatus.DataSource = Me.QryDalredexOperacaoTrocarStatusRetornaSubStatusBindingSource
        Me.grdDadosSubStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDadosSubStatus.Location = New System.Drawing.Point(2, 2)
        Me.grdDadosSubStatus.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdDadosSubStatus.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdDadosSubStatus.MainView = Me.grdViewSubStatus
        Me.grdDadosSubStatus.Name = "grdDadosSubStatus"
        Me.grdDadosSubStatus.Size = New System.Drawing.Size(438, 162)
        Me.grdDadosSubStatus.TabIndex = 0
        Me.grdDadosSubStatus.TabStop = False
        Me.grdDadosSubStatus.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSubStatus})
        '
        'QryDalredexOperacaoTrocarStatusRetornaSubStatusBindingSource
        '
        Me.QryDalredexOperacaoTrocarStatusRetornaSubStatusBindingSource.DataMember = "Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatus"
        Me.QryDalredexOperacaoTrocarStatusRetornaSubStatusBindingSource.DataSource = Me.DsOperRetornaSubStatus
        '
        'DsOperRetornaSubStatus
        '
        Me.DsOperRetornaSubStatus.DataSetName = "dsOperRetornaSubStatus"
        Me.DsOperRetornaSubStatus.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewSubStatus
        '
        Me.grdViewSubStatus.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewSubStatus.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewSubStatus.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewSubStatus.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewSubStatus.Appearance.FocusedCell.BackColor = System.Drawing.Color.Transparent
        Me.grdViewSubStatus.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewSubStatus.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.grdViewSubStatus.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewSubStatus.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewSubStatus.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewSubStatus.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewSubStatus.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewSubStatus.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewSubStatus.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewSubStatus.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewSubStatus.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewSubStatus.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewSubStatus.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewSubStatus.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewSubStatus.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewSubStatus.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewSubStatus.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewSubStatus.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewSubStatus.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewSubStatus.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewSubStatus.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewSubStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewSubStatus.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colidSubStatus, Me.colSubStatus, Me.colGerarEvento, Me.colMarcado})
        Me.grdViewSubStatus.GridControl = Me.grdDadosSubStatus
        Me.grdViewSubStatus.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewSubStatus.Name = "grdViewSubStatus"
        Me.grdViewSubStatus.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewSubStatus.OptionsBehavior.Editable = False
        Me.grdViewSubStatus.OptionsBehavior.ReadOnly = True
        Me.grdViewSubStatus.OptionsCustomization.AllowFilter = False
        Me.grdViewSubStatus.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewSubStatus.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewSubStatus.OptionsMenu.EnableColumnMenu = False
        Me.grdViewSubStatus.OptionsMenu.EnableFooterMenu = False
        Me.grdViewSubStatus.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewSubStatus.OptionsPrint.AutoWidth = False
        Me.grdViewSubStatus.OptionsPrint.PrintFooter = False
        Me.grdViewSubStatus.OptionsSelection.MultiSelect = True
        Me.grdViewSubStatus.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewSubStatus.OptionsView.ShowGroupedColumns = True
        Me.grdViewSubStatus.OptionsView.ShowGroupPanel = False
        Me.grdViewSubStatus.OptionsView.ShowIndicator = False
        '
        'colidSubStatus
        '
        Me.colidSubStatus.FieldName = "idSubStatus"
        Me.colidSubStatus.Name = "colidSubStatus"
        '
        'colSubStatus
        '
        Me.colSubStatus.Caption = "Sub-Status"
        Me.colSubStatus.FieldName = "SubStatus"
        Me.colSubStatus.Name = "colSubStatus"
        Me.colSubStatus.Visible = True
        Me.colSubStatus.VisibleIndex = 1
        '
        'colGerarEvento
        '
        Me.colGerarEvento.FieldName = "Gerar Evento"
        Me.colGerarEvento.Name = "colGerarEvento"
        Me.colGerarEvento.Visible = True
        Me.colGerarEvento.VisibleIndex = 2
        '
        'colMarcado
        '
        Me.colMarcado.Name = "colMarcado"
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(8, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(100, 14)
        Me.lblCliente.TabIndex = 0
        Me.lblCliente.Text = "Status"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbStatus
        '
        Me.cmbStatus.EnterMoveNextControl = True
        Me.cmbStatus.Location = New System.Drawing.Point(8, 28)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbStatus.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbStatus.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatus.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbStatus.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbStatus.Properties.NullText = "-"
        Me.cmbStatus.Size = New System.Drawing.Size(200, 22)
        Me.cmbStatus.TabIndex = 1
        '
        'pnlRodapeBotoesSalvarCancelar
        '
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.pnlBotoesSalvarCancelar)
        Me.pnlRodapeBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlRodapeBotoesSalvarCancelar.Location = New System.Drawing.Point(6, 354)
        Me.pnlRodapeBotoesSalvarCancelar.Name = "pnlRodapeBotoesSalvarCancelar"
        Me.pnlRodapeBotoesSalvarCancelar.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlRodapeBotoesSalvarCancelar.Size = New System.Drawing.Size(458, 29)
        Me.pnlRodapeBotoesSalvarCancelar.TabIndex = 2
        '
        'pnlBotoesSalvarCancelar
        '
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdCancelar)
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdEnviar)
        Me.pnlBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBotoesSalvarCancelar.Location = New System.Drawing.Point(310, 5)
        Me.pnlBotoesSalvarCancelar.Name = "pnlBotoesSalvarCancelar"
        Me.pnlBotoesSalvarCancelar.Size = New System.Drawing.Size(148, 24)
        Me.pnlBotoesSalvarCancelar.TabIndex = 0
        '
        'cmdCancelar
        '
        Me.cmdCancelar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancelar.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdCancelar.Location = New System.Drawing.Point(76, 0)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(72, 24)
        Me.cmdCancelar.TabIndex = 1
        Me.cmdCancelar.Text = "Fechar"
        Me.cmdCancelar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdCancelar.ToolTipTitle = "Cancelar"
        '
        'cmdEnviar
        '
        Me.cmdEnviar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdEnviar.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.cmdEnviar.Location = New System.Drawing.Point(0, 0)
        Me.cmdEnviar.Name = "cmdEnviar"
        Me.cmdEnviar.Size = New System.Drawing.Size(72, 24)
        Me.cmdEnviar.TabIndex = 0
        Me.cmdEnviar.Text = "Salvar"
        Me.cmdEnviar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdEnviar.ToolTipTitle = "Salvar"
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 0)
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Size = New System.Drawing.Size(478, 32)
        Me.pnlBotoes.TabIndex = 1
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(478, 30)
        Me.pnlTopo.TabIndex = 42
        '
        'Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatusTableAdapter
        '
        Me.Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatusTableAdapter.ClearBeforeFill = True
        '
        'frmTrocaStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(478, 455)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmTrocaStatus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Trocar Status"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlFundo2.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridVeiculo.ResumeLayout(False)
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEncerramento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEncerramento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSubStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSubStatus.ResumeLayout(False)
        CType(Me.grdDadosSubStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexOperacaoTrocarStatusRetornaSubStatusBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOperRetornaSubStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSubStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRodapeBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlBotoesSalvarCancelar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo2 As System.Windows.Forms.Panel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBordaGridVeiculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents pnlRodapeBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents pnlBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEnviar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents pnlBotoes As System.Windows.Forms.Panel
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents QryDalredexOperacaoTrocarStatusRetornaSubStatusBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsOperRetornaSubStatus As Dalredex.dsOperRetornaSubStatus
    Friend WithEvents Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatusTableAdapter As Dalredex.dsOperRetornaSubStatusTableAdapters.Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatusTableAdapter
    Friend WithEvents bgwSubstatus As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnlSubStatus As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdDadosSubStatus As DevExpress.XtraGrid.GridControl
    Public WithEvents grdViewSubStatus As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colidSubStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGerarEvento As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents lblDataEncerramento As System.Windows.Forms.Label
    Public WithEvents dtEncerramento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtObservacao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents colMarcado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bgwStatus As System.ComponentModel.BackgroundWorker
End Class
