<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnvioMensagem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEnvioMensagem))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundo2 = New System.Windows.Forms.Panel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pnlMensagem = New DevExpress.XtraEditors.PanelControl()
        Me.txtMensagem = New DevExpress.XtraEditors.MemoEdit()
        Me.pnlRodapeBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.pnlBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEnviar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCaracteresRestantes = New System.Windows.Forms.Label()
        Me.pnlDireito = New System.Windows.Forms.Panel()
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl()
        Me.lblFormaEnvio = New System.Windows.Forms.Label()
        Me.cmbFormaEnvio = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblVeiculo = New System.Windows.Forms.Label()
        Me.cmbVeiculo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.ttpAlertasMensagens = New System.Windows.Forms.ToolTip(Me.components)
        Me.bgwCarregaDados = New System.ComponentModel.BackgroundWorker()
        Me.pnlFundo.SuspendLayout()
        Me.pnlFundo2.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.pnlMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMensagem.SuspendLayout()
        CType(Me.txtMensagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRodapeBotoesSalvarCancelar.SuspendLayout()
        Me.pnlBotoesSalvarCancelar.SuspendLayout()
        Me.pnlDireito.SuspendLayout()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.cmbFormaEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlLogo.TabIndex = 35
        Me.ttpAlertasMensagens.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da PELTELOR Tecnologia")
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlFundo2)
        Me.pnlFundo.Controls.Add(Me.pnlDireito)
        Me.pnlFundo.Controls.Add(Me.pnlBotoes)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Size = New System.Drawing.Size(584, 231)
        Me.pnlFundo.TabIndex = 34
        '
        'pnlFundo2
        '
        Me.pnlFundo2.Controls.Add(Me.pnlBordaGrid)
        Me.pnlFundo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo2.Location = New System.Drawing.Point(0, 92)
        Me.pnlFundo2.Name = "pnlFundo2"
        Me.pnlFundo2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo2.Size = New System.Drawing.Size(584, 139)
        Me.pnlFundo2.TabIndex = 1
        '
        'pnlBordaGrid
        '
        Me.pnlBordaGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGrid.Controls.Add(Me.pnlMensagem)
        Me.pnlBordaGrid.Controls.Add(Me.pnlRodapeBotoesSalvarCancelar)
        Me.pnlBordaGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGrid.Location = New System.Drawing.Point(4, 0)
        Me.pnlBordaGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGrid.Name = "pnlBordaGrid"
        Me.pnlBordaGrid.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlBordaGrid.Size = New System.Drawing.Size(576, 135)
        Me.pnlBordaGrid.TabIndex = 0
        '
        'pnlMensagem
        '
        Me.pnlMensagem.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMensagem.Controls.Add(Me.txtMensagem)
        Me.pnlMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMensagem.Location = New System.Drawing.Point(6, 6)
        Me.pnlMensagem.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlMensagem.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlMensagem.Name = "pnlMensagem"
        Me.pnlMensagem.Size = New System.Drawing.Size(564, 94)
        Me.pnlMensagem.TabIndex = 0
        '
        'txtMensagem
        '
        Me.txtMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMensagem.Location = New System.Drawing.Point(0, 0)
        Me.txtMensagem.Name = "txtMensagem"
        Me.txtMensagem.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtMensagem.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtMensagem.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtMensagem.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMensagem.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtMensagem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtMensagem.Properties.MaxLength = 100
        Me.txtMensagem.Size = New System.Drawing.Size(564, 94)
        Me.txtMensagem.TabIndex = 0
        '
        'pnlRodapeBotoesSalvarCancelar
        '
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.pnlBotoesSalvarCancelar)
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.lblCaracteresRestantes)
        Me.pnlRodapeBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlRodapeBotoesSalvarCancelar.Location = New System.Drawing.Point(6, 100)
        Me.pnlRodapeBotoesSalvarCancelar.Name = "pnlRodapeBotoesSalvarCancelar"
        Me.pnlRodapeBotoesSalvarCancelar.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlRodapeBotoesSalvarCancelar.Size = New System.Drawing.Size(564, 29)
        Me.pnlRodapeBotoesSalvarCancelar.TabIndex = 1
        '
        'pnlBotoesSalvarCancelar
        '
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdCancelar)
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdEnviar)
        Me.pnlBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBotoesSalvarCancelar.Location = New System.Drawing.Point(416, 5)
        Me.pnlBotoesSalvarCancelar.Name = "pnlBotoesSalvarCancelar"
        Me.pnlBotoesSalvarCancelar.Size = New System.Drawing.Size(148, 24)
        Me.pnlBotoesSalvarCancelar.TabIndex = 0
        '
        'cmdCancelar
        '
        Me.cmdCancelar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancelar.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdCancelar.Location = New System.Drawing.Point(76, 0)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(72, 24)
        Me.cmdCancelar.TabIndex = 1
        Me.cmdCancelar.Text = "Fechar"
        Me.cmdCancelar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdCancelar.ToolTipTitle = "Cancelar"
        '
        'cmdEnviar
        '
        Me.cmdEnviar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdEnviar.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.cmdEnviar.Location = New System.Drawing.Point(0, 0)
        Me.cmdEnviar.Name = "cmdEnviar"
        Me.cmdEnviar.Size = New System.Drawing.Size(72, 24)
        Me.cmdEnviar.TabIndex = 0
        Me.cmdEnviar.Text = "Enviar"
        Me.cmdEnviar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdEnviar.ToolTipTitle = "Salvar"
        '
        'lblCaracteresRestantes
        '
        Me.lblCaracteresRestantes.AutoSize = True
        Me.lblCaracteresRestantes.Location = New System.Drawing.Point(0, 8)
        Me.lblCaracteresRestantes.Name = "lblCaracteresRestantes"
        Me.lblCaracteresRestantes.Size = New System.Drawing.Size(270, 13)
        Me.lblCaracteresRestantes.TabIndex = 1
        Me.lblCaracteresRestantes.Text = "Tamanho da Mensagem: 0 Caracteres (100 Restantes)"
        Me.lblCaracteresRestantes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDireito
        '
        Me.pnlDireito.Controls.Add(Me.pnlFiltro)
        Me.pnlDireito.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDireito.Location = New System.Drawing.Point(0, 32)
        Me.pnlDireito.Name = "pnlDireito"
        Me.pnlDireito.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlDireito.Size = New System.Drawing.Size(584, 60)
        Me.pnlDireito.TabIndex = 0
        '
        'pnlFiltro
        '
        Me.pnlFiltro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFiltro.Controls.Add(Me.lblFormaEnvio)
        Me.pnlFiltro.Controls.Add(Me.cmbFormaEnvio)
        Me.pnlFiltro.Controls.Add(Me.lblVeiculo)
        Me.pnlFiltro.Controls.Add(Me.cmbVeiculo)
        Me.pnlFiltro.Controls.Add(Me.lblCliente)
        Me.pnlFiltro.Controls.Add(Me.cmbCliente)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFiltro.Location = New System.Drawing.Point(4, 0)
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(576, 56)
        Me.pnlFiltro.TabIndex = 0
        '
        'lblFormaEnvio
        '
        Me.lblFormaEnvio.Location = New System.Drawing.Point(428, 8)
        Me.lblFormaEnvio.Name = "lblFormaEnvio"
        Me.lblFormaEnvio.Size = New System.Drawing.Size(96, 14)
        Me.lblFormaEnvio.TabIndex = 93
        Me.lblFormaEnvio.Text = "Forma de Envio"
        Me.lblFormaEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFormaEnvio.Visible = False
        '
        'cmbFormaEnvio
        '
        Me.cmbFormaEnvio.EnterMoveNextControl = True
        Me.cmbFormaEnvio.Location = New System.Drawing.Point(428, 28)
        Me.cmbFormaEnvio.Name = "cmbFormaEnvio"
        Me.cmbFormaEnvio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbFormaEnvio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbFormaEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbFormaEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFormaEnvio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbFormaEnvio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbFormaEnvio.Properties.NullText = "-"
        Me.cmbFormaEnvio.Size = New System.Drawing.Size(132, 22)
        Me.cmbFormaEnvio.TabIndex = 2
        Me.cmbFormaEnvio.Visible = False
        '
        'lblVeiculo
        '
        Me.lblVeiculo.Location = New System.Drawing.Point(284, 8)
        Me.lblVeiculo.Name = "lblVeiculo"
        Me.lblVeiculo.Size = New System.Drawing.Size(100, 14)
        Me.lblVeiculo.TabIndex = 84
        Me.lblVeiculo.Text = "Veículo"
        Me.lblVeiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbVeiculo
        '
        Me.cmbVeiculo.EnterMoveNextControl = True
        Me.cmbVeiculo.Location = New System.Drawing.Point(284, 28)
        Me.cmbVeiculo.Name = "cmbVeiculo"
        Me.cmbVeiculo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbVeiculo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbVeiculo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbVeiculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVeiculo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbVeiculo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbVeiculo.Properties.NullText = "-"
        Me.cmbVeiculo.Size = New System.Drawing.Size(132, 22)
        Me.cmbVeiculo.TabIndex = 1
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(8, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(100, 14)
        Me.lblCliente.TabIndex = 78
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
        Me.cmbCliente.Size = New System.Drawing.Size(264, 22)
        Me.cmbCliente.TabIndex = 0
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 0)
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Size = New System.Drawing.Size(584, 32)
        Me.pnlBotoes.TabIndex = 1
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(584, 30)
        Me.pnlTopo.TabIndex = 33
        '
        'ttpAlertasMensagens
        '
        Me.ttpAlertasMensagens.IsBalloon = True
        '
        'bgwCarregaDados
        '
        '
        'frmEnvioMensagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 261)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmEnvioMensagem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enviar Mensagens"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlFundo2.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.pnlMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMensagem.ResumeLayout(False)
        CType(Me.txtMensagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRodapeBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlRodapeBotoesSalvarCancelar.PerformLayout()
        Me.pnlBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlDireito.ResumeLayout(False)
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.cmbFormaEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents ttpAlertasMensagens As System.Windows.Forms.ToolTip
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo2 As System.Windows.Forms.Panel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlRodapeBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents pnlBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEnviar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlDireito As System.Windows.Forms.Panel
    Public WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblFormaEnvio As System.Windows.Forms.Label
    Public WithEvents cmbFormaEnvio As DevExpress.XtraEditors.GridLookUpEdit
    Public WithEvents lblVeiculo As System.Windows.Forms.Label
    Public WithEvents cmbVeiculo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Public WithEvents pnlBotoes As System.Windows.Forms.Panel
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents pnlMensagem As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMensagem As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblCaracteresRestantes As System.Windows.Forms.Label
    Friend WithEvents bgwCarregaDados As System.ComponentModel.BackgroundWorker
End Class
