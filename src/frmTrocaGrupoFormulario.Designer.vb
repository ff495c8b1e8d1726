<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrocaGrupoFormulario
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
    'Pode ser modificado no Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTrocaGrupoFormulario))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundo2 = New System.Windows.Forms.Panel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pnlMensagem = New DevExpress.XtraEditors.PanelControl()
        Me.grdMensagem = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexOperacaoGeralRetornaFormulariosGrupoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsOperRetornaFormulariosGrupo = New Dalredex.dsOperRetornaFormulariosGrupo()
        Me.grdViewAtuador = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colÍndice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlGrupoMensagem = New DevExpress.XtraEditors.GroupControl()
        Me.lblGrupo = New System.Windows.Forms.Label()
        Me.cmbGrupo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.pnlRodapeBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.pnlBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEnviar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlDireito = New System.Windows.Forms.Panel()
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl()
        Me.lblVeiculo = New System.Windows.Forms.Label()
        Me.cmbVeiculo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.ttpAlertasMensagens = New System.Windows.Forms.ToolTip(Me.components)
        Me.Qry_Dalredex_Operacao_Geral_RetornaFormulariosGrupoTableAdapter = New Dalredex.dsOperRetornaFormulariosGrupoTableAdapters.Qry_Dalredex_Operacao_Geral_RetornaFormulariosGrupoTableAdapter()
        Me.bgwCarregaDados = New System.ComponentModel.BackgroundWorker()
        Me.pnlFundo.SuspendLayout()
        Me.pnlFundo2.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.pnlMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMensagem.SuspendLayout()
        CType(Me.grdMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexOperacaoGeralRetornaFormulariosGrupoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOperRetornaFormulariosGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewAtuador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGrupoMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGrupoMensagem.SuspendLayout()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRodapeBotoesSalvarCancelar.SuspendLayout()
        Me.pnlBotoesSalvarCancelar.SuspendLayout()
        Me.pnlDireito.SuspendLayout()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlLogo.TabIndex = 38
        Me.ttpAlertasMensagens.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Exemplo Sistemas")
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlFundo2)
        Me.pnlFundo.Controls.Add(Me.pnlDireito)
        Me.pnlFundo.Controls.Add(Me.pnlBotoes)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Size = New System.Drawing.Size(584, 531)
        Me.pnlFundo.TabIndex = 37
        '
        'pnlFundo2
        '
        Me.pnlFundo2.Controls.Add(Me.pnlBordaGrid)
        Me.pnlFundo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo2.Location = New System.Drawing.Point(0, 92)
        Me.pnlFundo2.Name = "pnlFundo2"
        Me.pnlFundo2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo2.Size = New System.Drawing.Size(584, 439)
        Me.pnlFundo2.TabIndex = 1
        '
        'pnlBordaGrid
        '
        Me.pnlBordaGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGrid.Controls.Add(Me.pnlMensagem)
        Me.pnlBordaGrid.Controls.Add(Me.pnlSeparador)
        Me.pnlBordaGrid.Controls.Add(Me.pnlGrupoMensagem)
        Me.pnlBordaGrid.Controls.Add(Me.pnlRodapeBotoesSalvarCancelar)
        Me.pnlBordaGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGrid.Location = New System.Drawing.Point(4, 0)
        Me.pnlBordaGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGrid.Name = "pnlBordaGrid"
        Me.pnlBordaGrid.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlBordaGrid.Size = New System.Drawing.Size(576, 435)
        Me.pnlBordaGrid.TabIndex = 0
        '
        'pnlMensagem
        '
        Me.pnlMensagem.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlMensagem.Controls.Add(Me.grdMensagem)
        Me.pnlMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMensagem.Location = New System.Drawing.Point(6, 90)
        Me.pnlMensagem.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlMensagem.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlMensagem.Name = "pnlMensagem"
        Me.pnlMensagem.Size = New System.Drawing.Size(564, 310)
        Me.pnlMensagem.TabIndex = 12
        '
        'grdMensagem
        '
        Me.grdMensagem.DataSource = Me.QryDalredexOperacaoGeralRetornaFormulariosGrupoBindingSource
        Me.grdMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMensagem.Location = New System.Drawing.Point(2, 2)
        Me.grdMensagem.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdMensagem.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdMensagem.MainView = Me.grdViewAtuador
        Me.grdMensagem.Name = "grdMensagem"
        Me.grdMensagem.Size = New System.Drawing.Size(560, 306)
        Me.grdMensagem.TabIndex = 2
        Me.grdMensagem.TabStop = False
        Me.grdMensagem.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAtuador})
        '
        'QryDalredexOperacaoGeralRetornaFormulariosGrupoBindingSource
        '
        Me.QryDalredexOperacaoGeralRetornaFormulariosGrupoBindingSource.DataMember = "Qry_Dalredex_Operacao_Geral_RetornaFormulariosGrupo"
        Me.QryDalredexOperacaoGeralRetornaFormulariosGrupoBindingSource.DataSource = Me.DsOperRetornaFormulariosGrupo
        '
        'DsOperRetornaFormulariosGrupo
        '
        Me.DsOperRetornaFormulariosGrupo.DataSetName = "dsOperRetornaFormulariosGrupo"
        Me.DsOperRetornaFormulariosGrupo.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewAtuador
        '
        Me.grdViewAtuador.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewAtuador.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewAtuador.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewAtuador.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewAtuador.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewAtuador.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewAtuador.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewAtuador.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewAtuador.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewAtuador.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewAtuador.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewAtuador.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewAtuador.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewAtuador.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewAtuador.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewAtuador.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewAtuador.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewAtuador.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewAtuador.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewAtuador.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewAtuador.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewAtuador.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewAtuador.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewAtuador.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colÍndice, Me.colNome, Me.colTipo})
        Me.grdViewAtuador.GridControl = Me.grdMensagem
        Me.grdViewAtuador.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewAtuador.Name = "grdViewAtuador"
        Me.grdViewAtuador.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewAtuador.OptionsBehavior.Editable = False
        Me.grdViewAtuador.OptionsBehavior.ReadOnly = True
        Me.grdViewAtuador.OptionsCustomization.AllowFilter = False
        Me.grdViewAtuador.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewAtuador.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewAtuador.OptionsMenu.EnableColumnMenu = False
        Me.grdViewAtuador.OptionsMenu.EnableFooterMenu = False
        Me.grdViewAtuador.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewAtuador.OptionsPrint.AutoWidth = False
        Me.grdViewAtuador.OptionsPrint.PrintFooter = False
        Me.grdViewAtuador.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewAtuador.OptionsView.ShowGroupedColumns = True
        Me.grdViewAtuador.OptionsView.ShowGroupPanel = False
        Me.grdViewAtuador.OptionsView.ShowIndicator = False
        '
        'colÍndice
        '
        Me.colÍndice.FieldName = "Índice"
        Me.colÍndice.Name = "colÍndice"
        Me.colÍndice.Visible = True
        Me.colÍndice.VisibleIndex = 0
        '
        'colNome
        '
        Me.colNome.FieldName = "Nome"
        Me.colNome.Name = "colNome"
        Me.colNome.Visible = True
        Me.colNome.VisibleIndex = 1
        '
        'colTipo
        '
        Me.colTipo.FieldName = "Tipo"
        Me.colTipo.Name = "colTipo"
        Me.colTipo.Visible = True
        Me.colTipo.VisibleIndex = 2
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparador.Location = New System.Drawing.Point(6, 86)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(564, 4)
        Me.pnlSeparador.TabIndex = 1
        '
        'pnlGrupoMensagem
        '
        Me.pnlGrupoMensagem.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlGrupoMensagem.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pnlGrupoMensagem.AppearanceCaption.Options.UseFont = True
        Me.pnlGrupoMensagem.AppearanceCaption.Options.UseForeColor = True
        Me.pnlGrupoMensagem.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlGrupoMensagem.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlGrupoMensagem.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlGrupoMensagem.Controls.Add(Me.lblGrupo)
        Me.pnlGrupoMensagem.Controls.Add(Me.cmbGrupo)
        Me.pnlGrupoMensagem.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGrupoMensagem.Location = New System.Drawing.Point(6, 6)
        Me.pnlGrupoMensagem.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlGrupoMensagem.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGrupoMensagem.Name = "pnlGrupoMensagem"
        Me.pnlGrupoMensagem.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlGrupoMensagem.Size = New System.Drawing.Size(564, 80)
        Me.pnlGrupoMensagem.TabIndex = 0
        Me.pnlGrupoMensagem.Text = "Novo Grupo de Mensagem"
        '
        'lblGrupo
        '
        Me.lblGrupo.Location = New System.Drawing.Point(16, 44)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(36, 14)
        Me.lblGrupo.TabIndex = 89
        Me.lblGrupo.Text = "Grupo"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbGrupo
        '
        Me.cmbGrupo.EnterMoveNextControl = True
        Me.cmbGrupo.Location = New System.Drawing.Point(56, 40)
        Me.cmbGrupo.Name = "cmbGrupo"
        Me.cmbGrupo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbGrupo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbGrupo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGrupo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbGrupo.Properties.NullText = "-"
        Me.cmbGrupo.Size = New System.Drawing.Size(264, 22)
        Me.cmbGrupo.TabIndex = 0
        '
        'pnlRodapeBotoesSalvarCancelar
        '
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.pnlBotoesSalvarCancelar)
        Me.pnlRodapeBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlRodapeBotoesSalvarCancelar.Location = New System.Drawing.Point(6, 400)
        Me.pnlRodapeBotoesSalvarCancelar.Name = "pnlRodapeBotoesSalvarCancelar"
        Me.pnlRodapeBotoesSalvarCancelar.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlRodapeBotoesSalvarCancelar.Size = New System.Drawing.Size(564, 29)
        Me.pnlRodapeBotoesSalvarCancelar.TabIndex = 2
        '
        'pnlBotoesSalvarCancelar
        '
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdCancelar)
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdEnviar)
        Me.pnlBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBotoesSalvarCancelar.Location = New System.Drawing.Point(416, 5)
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
        Me.cmdEnviar.Text = "Enviar"
        Me.cmdEnviar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdEnviar.ToolTipTitle = "Salvar"
        '
        'pnlDireito
        '
        Me.pnlDireito.Controls.Add(Me.pnlFiltro)
        Me.pnlDireito.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDireito.Location = New System.Drawing.Point(0, 32)
        Me.pnlDireito.Name = "pnlDireito"
        Me.pnlDireito.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlDireito.Size = New System.Drawing.Size(584, 60)
        Me.pnlDireito.TabIndex = 0
        '
        'pnlFiltro
        '
        Me.pnlFiltro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFiltro.Controls.Add(Me.lblVeiculo)
        Me.pnlFiltro.Controls.Add(Me.cmbVeiculo)
        Me.pnlFiltro.Controls.Add(Me.lblCliente)
        Me.pnlFiltro.Controls.Add(Me.cmbCliente)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFiltro.Location = New System.Drawing.Point(4, 0)
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(576, 56)
        Me.pnlFiltro.TabIndex = 0
        '
        'lblVeiculo
        '
        Me.lblVeiculo.Location = New System.Drawing.Point(284, 8)
        Me.lblVeiculo.Name = "lblVeiculo"
        Me.lblVeiculo.Size = New System.Drawing.Size(100, 14)
        Me.lblVeiculo.TabIndex = 84
        Me.lblVeiculo.Text = "Veículo"
        Me.lblVeiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbVeiculo
        '
        Me.cmbVeiculo.EnterMoveNextControl = True
        Me.cmbVeiculo.Location = New System.Drawing.Point(284, 28)
        Me.cmbVeiculo.Name = "cmbVeiculo"
        Me.cmbVeiculo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbVeiculo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbVeiculo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbVeiculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVeiculo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbVeiculo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbVeiculo.Properties.NullText = "-"
        Me.cmbVeiculo.Size = New System.Drawing.Size(132, 22)
        Me.cmbVeiculo.TabIndex = 1
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(8, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(100, 14)
        Me.lblCliente.TabIndex = 78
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
        'pnlBotoes
        '
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 0)
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Size = New System.Drawing.Size(584, 32)
        Me.pnlBotoes.TabIndex = 1
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(584, 30)
        Me.pnlTopo.TabIndex = 36
        '
        'ttpAlertasMensagens
        '
        Me.ttpAlertasMensagens.IsBalloon = True
        '
        'Qry_Dalredex_Operacao_Geral_RetornaFormulariosGrupoTableAdapter
        '
        Me.Qry_Dalredex_Operacao_Geral_RetornaFormulariosGrupoTableAdapter.ClearBeforeFill = True
        '
        'frmTrocaGrupoFormulario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 561)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmTrocaGrupoFormulario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trocar Grupo de Mensagens"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlFundo2.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.pnlMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMensagem.ResumeLayout(False)
        CType(Me.grdMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexOperacaoGeralRetornaFormulariosGrupoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOperRetornaFormulariosGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewAtuador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGrupoMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGrupoMensagem.ResumeLayout(False)
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRodapeBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlDireito.ResumeLayout(False)
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As Panel
    Friend WithEvents ttpAlertasMensagens As ToolTip
    Friend WithEvents pnlFundo As Panel
    Friend WithEvents pnlFundo2 As Panel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlRodapeBotoesSalvarCancelar As Panel
    Friend WithEvents pnlBotoesSalvarCancelar As Panel
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEnviar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlDireito As Panel
    Public WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblVeiculo As Label
    Public WithEvents cmbVeiculo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents lblCliente As Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Public WithEvents pnlBotoes As Panel
    Friend WithEvents pnlTopo As Panel
    Friend WithEvents pnlMensagem As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdMensagem As DevExpress.XtraGrid.GridControl
    Public WithEvents grdViewAtuador As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pnlSeparador As Panel
    Friend WithEvents pnlGrupoMensagem As DevExpress.XtraEditors.GroupControl
    Public WithEvents lblGrupo As Label
    Public WithEvents cmbGrupo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents QryDalredexOperacaoGeralRetornaFormulariosGrupoBindingSource As BindingSource
    Friend WithEvents DsOperRetornaFormulariosGrupo As Dalredex.dsOperRetornaFormulariosGrupo
    Friend WithEvents colÍndice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Qry_Dalredex_Operacao_Geral_RetornaFormulariosGrupoTableAdapter As Dalredex.dsOperRetornaFormulariosGrupoTableAdapters.Qry_Dalredex_Operacao_Geral_RetornaFormulariosGrupoTableAdapter
    Friend WithEvents bgwCarregaDados As System.ComponentModel.BackgroundWorker
End Class
