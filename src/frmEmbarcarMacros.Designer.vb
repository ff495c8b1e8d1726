<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmbarcarMacros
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmbarcarMacros))
        Me.pnlLogo = New System.Windows.Forms.Panel
        Me.pnlFundo = New System.Windows.Forms.Panel
        Me.pnlGrid = New System.Windows.Forms.Panel
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl
        Me.grdVeiculo = New DevExpress.XtraGrid.GridControl
        Me.QryDalredexOperacaoEmbarcarMacrosRetornaVeiculosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsOprRetornaVeiculosEmbarcarMacros = New Dalredex.dsOprRetornaVeiculosEmbarcarMacros
        Me.grdVeiculos = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colFrota = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPlaca = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colModelo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colData = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Status = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTipoTransmissao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNumSerie = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colModeloEqpto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.idVeiculo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colidEquipamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel
        Me.splDivisor = New DevExpress.XtraEditors.SplitterControl
        Me.pnlProgresso = New DevExpress.XtraEditors.GroupControl
        Me.lstMensagens = New DevExpress.XtraEditors.ListBoxControl
        Me.pnlTopoBotao = New System.Windows.Forms.Panel
        Me.pnlDireito = New System.Windows.Forms.Panel
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl
        Me.chkPosAtualizada = New DevExpress.XtraEditors.CheckEdit
        Me.chkCerca = New DevExpress.XtraEditors.CheckEdit
        Me.chkEmGPRS = New DevExpress.XtraEditors.CheckEdit
        Me.lblPGR = New System.Windows.Forms.Label
        Me.cmbGrupo = New DevExpress.XtraEditors.GridLookUpEdit
        Me.pnlBotoes = New System.Windows.Forms.Panel
        Me.cmdAtualizar = New DevExpress.XtraEditors.SimpleButton
        Me.pnlExportar = New System.Windows.Forms.Panel
        Me.cmbCancelar = New DevExpress.XtraEditors.SimpleButton
        Me.cmdEmbarcar = New DevExpress.XtraEditors.SimpleButton
        Me.pnlTopo = New System.Windows.Forms.Panel
        Me.bgwGrid = New System.ComponentModel.BackgroundWorker
        Me.Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculosTableAdapter = New Dalredex.dsOprRetornaVeiculosEmbarcarMacrosTableAdapters.Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculosTableAdapter
        Me.ttpPrincipal = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlFundo.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.grdVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexOperacaoEmbarcarMacrosRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOprRetornaVeiculosEmbarcarMacros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVeiculos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlProgresso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProgresso.SuspendLayout()
        CType(Me.lstMensagens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopoBotao.SuspendLayout()
        Me.pnlDireito.SuspendLayout()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.chkPosAtualizada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCerca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEmGPRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBotoes.SuspendLayout()
        Me.pnlExportar.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo.BackgroundImage = Global.Dalredex.My.Resources.Resources.Icone_Logo_3S_Metade_Branco
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlLogo.Location = New System.Drawing.Point(4, 4)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(52, 52)
        Me.pnlLogo.TabIndex = 20
        Me.ttpPrincipal.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da PELTELOR Tecnologia")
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
        Me.pnlGrid.Controls.Add(Me.pnlBordaGrid)
        Me.pnlGrid.Controls.Add(Me.pgpProgresso)
        Me.pnlGrid.Controls.Add(Me.splDivisor)
        Me.pnlGrid.Controls.Add(Me.pnlProgresso)
        Me.pnlGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrid.Location = New System.Drawing.Point(0, 92)
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlGrid.Size = New System.Drawing.Size(984, 563)
        Me.pnlGrid.TabIndex = 2
        '
        'pnlBordaGrid
        '
        Me.pnlBordaGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGrid.Controls.Add(Me.grdVeiculo)
        Me.pnlBordaGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGrid.Location = New System.Drawing.Point(4, 0)
        Me.pnlBordaGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGrid.Name = "pnlBordaGrid"
        Me.pnlBordaGrid.Size = New System.Drawing.Size(976, 346)
        Me.pnlBordaGrid.TabIndex = 2
        '
        'grdVeiculo
        '
        Me.grdVeiculo.DataSource = Me.QryDalredexOperacaoEmbarcarMacrosRetornaVeiculosBindingSource
        Me.grdVeiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdVeiculo.Location = New System.Drawing.Point(2, 2)
        Me.grdVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdVeiculo.MainView = Me.grdVeiculos
        Me.grdVeiculo.Name = "grdVeiculo"
        Me.grdVeiculo.Size = New System.Drawing.Size(972, 342)
        Me.grdVeiculo.TabIndex = 2
        Me.grdVeiculo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVeiculos})
        '
        'QryDalredexOperacaoEmbarcarMacrosRetornaVeiculosBindingSource
        '
        Me.QryDalredexOperacaoEmbarcarMacrosRetornaVeiculosBindingSource.DataMember = "Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculos"
        Me.QryDalredexOperacaoEmbarcarMacrosRetornaVeiculosBindingSource.DataSource = Me.DsOprRetornaVeiculosEmbarcarMacros
        '
        'DsOprRetornaVeiculosEmbarcarMacros
        '
        Me.DsOprRetornaVeiculosEmbarcarMacros.DataSetName = "dsOprRetornaVeiculosEmbarcarMacros"
        Me.DsOprRetornaVeiculosEmbarcarMacros.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdVeiculos
        '
        Me.grdVeiculos.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdVeiculos.Appearance.Empty.Options.UseBackColor = True
        Me.grdVeiculos.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdVeiculos.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdVeiculos.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdVeiculos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdVeiculos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdVeiculos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdVeiculos.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdVeiculos.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdVeiculos.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdVeiculos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdVeiculos.Appearance.GroupPanel.Options.UseFont = True
        Me.grdVeiculos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdVeiculos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdVeiculos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdVeiculos.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdVeiculos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdVeiculos.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdVeiculos.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdVeiculos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdVeiculos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdVeiculos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdVeiculos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdVeiculos.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdVeiculos.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdVeiculos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdVeiculos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFrota, Me.colPlaca, Me.colModelo, Me.colData, Me.Status, Me.colTipoTransmissao, Me.colNumSerie, Me.colModeloEqpto, Me.idVeiculo, Me.colidEquipamento})
        Me.grdVeiculos.GridControl = Me.grdVeiculo
        Me.grdVeiculos.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdVeiculos.Name = "grdVeiculos"
        Me.grdVeiculos.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdVeiculos.OptionsBehavior.Editable = False
        Me.grdVeiculos.OptionsBehavior.ReadOnly = True
        Me.grdVeiculos.OptionsCustomization.AllowFilter = False
        Me.grdVeiculos.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdVeiculos.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdVeiculos.OptionsFind.AllowFindPanel = False
        Me.grdVeiculos.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.Bottom
        Me.grdVeiculos.OptionsMenu.EnableColumnMenu = False
        Me.grdVeiculos.OptionsMenu.EnableFooterMenu = False
        Me.grdVeiculos.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdVeiculos.OptionsPrint.AutoWidth = False
        Me.grdVeiculos.OptionsPrint.PrintFooter = False
        Me.grdVeiculos.OptionsSelection.MultiSelect = True
        Me.grdVeiculos.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdVeiculos.OptionsView.EnableAppearanceEvenRow = True
        Me.grdVeiculos.OptionsView.ShowAutoFilterRow = True
        Me.grdVeiculos.OptionsView.ShowFooter = True
        Me.grdVeiculos.OptionsView.ShowGroupedColumns = True
        Me.grdVeiculos.OptionsView.ShowIndicator = False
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
        'colModelo
        '
        Me.colModelo.FieldName = "Modelo"
        Me.colModelo.Name = "colModelo"
        Me.colModelo.Visible = True
        Me.colModelo.VisibleIndex = 3
        '
        'colData
        '
        Me.colData.Caption = "Data"
        Me.colData.FieldName = "Data"
        Me.colData.Name = "colData"
        Me.colData.Visible = True
        Me.colData.VisibleIndex = 4
        '
        'Status
        '
        Me.Status.FieldName = "Status"
        Me.Status.Name = "Status"
        Me.Status.Visible = True
        Me.Status.VisibleIndex = 5
        '
        'colTipoTransmissao
        '
        Me.colTipoTransmissao.Caption = "Tipo Transmissão"
        Me.colTipoTransmissao.Name = "colTipoTransmissao"
        '
        'colNumSerie
        '
        Me.colNumSerie.Caption = "NumSerie"
        Me.colNumSerie.Name = "colNumSerie"
        '
        'colModeloEqpto
        '
        Me.colModeloEqpto.Caption = "ModeloEqpto"
        Me.colModeloEqpto.Name = "colModeloEqpto"
        '
        'idVeiculo
        '
        Me.idVeiculo.FieldName = "idVeiculo"
        Me.idVeiculo.Name = "idVeiculo"
        '
        'colidEquipamento
        '
        Me.colidEquipamento.Caption = "idEquipamento"
        Me.colidEquipamento.Name = "colidEquipamento"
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
        'splDivisor
        '
        Me.splDivisor.Appearance.BackColor = System.Drawing.Color.Gray
        Me.splDivisor.Appearance.Options.UseBackColor = True
        Me.splDivisor.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splDivisor.Location = New System.Drawing.Point(4, 346)
        Me.splDivisor.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.splDivisor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.splDivisor.MinExtra = 142
        Me.splDivisor.MinSize = 207
        Me.splDivisor.Name = "splDivisor"
        Me.splDivisor.Size = New System.Drawing.Size(976, 6)
        Me.splDivisor.TabIndex = 14
        Me.splDivisor.TabStop = False
        Me.ttpPrincipal.SetToolTip(Me.splDivisor, "Clique e arraste para alterar o tamanho da área ocupada pela lista de veículos")
        '
        'pnlProgresso
        '
        Me.pnlProgresso.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlProgresso.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlProgresso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlProgresso.Controls.Add(Me.lstMensagens)
        Me.pnlProgresso.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlProgresso.Location = New System.Drawing.Point(4, 352)
        Me.pnlProgresso.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlProgresso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlProgresso.Name = "pnlProgresso"
        Me.pnlProgresso.Size = New System.Drawing.Size(976, 207)
        Me.pnlProgresso.TabIndex = 10
        Me.pnlProgresso.Text = "Veículo 0/0"
        '
        'lstMensagens
        '
        Me.lstMensagens.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lstMensagens.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstMensagens.Location = New System.Drawing.Point(2, 21)
        Me.lstMensagens.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.lstMensagens.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lstMensagens.Name = "lstMensagens"
        Me.lstMensagens.Size = New System.Drawing.Size(972, 184)
        Me.lstMensagens.TabIndex = 12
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
        Me.pnlFiltro.Controls.Add(Me.chkPosAtualizada)
        Me.pnlFiltro.Controls.Add(Me.chkCerca)
        Me.pnlFiltro.Controls.Add(Me.chkEmGPRS)
        Me.pnlFiltro.Controls.Add(Me.lblPGR)
        Me.pnlFiltro.Controls.Add(Me.cmbGrupo)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFiltro.Location = New System.Drawing.Point(4, 0)
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(976, 56)
        Me.pnlFiltro.TabIndex = 1
        '
        'chkPosAtualizada
        '
        Me.chkPosAtualizada.EnterMoveNextControl = True
        Me.chkPosAtualizada.Location = New System.Drawing.Point(447, 30)
        Me.chkPosAtualizada.Name = "chkPosAtualizada"
        Me.chkPosAtualizada.Properties.AllowFocused = False
        Me.chkPosAtualizada.Properties.Caption = "Posição Atualizada"
        Me.chkPosAtualizada.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkPosAtualizada.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkPosAtualizada.Size = New System.Drawing.Size(120, 19)
        Me.chkPosAtualizada.TabIndex = 81
        '
        'chkCerca
        '
        Me.chkCerca.EnterMoveNextControl = True
        Me.chkCerca.Location = New System.Drawing.Point(647, 29)
        Me.chkCerca.Name = "chkCerca"
        Me.chkCerca.Properties.AllowFocused = False
        Me.chkCerca.Properties.Caption = "Cercas Eletrônicas"
        Me.chkCerca.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkCerca.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkCerca.Size = New System.Drawing.Size(112, 19)
        Me.chkCerca.TabIndex = 80
        Me.chkCerca.Visible = False
        '
        'chkEmGPRS
        '
        Me.chkEmGPRS.EnterMoveNextControl = True
        Me.chkEmGPRS.Location = New System.Drawing.Point(288, 30)
        Me.chkEmGPRS.Name = "chkEmGPRS"
        Me.chkEmGPRS.Properties.AllowFocused = False
        Me.chkEmGPRS.Properties.Caption = "Veículo em GPRS"
        Me.chkEmGPRS.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkEmGPRS.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkEmGPRS.Size = New System.Drawing.Size(117, 19)
        Me.chkEmGPRS.TabIndex = 79
        '
        'lblPGR
        '
        Me.lblPGR.Location = New System.Drawing.Point(8, 8)
        Me.lblPGR.Name = "lblPGR"
        Me.lblPGR.Size = New System.Drawing.Size(264, 14)
        Me.lblPGR.TabIndex = 78
        Me.lblPGR.Text = "Escolha o Grupo"
        Me.lblPGR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbGrupo
        '
        Me.cmbGrupo.EnterMoveNextControl = True
        Me.cmbGrupo.Location = New System.Drawing.Point(8, 28)
        Me.cmbGrupo.Name = "cmbGrupo"
        Me.cmbGrupo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbGrupo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbGrupo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGrupo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbGrupo.Properties.NullText = "-"
        Me.cmbGrupo.Size = New System.Drawing.Size(264, 22)
        Me.cmbGrupo.TabIndex = 0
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
        Me.cmdAtualizar.ImageOptions.Image = Global.Dalredex.My.Resources.Resources.Atualizar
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
        Me.pnlExportar.Controls.Add(Me.cmbCancelar)
        Me.pnlExportar.Controls.Add(Me.cmdEmbarcar)
        Me.pnlExportar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlExportar.Location = New System.Drawing.Point(764, 0)
        Me.pnlExportar.Name = "pnlExportar"
        Me.pnlExportar.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlExportar.Size = New System.Drawing.Size(220, 32)
        Me.pnlExportar.TabIndex = 0
        '
        'cmbCancelar
        '
        Me.cmbCancelar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbCancelar.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmbCancelar.ImageOptions.Image = Global.Dalredex.My.Resources.Resources.Cancelar
        Me.cmbCancelar.Location = New System.Drawing.Point(4, 4)
        Me.cmbCancelar.Name = "cmbCancelar"
        Me.cmbCancelar.Size = New System.Drawing.Size(104, 24)
        Me.cmbCancelar.TabIndex = 3
        Me.cmbCancelar.Text = "Cancelar"
        Me.cmbCancelar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmbCancelar.ToolTipTitle = "Cancelar"
        '
        'cmdEmbarcar
        '
        Me.cmdEmbarcar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdEmbarcar.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdEmbarcar.ImageOptions.Image = Global.Dalredex.My.Resources.Resources.Avancar
        Me.cmdEmbarcar.Location = New System.Drawing.Point(112, 4)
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
        'Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculosTableAdapter
        '
        Me.Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculosTableAdapter.ClearBeforeFill = True
        '
        'ttpPrincipal
        '
        Me.ttpPrincipal.AutoPopDelay = 15000
        Me.ttpPrincipal.InitialDelay = 1000
        Me.ttpPrincipal.IsBalloon = True
        Me.ttpPrincipal.ReshowDelay = 100
        '
        'frmEmbarcarMacros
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
        Me.Name = "frmEmbarcarMacros"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Embarcar Macros"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.grdVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexOperacaoEmbarcarMacrosRetornaVeiculosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOprRetornaVeiculosEmbarcarMacros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVeiculos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlProgresso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProgresso.ResumeLayout(False)
        CType(Me.lstMensagens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopoBotao.ResumeLayout(False)
        Me.pnlDireito.ResumeLayout(False)
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.chkPosAtualizada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEmGPRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBotoes.ResumeLayout(False)
        Me.pnlExportar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlGrid As System.Windows.Forms.Panel
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlTopoBotao As System.Windows.Forms.Panel
    Friend WithEvents pnlDireito As System.Windows.Forms.Panel
    Public WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPGR As System.Windows.Forms.Label
    Friend WithEvents cmbGrupo As DevExpress.XtraEditors.GridLookUpEdit
    Public WithEvents pnlBotoes As System.Windows.Forms.Panel
    Public WithEvents cmdAtualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlExportar As System.Windows.Forms.Panel
    Friend WithEvents cmdEmbarcar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents chkEmGPRS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCerca As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPosAtualizada As DevExpress.XtraEditors.CheckEdit
    Public WithEvents bgwGrid As System.ComponentModel.BackgroundWorker
    Friend WithEvents QryDalredexOperacaoEmbarcarMacrosRetornaVeiculosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculosTableAdapter As Dalredex.dsOprRetornaVeiculosEmbarcarMacrosTableAdapters.Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculosTableAdapter
    Friend WithEvents DsOprRetornaVeiculosEmbarcarMacros As Dalredex.dsOprRetornaVeiculosEmbarcarMacros
    Public WithEvents grdVeiculo As DevExpress.XtraGrid.GridControl
    Public WithEvents grdVeiculos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFrota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlaca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Status As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents idVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoTransmissao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModeloEqpto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidEquipamento As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents cmbCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlProgresso As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstMensagens As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents splDivisor As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents ttpPrincipal As System.Windows.Forms.ToolTip
End Class
