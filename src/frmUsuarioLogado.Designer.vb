<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsuarioLogado
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUsuarioLogado))
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.grpUsuarioLogado = New DevExpress.XtraEditors.GroupControl()
        Me.pnlFundoControle = New System.Windows.Forms.Panel()
        Me.cmdSim = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNao = New DevExpress.XtraEditors.SimpleButton()
        Me.lblMensagem2 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.pnlControle = New DevExpress.XtraEditors.PanelControl()
        Me.lblMensagem = New DevExpress.XtraEditors.LabelControl()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.lblTempo = New DevExpress.XtraEditors.LabelControl()
        Me.tmrUsuarioLogado = New System.Windows.Forms.Timer(Me.components)
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlSeparador2 = New System.Windows.Forms.Panel()
        Me.pnlFundo.SuspendLayout()
        CType(Me.grpUsuarioLogado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUsuarioLogado.SuspendLayout()
        Me.pnlFundoControle.SuspendLayout()
        CType(Me.pnlControle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControle.SuspendLayout()
        Me.pnlTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.grpUsuarioLogado)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Padding = New System.Windows.Forms.Padding(4, 31, 4, 4)
        Me.pnlFundo.Size = New System.Drawing.Size(584, 161)
        Me.pnlFundo.TabIndex = 21
        '
        'grpUsuarioLogado
        '
        Me.grpUsuarioLogado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.grpUsuarioLogado.Controls.Add(Me.pnlFundoControle)
        Me.grpUsuarioLogado.Controls.Add(Me.pnlSeparador)
        Me.grpUsuarioLogado.Controls.Add(Me.pnlControle)
        Me.grpUsuarioLogado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpUsuarioLogado.Location = New System.Drawing.Point(4, 31)
        Me.grpUsuarioLogado.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpUsuarioLogado.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpUsuarioLogado.Name = "grpUsuarioLogado"
        Me.grpUsuarioLogado.Padding = New System.Windows.Forms.Padding(4)
        Me.grpUsuarioLogado.Size = New System.Drawing.Size(576, 126)
        Me.grpUsuarioLogado.TabIndex = 0
        '
        'pnlFundoControle
        '
        Me.pnlFundoControle.Controls.Add(Me.cmdSim)
        Me.pnlFundoControle.Controls.Add(Me.pnlSeparador2)
        Me.pnlFundoControle.Controls.Add(Me.cmdNao)
        Me.pnlFundoControle.Controls.Add(Me.lblMensagem2)
        Me.pnlFundoControle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundoControle.Location = New System.Drawing.Point(6, 96)
        Me.pnlFundoControle.Name = "pnlFundoControle"
        Me.pnlFundoControle.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.pnlFundoControle.Size = New System.Drawing.Size(564, 24)
        Me.pnlFundoControle.TabIndex = 6
        '
        'cmdSim
        '
        Me.cmdSim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSim.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdSim.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.cmdSim.Location = New System.Drawing.Point(414, 0)
        Me.cmdSim.Name = "cmdSim"
        Me.cmdSim.Size = New System.Drawing.Size(72, 24)
        Me.cmdSim.TabIndex = 7
        Me.cmdSim.Text = "Sim"
        '
        'cmdNao
        '
        Me.cmdNao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdNao.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdNao.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdNao.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdNao.Location = New System.Drawing.Point(492, 0)
        Me.cmdNao.Name = "cmdNao"
        Me.cmdNao.Size = New System.Drawing.Size(72, 24)
        Me.cmdNao.TabIndex = 6
        Me.cmdNao.Text = "Não"
        '
        'lblMensagem2
        '
        Me.lblMensagem2.Appearance.Options.UseTextOptions = True
        Me.lblMensagem2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblMensagem2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblMensagem2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMensagem2.Location = New System.Drawing.Point(2, 0)
        Me.lblMensagem2.Name = "lblMensagem2"
        Me.lblMensagem2.Size = New System.Drawing.Size(360, 24)
        Me.lblMensagem2.TabIndex = 3
        Me.lblMensagem2.Text = "Caso não haja nenhuma ação o acesso será concedido automaticamente"
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparador.Location = New System.Drawing.Point(6, 90)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(564, 6)
        Me.pnlSeparador.TabIndex = 5
        '
        'pnlControle
        '
        Me.pnlControle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlControle.Controls.Add(Me.lblMensagem)
        Me.pnlControle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlControle.Location = New System.Drawing.Point(6, 25)
        Me.pnlControle.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlControle.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlControle.Name = "pnlControle"
        Me.pnlControle.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlControle.Size = New System.Drawing.Size(564, 65)
        Me.pnlControle.TabIndex = 0
        '
        'lblMensagem
        '
        Me.lblMensagem.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblMensagem.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMensagem.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.lblMensagem.Appearance.Options.UseBackColor = True
        Me.lblMensagem.Appearance.Options.UseFont = True
        Me.lblMensagem.Appearance.Options.UseForeColor = True
        Me.lblMensagem.Appearance.Options.UseTextOptions = True
        Me.lblMensagem.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblMensagem.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMensagem.Location = New System.Drawing.Point(10, 10)
        Me.lblMensagem.Name = "lblMensagem"
        Me.lblMensagem.Size = New System.Drawing.Size(544, 45)
        Me.lblMensagem.TabIndex = 0
        Me.lblMensagem.Text = "Um novo login do usuário [USUÁRIO] foi realizado em outro computador. Deseja perm" & _
    "itir o acesso?"
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Controls.Add(Me.lblTempo)
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(584, 30)
        Me.pnlTopo.TabIndex = 20
        '
        'lblTempo
        '
        Me.lblTempo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTempo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTempo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTempo.Appearance.Image = My.Resources.Resources.boscheduler_16x16
        Me.lblTempo.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTempo.Appearance.Options.UseFont = True
        Me.lblTempo.Appearance.Options.UseForeColor = True
        Me.lblTempo.Appearance.Options.UseImage = True
        Me.lblTempo.Appearance.Options.UseImageAlign = True
        Me.lblTempo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTempo.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblTempo.Location = New System.Drawing.Point(423, 7)
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(160, 16)
        Me.lblTempo.TabIndex = 5
        Me.lblTempo.Text = "Tempo Restante: 01:00"
        '
        'tmrUsuarioLogado
        '
        Me.tmrUsuarioLogado.Interval = 1000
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
        'pnlSeparador2
        '
        Me.pnlSeparador2.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSeparador2.Location = New System.Drawing.Point(486, 0)
        Me.pnlSeparador2.Name = "pnlSeparador2"
        Me.pnlSeparador2.Size = New System.Drawing.Size(6, 24)
        Me.pnlSeparador2.TabIndex = 5
        '
        'frmUsuarioLogado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 191)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUsuarioLogado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Novo Acesso ao Sistema"
        Me.TopMost = True
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.grpUsuarioLogado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUsuarioLogado.ResumeLayout(False)
        Me.pnlFundoControle.ResumeLayout(False)
        CType(Me.pnlControle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControle.ResumeLayout(False)
        Me.pnlTopo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents grpUsuarioLogado As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pnlControle As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents lblMensagem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tmrUsuarioLogado As System.Windows.Forms.Timer
    Friend WithEvents lblTempo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlSeparador As System.Windows.Forms.Panel
    Friend WithEvents pnlFundoControle As System.Windows.Forms.Panel
    Friend WithEvents lblMensagem2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdSim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlSeparador2 As System.Windows.Forms.Panel
End Class
