<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContatos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContatos))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundo2 = New System.Windows.Forms.Panel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBordaGridVeiculo = New DevExpress.XtraEditors.PanelControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtCelular = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefone = New DevExpress.XtraEditors.TextEdit()
        Me.txtCPF = New DevExpress.XtraEditors.TextEdit()
        Me.txtRG = New DevExpress.XtraEditors.TextEdit()
        Me.txtCargo = New DevExpress.XtraEditors.TextEdit()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.pnlRodapeBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.cmdExcluir = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlBotoesSalvarCancelar = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEnviar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.pnlFundo.SuspendLayout()
        Me.pnlFundo2.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGridVeiculo.SuspendLayout()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCelular.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCargo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRodapeBotoesSalvarCancelar.SuspendLayout()
        Me.pnlBotoesSalvarCancelar.SuspendLayout()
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
        Me.pnlLogo.TabIndex = 44
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlFundo2)
        Me.pnlFundo.Controls.Add(Me.pnlBotoes)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Size = New System.Drawing.Size(302, 425)
        Me.pnlFundo.TabIndex = 43
        '
        'pnlFundo2
        '
        Me.pnlFundo2.Controls.Add(Me.pnlBordaGrid)
        Me.pnlFundo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo2.Location = New System.Drawing.Point(0, 32)
        Me.pnlFundo2.Name = "pnlFundo2"
        Me.pnlFundo2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo2.Size = New System.Drawing.Size(302, 393)
        Me.pnlFundo2.TabIndex = 1
        '
        'pnlBordaGrid
        '
        Me.pnlBordaGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBordaGrid.Controls.Add(Me.pnlBordaGridVeiculo)
        Me.pnlBordaGrid.Controls.Add(Me.pnlRodapeBotoesSalvarCancelar)
        Me.pnlBordaGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGrid.Location = New System.Drawing.Point(4, 0)
        Me.pnlBordaGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGrid.Name = "pnlBordaGrid"
        Me.pnlBordaGrid.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlBordaGrid.Size = New System.Drawing.Size(294, 389)
        Me.pnlBordaGrid.TabIndex = 0
        '
        'pnlBordaGridVeiculo
        '
        Me.pnlBordaGridVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBordaGridVeiculo.Controls.Add(Me.txtEmail)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.txtCelular)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.txtTelefone)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.txtCPF)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.txtRG)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.txtCargo)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.txtNome)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.Label6)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.Label5)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.Label4)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.Label3)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.Label2)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.Label1)
        Me.pnlBordaGridVeiculo.Controls.Add(Me.lblCliente)
        Me.pnlBordaGridVeiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGridVeiculo.Location = New System.Drawing.Point(6, 6)
        Me.pnlBordaGridVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGridVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGridVeiculo.Name = "pnlBordaGridVeiculo"
        Me.pnlBordaGridVeiculo.Size = New System.Drawing.Size(282, 348)
        Me.pnlBordaGridVeiculo.TabIndex = 0
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(8, 316)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtEmail.Properties.Appearance.Options.UseBackColor = True
        Me.txtEmail.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmail.Properties.MaxLength = 50
        Me.txtEmail.Size = New System.Drawing.Size(264, 22)
        Me.txtEmail.TabIndex = 13
        '
        'txtCelular
        '
        Me.txtCelular.EnterMoveNextControl = True
        Me.txtCelular.Location = New System.Drawing.Point(8, 268)
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtCelular.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCelular.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCelular.Properties.MaxLength = 50
        Me.txtCelular.Size = New System.Drawing.Size(264, 22)
        Me.txtCelular.TabIndex = 11
        '
        'txtTelefone
        '
        Me.txtTelefone.EnterMoveNextControl = True
        Me.txtTelefone.Location = New System.Drawing.Point(8, 220)
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtTelefone.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtTelefone.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTelefone.Properties.MaxLength = 50
        Me.txtTelefone.Size = New System.Drawing.Size(264, 22)
        Me.txtTelefone.TabIndex = 9
        '
        'txtCPF
        '
        Me.txtCPF.EnterMoveNextControl = True
        Me.txtCPF.Location = New System.Drawing.Point(8, 172)
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtCPF.Properties.Appearance.Options.UseBackColor = True
        Me.txtCPF.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtCPF.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCPF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCPF.Properties.MaxLength = 50
        Me.txtCPF.Size = New System.Drawing.Size(264, 22)
        Me.txtCPF.TabIndex = 7
        '
        'txtRG
        '
        Me.txtRG.EnterMoveNextControl = True
        Me.txtRG.Location = New System.Drawing.Point(8, 124)
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtRG.Properties.Appearance.Options.UseBackColor = True
        Me.txtRG.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtRG.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtRG.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRG.Properties.MaxLength = 50
        Me.txtRG.Size = New System.Drawing.Size(264, 22)
        Me.txtRG.TabIndex = 5
        '
        'txtCargo
        '
        Me.txtCargo.EnterMoveNextControl = True
        Me.txtCargo.Location = New System.Drawing.Point(8, 76)
        Me.txtCargo.Name = "txtCargo"
        Me.txtCargo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtCargo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCargo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCargo.Properties.MaxLength = 50
        Me.txtCargo.Size = New System.Drawing.Size(264, 22)
        Me.txtCargo.TabIndex = 3
        '
        'txtNome
        '
        Me.txtNome.EnterMoveNextControl = True
        Me.txtNome.Location = New System.Drawing.Point(8, 28)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtNome.Properties.Appearance.Options.UseBackColor = True
        Me.txtNome.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtNome.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtNome.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNome.Properties.MaxLength = 50
        Me.txtNome.Size = New System.Drawing.Size(264, 22)
        Me.txtNome.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 296)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 14)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Email"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 14)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Celular"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 14)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Telefone"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 14)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "CPF"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 14)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "RG"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Cargo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(8, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(100, 14)
        Me.lblCliente.TabIndex = 0
        Me.lblCliente.Text = "Nome"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRodapeBotoesSalvarCancelar
        '
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.cmdExcluir)
        Me.pnlRodapeBotoesSalvarCancelar.Controls.Add(Me.pnlBotoesSalvarCancelar)
        Me.pnlRodapeBotoesSalvarCancelar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlRodapeBotoesSalvarCancelar.Location = New System.Drawing.Point(6, 354)
        Me.pnlRodapeBotoesSalvarCancelar.Name = "pnlRodapeBotoesSalvarCancelar"
        Me.pnlRodapeBotoesSalvarCancelar.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlRodapeBotoesSalvarCancelar.Size = New System.Drawing.Size(282, 29)
        Me.pnlRodapeBotoesSalvarCancelar.TabIndex = 2
        '
        'cmdExcluir
        '
        Me.cmdExcluir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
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
        Me.pnlBotoesSalvarCancelar.Location = New System.Drawing.Point(134, 5)
        Me.pnlBotoesSalvarCancelar.Name = "pnlBotoesSalvarCancelar"
        Me.pnlBotoesSalvarCancelar.Size = New System.Drawing.Size(148, 24)
        Me.pnlBotoesSalvarCancelar.TabIndex = 1
        '
        'cmdCancelar
        '
        Me.cmdCancelar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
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
        Me.cmdEnviar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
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
        'frmContatos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(302, 455)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmContatos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Contatos"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlFundo2.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.pnlBordaGridVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGridVeiculo.ResumeLayout(False)
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCelular.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCargo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRodapeBotoesSalvarCancelar.ResumeLayout(False)
        Me.pnlBotoesSalvarCancelar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlLogo As Panel
    Friend WithEvents pnlFundo As Panel
    Friend WithEvents pnlFundo2 As Panel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBordaGridVeiculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCliente As Label
    Friend WithEvents pnlRodapeBotoesSalvarCancelar As Panel
    Friend WithEvents pnlBotoesSalvarCancelar As Panel
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEnviar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents pnlBotoes As Panel
    Friend WithEvents pnlTopo As Panel
    Friend WithEvents cmdExcluir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCelular As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelefone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCPF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCargo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNome As DevExpress.XtraEditors.TextEdit
End Class
