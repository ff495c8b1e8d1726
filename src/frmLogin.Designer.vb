<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmLogin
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
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.cmdFechar = New System.Windows.Forms.Button()
        Me.txtSenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtUsuario = New DevExpress.XtraEditors.TextEdit()
        Me.lblUsuario = New DevExpress.XtraEditors.LabelControl()
        Me.lblSenha = New DevExpress.XtraEditors.LabelControl()
        Me.cmdLogin = New DevExpress.XtraEditors.SimpleButton()
        Me.lnkEsqueciSenha = New System.Windows.Forms.LinkLabel()
        Me.lblVersao = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdFechar
        '
        Me.cmdFechar.BackColor = System.Drawing.Color.Transparent
        Me.cmdFechar.BackgroundImage = My.Resources.Resources.Fechar
        Me.cmdFechar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdFechar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdFechar.FlatAppearance.BorderSize = 0
        Me.cmdFechar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFechar.Location = New System.Drawing.Point(402, 24)
        Me.cmdFechar.Name = "cmdFechar"
        Me.cmdFechar.Size = New System.Drawing.Size(31, 20)
        Me.cmdFechar.TabIndex = 6
        Me.cmdFechar.TabStop = False
        Me.cmdFechar.UseVisualStyleBackColor = False
        '
        'txtSenha
        '
        Me.txtSenha.EnterMoveNextControl = True
        Me.txtSenha.Location = New System.Drawing.Point(220, 120)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtSenha.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtSenha.Properties.UseSystemPasswordChar = True
        Me.txtSenha.Size = New System.Drawing.Size(130, 22)
        Me.txtSenha.TabIndex = 1
        '
        'txtUsuario
        '
        Me.txtUsuario.EnterMoveNextControl = True
        Me.txtUsuario.Location = New System.Drawing.Point(220, 68)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtUsuario.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtUsuario.Size = New System.Drawing.Size(130, 22)
        Me.txtUsuario.TabIndex = 0
        '
        'lblUsuario
        '
        Me.lblUsuario.Appearance.Image = My.Resources.Resources.Usuario
        Me.lblUsuario.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUsuario.Appearance.Options.UseImage = True
        Me.lblUsuario.Appearance.Options.UseImageAlign = True
        Me.lblUsuario.Appearance.Options.UseTextOptions = True
        Me.lblUsuario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblUsuario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblUsuario.Location = New System.Drawing.Point(220, 48)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(60, 17)
        Me.lblUsuario.TabIndex = 9
        Me.lblUsuario.Text = "Usuário"
        '
        'lblSenha
        '
        Me.lblSenha.Appearance.Image = My.Resources.Resources.Senha
        Me.lblSenha.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSenha.Appearance.Options.UseImage = True
        Me.lblSenha.Appearance.Options.UseImageAlign = True
        Me.lblSenha.Appearance.Options.UseTextOptions = True
        Me.lblSenha.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSenha.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblSenha.Location = New System.Drawing.Point(220, 100)
        Me.lblSenha.Name = "lblSenha"
        Me.lblSenha.Size = New System.Drawing.Size(52, 17)
        Me.lblSenha.TabIndex = 10
        Me.lblSenha.Text = "Senha"
        '
        'cmdLogin
        '
        Me.cmdLogin.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdLogin.Location = New System.Drawing.Point(361, 120)
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.Size = New System.Drawing.Size(64, 22)
        Me.cmdLogin.TabIndex = 2
        Me.cmdLogin.Text = "Login"
        '
        'lnkEsqueciSenha
        '
        Me.lnkEsqueciSenha.ActiveLinkColor = System.Drawing.Color.MidnightBlue
        Me.lnkEsqueciSenha.AutoSize = True
        Me.lnkEsqueciSenha.BackColor = System.Drawing.Color.Transparent
        Me.lnkEsqueciSenha.LinkColor = System.Drawing.Color.MidnightBlue
        Me.lnkEsqueciSenha.Location = New System.Drawing.Point(218, 148)
        Me.lnkEsqueciSenha.Name = "lnkEsqueciSenha"
        Me.lnkEsqueciSenha.Size = New System.Drawing.Size(88, 13)
        Me.lnkEsqueciSenha.TabIndex = 12
        Me.lnkEsqueciSenha.TabStop = True
        Me.lnkEsqueciSenha.Text = "Esqueci a Senha"
        Me.lnkEsqueciSenha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkEsqueciSenha.VisitedLinkColor = System.Drawing.Color.MidnightBlue
        '
        'lblVersao
        '
        Me.lblVersao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblVersao.Appearance.Options.UseFont = True
        Me.lblVersao.Appearance.Options.UseTextOptions = True
        Me.lblVersao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVersao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblVersao.Location = New System.Drawing.Point(352, 164)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(81, 13)
        Me.lblVersao.TabIndex = 13
        Me.lblVersao.Text = "Versão"
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(443, 207)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblVersao)
        Me.Controls.Add(Me.lnkEsqueciSenha)
        Me.Controls.Add(Me.cmdLogin)
        Me.Controls.Add(Me.lblSenha)
        Me.Controls.Add(Me.lblUsuario)
        Me.Controls.Add(Me.txtUsuario)
        Me.Controls.Add(Me.txtSenha)
        Me.Controls.Add(Me.cmdFechar)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login do Sistema"
        Me.TransparencyKey = System.Drawing.Color.Gray
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmdFechar As System.Windows.Forms.Button
    Friend WithEvents txtSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUsuario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUsuario As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSenha As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdLogin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lnkEsqueciSenha As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVersao As DevExpress.XtraEditors.LabelControl
End Class
