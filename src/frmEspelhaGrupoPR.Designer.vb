<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEspelhaGrupoPR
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEspelhaGrupoPR))
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundo2 = New System.Windows.Forms.Panel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBordaGridVeiculo = New DevExpress.XtraEditors.PanelControl()
        Me.txtDescricao = New DevExpress.XtraEditors.MemoEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblGrupo = New System.Windows.Forms.Label()
        Me.cmbGrupo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.pnlRodapeBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.pnlBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEnviar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo.SuspendLayout()
        Me.pnlFundo2.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridVeiculo.SuspendLayout()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRodapeBotoesSalvarCancelar.SuspendLayout()
        Me.pnlBotoesSalvarCancelar.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlFundo2)
        Me.pnlFundo.Controls.Add(Me.pnlBotoes)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Size = New System.Drawing.Size(302, 253)
        Me.pnlFundo.TabIndex = 43
        '
        'pnlFundo2
        '
        Me.pnlFundo2.Controls.Add(Me.pnlBordaGrid)
        Me.pnlFundo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo2.Location = New System.Drawing.Point(0, 32)
        Me.pnlFundo2.Name = "pnlFundo2"
        Me.pnlFundo2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo2.Size = New System.Drawing.Size(302, 221)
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
        Me.pnlBordaGrid.Size = New System.Drawing.Size(294, 217)
        Me.pnlBordaGrid.TabIndex = 0
        '
        'pnlBordaGridVeiculo
        '
        Me.pnlBordaGridVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridVeiculo.Controls.Add(Me.txtDescricao)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.Label1)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.lblGrupo)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.cmbGrupo)
        Me.pnlBordaGridVeiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridVeiculo.Location = New System.Drawing.Point(6, 6)
        Me.pnlBordaGridVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridVeiculo.Name = "pnlBordaGridVeiculo"
        Me.pnlBordaGridVeiculo.Size = New System.Drawing.Size(282, 176)
        Me.pnlBordaGridVeiculo.TabIndex = 0
        '
        'txtDescricao
        '
        Me.txtDescricao.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtDescricao.Location = New System.Drawing.Point(8, 76)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtDescricao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDescricao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtDescricao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtDescricao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtDescricao.Properties.ReadOnly = True
        Me.txtDescricao.Size = New System.Drawing.Size(264, 90)
        Me.txtDescricao.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Descrição"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGrupo
        '
        Me.lblGrupo.Location = New System.Drawing.Point(8, 8)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(168, 14)
        Me.lblGrupo.TabIndex = 0
        Me.lblGrupo.Text = "Grupo de Pronta Resposta"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbGrupo
        '
        Me.cmbGrupo.EnterMoveNextControl = True
        Me.cmbGrupo.Location = New System.Drawing.Point(8, 28)
        Me.cmbGrupo.Name = "cmbGrupo"
        Me.cmbGrupo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbGrupo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbGrupo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGrupo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbGrupo.Properties.NullText = "-"
        Me.cmbGrupo.Size = New System.Drawing.Size(264, 22)
        Me.cmbGrupo.TabIndex = 1
        '
        'pnlRodapeBotoesSalvarCancelar
        '
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.pnlBotoesSalvarCancelar)
        Me.pnlRodapeBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlRodapeBotoesSalvarCancelar.Location = New System.Drawing.Point(6, 182)
        Me.pnlRodapeBotoesSalvarCancelar.Name = "pnlRodapeBotoesSalvarCancelar"
        Me.pnlRodapeBotoesSalvarCancelar.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlRodapeBotoesSalvarCancelar.Size = New System.Drawing.Size(282, 29)
        Me.pnlRodapeBotoesSalvarCancelar.TabIndex = 2
        '
        'pnlBotoesSalvarCancelar
        '
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdCancelar)
        Me.pnlBotoesSalvarCancelar.Controls.Add(Me.cmdEnviar)
        Me.pnlBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBotoesSalvarCancelar.Location = New System.Drawing.Point(134, 5)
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
        Me.pnlBotoes.Size = New System.Drawing.Size(302, 32)
        Me.pnlBotoes.TabIndex = 1
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(302, 30)
        Me.pnlTopo.TabIndex = 42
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
        Me.pnlLogo.TabIndex = 44
        '
        'frmEspelhaGrupoPR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(302, 283)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEspelhaGrupoPR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Espelhar para Pronta Resposta"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlFundo2.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridVeiculo.ResumeLayout(False)
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRodapeBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlBotoesSalvarCancelar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo2 As System.Windows.Forms.Panel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBordaGridVeiculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents cmbGrupo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents pnlRodapeBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents pnlBotoesSalvarCancelar As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEnviar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents pnlBotoes As System.Windows.Forms.Panel
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
End Class
