<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatrizRelatorio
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
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMatrizRelatorio))
        Me.sfdArquivo = New System.Windows.Forms.SaveFileDialog
        Me.ttpMatrizRelatorio = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlLogo = New System.Windows.Forms.Panel
        Me.pnlLogo2 = New System.Windows.Forms.Panel
        Me.tabRelatorio = New DevExpress.XtraTab.XtraTabControl
        Me.tabMapa = New DevExpress.XtraTab.XtraTabPage
        Me.pnlFundo2 = New System.Windows.Forms.Panel
        Me.cmdVoltar = New DevExpress.XtraEditors.SimpleButton
        Me.grpMapa = New DevExpress.XtraEditors.GroupControl
        Me.pnlContainerDados = New DevExpress.XtraEditors.PanelControl
        Me.wvMapa = New Microsoft.Web.WebView2.WinForms.WebView2
        Me.wbMapa = New System.Windows.Forms.WebBrowser
        Me.pnlTopo2 = New System.Windows.Forms.Panel
        Me.tabGrid = New DevExpress.XtraTab.XtraTabPage
        Me.pnlFundo = New System.Windows.Forms.Panel
        Me.pnlGrid = New System.Windows.Forms.Panel
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl
        Me.grdCadastro = New DevExpress.XtraGrid.GridControl
        Me.grdRegistro = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.pnlTopoBotao = New System.Windows.Forms.Panel
        Me.pnlDireito = New System.Windows.Forms.Panel
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl
        Me.cmbGrupo = New DevExpress.XtraEditors.GridLookUpEdit
        Me.lblGrupo = New System.Windows.Forms.Label
        Me.lblVeiculo = New System.Windows.Forms.Label
        Me.cmbVeiculo = New DevExpress.XtraEditors.GridLookUpEdit
        Me.lblDataFim = New System.Windows.Forms.Label
        Me.dtFim = New DevExpress.XtraEditors.DateEdit
        Me.lblDataInicio = New System.Windows.Forms.Label
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit
        Me.lblCliente = New System.Windows.Forms.Label
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit
        Me.lblPersonalizado = New System.Windows.Forms.Label
        Me.cmbPersonalizado = New DevExpress.XtraEditors.GridLookUpEdit
        Me.pnlBotoes = New System.Windows.Forms.Panel
        Me.cmdAtualizar = New DevExpress.XtraEditors.SimpleButton
        Me.pnlExportar = New System.Windows.Forms.Panel
        Me.cmdExportaCSV = New DevExpress.XtraEditors.SimpleButton
        Me.cmdExportaPDF = New DevExpress.XtraEditors.SimpleButton
        Me.cmdExportaExcel = New DevExpress.XtraEditors.SimpleButton
        Me.cmdImprimir = New DevExpress.XtraEditors.SimpleButton
        Me.pnlTopo = New System.Windows.Forms.Panel
        CType(Me.tabRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRelatorio.SuspendLayout()
        Me.tabMapa.SuspendLayout()
        Me.pnlFundo2.SuspendLayout()
        CType(Me.grpMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMapa.SuspendLayout()
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContainerDados.SuspendLayout()
        CType(Me.wvMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGrid.SuspendLayout()
        Me.pnlFundo.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopoBotao.SuspendLayout()
        Me.pnlDireito.SuspendLayout()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPersonalizado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBotoes.SuspendLayout()
        Me.pnlExportar.SuspendLayout()
        Me.SuspendLayout()
        '
        'ttpMatrizRelatorio
        '
        Me.ttpMatrizRelatorio.IsBalloon = True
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
        Me.pnlLogo.TabIndex = 17
        Me.ttpMatrizRelatorio.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da PELTELOR Tecnologia")
        '
        'pnlLogo2
        '
        Me.pnlLogo2.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo2.BackgroundImage = My.Resources.Resources.Icone_Logo_3S_Metade_Branco
        Me.pnlLogo2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlLogo2.Location = New System.Drawing.Point(4, 4)
        Me.pnlLogo2.Name = "pnlLogo2"
        Me.pnlLogo2.Size = New System.Drawing.Size(52, 52)
        Me.pnlLogo2.TabIndex = 13
        Me.ttpMatrizRelatorio.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da PELTELOR Tecnologia")
        '
        'tabRelatorio
        '
        Me.tabRelatorio.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tabRelatorio.Appearance.Options.UseBackColor = True
        Me.tabRelatorio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabRelatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabRelatorio.Location = New System.Drawing.Point(0, 0)
        Me.tabRelatorio.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabRelatorio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabRelatorio.Name = "tabRelatorio"
        Me.tabRelatorio.SelectedTabPage = Me.tabMapa
        Me.tabRelatorio.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.tabRelatorio.Size = New System.Drawing.Size(984, 685)
        Me.tabRelatorio.TabIndex = 0
        Me.tabRelatorio.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGrid, Me.tabMapa})
        '
        'tabMapa
        '
        Me.tabMapa.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tabMapa.Appearance.PageClient.Options.UseBackColor = True
        Me.tabMapa.Controls.Add(Me.pnlLogo2)
        Me.tabMapa.Controls.Add(Me.pnlFundo2)
        Me.tabMapa.Controls.Add(Me.pnlTopo2)
        Me.tabMapa.Name = "tabMapa"
        Me.tabMapa.Size = New System.Drawing.Size(984, 685)
        Me.tabMapa.Text = "XtraTabPage2"
        '
        'pnlFundo2
        '
        Me.pnlFundo2.BackColor = System.Drawing.Color.White
        Me.pnlFundo2.Controls.Add(Me.cmdVoltar)
        Me.pnlFundo2.Controls.Add(Me.grpMapa)
        Me.pnlFundo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo2.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo2.Name = "pnlFundo2"
        Me.pnlFundo2.Padding = New System.Windows.Forms.Padding(4, 32, 4, 4)
        Me.pnlFundo2.Size = New System.Drawing.Size(984, 655)
        Me.pnlFundo2.TabIndex = 12
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdVoltar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdVoltar.ImageOptions.Image = My.Resources.Resources.Voltar
        Me.cmdVoltar.Location = New System.Drawing.Point(908, 4)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(72, 24)
        Me.cmdVoltar.TabIndex = 0
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdVoltar.ToolTipTitle = "Voltar"
        '
        'grpMapa
        '
        Me.grpMapa.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grpMapa.Appearance.Options.UseBackColor = True
        Me.grpMapa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.grpMapa.Controls.Add(Me.pnlContainerDados)
        Me.grpMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpMapa.Location = New System.Drawing.Point(4, 32)
        Me.grpMapa.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpMapa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpMapa.Name = "grpMapa"
        Me.grpMapa.Padding = New System.Windows.Forms.Padding(4)
        Me.grpMapa.Size = New System.Drawing.Size(976, 619)
        Me.grpMapa.TabIndex = 1
        Me.grpMapa.Text = "MatrizRelatorio"
        '
        'pnlContainerDados
        '
        Me.pnlContainerDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlContainerDados.Controls.Add(Me.wvMapa)
        Me.pnlContainerDados.Controls.Add(Me.wbMapa)
        Me.pnlContainerDados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainerDados.Location = New System.Drawing.Point(6, 25)
        Me.pnlContainerDados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlContainerDados.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlContainerDados.Name = "pnlContainerDados"
        Me.pnlContainerDados.Size = New System.Drawing.Size(964, 588)
        Me.pnlContainerDados.TabIndex = 5
        '
        'wvMapa
        '
        Me.wvMapa.AllowExternalDrop = True
        Me.wvMapa.CreationProperties = Nothing
        Me.wvMapa.DefaultBackgroundColor = System.Drawing.Color.Transparent
        Me.wvMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wvMapa.Location = New System.Drawing.Point(2, 28)
        Me.wvMapa.Name = "wvMapa"
        Me.wvMapa.Size = New System.Drawing.Size(960, 558)
        Me.wvMapa.TabIndex = 1
        Me.wvMapa.ZoomFactor = 1.0R
        '
        'wbMapa
        '
        Me.wbMapa.AllowWebBrowserDrop = False
        Me.wbMapa.Dock = System.Windows.Forms.DockStyle.Top
        Me.wbMapa.IsWebBrowserContextMenuEnabled = False
        Me.wbMapa.Location = New System.Drawing.Point(2, 2)
        Me.wbMapa.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbMapa.Name = "wbMapa"
        Me.wbMapa.ScriptErrorsSuppressed = True
        Me.wbMapa.ScrollBarsEnabled = False
        Me.wbMapa.Size = New System.Drawing.Size(960, 26)
        Me.wbMapa.TabIndex = 0
        Me.wbMapa.Visible = False
        Me.wbMapa.WebBrowserShortcutsEnabled = False
        '
        'pnlTopo2
        '
        Me.pnlTopo2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo2.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo2.Name = "pnlTopo2"
        Me.pnlTopo2.Size = New System.Drawing.Size(984, 30)
        Me.pnlTopo2.TabIndex = 14
        '
        'tabGrid
        '
        Me.tabGrid.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tabGrid.Appearance.PageClient.Options.UseBackColor = True
        Me.tabGrid.Controls.Add(Me.pnlLogo)
        Me.tabGrid.Controls.Add(Me.pnlFundo)
        Me.tabGrid.Controls.Add(Me.pnlTopo)
        Me.tabGrid.Name = "tabGrid"
        Me.tabGrid.Size = New System.Drawing.Size(984, 685)
        Me.tabGrid.Text = "Relatorio"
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
        Me.pnlFundo.TabIndex = 16
        '
        'pnlGrid
        '
        Me.pnlGrid.Controls.Add(Me.pgpProgresso)
        Me.pnlGrid.Controls.Add(Me.pnlBordaGrid)
        Me.pnlGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrid.Location = New System.Drawing.Point(0, 92)
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlGrid.Size = New System.Drawing.Size(984, 563)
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
        Me.pnlBordaGrid.Size = New System.Drawing.Size(976, 559)
        Me.pnlBordaGrid.TabIndex = 2
        '
        'grdCadastro
        '
        Me.grdCadastro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCadastro.Location = New System.Drawing.Point(2, 2)
        Me.grdCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdCadastro.MainView = Me.grdRegistro
        Me.grdCadastro.Name = "grdCadastro"
        Me.grdCadastro.Size = New System.Drawing.Size(972, 555)
        Me.grdCadastro.TabIndex = 0
        Me.grdCadastro.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdRegistro})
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
        Me.grdRegistro.OptionsView.EnableAppearanceEvenRow = True
        Me.grdRegistro.OptionsView.RowAutoHeight = True
        Me.grdRegistro.OptionsView.ShowAutoFilterRow = True
        Me.grdRegistro.OptionsView.ShowFooter = True
        Me.grdRegistro.OptionsView.ShowGroupedColumns = True
        Me.grdRegistro.OptionsView.ShowIndicator = False
        '
        'pnlTopoBotao
        '
        Me.pnlTopoBotao.Controls.Add(Me.pnlDireito)
        Me.pnlTopoBotao.Controls.Add(Me.pnlBotoes)
        Me.pnlTopoBotao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopoBotao.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopoBotao.Name = "pnlTopoBotao"
        Me.pnlTopoBotao.Size = New System.Drawing.Size(984, 92)
        Me.pnlTopoBotao.TabIndex = 0
        '
        'pnlDireito
        '
        Me.pnlDireito.Controls.Add(Me.pnlFiltro)
        Me.pnlDireito.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDireito.Location = New System.Drawing.Point(0, 32)
        Me.pnlDireito.Name = "pnlDireito"
        Me.pnlDireito.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlDireito.Size = New System.Drawing.Size(984, 60)
        Me.pnlDireito.TabIndex = 11
        '
        'pnlFiltro
        '
        Me.pnlFiltro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFiltro.Controls.Add(Me.cmbGrupo)
        Me.pnlFiltro.Controls.Add(Me.lblGrupo)
        Me.pnlFiltro.Controls.Add(Me.lblVeiculo)
        Me.pnlFiltro.Controls.Add(Me.cmbVeiculo)
        Me.pnlFiltro.Controls.Add(Me.lblDataFim)
        Me.pnlFiltro.Controls.Add(Me.dtFim)
        Me.pnlFiltro.Controls.Add(Me.lblDataInicio)
        Me.pnlFiltro.Controls.Add(Me.dtInicio)
        Me.pnlFiltro.Controls.Add(Me.lblCliente)
        Me.pnlFiltro.Controls.Add(Me.cmbCliente)
        Me.pnlFiltro.Controls.Add(Me.lblPersonalizado)
        Me.pnlFiltro.Controls.Add(Me.cmbPersonalizado)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFiltro.Location = New System.Drawing.Point(4, 0)
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(976, 56)
        Me.pnlFiltro.TabIndex = 1
        '
        'cmbGrupo
        '
        Me.cmbGrupo.EnterMoveNextControl = True
        Me.cmbGrupo.Location = New System.Drawing.Point(260, 28)
        Me.cmbGrupo.Name = "cmbGrupo"
        Me.cmbGrupo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbGrupo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbGrupo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGrupo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbGrupo.Properties.NullText = "-"
        Me.cmbGrupo.Size = New System.Drawing.Size(132, 22)
        Me.cmbGrupo.TabIndex = 89
        Me.cmbGrupo.Visible = False
        '
        'lblGrupo
        '
        Me.lblGrupo.Location = New System.Drawing.Point(260, 8)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(100, 14)
        Me.lblGrupo.TabIndex = 90
        Me.lblGrupo.Text = "Grupo"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGrupo.Visible = False
        '
        'lblVeiculo
        '
        Me.lblVeiculo.Location = New System.Drawing.Point(404, 8)
        Me.lblVeiculo.Name = "lblVeiculo"
        Me.lblVeiculo.Size = New System.Drawing.Size(100, 14)
        Me.lblVeiculo.TabIndex = 84
        Me.lblVeiculo.Text = "Veículo"
        Me.lblVeiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbVeiculo
        '
        Me.cmbVeiculo.EnterMoveNextControl = True
        Me.cmbVeiculo.Location = New System.Drawing.Point(404, 28)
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
        'lblDataFim
        '
        Me.lblDataFim.Location = New System.Drawing.Point(836, 8)
        Me.lblDataFim.Name = "lblDataFim"
        Me.lblDataFim.Size = New System.Drawing.Size(100, 14)
        Me.lblDataFim.TabIndex = 82
        Me.lblDataFim.Text = "Data de Fim"
        Me.lblDataFim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtFim
        '
        Me.dtFim.EditValue = ""
        Me.dtFim.EnterMoveNextControl = True
        Me.dtFim.Location = New System.Drawing.Point(836, 28)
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
        Me.dtFim.Size = New System.Drawing.Size(132, 22)
        Me.dtFim.TabIndex = 4
        '
        'lblDataInicio
        '
        Me.lblDataInicio.Location = New System.Drawing.Point(692, 8)
        Me.lblDataInicio.Name = "lblDataInicio"
        Me.lblDataInicio.Size = New System.Drawing.Size(100, 14)
        Me.lblDataInicio.TabIndex = 80
        Me.lblDataInicio.Text = "Data de Início"
        Me.lblDataInicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = ""
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(692, 28)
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
        Me.dtInicio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtInicio.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicio.Size = New System.Drawing.Size(132, 22)
        Me.dtInicio.TabIndex = 3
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
        Me.cmbCliente.Size = New System.Drawing.Size(240, 22)
        Me.cmbCliente.TabIndex = 0
        '
        'lblPersonalizado
        '
        Me.lblPersonalizado.Location = New System.Drawing.Point(548, 8)
        Me.lblPersonalizado.Name = "lblPersonalizado"
        Me.lblPersonalizado.Size = New System.Drawing.Size(130, 14)
        Me.lblPersonalizado.TabIndex = 88
        Me.lblPersonalizado.Text = "[Personalizado]"
        Me.lblPersonalizado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPersonalizado
        '
        Me.cmbPersonalizado.EnterMoveNextControl = True
        Me.cmbPersonalizado.Location = New System.Drawing.Point(548, 28)
        Me.cmbPersonalizado.Name = "cmbPersonalizado"
        Me.cmbPersonalizado.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbPersonalizado.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbPersonalizado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbPersonalizado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPersonalizado.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbPersonalizado.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbPersonalizado.Properties.NullText = "-"
        Me.cmbPersonalizado.Size = New System.Drawing.Size(132, 22)
        Me.cmbPersonalizado.TabIndex = 2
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
        Me.pnlExportar.Controls.Add(Me.cmdExportaCSV)
        Me.pnlExportar.Controls.Add(Me.cmdExportaPDF)
        Me.pnlExportar.Controls.Add(Me.cmdExportaExcel)
        Me.pnlExportar.Controls.Add(Me.cmdImprimir)
        Me.pnlExportar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlExportar.Location = New System.Drawing.Point(548, 0)
        Me.pnlExportar.Name = "pnlExportar"
        Me.pnlExportar.Size = New System.Drawing.Size(436, 32)
        Me.pnlExportar.TabIndex = 0
        '
        'cmdExportaCSV
        '
        Me.cmdExportaCSV.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExportaCSV.ImageOptions.Image = CType(resources.GetObject("cmdExportaCSV.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExportaCSV.Location = New System.Drawing.Point(112, 4)
        Me.cmdExportaCSV.Name = "cmdExportaCSV"
        Me.cmdExportaCSV.Size = New System.Drawing.Size(104, 24)
        Me.cmdExportaCSV.TabIndex = 1
        Me.cmdExportaCSV.Text = "Texto .csv"
        Me.cmdExportaCSV.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExportaCSV.ToolTipTitle = "Texto .csv"
        '
        'cmdExportaPDF
        '
        Me.cmdExportaPDF.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExportaPDF.ImageOptions.Image = My.Resources.Resources.Exporta_PDF
        Me.cmdExportaPDF.Location = New System.Drawing.Point(328, 4)
        Me.cmdExportaPDF.Name = "cmdExportaPDF"
        Me.cmdExportaPDF.Size = New System.Drawing.Size(104, 24)
        Me.cmdExportaPDF.TabIndex = 3
        Me.cmdExportaPDF.Text = "Adobe PDF"
        Me.cmdExportaPDF.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExportaPDF.ToolTipTitle = "Adobe PDF"
        '
        'cmdExportaExcel
        '
        Me.cmdExportaExcel.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExportaExcel.ImageOptions.Image = My.Resources.Resources.Exporta_Excel
        Me.cmdExportaExcel.Location = New System.Drawing.Point(220, 4)
        Me.cmdExportaExcel.Name = "cmdExportaExcel"
        Me.cmdExportaExcel.Size = New System.Drawing.Size(104, 24)
        Me.cmdExportaExcel.TabIndex = 2
        Me.cmdExportaExcel.Text = "MS Excel"
        Me.cmdExportaExcel.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExportaExcel.ToolTipTitle = "MS Excel"
        '
        'cmdImprimir
        '
        Me.cmdImprimir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdImprimir.ImageOptions.Image = My.Resources.Resources.Imprimir
        Me.cmdImprimir.Location = New System.Drawing.Point(4, 4)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(104, 24)
        Me.cmdImprimir.TabIndex = 0
        Me.cmdImprimir.Text = "Imprimir"
        Me.cmdImprimir.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdImprimir.ToolTipTitle = "Imprimir"
        '
        'pnlTopo
        '
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(984, 30)
        Me.pnlTopo.TabIndex = 18
        '
        'frmMatrizRelatorio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Controls.Add(Me.tabRelatorio)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmMatrizRelatorio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MatrizRelatório"
        CType(Me.tabRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRelatorio.ResumeLayout(False)
        Me.tabMapa.ResumeLayout(False)
        Me.pnlFundo2.ResumeLayout(False)
        CType(Me.grpMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMapa.ResumeLayout(False)
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContainerDados.ResumeLayout(False)
        CType(Me.wvMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGrid.ResumeLayout(False)
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopoBotao.ResumeLayout(False)
        Me.pnlDireito.ResumeLayout(False)
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPersonalizado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBotoes.ResumeLayout(False)
        Me.pnlExportar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sfdArquivo As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ttpMatrizRelatorio As System.Windows.Forms.ToolTip
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Public WithEvents grdCadastro As DevExpress.XtraGrid.GridControl
    Public WithEvents grdRegistro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pnlTopoBotao As System.Windows.Forms.Panel
    Friend WithEvents pnlDireito As System.Windows.Forms.Panel
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents pnlExportar As System.Windows.Forms.Panel
    Friend WithEvents cmdExportaPDF As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdExportaExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImprimir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents tabMapa As DevExpress.XtraTab.XtraTabPage
    Public WithEvents pnlLogo2 As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo2 As System.Windows.Forms.Panel
    Public WithEvents grpMapa As DevExpress.XtraEditors.GroupControl
    Public WithEvents pnlContainerDados As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlTopo2 As System.Windows.Forms.Panel
    Public WithEvents tabRelatorio As DevExpress.XtraTab.XtraTabControl
    Public WithEvents pnlBotoes As System.Windows.Forms.Panel
    Public WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblDataFim As System.Windows.Forms.Label
    Public WithEvents dtFim As DevExpress.XtraEditors.DateEdit
    Public WithEvents lblDataInicio As System.Windows.Forms.Label
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents lblVeiculo As System.Windows.Forms.Label
    Public WithEvents cmbVeiculo As DevExpress.XtraEditors.GridLookUpEdit
    Public WithEvents wbMapa As System.Windows.Forms.WebBrowser
    Public WithEvents cmdAtualizar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdVoltar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents lblPersonalizado As System.Windows.Forms.Label
    Public WithEvents cmbPersonalizado As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
    Public WithEvents lblGrupo As System.Windows.Forms.Label
    Public WithEvents cmbGrupo As DevExpress.XtraEditors.GridLookUpEdit
    Public WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents cmdExportaCSV As DevExpress.XtraEditors.SimpleButton
    Public WithEvents tabGrid As DevExpress.XtraTab.XtraTabPage
    Public WithEvents pnlFundo As System.Windows.Forms.Panel
    Public WithEvents pnlGrid As System.Windows.Forms.Panel
    Public WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Public WithEvents wvMapa As Microsoft.Web.WebView2.WinForms.WebView2

End Class
