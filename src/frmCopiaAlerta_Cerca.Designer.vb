<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCopiaAlerta_Cerca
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.grpDados = New DevExpress.XtraEditors.GroupControl()
        Me.cmdCopiarCadastro = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlDados = New DevExpress.XtraEditors.PanelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNovaDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescricao = New System.Windows.Forms.Label()
        Me.txtDescricaoAtual = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.components = New System.ComponentModel.Container()
        Me.ttpCopiaAlerta_Cerca = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlFundo.SuspendLayout()
        CType(Me.grpDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDados.SuspendLayout()
        CType(Me.pnlDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDados.SuspendLayout()
        CType(Me.txtNovaDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoAtual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.grpDados)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Padding = New System.Windows.Forms.Padding(4, 31, 4, 4)
        Me.pnlFundo.Size = New System.Drawing.Size(300, 203)
        Me.pnlFundo.TabIndex = 21
        '
        'grpDados
        '
        Me.grpDados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.grpDados.Controls.Add(Me.cmdCopiarCadastro)
        Me.grpDados.Controls.Add(Me.pnlDados)
        Me.grpDados.Location = New System.Drawing.Point(4, 31)
        Me.grpDados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpDados.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpDados.Name = "grpDados"
        Me.grpDados.Padding = New System.Windows.Forms.Padding(4)
        Me.grpDados.Size = New System.Drawing.Size(292, 168)
        Me.grpDados.TabIndex = 0
        Me.grpDados.Text = "Dados do Alerta"
        '
        'cmdCopiarCadastro
        '
        Me.cmdCopiarCadastro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopiarCadastro.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdCopiarCadastro.Image = My.Resources.Resources.copy_16x16
        Me.cmdCopiarCadastro.Location = New System.Drawing.Point(170, 136)
        Me.cmdCopiarCadastro.Name = "cmdCopiarCadastro"
        Me.cmdCopiarCadastro.Size = New System.Drawing.Size(116, 24)
        Me.cmdCopiarCadastro.TabIndex = 1
        Me.cmdCopiarCadastro.Text = "Copiar Alerta"
        '
        'pnlDados
        '
        Me.pnlDados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDados.Controls.Add(Me.Label1)
        Me.pnlDados.Controls.Add(Me.txtNovaDescricao)
        Me.pnlDados.Controls.Add(Me.lblDescricao)
        Me.pnlDados.Controls.Add(Me.txtDescricaoAtual)
        Me.pnlDados.Location = New System.Drawing.Point(6, 25)
        Me.pnlDados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDados.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDados.Name = "pnlDados"
        Me.pnlDados.Size = New System.Drawing.Size(280, 104)
        Me.pnlDados.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 14)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Nova Descrição"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNovaDescricao
        '
        Me.txtNovaDescricao.EnterMoveNextControl = True
        Me.txtNovaDescricao.Location = New System.Drawing.Point(8, 76)
        Me.txtNovaDescricao.Name = "txtNovaDescricao"
        Me.txtNovaDescricao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtNovaDescricao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtNovaDescricao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtNovaDescricao.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtNovaDescricao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtNovaDescricao.Properties.MaxLength = 50
        Me.txtNovaDescricao.Size = New System.Drawing.Size(264, 22)
        Me.txtNovaDescricao.TabIndex = 1
        '
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(8, 8)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(100, 14)
        Me.lblDescricao.TabIndex = 48
        Me.lblDescricao.Text = "Descrição Atual"
        Me.lblDescricao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescricaoAtual
        '
        Me.txtDescricaoAtual.EnterMoveNextControl = True
        Me.txtDescricaoAtual.Location = New System.Drawing.Point(8, 28)
        Me.txtDescricaoAtual.Name = "txtDescricaoAtual"
        Me.txtDescricaoAtual.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtDescricaoAtual.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDescricaoAtual.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtDescricaoAtual.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.txtDescricaoAtual.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtDescricaoAtual.Properties.ReadOnly = True
        Me.txtDescricaoAtual.Size = New System.Drawing.Size(264, 22)
        Me.txtDescricaoAtual.TabIndex = 0
        Me.txtDescricaoAtual.TabStop = False
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(300, 30)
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
        Me.ttpCopiaAlerta_Cerca.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Fornecedora Modelo")
        '
        'ttpCopiaAlerta_Cerca
        '
        Me.ttpCopiaAlerta_Cerca.IsBalloon = True
        '
        'frmCopiaAlerta_Cerca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(300, 233)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCopiaAlerta_Cerca"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Copiar Alerta"
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.grpDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDados.ResumeLayout(False)
        CType(Me.pnlDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDados.ResumeLayout(False)
        CType(Me.txtNovaDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoAtual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlLogo As Panel
    Friend WithEvents pnlFundo As Panel
    Friend WithEvents grpDados As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmdCopiarCadastro As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlDados As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlTopo As Panel
    Friend WithEvents ttpCopiaAlerta_Cerca As ToolTip
    Friend WithEvents lblDescricao As Label
    Friend WithEvents txtDescricaoAtual As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As Label
    Friend WithEvents txtNovaDescricao As DevExpress.XtraEditors.TextEdit
End Class
