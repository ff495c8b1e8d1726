<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEspelhamentoAutomatico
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEspelhamentoAutomatico))
        Me.DsCadEspelhamentoAutomatico = New Dalredex.dsCadEspelhamentoAutomatico()
        Me.QryDalredexCadastroEspelhamentoAutomaticoRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridTableAdapter = New Dalredex.dsCadEspelhamentoAutomaticoTableAdapters.Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridTableAdapter()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGR_ASsoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPermiteControle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEnviaComando = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataCriacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuracao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataInicio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAtivo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCriadoPor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIPOrigem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSemUso = New DevExpress.XtraEditors.PanelControl()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlDadoCadastro = New DevExpress.XtraEditors.PanelControl()
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit()
        Me.lblDataInicio = New System.Windows.Forms.Label()
        Me.cmbEnviaComando = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbPermiteControle = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbGRAssoc = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbDuracao = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblDuracao = New System.Windows.Forms.Label()
        Me.dtFim = New DevExpress.XtraEditors.DateEdit()
        Me.lblDataFim = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.tabCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCadastro.SuspendLayout()
        Me.tabGrid.SuspendLayout()
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContainerDados.SuspendLayout()
        CType(Me.grpDadosCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDadosCadastro.SuspendLayout()
        CType((Me.grdCadastro), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(btnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(btnExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadEspelhamentoAutomatico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroEspelhamentoAutomaticoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDadoCadastro.SuspendLayout()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEnviaComando.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPermiteControle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGRAssoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'ttpMatrizCadastro
        '
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Empresa Exemplo")
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da Empresa Exemplo")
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
        Me.pnlContainerDados.Controls.Add(Me.pnlDadoCadastro)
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
        Me.grpDadosCadastro.Text = "Cadastro de Espelhamento Automático"
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroEspelhamentoAutomaticoRetornaGridBindingSource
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente, Me.colGR_ASsoc, Me.colEnviaComando, Me.colPermiteControle, Me.colDataCriacao, Me.colDuracao, Me.colDataInicio, Me.colDataFim, Me.colAtivo, Me.colCriadoPor, Me.colIPOrigem, Me.colIdSistema})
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
        'DsCadEspelhamentoAutomatico
        '
        Me.DsCadEspelhamentoAutomatico.DataSetName = "dsCadEspelhamentoAutomatico"
        Me.DsCadEspelhamentoAutomatico.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroEspelhamentoAutomaticoRetornaGridBindingSource
        '
        Me.QryDalredexCadastroEspelhamentoAutomaticoRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid"
        Me.QryDalredexCadastroEspelhamentoAutomaticoRetornaGridBindingSource.DataSource = Me.DsCadEspelhamentoAutomatico
        '
        'Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 2
        '
        'colGR_ASsoc
        '
        Me.colGR_ASsoc.Caption = "GR/Assoc"
        Me.colGR_ASsoc.FieldName = "GR_ASsoc"
        Me.colGR_ASsoc.Name = "colGR_ASsoc"
        Me.colGR_ASsoc.Visible = True
        Me.colGR_ASsoc.VisibleIndex = 3
        '
        'colPermiteControle
        '
        Me.colPermiteControle.Caption = "Solicitar/Encerrar"
        Me.colPermiteControle.FieldName = "PermiteControle"
        Me.colPermiteControle.Name = "colPermiteControle"
        Me.colPermiteControle.Visible = True
        Me.colPermiteControle.VisibleIndex = 5
        '
        'colEnviaComando
        '
        Me.colEnviaComando.Caption = "Enviar Comando"
        Me.colEnviaComando.FieldName = "EnviaComando"
        Me.colEnviaComando.Name = "colEnviaComando"
        Me.colEnviaComando.Visible = True
        Me.colEnviaComando.VisibleIndex = 4
        '
        'colDataCriacao
        '
        Me.colDataCriacao.Caption = "Data de Criação"
        Me.colDataCriacao.FieldName = "DataCriacao"
        Me.colDataCriacao.Name = "colDataCriacao"
        Me.colDataCriacao.Visible = True
        Me.colDataCriacao.VisibleIndex = 6
        '
        'colDuracao
        '
        Me.colDuracao.Caption = "Duração"
        Me.colDuracao.FieldName = "Duracao"
        Me.colDuracao.Name = "colDuracao"
        Me.colDuracao.Visible = True
        Me.colDuracao.VisibleIndex = 7
        '
        'colDataInicio
        '
        Me.colDataInicio.Caption = "Data de Início"
        Me.colDataInicio.FieldName = "DataInicio"
        Me.colDataInicio.Name = "colDataInicio"
        Me.colDataInicio.Visible = True
        Me.colDataInicio.VisibleIndex = 8
        '
        'colDataFim
        '
        Me.colDataFim.Caption = "Data de Fim"
        Me.colDataFim.FieldName = "DataFim"
        Me.colDataFim.Name = "colDataFim"
        Me.colDataFim.Visible = True
        Me.colDataFim.VisibleIndex = 9
        '
        'colAtivo
        '
        Me.colAtivo.FieldName = "Ativo"
        Me.colAtivo.Name = "colAtivo"
        Me.colAtivo.Visible = True
        Me.colAtivo.VisibleIndex = 10
        '
        'colCriadoPor
        '
        Me.colCriadoPor.Caption = "Criado Por"
        Me.colCriadoPor.FieldName = "CriadoPor"
        Me.colCriadoPor.Name = "colCriadoPor"
        Me.colCriadoPor.Visible = True
        Me.colCriadoPor.VisibleIndex = 11
        '
        'colIPOrigem
        '
        Me.colIPOrigem.Caption = "IP Origem"
        Me.colIPOrigem.FieldName = "IPOrigem"
        Me.colIPOrigem.Name = "colIPOrigem"
        Me.colIPOrigem.Visible = True
        Me.colIPOrigem.VisibleIndex = 12
        '
        'colIdSistema
        '
        Me.colIdSistema.FieldName = "idSistema"
        Me.colIdSistema.Name = "colIdSistema"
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
        Me.pnlSemUso.TabIndex = 61
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(280, 0)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 563)
        Me.pnlSeparador.TabIndex = 60
        '
        'pnlDadoCadastro
        '
        Me.pnlDadoCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDadoCadastro.Controls.Add(Me.dtInicio)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDataInicio)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbEnviaComando)
        Me.pnlDadoCadastro.Controls.Add(Me.Label4)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbPermiteControle)
        Me.pnlDadoCadastro.Controls.Add(Me.Label3)
        Me.pnlDadoCadastro.Controls.Add(Me.Label1)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbGRAssoc)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbDuracao)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDuracao)
        Me.pnlDadoCadastro.Controls.Add(Me.dtFim)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDataFim)
        Me.pnlDadoCadastro.Controls.Add(Me.lblCliente)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbCliente)
        Me.pnlDadoCadastro.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDadoCadastro.Location = New System.Drawing.Point(0, 0)
        Me.pnlDadoCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDadoCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDadoCadastro.Name = "pnlDadoCadastro"
        Me.pnlDadoCadastro.Size = New System.Drawing.Size(280, 563)
        Me.pnlDadoCadastro.TabIndex = 59
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = Nothing
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(8, 268)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtInicio.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.dtInicio.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtInicio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtInicio.Properties.Mask.EditMask = ""
        Me.dtInicio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtInicio.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicio.Size = New System.Drawing.Size(128, 22)
        Me.dtInicio.TabIndex = 13
        '
        'lblDataInicio
        '
        Me.lblDataInicio.Location = New System.Drawing.Point(8, 248)
        Me.lblDataInicio.Name = "lblDataInicio"
        Me.lblDataInicio.Size = New System.Drawing.Size(100, 14)
        Me.lblDataInicio.TabIndex = 12
        Me.lblDataInicio.Text = "Data de Início"
        Me.lblDataInicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbEnviaComando
        '
        Me.cmbEnviaComando.EnterMoveNextControl = True
        Me.cmbEnviaComando.Location = New System.Drawing.Point(8, 124)
        Me.cmbEnviaComando.Name = "cmbEnviaComando"
        Me.cmbEnviaComando.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbEnviaComando.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEnviaComando.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbEnviaComando.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEnviaComando.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbEnviaComando.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEnviaComando.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbEnviaComando.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbEnviaComando.Properties.NullText = "-"
        Me.cmbEnviaComando.Properties.PopupView = Me.GridView5
        Me.cmbEnviaComando.Size = New System.Drawing.Size(128, 22)
        Me.cmbEnviaComando.TabIndex = 9
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 14)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Permite Enviar Comando"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPermiteControle
        '
        Me.cmbPermiteControle.Enabled = False
        Me.cmbPermiteControle.EnterMoveNextControl = True
        Me.cmbPermiteControle.Location = New System.Drawing.Point(8, 172)
        Me.cmbPermiteControle.Name = "cmbPermiteControle"
        Me.cmbPermiteControle.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbPermiteControle.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPermiteControle.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbPermiteControle.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbPermiteControle.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbPermiteControle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPermiteControle.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbPermiteControle.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbPermiteControle.Properties.NullText = "-"
        Me.cmbPermiteControle.Properties.PopupView = Me.GridView4
        Me.cmbPermiteControle.Size = New System.Drawing.Size(128, 22)
        Me.cmbPermiteControle.TabIndex = 7
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(228, 14)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Permite Solicitar/Encerrar Espelhamento"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(244, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Gerenciadora de Risco/Associação"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbGRAssoc
        '
        Me.cmbGRAssoc.EnterMoveNextControl = True
        Me.cmbGRAssoc.Location = New System.Drawing.Point(8, 76)
        Me.cmbGRAssoc.Name = "cmbGRAssoc"
        Me.cmbGRAssoc.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbGRAssoc.Properties.Appearance.Options.UseBackColor = True
        Me.cmbGRAssoc.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbGRAssoc.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbGRAssoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbGRAssoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGRAssoc.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGRAssoc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbGRAssoc.Properties.NullText = "-"
        Me.cmbGRAssoc.Properties.PopupView = Me.GridView1
        Me.cmbGRAssoc.Size = New System.Drawing.Size(264, 22)
        Me.cmbGRAssoc.TabIndex = 3
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'cmbDuracao
        '
        Me.cmbDuracao.EnterMoveNextControl = True
        Me.cmbDuracao.Location = New System.Drawing.Point(8, 220)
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
        Me.cmbDuracao.TabIndex = 11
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
        Me.lblDuracao.Location = New System.Drawing.Point(8, 200)
        Me.lblDuracao.Name = "lblDuracao"
        Me.lblDuracao.Size = New System.Drawing.Size(100, 14)
        Me.lblDuracao.TabIndex = 10
        Me.lblDuracao.Text = "Duração"
        Me.lblDuracao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtFim
        '
        Me.dtFim.EditValue = Nothing
        Me.dtFim.EnterMoveNextControl = True
        Me.dtFim.Location = New System.Drawing.Point(144, 268)
        Me.dtFim.Name = "dtFim"
        Me.dtFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFim.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtFim.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dtFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFim.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFim.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtFim.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.dtFim.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtFim.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFim.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtFim.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFim.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtFim.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtFim.Properties.Mask.EditMask = ""
        Me.dtFim.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtFim.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFim.Size = New System.Drawing.Size(128, 22)
        Me.dtFim.TabIndex = 15
        '
        'lblDataFim
        '
        Me.lblDataFim.Location = New System.Drawing.Point(144, 248)
        Me.lblDataFim.Name = "lblDataFim"
        Me.lblDataFim.Size = New System.Drawing.Size(100, 14)
        Me.lblDataFim.TabIndex = 14
        Me.lblDataFim.Text = "Data de Fim"
        Me.lblDataFim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'frmEspelhamentoAutomatico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmEspelhamentoAutomatico"
        Me.Text = "Cadastro de Espelhamento Automático"
        CType(Me.tabCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCadastro.ResumeLayout(False)
        Me.tabGrid.ResumeLayout(False)
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContainerDados.ResumeLayout(False)
        CType(Me.grpDadosCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDadosCadastro.ResumeLayout(False)
        CType((Me.grdCadastro), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(btnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(btnExcluir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadEspelhamentoAutomatico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroEspelhamentoAutomaticoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDadoCadastro.ResumeLayout(False)
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEnviaComando.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPermiteControle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGRAssoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QryDalredexCadastroEspelhamentoAutomaticoRetornaGridBindingSource As BindingSource
    Friend WithEvents DsCadEspelhamentoAutomatico As dsCadEspelhamentoAutomatico
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGR_ASsoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPermiteControle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEnviaComando As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataCriacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDuracao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataInicio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataFim As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAtivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCriadoPor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIPOrigem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridTableAdapter As dsCadEspelhamentoAutomaticoTableAdapters.Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridTableAdapter
    Friend WithEvents colIdSistema As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlSemUso As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparador As Panel
    Friend WithEvents pnlDadoCadastro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbDuracao As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDuracao As Label
    Friend WithEvents dtFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDataFim As Label
    Friend WithEvents lblCliente As Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbGRAssoc As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbEnviaComando As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbPermiteControle As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label3 As Label
    Friend WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDataInicio As Label
End Class
