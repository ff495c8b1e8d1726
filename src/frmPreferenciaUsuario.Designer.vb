<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreferenciaUsuario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreferenciaUsuario))
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.grpPreferencias = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblCategoriaPOI = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCategoriaPOI = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblExibePOI = New DevExpress.XtraEditors.LabelControl()
        Me.lblTocarSons = New DevExpress.XtraEditors.LabelControl()
        Me.lblLembreteMensagem = New DevExpress.XtraEditors.LabelControl()
        Me.lblLembreteAlerta = New DevExpress.XtraEditors.LabelControl()
        Me.tsExibePOI = New DevExpress.XtraEditors.ToggleSwitch()
        Me.tsTocarSons = New DevExpress.XtraEditors.ToggleSwitch()
        Me.tsLembreteMensagem = New DevExpress.XtraEditors.ToggleSwitch()
        Me.tsLembreteAlerta = New DevExpress.XtraEditors.ToggleSwitch()
        Me.tsAtualizacaoAutomatica = New DevExpress.XtraEditors.ToggleSwitch()
        Me.lblAtualizacaoAutomatica = New DevExpress.XtraEditors.LabelControl()
        Me.tedTempoAtualizacaoAutomatica = New DevExpress.XtraEditors.TimeEdit()
        Me.lblTempoAtualizacaoAutomatica = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdProxy = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.tsAtualizacaoAlerta = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.tsAtualizacaoMensagem = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlFundo.SuspendLayout()
        CType(Me.grpPreferencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPreferencias.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCategoriaPOI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsExibePOI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsTocarSons.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsLembreteMensagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsLembreteAlerta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsAtualizacaoAutomatica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tedTempoAtualizacaoAutomatica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.tsAtualizacaoAlerta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsAtualizacaoMensagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.grpPreferencias)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Padding = New System.Windows.Forms.Padding(4, 31, 4, 4)
        Me.pnlFundo.Size = New System.Drawing.Size(379, 411)
        Me.pnlFundo.TabIndex = 0
        '
        'grpPreferencias
        '
        Me.grpPreferencias.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.grpPreferencias.Controls.Add(Me.PanelControl1)
        Me.grpPreferencias.Controls.Add(Me.Panel1)
        Me.grpPreferencias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpPreferencias.Location = New System.Drawing.Point(4, 31)
        Me.grpPreferencias.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpPreferencias.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpPreferencias.Name = "grpPreferencias"
        Me.grpPreferencias.Padding = New System.Windows.Forms.Padding(4)
        Me.grpPreferencias.Size = New System.Drawing.Size(371, 376)
        Me.grpPreferencias.TabIndex = 0
        Me.grpPreferencias.Text = "Usuário: [Nome do Usuário]"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelControl1.Controls.Add(Me.tsAtualizacaoMensagem)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.tsAtualizacaoAlerta)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.lblCategoriaPOI)
        Me.PanelControl1.Controls.Add(Me.cmbCategoriaPOI)
        Me.PanelControl1.Controls.Add(Me.lblExibePOI)
        Me.PanelControl1.Controls.Add(Me.lblTocarSons)
        Me.PanelControl1.Controls.Add(Me.lblLembreteMensagem)
        Me.PanelControl1.Controls.Add(Me.lblLembreteAlerta)
        Me.PanelControl1.Controls.Add(Me.tsExibePOI)
        Me.PanelControl1.Controls.Add(Me.tsTocarSons)
        Me.PanelControl1.Controls.Add(Me.tsLembreteMensagem)
        Me.PanelControl1.Controls.Add(Me.tsLembreteAlerta)
        Me.PanelControl1.Controls.Add(Me.tsAtualizacaoAutomatica)
        Me.PanelControl1.Controls.Add(Me.lblAtualizacaoAutomatica)
        Me.PanelControl1.Controls.Add(Me.tedTempoAtualizacaoAutomatica)
        Me.PanelControl1.Controls.Add(Me.lblTempoAtualizacaoAutomatica)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(6, 25)
        Me.PanelControl1.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(359, 311)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Location = New System.Drawing.Point(12, 266)
        Me.PanelControl2.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(336, 2)
        Me.PanelControl2.TabIndex = 12
        '
        'lblCategoriaPOI
        '
        Me.lblCategoriaPOI.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCategoriaPOI.Enabled = False
        Me.lblCategoriaPOI.Location = New System.Drawing.Point(12, 239)
        Me.lblCategoriaPOI.Name = "lblCategoriaPOI"
        Me.lblCategoriaPOI.Size = New System.Drawing.Size(167, 13)
        Me.lblCategoriaPOI.TabIndex = 10
        Me.lblCategoriaPOI.Text = "Categoria dos Pontos de Interesse"
        '
        'cmbCategoriaPOI
        '
        Me.cmbCategoriaPOI.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbCategoriaPOI.EditValue = "TODOS"
        Me.cmbCategoriaPOI.EnterMoveNextControl = True
        Me.cmbCategoriaPOI.Location = New System.Drawing.Point(215, 234)
        Me.cmbCategoriaPOI.Name = "cmbCategoriaPOI"
        Me.cmbCategoriaPOI.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbCategoriaPOI.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbCategoriaPOI.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbCategoriaPOI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCategoriaPOI.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCategoriaPOI.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbCategoriaPOI.Properties.NullText = "TODOS"
        Me.cmbCategoriaPOI.Size = New System.Drawing.Size(132, 22)
        Me.cmbCategoriaPOI.TabIndex = 5
        '
        'lblExibePOI
        '
        Me.lblExibePOI.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblExibePOI.Enabled = False
        Me.lblExibePOI.Location = New System.Drawing.Point(12, 208)
        Me.lblExibePOI.Name = "lblExibePOI"
        Me.lblExibePOI.Size = New System.Drawing.Size(163, 13)
        Me.lblExibePOI.TabIndex = 8
        Me.lblExibePOI.Text = "Exibir Pontos de Interesse no Grid"
        '
        'lblTocarSons
        '
        Me.lblTocarSons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTocarSons.Enabled = False
        Me.lblTocarSons.Location = New System.Drawing.Point(12, 176)
        Me.lblTocarSons.Name = "lblTocarSons"
        Me.lblTocarSons.Size = New System.Drawing.Size(181, 13)
        Me.lblTocarSons.TabIndex = 6
        Me.lblTocarSons.Text = "Tocar Sons para Alertas e Mensagens"
        '
        'lblLembreteMensagem
        '
        Me.lblLembreteMensagem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblLembreteMensagem.Enabled = False
        Me.lblLembreteMensagem.Location = New System.Drawing.Point(12, 144)
        Me.lblLembreteMensagem.Name = "lblLembreteMensagem"
        Me.lblLembreteMensagem.Size = New System.Drawing.Size(161, 13)
        Me.lblLembreteMensagem.TabIndex = 4
        Me.lblLembreteMensagem.Text = "Exibir Lembretes para Mensagens"
        '
        'lblLembreteAlerta
        '
        Me.lblLembreteAlerta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblLembreteAlerta.Enabled = False
        Me.lblLembreteAlerta.Location = New System.Drawing.Point(12, 112)
        Me.lblLembreteAlerta.Name = "lblLembreteAlerta"
        Me.lblLembreteAlerta.Size = New System.Drawing.Size(141, 13)
        Me.lblLembreteAlerta.TabIndex = 2
        Me.lblLembreteAlerta.Text = "Exibir Lembretes para Alertas"
        '
        'tsExibePOI
        '
        Me.tsExibePOI.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tsExibePOI.Location = New System.Drawing.Point(277, 202)
        Me.tsExibePOI.Name = "tsExibePOI"
        Me.tsExibePOI.Properties.AllowFocused = False
        Me.tsExibePOI.Properties.AutoWidth = True
        Me.tsExibePOI.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsExibePOI.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsExibePOI.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsExibePOI.Properties.OffText = " Não"
        Me.tsExibePOI.Properties.OnText = " Sim"
        Me.tsExibePOI.Properties.ShowText = False
        Me.tsExibePOI.Size = New System.Drawing.Size(70, 24)
        Me.tsExibePOI.TabIndex = 4
        '
        'tsTocarSons
        '
        Me.tsTocarSons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tsTocarSons.Location = New System.Drawing.Point(277, 170)
        Me.tsTocarSons.Name = "tsTocarSons"
        Me.tsTocarSons.Properties.AllowFocused = False
        Me.tsTocarSons.Properties.AutoWidth = True
        Me.tsTocarSons.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsTocarSons.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsTocarSons.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsTocarSons.Properties.OffText = " Não"
        Me.tsTocarSons.Properties.OnText = " Sim"
        Me.tsTocarSons.Properties.ShowText = False
        Me.tsTocarSons.Size = New System.Drawing.Size(70, 24)
        Me.tsTocarSons.TabIndex = 3
        '
        'tsLembreteMensagem
        '
        Me.tsLembreteMensagem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tsLembreteMensagem.Location = New System.Drawing.Point(277, 138)
        Me.tsLembreteMensagem.Name = "tsLembreteMensagem"
        Me.tsLembreteMensagem.Properties.AllowFocused = False
        Me.tsLembreteMensagem.Properties.AutoWidth = True
        Me.tsLembreteMensagem.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsLembreteMensagem.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsLembreteMensagem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsLembreteMensagem.Properties.OffText = " Não"
        Me.tsLembreteMensagem.Properties.OnText = " Sim"
        Me.tsLembreteMensagem.Properties.ShowText = False
        Me.tsLembreteMensagem.Size = New System.Drawing.Size(70, 24)
        Me.tsLembreteMensagem.TabIndex = 2
        '
        'tsLembreteAlerta
        '
        Me.tsLembreteAlerta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tsLembreteAlerta.Location = New System.Drawing.Point(277, 106)
        Me.tsLembreteAlerta.Name = "tsLembreteAlerta"
        Me.tsLembreteAlerta.Properties.AllowFocused = False
        Me.tsLembreteAlerta.Properties.AutoWidth = True
        Me.tsLembreteAlerta.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsLembreteAlerta.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsLembreteAlerta.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsLembreteAlerta.Properties.OffText = " Não"
        Me.tsLembreteAlerta.Properties.OnText = " Sim"
        Me.tsLembreteAlerta.Properties.ShowText = False
        Me.tsLembreteAlerta.Size = New System.Drawing.Size(70, 24)
        Me.tsLembreteAlerta.TabIndex = 1
        '
        'tsAtualizacaoAutomatica
        '
        Me.tsAtualizacaoAutomatica.Location = New System.Drawing.Point(277, 12)
        Me.tsAtualizacaoAutomatica.Name = "tsAtualizacaoAutomatica"
        Me.tsAtualizacaoAutomatica.Properties.AllowFocused = False
        Me.tsAtualizacaoAutomatica.Properties.AutoWidth = True
        Me.tsAtualizacaoAutomatica.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsAtualizacaoAutomatica.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsAtualizacaoAutomatica.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsAtualizacaoAutomatica.Properties.OffText = " Não"
        Me.tsAtualizacaoAutomatica.Properties.OnText = " Sim"
        Me.tsAtualizacaoAutomatica.Properties.ShowText = False
        Me.tsAtualizacaoAutomatica.Size = New System.Drawing.Size(70, 24)
        Me.tsAtualizacaoAutomatica.TabIndex = 0
        '
        'lblAtualizacaoAutomatica
        '
        Me.lblAtualizacaoAutomatica.Enabled = False
        Me.lblAtualizacaoAutomatica.Location = New System.Drawing.Point(12, 18)
        Me.lblAtualizacaoAutomatica.Name = "lblAtualizacaoAutomatica"
        Me.lblAtualizacaoAutomatica.Size = New System.Drawing.Size(112, 13)
        Me.lblAtualizacaoAutomatica.TabIndex = 0
        Me.lblAtualizacaoAutomatica.Text = "Atualização Automática"
        '
        'tedTempoAtualizacaoAutomatica
        '
        Me.tedTempoAtualizacaoAutomatica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tedTempoAtualizacaoAutomatica.EditValue = New Date(2015, 4, 24, 0, 0, 0, 0)
        Me.tedTempoAtualizacaoAutomatica.Location = New System.Drawing.Point(216, 278)
        Me.tedTempoAtualizacaoAutomatica.Name = "tedTempoAtualizacaoAutomatica"
        Me.tedTempoAtualizacaoAutomatica.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tedTempoAtualizacaoAutomatica.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.tedTempoAtualizacaoAutomatica.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.tedTempoAtualizacaoAutomatica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tedTempoAtualizacaoAutomatica.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tedTempoAtualizacaoAutomatica.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tedTempoAtualizacaoAutomatica.Properties.Mask.EditMask = "t"
        Me.tedTempoAtualizacaoAutomatica.Size = New System.Drawing.Size(60, 22)
        Me.tedTempoAtualizacaoAutomatica.TabIndex = 6
        '
        'lblTempoAtualizacaoAutomatica
        '
        Me.lblTempoAtualizacaoAutomatica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTempoAtualizacaoAutomatica.Location = New System.Drawing.Point(12, 283)
        Me.lblTempoAtualizacaoAutomatica.Name = "lblTempoAtualizacaoAutomatica"
        Me.lblTempoAtualizacaoAutomatica.Size = New System.Drawing.Size(306, 13)
        Me.lblTempoAtualizacaoAutomatica.TabIndex = 13
        Me.lblTempoAtualizacaoAutomatica.Text = "Atualizar Informações a cada                                           Minutos"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdProxy)
        Me.Panel1.Controls.Add(Me.cmdSalvar)
        Me.Panel1.Controls.Add(Me.cmdCancelar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(6, 336)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(359, 34)
        Me.Panel1.TabIndex = 1
        '
        'cmdProxy
        '
        Me.cmdProxy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdProxy.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdProxy.ImageOptions.Image = My.Resources.Resources.bolocalization_16x16
        Me.cmdProxy.Location = New System.Drawing.Point(0, 8)
        Me.cmdProxy.Name = "cmdProxy"
        Me.cmdProxy.Size = New System.Drawing.Size(153, 24)
        Me.cmdProxy.TabIndex = 7
        Me.cmdProxy.Text = "Configurações de Proxy"
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSalvar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSalvar.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.cmdSalvar.Location = New System.Drawing.Point(207, 8)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(72, 24)
        Me.cmdSalvar.TabIndex = 8
        Me.cmdSalvar.Text = "Salvar"
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancelar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdCancelar.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdCancelar.Location = New System.Drawing.Point(285, 8)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(72, 24)
        Me.cmdCancelar.TabIndex = 9
        Me.cmdCancelar.Text = "Fechar"
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(379, 30)
        Me.pnlTopo.TabIndex = 20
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
        Me.pnlLogo.TabIndex = 19
        '
        'tsAtualizacaoAlerta
        '
        Me.tsAtualizacaoAlerta.Location = New System.Drawing.Point(277, 42)
        Me.tsAtualizacaoAlerta.Name = "tsAtualizacaoAlerta"
        Me.tsAtualizacaoAlerta.Properties.AllowFocused = False
        Me.tsAtualizacaoAlerta.Properties.AutoWidth = True
        Me.tsAtualizacaoAlerta.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsAtualizacaoAlerta.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsAtualizacaoAlerta.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsAtualizacaoAlerta.Properties.OffText = " Não"
        Me.tsAtualizacaoAlerta.Properties.OnText = " Sim"
        Me.tsAtualizacaoAlerta.Properties.ShowText = False
        Me.tsAtualizacaoAlerta.Size = New System.Drawing.Size(70, 24)
        Me.tsAtualizacaoAlerta.TabIndex = 14
        '
        'LabelControl1
        '
        Me.LabelControl1.Enabled = False
        Me.LabelControl1.Location = New System.Drawing.Point(12, 48)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(93, 13)
        Me.LabelControl1.TabIndex = 15
        Me.LabelControl1.Text = "Atualização Alertaa"
        '
        'tsAtualizacaoMensagem
        '
        Me.tsAtualizacaoMensagem.Location = New System.Drawing.Point(277, 74)
        Me.tsAtualizacaoMensagem.Name = "tsAtualizacaoMensagem"
        Me.tsAtualizacaoMensagem.Properties.AllowFocused = False
        Me.tsAtualizacaoMensagem.Properties.AutoWidth = True
        Me.tsAtualizacaoMensagem.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsAtualizacaoMensagem.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsAtualizacaoMensagem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsAtualizacaoMensagem.Properties.OffText = " Não"
        Me.tsAtualizacaoMensagem.Properties.OnText = " Sim"
        Me.tsAtualizacaoMensagem.Properties.ShowText = False
        Me.tsAtualizacaoMensagem.Size = New System.Drawing.Size(70, 24)
        Me.tsAtualizacaoMensagem.TabIndex = 16
        '
        'LabelControl2
        '
        Me.LabelControl2.Enabled = False
        Me.LabelControl2.Location = New System.Drawing.Point(12, 80)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl2.TabIndex = 17
        Me.LabelControl2.Text = "Atualização Mensagens"
        '
        'frmPreferenciaUsuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(379, 441)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPreferenciaUsuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Preferências do Usuário"
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.grpPreferencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPreferencias.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCategoriaPOI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsExibePOI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsTocarSons.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsLembreteMensagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsLembreteAlerta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsAtualizacaoAutomatica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tedTempoAtualizacaoAutomatica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tsAtualizacaoAlerta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsAtualizacaoMensagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents grpPreferencias As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tsExibePOI As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents tsTocarSons As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents tsLembreteMensagem As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents tsLembreteAlerta As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents tsAtualizacaoAutomatica As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents lblAtualizacaoAutomatica As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExibePOI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTocarSons As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLembreteMensagem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLembreteAlerta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCategoriaPOI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCategoriaPOI As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents lblTempoAtualizacaoAutomatica As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tedTempoAtualizacaoAutomatica As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents cmdProxy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tsAtualizacaoMensagem As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tsAtualizacaoAlerta As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl

End Class
