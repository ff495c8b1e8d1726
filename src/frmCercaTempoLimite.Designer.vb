<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCercaTempoLimite
    Inherits Dalredex.frmMatrizCadastro

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCercaTempoLimite))
        Me.pnlControles = New DevExpress.XtraEditors.PanelControl()
        Me.cmbGerarAlerta = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbDuracao = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblDuracao = New System.Windows.Forms.Label()
        Me.dtFim = New DevExpress.XtraEditors.DateEdit()
        Me.lblGeraAlerta = New System.Windows.Forms.Label()
        Me.lblDataFim = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tedHoraChegada = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.tedPermanencia = New DevExpress.XtraEditors.TimeEdit()
        Me.lblMetros = New System.Windows.Forms.Label()
        Me.speRaio = New DevExpress.XtraEditors.SpinEdit()
        Me.lblRaio = New System.Windows.Forms.Label()
        Me.lblTempoPermanencia = New System.Windows.Forms.Label()
        Me.lblTipoViolacao = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblDescricao = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSair = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEntrar = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.pnlEspacador = New System.Windows.Forms.Panel()
        Me.pnlMapa = New DevExpress.XtraEditors.PanelControl()
        Me.wbMapa = New System.Windows.Forms.WebBrowser()
        Me.DsCadTempoLimiteRetornaGridPrincipal = New Dalredex.dsCadTempoLimiteRetornaGridPrincipal()
        Me.QryDalredexCadastroCercaTempoLimiteRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGridTableAdapter = New Dalredex.dsCadTempoLimiteRetornaGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGridTableAdapter()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescrição = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRaio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPontodeInteresse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoEntrar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoSair = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarAlerta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuração = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHoraChegada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTempoPermanência = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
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
        CType(Me.pnlControles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControles.SuspendLayout()
        CType(Me.cmbGerarAlerta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tedHoraChegada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tedPermanencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.speRaio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEntrar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMapa.SuspendLayout()
        CType(Me.DsCadTempoLimiteRetornaGridPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroCercaTempoLimiteRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlContainerDados.Controls.Add(Me.pnlMapa)
        Me.pnlContainerDados.Controls.Add(Me.pnlEspacador)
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
        Me.grpDadosCadastro.Text = "Cadastro de Cerca Tempo Limite"
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroCercaTempoLimiteRetornaGridBindingSource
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente, Me.colDescrição, Me.colRaio, Me.colPontodeInteresse, Me.colAoEntrar, Me.colAoSair, Me.colGerarAlerta, Me.colDuração, Me.colDatadeFim, Me.colHoraChegada, Me.colTempoPermanência, Me.GridColumn1, Me.colidSistema})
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
        'pnlControles
        '
        Me.pnlControles.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlControles.Controls.Add(Me.cmbGerarAlerta)
        Me.pnlControles.Controls.Add(Me.cmbDuracao)
        Me.pnlControles.Controls.Add(Me.lblDuracao)
        Me.pnlControles.Controls.Add(Me.dtFim)
        Me.pnlControles.Controls.Add(Me.lblGeraAlerta)
        Me.pnlControles.Controls.Add(Me.lblDataFim)
        Me.pnlControles.Controls.Add(Me.cmbCliente)
        Me.pnlControles.Controls.Add(Me.Label1)
        Me.pnlControles.Controls.Add(Me.tedHoraChegada)
        Me.pnlControles.Controls.Add(Me.LabelControl1)
        Me.pnlControles.Controls.Add(Me.tedPermanencia)
        Me.pnlControles.Controls.Add(Me.lblMetros)
        Me.pnlControles.Controls.Add(Me.speRaio)
        Me.pnlControles.Controls.Add(Me.lblRaio)
        Me.pnlControles.Controls.Add(Me.lblTempoPermanencia)
        Me.pnlControles.Controls.Add(Me.lblTipoViolacao)
        Me.pnlControles.Controls.Add(Me.lblEmail)
        Me.pnlControles.Controls.Add(Me.lblDescricao)
        Me.pnlControles.Controls.Add(Me.lblCliente)
        Me.pnlControles.Controls.Add(Me.LabelControl3)
        Me.pnlControles.Controls.Add(Me.chkSair)
        Me.pnlControles.Controls.Add(Me.chkEntrar)
        Me.pnlControles.Controls.Add(Me.txtDescricao)
        Me.pnlControles.Controls.Add(Me.txtEmail)
        Me.pnlControles.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlControles.Location = New System.Drawing.Point(0, 0)
        Me.pnlControles.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlControles.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlControles.Name = "pnlControles"
        Me.pnlControles.Size = New System.Drawing.Size(280, 563)
        Me.pnlControles.TabIndex = 0
        '
        'cmbGerarAlerta
        '
        Me.cmbGerarAlerta.EditValue = "A"
        Me.cmbGerarAlerta.EnterMoveNextControl = True
        Me.cmbGerarAlerta.Location = New System.Drawing.Point(8, 448)
        Me.cmbGerarAlerta.Name = "cmbGerarAlerta"
        Me.cmbGerarAlerta.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbGerarAlerta.Properties.Appearance.Options.UseBackColor = True
        Me.cmbGerarAlerta.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbGerarAlerta.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbGerarAlerta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbGerarAlerta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbGerarAlerta.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGerarAlerta.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbGerarAlerta.Properties.NullText = "-"
        Me.cmbGerarAlerta.Properties.PopupView = Me.GridView3
        Me.cmbGerarAlerta.Size = New System.Drawing.Size(264, 22)
        Me.cmbGerarAlerta.TabIndex = 23
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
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
        Me.cmbDuracao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbDuracao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbDuracao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbDuracao.Properties.NullText = "-"
        Me.cmbDuracao.Properties.PopupView = Me.GridView2
        Me.cmbDuracao.Size = New System.Drawing.Size(128, 22)
        Me.cmbDuracao.TabIndex = 7
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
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
        Me.dtFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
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
        Me.lblGeraAlerta.Location = New System.Drawing.Point(8, 428)
        Me.lblGeraAlerta.Name = "lblGeraAlerta"
        Me.lblGeraAlerta.Size = New System.Drawing.Size(100, 14)
        Me.lblGeraAlerta.TabIndex = 22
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
        'cmbCliente
        '
        Me.cmbCliente.EnterMoveNextControl = True
        Me.cmbCliente.Location = New System.Drawing.Point(7, 28)
        Me.cmbCliente.Name = "cmbCliente"
        Me.cmbCliente.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbCliente.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbCliente.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCliente.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbCliente.Properties.NullText = "-"
        Me.cmbCliente.Properties.PopupView = Me.GridLookUpEdit1View
        Me.cmbCliente.Size = New System.Drawing.Size(264, 22)
        Me.cmbCliente.TabIndex = 1
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 14)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Hora Chegada"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tedHoraChegada
        '
        Me.tedHoraChegada.EditValue = New Date(2015, 4, 24, 0, 0, 0, 0)
        Me.tedHoraChegada.Location = New System.Drawing.Point(8, 268)
        Me.tedHoraChegada.Name = "tedHoraChegada"
        Me.tedHoraChegada.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tedHoraChegada.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.tedHoraChegada.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.tedHoraChegada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tedHoraChegada.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tedHoraChegada.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tedHoraChegada.Size = New System.Drawing.Size(77, 22)
        Me.tedHoraChegada.TabIndex = 11
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(95, 272)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl1.TabIndex = 12
        Me.LabelControl1.Text = "hs"
        '
        'tedPermanencia
        '
        Me.tedPermanencia.EditValue = New Date(2015, 4, 24, 0, 0, 0, 0)
        Me.tedPermanencia.Location = New System.Drawing.Point(8, 312)
        Me.tedPermanencia.Name = "tedPermanencia"
        Me.tedPermanencia.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tedPermanencia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.tedPermanencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.tedPermanencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tedPermanencia.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tedPermanencia.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tedPermanencia.Size = New System.Drawing.Size(77, 22)
        Me.tedPermanencia.TabIndex = 14
        '
        'lblMetros
        '
        Me.lblMetros.Location = New System.Drawing.Point(92, 360)
        Me.lblMetros.Name = "lblMetros"
        Me.lblMetros.Size = New System.Drawing.Size(40, 14)
        Me.lblMetros.TabIndex = 18
        Me.lblMetros.Text = "mts"
        Me.lblMetros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'speRaio
        '
        Me.speRaio.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.speRaio.EnterMoveNextControl = True
        Me.speRaio.Location = New System.Drawing.Point(8, 356)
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
        Me.speRaio.TabIndex = 17
        '
        'lblRaio
        '
        Me.lblRaio.Location = New System.Drawing.Point(8, 336)
        Me.lblRaio.Name = "lblRaio"
        Me.lblRaio.Size = New System.Drawing.Size(100, 14)
        Me.lblRaio.TabIndex = 16
        Me.lblRaio.Text = "Raio"
        Me.lblRaio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTempoPermanencia
        '
        Me.lblTempoPermanencia.Location = New System.Drawing.Point(8, 292)
        Me.lblTempoPermanencia.Name = "lblTempoPermanencia"
        Me.lblTempoPermanencia.Size = New System.Drawing.Size(150, 14)
        Me.lblTempoPermanencia.TabIndex = 13
        Me.lblTempoPermanencia.Text = "Tempo de Permanência"
        Me.lblTempoPermanencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTipoViolacao
        '
        Me.lblTipoViolacao.Location = New System.Drawing.Point(8, 384)
        Me.lblTipoViolacao.Name = "lblTipoViolacao"
        Me.lblTipoViolacao.Size = New System.Drawing.Size(100, 14)
        Me.lblTipoViolacao.TabIndex = 19
        Me.lblTipoViolacao.Text = "Tipo de Violação"
        Me.lblTipoViolacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(8, 56)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(100, 14)
        Me.lblDescricao.TabIndex = 2
        Me.lblDescricao.Text = "Descrição"
        Me.lblDescricao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(95, 316)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl3.TabIndex = 15
        Me.LabelControl3.Text = "hs"
        '
        'chkSair
        '
        Me.chkSair.EnterMoveNextControl = True
        Me.chkSair.Location = New System.Drawing.Point(84, 404)
        Me.chkSair.Name = "chkSair"
        Me.chkSair.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.chkSair.Properties.Appearance.Options.UseBackColor = True
        Me.chkSair.Properties.Caption = "Ao Sair"
        Me.chkSair.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkSair.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkSair.Size = New System.Drawing.Size(75, 19)
        Me.chkSair.TabIndex = 21
        '
        'chkEntrar
        '
        Me.chkEntrar.EnterMoveNextControl = True
        Me.chkEntrar.Location = New System.Drawing.Point(8, 404)
        Me.chkEntrar.Name = "chkEntrar"
        Me.chkEntrar.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.chkEntrar.Properties.Appearance.Options.UseBackColor = True
        Me.chkEntrar.Properties.Caption = "Ao Entrar"
        Me.chkEntrar.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkEntrar.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkEntrar.Size = New System.Drawing.Size(75, 19)
        Me.chkEntrar.TabIndex = 20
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
        'pnlEspacador
        '
        Me.pnlEspacador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlEspacador.Location = New System.Drawing.Point(280, 0)
        Me.pnlEspacador.Name = "pnlEspacador"
        Me.pnlEspacador.Size = New System.Drawing.Size(4, 563)
        Me.pnlEspacador.TabIndex = 1
        '
        'pnlMapa
        '
        Me.pnlMapa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlMapa.Controls.Add(Me.wbMapa)
        Me.pnlMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMapa.Location = New System.Drawing.Point(284, 0)
        Me.pnlMapa.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlMapa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlMapa.Name = "pnlMapa"
        Me.pnlMapa.Size = New System.Drawing.Size(680, 563)
        Me.pnlMapa.TabIndex = 2
        '
        'wbMapa
        '
        Me.wbMapa.AllowWebBrowserDrop = False
        Me.wbMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbMapa.Location = New System.Drawing.Point(2, 2)
        Me.wbMapa.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbMapa.Name = "wbMapa"
        Me.wbMapa.ScrollBarsEnabled = False
        Me.wbMapa.Size = New System.Drawing.Size(676, 559)
        Me.wbMapa.TabIndex = 0
        Me.wbMapa.WebBrowserShortcutsEnabled = False
        '
        'DsCadTempoLimiteRetornaGridPrincipal
        '
        Me.DsCadTempoLimiteRetornaGridPrincipal.DataSetName = "dsCadTempoLimiteRetornaGridPrincipal"
        Me.DsCadTempoLimiteRetornaGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroCercaTempoLimiteRetornaGridBindingSource
        '
        Me.QryDalredexCadastroCercaTempoLimiteRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGrid"
        Me.QryDalredexCadastroCercaTempoLimiteRetornaGridBindingSource.DataSource = Me.DsCadTempoLimiteRetornaGridPrincipal
        '
        'Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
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
        Me.colRaio.Visible = True
        Me.colRaio.VisibleIndex = 4
        '
        'colPontodeInteresse
        '
        Me.colPontodeInteresse.FieldName = "Ponto de Interesse"
        Me.colPontodeInteresse.Name = "colPontodeInteresse"
        Me.colPontodeInteresse.Visible = True
        Me.colPontodeInteresse.VisibleIndex = 5
        '
        'colAoEntrar
        '
        Me.colAoEntrar.FieldName = "Ao Entrar"
        Me.colAoEntrar.Name = "colAoEntrar"
        Me.colAoEntrar.Visible = True
        Me.colAoEntrar.VisibleIndex = 6
        '
        'colAoSair
        '
        Me.colAoSair.FieldName = "Ao Sair"
        Me.colAoSair.Name = "colAoSair"
        Me.colAoSair.Visible = True
        Me.colAoSair.VisibleIndex = 7
        '
        'colGerarAlerta
        '
        Me.colGerarAlerta.FieldName = "Gerar Alerta"
        Me.colGerarAlerta.Name = "colGerarAlerta"
        Me.colGerarAlerta.Visible = True
        Me.colGerarAlerta.VisibleIndex = 8
        '
        'colDuração
        '
        Me.colDuração.FieldName = "Duração"
        Me.colDuração.Name = "colDuração"
        Me.colDuração.Visible = True
        Me.colDuração.VisibleIndex = 9
        '
        'colDatadeFim
        '
        Me.colDatadeFim.FieldName = "Data de Fim"
        Me.colDatadeFim.Name = "colDatadeFim"
        Me.colDatadeFim.Visible = True
        Me.colDatadeFim.VisibleIndex = 10
        '
        'colHoraChegada
        '
        Me.colHoraChegada.FieldName = "Hora Chegada"
        Me.colHoraChegada.Name = "colHoraChegada"
        Me.colHoraChegada.Visible = True
        Me.colHoraChegada.VisibleIndex = 11
        '
        'colTempoPermanência
        '
        Me.colTempoPermanência.FieldName = "Tempo Permanência"
        Me.colTempoPermanência.Name = "colTempoPermanência"
        Me.colTempoPermanência.Visible = True
        Me.colTempoPermanência.VisibleIndex = 12
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "E-mail"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 13
        '
        'colidSistema
        '
        Me.colidSistema.FieldName = "idSistema"
        Me.colidSistema.Name = "colidSistema"
        '
        'frmCercaTempoLimite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmCercaTempoLimite"
        Me.Text = "Cadastro de Cerca Tempo Limite"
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
        CType(Me.pnlControles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControles.ResumeLayout(False)
        Me.pnlControles.PerformLayout()
        CType(Me.cmbGerarAlerta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tedHoraChegada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tedPermanencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.speRaio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMapa.ResumeLayout(False)
        CType(Me.DsCadTempoLimiteRetornaGridPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroCercaTempoLimiteRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlControles As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkSair As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEntrar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlEspacador As System.Windows.Forms.Panel
    Friend WithEvents pnlMapa As DevExpress.XtraEditors.PanelControl
    Friend WithEvents wbMapa As System.Windows.Forms.WebBrowser
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents lblDescricao As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblTipoViolacao As System.Windows.Forms.Label
    Friend WithEvents lblTempoPermanencia As System.Windows.Forms.Label
    Friend WithEvents lblMetros As System.Windows.Forms.Label
    Friend WithEvents speRaio As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblRaio As System.Windows.Forms.Label
    Friend WithEvents tedPermanencia As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tedHoraChegada As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents QryDalredexCadastroCercaTempoLimiteRetornaGridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadTempoLimiteRetornaGridPrincipal As Dalredex.dsCadTempoLimiteRetornaGridPrincipal
    Friend WithEvents Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGridTableAdapter As Dalredex.dsCadTempoLimiteRetornaGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGridTableAdapter
    Friend WithEvents cmbGerarAlerta As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbDuracao As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDuracao As System.Windows.Forms.Label
    Friend WithEvents dtFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblGeraAlerta As System.Windows.Forms.Label
    Friend WithEvents lblDataFim As System.Windows.Forms.Label
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescrição As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRaio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPontodeInteresse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoEntrar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoSair As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGerarAlerta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDuração As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatadeFim As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHoraChegada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTempoPermanência As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema As DevExpress.XtraGrid.Columns.GridColumn
End Class
