<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCancelarMonitoramentoDedicado
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCancelarMonitoramentoDedicado))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlGrid = New System.Windows.Forms.Panel()
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.grdCadastro = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroMonitoramentoDedicadoRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid = New Dalredex.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid()
        Me.grdRegistro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFrota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMarca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataCriacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFlagComEvento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonitorarIgn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonitorarCercaAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonitorarCercaUF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVoltouComunicar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colParouComunicar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBloquearVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHorarioBloquearVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDesBloquearVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHorarioDesbloquearVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidVeiculoMonitoramentoDedicado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlTopoBotao = New System.Windows.Forms.Panel()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.cmdAtualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlExportar = New System.Windows.Forms.Panel()
        Me.cmdEmbarcar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.bgwGrid = New System.ComponentModel.BackgroundWorker()
        Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridTableAdapter = New Dalredex.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridTableAdapters.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridTableAdapter()
        Me.pnlFundo.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroMonitoramentoDedicadoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopoBotao.SuspendLayout()
        Me.pnlBotoes.SuspendLayout()
        Me.pnlExportar.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo.BackgroundImage = My.Resources.Resources.Icone_Logo_3S_Metade_Branco
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlLogo.Location = New System.Drawing.Point(4, 4)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(52, 52)
        Me.pnlLogo.TabIndex = 20
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlGrid)
        Me.pnlFundo.Controls.Add(Me.pnlTopoBotao)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Size = New System.Drawing.Size(984, 655)
        Me.pnlFundo.TabIndex = 19
        '
        'pnlGrid
        '
        Me.pnlGrid.Controls.Add(Me.pgpProgresso)
        Me.pnlGrid.Controls.Add(Me.pnlBordaGrid)
        Me.pnlGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrid.Location = New System.Drawing.Point(0, 32)
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlGrid.Size = New System.Drawing.Size(984, 623)
        Me.pnlGrid.TabIndex = 2
        '
        'pgpProgresso
        '
        Me.pgpProgresso.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pgpProgresso.Appearance.Options.UseBackColor = True
        Me.pgpProgresso.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pgpProgresso.AppearanceCaption.Options.UseFont = True
        Me.pgpProgresso.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.pgpProgresso.AppearanceDescription.Options.UseFont = True
        Me.pgpProgresso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pgpProgresso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pgpProgresso.Caption = "Por Favor Aguarde"
        Me.pgpProgresso.Description = "Carregando ..."
        Me.pgpProgresso.ImageHorzOffset = 8
        Me.pgpProgresso.Location = New System.Drawing.Point(396, 244)
        Me.pgpProgresso.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.pgpProgresso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pgpProgresso.Name = "pgpProgresso"
        Me.pgpProgresso.ShowToolTips = False
        Me.pgpProgresso.Size = New System.Drawing.Size(192, 51)
        Me.pgpProgresso.TabIndex = 8
        Me.pgpProgresso.TabStop = False
        Me.pgpProgresso.Visible = False
        '
        'pnlBordaGrid
        '
        Me.pnlBordaGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGrid.Controls.Add(Me.grdCadastro)
        Me.pnlBordaGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGrid.Location = New System.Drawing.Point(4, 0)
        Me.pnlBordaGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGrid.Name = "pnlBordaGrid"
        Me.pnlBordaGrid.Size = New System.Drawing.Size(976, 619)
        Me.pnlBordaGrid.TabIndex = 2
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroMonitoramentoDedicadoRetornaGridBindingSource
        Me.grdCadastro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCadastro.Location = New System.Drawing.Point(2, 2)
        Me.grdCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdCadastro.MainView = Me.grdRegistro
        Me.grdCadastro.Name = "grdCadastro"
        Me.grdCadastro.Size = New System.Drawing.Size(972, 615)
        Me.grdCadastro.TabIndex = 0
        Me.grdCadastro.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdRegistro})
        '
        'QryDalredexCadastroMonitoramentoDedicadoRetornaGridBindingSource
        '
        Me.QryDalredexCadastroMonitoramentoDedicadoRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid"
        Me.QryDalredexCadastroMonitoramentoDedicadoRetornaGridBindingSource.DataSource = Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid
        '
        'Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid
        '
        Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.DataSetName = "Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid"
        Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.grdRegistro.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdRegistro.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdRegistro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente, Me.colFrota, Me.colPlaca, Me.colMarca, Me.colModelo, Me.colDataCriacao, Me.colFlagComEvento, Me.colMonitorarIgn, Me.colMonitorarCercaAlvo, Me.colMonitorarCercaUF, Me.colVoltouComunicar, Me.colParouComunicar, Me.colBloquearVeiculo, Me.colHorarioBloquearVeiculo, Me.colDesBloquearVeiculo, Me.colHorarioDesbloquearVeiculo, Me.colidVeiculo, Me.colidVeiculoMonitoramentoDedicado})
        Me.grdRegistro.GridControl = Me.grdCadastro
        Me.grdRegistro.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdRegistro.Name = "grdRegistro"
        Me.grdRegistro.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdRegistro.OptionsBehavior.Editable = False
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
        Me.grdRegistro.OptionsSelection.MultiSelect = True
        Me.grdRegistro.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdRegistro.OptionsView.EnableAppearanceEvenRow = True
        Me.grdRegistro.OptionsView.ShowAutoFilterRow = True
        Me.grdRegistro.OptionsView.ShowFooter = True
        Me.grdRegistro.OptionsView.ShowGroupedColumns = True
        Me.grdRegistro.OptionsView.ShowIndicator = False
        '
        'colCliente
        '
        Me.colCliente.Caption = "Cliente"
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 1
        '
        'colFrota
        '
        Me.colFrota.Caption = "Frota"
        Me.colFrota.FieldName = "Frota"
        Me.colFrota.Name = "colFrota"
        Me.colFrota.Visible = True
        Me.colFrota.VisibleIndex = 2
        '
        'colPlaca
        '
        Me.colPlaca.FieldName = "Placa"
        Me.colPlaca.Name = "colPlaca"
        Me.colPlaca.Visible = True
        Me.colPlaca.VisibleIndex = 3
        '
        'colMarca
        '
        Me.colMarca.FieldName = "Marca"
        Me.colMarca.Name = "colMarca"
        Me.colMarca.Visible = True
        Me.colMarca.VisibleIndex = 4
        '
        'colModelo
        '
        Me.colModelo.FieldName = "Modelo"
        Me.colModelo.Name = "colModelo"
        Me.colModelo.Visible = True
        Me.colModelo.VisibleIndex = 5
        '
        'colDataCriacao
        '
        Me.colDataCriacao.Caption = "Criado Em"
        Me.colDataCriacao.FieldName = "DataCriacao"
        Me.colDataCriacao.Name = "colDataCriacao"
        Me.colDataCriacao.Visible = True
        Me.colDataCriacao.VisibleIndex = 6
        '
        'colFlagComEvento
        '
        Me.colFlagComEvento.AppearanceCell.Options.UseTextOptions = True
        Me.colFlagComEvento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colFlagComEvento.Caption = "Evento Aberto"
        Me.colFlagComEvento.FieldName = "FlagComEvento"
        Me.colFlagComEvento.Name = "colFlagComEvento"
        Me.colFlagComEvento.Visible = True
        Me.colFlagComEvento.VisibleIndex = 7
        '
        'colMonitorarIgn
        '
        Me.colMonitorarIgn.AppearanceCell.Options.UseTextOptions = True
        Me.colMonitorarIgn.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMonitorarIgn.FieldName = "MonitorarIgn"
        Me.colMonitorarIgn.Name = "colMonitorarIgn"
        Me.colMonitorarIgn.Visible = True
        Me.colMonitorarIgn.VisibleIndex = 8
        '
        'colMonitorarCercaAlvo
        '
        Me.colMonitorarCercaAlvo.AppearanceCell.Options.UseTextOptions = True
        Me.colMonitorarCercaAlvo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMonitorarCercaAlvo.FieldName = "MonitorarCercaAlvo"
        Me.colMonitorarCercaAlvo.Name = "colMonitorarCercaAlvo"
        Me.colMonitorarCercaAlvo.Visible = True
        Me.colMonitorarCercaAlvo.VisibleIndex = 9
        '
        'colMonitorarCercaUF
        '
        Me.colMonitorarCercaUF.AppearanceCell.Options.UseTextOptions = True
        Me.colMonitorarCercaUF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMonitorarCercaUF.FieldName = "MonitorarCercaUF"
        Me.colMonitorarCercaUF.Name = "colMonitorarCercaUF"
        Me.colMonitorarCercaUF.Visible = True
        Me.colMonitorarCercaUF.VisibleIndex = 10
        '
        'colVoltouComunicar
        '
        Me.colVoltouComunicar.AppearanceCell.Options.UseTextOptions = True
        Me.colVoltouComunicar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVoltouComunicar.FieldName = "VoltouComunicar"
        Me.colVoltouComunicar.Name = "colVoltouComunicar"
        Me.colVoltouComunicar.Visible = True
        Me.colVoltouComunicar.VisibleIndex = 11
        '
        'colParouComunicar
        '
        Me.colParouComunicar.AppearanceCell.Options.UseTextOptions = True
        Me.colParouComunicar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colParouComunicar.FieldName = "ParouComunicar"
        Me.colParouComunicar.Name = "colParouComunicar"
        Me.colParouComunicar.Visible = True
        Me.colParouComunicar.VisibleIndex = 12
        '
        'colBloquearVeiculo
        '
        Me.colBloquearVeiculo.AppearanceCell.Options.UseTextOptions = True
        Me.colBloquearVeiculo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBloquearVeiculo.FieldName = "BloquearVeiculo"
        Me.colBloquearVeiculo.Name = "colBloquearVeiculo"
        Me.colBloquearVeiculo.Visible = True
        Me.colBloquearVeiculo.VisibleIndex = 13
        '
        'colHorarioBloquearVeiculo
        '
        Me.colHorarioBloquearVeiculo.AppearanceCell.Options.UseTextOptions = True
        Me.colHorarioBloquearVeiculo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colHorarioBloquearVeiculo.FieldName = "HorarioBloquearVeiculo"
        Me.colHorarioBloquearVeiculo.Name = "colHorarioBloquearVeiculo"
        Me.colHorarioBloquearVeiculo.Visible = True
        Me.colHorarioBloquearVeiculo.VisibleIndex = 14
        '
        'colDesBloquearVeiculo
        '
        Me.colDesBloquearVeiculo.AppearanceCell.Options.UseTextOptions = True
        Me.colDesBloquearVeiculo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDesBloquearVeiculo.FieldName = "DesBloquearVeiculo"
        Me.colDesBloquearVeiculo.Name = "colDesBloquearVeiculo"
        Me.colDesBloquearVeiculo.Visible = True
        Me.colDesBloquearVeiculo.VisibleIndex = 15
        '
        'colHorarioDesbloquearVeiculo
        '
        Me.colHorarioDesbloquearVeiculo.AppearanceCell.Options.UseTextOptions = True
        Me.colHorarioDesbloquearVeiculo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colHorarioDesbloquearVeiculo.FieldName = "HorarioDesbloquearVeiculo"
        Me.colHorarioDesbloquearVeiculo.Name = "colHorarioDesbloquearVeiculo"
        Me.colHorarioDesbloquearVeiculo.Visible = True
        Me.colHorarioDesbloquearVeiculo.VisibleIndex = 16
        '
        'colidVeiculo
        '
        Me.colidVeiculo.FieldName = "idVeiculo"
        Me.colidVeiculo.Name = "colidVeiculo"
        '
        'colidVeiculoMonitoramentoDedicado
        '
        Me.colidVeiculoMonitoramentoDedicado.FieldName = "idVeiculoMonitoramentoDedicado"
        Me.colidVeiculoMonitoramentoDedicado.Name = "colidVeiculoMonitoramentoDedicado"
        '
        'pnlTopoBotao
        '
        Me.pnlTopoBotao.Controls.Add(Me.pnlBotoes)
        Me.pnlTopoBotao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopoBotao.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopoBotao.Name = "pnlTopoBotao"
        Me.pnlTopoBotao.Size = New System.Drawing.Size(984, 32)
        Me.pnlTopoBotao.TabIndex = 0
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Controls.Add(Me.cmdAtualizar)
        Me.pnlBotoes.Controls.Add(Me.pnlExportar)
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 0)
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Size = New System.Drawing.Size(984, 32)
        Me.pnlBotoes.TabIndex = 0
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdAtualizar.ImageOptions.Image = My.Resources.Resources.Atualizar
        Me.cmdAtualizar.Location = New System.Drawing.Point(58, 4)
        Me.cmdAtualizar.Name = "cmdAtualizar"
        Me.cmdAtualizar.Size = New System.Drawing.Size(104, 24)
        Me.cmdAtualizar.TabIndex = 0
        Me.cmdAtualizar.Text = "Atualizar"
        Me.cmdAtualizar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdAtualizar.ToolTipTitle = "Atualizar"
        '
        'pnlExportar
        '
        Me.pnlExportar.Controls.Add(Me.cmdEmbarcar)
        Me.pnlExportar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlExportar.Location = New System.Drawing.Point(872, 0)
        Me.pnlExportar.Name = "pnlExportar"
        Me.pnlExportar.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlExportar.Size = New System.Drawing.Size(112, 32)
        Me.pnlExportar.TabIndex = 0
        '
        'cmdEmbarcar
        '
        Me.cmdEmbarcar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdEmbarcar.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdEmbarcar.ImageOptions.Image = CType(resources.GetObject("cmdEmbarcar.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdEmbarcar.Location = New System.Drawing.Point(4, 4)
        Me.cmdEmbarcar.Name = "cmdEmbarcar"
        Me.cmdEmbarcar.Size = New System.Drawing.Size(104, 24)
        Me.cmdEmbarcar.TabIndex = 2
        Me.cmdEmbarcar.Text = "Cancelar"
        Me.cmdEmbarcar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdEmbarcar.ToolTipTitle = "Embarcar"
        '
        'pnlTopo
        '
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(984, 30)
        Me.pnlTopo.TabIndex = 21
        '
        'bgwGrid
        '
        Me.bgwGrid.WorkerSupportsCancellation = True
        '
        'Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'frmCancelarMonitoramentoDedicado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmCancelarMonitoramentoDedicado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cancelar Monitoramento Dedicado"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroMonitoramentoDedicadoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopoBotao.ResumeLayout(False)
        Me.pnlBotoes.ResumeLayout(False)
        Me.pnlExportar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlLogo As Panel
    Friend WithEvents pnlFundo As Panel
    Friend WithEvents pnlGrid As Panel
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdCadastro As DevExpress.XtraGrid.GridControl
    Public WithEvents grdRegistro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pnlTopo As Panel
    Public WithEvents bgwGrid As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnlTopoBotao As Panel
    Public WithEvents pnlBotoes As Panel
    Public WithEvents cmdAtualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlExportar As Panel
    Friend WithEvents cmdEmbarcar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QryDalredexCadastroMonitoramentoDedicadoRetornaGridBindingSource As BindingSource
    Friend WithEvents Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid
    Friend WithEvents Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridTableAdapter As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridTableAdapters.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridTableAdapter
    Friend WithEvents colPlaca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMarca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataCriacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFlagComEvento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonitorarIgn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonitorarCercaAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonitorarCercaUF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVoltouComunicar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParouComunicar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBloquearVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHorarioBloquearVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDesBloquearVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHorarioDesbloquearVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidVeiculoMonitoramentoDedicado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFrota As DevExpress.XtraGrid.Columns.GridColumn
End Class
