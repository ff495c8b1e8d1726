<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlertaSensor
    Inherits Dalredex.frmMatrizCadastro

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlertaSensor))
        Me.DsCadAlertaSensorGridPrincipal = New Dalredex.dsCadAlertaSensorGridPrincipal()
        Me.QryDalredexCadastroAlertaSensorRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridTableAdapter = New Dalredex.dsCadAlertaSensorGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridTableAdapter()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlDadoCadastro = New DevExpress.XtraEditors.PanelControl()
        Me.cmbGerarAlerta = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbDuracao = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblDuracao = New System.Windows.Forms.Label()
        Me.dtFim = New DevExpress.XtraEditors.DateEdit()
        Me.lblTipoViolacao = New System.Windows.Forms.Label()
        Me.chkDesligar = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLigar = New DevExpress.XtraEditors.CheckEdit()
        Me.lblGeraAlerta = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.lblDataFim = New System.Windows.Forms.Label()
        Me.lblSensor = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbSensor = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlSemUso = New DevExpress.XtraEditors.PanelControl()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSensor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoLigar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoDesligar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarAlerta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeInício = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCliente1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSensor1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoLigar1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAoDesligar1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGerarAlerta1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDuração = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatadeFim1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataAlteracao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAlteradoPor = New DevExpress.XtraGrid.Columns.GridColumn()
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
        CType(Me.DsCadAlertaSensorGridPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroAlertaSensorRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDadoCadastro.SuspendLayout()
        CType(Me.cmbGerarAlerta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesligar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLigar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSensor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabCadastro
        '
        Me.tabCadastro.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.tabCadastro.Appearance.Options.UseBackColor = True
        Me.tabCadastro.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabCadastro.SelectedTabPage = Me.tabGrid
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
        Me.pnlContainerDados.Controls.Add(Me.pnlSeparador)
        Me.pnlContainerDados.Controls.Add(Me.pnlSemUso)
        Me.pnlContainerDados.Controls.Add(Me.pnlDadoCadastro)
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
        Me.grpDadosCadastro.Text = "Cadastro de Alerta de Sensor"
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexCadastroAlertaSensorRetornaGridBindingSource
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCliente1, Me.colSensor1, Me.colAoLigar1, Me.colAoDesligar1, Me.colGerarAlerta1, Me.colDuração, Me.colDatadeFim1, Me.colEmail1, Me.colAlteradoPor, Me.colDataAlteracao, Me.colidSistema1})
        Me.grdRegistro.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdRegistro.OptionsBehavior.ReadOnly = True
        Me.grdRegistro.OptionsCustomization.AllowFilter = False
        Me.grdRegistro.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdRegistro.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdRegistro.OptionsFind.AllowFindPanel = False
        Me.grdRegistro.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.Bottom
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
        'DsCadAlertaSensorGridPrincipal
        '
        Me.DsCadAlertaSensorGridPrincipal.DataSetName = "dsCadAlertaSensorGridPrincipal"
        Me.DsCadAlertaSensorGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroAlertaSensorRetornaGridBindingSource
        '
        Me.QryDalredexCadastroAlertaSensorRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGrid"
        Me.QryDalredexCadastroAlertaSensorRetornaGridBindingSource.DataSource = Me.DsCadAlertaSensorGridPrincipal
        '
        'Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(280, 0)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 563)
        Me.pnlSeparador.TabIndex = 59
        '
        'pnlDadoCadastro
        '
        Me.pnlDadoCadastro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDadoCadastro.Controls.Add(Me.cmbGerarAlerta)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbDuracao)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDuracao)
        Me.pnlDadoCadastro.Controls.Add(Me.dtFim)
        Me.pnlDadoCadastro.Controls.Add(Me.lblTipoViolacao)
        Me.pnlDadoCadastro.Controls.Add(Me.chkDesligar)
        Me.pnlDadoCadastro.Controls.Add(Me.chkLigar)
        Me.pnlDadoCadastro.Controls.Add(Me.lblGeraAlerta)
        Me.pnlDadoCadastro.Controls.Add(Me.lblEmail)
        Me.pnlDadoCadastro.Controls.Add(Me.txtEmail)
        Me.pnlDadoCadastro.Controls.Add(Me.lblDataFim)
        Me.pnlDadoCadastro.Controls.Add(Me.lblSensor)
        Me.pnlDadoCadastro.Controls.Add(Me.lblCliente)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbCliente)
        Me.pnlDadoCadastro.Controls.Add(Me.cmbSensor)
        Me.pnlDadoCadastro.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDadoCadastro.Location = New System.Drawing.Point(0, 0)
        Me.pnlDadoCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDadoCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDadoCadastro.Name = "pnlDadoCadastro"
        Me.pnlDadoCadastro.Size = New System.Drawing.Size(280, 563)
        Me.pnlDadoCadastro.TabIndex = 0
        '
        'cmbGerarAlerta
        '
        Me.cmbGerarAlerta.EditValue = "A"
        Me.cmbGerarAlerta.EnterMoveNextControl = True
        Me.cmbGerarAlerta.Location = New System.Drawing.Point(8, 312)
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
        Me.cmbGerarAlerta.TabIndex = 14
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
        Me.cmbDuracao.Location = New System.Drawing.Point(8, 172)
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
        Me.cmbDuracao.TabIndex = 5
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
        Me.dtFim.EnterMoveNextControl = True
        Me.dtFim.Location = New System.Drawing.Point(144, 172)
        Me.dtFim.Name = "dtFim"
        CType(Me.dtFim.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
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
        CType(Me.dtFim.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = ""
        Me.dtFim.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtFim.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFim.Size = New System.Drawing.Size(128, 22)
        Me.dtFim.TabIndex = 7
        '
        'lblTipoViolacao
        '
        Me.lblTipoViolacao.Location = New System.Drawing.Point(8, 248)
        Me.lblTipoViolacao.Name = "lblTipoViolacao"
        Me.lblTipoViolacao.Size = New System.Drawing.Size(100, 14)
        Me.lblTipoViolacao.TabIndex = 10
        Me.lblTipoViolacao.Text = "Tipo de Violação"
        Me.lblTipoViolacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDesligar
        '
        Me.chkDesligar.EnterMoveNextControl = True
        Me.chkDesligar.Location = New System.Drawing.Point(88, 268)
        Me.chkDesligar.Name = "chkDesligar"
        Me.chkDesligar.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.chkDesligar.Properties.Appearance.Options.UseBackColor = True
        Me.chkDesligar.Properties.Caption = "Ao Desligar"
        Me.chkDesligar.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkDesligar.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkDesligar.Size = New System.Drawing.Size(94, 19)
        Me.chkDesligar.TabIndex = 12
        '
        'chkLigar
        '
        Me.chkLigar.EnterMoveNextControl = True
        Me.chkLigar.Location = New System.Drawing.Point(8, 268)
        Me.chkLigar.Name = "chkLigar"
        Me.chkLigar.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.chkLigar.Properties.Appearance.Options.UseBackColor = True
        Me.chkLigar.Properties.Caption = "Ao Ligar"
        Me.chkLigar.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkLigar.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkLigar.Size = New System.Drawing.Size(75, 19)
        Me.chkLigar.TabIndex = 11
        '
        'lblGeraAlerta
        '
        Me.lblGeraAlerta.Location = New System.Drawing.Point(8, 292)
        Me.lblGeraAlerta.Name = "lblGeraAlerta"
        Me.lblGeraAlerta.Size = New System.Drawing.Size(100, 14)
        Me.lblGeraAlerta.TabIndex = 13
        Me.lblGeraAlerta.Text = "Gerar Alerta"
        Me.lblGeraAlerta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(8, 76)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtEmail.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtEmail.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtEmail.Properties.MaxLength = 100
        Me.txtEmail.Size = New System.Drawing.Size(264, 70)
        Me.txtEmail.TabIndex = 3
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
        'lblSensor
        '
        Me.lblSensor.Location = New System.Drawing.Point(8, 200)
        Me.lblSensor.Name = "lblSensor"
        Me.lblSensor.Size = New System.Drawing.Size(100, 14)
        Me.lblSensor.TabIndex = 8
        Me.lblSensor.Text = "Sensor"
        Me.lblSensor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'cmbSensor
        '
        Me.cmbSensor.EnterMoveNextControl = True
        Me.cmbSensor.Location = New System.Drawing.Point(8, 220)
        Me.cmbSensor.Name = "cmbSensor"
        Me.cmbSensor.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.cmbSensor.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSensor.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbSensor.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbSensor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbSensor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSensor.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbSensor.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbSensor.Properties.NullText = "-"
        Me.cmbSensor.Properties.PopupView = Me.GridView1
        Me.cmbSensor.Size = New System.Drawing.Size(264, 22)
        Me.cmbSensor.TabIndex = 9
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'pnlSemUso
        '
        Me.pnlSemUso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlSemUso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSemUso.Location = New System.Drawing.Point(280, 0)
        Me.pnlSemUso.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlSemUso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlSemUso.Name = "pnlSemUso"
        Me.pnlSemUso.Size = New System.Drawing.Size(684, 563)
        Me.pnlSemUso.TabIndex = 60
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.OptionsColumn.ReadOnly = True
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 2
        '
        'colSensor
        '
        Me.colSensor.FieldName = "Sensor"
        Me.colSensor.Name = "colSensor"
        Me.colSensor.Visible = True
        Me.colSensor.VisibleIndex = 3
        '
        'colAoLigar
        '
        Me.colAoLigar.FieldName = "Ao Ligar"
        Me.colAoLigar.Name = "colAoLigar"
        Me.colAoLigar.OptionsColumn.ReadOnly = True
        Me.colAoLigar.Visible = True
        Me.colAoLigar.VisibleIndex = 4
        '
        'colAoDesligar
        '
        Me.colAoDesligar.FieldName = "Ao Desligar"
        Me.colAoDesligar.Name = "colAoDesligar"
        Me.colAoDesligar.OptionsColumn.ReadOnly = True
        Me.colAoDesligar.Visible = True
        Me.colAoDesligar.VisibleIndex = 5
        '
        'colGerarAlerta
        '
        Me.colGerarAlerta.FieldName = "Gerar Alerta"
        Me.colGerarAlerta.Name = "colGerarAlerta"
        Me.colGerarAlerta.OptionsColumn.ReadOnly = True
        Me.colGerarAlerta.Visible = True
        Me.colGerarAlerta.VisibleIndex = 6
        '
        'colDatadeInício
        '
        Me.colDatadeInício.FieldName = "Data de Início"
        Me.colDatadeInício.Name = "colDatadeInício"
        Me.colDatadeInício.Visible = True
        Me.colDatadeInício.VisibleIndex = 7
        '
        'colDatadeFim
        '
        Me.colDatadeFim.FieldName = "Data de Fim"
        Me.colDatadeFim.Name = "colDatadeFim"
        Me.colDatadeFim.Visible = True
        Me.colDatadeFim.VisibleIndex = 8
        '
        'colEmail
        '
        Me.colEmail.FieldName = "E-mail"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.OptionsColumn.ReadOnly = True
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 9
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
        'colSensor1
        '
        Me.colSensor1.FieldName = "Sensor"
        Me.colSensor1.Name = "colSensor1"
        Me.colSensor1.Visible = True
        Me.colSensor1.VisibleIndex = 3
        '
        'colAoLigar1
        '
        Me.colAoLigar1.FieldName = "Ao Ligar"
        Me.colAoLigar1.Name = "colAoLigar1"
        Me.colAoLigar1.Visible = True
        Me.colAoLigar1.VisibleIndex = 4
        '
        'colAoDesligar1
        '
        Me.colAoDesligar1.FieldName = "Ao Desligar"
        Me.colAoDesligar1.Name = "colAoDesligar1"
        Me.colAoDesligar1.Visible = True
        Me.colAoDesligar1.VisibleIndex = 5
        '
        'colGerarAlerta1
        '
        Me.colGerarAlerta1.FieldName = "Gerar Alerta"
        Me.colGerarAlerta1.Name = "colGerarAlerta1"
        Me.colGerarAlerta1.Visible = True
        Me.colGerarAlerta1.VisibleIndex = 6
        '
        'colDuração
        '
        Me.colDuração.FieldName = "Duração"
        Me.colDuração.Name = "colDuração"
        Me.colDuração.Visible = True
        Me.colDuração.VisibleIndex = 7
        '
        'colDatadeFim1
        '
        Me.colDatadeFim1.FieldName = "Data de Fim"
        Me.colDatadeFim1.Name = "colDatadeFim1"
        Me.colDatadeFim1.Visible = True
        Me.colDatadeFim1.VisibleIndex = 8
        '
        'colEmail1
        '
        Me.colEmail1.FieldName = "E-mail"
        Me.colEmail1.Name = "colEmail1"
        Me.colEmail1.Visible = True
        Me.colEmail1.VisibleIndex = 9
        '
        'colidSistema1
        '
        Me.colidSistema1.FieldName = "idSistema"
        Me.colidSistema1.Name = "colidSistema1"
        '
        'colDataAlteracao
        '
        Me.colDataAlteracao.Caption = "Data Alteração"
        Me.colDataAlteracao.FieldName = "Data Alteração"
        Me.colDataAlteracao.Name = "colDataAlteracao"
        Me.colDataAlteracao.Visible = True
        Me.colDataAlteracao.VisibleIndex = 11
        '
        'colAlteradoPor
        '
        Me.colAlteradoPor.Caption = "Alterado Por"
        Me.colAlteradoPor.FieldName = "Alterado Por"
        Me.colAlteradoPor.Name = "colAlteradoPor"
        Me.colAlteradoPor.Visible = True
        Me.colAlteradoPor.VisibleIndex = 10
        '
        'frmAlertaSensor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmAlertaSensor"
        Me.Text = "Cadastro de Alerta de Sensor"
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
        CType(Me.DsCadAlertaSensorGridPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroAlertaSensorRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDadoCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDadoCadastro.ResumeLayout(False)
        CType(Me.cmbGerarAlerta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDuracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDesligar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLigar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSensor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSemUso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents QryDalredexCadastroAlertaSensorRetornaGridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadAlertaSensorGridPrincipal As Dalredex.dsCadAlertaSensorGridPrincipal
    Friend WithEvents Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridTableAdapter As Dalredex.dsCadAlertaSensorGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridTableAdapter
    Friend WithEvents pnlSeparador As System.Windows.Forms.Panel
    Friend WithEvents pnlDadoCadastro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblGeraAlerta As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblDataFim As System.Windows.Forms.Label
    Friend WithEvents lblSensor As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents lblTipoViolacao As System.Windows.Forms.Label
    Friend WithEvents chkDesligar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLigar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlSemUso As DevExpress.XtraEditors.PanelControl
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSensor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoLigar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoDesligar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGerarAlerta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatadeInício As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatadeFim As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbSensor As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbGerarAlerta As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbDuracao As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDuracao As System.Windows.Forms.Label
    Friend WithEvents colCliente1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSensor1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoLigar1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAoDesligar1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGerarAlerta1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDuração As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatadeFim1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAlteradoPor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataAlteracao As DevExpress.XtraGrid.Columns.GridColumn
End Class
