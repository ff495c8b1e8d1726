<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatrizCadastro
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
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMatrizCadastro))
        Me.tabCadastro = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGrid = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlGrid = New System.Windows.Forms.Panel()
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.grdCadastro = New DevExpress.XtraGrid.GridControl()
        Me.grdRegistro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Editar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnEditar = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.Excluir = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnExcluir = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.pnlTopoBotao = New System.Windows.Forms.Panel()
        Me.cmdAtualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNovoRegistro = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlExportar = New System.Windows.Forms.Panel()
        Me.cmdExportaCSV = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExportaPDF = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExportaExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImprimir = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.tabDadosCadastro = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlLogo2 = New System.Windows.Forms.Panel()
        Me.pnlFundo2 = New System.Windows.Forms.Panel()
        Me.grpDadosCadastro = New DevExpress.XtraEditors.GroupControl()
        Me.pgpProgresso2 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.pnlContainerDados = New DevExpress.XtraEditors.PanelControl()
        Me.pnlRodapeBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.pnlCopiar = New System.Windows.Forms.Panel()
        Me.pnlCamposObrigatorios = New System.Windows.Forms.Panel()
        Me.lblCamposObrigatorios = New System.Windows.Forms.Label()
        Me.cmdCopiarCadastro = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlTopo2 = New System.Windows.Forms.Panel()
        Me.sfdArquivo = New System.Windows.Forms.SaveFileDialog()
        Me.ttpMatrizCadastro = New System.Windows.Forms.ToolTip(Me.components)
        Me.bgwGrid = New System.ComponentModel.BackgroundWorker()
        CType(Me.tabCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCadastro.SuspendLayout()
        Me.tabGrid.SuspendLayout()
        Me.pnlFundo.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopoBotao.SuspendLayout()
        Me.pnlExportar.SuspendLayout()
        Me.tabDadosCadastro.SuspendLayout()
        Me.pnlFundo2.SuspendLayout()
        CType(Me.grpDadosCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDadosCadastro.SuspendLayout()
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRodapeBotoesSalvarCancelar.SuspendLayout()
        Me.pnlCopiar.SuspendLayout()
        Me.pnlCamposObrigatorios.SuspendLayout()
        Me.pnlBotoesSalvarCancelar.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabCadastro
        '
        Me.tabCadastro.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.tabCadastro.Appearance.Options.UseBackColor = True
        Me.tabCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabCadastro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCadastro.Location = New System.Drawing.Point(0, 0)
        Me.tabCadastro.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabCadastro.Name = "tabCadastro"
        Me.tabCadastro.SelectedTabPage = Me.tabGrid
        Me.tabCadastro.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.tabCadastro.Size = New System.Drawing.Size(984, 685)
        Me.tabCadastro.TabIndex = 0
        Me.tabCadastro.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGrid, Me.tabDadosCadastro})
        Me.tabCadastro.TabStop = False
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
        Me.tabGrid.Text = "Grid"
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
        Me.pnlLogo.TabIndex = 8
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Vexilo Sistemas")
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
        Me.pnlFundo.TabIndex = 7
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
        Me.pnlGrid.TabIndex = 9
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
        Me.pgpProgresso.Location = New System.Drawing.Point(296, 224)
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
        Me.pnlBordaGrid.TabIndex = 0
        '
        'grdCadastro
        '
        Me.grdCadastro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCadastro.Location = New System.Drawing.Point(2, 2)
        Me.grdCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdCadastro.MainView = Me.grdRegistro
        Me.grdCadastro.Name = "grdCadastro"
        Me.grdCadastro.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnEditar, Me.btnExcluir})
        Me.grdCadastro.Size = New System.Drawing.Size(972, 615)
        Me.grdCadastro.TabIndex = 8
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
        Me.grdRegistro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Editar, Me.Excluir})
        Me.grdRegistro.GridControl = Me.grdCadastro
        Me.grdRegistro.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdRegistro.Name = "grdRegistro"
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
        Me.Editar.Caption = "Editar"
        Me.Editar.ColumnEdit = Me.btnEditar
        Me.Editar.Name = "Editar"
        Me.Editar.Visible = True
        Me.Editar.VisibleIndex = 0
        '
        'btnEditar
        '
        Me.btnEditar.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.Editar
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject1.Options.UseBorderColor = True
        SerializableAppearanceObject2.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject2.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject2.Options.UseBackColor = True
        SerializableAppearanceObject2.Options.UseBorderColor = True
        SerializableAppearanceObject3.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject3.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject3.Options.UseBackColor = True
        SerializableAppearanceObject3.Options.UseBorderColor = True
        SerializableAppearanceObject4.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject4.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject4.Options.UseBackColor = True
        SerializableAppearanceObject4.Options.UseBorderColor = True
        Me.btnEditar.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Clique aqui para editar o registro selecionado", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnEditar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnEditar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'Excluir
        '
        Me.Excluir.Caption = "Excluir"
        Me.Excluir.ColumnEdit = Me.btnExcluir
        Me.Excluir.Name = "Excluir"
        Me.Excluir.Visible = True
        Me.Excluir.VisibleIndex = 1
        '
        'btnExcluir
        '
        Me.btnExcluir.AutoHeight = False
        EditorButtonImageOptions2.Image = My.Resources.Resources.Apagar
        SerializableAppearanceObject5.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject5.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject5.Options.UseBackColor = True
        SerializableAppearanceObject5.Options.UseBorderColor = True
        SerializableAppearanceObject6.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject6.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject6.Options.UseBackColor = True
        SerializableAppearanceObject6.Options.UseBorderColor = True
        SerializableAppearanceObject7.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject7.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject7.Options.UseBackColor = True
        SerializableAppearanceObject7.Options.UseBorderColor = True
        SerializableAppearanceObject8.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject8.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject8.Options.UseBackColor = True
        SerializableAppearanceObject8.Options.UseBorderColor = True
        Me.btnExcluir.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "Clique aqui para excluir o registro selecionado", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnExcluir.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnExcluir.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'pnlTopoBotao
        '
        Me.pnlTopoBotao.Controls.Add(Me.cmdAtualizar)
        Me.pnlTopoBotao.Controls.Add(Me.cmdNovoRegistro)
        Me.pnlTopoBotao.Controls.Add(Me.pnlExportar)
        Me.pnlTopoBotao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopoBotao.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopoBotao.Name = "pnlTopoBotao"
        Me.pnlTopoBotao.Size = New System.Drawing.Size(984, 32)
        Me.pnlTopoBotao.TabIndex = 8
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
        'cmdNovoRegistro
        '
        Me.cmdNovoRegistro.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdNovoRegistro.ImageOptions.Image = My.Resources.Resources.Incluir
        Me.cmdNovoRegistro.Location = New System.Drawing.Point(168, 4)
        Me.cmdNovoRegistro.Name = "cmdNovoRegistro"
        Me.cmdNovoRegistro.Size = New System.Drawing.Size(104, 24)
        Me.cmdNovoRegistro.TabIndex = 1
        Me.cmdNovoRegistro.Text = "Novo Cadastro"
        Me.cmdNovoRegistro.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdNovoRegistro.ToolTipTitle = "Novo Cadastro"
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
        Me.pnlExportar.TabIndex = 2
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
        Me.pnlTopo.TabIndex = 10
        '
        'tabDadosCadastro
        '
        Me.tabDadosCadastro.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tabDadosCadastro.Appearance.PageClient.Options.UseBackColor = True
        Me.tabDadosCadastro.Controls.Add(Me.pnlLogo2)
        Me.tabDadosCadastro.Controls.Add(Me.pnlFundo2)
        Me.tabDadosCadastro.Controls.Add(Me.pnlTopo2)
        Me.tabDadosCadastro.Name = "tabDadosCadastro"
        Me.tabDadosCadastro.Size = New System.Drawing.Size(984, 685)
        Me.tabDadosCadastro.Text = "Cadastro"
        '
        'pnlLogo2
        '
        Me.pnlLogo2.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo2.BackgroundImage = My.Resources.Resources.Icone_Logo_3S_Metade_Branco
        Me.pnlLogo2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlLogo2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlLogo2.Location = New System.Drawing.Point(4, 4)
        Me.pnlLogo2.Name = "pnlLogo2"
        Me.pnlLogo2.Size = New System.Drawing.Size(52, 52)
        Me.pnlLogo2.TabIndex = 9
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da Vexilo Sistemas")
        '
        'pnlFundo2
        '
        Me.pnlFundo2.BackColor = System.Drawing.Color.White
        Me.pnlFundo2.Controls.Add(Me.grpDadosCadastro)
        Me.pnlFundo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo2.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo2.Name = "pnlFundo2"
        Me.pnlFundo2.Padding = New System.Windows.Forms.Padding(4, 28, 4, 4)
        Me.pnlFundo2.Size = New System.Drawing.Size(984, 655)
        Me.pnlFundo2.TabIndex = 8
        '
        'grpDadosCadastro
        '
        Me.grpDadosCadastro.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grpDadosCadastro.Appearance.Options.UseBackColor = True
        Me.grpDadosCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.grpDadosCadastro.Controls.Add(Me.pgpProgresso2)
        Me.grpDadosCadastro.Controls.Add(Me.pnlContainerDados)
        Me.grpDadosCadastro.Controls.Add(Me.pnlRodapeBotoesSalvarCancelar)
        Me.grpDadosCadastro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDadosCadastro.Location = New System.Drawing.Point(4, 28)
        Me.grpDadosCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpDadosCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpDadosCadastro.Name = "grpDadosCadastro"
        Me.grpDadosCadastro.Padding = New System.Windows.Forms.Padding(4)
        Me.grpDadosCadastro.Size = New System.Drawing.Size(976, 623)
        Me.grpDadosCadastro.TabIndex = 7
        Me.grpDadosCadastro.Text = "MatrizCadastro"
        '
        'pgpProgresso2
        '
        Me.pgpProgresso2.Appearance.BackColor = System.Drawing.Color.White
        Me.pgpProgresso2.Appearance.Options.UseBackColor = True
        Me.pgpProgresso2.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pgpProgresso2.AppearanceCaption.Options.UseFont = True
        Me.pgpProgresso2.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.pgpProgresso2.AppearanceDescription.Options.UseFont = True
        Me.pgpProgresso2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pgpProgresso2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pgpProgresso2.Caption = "Por Favor Aguarde"
        Me.pgpProgresso2.Description = "Carregando ..."
        Me.pgpProgresso2.ImageHorzOffset = 8
        Me.pgpProgresso2.Location = New System.Drawing.Point(392, 274)
        Me.pgpProgresso2.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.pgpProgresso2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pgpProgresso2.Name = "pgpProgresso2"
        Me.pgpProgresso2.ShowToolTips = False
        Me.pgpProgresso2.Size = New System.Drawing.Size(192, 51)
        Me.pgpProgresso2.TabIndex = 9
        Me.pgpProgresso2.TabStop = False
        Me.pgpProgresso2.Visible = False
        '
        'pnlContainerDados
        '
        Me.pnlContainerDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlContainerDados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainerDados.Location = New System.Drawing.Point(6, 25)
        Me.pnlContainerDados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlContainerDados.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlContainerDados.Name = "pnlContainerDados"
        Me.pnlContainerDados.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlContainerDados.Size = New System.Drawing.Size(964, 563)
        Me.pnlContainerDados.TabIndex = 5
        '
        'pnlRodapeBotoesSalvarCancelar
        '
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.pnlCopiar)
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.pnlBotoesSalvarCancelar)
        Me.pnlRodapeBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlRodapeBotoesSalvarCancelar.Location = New System.Drawing.Point(6, 588)
        Me.pnlRodapeBotoesSalvarCancelar.Name = "pnlRodapeBotoesSalvarCancelar"
        Me.pnlRodapeBotoesSalvarCancelar.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlRodapeBotoesSalvarCancelar.Size = New System.Drawing.Size(964, 29)
        Me.pnlRodapeBotoesSalvarCancelar.TabIndex = 7
        '
        'pnlCopiar
        '
        Me.pnlCopiar.Controls.Add(Me.pnlCamposObrigatorios)
        Me.pnlCopiar.Controls.Add(Me.cmdCopiarCadastro)
        Me.pnlCopiar.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCopiar.Location = New System.Drawing.Point(0, 5)
        Me.pnlCopiar.Name = "pnlCopiar"
        Me.pnlCopiar.Size = New System.Drawing.Size(509, 24)
        Me.pnlCopiar.TabIndex = 9
        '
        'pnlCamposObrigatorios
        '
        Me.pnlCamposObrigatorios.Controls.Add(Me.lblCamposObrigatorios)
        Me.pnlCamposObrigatorios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCamposObrigatorios.Location = New System.Drawing.Point(116, 0)
        Me.pnlCamposObrigatorios.Name = "pnlCamposObrigatorios"
        Me.pnlCamposObrigatorios.Padding = New System.Windows.Forms.Padding(4, 5, 0, 0)
        Me.pnlCamposObrigatorios.Size = New System.Drawing.Size(393, 24)
        Me.pnlCamposObrigatorios.TabIndex = 11
        '
        'lblCamposObrigatorios
        '
        Me.lblCamposObrigatorios.AutoSize = True
        Me.lblCamposObrigatorios.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCamposObrigatorios.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCamposObrigatorios.ForeColor = System.Drawing.Color.Black
        Me.lblCamposObrigatorios.Location = New System.Drawing.Point(4, 5)
        Me.lblCamposObrigatorios.Name = "lblCamposObrigatorios"
        Me.lblCamposObrigatorios.Size = New System.Drawing.Size(380, 13)
        Me.lblCamposObrigatorios.TabIndex = 11
        Me.lblCamposObrigatorios.Text = "Campos com fundo azul claro possuem preenchimento obrigatório"
        Me.lblCamposObrigatorios.Visible = False
        '
        'cmdCopiarCadastro
        '
        Me.cmdCopiarCadastro.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdCopiarCadastro.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdCopiarCadastro.ImageOptions.Image = My.Resources.Resources.copy_16x16
        Me.cmdCopiarCadastro.Location = New System.Drawing.Point(0, 0)
        Me.cmdCopiarCadastro.Name = "cmdCopiarCadastro"
        Me.cmdCopiarCadastro.Size = New System.Drawing.Size(116, 24)
        Me.cmdCopiarCadastro.TabIndex = 6
        Me.cmdCopiarCadastro.Text = "Copiar Cadastro"
        Me.cmdCopiarCadastro.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdCopiarCadastro.ToolTipTitle = "Copiar"
        Me.cmdCopiarCadastro.Visible = False
        '
        'pnlBotoesSalvarCancelar
        '
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdCancelar)
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdSalvar)
        Me.pnlBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBotoesSalvarCancelar.Location = New System.Drawing.Point(816, 5)
        Me.pnlBotoesSalvarCancelar.Name = "pnlBotoesSalvarCancelar"
        Me.pnlBotoesSalvarCancelar.Size = New System.Drawing.Size(148, 24)
        Me.pnlBotoesSalvarCancelar.TabIndex = 8
        '
        'cmdCancelar
        '
        Me.cmdCancelar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdCancelar.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdCancelar.Location = New System.Drawing.Point(76, 0)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(72, 24)
        Me.cmdCancelar.TabIndex = 7
        Me.cmdCancelar.Text = "Cancelar"
        Me.cmdCancelar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdCancelar.ToolTipTitle = "Cancelar"
        '
        'cmdSalvar
        '
        Me.cmdSalvar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSalvar.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.cmdSalvar.Location = New System.Drawing.Point(0, 0)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(72, 24)
        Me.cmdSalvar.TabIndex = 6
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdSalvar.ToolTipTitle = "Salvar"
        '
        'pnlTopo2
        '
        Me.pnlTopo2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo2.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo2.Name = "pnlTopo2"
        Me.pnlTopo2.Size = New System.Drawing.Size(984, 30)
        Me.pnlTopo2.TabIndex = 11
        '
        'ttpMatrizCadastro
        '
        Me.ttpMatrizCadastro.IsBalloon = True
        '
        'bgwGrid
        '
        Me.bgwGrid.WorkerSupportsCancellation = True
        '
        'frmMatrizCadastro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Controls.Add(Me.tabCadastro)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1000, 724)
        Me.Name = "frmMatrizCadastro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MatrizCadastro"
        CType(Me.tabCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCadastro.ResumeLayout(False)
        Me.tabGrid.ResumeLayout(False)
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExcluir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopoBotao.ResumeLayout(False)
        Me.pnlExportar.ResumeLayout(False)
        Me.tabDadosCadastro.ResumeLayout(False)
        Me.pnlFundo2.ResumeLayout(False)
        CType(Me.grpDadosCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDadosCadastro.ResumeLayout(False)
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRodapeBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlCopiar.ResumeLayout(False)
        Me.pnlCamposObrigatorios.ResumeLayout(False)
        Me.pnlCamposObrigatorios.PerformLayout()
        Me.pnlBotoesSalvarCancelar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDadosCadastro As DevExpress.XtraTab.XtraTabPage
    Public WithEvents pnlFundo As System.Windows.Forms.Panel
    Public WithEvents tabCadastro As DevExpress.XtraTab.XtraTabControl
    Public WithEvents tabGrid As DevExpress.XtraTab.XtraTabPage
    Public WithEvents pnlLogo As System.Windows.Forms.Panel
    Public WithEvents sfdArquivo As System.Windows.Forms.SaveFileDialog
    Public WithEvents pnlLogo2 As System.Windows.Forms.Panel
    Public WithEvents ttpMatrizCadastro As System.Windows.Forms.ToolTip
    Friend WithEvents pnlTopoBotao As System.Windows.Forms.Panel
    Friend WithEvents pnlExportar As System.Windows.Forms.Panel
    Friend WithEvents cmdExportaPDF As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdExportaExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImprimir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Public WithEvents cmdAtualizar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdNovoRegistro As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlGrid As System.Windows.Forms.Panel
    Friend WithEvents pnlTopo2 As System.Windows.Forms.Panel
    Friend WithEvents pnlRodapeBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents pnlBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlFundo2 As System.Windows.Forms.Panel
    Public WithEvents pnlContainerDados As DevExpress.XtraEditors.PanelControl
    Public WithEvents grpDadosCadastro As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdCadastro As DevExpress.XtraGrid.GridControl
    Public WithEvents grdRegistro As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents Editar As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents btnEditar As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public WithEvents Excluir As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents btnExcluir As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents pnlCopiar As System.Windows.Forms.Panel
    Public WithEvents cmdCopiarCadastro As DevExpress.XtraEditors.SimpleButton
    Public WithEvents bgwGrid As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnlCamposObrigatorios As System.Windows.Forms.Panel
    Friend WithEvents lblCamposObrigatorios As System.Windows.Forms.Label
    Friend WithEvents pgpProgresso2 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents cmdExportaCSV As DevExpress.XtraEditors.SimpleButton
End Class
