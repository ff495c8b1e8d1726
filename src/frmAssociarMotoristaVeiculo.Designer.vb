<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssociarMotoristaVeiculo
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssociarMotoristaVeiculo))
        Me.lblVeiculo = New System.Windows.Forms.Label
        Me.cmbVeiculo = New DevExpress.XtraEditors.GridLookUpEdit
        Me.lblMotorista = New System.Windows.Forms.Label
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl
        Me.cmbMotoristas = New DevExpress.XtraEditors.GridLookUpEdit
        Me.pnlDireito = New System.Windows.Forms.Panel
        Me.btnCancelar = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.pnlLogo = New System.Windows.Forms.Panel
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton
        Me.cmdExportaPDF = New DevExpress.XtraEditors.SimpleButton
        Me.cmdExportaExcel = New DevExpress.XtraEditors.SimpleButton
        Me.cmdImprimir = New DevExpress.XtraEditors.SimpleButton
        Me.cmdAtualizar = New DevExpress.XtraEditors.SimpleButton
        Me.pnlFundo = New System.Windows.Forms.Panel
        Me.pnlFundoGrid = New DevExpress.XtraEditors.PanelControl
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel
        Me.grdCadastro = New DevExpress.XtraGrid.GridControl
        Me.DsOperVincularVeiculoMororistaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsOperVincularVeiculoMororista = New Dalredex.dsOperVincularVeiculoMororista
        Me.grdRegistro = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colCancelar = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVeiculo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMotorista = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDatadeInício = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDatadeFim = New DevExpress.XtraGrid.Columns.GridColumn
        Me.idMotoristaVeiculo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.idVeiculo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.idMotorista = New DevExpress.XtraGrid.Columns.GridColumn
        Me.pnlTopoBotao = New System.Windows.Forms.Panel
        Me.cmdExportaCSV = New DevExpress.XtraEditors.SimpleButton
        Me.pnlTopo = New System.Windows.Forms.Panel
        Me.Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculosTableAdapter = New Dalredex.dsOperVincularVeiculoMororistaTableAdapters.Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculosTableAdapter
        Me.ttpAssociarVeiculoMotorista = New System.Windows.Forms.ToolTip(Me.components)
        Me.sfdArquivo = New System.Windows.Forms.SaveFileDialog
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.cmbMotoristas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDireito.SuspendLayout()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundo.SuspendLayout()
        CType(Me.pnlFundoGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundoGrid.SuspendLayout()
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOperVincularVeiculoMororistaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOperVincularVeiculoMororista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopoBotao.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblVeiculo
        '
        Me.lblVeiculo.Location = New System.Drawing.Point(8, 8)
        Me.lblVeiculo.Name = "lblVeiculo"
        Me.lblVeiculo.Size = New System.Drawing.Size(140, 14)
        Me.lblVeiculo.TabIndex = 80
        Me.lblVeiculo.Text = "Veiculo"
        Me.lblVeiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbVeiculo
        '
        Me.cmbVeiculo.EnterMoveNextControl = True
        Me.cmbVeiculo.Location = New System.Drawing.Point(8, 28)
        Me.cmbVeiculo.Name = "cmbVeiculo"
        Me.cmbVeiculo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbVeiculo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbVeiculo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbVeiculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVeiculo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbVeiculo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbVeiculo.Properties.NullText = "-"
        Me.cmbVeiculo.Size = New System.Drawing.Size(140, 22)
        Me.cmbVeiculo.TabIndex = 0
        '
        'lblMotorista
        '
        Me.lblMotorista.Location = New System.Drawing.Point(160, 8)
        Me.lblMotorista.Name = "lblMotorista"
        Me.lblMotorista.Size = New System.Drawing.Size(264, 14)
        Me.lblMotorista.TabIndex = 78
        Me.lblMotorista.Text = "Motorista"
        Me.lblMotorista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlFiltro
        '
        Me.pnlFiltro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFiltro.Controls.Add(Me.lblVeiculo)
        Me.pnlFiltro.Controls.Add(Me.cmbVeiculo)
        Me.pnlFiltro.Controls.Add(Me.lblMotorista)
        Me.pnlFiltro.Controls.Add(Me.cmbMotoristas)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFiltro.Location = New System.Drawing.Point(0, 0)
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(976, 56)
        Me.pnlFiltro.TabIndex = 0
        '
        'cmbMotoristas
        '
        Me.cmbMotoristas.EnterMoveNextControl = True
        Me.cmbMotoristas.Location = New System.Drawing.Point(160, 28)
        Me.cmbMotoristas.Name = "cmbMotoristas"
        Me.cmbMotoristas.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbMotoristas.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbMotoristas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbMotoristas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMotoristas.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbMotoristas.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbMotoristas.Properties.NullText = "-"
        Me.cmbMotoristas.Size = New System.Drawing.Size(264, 22)
        Me.cmbMotoristas.TabIndex = 1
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
        'btnCancelar
        '
        Me.btnCancelar.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.Apagar
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject2.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject2.Options.UseBackColor = True
        SerializableAppearanceObject3.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject3.Options.UseBackColor = True
        SerializableAppearanceObject4.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject4.Options.UseBackColor = True
        Me.btnCancelar.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnCancelar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnCancelar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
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
        Me.pnlLogo.TabIndex = 24
        Me.ttpAssociarVeiculoMotorista.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site do fornecedor")
        '
        'btnSalvar
        '
        Me.btnSalvar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnSalvar.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.btnSalvar.Location = New System.Drawing.Point(444, 4)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(104, 24)
        Me.btnSalvar.TabIndex = 1
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.btnSalvar.ToolTipTitle = "Salvar"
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
        Me.pnlFundo.TabIndex = 25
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
        Me.grdCadastro.DataSource = Me.DsOperVincularVeiculoMororistaBindingSource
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
        'DsOperVincularVeiculoMororistaBindingSource
        '
        Me.DsOperVincularVeiculoMororistaBindingSource.DataMember = "Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculos"
        Me.DsOperVincularVeiculoMororistaBindingSource.DataSource = Me.DsOperVincularVeiculoMororista
        '
        'DsOperVincularVeiculoMororista
        '
        Me.DsOperVincularVeiculoMororista.DataSetName = "dsOperVincularVeiculoMororista"
        Me.DsOperVincularVeiculoMororista.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCancelar, Me.colVeiculo, Me.colMotorista, Me.colDatadeInício, Me.colDatadeFim, Me.idMotoristaVeiculo, Me.idVeiculo, Me.idMotorista})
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
        Me.colCancelar.VisibleIndex = 0
        Me.colCancelar.Width = 77
        '
        'colVeiculo
        '
        Me.colVeiculo.FieldName = "Veículo"
        Me.colVeiculo.Name = "colVeiculo"
        Me.colVeiculo.Visible = True
        Me.colVeiculo.VisibleIndex = 1
        '
        'colMotorista
        '
        Me.colMotorista.FieldName = "Motorista"
        Me.colMotorista.Name = "colMotorista"
        Me.colMotorista.Visible = True
        Me.colMotorista.VisibleIndex = 2
        '
        'colDatadeInício
        '
        Me.colDatadeInício.FieldName = "Data de Início"
        Me.colDatadeInício.Name = "colDatadeInício"
        Me.colDatadeInício.Visible = True
        Me.colDatadeInício.VisibleIndex = 3
        '
        'colDatadeFim
        '
        Me.colDatadeFim.FieldName = "Data de Fim"
        Me.colDatadeFim.Name = "colDatadeFim"
        Me.colDatadeFim.Visible = True
        Me.colDatadeFim.VisibleIndex = 4
        '
        'idMotoristaVeiculo
        '
        Me.idMotoristaVeiculo.Caption = "idMotoristaVeiculo"
        Me.idMotoristaVeiculo.FieldName = "idMotoristaVeiculo"
        Me.idMotoristaVeiculo.Name = "idMotoristaVeiculo"
        '
        'idVeiculo
        '
        Me.idVeiculo.Caption = "idVeiculo"
        Me.idVeiculo.FieldName = "idVeiculo"
        Me.idVeiculo.Name = "idVeiculo"
        '
        'idMotorista
        '
        Me.idMotorista.Caption = "idMotorista"
        Me.idMotorista.FieldName = "idMotorista"
        Me.idMotorista.Name = "idMotorista"
        '
        'pnlTopoBotao
        '
        Me.pnlTopoBotao.BackColor = System.Drawing.Color.White
        Me.pnlTopoBotao.Controls.Add(Me.cmdExportaCSV)
        Me.pnlTopoBotao.Controls.Add(Me.btnSalvar)
        Me.pnlTopoBotao.Controls.Add(Me.cmdExportaPDF)
        Me.pnlTopoBotao.Controls.Add(Me.cmdExportaExcel)
        Me.pnlTopoBotao.Controls.Add(Me.cmdImprimir)
        Me.pnlTopoBotao.Controls.Add(Me.cmdAtualizar)
        Me.pnlTopoBotao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopoBotao.Location = New System.Drawing.Point(0, 30)
        Me.pnlTopoBotao.Name = "pnlTopoBotao"
        Me.pnlTopoBotao.Size = New System.Drawing.Size(984, 32)
        Me.pnlTopoBotao.TabIndex = 22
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
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(984, 30)
        Me.pnlTopo.TabIndex = 23
        '
        'Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculosTableAdapter
        '
        Me.Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculosTableAdapter.ClearBeforeFill = True
        '
        'ttpAssociarVeiculoMotorista
        '
        Me.ttpAssociarVeiculoMotorista.IsBalloon = True
        '
        'frmAssociarMotoristaVeiculo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopoBotao)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmAssociarMotoristaVeiculo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Associar Veiculo ao Motorista"
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.cmbMotoristas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDireito.ResumeLayout(False)
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.pnlFundoGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundoGrid.ResumeLayout(False)
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOperVincularVeiculoMororistaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOperVincularVeiculoMororista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopoBotao.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblVeiculo As System.Windows.Forms.Label
    Friend WithEvents cmbVeiculo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents lblMotorista As System.Windows.Forms.Label
    Public WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbMotoristas As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents pnlDireito As System.Windows.Forms.Panel
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public WithEvents pnlLogo As System.Windows.Forms.Panel
    Public WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdExportaPDF As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdExportaExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImprimir As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdAtualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundoGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
    Public WithEvents grdCadastro As DevExpress.XtraGrid.GridControl
    Public WithEvents grdRegistro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCancelar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlTopoBotao As System.Windows.Forms.Panel
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents DsOperVincularVeiculoMororistaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsOperVincularVeiculoMororista As Dalredex.dsOperVincularVeiculoMororista
    Friend WithEvents Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculosTableAdapter As Dalredex.dsOperVincularVeiculoMororistaTableAdapters.Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculosTableAdapter
    Friend WithEvents idMotoristaVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents idVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents idMotorista As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMotorista As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatadeInício As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatadeFim As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ttpAssociarVeiculoMotorista As System.Windows.Forms.ToolTip
    Friend WithEvents cmdExportaCSV As DevExpress.XtraEditors.SimpleButton
    Public WithEvents sfdArquivo As System.Windows.Forms.SaveFileDialog
End Class
