<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEspelhaPR
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEspelhaPR))
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundo2 = New System.Windows.Forms.Panel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBordaGridVeiculo = New DevExpress.XtraEditors.PanelControl()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.cmbEmpresaPR = New DevExpress.XtraEditors.GridLookUpEdit()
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
        CType(Me.cmbEmpresaPR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlFundo.Size = New System.Drawing.Size(302, 137)
        Me.pnlFundo.TabIndex = 43
        '
        'pnlFundo2
        '
        Me.pnlFundo2.Controls.Add(Me.pnlBordaGrid)
        Me.pnlFundo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo2.Location = New System.Drawing.Point(0, 32)
        Me.pnlFundo2.Name = "pnlFundo2"
        Me.pnlFundo2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo2.Size = New System.Drawing.Size(302, 105)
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
        Me.pnlBordaGrid.Size = New System.Drawing.Size(294, 101)
        Me.pnlBordaGrid.TabIndex = 0
        '
        'pnlBordaGridVeiculo
        '
        Me.pnlBordaGridVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGridVeiculo.Controls.Add(Me.lblEmpresa)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.cmbEmpresaPR)
        Me.pnlBordaGridVeiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridVeiculo.Location = New System.Drawing.Point(6, 6)
        Me.pnlBordaGridVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridVeiculo.Name = "pnlBordaGridVeiculo"
        Me.pnlBordaGridVeiculo.Size = New System.Drawing.Size(282, 60)
        Me.pnlBordaGridVeiculo.TabIndex = 0
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Location = New System.Drawing.Point(8, 8)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(168, 14)
        Me.lblEmpresa.TabIndex = 0
        Me.lblEmpresa.Text = "Empresa de Pronta Resposta"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbEmpresaPR
        '
        Me.cmbEmpresaPR.EnterMoveNextControl = True
        Me.cmbEmpresaPR.Location = New System.Drawing.Point(8, 28)
        Me.cmbEmpresaPR.Name = "cmbEmpresaPR"
        Me.cmbEmpresaPR.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbEmpresaPR.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEmpresaPR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbEmpresaPR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEmpresaPR.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbEmpresaPR.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbEmpresaPR.Properties.NullText = "-"
        Me.cmbEmpresaPR.Size = New System.Drawing.Size(264, 22)
        Me.cmbEmpresaPR.TabIndex = 1
        '
        'pnlRodapeBotoesSalvarCancelar
        '
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.pnlBotoesSalvarCancelar)
        Me.pnlRodapeBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlRodapeBotoesSalvarCancelar.Location = New System.Drawing.Point(6, 66)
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
        Me.cmdEnviar.Text = "Salvar"
        Me.cmdEnviar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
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
        'frmEspelhaPR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(302, 167)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEspelhaPR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Espelhar para Pronta Resposta"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlFundo2.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridVeiculo.ResumeLayout(False)
        CType(Me.cmbEmpresaPR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRodapeBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlBotoesSalvarCancelar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogo As Panel
    Friend WithEvents pnlFundo As Panel
    Friend WithEvents pnlFundo2 As Panel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBordaGridVeiculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblEmpresa As Label
    Friend WithEvents cmbEmpresaPR As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents pnlRodapeBotoesSalvarCancelar As Panel
    Friend WithEvents pnlBotoesSalvarCancelar As Panel
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEnviar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents pnlBotoes As Panel
    Friend WithEvents pnlTopo As Panel
End Class
