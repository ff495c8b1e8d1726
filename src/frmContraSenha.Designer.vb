<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContraSenha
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContraSenha))
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.cmdGerarContraSenha = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlFundoControle = New DevExpress.XtraEditors.GroupControl()
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.pnlMapa = New DevExpress.XtraEditors.PanelControl()
        Me.wbMapa = New System.Windows.Forms.WebBrowser()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlCampos = New System.Windows.Forms.Panel()
        Me.pnlCamposContraSenha = New DevExpress.XtraEditors.PanelControl()
        Me.pgbContraSenha = New DevExpress.XtraEditors.ProgressBarControl()
        Me.txtContraSenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtValidade = New DevExpress.XtraEditors.TextEdit()
        Me.txtCoordenadas = New DevExpress.XtraEditors.TextEdit()
        Me.lblContraSenha = New System.Windows.Forms.Label()
        Me.lblValidade = New System.Windows.Forms.Label()
        Me.lblEndereco = New System.Windows.Forms.Label()
        Me.lblCoordenadas = New System.Windows.Forms.Label()
        Me.txtEndereco = New DevExpress.XtraEditors.MemoEdit()
        Me.pnlImobilizador = New DevExpress.XtraEditors.PanelControl()
        Me.txtMotivoImobilizacao = New DevExpress.XtraEditors.MemoEdit()
        Me.txtContraSenhaImobilizador = New DevExpress.XtraEditors.TextEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlSeparador2 = New System.Windows.Forms.Panel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblVeiculo = New System.Windows.Forms.Label()
        Me.cmbVeiculo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.txtSenha = New DevExpress.XtraEditors.TextEdit()
        Me.lblSenha = New System.Windows.Forms.Label()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.tmrContraSenha = New System.Windows.Forms.Timer(Me.components)
        Me.tmrStatus = New System.Windows.Forms.Timer(Me.components)
        Me.ttpMatrizRelatorio = New System.Windows.Forms.ToolTip(Me.components)
        Me.bgwCarregaDados = New System.ComponentModel.BackgroundWorker()
        Me.pnlContraSenha = New DevExpress.XtraEditors.PanelControl()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblSequencia = New System.Windows.Forms.Label()
        Me.lblOperacao = New System.Windows.Forms.Label()
        Me.cmdIniciarSequencia = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTempo = New System.Windows.Forms.Label()
        Me.pnlFundo.SuspendLayout()
        CType(Me.pnlFundoControle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundoControle.SuspendLayout()
        CType(Me.pnlMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMapa.SuspendLayout()
        Me.pnlCampos.SuspendLayout()
        CType(Me.pnlCamposContraSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCamposContraSenha.SuspendLayout()
        CType(Me.pgbContraSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContraSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoordenadas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlImobilizador, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlImobilizador.SuspendLayout()
        CType(Me.txtMotivoImobilizacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContraSenhaImobilizador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlContraSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContraSenha.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.cmdGerarContraSenha)
        Me.pnlFundo.Controls.Add(Me.pnlFundoControle)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Padding = New System.Windows.Forms.Padding(4, 32, 4, 4)
        Me.pnlFundo.Size = New System.Drawing.Size(784, 531)
        Me.pnlFundo.TabIndex = 21
        '
        'cmdGerarContraSenha
        '
        Me.cmdGerarContraSenha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGerarContraSenha.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdGerarContraSenha.ImageOptions.Image = My.Resources.Senha
        Me.cmdGerarContraSenha.Location = New System.Drawing.Point(676, 4)
        Me.cmdGerarContraSenha.Name = "cmdGerarContraSenha"
        Me.cmdGerarContraSenha.Size = New System.Drawing.Size(104, 24)
        Me.cmdGerarContraSenha.TabIndex = 2
        Me.cmdGerarContraSenha.Text = "Contra-Senha"
        '
        'pnlFundoControle
        '
        Me.pnlFundoControle.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlFundoControle.AppearanceCaption.Options.UseFont = True
        Me.pnlFundoControle.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlFundoControle.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlFundoControle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFundoControle.Controls.Add(Me.pnlContraSenha)
        Me.pnlFundoControle.Controls.Add(Me.pgpProgresso)
        Me.pnlFundoControle.Controls.Add(Me.pnlMapa)
        Me.pnlFundoControle.Controls.Add(Me.pnlSeparador)
        Me.pnlFundoControle.Controls.Add(Me.pnlCampos)
        Me.pnlFundoControle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundoControle.Location = New System.Drawing.Point(4, 32)
        Me.pnlFundoControle.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFundoControle.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFundoControle.Name = "pnlFundoControle"
        Me.pnlFundoControle.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlFundoControle.Size = New System.Drawing.Size(776, 495)
        Me.pnlFundoControle.TabIndex = 0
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
        Me.pgpProgresso.BarAnimationElementThickness = 2
        Me.pgpProgresso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pgpProgresso.Caption = "Por Favor Aguarde"
        Me.pgpProgresso.Description = "Carregando ..."
        Me.pgpProgresso.ImageHorzOffset = 8
        Me.pgpProgresso.Location = New System.Drawing.Point(292, 222)
        Me.pgpProgresso.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.pgpProgresso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pgpProgresso.Name = "pgpProgresso"
        Me.pgpProgresso.ShowToolTips = False
        Me.pgpProgresso.Size = New System.Drawing.Size(192, 51)
        Me.pgpProgresso.TabIndex = 8
        Me.pgpProgresso.TabStop = False
        Me.pgpProgresso.Visible = False
        '
        'pnlMapa
        '
        Me.pnlMapa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlMapa.Controls.Add(Me.wbMapa)
        Me.pnlMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMapa.Location = New System.Drawing.Point(290, 25)
        Me.pnlMapa.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlMapa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlMapa.Name = "pnlMapa"
        Me.pnlMapa.Size = New System.Drawing.Size(480, 464)
        Me.pnlMapa.TabIndex = 7
        '
        'wbMapa
        '
        Me.wbMapa.AllowWebBrowserDrop = False
        Me.wbMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbMapa.IsWebBrowserContextMenuEnabled = False
        Me.wbMapa.Location = New System.Drawing.Point(2, 2)
        Me.wbMapa.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbMapa.Name = "wbMapa"
        Me.wbMapa.ScriptErrorsSuppressed = True
        Me.wbMapa.ScrollBarsEnabled = False
        Me.wbMapa.Size = New System.Drawing.Size(476, 460)
        Me.wbMapa.TabIndex = 0
        Me.wbMapa.Visible = False
        Me.wbMapa.WebBrowserShortcutsEnabled = False
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSeparador.Location = New System.Drawing.Point(286, 25)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(4, 464)
        Me.pnlSeparador.TabIndex = 6
        '
        'pnlCampos
        '
        Me.pnlCampos.Controls.Add(Me.pnlCamposContraSenha)
        Me.pnlCampos.Controls.Add(Me.pnlImobilizador)
        Me.pnlCampos.Controls.Add(Me.pnlSeparador2)
        Me.pnlCampos.Controls.Add(Me.PanelControl1)
        Me.pnlCampos.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCampos.Location = New System.Drawing.Point(6, 25)
        Me.pnlCampos.Name = "pnlCampos"
        Me.pnlCampos.Size = New System.Drawing.Size(280, 464)
        Me.pnlCampos.TabIndex = 4
        '
        'pnlCamposContraSenha
        '
        Me.pnlCamposContraSenha.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlCamposContraSenha.Controls.Add(Me.pgbContraSenha)
        Me.pnlCamposContraSenha.Controls.Add(Me.txtContraSenha)
        Me.pnlCamposContraSenha.Controls.Add(Me.txtValidade)
        Me.pnlCamposContraSenha.Controls.Add(Me.txtCoordenadas)
        Me.pnlCamposContraSenha.Controls.Add(Me.lblContraSenha)
        Me.pnlCamposContraSenha.Controls.Add(Me.lblValidade)
        Me.pnlCamposContraSenha.Controls.Add(Me.lblEndereco)
        Me.pnlCamposContraSenha.Controls.Add(Me.lblCoordenadas)
        Me.pnlCamposContraSenha.Controls.Add(Me.txtEndereco)
        Me.pnlCamposContraSenha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCamposContraSenha.Location = New System.Drawing.Point(0, 0)
        Me.pnlCamposContraSenha.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlCamposContraSenha.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlCamposContraSenha.Name = "pnlCamposContraSenha"
        Me.pnlCamposContraSenha.Size = New System.Drawing.Size(280, 464)
        Me.pnlCamposContraSenha.TabIndex = 10
        Me.pnlCamposContraSenha.Visible = False
        '
        'pgbContraSenha
        '
        Me.pgbContraSenha.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.pgbContraSenha.Location = New System.Drawing.Point(144, 234)
        Me.pgbContraSenha.Name = "pgbContraSenha"
        Me.pgbContraSenha.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pgbContraSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pgbContraSenha.Properties.EndColor = System.Drawing.Color.Empty
        Me.pgbContraSenha.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pgbContraSenha.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pgbContraSenha.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.pgbContraSenha.Properties.StartColor = System.Drawing.Color.Green
        Me.pgbContraSenha.ShowProgressInTaskBar = True
        Me.pgbContraSenha.Size = New System.Drawing.Size(128, 22)
        Me.pgbContraSenha.TabIndex = 35
        Me.pgbContraSenha.Visible = False
        '
        'txtContraSenha
        '
        Me.txtContraSenha.EnterMoveNextControl = True
        Me.txtContraSenha.Location = New System.Drawing.Point(8, 28)
        Me.txtContraSenha.Name = "txtContraSenha"
        Me.txtContraSenha.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtContraSenha.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtContraSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtContraSenha.Properties.ReadOnly = True
        Me.txtContraSenha.Size = New System.Drawing.Size(264, 22)
        Me.txtContraSenha.TabIndex = 0
        '
        'txtValidade
        '
        Me.txtValidade.EnterMoveNextControl = True
        Me.txtValidade.Location = New System.Drawing.Point(8, 76)
        Me.txtValidade.Name = "txtValidade"
        Me.txtValidade.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtValidade.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtValidade.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtValidade.Properties.ReadOnly = True
        Me.txtValidade.Size = New System.Drawing.Size(128, 22)
        Me.txtValidade.TabIndex = 1
        '
        'txtCoordenadas
        '
        Me.txtCoordenadas.EnterMoveNextControl = True
        Me.txtCoordenadas.Location = New System.Drawing.Point(8, 228)
        Me.txtCoordenadas.Name = "txtCoordenadas"
        Me.txtCoordenadas.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtCoordenadas.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCoordenadas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtCoordenadas.Properties.ReadOnly = True
        Me.txtCoordenadas.Size = New System.Drawing.Size(264, 22)
        Me.txtCoordenadas.TabIndex = 3
        '
        'lblContraSenha
        '
        Me.lblContraSenha.Location = New System.Drawing.Point(8, 8)
        Me.lblContraSenha.Name = "lblContraSenha"
        Me.lblContraSenha.Size = New System.Drawing.Size(100, 14)
        Me.lblContraSenha.TabIndex = 29
        Me.lblContraSenha.Text = "Contra-Senha"
        Me.lblContraSenha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValidade
        '
        Me.lblValidade.Location = New System.Drawing.Point(8, 56)
        Me.lblValidade.Name = "lblValidade"
        Me.lblValidade.Size = New System.Drawing.Size(100, 14)
        Me.lblValidade.TabIndex = 28
        Me.lblValidade.Text = "Valida Até"
        Me.lblValidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndereco
        '
        Me.lblEndereco.Location = New System.Drawing.Point(8, 104)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(100, 14)
        Me.lblEndereco.TabIndex = 27
        Me.lblEndereco.Text = "Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCoordenadas
        '
        Me.lblCoordenadas.Location = New System.Drawing.Point(8, 208)
        Me.lblCoordenadas.Name = "lblCoordenadas"
        Me.lblCoordenadas.Size = New System.Drawing.Size(100, 14)
        Me.lblCoordenadas.TabIndex = 26
        Me.lblCoordenadas.Text = "Coordenadas"
        Me.lblCoordenadas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.EnterMoveNextControl = True
        Me.txtEndereco.Location = New System.Drawing.Point(8, 124)
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtEndereco.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtEndereco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtEndereco.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtEndereco.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtEndereco.Properties.ReadOnly = True
        Me.txtEndereco.Size = New System.Drawing.Size(264, 79)
        Me.txtEndereco.TabIndex = 2
        '
        'pnlImobilizador
        '
        Me.pnlImobilizador.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlImobilizador.Controls.Add(Me.txtMotivoImobilizacao)
        Me.pnlImobilizador.Controls.Add(Me.txtContraSenhaImobilizador)
        Me.pnlImobilizador.Controls.Add(Me.Label1)
        Me.pnlImobilizador.Controls.Add(Me.Label2)
        Me.pnlImobilizador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlImobilizador.Location = New System.Drawing.Point(0, 158)
        Me.pnlImobilizador.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlImobilizador.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlImobilizador.Name = "pnlImobilizador"
        Me.pnlImobilizador.Size = New System.Drawing.Size(280, 306)
        Me.pnlImobilizador.TabIndex = 9
        '
        'txtMotivoImobilizacao
        '
        Me.txtMotivoImobilizacao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMotivoImobilizacao.EnterMoveNextControl = True
        Me.txtMotivoImobilizacao.Location = New System.Drawing.Point(8, 76)
        Me.txtMotivoImobilizacao.Name = "txtMotivoImobilizacao"
        Me.txtMotivoImobilizacao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtMotivoImobilizacao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtMotivoImobilizacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtMotivoImobilizacao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtMotivoImobilizacao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtMotivoImobilizacao.Properties.ReadOnly = True
        Me.txtMotivoImobilizacao.Size = New System.Drawing.Size(264, 220)
        Me.txtMotivoImobilizacao.TabIndex = 3
        '
        'txtContraSenhaImobilizador
        '
        Me.txtContraSenhaImobilizador.EnterMoveNextControl = True
        Me.txtContraSenhaImobilizador.Location = New System.Drawing.Point(8, 28)
        Me.txtContraSenhaImobilizador.Name = "txtContraSenhaImobilizador"
        Me.txtContraSenhaImobilizador.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtContraSenhaImobilizador.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtContraSenhaImobilizador.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtContraSenhaImobilizador.Properties.ReadOnly = True
        Me.txtContraSenhaImobilizador.Size = New System.Drawing.Size(264, 22)
        Me.txtContraSenhaImobilizador.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Contra-Senha"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Motivo da Imobilização"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSeparador2
        '
        Me.pnlSeparador2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparador2.Location = New System.Drawing.Point(0, 154)
        Me.pnlSeparador2.Name = "pnlSeparador2"
        Me.pnlSeparador2.Size = New System.Drawing.Size(280, 4)
        Me.pnlSeparador2.TabIndex = 7
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelControl1.Controls.Add(Me.lblVeiculo)
        Me.PanelControl1.Controls.Add(Me.cmbVeiculo)
        Me.PanelControl1.Controls.Add(Me.lblCliente)
        Me.PanelControl1.Controls.Add(Me.cmbCliente)
        Me.PanelControl1.Controls.Add(Me.txtSenha)
        Me.PanelControl1.Controls.Add(Me.lblSenha)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(280, 154)
        Me.PanelControl1.TabIndex = 0
        '
        'lblVeiculo
        '
        Me.lblVeiculo.Location = New System.Drawing.Point(8, 56)
        Me.lblVeiculo.Name = "lblVeiculo"
        Me.lblVeiculo.Size = New System.Drawing.Size(100, 14)
        Me.lblVeiculo.TabIndex = 88
        Me.lblVeiculo.Text = "Veículo"
        Me.lblVeiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbVeiculo
        '
        Me.cmbVeiculo.EnterMoveNextControl = True
        Me.cmbVeiculo.Location = New System.Drawing.Point(8, 76)
        Me.cmbVeiculo.Name = "cmbVeiculo"
        Me.cmbVeiculo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbVeiculo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbVeiculo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbVeiculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbVeiculo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbVeiculo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbVeiculo.Properties.NullText = "-"
        Me.cmbVeiculo.Size = New System.Drawing.Size(264, 22)
        Me.cmbVeiculo.TabIndex = 1
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(8, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(100, 14)
        Me.lblCliente.TabIndex = 87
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
        Me.cmbCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbCliente.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCliente.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbCliente.Properties.NullText = "-"
        Me.cmbCliente.Size = New System.Drawing.Size(264, 22)
        Me.cmbCliente.TabIndex = 0
        '
        'txtSenha
        '
        Me.txtSenha.EnterMoveNextControl = True
        Me.txtSenha.Location = New System.Drawing.Point(8, 124)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtSenha.Properties.Appearance.Options.UseBackColor = True
        Me.txtSenha.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtSenha.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtSenha.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSenha.Size = New System.Drawing.Size(264, 22)
        Me.txtSenha.TabIndex = 2
        '
        'lblSenha
        '
        Me.lblSenha.Location = New System.Drawing.Point(8, 104)
        Me.lblSenha.Name = "lblSenha"
        Me.lblSenha.Size = New System.Drawing.Size(264, 14)
        Me.lblSenha.TabIndex = 25
        Me.lblSenha.Text = "Senha"
        Me.lblSenha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(784, 30)
        Me.pnlTopo.TabIndex = 20
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo.BackgroundImage = My.Resources.Icone_Logo_3S_Metade_Branco
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlLogo.Location = New System.Drawing.Point(4, 4)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(52, 52)
        Me.pnlLogo.TabIndex = 19
        Me.ttpMatrizRelatorio.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Exemplo Sistemas")
        Me.ttpMatrizRelatorio.IsBalloon = True
        '
        'pnlContraSenha
        '
        Me.pnlContraSenha.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlContraSenha.Controls.Add(Me.lblTempo)
        Me.pnlContraSenha.Controls.Add(Me.cmdIniciarSequencia)
        Me.pnlContraSenha.Controls.Add(Me.lblOperacao)
        Me.pnlContraSenha.Controls.Add(Me.lblSequencia)
        Me.pnlContraSenha.Controls.Add(Me.lblHeader)
        Me.pnlContraSenha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContraSenha.Location = New System.Drawing.Point(290, 25)
        Me.pnlContraSenha.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlContraSenha.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlContraSenha.Name = "pnlContraSenha"
        Me.pnlContraSenha.Size = New System.Drawing.Size(480, 464)
        Me.pnlContraSenha.TabIndex = 9
        Me.pnlContraSenha.Visible = False
        '
        'lblHeader
        '
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeader.Location = New System.Drawing.Point(2, 2)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(476, 42)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Sequência de Comandos a ser Executada"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSequencia
        '
        Me.lblSequencia.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSequencia.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.lblSequencia.Location = New System.Drawing.Point(2, 44)
        Me.lblSequencia.Name = "lblSequencia"
        Me.lblSequencia.Size = New System.Drawing.Size(476, 36)
        Me.lblSequencia.TabIndex = 1
        Me.lblSequencia.Text = "00s - Ligado    00s - Desligado    00s - Ligado"
        Me.lblSequencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperacao
        '
        Me.lblOperacao.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOperacao.Font = New System.Drawing.Font("Tahoma", 48.0!, System.Drawing.FontStyle.Bold)
        Me.lblOperacao.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblOperacao.Location = New System.Drawing.Point(2, 80)
        Me.lblOperacao.Name = "lblOperacao"
        Me.lblOperacao.Size = New System.Drawing.Size(476, 212)
        Me.lblOperacao.TabIndex = 3
        Me.lblOperacao.Text = "LIGAR IGNIÇÃO"
        Me.lblOperacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblOperacao.Visible = False
        '
        'cmdIniciarSequencia
        '
        Me.cmdIniciarSequencia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdIniciarSequencia.Appearance.BackColor = System.Drawing.SystemColors.ControlDark
        Me.cmdIniciarSequencia.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdIniciarSequencia.Appearance.Options.UseBackColor = True
        Me.cmdIniciarSequencia.Appearance.Options.UseFont = True
        Me.cmdIniciarSequencia.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdIniciarSequencia.Location = New System.Drawing.Point(154, 388)
        Me.cmdIniciarSequencia.Name = "cmdIniciarSequencia"
        Me.cmdIniciarSequencia.Size = New System.Drawing.Size(172, 44)
        Me.cmdIniciarSequencia.TabIndex = 4
        Me.cmdIniciarSequencia.Text = "Iniciar Sequência"
        '
        'lblTempo
        '
        Me.lblTempo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTempo.Font = New System.Drawing.Font("Tahoma", 32.0!, System.Drawing.FontStyle.Bold)
        Me.lblTempo.Location = New System.Drawing.Point(2, 292)
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(476, 76)
        Me.lblTempo.TabIndex = 5
        Me.lblTempo.Text = "00:00:00"
        Me.lblTempo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTempo.Visible = False
        '
        'frmContraSenha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "frmContraSenha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerar Contra-Senha"
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.pnlFundoControle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundoControle.ResumeLayout(False)
        CType(Me.pnlMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMapa.ResumeLayout(False)
        Me.pnlCampos.ResumeLayout(False)
        CType(Me.pnlCamposContraSenha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCamposContraSenha.ResumeLayout(False)
        CType(Me.pgbContraSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoordenadas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlImobilizador, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlImobilizador.ResumeLayout(False)
        CType(Me.txtMotivoImobilizacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraSenhaImobilizador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlContraSenha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContraSenha.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As Panel
    Friend WithEvents pnlFundo As Panel
    Friend WithEvents pnlTopo As Panel
    Friend WithEvents pnlFundoControle As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pnlSeparador As Panel
    Friend WithEvents pnlCampos As Panel
    Friend WithEvents pnlSeparador2 As Panel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSenha As Label
    Friend WithEvents txtSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlMapa As DevExpress.XtraEditors.PanelControl
    Friend WithEvents wbMapa As WebBrowser
    Friend WithEvents cmdGerarContraSenha As DevExpress.XtraEditors.SimpleButton
    Public WithEvents lblVeiculo As Label
    Public WithEvents cmbVeiculo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents lblCliente As Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents tmrContraSenha As Timer
    Friend WithEvents tmrStatus As Timer
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents ttpMatrizRelatorio As ToolTip
    Friend WithEvents bgwCarregaDados As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnlCamposContraSenha As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pgbContraSenha As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txtContraSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtValidade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCoordenadas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblContraSenha As Label
    Friend WithEvents lblValidade As Label
    Friend WithEvents lblEndereco As Label
    Friend WithEvents lblCoordenadas As Label
    Friend WithEvents txtEndereco As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents pnlImobilizador As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMotivoImobilizacao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtContraSenhaImobilizador As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents pnlContraSenha As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdIniciarSequencia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblOperacao As Label
    Friend WithEvents lblSequencia As Label
    Friend WithEvents lblHeader As Label
    Friend WithEvents lblTempo As Label
End Class
