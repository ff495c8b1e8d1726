<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComandoLote
    Inherits frmMatrizCadastro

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComandoLote))
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFrota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colComando = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipodeEnvio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEnviarApós = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCriadoPor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataCriação = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVálidoAté = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlSemUso = New DevExpress.XtraEditors.PanelControl()
        Me.grdGridVeiculoCadComandoAgendado = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexOperacaoComandoLoteRetornaVeiculosSemComandoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsOperComandoLoteRetornaVeiculoSemComando = New Dalredex.dsOperComandoLoteRetornaVeiculoSemComando()
        Me.grdViewVeiculoCadComandoAgendado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFrota1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMarca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlDadoCadastro = New DevExpress.XtraEditors.PanelControl()
        Me.dtAgendRepeticao = New DevExpress.XtraEditors.DateEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtAgendBloqueio = New DevExpress.XtraEditors.DateEdit()
        Me.lblBloquearApos = New System.Windows.Forms.Label()
        Me.dtAgendDesbloqueio = New DevExpress.XtraEditors.DateEdit()
        Me.lblTipoComando = New System.Windows.Forms.Label()
        Me.cmbComando = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblDesbloquearApos = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComandoTableAdapter = New Dalredex.dsOperComandoLoteRetornaVeiculoSemComandoTableAdapters.Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComandoTableAdapter()
        Me.DsOperComandoLoteRetornaGrid = New Dalredex.dsOperComandoLoteRetornaGrid()
        Me.QryDalredexOperacaoComandoLoteRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Operacao_ComandoLote_RetornaGridTableAdapter = New Dalredex.dsOperComandoLoteRetornaGridTableAdapters.Qry_Dalredex_Operacao_ComandoLote_RetornaGridTableAdapter()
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
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSemUso.SuspendLayout()
        CType(Me.grdGridVeiculoCadComandoAgendado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexOperacaoComandoLoteRetornaVeiculosSemComandoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOperComandoLoteRetornaVeiculoSemComando, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewVeiculoCadComandoAgendado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDadoCadastro.SuspendLayout()
        CType(Me.dtAgendRepeticao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAgendRepeticao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAgendBloqueio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAgendBloqueio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAgendDesbloqueio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAgendDesbloqueio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComando.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOperComandoLoteRetornaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexOperacaoComandoLoteRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Exemplo Sistemas")
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da Exemplo Sistemas")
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
        Me.grpDadosCadastro.Text = "Cadastro de Comandos em Lote"
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexOperacaoComandoLoteRetornaGridBindingSource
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente, Me.colFrota, Me.colPlaca, Me.colComando, Me.colTipodeEnvio, Me.colEnviarApós, Me.colCriadoPor, Me.colDataCriação, Me.colVálidoAté, Me.colidSistema})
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
        CType(Me.cmdCopiarCadastro.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdCopiarCadastro.ImageOptions.Image"), System.Drawing.Image)
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 1
        '
        'colFrota
        '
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
        'colComando
        '
        Me.colComando.FieldName = "Comando"
        Me.colComando.Name = "colComando"
        Me.colComando.Visible = True
        Me.colComando.VisibleIndex = 4
        '
        'colTipodeEnvio
        '
        Me.colTipodeEnvio.FieldName = "Tipo de Envio"
        Me.colTipodeEnvio.Name = "colTipodeEnvio"
        Me.colTipodeEnvio.Visible = True
        Me.colTipodeEnvio.VisibleIndex = 5
        '
        'colEnviarApós
        '
        Me.colEnviarApós.FieldName = "Enviar Após"
        Me.colEnviarApós.Name = "colEnviarApós"
        Me.colEnviarApós.Visible = True
        Me.colEnviarApós.VisibleIndex = 6
        '
        'colCriadoPor
        '
        Me.colCriadoPor.FieldName = "Criado Por"
        Me.colCriadoPor.Name = "colCriadoPor"
        Me.colCriadoPor.Visible = True
        Me.colCriadoPor.VisibleIndex = 7
        '
        'colDataCriação
        '
        Me.colDataCriação.FieldName = "Data Criação"
        Me.colDataCriação.Name = "colDataCriação"
        Me.colDataCriação.Visible = True
        Me.colDataCriação.VisibleIndex = 8
        '
        'colVálidoAté
        '
        Me.colVálidoAté.FieldName = "Válido Até"
        Me.colVálidoAté.Name = "colVálidoAté"
        Me.colVálidoAté.Visible = True
        Me.colVálidoAté.VisibleIndex = 9
        '
        'colidSistema
        '
        Me.colidSistema.FieldName = "idSistema"
        Me.colidSistema.Name = "colidSistema"
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(280, 0)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 563)
        Me.pnlSeparador.TabIndex = 62
        '
        'pnlSemUso
        '
        Me.pnlSemUso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlSemUso.Controls.Add(Me.grdGridVeiculoCadComandoAgendado)
        Me.pnlSemUso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSemUso.Location = New System.Drawing.Point(284, 0)
        Me.pnlSemUso.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSemUso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSemUso.Name = "pnlSemUso"
        Me.pnlSemUso.Size = New System.Drawing.Size(680, 563)
        Me.pnlSemUso.TabIndex = 63
        '
        'grdGridVeiculoCadComandoAgendado
        '
        Me.grdGridVeiculoCadComandoAgendado.DataSource = Me.QryDalredexOperacaoComandoLoteRetornaVeiculosSemComandoBindingSource
        Me.grdGridVeiculoCadComandoAgendado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGridVeiculoCadComandoAgendado.Location = New System.Drawing.Point(2, 2)
        Me.grdGridVeiculoCadComandoAgendado.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdGridVeiculoCadComandoAgendado.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdGridVeiculoCadComandoAgendado.MainView = Me.grdViewVeiculoCadComandoAgendado
        Me.grdGridVeiculoCadComandoAgendado.Name = "grdGridVeiculoCadComandoAgendado"
        Me.grdGridVeiculoCadComandoAgendado.Size = New System.Drawing.Size(676, 559)
        Me.grdGridVeiculoCadComandoAgendado.TabIndex = 2
        Me.grdGridVeiculoCadComandoAgendado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewVeiculoCadComandoAgendado})
        '
        'QryDalredexOperacaoComandoLoteRetornaVeiculosSemComandoBindingSource
        '
        Me.QryDalredexOperacaoComandoLoteRetornaVeiculosSemComandoBindingSource.DataMember = "Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComando"
        Me.QryDalredexOperacaoComandoLoteRetornaVeiculosSemComandoBindingSource.DataSource = Me.DsOperComandoLoteRetornaVeiculoSemComando
        '
        'DsOperComandoLoteRetornaVeiculoSemComando
        '
        Me.DsOperComandoLoteRetornaVeiculoSemComando.DataSetName = "dsOperComandoLoteRetornaVeiculoSemComando"
        Me.DsOperComandoLoteRetornaVeiculoSemComando.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewVeiculoCadComandoAgendado
        '
        Me.grdViewVeiculoCadComandoAgendado.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewVeiculoCadComandoAgendado.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewVeiculoCadComandoAgendado.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdViewVeiculoCadComandoAgendado.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewVeiculoCadComandoAgendado.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoCadComandoAgendado.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewVeiculoCadComandoAgendado.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoCadComandoAgendado.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewVeiculoCadComandoAgendado.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewVeiculoCadComandoAgendado.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewVeiculoCadComandoAgendado.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewVeiculoCadComandoAgendado.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewVeiculoCadComandoAgendado.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewVeiculoCadComandoAgendado.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewVeiculoCadComandoAgendado.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewVeiculoCadComandoAgendado.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewVeiculoCadComandoAgendado.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewVeiculoCadComandoAgendado.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewVeiculoCadComandoAgendado.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewVeiculoCadComandoAgendado.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewVeiculoCadComandoAgendado.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoCadComandoAgendado.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewVeiculoCadComandoAgendado.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdViewVeiculoCadComandoAgendado.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewVeiculoCadComandoAgendado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewVeiculoCadComandoAgendado.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFrota1, Me.colPlaca1, Me.colMarca, Me.colModelo, Me.colCor, Me.colidVeiculo})
        Me.grdViewVeiculoCadComandoAgendado.GridControl = Me.grdGridVeiculoCadComandoAgendado
        Me.grdViewVeiculoCadComandoAgendado.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewVeiculoCadComandoAgendado.Name = "grdViewVeiculoCadComandoAgendado"
        Me.grdViewVeiculoCadComandoAgendado.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewVeiculoCadComandoAgendado.OptionsBehavior.ReadOnly = True
        Me.grdViewVeiculoCadComandoAgendado.OptionsCustomization.AllowFilter = False
        Me.grdViewVeiculoCadComandoAgendado.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewVeiculoCadComandoAgendado.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewVeiculoCadComandoAgendado.OptionsFind.AllowFindPanel = False
        Me.grdViewVeiculoCadComandoAgendado.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdViewVeiculoCadComandoAgendado.OptionsMenu.EnableColumnMenu = False
        Me.grdViewVeiculoCadComandoAgendado.OptionsMenu.EnableFooterMenu = False
        Me.grdViewVeiculoCadComandoAgendado.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewVeiculoCadComandoAgendado.OptionsPrint.AutoWidth = False
        Me.grdViewVeiculoCadComandoAgendado.OptionsPrint.PrintFooter = False
        Me.grdViewVeiculoCadComandoAgendado.OptionsSelection.MultiSelect = True
        Me.grdViewVeiculoCadComandoAgendado.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewVeiculoCadComandoAgendado.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewVeiculoCadComandoAgendado.OptionsView.ShowAutoFilterRow = True
        Me.grdViewVeiculoCadComandoAgendado.OptionsView.ShowFooter = True
        Me.grdViewVeiculoCadComandoAgendado.OptionsView.ShowGroupedColumns = True
        Me.grdViewVeiculoCadComandoAgendado.OptionsView.ShowIndicator = False
        '
        'colFrota1
        '
        Me.colFrota1.FieldName = "Frota"
        Me.colFrota1.Name = "colFrota1"
        Me.colFrota1.Visible = True
        Me.colFrota1.VisibleIndex = 1
        '
        'colPlaca1
        '
        Me.colPlaca1.FieldName = "Placa"
        Me.colPlaca1.Name = "colPlaca1"
        Me.colPlaca1.Visible = True
        Me.colPlaca1.VisibleIndex = 2
        '
        'colMarca
        '
        Me.colMarca.FieldName = "Marca"
        Me.colMarca.Name = "colMarca"
        Me.colMarca.Visible = True
        Me.colMarca.VisibleIndex = 3
        '
        'colModelo
        '
        Me.colModelo.FieldName = "Modelo"
        Me.colModelo.Name = "colModelo"
        Me.colModelo.Visible = True
        Me.colModelo.VisibleIndex = 4
        '
        'colCor
        '
        Me.colCor.FieldName = "Cor"
        Me.colCor.Name = "colCor"
        Me.colCor.Visible = True
        Me.colCor.VisibleIndex = 5
        '
        'colidVeiculo
        '
        Me.colidVeiculo.FieldName = "idVeiculo"
        Me.colidVeiculo.Name = "colidVeiculo"
        '
        'pnlDadoCadastro
        '
        Me.pnlDadoCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDadoCadastro.Controls.Add(Me.dtAgendRepeticao)
        Me.pnlDadoCadastro.Controls.Add(Me.Label2)
        Me.pnlDadoCadastro.Controls.Add(Me.dtAgendBloqueio)
        Me.pnlDadoCadastro.Controls.Add(Me.lblBloquearApos)
        Me.pnlDadoCadastro.Controls.Add(Me.dtAgendDesbloqueio)
        Me.pnlDadoCadastro.Controls.Add(Me.lblTipoComando)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbComando)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDesbloquearApos)
        Me.pnlDadoCadastro.Controls.Add(Me.lblCliente)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbCliente)
        Me.pnlDadoCadastro.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDadoCadastro.Location = New System.Drawing.Point(0, 0)
        Me.pnlDadoCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDadoCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDadoCadastro.Name = "pnlDadoCadastro"
        Me.pnlDadoCadastro.Size = New System.Drawing.Size(280, 563)
        Me.pnlDadoCadastro.TabIndex = 61
        '
        'dtAgendRepeticao
        '
        Me.dtAgendRepeticao.EditValue = ""
        Me.dtAgendRepeticao.EnterMoveNextControl = True
        Me.dtAgendRepeticao.Location = New System.Drawing.Point(8, 220)
        Me.dtAgendRepeticao.Name = "dtAgendRepeticao"
        Me.dtAgendRepeticao.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtAgendRepeticao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtAgendRepeticao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtAgendRepeticao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dtAgendRepeticao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAgendRepeticao.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtAgendRepeticao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAgendRepeticao.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.dtAgendRepeticao.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtAgendRepeticao.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtAgendRepeticao.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtAgendRepeticao.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtAgendRepeticao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtAgendRepeticao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtAgendRepeticao.Properties.MaskSettings.Set("mask", "")
        Me.dtAgendRepeticao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtAgendRepeticao.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtAgendRepeticao.Size = New System.Drawing.Size(264, 22)
        Me.dtAgendRepeticao.TabIndex = 9
        Me.dtAgendRepeticao.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 14)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Repetir Até"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'dtAgendBloqueio
        '
        Me.dtAgendBloqueio.EditValue = ""
        Me.dtAgendBloqueio.EnterMoveNextControl = True
        Me.dtAgendBloqueio.Location = New System.Drawing.Point(8, 124)
        Me.dtAgendBloqueio.Name = "dtAgendBloqueio"
        Me.dtAgendBloqueio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtAgendBloqueio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtAgendBloqueio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtAgendBloqueio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dtAgendBloqueio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAgendBloqueio.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtAgendBloqueio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAgendBloqueio.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.dtAgendBloqueio.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtAgendBloqueio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtAgendBloqueio.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtAgendBloqueio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtAgendBloqueio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtAgendBloqueio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtAgendBloqueio.Properties.MaskSettings.Set("mask", "")
        Me.dtAgendBloqueio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtAgendBloqueio.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtAgendBloqueio.Size = New System.Drawing.Size(264, 22)
        Me.dtAgendBloqueio.TabIndex = 5
        '
        'lblBloquearApos
        '
        Me.lblBloquearApos.Location = New System.Drawing.Point(8, 104)
        Me.lblBloquearApos.Name = "lblBloquearApos"
        Me.lblBloquearApos.Size = New System.Drawing.Size(100, 14)
        Me.lblBloquearApos.TabIndex = 4
        Me.lblBloquearApos.Text = "Bloquear Após"
        Me.lblBloquearApos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtAgendDesbloqueio
        '
        Me.dtAgendDesbloqueio.EditValue = ""
        Me.dtAgendDesbloqueio.EnterMoveNextControl = True
        Me.dtAgendDesbloqueio.Location = New System.Drawing.Point(8, 172)
        Me.dtAgendDesbloqueio.Name = "dtAgendDesbloqueio"
        Me.dtAgendDesbloqueio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtAgendDesbloqueio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtAgendDesbloqueio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtAgendDesbloqueio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dtAgendDesbloqueio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAgendDesbloqueio.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtAgendDesbloqueio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAgendDesbloqueio.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.dtAgendDesbloqueio.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtAgendDesbloqueio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtAgendDesbloqueio.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtAgendDesbloqueio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtAgendDesbloqueio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtAgendDesbloqueio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtAgendDesbloqueio.Properties.MaskSettings.Set("mask", "")
        Me.dtAgendDesbloqueio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtAgendDesbloqueio.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtAgendDesbloqueio.Size = New System.Drawing.Size(264, 22)
        Me.dtAgendDesbloqueio.TabIndex = 7
        '
        'lblTipoComando
        '
        Me.lblTipoComando.Location = New System.Drawing.Point(8, 56)
        Me.lblTipoComando.Name = "lblTipoComando"
        Me.lblTipoComando.Size = New System.Drawing.Size(100, 14)
        Me.lblTipoComando.TabIndex = 2
        Me.lblTipoComando.Text = "Comando"
        Me.lblTipoComando.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbComando
        '
        Me.cmbComando.EnterMoveNextControl = True
        Me.cmbComando.Location = New System.Drawing.Point(8, 76)
        Me.cmbComando.Name = "cmbComando"
        Me.cmbComando.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbComando.Properties.Appearance.Options.UseBackColor = True
        Me.cmbComando.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbComando.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbComando.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbComando.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbComando.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbComando.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbComando.Properties.NullText = "-"
        Me.cmbComando.Properties.PopupView = Me.GridView2
        Me.cmbComando.Size = New System.Drawing.Size(264, 22)
        Me.cmbComando.TabIndex = 3
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'lblDesbloquearApos
        '
        Me.lblDesbloquearApos.Location = New System.Drawing.Point(8, 152)
        Me.lblDesbloquearApos.Name = "lblDesbloquearApos"
        Me.lblDesbloquearApos.Size = New System.Drawing.Size(100, 14)
        Me.lblDesbloquearApos.TabIndex = 6
        Me.lblDesbloquearApos.Text = "Desbloquear Após"
        Me.lblDesbloquearApos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.cmbCliente.TabIndex = 1
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComandoTableAdapter
        '
        Me.Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComandoTableAdapter.ClearBeforeFill = True
        '
        'DsOperComandoLoteRetornaGrid
        '
        Me.DsOperComandoLoteRetornaGrid.DataSetName = "dsOperComandoLoteRetornaGrid"
        Me.DsOperComandoLoteRetornaGrid.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexOperacaoComandoLoteRetornaGridBindingSource
        '
        Me.QryDalredexOperacaoComandoLoteRetornaGridBindingSource.DataMember = "Qry_Dalredex_Operacao_ComandoLote_RetornaGrid"
        Me.QryDalredexOperacaoComandoLoteRetornaGridBindingSource.DataSource = Me.DsOperComandoLoteRetornaGrid
        '
        'Qry_Dalredex_Operacao_ComandoLote_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Operacao_ComandoLote_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'frmComandoLote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmComandoLote"
        Me.Text = "Comandos em Lote"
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
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSemUso.ResumeLayout(False)
        CType(Me.grdGridVeiculoCadComandoAgendado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexOperacaoComandoLoteRetornaVeiculosSemComandoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOperComandoLoteRetornaVeiculoSemComando, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewVeiculoCadComandoAgendado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDadoCadastro.ResumeLayout(False)
        CType(Me.dtAgendRepeticao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAgendRepeticao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAgendBloqueio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAgendBloqueio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAgendDesbloqueio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAgendDesbloqueio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComando.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOperComandoLoteRetornaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexOperacaoComandoLoteRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFrota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlaca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colComando As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipodeEnvio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEnviarApós As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCriadoPor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataCriação As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVálidoAté As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlSeparador As System.Windows.Forms.Panel
    Friend WithEvents pnlSemUso As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDadoCadastro As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdGridVeiculoCadComandoAgendado As DevExpress.XtraGrid.GridControl
    Public WithEvents grdViewVeiculoCadComandoAgendado As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents dtAgendDesbloqueio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTipoComando As System.Windows.Forms.Label
    Friend WithEvents cmbComando As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDesbloquearApos As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFrota1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlaca1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMarca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QryDalredexOperacaoComandoLoteRetornaVeiculosSemComandoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsOperComandoLoteRetornaVeiculoSemComando As Dalredex.dsOperComandoLoteRetornaVeiculoSemComando
    Friend WithEvents Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComandoTableAdapter As Dalredex.dsOperComandoLoteRetornaVeiculoSemComandoTableAdapters.Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComandoTableAdapter
    Friend WithEvents QryDalredexOperacaoComandoLoteRetornaGridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsOperComandoLoteRetornaGrid As Dalredex.dsOperComandoLoteRetornaGrid
    Friend WithEvents Qry_Dalredex_Operacao_ComandoLote_RetornaGridTableAdapter As Dalredex.dsOperComandoLoteRetornaGridTableAdapters.Qry_Dalredex_Operacao_ComandoLote_RetornaGridTableAdapter
    Public WithEvents dtAgendRepeticao As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents dtAgendBloqueio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblBloquearApos As System.Windows.Forms.Label
End Class
