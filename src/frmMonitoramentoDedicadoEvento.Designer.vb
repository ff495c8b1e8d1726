<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonitoramentoDedicadoEvento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonitoramentoDedicadoEvento))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundo2 = New System.Windows.Forms.Panel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBordaGridVeiculo = New DevExpress.XtraEditors.PanelControl()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.speTempoPerdaComunicacao = New DevExpress.XtraEditors.SpinEdit()
        Me.speRaio = New DevExpress.XtraEditors.SpinEdit()
        Me.tsPerdaComunicacao = New DevExpress.XtraEditors.ToggleSwitch()
        Me.tsComunicacaoReestabelecida = New DevExpress.XtraEditors.ToggleSwitch()
        Me.tsDivisaUF = New DevExpress.XtraEditors.ToggleSwitch()
        Me.tsSaidaAncora = New DevExpress.XtraEditors.ToggleSwitch()
        Me.tsStatusIgnicao = New DevExpress.XtraEditors.ToggleSwitch()
        Me.lblExibePOI = New DevExpress.XtraEditors.LabelControl()
        Me.lblTocarSons = New DevExpress.XtraEditors.LabelControl()
        Me.lblLembreteMensagem = New DevExpress.XtraEditors.LabelControl()
        Me.lblLembreteAlerta = New DevExpress.XtraEditors.LabelControl()
        Me.lblAtualizacaoAutomatica = New DevExpress.XtraEditors.LabelControl()
        Me.pnlRodapeBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.cmdExcluir = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEnviar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.tstDesbloquearVeiculo = New DevExpress.XtraEditors.ToggleSwitch()
        Me.tstBloquearVeiculo = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.tedHoraBloqueio = New DevExpress.XtraEditors.TimeEdit()
        Me.tedHoraDesbloqueio = New DevExpress.XtraEditors.TimeEdit()
        Me.pnlFundo.SuspendLayout()
        Me.pnlFundo2.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridVeiculo.SuspendLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.speTempoPerdaComunicacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.speRaio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsPerdaComunicacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsComunicacaoReestabelecida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsDivisaUF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsSaidaAncora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsStatusIgnicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRodapeBotoesSalvarCancelar.SuspendLayout()
        Me.pnlBotoesSalvarCancelar.SuspendLayout()
        CType(Me.tstDesbloquearVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tstBloquearVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tedHoraBloqueio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tedHoraDesbloqueio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlLogo.TabIndex = 47
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlFundo2)
        Me.pnlFundo.Controls.Add(Me.pnlBotoes)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Size = New System.Drawing.Size(372, 462)
        Me.pnlFundo.TabIndex = 46
        '
        'pnlFundo2
        '
        Me.pnlFundo2.Controls.Add(Me.pnlBordaGrid)
        Me.pnlFundo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo2.Location = New System.Drawing.Point(0, 32)
        Me.pnlFundo2.Name = "pnlFundo2"
        Me.pnlFundo2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo2.Size = New System.Drawing.Size(372, 430)
        Me.pnlFundo2.TabIndex = 1
        '
        'pnlBordaGrid
        '
        Me.pnlBordaGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGrid.Controls.Add(Me.pnlBordaGridVeiculo)
        Me.pnlBordaGrid.Controls.Add(Me.pnlRodapeBotoesSalvarCancelar)
        Me.pnlBordaGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGrid.Location = New System.Drawing.Point(4, 0)
        Me.pnlBordaGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGrid.Name = "pnlBordaGrid"
        Me.pnlBordaGrid.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlBordaGrid.Size = New System.Drawing.Size(364, 426)
        Me.pnlBordaGrid.TabIndex = 0
        '
        'pnlBordaGridVeiculo
        '
        Me.pnlBordaGridVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridVeiculo.Controls.Add(Me.tedHoraDesbloqueio)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.tedHoraBloqueio)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.tstDesbloquearVeiculo)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.tstBloquearVeiculo)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.LabelControl1)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.LabelControl2)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.txtObservacao)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.speTempoPerdaComunicacao)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.speRaio)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.tsPerdaComunicacao)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.tsComunicacaoReestabelecida)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.tsDivisaUF)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.tsSaidaAncora)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.tsStatusIgnicao)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.lblExibePOI)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.lblTocarSons)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.lblLembreteMensagem)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.lblLembreteAlerta)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.lblAtualizacaoAutomatica)
        Me.pnlBordaGridVeiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridVeiculo.Location = New System.Drawing.Point(6, 6)
        Me.pnlBordaGridVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridVeiculo.Name = "pnlBordaGridVeiculo"
        Me.pnlBordaGridVeiculo.Size = New System.Drawing.Size(352, 385)
        Me.pnlBordaGridVeiculo.TabIndex = 0
        '
        'txtObservacao
        '
        Me.txtObservacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObservacao.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtObservacao.Location = New System.Drawing.Point(8, 240)
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtObservacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtObservacao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtObservacao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtObservacao.Size = New System.Drawing.Size(336, 132)
        Me.txtObservacao.TabIndex = 11
        '
        'speTempoPerdaComunicacao
        '
        Me.speTempoPerdaComunicacao.EditValue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.speTempoPerdaComunicacao.Enabled = False
        Me.speTempoPerdaComunicacao.EnterMoveNextControl = True
        Me.speTempoPerdaComunicacao.Location = New System.Drawing.Point(252, 141)
        Me.speTempoPerdaComunicacao.Name = "speTempoPerdaComunicacao"
        Me.speTempoPerdaComunicacao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.speTempoPerdaComunicacao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.speTempoPerdaComunicacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.speTempoPerdaComunicacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.speTempoPerdaComunicacao.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.speTempoPerdaComunicacao.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.speTempoPerdaComunicacao.Properties.IsFloatValue = False
        Me.speTempoPerdaComunicacao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.speTempoPerdaComunicacao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.speTempoPerdaComunicacao.Properties.Mask.EditMask = "N00"
        Me.speTempoPerdaComunicacao.Properties.MaxValue = New Decimal(New Integer() {2160, 0, 0, 0})
        Me.speTempoPerdaComunicacao.Properties.MinValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.speTempoPerdaComunicacao.Size = New System.Drawing.Size(60, 22)
        Me.speTempoPerdaComunicacao.TabIndex = 6
        '
        'speRaio
        '
        Me.speRaio.EditValue = New Decimal(New Integer() {200, 0, 0, 0})
        Me.speRaio.Enabled = False
        Me.speRaio.EnterMoveNextControl = True
        Me.speRaio.Location = New System.Drawing.Point(252, 45)
        Me.speRaio.Name = "speRaio"
        Me.speRaio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.speRaio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.speRaio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.speRaio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.speRaio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.speRaio.Properties.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.speRaio.Properties.IsFloatValue = False
        Me.speRaio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.speRaio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.speRaio.Properties.Mask.EditMask = "N00"
        Me.speRaio.Properties.MaxValue = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.speRaio.Properties.MinValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.speRaio.Size = New System.Drawing.Size(60, 22)
        Me.speRaio.TabIndex = 2
        '
        'tsPerdaComunicacao
        '
        Me.tsPerdaComunicacao.Location = New System.Drawing.Point(176, 140)
        Me.tsPerdaComunicacao.Name = "tsPerdaComunicacao"
        Me.tsPerdaComunicacao.Properties.AllowFocused = False
        Me.tsPerdaComunicacao.Properties.AutoWidth = True
        Me.tsPerdaComunicacao.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsPerdaComunicacao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsPerdaComunicacao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsPerdaComunicacao.Properties.OffText = " Não"
        Me.tsPerdaComunicacao.Properties.OnText = " Sim"
        Me.tsPerdaComunicacao.Properties.ShowText = False
        Me.tsPerdaComunicacao.Size = New System.Drawing.Size(70, 24)
        Me.tsPerdaComunicacao.TabIndex = 5
        '
        'tsComunicacaoReestabelecida
        '
        Me.tsComunicacaoReestabelecida.Location = New System.Drawing.Point(176, 108)
        Me.tsComunicacaoReestabelecida.Name = "tsComunicacaoReestabelecida"
        Me.tsComunicacaoReestabelecida.Properties.AllowFocused = False
        Me.tsComunicacaoReestabelecida.Properties.AutoWidth = True
        Me.tsComunicacaoReestabelecida.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsComunicacaoReestabelecida.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsComunicacaoReestabelecida.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsComunicacaoReestabelecida.Properties.OffText = " Não"
        Me.tsComunicacaoReestabelecida.Properties.OnText = " Sim"
        Me.tsComunicacaoReestabelecida.Properties.ShowText = False
        Me.tsComunicacaoReestabelecida.Size = New System.Drawing.Size(70, 24)
        Me.tsComunicacaoReestabelecida.TabIndex = 4
        '
        'tsDivisaUF
        '
        Me.tsDivisaUF.Location = New System.Drawing.Point(176, 76)
        Me.tsDivisaUF.Name = "tsDivisaUF"
        Me.tsDivisaUF.Properties.AllowFocused = False
        Me.tsDivisaUF.Properties.AutoWidth = True
        Me.tsDivisaUF.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsDivisaUF.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsDivisaUF.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsDivisaUF.Properties.OffText = " Não"
        Me.tsDivisaUF.Properties.OnText = " Sim"
        Me.tsDivisaUF.Properties.ShowText = False
        Me.tsDivisaUF.Size = New System.Drawing.Size(70, 24)
        Me.tsDivisaUF.TabIndex = 3
        '
        'tsSaidaAncora
        '
        Me.tsSaidaAncora.Location = New System.Drawing.Point(176, 44)
        Me.tsSaidaAncora.Name = "tsSaidaAncora"
        Me.tsSaidaAncora.Properties.AllowFocused = False
        Me.tsSaidaAncora.Properties.AutoWidth = True
        Me.tsSaidaAncora.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsSaidaAncora.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsSaidaAncora.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsSaidaAncora.Properties.OffText = " Não"
        Me.tsSaidaAncora.Properties.OnText = " Sim"
        Me.tsSaidaAncora.Properties.ShowText = False
        Me.tsSaidaAncora.Size = New System.Drawing.Size(70, 24)
        Me.tsSaidaAncora.TabIndex = 1
        '
        'tsStatusIgnicao
        '
        Me.tsStatusIgnicao.Location = New System.Drawing.Point(176, 12)
        Me.tsStatusIgnicao.Name = "tsStatusIgnicao"
        Me.tsStatusIgnicao.Properties.AllowFocused = False
        Me.tsStatusIgnicao.Properties.AutoWidth = True
        Me.tsStatusIgnicao.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsStatusIgnicao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tsStatusIgnicao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tsStatusIgnicao.Properties.OffText = " Não"
        Me.tsStatusIgnicao.Properties.OnText = " Sim"
        Me.tsStatusIgnicao.Properties.ShowText = False
        Me.tsStatusIgnicao.Size = New System.Drawing.Size(70, 24)
        Me.tsStatusIgnicao.TabIndex = 0
        '
        'lblExibePOI
        '
        Me.lblExibePOI.Location = New System.Drawing.Point(12, 146)
        Me.lblExibePOI.Name = "lblExibePOI"
        Me.lblExibePOI.Size = New System.Drawing.Size(327, 13)
        Me.lblExibePOI.TabIndex = 18
        Me.lblExibePOI.Text = "Perda de Comunicação                                                                  min."
        '
        'lblTocarSons
        '
        Me.lblTocarSons.Location = New System.Drawing.Point(12, 114)
        Me.lblTocarSons.Name = "lblTocarSons"
        Me.lblTocarSons.Size = New System.Drawing.Size(139, 13)
        Me.lblTocarSons.TabIndex = 17
        Me.lblTocarSons.Text = "Comunicação Reestabelecida"
        '
        'lblLembreteMensagem
        '
        Me.lblLembreteMensagem.Location = New System.Drawing.Point(12, 82)
        Me.lblLembreteMensagem.Name = "lblLembreteMensagem"
        Me.lblLembreteMensagem.Size = New System.Drawing.Size(59, 13)
        Me.lblLembreteMensagem.TabIndex = 15
        Me.lblLembreteMensagem.Text = "Divisa de UF"
        '
        'lblLembreteAlerta
        '
        Me.lblLembreteAlerta.Location = New System.Drawing.Point(12, 50)
        Me.lblLembreteAlerta.Name = "lblLembreteAlerta"
        Me.lblLembreteAlerta.Size = New System.Drawing.Size(328, 13)
        Me.lblLembreteAlerta.TabIndex = 12
        Me.lblLembreteAlerta.Text = "Saída de Cerca Âncora                                                                  mts."
        '
        'lblAtualizacaoAutomatica
        '
        Me.lblAtualizacaoAutomatica.Location = New System.Drawing.Point(12, 18)
        Me.lblAtualizacaoAutomatica.Name = "lblAtualizacaoAutomatica"
        Me.lblAtualizacaoAutomatica.Size = New System.Drawing.Size(148, 13)
        Me.lblAtualizacaoAutomatica.TabIndex = 10
        Me.lblAtualizacaoAutomatica.Text = "Alteração de Status da Ignição"
        '
        'pnlRodapeBotoesSalvarCancelar
        '
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.cmdExcluir)
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.pnlBotoesSalvarCancelar)
        Me.pnlRodapeBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlRodapeBotoesSalvarCancelar.Location = New System.Drawing.Point(6, 391)
        Me.pnlRodapeBotoesSalvarCancelar.Name = "pnlRodapeBotoesSalvarCancelar"
        Me.pnlRodapeBotoesSalvarCancelar.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlRodapeBotoesSalvarCancelar.Size = New System.Drawing.Size(352, 29)
        Me.pnlRodapeBotoesSalvarCancelar.TabIndex = 2
        '
        'cmdExcluir
        '
        Me.cmdExcluir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExcluir.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdExcluir.ImageOptions.Image = CType(resources.GetObject("cmdExcluir.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExcluir.Location = New System.Drawing.Point(0, 5)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(72, 24)
        Me.cmdExcluir.TabIndex = 0
        Me.cmdExcluir.Text = "Excluir"
        Me.cmdExcluir.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.cmdExcluir.ToolTipTitle = "Excluir"
        '
        'pnlBotoesSalvarCancelar
        '
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdCancelar)
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdEnviar)
        Me.pnlBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBotoesSalvarCancelar.Location = New System.Drawing.Point(204, 5)
        Me.pnlBotoesSalvarCancelar.Name = "pnlBotoesSalvarCancelar"
        Me.pnlBotoesSalvarCancelar.Size = New System.Drawing.Size(148, 24)
        Me.pnlBotoesSalvarCancelar.TabIndex = 1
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
        Me.cmdCancelar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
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
        Me.cmdEnviar.Text = "Salvar"
        Me.cmdEnviar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.cmdEnviar.ToolTipTitle = "Salvar"
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 0)
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Size = New System.Drawing.Size(372, 32)
        Me.pnlBotoes.TabIndex = 1
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(372, 30)
        Me.pnlTopo.TabIndex = 45
        '
        'tstDesbloquearVeiculo
        '
        Me.tstDesbloquearVeiculo.Location = New System.Drawing.Point(176, 204)
        Me.tstDesbloquearVeiculo.Name = "tstDesbloquearVeiculo"
        Me.tstDesbloquearVeiculo.Properties.AllowFocused = False
        Me.tstDesbloquearVeiculo.Properties.AutoWidth = True
        Me.tstDesbloquearVeiculo.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tstDesbloquearVeiculo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tstDesbloquearVeiculo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tstDesbloquearVeiculo.Properties.OffText = " Não"
        Me.tstDesbloquearVeiculo.Properties.OnText = " Sim"
        Me.tstDesbloquearVeiculo.Properties.ShowText = False
        Me.tstDesbloquearVeiculo.Size = New System.Drawing.Size(70, 24)
        Me.tstDesbloquearVeiculo.TabIndex = 9
        '
        'tstBloquearVeiculo
        '
        Me.tstBloquearVeiculo.Location = New System.Drawing.Point(176, 172)
        Me.tstBloquearVeiculo.Name = "tstBloquearVeiculo"
        Me.tstBloquearVeiculo.Properties.AllowFocused = False
        Me.tstBloquearVeiculo.Properties.AutoWidth = True
        Me.tstBloquearVeiculo.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tstBloquearVeiculo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tstBloquearVeiculo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tstBloquearVeiculo.Properties.OffText = " Não"
        Me.tstBloquearVeiculo.Properties.OnText = " Sim"
        Me.tstBloquearVeiculo.Properties.ShowText = False
        Me.tstBloquearVeiculo.Size = New System.Drawing.Size(70, 24)
        Me.tstBloquearVeiculo.TabIndex = 7
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 210)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(96, 13)
        Me.LabelControl1.TabIndex = 22
        Me.LabelControl1.Text = "Desbloquear Veículo"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 178)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl2.TabIndex = 21
        Me.LabelControl2.Text = "Bloquear Veículo"
        '
        'tedHoraBloqueio
        '
        Me.tedHoraBloqueio.EditValue = New Date(2015, 4, 24, 0, 0, 0, 0)
        Me.tedHoraBloqueio.Location = New System.Drawing.Point(252, 173)
        Me.tedHoraBloqueio.Name = "tedHoraBloqueio"
        Me.tedHoraBloqueio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tedHoraBloqueio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.tedHoraBloqueio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.tedHoraBloqueio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tedHoraBloqueio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tedHoraBloqueio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tedHoraBloqueio.Size = New System.Drawing.Size(77, 22)
        Me.tedHoraBloqueio.TabIndex = 8
        '
        'tedHoraDesbloqueio
        '
        Me.tedHoraDesbloqueio.EditValue = New Date(2015, 4, 24, 0, 0, 0, 0)
        Me.tedHoraDesbloqueio.Location = New System.Drawing.Point(252, 205)
        Me.tedHoraDesbloqueio.Name = "tedHoraDesbloqueio"
        Me.tedHoraDesbloqueio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tedHoraDesbloqueio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.tedHoraDesbloqueio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.tedHoraDesbloqueio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tedHoraDesbloqueio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tedHoraDesbloqueio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tedHoraDesbloqueio.Size = New System.Drawing.Size(77, 22)
        Me.tedHoraDesbloqueio.TabIndex = 10
        '
        'frmMonitoramentoDedicado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(372, 492)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMonitoramentoDedicado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Monitoramento Dedicado"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlFundo2.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridVeiculo.ResumeLayout(False)
        Me.pnlBordaGridVeiculo.PerformLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.speTempoPerdaComunicacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.speRaio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsPerdaComunicacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsComunicacaoReestabelecida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsDivisaUF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsSaidaAncora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsStatusIgnicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRodapeBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlBotoesSalvarCancelar.ResumeLayout(False)
        CType(Me.tstDesbloquearVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tstBloquearVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tedHoraBloqueio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tedHoraDesbloqueio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo2 As System.Windows.Forms.Panel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBordaGridVeiculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlRodapeBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents cmdExcluir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEnviar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents pnlBotoes As System.Windows.Forms.Panel
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents lblExibePOI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTocarSons As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLembreteMensagem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLembreteAlerta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tsPerdaComunicacao As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents tsComunicacaoReestabelecida As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents tsDivisaUF As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents tsSaidaAncora As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents tsStatusIgnicao As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents lblAtualizacaoAutomatica As DevExpress.XtraEditors.LabelControl
    Friend WithEvents speRaio As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents speTempoPerdaComunicacao As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtObservacao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents tstDesbloquearVeiculo As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents tstBloquearVeiculo As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tedHoraDesbloqueio As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents tedHoraBloqueio As DevExpress.XtraEditors.TimeEdit
End Class
