<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInserirObservacao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInserirObservacao))
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.ttpAlertasMensagens = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundo2 = New System.Windows.Forms.Panel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pnlContainerDados = New DevExpress.XtraEditors.PanelControl()
        Me.pnlCampoOBS = New DevExpress.XtraEditors.PanelControl()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.PnlCustomizado = New DevExpress.XtraEditors.PanelControl()
        Me.cmbMsgPreDefinidas = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.optNao = New DevExpress.XtraEditors.CheckEdit()
        Me.optSim = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlRodapeBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.lblCaracteresRestantes = New System.Windows.Forms.Label()
        Me.pnlBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlDireito = New System.Windows.Forms.Panel()
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl()
        Me.lblVeiculo = New System.Windows.Forms.Label()
        Me.cmbVeiculo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCliente = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.bgwCarregaDados = New System.ComponentModel.BackgroundWorker()
        Me.pnlFundo.SuspendLayout()
        Me.pnlFundo2.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContainerDados.SuspendLayout()
        CType(Me.pnlCampoOBS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCampoOBS.SuspendLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlCustomizado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCustomizado.SuspendLayout()
        CType(Me.cmbMsgPreDefinidas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRodapeBotoesSalvarCancelar.SuspendLayout()
        Me.pnlBotoesSalvarCancelar.SuspendLayout()
        Me.pnlDireito.SuspendLayout()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(584, 30)
        Me.pnlTopo.TabIndex = 24
        '
        'ttpAlertasMensagens
        '
        Me.ttpAlertasMensagens.IsBalloon = True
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
        Me.pnlLogo.TabIndex = 25
        Me.ttpAlertasMensagens.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Contoso Sistemas")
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
        Me.pnlFundo.Size = New System.Drawing.Size(584, 311)
        Me.pnlFundo.TabIndex = 26
        '
        'pnlFundo2
        '
        Me.pnlFundo2.Controls.Add(Me.pnlBordaGrid)
        Me.pnlFundo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo2.Location = New System.Drawing.Point(0, 92)
        Me.pnlFundo2.Name = "pnlFundo2"
        Me.pnlFundo2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo2.Size = New System.Drawing.Size(584, 219)
        Me.pnlFundo2.TabIndex = 13
        '
        'pnlBordaGrid
        '
        Me.pnlBordaGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGrid.Controls.Add(Me.pnlContainerDados)
        Me.pnlBordaGrid.Controls.Add(Me.pnlRodapeBotoesSalvarCancelar)
        Me.pnlBordaGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGrid.Location = New System.Drawing.Point(4, 0)
        Me.pnlBordaGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGrid.Name = "pnlBordaGrid"
        Me.pnlBordaGrid.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlBordaGrid.Size = New System.Drawing.Size(576, 215)
        Me.pnlBordaGrid.TabIndex = 1
        '
        'pnlContainerDados
        '
        Me.pnlContainerDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlContainerDados.Controls.Add(Me.pnlCampoOBS)
        Me.pnlContainerDados.Controls.Add(Me.PnlCustomizado)
        Me.pnlContainerDados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainerDados.Location = New System.Drawing.Point(6, 6)
        Me.pnlContainerDados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlContainerDados.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlContainerDados.Name = "pnlContainerDados"
        Me.pnlContainerDados.Size = New System.Drawing.Size(564, 174)
        Me.pnlContainerDados.TabIndex = 0
        '
        'pnlCampoOBS
        '
        Me.pnlCampoOBS.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCampoOBS.Controls.Add(Me.txtObservacao)
        Me.pnlCampoOBS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCampoOBS.Location = New System.Drawing.Point(0, 68)
        Me.pnlCampoOBS.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlCampoOBS.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlCampoOBS.Name = "pnlCampoOBS"
        Me.pnlCampoOBS.Size = New System.Drawing.Size(564, 106)
        Me.pnlCampoOBS.TabIndex = 1
        '
        'txtObservacao
        '
        Me.txtObservacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObservacao.EnterMoveNextControl = True
        Me.txtObservacao.Location = New System.Drawing.Point(0, 0)
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtObservacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtObservacao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtObservacao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtObservacao.Properties.MaxLength = 150
        Me.txtObservacao.Size = New System.Drawing.Size(564, 106)
        Me.txtObservacao.TabIndex = 1
        '
        'PnlCustomizado
        '
        Me.PnlCustomizado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnlCustomizado.Controls.Add(Me.cmbMsgPreDefinidas)
        Me.PnlCustomizado.Controls.Add(Me.optNao)
        Me.PnlCustomizado.Controls.Add(Me.optSim)
        Me.PnlCustomizado.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlCustomizado.Location = New System.Drawing.Point(0, 0)
        Me.PnlCustomizado.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PnlCustomizado.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PnlCustomizado.Name = "PnlCustomizado"
        Me.PnlCustomizado.Size = New System.Drawing.Size(564, 68)
        Me.PnlCustomizado.TabIndex = 0
        Me.PnlCustomizado.Visible = False
        '
        'cmbMsgPreDefinidas
        '
        Me.cmbMsgPreDefinidas.EnterMoveNextControl = True
        Me.cmbMsgPreDefinidas.Location = New System.Drawing.Point(160, 8)
        Me.cmbMsgPreDefinidas.Name = "cmbMsgPreDefinidas"
        Me.cmbMsgPreDefinidas.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbMsgPreDefinidas.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbMsgPreDefinidas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbMsgPreDefinidas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMsgPreDefinidas.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbMsgPreDefinidas.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbMsgPreDefinidas.Properties.NullText = "-"
        Me.cmbMsgPreDefinidas.Size = New System.Drawing.Size(404, 22)
        Me.cmbMsgPreDefinidas.TabIndex = 63
        '
        'optNao
        '
        Me.optNao.EnterMoveNextControl = True
        Me.optNao.Location = New System.Drawing.Point(8, 40)
        Me.optNao.Name = "optNao"
        Me.optNao.Properties.Caption = "Texto Livre"
        Me.optNao.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optNao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.optNao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.optNao.Properties.RadioGroupIndex = 1
        Me.optNao.Size = New System.Drawing.Size(148, 19)
        Me.optNao.TabIndex = 61
        Me.optNao.TabStop = False
        '
        'optSim
        '
        Me.optSim.EditValue = True
        Me.optSim.EnterMoveNextControl = True
        Me.optSim.Location = New System.Drawing.Point(8, 10)
        Me.optSim.Name = "optSim"
        Me.optSim.Properties.Caption = "Mensagens Pré-Definidas"
        Me.optSim.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSim.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.optSim.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.optSim.Properties.RadioGroupIndex = 1
        Me.optSim.Size = New System.Drawing.Size(148, 19)
        Me.optSim.TabIndex = 60
        '
        'pnlRodapeBotoesSalvarCancelar
        '
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.lblCaracteresRestantes)
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.pnlBotoesSalvarCancelar)
        Me.pnlRodapeBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlRodapeBotoesSalvarCancelar.Location = New System.Drawing.Point(6, 180)
        Me.pnlRodapeBotoesSalvarCancelar.Name = "pnlRodapeBotoesSalvarCancelar"
        Me.pnlRodapeBotoesSalvarCancelar.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlRodapeBotoesSalvarCancelar.Size = New System.Drawing.Size(564, 29)
        Me.pnlRodapeBotoesSalvarCancelar.TabIndex = 1
        '
        'lblCaracteresRestantes
        '
        Me.lblCaracteresRestantes.AutoSize = True
        Me.lblCaracteresRestantes.Location = New System.Drawing.Point(0, 8)
        Me.lblCaracteresRestantes.Name = "lblCaracteresRestantes"
        Me.lblCaracteresRestantes.Size = New System.Drawing.Size(247, 13)
        Me.lblCaracteresRestantes.TabIndex = 9
        Me.lblCaracteresRestantes.Text = "Tamanho do Texto: 0 Caracteres (150 Restantes)"
        Me.lblCaracteresRestantes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBotoesSalvarCancelar
        '
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdCancelar)
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdSalvar)
        Me.pnlBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBotoesSalvarCancelar.Location = New System.Drawing.Point(416, 5)
        Me.pnlBotoesSalvarCancelar.Name = "pnlBotoesSalvarCancelar"
        Me.pnlBotoesSalvarCancelar.Size = New System.Drawing.Size(148, 24)
        Me.pnlBotoesSalvarCancelar.TabIndex = 8
        '
        'cmdCancelar
        '
        Me.cmdCancelar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdCancelar.ImageOptions.Image = My.Resources.Resources.Cancelar
        Me.cmdCancelar.Location = New System.Drawing.Point(76, 0)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(72, 24)
        Me.cmdCancelar.TabIndex = 2
        Me.cmdCancelar.Text = "Fechar"
        Me.cmdCancelar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.cmdCancelar.ToolTipTitle = "Cancelar"
        '
        'cmdSalvar
        '
        Me.cmdSalvar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSalvar.ImageOptions.Image = My.Resources.Resources.Enviar
        Me.cmdSalvar.Location = New System.Drawing.Point(0, 0)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(72, 24)
        Me.cmdSalvar.TabIndex = 1
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.cmdSalvar.ToolTipTitle = "Salvar"
        '
        'pnlDireito
        '
        Me.pnlDireito.Controls.Add(Me.pnlFiltro)
        Me.pnlDireito.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDireito.Location = New System.Drawing.Point(0, 32)
        Me.pnlDireito.Name = "pnlDireito"
        Me.pnlDireito.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlDireito.Size = New System.Drawing.Size(584, 60)
        Me.pnlDireito.TabIndex = 12
        '
        'pnlFiltro
        '
        Me.pnlFiltro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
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
        'bgwCarregaDados
        '
        '
        'frmInserirObservacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 341)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmInserirObservacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inserir Observação no Veículo para o Grid"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlFundo2.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContainerDados.ResumeLayout(False)
        CType(Me.pnlCampoOBS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCampoOBS.ResumeLayout(False)
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlCustomizado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCustomizado.ResumeLayout(False)
        CType(Me.cmbMsgPreDefinidas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRodapeBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlRodapeBotoesSalvarCancelar.PerformLayout()
        Me.pnlBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlDireito.ResumeLayout(False)
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents ttpAlertasMensagens As System.Windows.Forms.ToolTip
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo2 As System.Windows.Forms.Panel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDireito As System.Windows.Forms.Panel
    Public WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblVeiculo As System.Windows.Forms.Label
    Public WithEvents cmbVeiculo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents cmbCliente As DevExpress.XtraEditors.GridLookUpEdit
    Public WithEvents pnlBotoes As System.Windows.Forms.Panel
    Friend WithEvents pnlRodapeBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents pnlBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSalvar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents pnlContainerDados As DevExpress.XtraEditors.PanelControl
    Public WithEvents pnlCampoOBS As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtObservacao As DevExpress.XtraEditors.MemoEdit
    Public WithEvents PnlCustomizado As DevExpress.XtraEditors.PanelControl
    Public WithEvents cmbMsgPreDefinidas As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents optNao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSim As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblCaracteresRestantes As System.Windows.Forms.Label
    Friend WithEvents bgwCarregaDados As System.ComponentModel.BackgroundWorker
End Class
