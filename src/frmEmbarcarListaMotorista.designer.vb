<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmbarcarListaMotorista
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmbarcarListaMotorista))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlGrid = New System.Windows.Forms.Panel()
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.grdCadastro = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexOperacaoEmbarcarListaMotoristaRetornaVeiculosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsOprEmbarcaListaMotoristaRetornaVeic = New Dalredex.dsOprEmbarcaListaMotoristaRetornaVeic()
        Me.grdRegistro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFrota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMarca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmbarquedeMotoristas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmbarquedeMensagens = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmbarquedeCercas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlTopoBotao = New System.Windows.Forms.Panel()
        Me.pnlDireito = New System.Windows.Forms.Panel()
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl()
        Me.chkCartaoRFID = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIbutton = New DevExpress.XtraEditors.CheckEdit()
        Me.lblPGR = New System.Windows.Forms.Label()
        Me.cmbListaMotorista = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.cmdAtualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlExportar = New System.Windows.Forms.Panel()
        Me.cmdEmbarcar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.bgwGrid = New System.ComponentModel.BackgroundWorker()
        Me.Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculosTableAdapter = New Dalredex.dsOprEmbarcaListaMotoristaRetornaVeicTableAdapters.Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculosTableAdapter()
        Me.pnlFundo.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexOperacaoEmbarcarListaMotoristaRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOprEmbarcaListaMotoristaRetornaVeic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopoBotao.SuspendLayout()
        Me.pnlDireito.SuspendLayout()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.chkCartaoRFID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIbutton.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbListaMotorista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.grdCadastro.DataSource = Me.QryDalredexOperacaoEmbarcarListaMotoristaRetornaVeiculosBindingSource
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
        'QryDalredexOperacaoEmbarcarListaMotoristaRetornaVeiculosBindingSource
        '
        Me.QryDalredexOperacaoEmbarcarListaMotoristaRetornaVeiculosBindingSource.DataMember = "Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculos"
        Me.QryDalredexOperacaoEmbarcarListaMotoristaRetornaVeiculosBindingSource.DataSource = Me.DsOprEmbarcaListaMotoristaRetornaVeic
        '
        'DsOprEmbarcaListaMotoristaRetornaVeic
        '
        Me.DsOprEmbarcaListaMotoristaRetornaVeic.DataSetName = "dsOprEmbarcaListaMotoristaRetornaVeic"
        Me.DsOprEmbarcaListaMotoristaRetornaVeic.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFrota, Me.colPlaca, Me.colMarca, Me.colModelo, Me.colCor, Me.colEmbarquedeMotoristas, Me.colEmbarquedeMensagens, Me.colEmbarquedeCercas, Me.colidVeiculo})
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
        'colFrota
        '
        Me.colFrota.FieldName = "Frota"
        Me.colFrota.Name = "colFrota"
        Me.colFrota.Visible = True
        Me.colFrota.VisibleIndex = 1
        '
        'colPlaca
        '
        Me.colPlaca.FieldName = "Placa"
        Me.colPlaca.Name = "colPlaca"
        Me.colPlaca.Visible = True
        Me.colPlaca.VisibleIndex = 2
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
        'colEmbarquedeMotoristas
        '
        Me.colEmbarquedeMotoristas.FieldName = "Embarque de Motoristas"
        Me.colEmbarquedeMotoristas.Name = "colEmbarquedeMotoristas"
        '
        'colEmbarquedeMensagens
        '
        Me.colEmbarquedeMensagens.FieldName = "Embarque de Mensagens"
        Me.colEmbarquedeMensagens.Name = "colEmbarquedeMensagens"
        '
        'colEmbarquedeCercas
        '
        Me.colEmbarquedeCercas.FieldName = "Embarque de Cercas"
        Me.colEmbarquedeCercas.Name = "colEmbarquedeCercas"
        Me.colEmbarquedeCercas.Visible = True
        Me.colEmbarquedeCercas.VisibleIndex = 6
        '
        'colidVeiculo
        '
        Me.colidVeiculo.FieldName = "idVeiculo"
        Me.colidVeiculo.Name = "colidVeiculo"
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
        Me.pnlFiltro.Controls.Add(Me.chkCartaoRFID)
        Me.pnlFiltro.Controls.Add(Me.chkIbutton)
        Me.pnlFiltro.Controls.Add(Me.lblPGR)
        Me.pnlFiltro.Controls.Add(Me.cmbListaMotorista)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFiltro.Location = New System.Drawing.Point(4, 0)
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(976, 56)
        Me.pnlFiltro.TabIndex = 1
        '
        'chkCartaoRFID
        '
        Me.chkCartaoRFID.EnterMoveNextControl = True
        Me.chkCartaoRFID.Location = New System.Drawing.Point(380, 30)
        Me.chkCartaoRFID.Name = "chkCartaoRFID"
        Me.chkCartaoRFID.Properties.AllowFocused = False
        Me.chkCartaoRFID.Properties.Caption = "Cartão RFID"
        Me.chkCartaoRFID.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkCartaoRFID.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkCartaoRFID.Size = New System.Drawing.Size(80, 19)
        Me.chkCartaoRFID.TabIndex = 81
        '
        'chkIbutton
        '
        Me.chkIbutton.EnterMoveNextControl = True
        Me.chkIbutton.Location = New System.Drawing.Point(288, 30)
        Me.chkIbutton.Name = "chkIbutton"
        Me.chkIbutton.Properties.AllowFocused = False
        Me.chkIbutton.Properties.Caption = "Ibutton"
        Me.chkIbutton.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkIbutton.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkIbutton.Size = New System.Drawing.Size(76, 19)
        Me.chkIbutton.TabIndex = 79
        '
        'lblPGR
        '
        Me.lblPGR.Location = New System.Drawing.Point(8, 8)
        Me.lblPGR.Name = "lblPGR"
        Me.lblPGR.Size = New System.Drawing.Size(264, 14)
        Me.lblPGR.TabIndex = 78
        Me.lblPGR.Text = "Escolha a Lista de Motorista"
        Me.lblPGR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbListaMotorista
        '
        Me.cmbListaMotorista.EnterMoveNextControl = True
        Me.cmbListaMotorista.Location = New System.Drawing.Point(8, 28)
        Me.cmbListaMotorista.Name = "cmbListaMotorista"
        Me.cmbListaMotorista.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbListaMotorista.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbListaMotorista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbListaMotorista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbListaMotorista.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbListaMotorista.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbListaMotorista.Properties.NullText = "-"
        Me.cmbListaMotorista.Size = New System.Drawing.Size(264, 22)
        Me.cmbListaMotorista.TabIndex = 0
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
        Me.cmdEmbarcar.ImageOptions.Image = My.Resources.Resources.Avancar
        Me.cmdEmbarcar.Location = New System.Drawing.Point(4, 4)
        Me.cmdEmbarcar.Name = "cmdEmbarcar"
        Me.cmdEmbarcar.Size = New System.Drawing.Size(104, 24)
        Me.cmdEmbarcar.TabIndex = 2
        Me.cmdEmbarcar.Text = "Embarcar"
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
        'Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculosTableAdapter
        '
        Me.Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculosTableAdapter.ClearBeforeFill = True
        '
        'frmEmbarcarListaMotorista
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
        Me.Name = "frmEmbarcarListaMotorista"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Embarcar Lista de Motorista"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexOperacaoEmbarcarListaMotoristaRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOprEmbarcaListaMotoristaRetornaVeic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopoBotao.ResumeLayout(False)
        Me.pnlDireito.ResumeLayout(False)
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.chkCartaoRFID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIbutton.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbListaMotorista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents pnlTopoBotao As Panel
    Friend WithEvents pnlDireito As Panel
    Public WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPGR As Label
    Friend WithEvents cmbListaMotorista As DevExpress.XtraEditors.GridLookUpEdit
    Public WithEvents pnlBotoes As Panel
    Public WithEvents cmdAtualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlExportar As Panel
    Friend WithEvents cmdEmbarcar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlTopo As Panel
    Friend WithEvents chkIbutton As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartaoRFID As DevExpress.XtraEditors.CheckEdit
    Public WithEvents bgwGrid As System.ComponentModel.BackgroundWorker
    Friend WithEvents colFrota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlaca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMarca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmbarquedeMotoristas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmbarquedeMensagens As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmbarquedeCercas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QryDalredexOperacaoEmbarcarListaMotoristaRetornaVeiculosBindingSource As BindingSource
    Friend WithEvents DsOprEmbarcaListaMotoristaRetornaVeic As Dalredex.dsOprEmbarcaListaMotoristaRetornaVeic
    Friend WithEvents Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculosTableAdapter As Dalredex.dsOprEmbarcaListaMotoristaRetornaVeicTableAdapters.Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculosTableAdapter
End Class
