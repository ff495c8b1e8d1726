<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMotorista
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMotorista))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.pnlDadoCadastro = New DevExpress.XtraEditors.PanelControl()
        Me.lblIbutton = New System.Windows.Forms.Label()
        Me.txtIButton = New DevExpress.XtraEditors.TextEdit()
        Me.lblConfereSenha = New System.Windows.Forms.Label()
        Me.txtConfereSenha = New DevExpress.XtraEditors.TextEdit()
        Me.lblSenha = New System.Windows.Forms.Label()
        Me.txtSenha = New DevExpress.XtraEditors.TextEdit()
        Me.lblCPF = New System.Windows.Forms.Label()
        Me.txtCPF = New DevExpress.XtraEditors.TextEdit()
        Me.lblRG = New System.Windows.Forms.Label()
        Me.txtRG = New DevExpress.XtraEditors.TextEdit()
        Me.lblCidade = New System.Windows.Forms.Label()
        Me.txtCidade = New DevExpress.XtraEditors.TextEdit()
        Me.lblUF = New System.Windows.Forms.Label()
        Me.cmbUF = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblBairro = New System.Windows.Forms.Label()
        Me.btnPesquisaCEP = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtBairro = New DevExpress.XtraEditors.TextEdit()
        Me.lblComplemento = New System.Windows.Forms.Label()
        Me.txtComplemento = New DevExpress.XtraEditors.TextEdit()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.lblEndereco = New System.Windows.Forms.Label()
        Me.txtEndereco = New DevExpress.XtraEditors.TextEdit()
        Me.lblCEP = New System.Windows.Forms.Label()
        Me.pnlHabilitacao1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblDataValidade1 = New System.Windows.Forms.Label()
        Me.dtValidade1 = New DevExpress.XtraEditors.DateEdit()
        Me.lblRegistro1 = New System.Windows.Forms.Label()
        Me.txtRegistro1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblCategoriaHabilitacao1 = New System.Windows.Forms.Label()
        Me.cmbCategoriaHabilitacao1 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblTelefone2 = New System.Windows.Forms.Label()
        Me.txtTelefone2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblDDD2 = New System.Windows.Forms.Label()
        Me.txtDDD2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblTelefone1 = New System.Windows.Forms.Label()
        Me.txtTelefone1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblDDD1 = New System.Windows.Forms.Label()
        Me.txtDDD1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblMatricula = New System.Windows.Forms.Label()
        Me.txtMatricula = New DevExpress.XtraEditors.TextEdit()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.lblTipoMotorista = New System.Windows.Forms.Label()
        Me.cmbTipoMotorista = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlSemUso = New DevExpress.XtraEditors.PanelControl()
        Me.DsCadMotoristaGridPrincipal = New Dalredex.dsCadMotoristaGridPrincipal()
        Me.QryDalredexCadastroMotoristaRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_Motorista_RetornaGridTableAdapter = New Dalredex.dsCadMotoristaGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Motorista_RetornaGridTableAdapter()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMatrícula = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIButton_Cartão = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNível = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCPF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTelefone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCelular = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHabilitação = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCategoria = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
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
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDadoCadastro.SuspendLayout()
        CType(Me.txtIButton.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfereSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPesquisaCEP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlHabilitacao1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHabilitacao1.SuspendLayout()
        CType(Me.dtValidade1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValidade1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRegistro1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCategoriaHabilitacao1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefone2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDDD2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefone1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDDD1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMatricula.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoMotorista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadMotoristaGridPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroMotoristaRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da calraNix")
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da calraNix")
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
        Me.pnlContainerDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.pnlContainerDados.Controls.Add(Me.pnlSeparador)
        Me.pnlContainerDados.Controls.Add(Me.pnlSemUso)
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
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroMotoristaRetornaGridBindingSource
        '
        '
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente, Me.colNome, Me.colMatrícula, Me.colIButton_Cartão, Me.colNível, Me.colRG, Me.colCPF, Me.colTelefone, Me.colCelular, Me.colHabilitação, Me.colCategoria, Me.colValidade, Me.colidSistema})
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
        'pnlDadoCadastro
        '
        Me.pnlDadoCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.pnlDadoCadastro.Controls.Add(Me.lblIbutton)
        Me.pnlDadoCadastro.Controls.Add(Me.txtIButton)
        Me.pnlDadoCadastro.Controls.Add(Me.lblConfereSenha)
        Me.pnlDadoCadastro.Controls.Add(Me.txtConfereSenha)
        Me.pnlDadoCadastro.Controls.Add(Me.lblSenha)
        Me.pnlDadoCadastro.Controls.Add(Me.txtSenha)
        Me.pnlDadoCadastro.Controls.Add(Me.lblCPF)
        Me.pnlDadoCadastro.Controls.Add(Me.txtCPF)
        Me.pnlDadoCadastro.Controls.Add(Me.lblRG)
        Me.pnlDadoCadastro.Controls.Add(Me.txtRG)
        Me.pnlDadoCadastro.Controls.Add(Me.lblCidade)
        Me.pnlDadoCadastro.Controls.Add(Me.txtCidade)
        Me.pnlDadoCadastro.Controls.Add(Me.lblUF)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbUF)
        Me.pnlDadoCadastro.Controls.Add(Me.lblBairro)
        Me.pnlDadoCadastro.Controls.Add(Me.btnPesquisaCEP)
        Me.pnlDadoCadastro.Controls.Add(Me.txtBairro)
        Me.pnlDadoCadastro.Controls.Add(Me.lblComplemento)
        Me.pnlDadoCadastro.Controls.Add(Me.txtComplemento)
        Me.pnlDadoCadastro.Controls.Add(Me.lblNumero)
        Me.pnlDadoCadastro.Controls.Add(Me.txtNumero)
        Me.pnlDadoCadastro.Controls.Add(Me.lblEndereco)
        Me.pnlDadoCadastro.Controls.Add(Me.txtEndereco)
        Me.pnlDadoCadastro.Controls.Add(Me.lblCEP)
        Me.pnlDadoCadastro.Controls.Add(Me.pnlHabilitacao1)
        Me.pnlDadoCadastro.Controls.Add(Me.lblTelefone2)
        Me.pnlDadoCadastro.Controls.Add(Me.txtTelefone2)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDDD2)
        Me.pnlDadoCadastro.Controls.Add(Me.txtDDD2)
        Me.pnlDadoCadastro.Controls.Add(Me.lblTelefone1)
        Me.pnlDadoCadastro.Controls.Add(Me.txtTelefone1)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDDD1)
        Me.pnlDadoCadastro.Controls.Add(Me.txtDDD1)
        Me.pnlDadoCadastro.Controls.Add(Me.lblMatricula)
        Me.pnlDadoCadastro.Controls.Add(Me.txtMatricula)
        Me.pnlDadoCadastro.Controls.Add(Me.lblNome)
        Me.pnlDadoCadastro.Controls.Add(Me.txtNome)
        Me.pnlDadoCadastro.Controls.Add(Me.lblTipoMotorista)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbTipoMotorista)
        Me.pnlDadoCadastro.Controls.Add(Me.lblCliente)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbCliente)
        Me.pnlDadoCadastro.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDadoCadastro.Location = New System.Drawing.Point(0, 0)
        Me.pnlDadoCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDadoCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDadoCadastro.Name = "pnlDadoCadastro"
        Me.pnlDadoCadastro.Size = New System.Drawing.Size(280, 563)
        Me.pnlDadoCadastro.TabIndex = 0
        '
        'lblIbutton
        '
        Me.lblIbutton.Location = New System.Drawing.Point(84, 344)
        Me.lblIbutton.Name = "lblIbutton"
        Me.lblIbutton.Size = New System.Drawing.Size(80, 14)
        Me.lblIbutton.TabIndex = 104
        Me.lblIbutton.Text = "IButton/Cartão"
        Me.lblIbutton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIButton
        '
        Me.txtIButton.EditValue = ""
        Me.txtIButton.EnterMoveNextControl = True
        Me.txtIButton.Location = New System.Drawing.Point(84, 364)
        Me.txtIButton.Name = "txtIButton"
        Me.txtIButton.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtIButton.Properties.Appearance.Options.UseBackColor = True
        Me.txtIButton.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtIButton.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtIButton.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtIButton.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtIButton.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtIButton.Properties.MaxLength = 50
        Me.txtIButton.Size = New System.Drawing.Size(92, 22)
        Me.txtIButton.TabIndex = 16
        '
        'lblConfereSenha
        '
        Me.lblConfereSenha.Location = New System.Drawing.Point(144, 392)
        Me.lblConfereSenha.Name = "lblConfereSenha"
        Me.lblConfereSenha.Size = New System.Drawing.Size(100, 14)
        Me.lblConfereSenha.TabIndex = 102
        Me.lblConfereSenha.Text = "Confere Senha"
        Me.lblConfereSenha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConfereSenha
        '
        Me.txtConfereSenha.EnterMoveNextControl = True
        Me.txtConfereSenha.Location = New System.Drawing.Point(144, 412)
        Me.txtConfereSenha.Name = "txtConfereSenha"
        Me.txtConfereSenha.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtConfereSenha.Properties.Appearance.Options.UseBackColor = True
        Me.txtConfereSenha.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtConfereSenha.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtConfereSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtConfereSenha.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtConfereSenha.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtConfereSenha.Properties.MaxLength = 4
        Me.txtConfereSenha.Properties.UseSystemPasswordChar = True
        Me.txtConfereSenha.Size = New System.Drawing.Size(128, 22)
        Me.txtConfereSenha.TabIndex = 18
        '
        'lblSenha
        '
        Me.lblSenha.Location = New System.Drawing.Point(8, 392)
        Me.lblSenha.Name = "lblSenha"
        Me.lblSenha.Size = New System.Drawing.Size(100, 14)
        Me.lblSenha.TabIndex = 100
        Me.lblSenha.Text = "Senha"
        Me.lblSenha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSenha
        '
        Me.txtSenha.EnterMoveNextControl = True
        Me.txtSenha.Location = New System.Drawing.Point(8, 412)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtSenha.Properties.Appearance.Options.UseBackColor = True
        Me.txtSenha.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtSenha.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtSenha.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtSenha.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtSenha.Properties.MaxLength = 4
        Me.txtSenha.Properties.UseSystemPasswordChar = True
        Me.txtSenha.Size = New System.Drawing.Size(128, 22)
        Me.txtSenha.TabIndex = 17
        '
        'lblCPF
        '
        Me.lblCPF.Location = New System.Drawing.Point(144, 104)
        Me.lblCPF.Name = "lblCPF"
        Me.lblCPF.Size = New System.Drawing.Size(128, 14)
        Me.lblCPF.TabIndex = 98
        Me.lblCPF.Text = "CPF"
        Me.lblCPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCPF
        '
        Me.txtCPF.EditValue = ""
        Me.txtCPF.EnterMoveNextControl = True
        Me.txtCPF.Location = New System.Drawing.Point(144, 124)
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtCPF.Properties.Appearance.Options.UseBackColor = True
        Me.txtCPF.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtCPF.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCPF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtCPF.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtCPF.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtCPF.Properties.MaxLength = 14
        Me.txtCPF.Size = New System.Drawing.Size(128, 22)
        Me.txtCPF.TabIndex = 3
        '
        'lblRG
        '
        Me.lblRG.Location = New System.Drawing.Point(8, 104)
        Me.lblRG.Name = "lblRG"
        Me.lblRG.Size = New System.Drawing.Size(128, 14)
        Me.lblRG.TabIndex = 97
        Me.lblRG.Text = "RG"
        Me.lblRG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRG
        '
        Me.txtRG.EditValue = ""
        Me.txtRG.EnterMoveNextControl = True
        Me.txtRG.Location = New System.Drawing.Point(8, 124)
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtRG.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtRG.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtRG.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtRG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtRG.Properties.MaxLength = 15
        Me.txtRG.Size = New System.Drawing.Size(128, 22)
        Me.txtRG.TabIndex = 2
        '
        'lblCidade
        '
        Me.lblCidade.Location = New System.Drawing.Point(8, 296)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(100, 14)
        Me.lblCidade.TabIndex = 94
        Me.lblCidade.Text = "Cidade"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCidade
        '
        Me.txtCidade.EnterMoveNextControl = True
        Me.txtCidade.Location = New System.Drawing.Point(8, 316)
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtCidade.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCidade.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtCidade.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtCidade.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtCidade.Properties.MaxLength = 50
        Me.txtCidade.Size = New System.Drawing.Size(208, 22)
        Me.txtCidade.TabIndex = 13
        '
        'lblUF
        '
        Me.lblUF.Location = New System.Drawing.Point(224, 296)
        Me.lblUF.Name = "lblUF"
        Me.lblUF.Size = New System.Drawing.Size(48, 14)
        Me.lblUF.TabIndex = 93
        Me.lblUF.Text = "UF"
        Me.lblUF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUF
        '
        Me.cmbUF.EditValue = "WW"
        Me.cmbUF.EnterMoveNextControl = True
        Me.cmbUF.Location = New System.Drawing.Point(224, 316)
        Me.cmbUF.Name = "cmbUF"
        Me.cmbUF.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbUF.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbUF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.cmbUF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUF.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbUF.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbUF.Properties.NullText = "-"
        Me.cmbUF.Properties.PopupView = Me.GridView4
        Me.cmbUF.Size = New System.Drawing.Size(48, 22)
        Me.cmbUF.TabIndex = 14
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'lblBairro
        '
        Me.lblBairro.Location = New System.Drawing.Point(144, 248)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(100, 14)
        Me.lblBairro.TabIndex = 88
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPesquisaCEP
        '
        Me.btnPesquisaCEP.EditValue = ""
        Me.btnPesquisaCEP.Location = New System.Drawing.Point(8, 220)
        Me.btnPesquisaCEP.Name = "btnPesquisaCEP"
        Me.btnPesquisaCEP.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.btnPesquisaCEP.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.btnPesquisaCEP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        EditorButtonImageOptions2.Image = My.Resources.Resources.Buscar
        Me.btnPesquisaCEP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnPesquisaCEP.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.btnPesquisaCEP.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnPesquisaCEP.Properties.MaxLength = 10
        Me.btnPesquisaCEP.Size = New System.Drawing.Size(84, 24)
        Me.btnPesquisaCEP.TabIndex = 8
        '
        'txtBairro
        '
        Me.txtBairro.EditValue = "Manobrista"
        Me.txtBairro.EnterMoveNextControl = True
        Me.txtBairro.Location = New System.Drawing.Point(144, 268)
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtBairro.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtBairro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtBairro.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtBairro.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtBairro.Properties.MaxLength = 35
        Me.txtBairro.Size = New System.Drawing.Size(128, 22)
        Me.txtBairro.TabIndex = 12
        '
        'lblComplemento
        '
        Me.lblComplemento.Location = New System.Drawing.Point(64, 248)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(80, 14)
        Me.lblComplemento.TabIndex = 86
        Me.lblComplemento.Text = "Complemento"
        Me.lblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComplemento
        '
        Me.txtComplemento.EnterMoveNextControl = True
        Me.txtComplemento.Location = New System.Drawing.Point(64, 268)
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtComplemento.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtComplemento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtComplemento.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtComplemento.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtComplemento.Properties.MaxLength = 20
        Me.txtComplemento.Size = New System.Drawing.Size(72, 22)
        Me.txtComplemento.TabIndex = 11
        '
        'lblNumero
        '
        Me.lblNumero.Location = New System.Drawing.Point(8, 248)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(48, 14)
        Me.lblNumero.TabIndex = 84
        Me.lblNumero.Text = "Nº"
        Me.lblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumero
        '
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(8, 268)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtNumero.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtNumero.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtNumero.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtNumero.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtNumero.Properties.MaxLength = 10
        Me.txtNumero.Size = New System.Drawing.Size(48, 22)
        Me.txtNumero.TabIndex = 10
        '
        'lblEndereco
        '
        Me.lblEndereco.Location = New System.Drawing.Point(100, 200)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(92, 14)
        Me.lblEndereco.TabIndex = 82
        Me.lblEndereco.Text = "Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.EnterMoveNextControl = True
        Me.txtEndereco.Location = New System.Drawing.Point(100, 220)
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Properties.AppearanceDisabled.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtEndereco.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtEndereco.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtEndereco.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtEndereco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtEndereco.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtEndereco.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtEndereco.Properties.MaxLength = 50
        Me.txtEndereco.Size = New System.Drawing.Size(172, 22)
        Me.txtEndereco.TabIndex = 9
        '
        'lblCEP
        '
        Me.lblCEP.Location = New System.Drawing.Point(8, 200)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(72, 14)
        Me.lblCEP.TabIndex = 80
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlHabilitacao1
        '
        Me.pnlHabilitacao1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHabilitacao1.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlHabilitacao1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlHabilitacao1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.pnlHabilitacao1.Controls.Add(Me.lblDataValidade1)
        Me.pnlHabilitacao1.Controls.Add(Me.dtValidade1)
        Me.pnlHabilitacao1.Controls.Add(Me.lblRegistro1)
        Me.pnlHabilitacao1.Controls.Add(Me.txtRegistro1)
        Me.pnlHabilitacao1.Controls.Add(Me.lblCategoriaHabilitacao1)
        Me.pnlHabilitacao1.Controls.Add(Me.cmbCategoriaHabilitacao1)
        Me.pnlHabilitacao1.Location = New System.Drawing.Point(8, 480)
        Me.pnlHabilitacao1.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlHabilitacao1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlHabilitacao1.Name = "pnlHabilitacao1"
        Me.pnlHabilitacao1.Size = New System.Drawing.Size(264, 76)
        Me.pnlHabilitacao1.TabIndex = 19
        Me.pnlHabilitacao1.Text = "Habilitação 1"
        '
        'lblDataValidade1
        '
        Me.lblDataValidade1.Location = New System.Drawing.Point(160, 28)
        Me.lblDataValidade1.Name = "lblDataValidade1"
        Me.lblDataValidade1.Size = New System.Drawing.Size(100, 14)
        Me.lblDataValidade1.TabIndex = 76
        Me.lblDataValidade1.Text = "Data de Validade"
        Me.lblDataValidade1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtValidade1
        '
        Me.dtValidade1.EditValue = Nothing
        Me.dtValidade1.EnterMoveNextControl = True
        Me.dtValidade1.Location = New System.Drawing.Point(160, 48)
        Me.dtValidade1.Name = "dtValidade1"
        Me.dtValidade1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtValidade1.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtValidade1.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtValidade1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.dtValidade1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtValidade1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtValidade1.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtValidade1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtValidade1.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtValidade1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtValidade1.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtValidade1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtValidade1.Properties.Mask.EditMask = ""
        Me.dtValidade1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtValidade1.Size = New System.Drawing.Size(96, 22)
        Me.dtValidade1.TabIndex = 2
        '
        'lblRegistro1
        '
        Me.lblRegistro1.Location = New System.Drawing.Point(8, 28)
        Me.lblRegistro1.Name = "lblRegistro1"
        Me.lblRegistro1.Size = New System.Drawing.Size(64, 14)
        Me.lblRegistro1.TabIndex = 74
        Me.lblRegistro1.Text = "Nº Registro"
        Me.lblRegistro1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRegistro1
        '
        Me.txtRegistro1.EditValue = "4444444444"
        Me.txtRegistro1.EnterMoveNextControl = True
        Me.txtRegistro1.Location = New System.Drawing.Point(8, 48)
        Me.txtRegistro1.Name = "txtRegistro1"
        Me.txtRegistro1.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtRegistro1.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtRegistro1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtRegistro1.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtRegistro1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtRegistro1.Properties.MaxLength = 11
        Me.txtRegistro1.Size = New System.Drawing.Size(84, 22)
        Me.txtRegistro1.TabIndex = 0
        '
        'lblCategoriaHabilitacao1
        '
        Me.lblCategoriaHabilitacao1.Location = New System.Drawing.Point(100, 28)
        Me.lblCategoriaHabilitacao1.Name = "lblCategoriaHabilitacao1"
        Me.lblCategoriaHabilitacao1.Size = New System.Drawing.Size(60, 14)
        Me.lblCategoriaHabilitacao1.TabIndex = 72
        Me.lblCategoriaHabilitacao1.Text = "Categoria"
        Me.lblCategoriaHabilitacao1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbCategoriaHabilitacao1
        '
        Me.cmbCategoriaHabilitacao1.EnterMoveNextControl = True
        Me.cmbCategoriaHabilitacao1.Location = New System.Drawing.Point(100, 48)
        Me.cmbCategoriaHabilitacao1.Name = "cmbCategoriaHabilitacao1"
        Me.cmbCategoriaHabilitacao1.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbCategoriaHabilitacao1.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbCategoriaHabilitacao1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.cmbCategoriaHabilitacao1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCategoriaHabilitacao1.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCategoriaHabilitacao1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbCategoriaHabilitacao1.Properties.NullText = "-"
        Me.cmbCategoriaHabilitacao1.Properties.PopupView = Me.GridView2
        Me.cmbCategoriaHabilitacao1.Size = New System.Drawing.Size(52, 22)
        Me.cmbCategoriaHabilitacao1.TabIndex = 1
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'lblTelefone2
        '
        Me.lblTelefone2.Location = New System.Drawing.Point(200, 152)
        Me.lblTelefone2.Name = "lblTelefone2"
        Me.lblTelefone2.Size = New System.Drawing.Size(72, 14)
        Me.lblTelefone2.TabIndex = 78
        Me.lblTelefone2.Text = "Celular"
        Me.lblTelefone2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone2
        '
        Me.txtTelefone2.EditValue = ""
        Me.txtTelefone2.EnterMoveNextControl = True
        Me.txtTelefone2.Location = New System.Drawing.Point(200, 172)
        Me.txtTelefone2.Name = "txtTelefone2"
        Me.txtTelefone2.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtTelefone2.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtTelefone2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtTelefone2.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtTelefone2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtTelefone2.Properties.MaxLength = 9
        Me.txtTelefone2.Size = New System.Drawing.Size(72, 22)
        Me.txtTelefone2.TabIndex = 7
        '
        'lblDDD2
        '
        Me.lblDDD2.Location = New System.Drawing.Point(144, 152)
        Me.lblDDD2.Name = "lblDDD2"
        Me.lblDDD2.Size = New System.Drawing.Size(48, 14)
        Me.lblDDD2.TabIndex = 76
        Me.lblDDD2.Text = "DDD"
        Me.lblDDD2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDD2
        '
        Me.txtDDD2.EditValue = ""
        Me.txtDDD2.EnterMoveNextControl = True
        Me.txtDDD2.Location = New System.Drawing.Point(144, 172)
        Me.txtDDD2.Name = "txtDDD2"
        Me.txtDDD2.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtDDD2.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDDD2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtDDD2.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtDDD2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtDDD2.Properties.MaxLength = 2
        Me.txtDDD2.Size = New System.Drawing.Size(48, 22)
        Me.txtDDD2.TabIndex = 6
        '
        'lblTelefone1
        '
        Me.lblTelefone1.Location = New System.Drawing.Point(64, 152)
        Me.lblTelefone1.Name = "lblTelefone1"
        Me.lblTelefone1.Size = New System.Drawing.Size(72, 14)
        Me.lblTelefone1.TabIndex = 74
        Me.lblTelefone1.Text = "Telefone"
        Me.lblTelefone1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone1
        '
        Me.txtTelefone1.EditValue = ""
        Me.txtTelefone1.EnterMoveNextControl = True
        Me.txtTelefone1.Location = New System.Drawing.Point(64, 172)
        Me.txtTelefone1.Name = "txtTelefone1"
        Me.txtTelefone1.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtTelefone1.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtTelefone1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtTelefone1.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtTelefone1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtTelefone1.Properties.MaxLength = 9
        Me.txtTelefone1.Size = New System.Drawing.Size(72, 22)
        Me.txtTelefone1.TabIndex = 5
        '
        'lblDDD1
        '
        Me.lblDDD1.Location = New System.Drawing.Point(8, 152)
        Me.lblDDD1.Name = "lblDDD1"
        Me.lblDDD1.Size = New System.Drawing.Size(48, 14)
        Me.lblDDD1.TabIndex = 72
        Me.lblDDD1.Text = "DDD"
        Me.lblDDD1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDD1
        '
        Me.txtDDD1.EditValue = ""
        Me.txtDDD1.EnterMoveNextControl = True
        Me.txtDDD1.Location = New System.Drawing.Point(8, 172)
        Me.txtDDD1.Name = "txtDDD1"
        Me.txtDDD1.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtDDD1.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDDD1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtDDD1.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtDDD1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtDDD1.Properties.MaxLength = 2
        Me.txtDDD1.Size = New System.Drawing.Size(48, 22)
        Me.txtDDD1.TabIndex = 4
        '
        'lblMatricula
        '
        Me.lblMatricula.Location = New System.Drawing.Point(8, 344)
        Me.lblMatricula.Name = "lblMatricula"
        Me.lblMatricula.Size = New System.Drawing.Size(60, 14)
        Me.lblMatricula.TabIndex = 70
        Me.lblMatricula.Text = "Matrícula"
        Me.lblMatricula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMatricula
        '
        Me.txtMatricula.EditValue = ""
        Me.txtMatricula.EnterMoveNextControl = True
        Me.txtMatricula.Location = New System.Drawing.Point(8, 364)
        Me.txtMatricula.Name = "txtMatricula"
        Me.txtMatricula.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtMatricula.Properties.Appearance.Options.UseBackColor = True
        Me.txtMatricula.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtMatricula.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtMatricula.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtMatricula.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtMatricula.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtMatricula.Properties.MaxLength = 50
        Me.txtMatricula.Size = New System.Drawing.Size(68, 22)
        Me.txtMatricula.TabIndex = 15
        '
        'lblNome
        '
        Me.lblNome.Location = New System.Drawing.Point(8, 56)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(100, 14)
        Me.lblNome.TabIndex = 68
        Me.lblNome.Text = "Nome"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome
        '
        Me.txtNome.EnterMoveNextControl = True
        Me.txtNome.Location = New System.Drawing.Point(8, 76)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtNome.Properties.Appearance.Options.UseBackColor = True
        Me.txtNome.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtNome.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtNome.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtNome.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtNome.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtNome.Properties.MaxLength = 50
        Me.txtNome.Size = New System.Drawing.Size(264, 22)
        Me.txtNome.TabIndex = 1
        '
        'lblTipoMotorista
        '
        Me.lblTipoMotorista.Location = New System.Drawing.Point(184, 344)
        Me.lblTipoMotorista.Name = "lblTipoMotorista"
        Me.lblTipoMotorista.Size = New System.Drawing.Size(92, 14)
        Me.lblTipoMotorista.TabIndex = 66
        Me.lblTipoMotorista.Text = "Tipo de Motorista"
        Me.lblTipoMotorista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTipoMotorista
        '
        Me.cmbTipoMotorista.EnterMoveNextControl = True
        Me.cmbTipoMotorista.Location = New System.Drawing.Point(184, 364)
        Me.cmbTipoMotorista.Name = "cmbTipoMotorista"
        Me.cmbTipoMotorista.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbTipoMotorista.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTipoMotorista.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbTipoMotorista.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbTipoMotorista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.cmbTipoMotorista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipoMotorista.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbTipoMotorista.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbTipoMotorista.Properties.NullText = "-"
        Me.cmbTipoMotorista.Properties.PopupView = Me.GridView1
        Me.cmbTipoMotorista.Size = New System.Drawing.Size(88, 22)
        Me.cmbTipoMotorista.TabIndex = 17
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(8, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(100, 14)
        Me.lblCliente.TabIndex = 64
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
        Me.cmbCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.cmbCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCliente.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCliente.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbCliente.Properties.NullText = "-"
        Me.cmbCliente.Properties.PopupView = Me.GridLookUpEdit1View
        Me.cmbCliente.Size = New System.Drawing.Size(264, 22)
        Me.cmbCliente.TabIndex = 0
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(280, 0)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 563)
        Me.pnlSeparador.TabIndex = 1
        '
        'pnlSemUso
        '
        Me.pnlSemUso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.pnlSemUso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSemUso.Location = New System.Drawing.Point(280, 0)
        Me.pnlSemUso.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSemUso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSemUso.Name = "pnlSemUso"
        Me.pnlSemUso.Size = New System.Drawing.Size(684, 563)
        Me.pnlSemUso.TabIndex = 2
        '
        'DsCadMotoristaGridPrincipal
        '
        Me.DsCadMotoristaGridPrincipal.DataSetName = "dsCadMotoristaGridPrincipal"
        Me.DsCadMotoristaGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroMotoristaRetornaGridBindingSource
        '
        Me.QryDalredexCadastroMotoristaRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_Motorista_RetornaGrid"
        Me.QryDalredexCadastroMotoristaRetornaGridBindingSource.DataSource = Me.DsCadMotoristaGridPrincipal
        '
        'Qry_Dalredex_Cadastro_Motorista_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Motorista_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 2
        '
        'colNome
        '
        Me.colNome.FieldName = "Nome"
        Me.colNome.Name = "colNome"
        Me.colNome.Visible = True
        Me.colNome.VisibleIndex = 3
        '
        'colMatrícula
        '
        Me.colMatrícula.FieldName = "Matrícula"
        Me.colMatrícula.Name = "colMatrícula"
        Me.colMatrícula.Visible = True
        Me.colMatrícula.VisibleIndex = 4
        '
        'colIButton_Cartão
        '
        Me.colIButton_Cartão.Caption = "IButton/Cartão"
        Me.colIButton_Cartão.FieldName = "IButton_Cartão"
        Me.colIButton_Cartão.Name = "colIButton_Cartão"
        Me.colIButton_Cartão.Visible = True
        Me.colIButton_Cartão.VisibleIndex = 5
        '
        'colNível
        '
        Me.colNível.FieldName = "Nível"
        Me.colNível.Name = "colNível"
        Me.colNível.Visible = True
        Me.colNível.VisibleIndex = 6
        '
        'colRG
        '
        Me.colRG.FieldName = "RG"
        Me.colRG.Name = "colRG"
        Me.colRG.Visible = True
        Me.colRG.VisibleIndex = 7
        '
        'colCPF
        '
        Me.colCPF.FieldName = "CPF"
        Me.colCPF.Name = "colCPF"
        Me.colCPF.Visible = True
        Me.colCPF.VisibleIndex = 8
        '
        'colTelefone
        '
        Me.colTelefone.FieldName = "Telefone"
        Me.colTelefone.Name = "colTelefone"
        Me.colTelefone.Visible = True
        Me.colTelefone.VisibleIndex = 9
        '
        'colCelular
        '
        Me.colCelular.FieldName = "Celular"
        Me.colCelular.Name = "colCelular"
        Me.colCelular.Visible = True
        Me.colCelular.VisibleIndex = 10
        '
        'colHabilitação
        '
        Me.colHabilitação.FieldName = "Habilitação"
        Me.colHabilitação.Name = "colHabilitação"
        Me.colHabilitação.Visible = True
        Me.colHabilitação.VisibleIndex = 11
        '
        'colCategoria
        '
        Me.colCategoria.FieldName = "Categoria"
        Me.colCategoria.Name = "colCategoria"
        Me.colCategoria.Visible = True
        Me.colCategoria.VisibleIndex = 12
        '
        'colValidade
        '
        Me.colValidade.FieldName = "Validade"
        Me.colValidade.Name = "colValidade"
        Me.colValidade.Visible = True
        Me.colValidade.VisibleIndex = 13
        '
        'colidSistema
        '
        Me.colidSistema.FieldName = "idSistema"
        Me.colidSistema.Name = "colidSistema"
        '
        'frmMotorista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmMotorista"
        Me.Text = "Cadastro de Motoristas"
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
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDadoCadastro.ResumeLayout(False)
        CType(Me.txtIButton.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfereSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPesquisaCEP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlHabilitacao1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHabilitacao1.ResumeLayout(False)
        CType(Me.dtValidade1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValidade1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRegistro1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCategoriaHabilitacao1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefone2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDDD2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefone1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDDD1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMatricula.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoMotorista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadMotoristaGridPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroMotoristaRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlSemUso As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSeparador As System.Windows.Forms.Panel
    Friend WithEvents pnlDadoCadastro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTipoMotorista As System.Windows.Forms.Label
    Friend WithEvents cmbTipoMotorista As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblMatricula As System.Windows.Forms.Label
    Friend WithEvents txtMatricula As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents txtNome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTelefone2 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDDD2 As System.Windows.Forms.Label
    Friend WithEvents txtDDD2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTelefone1 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDDD1 As System.Windows.Forms.Label
    Friend WithEvents txtDDD1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlHabilitacao1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRegistro1 As System.Windows.Forms.Label
    Friend WithEvents txtRegistro1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCategoriaHabilitacao1 As System.Windows.Forms.Label
    Friend WithEvents cmbCategoriaHabilitacao1 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDataValidade1 As System.Windows.Forms.Label
    Friend WithEvents dtValidade1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblBairro As System.Windows.Forms.Label
    Friend WithEvents txtBairro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblComplemento As System.Windows.Forms.Label
    Friend WithEvents txtComplemento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents txtNumero As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents btnPesquisaCEP As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblCidade As System.Windows.Forms.Label
    Friend WithEvents txtCidade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUF As System.Windows.Forms.Label
    Friend WithEvents cmbUF As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblCPF As System.Windows.Forms.Label
    Friend WithEvents txtCPF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRG As System.Windows.Forms.Label
    Friend WithEvents txtRG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblConfereSenha As System.Windows.Forms.Label
    Friend WithEvents txtConfereSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSenha As System.Windows.Forms.Label
    Friend WithEvents txtSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblIbutton As System.Windows.Forms.Label
    Friend WithEvents txtIButton As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QryDalredexCadastroMotoristaRetornaGridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadMotoristaGridPrincipal As Dalredex.dsCadMotoristaGridPrincipal
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMatrícula As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIButton_Cartão As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNível As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCPF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCelular As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHabilitação As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCategoria As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Qry_Dalredex_Cadastro_Motorista_RetornaGridTableAdapter As Dalredex.dsCadMotoristaGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Motorista_RetornaGridTableAdapter

End Class
