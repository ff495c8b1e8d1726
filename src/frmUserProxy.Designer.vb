<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserProxy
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
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdConfirmar = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtPorta = New DevExpress.XtraEditors.TextEdit()
        Me.prbTesteNet = New DevExpress.XtraEditors.ProgressBarControl()
        Me.txtSenha = New DevExpress.XtraEditors.TextEdit()
        Me.lblSenha = New DevExpress.XtraEditors.LabelControl()
        Me.txtUsuario = New DevExpress.XtraEditors.TextEdit()
        Me.lblUsuario = New DevExpress.XtraEditors.LabelControl()
        Me.txtDominio = New DevExpress.XtraEditors.TextEdit()
        Me.lblDominio = New DevExpress.XtraEditors.LabelControl()
        Me.ckbConexoesLocais = New DevExpress.XtraEditors.CheckEdit()
        Me.lblPorta = New DevExpress.XtraEditors.LabelControl()
        Me.txtServidor = New DevExpress.XtraEditors.TextEdit()
        Me.lblServidor = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.ttpUserProxy = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtPorta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prbTesteNet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDominio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckbConexoesLocais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServidor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.GroupControl1)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Padding = New System.Windows.Forms.Padding(4, 31, 4, 4)
        Me.pnlFundo.Size = New System.Drawing.Size(342, 319)
        Me.pnlFundo.TabIndex = 18
        '
        'GroupControl1
        '
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl1.Controls.Add(Me.cmdCancelar)
        Me.GroupControl1.Controls.Add(Me.cmdConfirmar)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(4, 31)
        Me.GroupControl1.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupControl1.Size = New System.Drawing.Size(334, 284)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Configurações de Proxy"
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancelar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cmdCancelar.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdCancelar.Location = New System.Drawing.Point(256, 252)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(72, 24)
        Me.cmdCancelar.TabIndex = 2
        Me.cmdCancelar.Text = "Fechar"
        '
        'cmdConfirmar
        '
        Me.cmdConfirmar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdConfirmar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cmdConfirmar.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.cmdConfirmar.Location = New System.Drawing.Point(177, 252)
        Me.cmdConfirmar.Name = "cmdConfirmar"
        Me.cmdConfirmar.Size = New System.Drawing.Size(72, 24)
        Me.cmdConfirmar.TabIndex = 1
        Me.cmdConfirmar.Text = "Salvar"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.txtPorta)
        Me.PanelControl1.Controls.Add(Me.prbTesteNet)
        Me.PanelControl1.Controls.Add(Me.txtSenha)
        Me.PanelControl1.Controls.Add(Me.lblSenha)
        Me.PanelControl1.Controls.Add(Me.txtUsuario)
        Me.PanelControl1.Controls.Add(Me.lblUsuario)
        Me.PanelControl1.Controls.Add(Me.txtDominio)
        Me.PanelControl1.Controls.Add(Me.lblDominio)
        Me.PanelControl1.Controls.Add(Me.ckbConexoesLocais)
        Me.PanelControl1.Controls.Add(Me.lblPorta)
        Me.PanelControl1.Controls.Add(Me.txtServidor)
        Me.PanelControl1.Controls.Add(Me.lblServidor)
        Me.PanelControl1.Controls.Add(Me.lblStatus)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(6, 25)
        Me.PanelControl1.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(322, 220)
        Me.PanelControl1.TabIndex = 0
        '
        'txtPorta
        '
        Me.txtPorta.EnterMoveNextControl = True
        Me.txtPorta.Location = New System.Drawing.Point(260, 8)
        Me.txtPorta.Name = "txtPorta"
        Me.txtPorta.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtPorta.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtPorta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorta.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtPorta.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtPorta.Properties.Mask.BeepOnError = True
        Me.txtPorta.Properties.Mask.EditMask = "d"
        Me.txtPorta.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPorta.Size = New System.Drawing.Size(56, 22)
        Me.txtPorta.TabIndex = 1
        '
        'prbTesteNet
        '
        Me.prbTesteNet.Location = New System.Drawing.Point(8, 196)
        Me.prbTesteNet.Name = "prbTesteNet"
        Me.prbTesteNet.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.prbTesteNet.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.prbTesteNet.Properties.LookAndFeel.UseWindowsXPTheme = True
        Me.prbTesteNet.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.prbTesteNet.ShowProgressInTaskBar = True
        Me.prbTesteNet.Size = New System.Drawing.Size(308, 18)
        Me.prbTesteNet.TabIndex = 7
        '
        'txtSenha
        '
        Me.txtSenha.EnterMoveNextControl = True
        Me.txtSenha.Location = New System.Drawing.Point(52, 116)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtSenha.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSenha.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtSenha.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtSenha.Properties.UseSystemPasswordChar = True
        Me.txtSenha.Size = New System.Drawing.Size(168, 22)
        Me.txtSenha.TabIndex = 5
        '
        'lblSenha
        '
        Me.lblSenha.Location = New System.Drawing.Point(18, 121)
        Me.lblSenha.Name = "lblSenha"
        Me.lblSenha.Size = New System.Drawing.Size(30, 13)
        Me.lblSenha.TabIndex = 10
        Me.lblSenha.Text = "Senha"
        '
        'txtUsuario
        '
        Me.txtUsuario.EnterMoveNextControl = True
        Me.txtUsuario.Location = New System.Drawing.Point(52, 88)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtUsuario.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtUsuario.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtUsuario.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtUsuario.Size = New System.Drawing.Size(168, 22)
        Me.txtUsuario.TabIndex = 4
        '
        'lblUsuario
        '
        Me.lblUsuario.Location = New System.Drawing.Point(12, 93)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(36, 13)
        Me.lblUsuario.TabIndex = 8
        Me.lblUsuario.Text = "Usuário"
        '
        'txtDominio
        '
        Me.txtDominio.EnterMoveNextControl = True
        Me.txtDominio.Location = New System.Drawing.Point(52, 60)
        Me.txtDominio.Name = "txtDominio"
        Me.txtDominio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtDominio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDominio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDominio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtDominio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtDominio.Size = New System.Drawing.Size(168, 22)
        Me.txtDominio.TabIndex = 3
        '
        'lblDominio
        '
        Me.lblDominio.Location = New System.Drawing.Point(11, 65)
        Me.lblDominio.Name = "lblDominio"
        Me.lblDominio.Size = New System.Drawing.Size(37, 13)
        Me.lblDominio.TabIndex = 6
        Me.lblDominio.Text = "Domínio"
        '
        'ckbConexoesLocais
        '
        Me.ckbConexoesLocais.EnterMoveNextControl = True
        Me.ckbConexoesLocais.Location = New System.Drawing.Point(48, 36)
        Me.ckbConexoesLocais.Name = "ckbConexoesLocais"
        Me.ckbConexoesLocais.Properties.Caption = "Não utilizar proxy para conexões locais"
        Me.ckbConexoesLocais.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.ckbConexoesLocais.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ckbConexoesLocais.Size = New System.Drawing.Size(216, 19)
        Me.ckbConexoesLocais.TabIndex = 2
        '
        'lblPorta
        '
        Me.lblPorta.Location = New System.Drawing.Point(228, 13)
        Me.lblPorta.Name = "lblPorta"
        Me.lblPorta.Size = New System.Drawing.Size(26, 13)
        Me.lblPorta.TabIndex = 4
        Me.lblPorta.Text = "Porta"
        '
        'txtServidor
        '
        Me.txtServidor.EnterMoveNextControl = True
        Me.txtServidor.Location = New System.Drawing.Point(52, 8)
        Me.txtServidor.Name = "txtServidor"
        Me.txtServidor.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtServidor.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtServidor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtServidor.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtServidor.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtServidor.Size = New System.Drawing.Size(168, 22)
        Me.txtServidor.TabIndex = 0
        '
        'lblServidor
        '
        Me.lblServidor.Location = New System.Drawing.Point(8, 13)
        Me.lblServidor.Name = "lblServidor"
        Me.lblServidor.Size = New System.Drawing.Size(40, 13)
        Me.lblServidor.TabIndex = 1
        Me.lblServidor.Text = "Servidor"
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.Appearance.Options.UseFont = True
        Me.lblStatus.Appearance.Options.UseTextOptions = True
        Me.lblStatus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblStatus.Location = New System.Drawing.Point(8, 144)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(308, 48)
        Me.lblStatus.TabIndex = 6
        Me.lblStatus.Text = "Configuração de Proxy"
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(342, 30)
        Me.pnlTopo.TabIndex = 0
        '
        'ttpUserProxy
        '
        Me.ttpUserProxy.IsBalloon = True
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
        Me.pnlLogo.TabIndex = 0
        Me.ttpUserProxy.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da PELTELOR Tecnologia")
        '
        'frmUserProxy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(342, 349)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserProxy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurar Proxy"
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtPorta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prbTesteNet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDominio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckbConexoesLocais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServidor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmdConfirmar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtPorta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prbTesteNet As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txtSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSenha As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUsuario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUsuario As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDominio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDominio As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckbConexoesLocais As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblPorta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtServidor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblServidor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ttpUserProxy As System.Windows.Forms.ToolTip
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
End Class
