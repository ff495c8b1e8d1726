<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCercaAlvo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCercaAlvo))
        Me.pnlMapa = New DevExpress.XtraEditors.PanelControl()
        Me.wvMapa = New Microsoft.Web.WebView2.WinForms.WebView2()
        Me.wbMapa = New System.Windows.Forms.WebBrowser()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlControles = New DevExpress.XtraEditors.PanelControl()
        Me.speNivelRisco = New DevExpress.XtraEditors.SpinEdit()
        Me.lblNivelRisco = New System.Windows.Forms.Label()
        Me.cmbGerarAlerta = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbDuracao = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblDuracao = New System.Windows.Forms.Label()
        Me.dtFim = New DevExpress.XtraEditors.DateEdit()
        Me.lblGeraAlerta = New System.Windows.Forms.Label()
        Me.lblDataFim = New System.Windows.Forms.Label()
        Me.lblMetros = New System.Windows.Forms.Label()
        Me.speRaio = New DevExpress.XtraEditors.SpinEdit()
        Me.lblRaio = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.lblDescricao = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblTipoViolacao = New System.Windows.Forms.Label()
        Me.chkSair = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEntrar = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DsCadAlvoGridPrincipal = New Dalredex.dsCadAlvoGridPrincipal()
        Me.QryDalredexCadastroCercaAlvoRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGridTableAdapter = New Dalredex.dsCadAlvoGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGridTableAdapter()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescrição = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRaio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPontodeInteresse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoEntrar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoSair = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarAlerta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeInício = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCliente1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescrição1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRaio1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPontodeInteresse1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoEntrar1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoSair1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarAlerta1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuração = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeFim1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLatitude = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLongitude = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataAlteracao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAlteradoPor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClienteAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescricaoAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRaioAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPOIAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoEntrarAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoSairAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarAlertaAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuracaoAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataFimAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmailAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLatitudeAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLongitudeAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAlteradoPorAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataAlteracaoAlvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.idSistema = New DevExpress.XtraGrid.Columns.GridColumn()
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
        CType(Me.pnlMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMapa.SuspendLayout()
        CType(Me.wvMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlControles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControles.SuspendLayout()
        CType(Me.speNivelRisco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGerarAlerta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.speRaio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEntrar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadAlvoGridPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroCercaAlvoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlContainerDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlContainerDados.Controls.Add(Me.pnlMapa)
        Me.pnlContainerDados.Controls.Add(Me.pnlSeparador)
        Me.pnlContainerDados.Controls.Add(Me.pnlControles)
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
        Me.grpDadosCadastro.Text = "Cadastro de Cerca Alvo"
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClienteAlvo, Me.colDescricaoAlvo, Me.colRaioAlvo, Me.colPOIAlvo, Me.colAoEntrarAlvo, Me.colAoSairAlvo, Me.colGerarAlertaAlvo, Me.colDuracaoAlvo, Me.colDataFimAlvo, Me.colEmailAlvo, Me.colLatitudeAlvo, Me.colLongitudeAlvo, Me.colAlteradoPorAlvo, Me.colDataAlteracaoAlvo, Me.idSistema})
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
        'pnlMapa
        '
        Me.pnlMapa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlMapa.Controls.Add(Me.wvMapa)
        Me.pnlMapa.Controls.Add(Me.wbMapa)
        Me.pnlMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMapa.Location = New System.Drawing.Point(284, 0)
        Me.pnlMapa.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlMapa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlMapa.Name = "pnlMapa"
        Me.pnlMapa.Size = New System.Drawing.Size(680, 563)
        Me.pnlMapa.TabIndex = 10
        '
        'wvMapa
        '
        Me.wvMapa.AllowExternalDrop = True
        Me.wvMapa.CreationProperties = Nothing
        Me.wvMapa.DefaultBackgroundColor = System.Drawing.Color.Transparent
        Me.wvMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wvMapa.Location = New System.Drawing.Point(2, 32)
        Me.wvMapa.Name = "wvMapa"
        Me.wvMapa.Size = New System.Drawing.Size(676, 529)
        Me.wvMapa.TabIndex = 7
        Me.wvMapa.ZoomFactor = 1.0R
        '
        'wbMapa
        '
        Me.wbMapa.AllowWebBrowserDrop = False
        Me.wbMapa.Dock = System.Windows.Forms.DockStyle.Top
        Me.wbMapa.Location = New System.Drawing.Point(2, 2)
        Me.wbMapa.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbMapa.Name = "wbMapa"
        Me.wbMapa.ScrollBarsEnabled = False
        Me.wbMapa.Size = New System.Drawing.Size(676, 30)
        Me.wbMapa.TabIndex = 6
        Me.wbMapa.Visible = False
        Me.wbMapa.WebBrowserShortcutsEnabled = False
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(280, 0)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 563)
        Me.pnlSeparador.TabIndex = 9
        '
        'pnlControles
        '
        Me.pnlControles.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlControles.Controls.Add(Me.speNivelRisco)
        Me.pnlControles.Controls.Add(Me.lblNivelRisco)
        Me.pnlControles.Controls.Add(Me.cmbGerarAlerta)
        Me.pnlControles.Controls.Add(Me.cmbDuracao)
        Me.pnlControles.Controls.Add(Me.lblDuracao)
        Me.pnlControles.Controls.Add(Me.dtFim)
        Me.pnlControles.Controls.Add(Me.lblGeraAlerta)
        Me.pnlControles.Controls.Add(Me.lblDataFim)
        Me.pnlControles.Controls.Add(Me.lblMetros)
        Me.pnlControles.Controls.Add(Me.speRaio)
        Me.pnlControles.Controls.Add(Me.lblRaio)
        Me.pnlControles.Controls.Add(Me.lblCliente)
        Me.pnlControles.Controls.Add(Me.lblDescricao)
        Me.pnlControles.Controls.Add(Me.lblEmail)
        Me.pnlControles.Controls.Add(Me.lblTipoViolacao)
        Me.pnlControles.Controls.Add(Me.chkSair)
        Me.pnlControles.Controls.Add(Me.chkEntrar)
        Me.pnlControles.Controls.Add(Me.txtDescricao)
        Me.pnlControles.Controls.Add(Me.txtEmail)
        Me.pnlControles.Controls.Add(Me.cmbCliente)
        Me.pnlControles.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlControles.Location = New System.Drawing.Point(0, 0)
        Me.pnlControles.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlControles.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlControles.Name = "pnlControles"
        Me.pnlControles.Size = New System.Drawing.Size(280, 563)
        Me.pnlControles.TabIndex = 0
        '
        'speNivelRisco
        '
        Me.speNivelRisco.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.speNivelRisco.EnterMoveNextControl = True
        Me.speNivelRisco.Location = New System.Drawing.Point(144, 268)
        Me.speNivelRisco.Name = "speNivelRisco"
        Me.speNivelRisco.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.speNivelRisco.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.speNivelRisco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.speNivelRisco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.speNivelRisco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.speNivelRisco.Properties.IsFloatValue = False
        Me.speNivelRisco.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.speNivelRisco.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.speNivelRisco.Properties.MaskSettings.Set("mask", "N00")
        Me.speNivelRisco.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.speNivelRisco.Size = New System.Drawing.Size(128, 22)
        Me.speNivelRisco.TabIndex = 14
        '
        'lblNivelRisco
        '
        Me.lblNivelRisco.Location = New System.Drawing.Point(144, 248)
        Me.lblNivelRisco.Name = "lblNivelRisco"
        Me.lblNivelRisco.Size = New System.Drawing.Size(100, 14)
        Me.lblNivelRisco.TabIndex = 13
        Me.lblNivelRisco.Text = "Nível de Risco"
        Me.lblNivelRisco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbGerarAlerta
        '
        Me.cmbGerarAlerta.EditValue = "A"
        Me.cmbGerarAlerta.EnterMoveNextControl = True
        Me.cmbGerarAlerta.Location = New System.Drawing.Point(8, 360)
        Me.cmbGerarAlerta.Name = "cmbGerarAlerta"
        Me.cmbGerarAlerta.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbGerarAlerta.Properties.Appearance.Options.UseBackColor = True
        Me.cmbGerarAlerta.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbGerarAlerta.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbGerarAlerta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbGerarAlerta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGerarAlerta.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGerarAlerta.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbGerarAlerta.Properties.NullText = "-"
        Me.cmbGerarAlerta.Properties.PopupView = Me.GridView3
        Me.cmbGerarAlerta.Size = New System.Drawing.Size(264, 22)
        Me.cmbGerarAlerta.TabIndex = 19
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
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
        Me.cmbDuracao.TabIndex = 7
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
        Me.lblDuracao.TabIndex = 6
        Me.lblDuracao.Text = "Duração"
        Me.lblDuracao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtFim
        '
        Me.dtFim.EditValue = Nothing
        Me.dtFim.EnterMoveNextControl = True
        Me.dtFim.Location = New System.Drawing.Point(144, 220)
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
        Me.dtFim.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtFim.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFim.Size = New System.Drawing.Size(128, 22)
        Me.dtFim.TabIndex = 9
        '
        'lblGeraAlerta
        '
        Me.lblGeraAlerta.Location = New System.Drawing.Point(8, 340)
        Me.lblGeraAlerta.Name = "lblGeraAlerta"
        Me.lblGeraAlerta.Size = New System.Drawing.Size(100, 14)
        Me.lblGeraAlerta.TabIndex = 18
        Me.lblGeraAlerta.Text = "Gerar Alerta"
        Me.lblGeraAlerta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataFim
        '
        Me.lblDataFim.Location = New System.Drawing.Point(144, 200)
        Me.lblDataFim.Name = "lblDataFim"
        Me.lblDataFim.Size = New System.Drawing.Size(100, 14)
        Me.lblDataFim.TabIndex = 8
        Me.lblDataFim.Text = "Data de Fim"
        Me.lblDataFim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMetros
        '
        Me.lblMetros.Location = New System.Drawing.Point(92, 272)
        Me.lblMetros.Name = "lblMetros"
        Me.lblMetros.Size = New System.Drawing.Size(40, 14)
        Me.lblMetros.TabIndex = 12
        Me.lblMetros.Text = "mts"
        Me.lblMetros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'speRaio
        '
        Me.speRaio.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.speRaio.EnterMoveNextControl = True
        Me.speRaio.Location = New System.Drawing.Point(8, 268)
        Me.speRaio.Name = "speRaio"
        Me.speRaio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.speRaio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.speRaio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.speRaio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.speRaio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.speRaio.Properties.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.speRaio.Properties.IsFloatValue = False
        Me.speRaio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.speRaio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.speRaio.Properties.Mask.EditMask = "N00"
        Me.speRaio.Properties.MaxValue = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.speRaio.Properties.MinValue = New Decimal(New Integer() {50, 0, 0, 0})
        Me.speRaio.Size = New System.Drawing.Size(80, 22)
        Me.speRaio.TabIndex = 11
        '
        'lblRaio
        '
        Me.lblRaio.Location = New System.Drawing.Point(8, 248)
        Me.lblRaio.Name = "lblRaio"
        Me.lblRaio.Size = New System.Drawing.Size(100, 14)
        Me.lblRaio.TabIndex = 10
        Me.lblRaio.Text = "Raio"
        Me.lblRaio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(8, 56)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(100, 14)
        Me.lblDescricao.TabIndex = 2
        Me.lblDescricao.Text = "Descrição"
        Me.lblDescricao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(8, 104)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(150, 14)
        Me.lblEmail.TabIndex = 4
        Me.lblEmail.Text = "Enviar E-mail de Alerta Para"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTipoViolacao
        '
        Me.lblTipoViolacao.Location = New System.Drawing.Point(8, 296)
        Me.lblTipoViolacao.Name = "lblTipoViolacao"
        Me.lblTipoViolacao.Size = New System.Drawing.Size(100, 14)
        Me.lblTipoViolacao.TabIndex = 15
        Me.lblTipoViolacao.Text = "Tipo de Violação"
        Me.lblTipoViolacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSair
        '
        Me.chkSair.EnterMoveNextControl = True
        Me.chkSair.Location = New System.Drawing.Point(88, 316)
        Me.chkSair.Name = "chkSair"
        Me.chkSair.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.chkSair.Properties.Appearance.Options.UseBackColor = True
        Me.chkSair.Properties.Caption = "Ao Sair"
        Me.chkSair.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkSair.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkSair.Size = New System.Drawing.Size(75, 19)
        Me.chkSair.TabIndex = 17
        '
        'chkEntrar
        '
        Me.chkEntrar.EnterMoveNextControl = True
        Me.chkEntrar.Location = New System.Drawing.Point(8, 316)
        Me.chkEntrar.Name = "chkEntrar"
        Me.chkEntrar.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.chkEntrar.Properties.Appearance.Options.UseBackColor = True
        Me.chkEntrar.Properties.Caption = "Ao Entrar"
        Me.chkEntrar.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkEntrar.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkEntrar.Size = New System.Drawing.Size(75, 19)
        Me.chkEntrar.TabIndex = 16
        '
        'txtDescricao
        '
        Me.txtDescricao.EnterMoveNextControl = True
        Me.txtDescricao.Location = New System.Drawing.Point(8, 76)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtDescricao.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtDescricao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDescricao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtDescricao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtDescricao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtDescricao.Properties.MaxLength = 50
        Me.txtDescricao.Size = New System.Drawing.Size(264, 22)
        Me.txtDescricao.TabIndex = 3
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(8, 124)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtEmail.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtEmail.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtEmail.Properties.MaxLength = 100
        Me.txtEmail.Size = New System.Drawing.Size(264, 70)
        Me.txtEmail.TabIndex = 5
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
        'DsCadAlvoGridPrincipal
        '
        Me.DsCadAlvoGridPrincipal.DataSetName = "dsCadAlvoGridPrincipal"
        Me.DsCadAlvoGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroCercaAlvoRetornaGridBindingSource
        '
        Me.QryDalredexCadastroCercaAlvoRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGrid"
        Me.QryDalredexCadastroCercaAlvoRetornaGridBindingSource.DataSource = Me.DsCadAlvoGridPrincipal
        '
        'Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.OptionsColumn.ReadOnly = True
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 2
        '
        'colDescrição
        '
        Me.colDescrição.FieldName = "Descrição"
        Me.colDescrição.Name = "colDescrição"
        Me.colDescrição.Visible = True
        Me.colDescrição.VisibleIndex = 3
        '
        'colRaio
        '
        Me.colRaio.FieldName = "Raio"
        Me.colRaio.Name = "colRaio"
        Me.colRaio.OptionsColumn.ReadOnly = True
        Me.colRaio.Visible = True
        Me.colRaio.VisibleIndex = 4
        '
        'colPontodeInteresse
        '
        Me.colPontodeInteresse.FieldName = "Ponto de Interesse"
        Me.colPontodeInteresse.Name = "colPontodeInteresse"
        Me.colPontodeInteresse.OptionsColumn.ReadOnly = True
        Me.colPontodeInteresse.Visible = True
        Me.colPontodeInteresse.VisibleIndex = 5
        '
        'colAoEntrar
        '
        Me.colAoEntrar.FieldName = "Ao Entrar"
        Me.colAoEntrar.Name = "colAoEntrar"
        Me.colAoEntrar.OptionsColumn.ReadOnly = True
        Me.colAoEntrar.Visible = True
        Me.colAoEntrar.VisibleIndex = 6
        '
        'colAoSair
        '
        Me.colAoSair.FieldName = "Ao Sair"
        Me.colAoSair.Name = "colAoSair"
        Me.colAoSair.OptionsColumn.ReadOnly = True
        Me.colAoSair.Visible = True
        Me.colAoSair.VisibleIndex = 7
        '
        'colGerarAlerta
        '
        Me.colGerarAlerta.FieldName = "Gerar Alerta"
        Me.colGerarAlerta.Name = "colGerarAlerta"
        Me.colGerarAlerta.OptionsColumn.ReadOnly = True
        Me.colGerarAlerta.Visible = True
        Me.colGerarAlerta.VisibleIndex = 8
        '
        'colDatadeInício
        '
        Me.colDatadeInício.FieldName = "Data de Início"
        Me.colDatadeInício.Name = "colDatadeInício"
        Me.colDatadeInício.Visible = True
        Me.colDatadeInício.VisibleIndex = 9
        '
        'colDatadeFim
        '
        Me.colDatadeFim.FieldName = "Data de Fim"
        Me.colDatadeFim.Name = "colDatadeFim"
        Me.colDatadeFim.Visible = True
        Me.colDatadeFim.VisibleIndex = 10
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "E-mail"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 11
        '
        'colidSistema
        '
        Me.colidSistema.FieldName = "idSistema"
        Me.colidSistema.Name = "colidSistema"
        '
        'colCliente1
        '
        Me.colCliente1.FieldName = "Cliente"
        Me.colCliente1.Name = "colCliente1"
        Me.colCliente1.Visible = True
        Me.colCliente1.VisibleIndex = 2
        '
        'colDescrição1
        '
        Me.colDescrição1.FieldName = "Descrição"
        Me.colDescrição1.Name = "colDescrição1"
        Me.colDescrição1.Visible = True
        Me.colDescrição1.VisibleIndex = 3
        '
        'colRaio1
        '
        Me.colRaio1.FieldName = "Raio"
        Me.colRaio1.Name = "colRaio1"
        Me.colRaio1.Visible = True
        Me.colRaio1.VisibleIndex = 4
        '
        'colPontodeInteresse1
        '
        Me.colPontodeInteresse1.FieldName = "Ponto de Interesse"
        Me.colPontodeInteresse1.Name = "colPontodeInteresse1"
        Me.colPontodeInteresse1.Visible = True
        Me.colPontodeInteresse1.VisibleIndex = 5
        '
        'colAoEntrar1
        '
        Me.colAoEntrar1.FieldName = "Ao Entrar"
        Me.colAoEntrar1.Name = "colAoEntrar1"
        Me.colAoEntrar1.Visible = True
        Me.colAoEntrar1.VisibleIndex = 6
        '
        'colAoSair1
        '
        Me.colAoSair1.FieldName = "Ao Sair"
        Me.colAoSair1.Name = "colAoSair1"
        Me.colAoSair1.Visible = True
        Me.colAoSair1.VisibleIndex = 7
        '
        'colGerarAlerta1
        '
        Me.colGerarAlerta1.FieldName = "Gerar Alerta"
        Me.colGerarAlerta1.Name = "colGerarAlerta1"
        Me.colGerarAlerta1.Visible = True
        Me.colGerarAlerta1.VisibleIndex = 8
        '
        'colDuração
        '
        Me.colDuração.FieldName = "Duração"
        Me.colDuração.Name = "colDuração"
        Me.colDuração.Visible = True
        Me.colDuração.VisibleIndex = 9
        '
        'colDatadeFim1
        '
        Me.colDatadeFim1.FieldName = "Data de Fim"
        Me.colDatadeFim1.Name = "colDatadeFim1"
        Me.colDatadeFim1.Visible = True
        Me.colDatadeFim1.VisibleIndex = 10
        '
        'colEmail
        '
        Me.colEmail.FieldName = "E-mail"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 11
        '
        'colidSistema1
        '
        Me.colidSistema1.FieldName = "idSistema"
        Me.colidSistema1.Name = "colidSistema1"
        '
        'colLatitude
        '
        Me.colLatitude.FieldName = "Latitude"
        Me.colLatitude.Name = "colLatitude"
        Me.colLatitude.Visible = True
        Me.colLatitude.VisibleIndex = 12
        '
        'colLongitude
        '
        Me.colLongitude.FieldName = "Longitude"
        Me.colLongitude.Name = "colLongitude"
        Me.colLongitude.Visible = True
        Me.colLongitude.VisibleIndex = 13
        '
        'colDataAlteracao
        '
        Me.colDataAlteracao.Caption = "Data Alteração"
        Me.colDataAlteracao.FieldName = "Data Alteração"
        Me.colDataAlteracao.Name = "colDataAlteracao"
        Me.colDataAlteracao.Visible = True
        Me.colDataAlteracao.VisibleIndex = 15
        '
        'colAlteradoPor
        '
        Me.colAlteradoPor.Caption = "Alterado Por"
        Me.colAlteradoPor.FieldName = "Alterado Por"
        Me.colAlteradoPor.Name = "colAlteradoPor"
        Me.colAlteradoPor.Visible = True
        Me.colAlteradoPor.VisibleIndex = 14
        '
        'colClienteAlvo
        '
        Me.colClienteAlvo.Caption = "Cliente"
        Me.colClienteAlvo.FieldName = "Cliente"
        Me.colClienteAlvo.Name = "colClienteAlvo"
        Me.colClienteAlvo.Visible = True
        Me.colClienteAlvo.VisibleIndex = 2
        '
        'colDescricaoAlvo
        '
        Me.colDescricaoAlvo.Caption = "Descrição"
        Me.colDescricaoAlvo.FieldName = "Descrição"
        Me.colDescricaoAlvo.Name = "colDescricaoAlvo"
        Me.colDescricaoAlvo.Visible = True
        Me.colDescricaoAlvo.VisibleIndex = 3
        '
        'colRaioAlvo
        '
        Me.colRaioAlvo.Caption = "Raio"
        Me.colRaioAlvo.FieldName = "Raio"
        Me.colRaioAlvo.Name = "colRaioAlvo"
        Me.colRaioAlvo.Visible = True
        Me.colRaioAlvo.VisibleIndex = 4
        '
        'colPOIAlvo
        '
        Me.colPOIAlvo.Caption = "Ponto de Interesse"
        Me.colPOIAlvo.FieldName = "Ponto de Interesse"
        Me.colPOIAlvo.Name = "colPOIAlvo"
        Me.colPOIAlvo.Visible = True
        Me.colPOIAlvo.VisibleIndex = 5
        '
        'colAoEntrarAlvo
        '
        Me.colAoEntrarAlvo.Caption = "Ao Entrar"
        Me.colAoEntrarAlvo.FieldName = "Ao Entrar"
        Me.colAoEntrarAlvo.Name = "colAoEntrarAlvo"
        Me.colAoEntrarAlvo.Visible = True
        Me.colAoEntrarAlvo.VisibleIndex = 6
        '
        'colAoSairAlvo
        '
        Me.colAoSairAlvo.Caption = "Ao Sair"
        Me.colAoSairAlvo.FieldName = "Ao Sair"
        Me.colAoSairAlvo.Name = "colAoSairAlvo"
        Me.colAoSairAlvo.Visible = True
        Me.colAoSairAlvo.VisibleIndex = 7
        '
        'colGerarAlertaAlvo
        '
        Me.colGerarAlertaAlvo.Caption = "Gerar Alerta"
        Me.colGerarAlertaAlvo.FieldName = "Gerar Alerta"
        Me.colGerarAlertaAlvo.Name = "colGerarAlertaAlvo"
        Me.colGerarAlertaAlvo.Visible = True
        Me.colGerarAlertaAlvo.VisibleIndex = 8
        '
        'colDuracaoAlvo
        '
        Me.colDuracaoAlvo.Caption = "Duração"
        Me.colDuracaoAlvo.FieldName = "Duração"
        Me.colDuracaoAlvo.Name = "colDuracaoAlvo"
        Me.colDuracaoAlvo.Visible = True
        Me.colDuracaoAlvo.VisibleIndex = 9
        '
        'colDataFimAlvo
        '
        Me.colDataFimAlvo.Caption = "Data de Fim"
        Me.colDataFimAlvo.FieldName = "Data de Fim"
        Me.colDataFimAlvo.Name = "colDataFimAlvo"
        Me.colDataFimAlvo.Visible = True
        Me.colDataFimAlvo.VisibleIndex = 10
        '
        'colEmailAlvo
        '
        Me.colEmailAlvo.Caption = "E-mail"
        Me.colEmailAlvo.FieldName = "E-mail"
        Me.colEmailAlvo.Name = "colEmailAlvo"
        Me.colEmailAlvo.Visible = True
        Me.colEmailAlvo.VisibleIndex = 11
        '
        'colLatitudeAlvo
        '
        Me.colLatitudeAlvo.Caption = "Latitude"
        Me.colLatitudeAlvo.FieldName = "Latitude"
        Me.colLatitudeAlvo.Name = "colLatitudeAlvo"
        Me.colLatitudeAlvo.Visible = True
        Me.colLatitudeAlvo.VisibleIndex = 12
        '
        'colLongitudeAlvo
        '
        Me.colLongitudeAlvo.Caption = "Longitude"
        Me.colLongitudeAlvo.FieldName = "Longitude"
        Me.colLongitudeAlvo.Name = "colLongitudeAlvo"
        Me.colLongitudeAlvo.Visible = True
        Me.colLongitudeAlvo.VisibleIndex = 13
        '
        'colAlteradoPorAlvo
        '
        Me.colAlteradoPorAlvo.Caption = "Alterado Por"
        Me.colAlteradoPorAlvo.FieldName = "Alterado Por"
        Me.colAlteradoPorAlvo.Name = "colAlteradoPorAlvo"
        Me.colAlteradoPorAlvo.Visible = True
        Me.colAlteradoPorAlvo.VisibleIndex = 14
        '
        'colDataAlteracaoAlvo
        '
        Me.colDataAlteracaoAlvo.Caption = "Data Alteração"
        Me.colDataAlteracaoAlvo.FieldName = "Data Alteração"
        Me.colDataAlteracaoAlvo.Name = "colDataAlteracaoAlvo"
        Me.colDataAlteracaoAlvo.Visible = True
        Me.colDataAlteracaoAlvo.VisibleIndex = 15
        '
        'idSistema
        '
        Me.idSistema.Caption = "idSistema"
        Me.idSistema.FieldName = "idSistema"
        Me.idSistema.Name = "idSistema"
        '
        'frmCercaAlvo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmCercaAlvo"
        Me.Text = "Cadastro de Cerca Alvo"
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
        CType(Me.pnlMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMapa.ResumeLayout(False)
        CType(Me.wvMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlControles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControles.ResumeLayout(False)
        CType(Me.speNivelRisco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGerarAlerta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.speRaio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadAlvoGridPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroCercaAlvoRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlMapa As DevExpress.XtraEditors.PanelControl
    Friend WithEvents wbMapa As WebBrowser
    Friend WithEvents pnlSeparador As Panel
    Friend WithEvents pnlControles As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCliente As Label
    Friend WithEvents lblDescricao As Label
    Friend WithEvents lblEmail As Label
    Friend WithEvents lblTipoViolacao As Label
    Friend WithEvents chkSair As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEntrar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblRaio As Label
    Friend WithEvents speRaio As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblMetros As Label
    Friend WithEvents QryDalredexCadastroCercaAlvoRetornaGridBindingSource As BindingSource
    Friend WithEvents DsCadAlvoGridPrincipal As dsCadAlvoGridPrincipal
    Friend WithEvents Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGridTableAdapter As dsCadAlvoGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGridTableAdapter
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescrição As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRaio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPontodeInteresse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoEntrar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoSair As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGerarAlerta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatadeInício As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatadeFim As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCliente1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescrição1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRaio1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPontodeInteresse1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoEntrar1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoSair1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGerarAlerta1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDuração As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatadeFim1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbGerarAlerta As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbDuracao As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDuracao As Label
    Friend WithEvents dtFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblGeraAlerta As Label
    Friend WithEvents lblDataFim As Label
    Friend WithEvents colLatitude As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLongitude As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents wvMapa As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents colAlteradoPor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataAlteracao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents speNivelRisco As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblNivelRisco As Label
    Friend WithEvents colClienteAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescricaoAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRaioAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPOIAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoEntrarAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoSairAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGerarAlertaAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDuracaoAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataFimAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmailAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLatitudeAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLongitudeAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAlteradoPorAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataAlteracaoAlvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents idSistema As DevExpress.XtraGrid.Columns.GridColumn
End Class
