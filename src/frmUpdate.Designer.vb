<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdate))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.cmdAtualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblDadosTempoRestante = New DevExpress.XtraEditors.LabelControl()
        Me.lblTempoRestante = New DevExpress.XtraEditors.LabelControl()
        Me.lblDadosStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblDadosVelocidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblVelocidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.pgbProgresso = New DevExpress.XtraEditors.ProgressBarControl()
        Me.pnlSeparador = New System.Windows.Forms.Panel()
        Me.grpVersao = New DevExpress.XtraEditors.GroupControl()
        Me.lblDadosNovaVersao = New DevExpress.XtraEditors.LabelControl()
        Me.lblDadosAtual = New DevExpress.XtraEditors.LabelControl()
        Me.lblNovaVersao = New DevExpress.XtraEditors.LabelControl()
        Me.lblVersaoAtual = New DevExpress.XtraEditors.LabelControl()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.ttpUpdate = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlFundo.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pgbProgresso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpVersao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVersao.SuspendLayout()
        Me.SuspendLayout()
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
        Me.ttpUpdate.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da PELTELOR Tecnologia")
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.cmdAtualizar)
        Me.pnlFundo.Controls.Add(Me.PanelControl1)
        Me.pnlFundo.Controls.Add(Me.pnlSeparador)
        Me.pnlFundo.Controls.Add(Me.grpVersao)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Padding = New System.Windows.Forms.Padding(4, 31, 4, 4)
        Me.pnlFundo.Size = New System.Drawing.Size(348, 227)
        Me.pnlFundo.TabIndex = 21
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAtualizar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdAtualizar.Image = My.Resources.Resources.publish_16x16
        Me.cmdAtualizar.Location = New System.Drawing.Point(240, 4)
        Me.cmdAtualizar.Name = "cmdAtualizar"
        Me.cmdAtualizar.Size = New System.Drawing.Size(104, 24)
        Me.cmdAtualizar.TabIndex = 0
        Me.cmdAtualizar.Text = "Atualizar"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelControl1.Controls.Add(Me.lblDadosTempoRestante)
        Me.PanelControl1.Controls.Add(Me.lblTempoRestante)
        Me.PanelControl1.Controls.Add(Me.lblDadosStatus)
        Me.PanelControl1.Controls.Add(Me.lblDadosVelocidade)
        Me.PanelControl1.Controls.Add(Me.lblVelocidade)
        Me.PanelControl1.Controls.Add(Me.lblStatus)
        Me.PanelControl1.Controls.Add(Me.pgbProgresso)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(4, 116)
        Me.PanelControl1.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Size = New System.Drawing.Size(340, 107)
        Me.PanelControl1.TabIndex = 3
        '
        'lblDadosTempoRestante
        '
        Me.lblDadosTempoRestante.Location = New System.Drawing.Point(116, 60)
        Me.lblDadosTempoRestante.Name = "lblDadosTempoRestante"
        Me.lblDadosTempoRestante.Size = New System.Drawing.Size(44, 13)
        Me.lblDadosTempoRestante.TabIndex = 13
        Me.lblDadosTempoRestante.Text = "00:00:00"
        '
        'lblTempoRestante
        '
        Me.lblTempoRestante.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTempoRestante.Location = New System.Drawing.Point(12, 60)
        Me.lblTempoRestante.Name = "lblTempoRestante"
        Me.lblTempoRestante.Size = New System.Drawing.Size(97, 13)
        Me.lblTempoRestante.TabIndex = 12
        Me.lblTempoRestante.Text = "Tempo Restante:"
        '
        'lblDadosStatus
        '
        Me.lblDadosStatus.Location = New System.Drawing.Point(116, 12)
        Me.lblDadosStatus.Name = "lblDadosStatus"
        Me.lblDadosStatus.Size = New System.Drawing.Size(71, 13)
        Me.lblDadosStatus.TabIndex = 11
        Me.lblDadosStatus.Text = "Aguardando..."
        '
        'lblDadosVelocidade
        '
        Me.lblDadosVelocidade.Location = New System.Drawing.Point(116, 36)
        Me.lblDadosVelocidade.Name = "lblDadosVelocidade"
        Me.lblDadosVelocidade.Size = New System.Drawing.Size(34, 13)
        Me.lblDadosVelocidade.TabIndex = 10
        Me.lblDadosVelocidade.Text = "0 Mbps"
        '
        'lblVelocidade
        '
        Me.lblVelocidade.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblVelocidade.Location = New System.Drawing.Point(45, 36)
        Me.lblVelocidade.Name = "lblVelocidade"
        Me.lblVelocidade.Size = New System.Drawing.Size(64, 13)
        Me.lblVelocidade.TabIndex = 9
        Me.lblVelocidade.Text = "Velocidade:"
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.Location = New System.Drawing.Point(69, 12)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(40, 13)
        Me.lblStatus.TabIndex = 8
        Me.lblStatus.Text = "Status:"
        '
        'pgbProgresso
        '
        Me.pgbProgresso.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pgbProgresso.Location = New System.Drawing.Point(6, 83)
        Me.pgbProgresso.Name = "pgbProgresso"
        Me.pgbProgresso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pgbProgresso.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pgbProgresso.Properties.LookAndFeel.UseWindowsXPTheme = True
        Me.pgbProgresso.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.pgbProgresso.Properties.ShowTitle = True
        Me.pgbProgresso.ShowProgressInTaskBar = True
        Me.pgbProgresso.Size = New System.Drawing.Size(328, 18)
        Me.pgbProgresso.TabIndex = 7
        '
        'pnlSeparador
        '
        Me.pnlSeparador.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparador.Location = New System.Drawing.Point(4, 112)
        Me.pnlSeparador.Name = "pnlSeparador"
        Me.pnlSeparador.Size = New System.Drawing.Size(340, 4)
        Me.pnlSeparador.TabIndex = 2
        '
        'grpVersao
        '
        Me.grpVersao.AppearanceCaption.Options.UseTextOptions = True
        Me.grpVersao.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpVersao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.grpVersao.Controls.Add(Me.lblDadosNovaVersao)
        Me.grpVersao.Controls.Add(Me.lblDadosAtual)
        Me.grpVersao.Controls.Add(Me.lblNovaVersao)
        Me.grpVersao.Controls.Add(Me.lblVersaoAtual)
        Me.grpVersao.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpVersao.Location = New System.Drawing.Point(4, 31)
        Me.grpVersao.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpVersao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpVersao.Name = "grpVersao"
        Me.grpVersao.Padding = New System.Windows.Forms.Padding(4)
        Me.grpVersao.Size = New System.Drawing.Size(340, 81)
        Me.grpVersao.TabIndex = 1
        Me.grpVersao.Text = "Dados da Versão"
        '
        'lblDadosNovaVersao
        '
        Me.lblDadosNovaVersao.Location = New System.Drawing.Point(116, 56)
        Me.lblDadosNovaVersao.Name = "lblDadosNovaVersao"
        Me.lblDadosNovaVersao.Size = New System.Drawing.Size(35, 13)
        Me.lblDadosNovaVersao.TabIndex = 16
        Me.lblDadosNovaVersao.Text = "Status:"
        '
        'lblDadosAtual
        '
        Me.lblDadosAtual.Location = New System.Drawing.Point(116, 32)
        Me.lblDadosAtual.Name = "lblDadosAtual"
        Me.lblDadosAtual.Size = New System.Drawing.Size(35, 13)
        Me.lblDadosAtual.TabIndex = 15
        Me.lblDadosAtual.Text = "Status:"
        '
        'lblNovaVersao
        '
        Me.lblNovaVersao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNovaVersao.Location = New System.Drawing.Point(48, 56)
        Me.lblNovaVersao.Name = "lblNovaVersao"
        Me.lblNovaVersao.Size = New System.Drawing.Size(61, 13)
        Me.lblNovaVersao.TabIndex = 14
        Me.lblNovaVersao.Text = "Disponível:"
        '
        'lblVersaoAtual
        '
        Me.lblVersaoAtual.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblVersaoAtual.Location = New System.Drawing.Point(52, 32)
        Me.lblVersaoAtual.Name = "lblVersaoAtual"
        Me.lblVersaoAtual.Size = New System.Drawing.Size(57, 13)
        Me.lblVersaoAtual.TabIndex = 13
        Me.lblVersaoAtual.Text = "Instalada:"
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(348, 30)
        Me.pnlTopo.TabIndex = 20
        '
        'ttpUpdate
        '
        Me.ttpUpdate.IsBalloon = True
        '
        'frmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(348, 257)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Atualização de Versão"
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.pgbProgresso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpVersao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVersao.ResumeLayout(False)
        Me.grpVersao.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlLogo As Panel
    Friend WithEvents pnlFundo As Panel
    Friend WithEvents pnlTopo As Panel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pgbProgresso As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents pnlSeparador As Panel
    Friend WithEvents ttpUpdate As ToolTip
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVelocidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDadosStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDadosVelocidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAtualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpVersao As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblDadosNovaVersao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDadosAtual As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVersaoAtual As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDadosTempoRestante As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTempoRestante As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNovaVersao As DevExpress.XtraEditors.LabelControl
End Class
