<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSolicitarEspelhamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSolicitarEspelhamento))
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.pnlTopoBotao = New System.Windows.Forms.Panel()
        Me.cmdExportaCSV = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEspelhar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExportaPDF = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExportaExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImprimir = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAtualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundoGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.grdCadastro = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexCadastroMotoristaRetornaGridGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsOperRetornaVeiculoGR1 = New Dalredex.dsOperRetornaVeiculoGR()
        Me.grdRegistro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCancelar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnCancelar = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFrota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMarca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidVeiculoGerenciadoraRiscoSeguradora = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidGerenciadoraRisco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlDireito = New System.Windows.Forms.Panel()
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cmbStatus = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblTipo = New System.Windows.Forms.Label()
        Me.cmbTipo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.cmbGR_Associacao = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.Qry_Dalredex_Operacao_RetornaVeiculoGRTableAdapter1 = New Dalredex.dsOperRetornaVeiculoGRTableAdapters.Qry_Dalredex_Operacao_RetornaVeiculoGRTableAdapter()
        Me.ttpSolicitarEspelhamento = New System.Windows.Forms.ToolTip(Me.components)
        Me.bgwGrid = New System.ComponentModel.BackgroundWorker()
        Me.sfdArquivo = New System.Windows.Forms.SaveFileDialog()
        Me.pnlTopoBotao.SuspendLayout()
        Me.pnlFundo.SuspendLayout()
        CType(Me.pnlFundoGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundoGrid.SuspendLayout()
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroMotoristaRetornaGridGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOperRetornaVeiculoGR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDireito.SuspendLayout()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGR_Associacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTopoBotao
        '
        Me.pnlTopoBotao.BackColor = System.Drawing.Color.White
        Me.pnlTopoBotao.Controls.Add(Me.cmdExportaCSV)
        Me.pnlTopoBotao.Controls.Add(Me.btnEspelhar)
        Me.pnlTopoBotao.Controls.Add(Me.cmdExportaPDF)
        Me.pnlTopoBotao.Controls.Add(Me.cmdExportaExcel)
        Me.pnlTopoBotao.Controls.Add(Me.cmdImprimir)
        Me.pnlTopoBotao.Controls.Add(Me.cmdAtualizar)
        Me.pnlTopoBotao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopoBotao.Location = New System.Drawing.Point(0, 30)
        Me.pnlTopoBotao.Name = "pnlTopoBotao"
        Me.pnlTopoBotao.Size = New System.Drawing.Size(984, 32)
        Me.pnlTopoBotao.TabIndex = 16
        '
        'cmdExportaCSV
        '
        Me.cmdExportaCSV.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExportaCSV.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExportaCSV.ImageOptions.Image = CType(resources.GetObject("cmdExportaCSV.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExportaCSV.Location = New System.Drawing.Point(660, 4)
        Me.cmdExportaCSV.Name = "cmdExportaCSV"
        Me.cmdExportaCSV.Size = New System.Drawing.Size(104, 24)
        Me.cmdExportaCSV.TabIndex = 3
        Me.cmdExportaCSV.Text = "Texto .csv"
        Me.cmdExportaCSV.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExportaCSV.ToolTipTitle = "Texto .csv"
        '
        'btnEspelhar
        '
        Me.btnEspelhar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEspelhar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnEspelhar.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.btnEspelhar.Location = New System.Drawing.Point(444, 4)
        Me.btnEspelhar.Name = "btnEspelhar"
        Me.btnEspelhar.Size = New System.Drawing.Size(104, 24)
        Me.btnEspelhar.TabIndex = 1
        Me.btnEspelhar.Text = "Espelhar"
        Me.btnEspelhar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.btnEspelhar.ToolTipTitle = "Atualizar"
        '
        'cmdExportaPDF
        '
        Me.cmdExportaPDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExportaPDF.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExportaPDF.ImageOptions.Image = My.Resources.Resources.Exporta_PDF
        Me.cmdExportaPDF.Location = New System.Drawing.Point(876, 4)
        Me.cmdExportaPDF.Name = "cmdExportaPDF"
        Me.cmdExportaPDF.Size = New System.Drawing.Size(104, 24)
        Me.cmdExportaPDF.TabIndex = 5
        Me.cmdExportaPDF.Text = "Adobe PDF"
        Me.cmdExportaPDF.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExportaPDF.ToolTipTitle = "Adobe PDF"
        '
        'cmdExportaExcel
        '
        Me.cmdExportaExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExportaExcel.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExportaExcel.ImageOptions.Image = My.Resources.Resources.Exporta_Excel
        Me.cmdExportaExcel.Location = New System.Drawing.Point(768, 4)
        Me.cmdExportaExcel.Name = "cmdExportaExcel"
        Me.cmdExportaExcel.Size = New System.Drawing.Size(104, 24)
        Me.cmdExportaExcel.TabIndex = 4
        Me.cmdExportaExcel.Text = "MS Excel"
        Me.cmdExportaExcel.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdExportaExcel.ToolTipTitle = "MS Excel"
        '
        'cmdImprimir
        '
        Me.cmdImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdImprimir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdImprimir.ImageOptions.Image = My.Resources.Resources.Imprimir
        Me.cmdImprimir.Location = New System.Drawing.Point(552, 4)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(104, 24)
        Me.cmdImprimir.TabIndex = 2
        Me.cmdImprimir.Text = "Imprimir"
        Me.cmdImprimir.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdImprimir.ToolTipTitle = "Imprimir"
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
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(984, 30)
        Me.pnlTopo.TabIndex = 17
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
        Me.pnlLogo.TabIndex = 20
        Me.ttpSolicitarEspelhamento.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Fornecedora Exemplo")
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlFundoGrid)
        Me.pnlFundo.Controls.Add(Me.pnlDireito)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 62)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo.Size = New System.Drawing.Size(984, 623)
        Me.pnlFundo.TabIndex = 21
        '
        'pnlFundoGrid
        '
        Me.pnlFundoGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFundoGrid.Controls.Add(Me.pgpProgresso)
        Me.pnlFundoGrid.Controls.Add(Me.grdCadastro)
        Me.pnlFundoGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundoGrid.Location = New System.Drawing.Point(4, 60)
        Me.pnlFundoGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFundoGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFundoGrid.Name = "pnlFundoGrid"
        Me.pnlFundoGrid.Size = New System.Drawing.Size(976, 559)
        Me.pnlFundoGrid.TabIndex = 0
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
        Me.pgpProgresso.Location = New System.Drawing.Point(392, 272)
        Me.pgpProgresso.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.pgpProgresso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pgpProgresso.Name = "pgpProgresso"
        Me.pgpProgresso.ShowToolTips = False
        Me.pgpProgresso.Size = New System.Drawing.Size(192, 51)
        Me.pgpProgresso.TabIndex = 55
        Me.pgpProgresso.TabStop = False
        Me.pgpProgresso.Visible = False
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroMotoristaRetornaGridGridBindingSource
        Me.grdCadastro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCadastro.Location = New System.Drawing.Point(2, 2)
        Me.grdCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdCadastro.MainView = Me.grdRegistro
        Me.grdCadastro.Name = "grdCadastro"
        Me.grdCadastro.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnCancelar})
        Me.grdCadastro.Size = New System.Drawing.Size(972, 555)
        Me.grdCadastro.TabIndex = 1
        Me.grdCadastro.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdRegistro})
        '
        'QryDalredexCadastroMotoristaRetornaGridGridBindingSource
        '
        Me.QryDalredexCadastroMotoristaRetornaGridGridBindingSource.DataMember = "Qry_Dalredex_Operacao_RetornaVeiculoGR"
        Me.QryDalredexCadastroMotoristaRetornaGridGridBindingSource.DataSource = Me.DsOperRetornaVeiculoGR1
        Me.QryDalredexCadastroMotoristaRetornaGridGridBindingSource.Sort = ""
        '
        'DsOperRetornaVeiculoGR1
        '
        Me.DsOperRetornaVeiculoGR1.DataSetName = "dsOperRetornaVeiculoGR"
        Me.DsOperRetornaVeiculoGR1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCancelar, Me.colCliente, Me.colFrota, Me.colPlaca, Me.colMarca, Me.colModelo, Me.colCor, Me.colStatus, Me.colidVeiculoGerenciadoraRiscoSeguradora, Me.colidGerenciadoraRisco, Me.colidVeiculo})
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
        Me.grdRegistro.OptionsSelection.MultiSelect = True
        Me.grdRegistro.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdRegistro.OptionsView.EnableAppearanceEvenRow = True
        Me.grdRegistro.OptionsView.ShowAutoFilterRow = True
        Me.grdRegistro.OptionsView.ShowFooter = True
        Me.grdRegistro.OptionsView.ShowGroupedColumns = True
        Me.grdRegistro.OptionsView.ShowIndicator = False
        '
        'colCancelar
        '
        Me.colCancelar.Caption = "Cancelar"
        Me.colCancelar.ColumnEdit = Me.btnCancelar
        Me.colCancelar.FieldName = "colCancelar"
        Me.colCancelar.Name = "colCancelar"
        Me.colCancelar.Visible = True
        Me.colCancelar.VisibleIndex = 1
        '
        'btnCancelar
        '
        Me.btnCancelar.AutoHeight = False
        EditorButtonImageOptions4.Image = My.Resources.Resources.Apagar
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject2.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject2.Options.UseBackColor = True
        SerializableAppearanceObject3.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject3.Options.UseBackColor = True
        SerializableAppearanceObject4.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject4.Options.UseBackColor = True
        Me.btnCancelar.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnCancelar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnCancelar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 2
        '
        'colFrota
        '
        Me.colFrota.FieldName = "Frota"
        Me.colFrota.Name = "colFrota"
        Me.colFrota.Visible = True
        Me.colFrota.VisibleIndex = 3
        '
        'colPlaca
        '
        Me.colPlaca.FieldName = "Placa"
        Me.colPlaca.Name = "colPlaca"
        Me.colPlaca.Visible = True
        Me.colPlaca.VisibleIndex = 4
        '
        'colMarca
        '
        Me.colMarca.FieldName = "Marca"
        Me.colMarca.Name = "colMarca"
        Me.colMarca.Visible = True
        Me.colMarca.VisibleIndex = 5
        '
        'colModelo
        '
        Me.colModelo.FieldName = "Modelo"
        Me.colModelo.Name = "colModelo"
        Me.colModelo.Visible = True
        Me.colModelo.VisibleIndex = 6
        '
        'colCor
        '
        Me.colCor.FieldName = "Cor"
        Me.colCor.Name = "colCor"
        Me.colCor.Visible = True
        Me.colCor.VisibleIndex = 7
        '
        'colStatus
        '
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 8
        '
        'colidVeiculoGerenciadoraRiscoSeguradora
        '
        Me.colidVeiculoGerenciadoraRiscoSeguradora.FieldName = "idVeiculoGerenciadoraRiscoSeguradora"
        Me.colidVeiculoGerenciadoraRiscoSeguradora.Name = "colidVeiculoGerenciadoraRiscoSeguradora"
        '
        'colidGerenciadoraRisco
        '
        Me.colidGerenciadoraRisco.FieldName = "idGerenciadoraRisco"
        Me.colidGerenciadoraRisco.Name = "colidGerenciadoraRisco"
        '
        'colidVeiculo
        '
        Me.colidVeiculo.FieldName = "idVeiculo"
        Me.colidVeiculo.Name = "colidVeiculo"
        '
        'pnlDireito
        '
        Me.pnlDireito.Controls.Add(Me.pnlFiltro)
        Me.pnlDireito.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDireito.Location = New System.Drawing.Point(4, 0)
        Me.pnlDireito.Name = "pnlDireito"
        Me.pnlDireito.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.pnlDireito.Size = New System.Drawing.Size(976, 60)
        Me.pnlDireito.TabIndex = 12
        '
        'pnlFiltro
        '
        Me.pnlFiltro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFiltro.Controls.Add(Me.lblStatus)
        Me.pnlFiltro.Controls.Add(Me.cmbStatus)
        Me.pnlFiltro.Controls.Add(Me.lblTipo)
        Me.pnlFiltro.Controls.Add(Me.cmbTipo)
        Me.pnlFiltro.Controls.Add(Me.lblNome)
        Me.pnlFiltro.Controls.Add(Me.cmbGR_Associacao)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFiltro.Location = New System.Drawing.Point(0, 0)
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(976, 56)
        Me.pnlFiltro.TabIndex = 0
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(436, 8)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(140, 14)
        Me.lblStatus.TabIndex = 82
        Me.lblStatus.Text = "Status"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbStatus
        '
        Me.cmbStatus.EnterMoveNextControl = True
        Me.cmbStatus.Location = New System.Drawing.Point(436, 28)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbStatus.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbStatus.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbStatus.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbStatus.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbStatus.Properties.NullText = "-"
        Me.cmbStatus.Size = New System.Drawing.Size(140, 22)
        Me.cmbStatus.TabIndex = 2
        '
        'lblTipo
        '
        Me.lblTipo.Location = New System.Drawing.Point(8, 8)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(140, 14)
        Me.lblTipo.TabIndex = 80
        Me.lblTipo.Text = "Tipo"
        Me.lblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTipo
        '
        Me.cmbTipo.EnterMoveNextControl = True
        Me.cmbTipo.Location = New System.Drawing.Point(8, 28)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbTipo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbTipo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbTipo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbTipo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbTipo.Properties.NullText = "-"
        Me.cmbTipo.Size = New System.Drawing.Size(140, 22)
        Me.cmbTipo.TabIndex = 0
        '
        'lblNome
        '
        Me.lblNome.Location = New System.Drawing.Point(160, 8)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(264, 14)
        Me.lblNome.TabIndex = 78
        Me.lblNome.Text = "Nome"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbGR_Associacao
        '
        Me.cmbGR_Associacao.EnterMoveNextControl = True
        Me.cmbGR_Associacao.Location = New System.Drawing.Point(160, 28)
        Me.cmbGR_Associacao.Name = "cmbGR_Associacao"
        Me.cmbGR_Associacao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbGR_Associacao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbGR_Associacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbGR_Associacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbGR_Associacao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGR_Associacao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbGR_Associacao.Properties.NullText = "-"
        Me.cmbGR_Associacao.Size = New System.Drawing.Size(264, 22)
        Me.cmbGR_Associacao.TabIndex = 1
        '
        'Qry_Dalredex_Operacao_RetornaVeiculoGRTableAdapter1
        '
        Me.Qry_Dalredex_Operacao_RetornaVeiculoGRTableAdapter1.ClearBeforeFill = True
        '
        'ttpSolicitarEspelhamento
        '
        Me.ttpSolicitarEspelhamento.IsBalloon = True
        '
        'bgwGrid
        '
        Me.bgwGrid.WorkerSupportsCancellation = True
        '
        'frmSolicitarEspelhamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlTopoBotao)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmSolicitarEspelhamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solicitar Espelhamento"
        Me.pnlTopoBotao.ResumeLayout(False)
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.pnlFundoGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundoGrid.ResumeLayout(False)
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroMotoristaRetornaGridGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOperRetornaVeiculoGR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDireito.ResumeLayout(False)
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGR_Associacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTopoBotao As System.Windows.Forms.Panel
    Public WithEvents cmdAtualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Public WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundoGrid As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdCadastro As DevExpress.XtraGrid.GridControl
    Public WithEvents grdRegistro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents cmdExportaPDF As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdExportaExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImprimir As DevExpress.XtraEditors.SimpleButton
    Public WithEvents btnEspelhar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DsOperRetornaVeiculoGR1 As Dalredex.dsOperRetornaVeiculoGR
    Friend WithEvents QryDalredexCadastroMotoristaRetornaGridGridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Qry_Dalredex_Operacao_RetornaVeiculoGRTableAdapter1 As Dalredex.dsOperRetornaVeiculoGRTableAdapters.Qry_Dalredex_Operacao_RetornaVeiculoGRTableAdapter
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents colCancelar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFrota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlaca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMarca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidVeiculoGerenciadoraRiscoSeguradora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidGerenciadoraRisco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlDireito As System.Windows.Forms.Panel
    Public WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents cmbGR_Associacao As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents lblTipo As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ttpSolicitarEspelhamento As System.Windows.Forms.ToolTip
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents bgwGrid As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmdExportaCSV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sfdArquivo As System.Windows.Forms.SaveFileDialog
End Class
