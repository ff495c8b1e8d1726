<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmbarcarItensPGR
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmbarcarItensPGR))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlGrid = New System.Windows.Forms.Panel()
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.grdCadastro = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexOperacaoEmbarcarItensPGRRetornaVeiculosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsOprRetornaVeiculosPGR = New Dalredex.dsOprRetornaVeiculosPGR()
        Me.grdRegistro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFrota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMarca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmbarquedeMotoristas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmbarquedeMensagens = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmbarqueTemperaturas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmbarquedeCercas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTempMin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTempMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlTopoBotao = New System.Windows.Forms.Panel()
        Me.pnlDireito = New System.Windows.Forms.Panel()
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl()
        Me.chkTemperatura = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDesativarCerca = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAtivarCerca = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMensagem = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCerca = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMotorista = New DevExpress.XtraEditors.CheckEdit()
        Me.lblPGR = New System.Windows.Forms.Label()
        Me.cmbPGR = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.cmdAtualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlExportar = New System.Windows.Forms.Panel()
        Me.cmdEmbarcar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.bgwGrid = New System.ComponentModel.BackgroundWorker()
        Me.Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculosTableAdapter = New Dalredex.dsOprRetornaVeiculosPGRTableAdapters.Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculosTableAdapter()
        Me.pnlFundo.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexOperacaoEmbarcarItensPGRRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOprRetornaVeiculosPGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopoBotao.SuspendLayout()
        Me.pnlDireito.SuspendLayout()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.chkTemperatura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesativarCerca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarCerca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMensagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCerca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMotorista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPGR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.grdCadastro.DataSource = Me.QryDalredexOperacaoEmbarcarItensPGRRetornaVeiculosBindingSource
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
        'QryDalredexOperacaoEmbarcarItensPGRRetornaVeiculosBindingSource
        '
        Me.QryDalredexOperacaoEmbarcarItensPGRRetornaVeiculosBindingSource.DataMember = "Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculos"
        Me.QryDalredexOperacaoEmbarcarItensPGRRetornaVeiculosBindingSource.DataSource = Me.DsOprRetornaVeiculosPGR
        '
        'DsOprRetornaVeiculosPGR
        '
        Me.DsOprRetornaVeiculosPGR.DataSetName = "dsOprRetornaVeiculosPGR"
        Me.DsOprRetornaVeiculosPGR.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFrota, Me.colPlaca, Me.colMarca, Me.colModelo, Me.colCor, Me.colEmbarquedeMotoristas, Me.colEmbarquedeMensagens, Me.colEmbarqueTemperaturas, Me.colEmbarquedeCercas, Me.colidVeiculo, Me.colTempMin, Me.colTempMax})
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
        'colEmbarqueTemperaturas
        '
        Me.colEmbarqueTemperaturas.FieldName = "Embarque de Temperaturas"
        Me.colEmbarqueTemperaturas.Name = "colEmbarqueTemperaturas"
        Me.colEmbarqueTemperaturas.Visible = True
        Me.colEmbarqueTemperaturas.VisibleIndex = 6
        '
        'colEmbarquedeCercas
        '
        Me.colEmbarquedeCercas.FieldName = "Embarque de Cercas"
        Me.colEmbarquedeCercas.Name = "colEmbarquedeCercas"
        Me.colEmbarquedeCercas.Visible = True
        Me.colEmbarquedeCercas.VisibleIndex = 7
        '
        'colidVeiculo
        '
        Me.colidVeiculo.FieldName = "idVeiculo"
        Me.colidVeiculo.Name = "colidVeiculo"
        '
        'colTempMin
        '
        Me.colTempMin.FieldName = "TempMin"
        Me.colTempMin.Name = "colTempMin"
        '
        'colTempMax
        '
        Me.colTempMax.FieldName = "TempMax"
        Me.colTempMax.Name = "colTempMax"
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
        Me.pnlFiltro.Controls.Add(Me.chkTemperatura)
        Me.pnlFiltro.Controls.Add(Me.chkDesativarCerca)
        Me.pnlFiltro.Controls.Add(Me.chkAtivarCerca)
        Me.pnlFiltro.Controls.Add(Me.chkMensagem)
        Me.pnlFiltro.Controls.Add(Me.chkCerca)
        Me.pnlFiltro.Controls.Add(Me.chkMotorista)
        Me.pnlFiltro.Controls.Add(Me.lblPGR)
        Me.pnlFiltro.Controls.Add(Me.cmbPGR)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFiltro.Location = New System.Drawing.Point(4, 0)
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(976, 56)
        Me.pnlFiltro.TabIndex = 1
        '
        'chkTemperatura
        '
        Me.chkTemperatura.EnterMoveNextControl = True
        Me.chkTemperatura.Location = New System.Drawing.Point(316, 30)
        Me.chkTemperatura.Name = "chkTemperatura"
        Me.chkTemperatura.Properties.AllowFocused = False
        Me.chkTemperatura.Properties.Caption = "Temperaturas"
        Me.chkTemperatura.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkTemperatura.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkTemperatura.Size = New System.Drawing.Size(92, 19)
        Me.chkTemperatura.TabIndex = 1
        '
        'chkDesativarCerca
        '
        Me.chkDesativarCerca.Enabled = False
        Me.chkDesativarCerca.EnterMoveNextControl = True
        Me.chkDesativarCerca.Location = New System.Drawing.Point(808, 30)
        Me.chkDesativarCerca.Name = "chkDesativarCerca"
        Me.chkDesativarCerca.Properties.AllowFocused = False
        Me.chkDesativarCerca.Properties.Caption = "Desativar Cercas Eletrônicas"
        Me.chkDesativarCerca.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkDesativarCerca.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkDesativarCerca.Size = New System.Drawing.Size(164, 19)
        Me.chkDesativarCerca.TabIndex = 4
        Me.chkDesativarCerca.Visible = False
        '
        'chkAtivarCerca
        '
        Me.chkAtivarCerca.Enabled = False
        Me.chkAtivarCerca.EnterMoveNextControl = True
        Me.chkAtivarCerca.Location = New System.Drawing.Point(644, 30)
        Me.chkAtivarCerca.Name = "chkAtivarCerca"
        Me.chkAtivarCerca.Properties.AllowFocused = False
        Me.chkAtivarCerca.Properties.Caption = "Ativar Cercas Eletrônicas"
        Me.chkAtivarCerca.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkAtivarCerca.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkAtivarCerca.Size = New System.Drawing.Size(148, 19)
        Me.chkAtivarCerca.TabIndex = 3
        Me.chkAtivarCerca.Visible = False
        '
        'chkMensagem
        '
        Me.chkMensagem.EnterMoveNextControl = True
        Me.chkMensagem.Location = New System.Drawing.Point(380, 4)
        Me.chkMensagem.Name = "chkMensagem"
        Me.chkMensagem.Properties.AllowFocused = False
        Me.chkMensagem.Properties.Caption = "Mensagens"
        Me.chkMensagem.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkMensagem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkMensagem.Size = New System.Drawing.Size(80, 19)
        Me.chkMensagem.TabIndex = 81
        Me.chkMensagem.Visible = False
        '
        'chkCerca
        '
        Me.chkCerca.EnterMoveNextControl = True
        Me.chkCerca.Location = New System.Drawing.Point(480, 30)
        Me.chkCerca.Name = "chkCerca"
        Me.chkCerca.Properties.AllowFocused = False
        Me.chkCerca.Properties.Caption = "Cercas Eletrônicas"
        Me.chkCerca.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkCerca.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkCerca.Size = New System.Drawing.Size(112, 19)
        Me.chkCerca.TabIndex = 2
        '
        'chkMotorista
        '
        Me.chkMotorista.EnterMoveNextControl = True
        Me.chkMotorista.Location = New System.Drawing.Point(288, 4)
        Me.chkMotorista.Name = "chkMotorista"
        Me.chkMotorista.Properties.AllowFocused = False
        Me.chkMotorista.Properties.Caption = "Motoristas"
        Me.chkMotorista.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkMotorista.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkMotorista.Size = New System.Drawing.Size(76, 19)
        Me.chkMotorista.TabIndex = 79
        Me.chkMotorista.Visible = False
        '
        'lblPGR
        '
        Me.lblPGR.Location = New System.Drawing.Point(8, 8)
        Me.lblPGR.Name = "lblPGR"
        Me.lblPGR.Size = New System.Drawing.Size(264, 14)
        Me.lblPGR.TabIndex = 78
        Me.lblPGR.Text = "Escolha o PGR"
        Me.lblPGR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPGR
        '
        Me.cmbPGR.EnterMoveNextControl = True
        Me.cmbPGR.Location = New System.Drawing.Point(8, 28)
        Me.cmbPGR.Name = "cmbPGR"
        Me.cmbPGR.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbPGR.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbPGR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbPGR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPGR.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbPGR.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbPGR.Properties.NullText = "-"
        Me.cmbPGR.Size = New System.Drawing.Size(264, 22)
        Me.cmbPGR.TabIndex = 0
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
        'Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculosTableAdapter
        '
        Me.Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculosTableAdapter.ClearBeforeFill = True
        '
        'frmEmbarcarItensPGR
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
        Me.Name = "frmEmbarcarItensPGR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Embarcar Itens do PGR"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexOperacaoEmbarcarItensPGRRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOprRetornaVeiculosPGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopoBotao.ResumeLayout(False)
        Me.pnlDireito.ResumeLayout(False)
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.chkTemperatura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDesativarCerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarCerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMensagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMotorista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPGR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBotoes.ResumeLayout(False)
        Me.pnlExportar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlGrid As System.Windows.Forms.Panel
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdCadastro As DevExpress.XtraGrid.GridControl
    Public WithEvents grdRegistro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pnlTopoBotao As System.Windows.Forms.Panel
    Friend WithEvents pnlDireito As System.Windows.Forms.Panel
    Public WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPGR As System.Windows.Forms.Label
    Friend WithEvents cmbPGR As DevExpress.XtraEditors.GridLookUpEdit
    Public WithEvents pnlBotoes As System.Windows.Forms.Panel
    Public WithEvents cmdAtualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlExportar As System.Windows.Forms.Panel
    Friend WithEvents cmdEmbarcar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents chkMotorista As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCerca As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMensagem As DevExpress.XtraEditors.CheckEdit
    Public WithEvents bgwGrid As System.ComponentModel.BackgroundWorker
    Friend WithEvents QryDalredexOperacaoEmbarcarItensPGRRetornaVeiculosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsOprRetornaVeiculosPGR As Dalredex.dsOprRetornaVeiculosPGR
    Friend WithEvents colFrota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlaca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMarca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmbarquedeMotoristas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmbarquedeMensagens As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmbarquedeCercas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculosTableAdapter As Dalredex.dsOprRetornaVeiculosPGRTableAdapters.Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculosTableAdapter
    Friend WithEvents chkAtivarCerca As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDesativarCerca As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTemperatura As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colEmbarqueTemperaturas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTempMin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTempMax As DevExpress.XtraGrid.Columns.GridColumn
End Class
