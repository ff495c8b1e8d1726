<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlertaVelocidade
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

    'OBS: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlertaVelocidade))
        Me.pnlDadoCadastro = New DevExpress.XtraEditors.PanelControl()
        Me.cmbGerarAlerta = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbDuracao = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblDuracao = New System.Windows.Forms.Label()
        Me.dtFim = New DevExpress.XtraEditors.DateEdit()
        Me.lblGeraAlerta = New System.Windows.Forms.Label()
        Me.lblDataFim = New System.Windows.Forms.Label()
        Me.lblKmh = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.speVelocidade = New DevExpress.XtraEditors.SpinEdit()
        Me.lblVelocidade = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.DsCadAlertaVelocidadeGridPrincipal = New Dalredex.dsCadAlertaVelocidadeGridPrincipal()
        Me.QryDalredexCadastroAlertaVelocidadeRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGridTableAdapter = New Dalredex.dsCadAlertaVelocidadeGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGridTableAdapter()
        Me.pnlSemUso = New DevExpress.XtraEditors.PanelControl()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVelocidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarAlerta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuração = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataAlteracao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAlteradoPor = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.tabCadastro,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabCadastro.SuspendLayout
        Me.tabGrid.SuspendLayout
        CType(Me.pnlContainerDados,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlContainerDados.SuspendLayout
        CType(Me.grpDadosCadastro,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpDadosCadastro.SuspendLayout
        CType(Me.grdCadastro,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdRegistro,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnEditar,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnExcluir,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.pnlDadoCadastro,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlDadoCadastro.SuspendLayout
        CType(Me.cmbGerarAlerta.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridView3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.cmbDuracao.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridView2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtFim.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtFim.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtEmail.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.speVelocidade.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.cmbCliente.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridLookUpEdit1View,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DsCadAlertaVelocidadeGridPrincipal,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.QryDalredexCadastroAlertaVelocidadeRetornaGridBindingSource,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.pnlSemUso,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'tabCadastro
        '
        Me.tabCadastro.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.tabCadastro.Appearance.Options.UseBackColor = true
        Me.tabCadastro.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabCadastro.LookAndFeel.UseDefaultLookAndFeel = false
        Me.tabCadastro.SelectedTabPage = Me.tabGrid
        '
        'tabGrid
        '
        Me.tabGrid.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(102,Byte),Integer))
        Me.tabGrid.Appearance.PageClient.Options.UseBackColor = true
        '
        'ttpMatrizCadastro
        '
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da calraNix")
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da calraNix")
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.ImageOptions.Image = CType(resources.GetObject("cmdAtualizar.ImageOptions.Image"),System.Drawing.Image)
        '
        'cmdNovoRegistro
        '
        Me.cmdNovoRegistro.ImageOptions.Image = CType(resources.GetObject("cmdNovoRegistro.ImageOptions.Image"),System.Drawing.Image)
        '
        'pnlContainerDados
        '
        Me.pnlContainerDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlContainerDados.Controls.Add(Me.pnlSemUso)
        Me.pnlContainerDados.Controls.Add(Me.pnlSeparador)
        Me.pnlContainerDados.Controls.Add(Me.pnlDadoCadastro)
        Me.pnlContainerDados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlContainerDados.LookAndFeel.UseDefaultLookAndFeel = false
        Me.pnlContainerDados.Padding = New System.Windows.Forms.Padding(0)
        '
        'grpDadosCadastro
        '
        Me.grpDadosCadastro.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(241,Byte),Integer))
        Me.grpDadosCadastro.Appearance.Options.UseBackColor = true
        Me.grpDadosCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpDadosCadastro.LookAndFeel.UseDefaultLookAndFeel = false
        Me.grpDadosCadastro.Text = "Cadastro de Alerta de Velocidade"
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroAlertaVelocidadeRetornaGridBindingSource
        Me.grdCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdCadastro.LookAndFeel.UseDefaultLookAndFeel = false
        Me.grdCadastro.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnEditar, Me.btnExcluir})
        '
        'grdRegistro
        '
        Me.grdRegistro.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdRegistro.Appearance.Empty.Options.UseBackColor = true
        Me.grdRegistro.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.grdRegistro.Appearance.EvenRow.Options.UseBackColor = true
        Me.grdRegistro.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207,Byte),Integer), CType(CType(222,Byte),Integer), CType(CType(241,Byte),Integer))
        Me.grdRegistro.Appearance.FocusedCell.Options.UseBackColor = true
        Me.grdRegistro.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207,Byte),Integer), CType(CType(222,Byte),Integer), CType(CType(241,Byte),Integer))
        Me.grdRegistro.Appearance.FocusedRow.Options.UseBackColor = true
        Me.grdRegistro.Appearance.FooterPanel.Options.UseTextOptions = true
        Me.grdRegistro.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdRegistro.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.grdRegistro.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdRegistro.Appearance.GroupPanel.Options.UseFont = true
        Me.grdRegistro.Appearance.GroupPanel.Options.UseForeColor = true
        Me.grdRegistro.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.grdRegistro.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdRegistro.Appearance.HeaderPanel.Options.UseFont = true
        Me.grdRegistro.Appearance.HeaderPanel.Options.UseForeColor = true
        Me.grdRegistro.Appearance.HeaderPanel.Options.UseTextOptions = true
        Me.grdRegistro.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdRegistro.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207,Byte),Integer), CType(CType(222,Byte),Integer), CType(CType(241,Byte),Integer))
        Me.grdRegistro.Appearance.HideSelectionRow.Options.UseBackColor = true
        Me.grdRegistro.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207,Byte),Integer), CType(CType(222,Byte),Integer), CType(CType(241,Byte),Integer))
        Me.grdRegistro.Appearance.SelectedRow.Options.UseBackColor = true
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente, Me.colVelocidade, Me.colGerarAlerta, Me.colDuração, Me.colDatadeFim, Me.colEmail1, Me.colAlteradoPor, Me.colDataAlteracao, Me.colidSistema})
        Me.grdRegistro.OptionsBehavior.AutoExpandAllGroups = true
        Me.grdRegistro.OptionsBehavior.ReadOnly = true
        Me.grdRegistro.OptionsCustomization.AllowFilter = false
        Me.grdRegistro.OptionsCustomization.AllowQuickHideColumns = false
        Me.grdRegistro.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdRegistro.OptionsFind.AllowFindPanel = false
        Me.grdRegistro.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        Me.grdRegistro.OptionsMenu.EnableColumnMenu = false
        Me.grdRegistro.OptionsMenu.EnableFooterMenu = false
        Me.grdRegistro.OptionsMenu.EnableGroupPanelMenu = false
        Me.grdRegistro.OptionsPrint.AutoWidth = false
        Me.grdRegistro.OptionsPrint.PrintFooter = false
        Me.grdRegistro.OptionsView.EnableAppearanceEvenRow = true
        Me.grdRegistro.OptionsView.ShowAutoFilterRow = true
        Me.grdRegistro.OptionsView.ShowFooter = true
        Me.grdRegistro.OptionsView.ShowGroupedColumns = true
        Me.grdRegistro.OptionsView.ShowIndicator = false
        '
        'btnEditar
        '
        Me.btnEditar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnEditar.LookAndFeel.UseDefaultLookAndFeel = false
        '
        'btnExcluir
        '
        Me.btnExcluir.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnExcluir.LookAndFeel.UseDefaultLookAndFeel = false
        '
        'cmdCopiarCadastro
        '
        Me.cmdCopiarCadastro.ImageOptions.Image = CType(resources.GetObject("cmdCopiarCadastro.ImageOptions.Image"),System.Drawing.Image)
        '
        'pnlDadoCadastro
        '
        Me.pnlDadoCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDadoCadastro.Controls.Add(Me.cmbGerarAlerta)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbDuracao)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDuracao)
        Me.pnlDadoCadastro.Controls.Add(Me.dtFim)
        Me.pnlDadoCadastro.Controls.Add(Me.lblGeraAlerta)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDataFim)
        Me.pnlDadoCadastro.Controls.Add(Me.lblKmh)
        Me.pnlDadoCadastro.Controls.Add(Me.lblEmail)
        Me.pnlDadoCadastro.Controls.Add(Me.txtEmail)
        Me.pnlDadoCadastro.Controls.Add(Me.speVelocidade)
        Me.pnlDadoCadastro.Controls.Add(Me.lblVelocidade)
        Me.pnlDadoCadastro.Controls.Add(Me.lblCliente)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbCliente)
        Me.pnlDadoCadastro.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDadoCadastro.Location = New System.Drawing.Point(0, 0)
        Me.pnlDadoCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDadoCadastro.LookAndFeel.UseDefaultLookAndFeel = false
        Me.pnlDadoCadastro.Name = "pnlDadoCadastro"
        Me.pnlDadoCadastro.Size = New System.Drawing.Size(280, 563)
        Me.pnlDadoCadastro.TabIndex = 0
        '
        'cmbGerarAlerta
        '
        Me.cmbGerarAlerta.EditValue = "A"
        Me.cmbGerarAlerta.EnterMoveNextControl = true
        Me.cmbGerarAlerta.Location = New System.Drawing.Point(8, 268)
        Me.cmbGerarAlerta.Name = "cmbGerarAlerta"
        Me.cmbGerarAlerta.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207,Byte),Integer), CType(CType(222,Byte),Integer), CType(CType(241,Byte),Integer))
        Me.cmbGerarAlerta.Properties.Appearance.Options.UseBackColor = true
        Me.cmbGerarAlerta.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(102,Byte),Integer))
        Me.cmbGerarAlerta.Properties.AppearanceFocused.Options.UseBorderColor = true
        Me.cmbGerarAlerta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbGerarAlerta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGerarAlerta.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGerarAlerta.Properties.LookAndFeel.UseDefaultLookAndFeel = false
        Me.cmbGerarAlerta.Properties.NullText = "-"
        Me.cmbGerarAlerta.Properties.PopupView = Me.GridView3
        Me.cmbGerarAlerta.Size = New System.Drawing.Size(264, 22)
        Me.cmbGerarAlerta.TabIndex = 12
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = false
        Me.GridView3.OptionsView.ShowGroupPanel = false
        '
        'cmbDuracao
        '
        Me.cmbDuracao.EnterMoveNextControl = true
        Me.cmbDuracao.Location = New System.Drawing.Point(8, 172)
        Me.cmbDuracao.Name = "cmbDuracao"
        Me.cmbDuracao.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207,Byte),Integer), CType(CType(222,Byte),Integer), CType(CType(241,Byte),Integer))
        Me.cmbDuracao.Properties.Appearance.Options.UseBackColor = true
        Me.cmbDuracao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(102,Byte),Integer))
        Me.cmbDuracao.Properties.AppearanceFocused.Options.UseBorderColor = true
        Me.cmbDuracao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbDuracao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDuracao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbDuracao.Properties.LookAndFeel.UseDefaultLookAndFeel = false
        Me.cmbDuracao.Properties.NullText = "-"
        Me.cmbDuracao.Properties.PopupView = Me.GridView2
        Me.cmbDuracao.Size = New System.Drawing.Size(128, 22)
        Me.cmbDuracao.TabIndex = 5
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = false
        Me.GridView2.OptionsView.ShowGroupPanel = false
        '
        'lblDuracao
        '
        Me.lblDuracao.Location = New System.Drawing.Point(8, 152)
        Me.lblDuracao.Name = "lblDuracao"
        Me.lblDuracao.Size = New System.Drawing.Size(100, 14)
        Me.lblDuracao.TabIndex = 4
        Me.lblDuracao.Text = "Duração"
        Me.lblDuracao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtFim
        '
        Me.dtFim.EditValue = Nothing
        Me.dtFim.EnterMoveNextControl = true
        Me.dtFim.Location = New System.Drawing.Point(144, 172)
        Me.dtFim.Name = "dtFim"
        Me.dtFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFim.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(102,Byte),Integer))
        Me.dtFim.Properties.AppearanceFocused.Options.UseBorderColor = true
        Me.dtFim.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dtFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFim.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        '
        '
        '
        Me.dtFim.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtFim.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.dtFim.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtFim.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFim.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtFim.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFim.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtFim.Properties.LookAndFeel.UseDefaultLookAndFeel = false
        Me.dtFim.Properties.Mask.EditMask = ""
        Me.dtFim.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtFim.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFim.Size = New System.Drawing.Size(128, 22)
        Me.dtFim.TabIndex = 7
        '
        'lblGeraAlerta
        '
        Me.lblGeraAlerta.Location = New System.Drawing.Point(8, 248)
        Me.lblGeraAlerta.Name = "lblGeraAlerta"
        Me.lblGeraAlerta.Size = New System.Drawing.Size(100, 14)
        Me.lblGeraAlerta.TabIndex = 11
        Me.lblGeraAlerta.Text = "Gerar Alerta"
        Me.lblGeraAlerta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataFim
        '
        Me.lblDataFim.Location = New System.Drawing.Point(144, 152)
        Me.lblDataFim.Name = "lblDataFim"
        Me.lblDataFim.Size = New System.Drawing.Size(100, 14)
        Me.lblDataFim.TabIndex = 6
        Me.lblDataFim.Text = "Data de Fim"
        Me.lblDataFim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKmh
        '
        Me.lblKmh.Location = New System.Drawing.Point(92, 224)
        Me.lblKmh.Name = "lblKmh"
        Me.lblKmh.Size = New System.Drawing.Size(40, 14)
        Me.lblKmh.TabIndex = 10
        Me.lblKmh.Text = "km/h"
        Me.lblKmh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(8, 56)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(148, 14)
        Me.lblEmail.TabIndex = 2
        Me.lblEmail.Text = "Enviar E-mail de Alerta Para"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = true
        Me.txtEmail.Location = New System.Drawing.Point(8, 76)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(102,Byte),Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBorderColor = true
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtEmail.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtEmail.Properties.LookAndFeel.UseDefaultLookAndFeel = false
        Me.txtEmail.Properties.MaxLength = 100
        Me.txtEmail.Size = New System.Drawing.Size(264, 70)
        Me.txtEmail.TabIndex = 3
        '
        'speVelocidade
        '
        Me.speVelocidade.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.speVelocidade.EnterMoveNextControl = true
        Me.speVelocidade.Location = New System.Drawing.Point(8, 220)
        Me.speVelocidade.Name = "speVelocidade"
        Me.speVelocidade.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(102,Byte),Integer))
        Me.speVelocidade.Properties.AppearanceFocused.Options.UseBorderColor = true
        Me.speVelocidade.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.speVelocidade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.speVelocidade.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.speVelocidade.Properties.IsFloatValue = false
        Me.speVelocidade.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.speVelocidade.Properties.LookAndFeel.UseDefaultLookAndFeel = false
        Me.speVelocidade.Properties.Mask.EditMask = "N00"
        Me.speVelocidade.Properties.MaxValue = New Decimal(New Integer() {255, 0, 0, 0})
        Me.speVelocidade.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.speVelocidade.Size = New System.Drawing.Size(80, 22)
        Me.speVelocidade.TabIndex = 9
        '
        'lblVelocidade
        '
        Me.lblVelocidade.Location = New System.Drawing.Point(8, 200)
        Me.lblVelocidade.Name = "lblVelocidade"
        Me.lblVelocidade.Size = New System.Drawing.Size(100, 14)
        Me.lblVelocidade.TabIndex = 8
        Me.lblVelocidade.Text = "Velocidade"
        Me.lblVelocidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'cmbCliente
        '
        Me.cmbCliente.EnterMoveNextControl = true
        Me.cmbCliente.Location = New System.Drawing.Point(8, 28)
        Me.cmbCliente.Name = "cmbCliente"
        Me.cmbCliente.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(102,Byte),Integer))
        Me.cmbCliente.Properties.AppearanceFocused.Options.UseBorderColor = true
        Me.cmbCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCliente.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCliente.Properties.LookAndFeel.UseDefaultLookAndFeel = false
        Me.cmbCliente.Properties.NullText = "-"
        Me.cmbCliente.Properties.PopupView = Me.GridLookUpEdit1View
        Me.cmbCliente.Size = New System.Drawing.Size(264, 22)
        Me.cmbCliente.TabIndex = 1
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = false
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = false
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(280, 0)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 563)
        Me.pnlSeparador.TabIndex = 56
        '
        'DsCadAlertaVelocidadeGridPrincipal
        '
        Me.DsCadAlertaVelocidadeGridPrincipal.DataSetName = "dsCadAlertaVelocidadeGridPrincipal"
        Me.DsCadAlertaVelocidadeGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroAlertaVelocidadeRetornaGridBindingSource
        '
        Me.QryDalredexCadastroAlertaVelocidadeRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGrid"
        Me.QryDalredexCadastroAlertaVelocidadeRetornaGridBindingSource.DataSource = Me.DsCadAlertaVelocidadeGridPrincipal
        '
        'Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGridTableAdapter.ClearBeforeFill = true
        '
        'pnlSemUso
        '
        Me.pnlSemUso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlSemUso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSemUso.Location = New System.Drawing.Point(284, 0)
        Me.pnlSemUso.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSemUso.LookAndFeel.UseDefaultLookAndFeel = false
        Me.pnlSemUso.Name = "pnlSemUso"
        Me.pnlSemUso.Size = New System.Drawing.Size(680, 563)
        Me.pnlSemUso.TabIndex = 58
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = true
        Me.colCliente.VisibleIndex = 2
        '
        'colVelocidade
        '
        Me.colVelocidade.FieldName = "Velocidade"
        Me.colVelocidade.Name = "colVelocidade"
        Me.colVelocidade.Visible = true
        Me.colVelocidade.VisibleIndex = 3
        '
        'colGerarAlerta
        '
        Me.colGerarAlerta.FieldName = "Gerar Alerta"
        Me.colGerarAlerta.Name = "colGerarAlerta"
        Me.colGerarAlerta.Visible = true
        Me.colGerarAlerta.VisibleIndex = 4
        '
        'colDuração
        '
        Me.colDuração.FieldName = "Duração"
        Me.colDuração.Name = "colDuração"
        Me.colDuração.Visible = true
        Me.colDuração.VisibleIndex = 5
        '
        'colDatadeFim
        '
        Me.colDatadeFim.FieldName = "Data de Fim"
        Me.colDatadeFim.Name = "colDatadeFim"
        Me.colDatadeFim.Visible = true
        Me.colDatadeFim.VisibleIndex = 6
        '
        'colEmail1
        '
        Me.colEmail1.FieldName = "E-mail"
        Me.colEmail1.Name = "colEmail1"
        Me.colEmail1.Visible = true
        Me.colEmail1.VisibleIndex = 7
        '
        'colidSistema
        '
        Me.colidSistema.FieldName = "idSistema"
        Me.colidSistema.Name = "colidSistema"
        '
        'colDataAlteracao
        '
        Me.colDataAlteracao.Caption = "Data Alteração"
        Me.colDataAlteracao.FieldName = "Data Alteração"
        Me.colDataAlteracao.Name = "colDataAlteracao"
        Me.colDataAlteracao.Visible = true
        Me.colDataAlteracao.VisibleIndex = 9
        '
        'colAlteradoPor
        '
        Me.colAlteradoPor.Caption = "Alterado Por"
        Me.colAlteradoPor.FieldName = "Alterado Por"
        Me.colAlteradoPor.Name = "colAlteradoPor"
        Me.colAlteradoPor.Visible = true
        Me.colAlteradoPor.VisibleIndex = 8
        '
        'frmAlertaVelocidade
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmAlertaVelocidade"
        Me.Text = "Cadastro de Alerta de Velocidade"
        CType(Me.tabCadastro,System.ComponentModel.ISupportInitialize).EndInit
        Me.tabCadastro.ResumeLayout(false)
        Me.tabGrid.ResumeLayout(false)
        CType(Me.pnlContainerDados,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlContainerDados.ResumeLayout(false)
        CType(Me.grpDadosCadastro,System.ComponentModel.ISupportInitialize).EndInit
        Me.grpDadosCadastro.ResumeLayout(false)
        CType(Me.grdCadastro,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grdRegistro,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnEditar,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnExcluir,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.pnlDadoCadastro,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlDadoCadastro.ResumeLayout(false)
        CType(Me.cmbGerarAlerta.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridView3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbDuracao.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridView2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtFim.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtFim.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtEmail.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.speVelocidade.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbCliente.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridLookUpEdit1View,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DsCadAlertaVelocidadeGridPrincipal,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.QryDalredexCadastroAlertaVelocidadeRetornaGridBindingSource,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.pnlSemUso,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents pnlSeparador As System.Windows.Forms.Panel
    Friend WithEvents pnlDadoCadastro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblVelocidade As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents speVelocidade As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblKmh As System.Windows.Forms.Label
    Friend WithEvents QryDalredexCadastroAlertaVelocidadeRetornaGridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadAlertaVelocidadeGridPrincipal As Dalredex.dsCadAlertaVelocidadeGridPrincipal
    Friend WithEvents Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGridTableAdapter As Dalredex.dsCadAlertaVelocidadeGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGridTableAdapter
    Friend WithEvents pnlSemUso As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVelocidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGerarAlerta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDuração As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatadeFim As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbGerarAlerta As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbDuracao As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDuracao As System.Windows.Forms.Label
    Friend WithEvents dtFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblGeraAlerta As System.Windows.Forms.Label
    Friend WithEvents lblDataFim As System.Windows.Forms.Label
    Friend WithEvents colAlteradoPor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataAlteracao As DevExpress.XtraGrid.Columns.GridColumn
End Class
