Imports DevExpress.XtraEditors
Imports Microsoft.Web.WebView2.WinForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPosicaoLBS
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPosicaoLBS))
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.cmdCopiaCoordenada = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlFundoControle = New DevExpress.XtraEditors.GroupControl()
        Me.pnlMapa = New DevExpress.XtraEditors.PanelControl()
        Me.pnlFundoMapa = New DevExpress.XtraEditors.PanelControl()
        Me.wvMapa = New Microsoft.Web.WebView2.WinForms.WebView2()
        Me.pnlSeparador2 = New System.Windows.Forms.Panel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtCoordenada = New DevExpress.XtraEditors.TextEdit()
        Me.lblCoordenada = New System.Windows.Forms.Label()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.tmrContraSenha = New System.Windows.Forms.Timer(Me.components)
        Me.tmrStatus = New System.Windows.Forms.Timer(Me.components)
        Me.ttpMatrizRelatorio = New System.Windows.Forms.ToolTip(Me.components)
        Me.bgwCarregaDados = New System.ComponentModel.BackgroundWorker()
        Me.pnlFundo.SuspendLayout()
        CType(Me.pnlFundoControle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundoControle.SuspendLayout()
        CType(Me.pnlMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMapa.SuspendLayout()
        CType(Me.pnlFundoMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundoMapa.SuspendLayout()
        CType(Me.wvMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtCoordenada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.cmdCopiaCoordenada)
        Me.pnlFundo.Controls.Add(Me.pnlFundoControle)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Padding = New System.Windows.Forms.Padding(4, 32, 4, 4)
        Me.pnlFundo.Size = New System.Drawing.Size(1008, 631)
        Me.pnlFundo.TabIndex = 21
        '
        'cmdCopiaCoordenada
        '
        Me.cmdCopiaCoordenada.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopiaCoordenada.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdCopiaCoordenada.ImageOptions.Image = CType(resources.GetObject("cmdCopiaCoordenada.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCopiaCoordenada.Location = New System.Drawing.Point(866, 4)
        Me.cmdCopiaCoordenada.Name = "cmdCopiaCoordenada"
        Me.cmdCopiaCoordenada.Size = New System.Drawing.Size(138, 24)
        Me.cmdCopiaCoordenada.TabIndex = 23
        Me.cmdCopiaCoordenada.Text = "Copiar Coordenadas"
        '
        'pnlFundoControle
        '
        Me.pnlFundoControle.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlFundoControle.AppearanceCaption.Options.UseFont = True
        Me.pnlFundoControle.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlFundoControle.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlFundoControle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFundoControle.Controls.Add(Me.pnlMapa)
        Me.pnlFundoControle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundoControle.Location = New System.Drawing.Point(4, 32)
        Me.pnlFundoControle.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFundoControle.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFundoControle.Name = "pnlFundoControle"
        Me.pnlFundoControle.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlFundoControle.Size = New System.Drawing.Size(1000, 595)
        Me.pnlFundoControle.TabIndex = 0
        '
        'pnlMapa
        '
        Me.pnlMapa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlMapa.Controls.Add(Me.pnlFundoMapa)
        Me.pnlMapa.Controls.Add(Me.pnlSeparador2)
        Me.pnlMapa.Controls.Add(Me.PanelControl1)
        Me.pnlMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMapa.Location = New System.Drawing.Point(6, 25)
        Me.pnlMapa.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlMapa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlMapa.Name = "pnlMapa"
        Me.pnlMapa.Size = New System.Drawing.Size(988, 564)
        Me.pnlMapa.TabIndex = 7
        '
        'pnlFundoMapa
        '
        Me.pnlFundoMapa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFundoMapa.Controls.Add(Me.wvMapa)
        Me.pnlFundoMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundoMapa.Location = New System.Drawing.Point(2, 65)
        Me.pnlFundoMapa.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFundoMapa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFundoMapa.Name = "pnlFundoMapa"
        Me.pnlFundoMapa.Size = New System.Drawing.Size(984, 497)
        Me.pnlFundoMapa.TabIndex = 11
        '
        'wvMapa
        '
        Me.wvMapa.AllowExternalDrop = True
        Me.wvMapa.CreationProperties = Nothing
        Me.wvMapa.DefaultBackgroundColor = System.Drawing.Color.Transparent
        Me.wvMapa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wvMapa.Location = New System.Drawing.Point(2, 2)
        Me.wvMapa.Name = "wvMapa"
        Me.wvMapa.Size = New System.Drawing.Size(980, 493)
        Me.wvMapa.TabIndex = 8
        Me.wvMapa.ZoomFactor = 1.0R
        '
        'pnlSeparador2
        '
        Me.pnlSeparador2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeparador2.Location = New System.Drawing.Point(2, 61)
        Me.pnlSeparador2.Name = "pnlSeparador2"
        Me.pnlSeparador2.Size = New System.Drawing.Size(984, 4)
        Me.pnlSeparador2.TabIndex = 9
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelControl1.Controls.Add(Me.txtCoordenada)
        Me.PanelControl1.Controls.Add(Me.lblCoordenada)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(984, 59)
        Me.PanelControl1.TabIndex = 10
        '
        'txtCoordenada
        '
        Me.txtCoordenada.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCoordenada.EnterMoveNextControl = True
        Me.txtCoordenada.Location = New System.Drawing.Point(8, 28)
        Me.txtCoordenada.Name = "txtCoordenada"
        Me.txtCoordenada.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtCoordenada.Properties.Appearance.Options.UseBackColor = True
        Me.txtCoordenada.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.txtCoordenada.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCoordenada.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtCoordenada.Size = New System.Drawing.Size(968, 22)
        Me.txtCoordenada.TabIndex = 2
        '
        'lblCoordenada
        '
        Me.lblCoordenada.Location = New System.Drawing.Point(8, 8)
        Me.lblCoordenada.Name = "lblCoordenada"
        Me.lblCoordenada.Size = New System.Drawing.Size(128, 14)
        Me.lblCoordenada.TabIndex = 25
        Me.lblCoordenada.Text = "Coordenadas Estimadas"
        Me.lblCoordenada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(1008, 30)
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
        Me.ttpMatrizRelatorio.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Fabrikam Rastreamento")
        Me.ttpMatrizRelatorio.IsBalloon = True
        '
        'tmrContraSenha
        '
        '
        'tmrStatus
        '
        '
        'ttpMatrizRelatorio
        '
        '
        'bgwCarregaDados
        '
        '
        'frmPosicaoLBS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 661)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmPosicaoLBS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Posição via LBS"
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.pnlFundoControle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundoControle.ResumeLayout(False)
        CType(Me.pnlMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMapa.ResumeLayout(False)
        CType(Me.pnlFundoMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundoMapa.ResumeLayout(False)
        CType(Me.wvMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtCoordenada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlLogo As Panel
    Friend WithEvents pnlFundo As Panel
    Friend WithEvents pnlTopo As Panel
    Friend WithEvents pnlFundoControle As GroupControl
    Friend WithEvents pnlMapa As PanelControl
    Friend WithEvents tmrContraSenha As Timer
    Friend WithEvents tmrStatus As Timer
    Friend WithEvents ttpMatrizRelatorio As ToolTip
    Friend WithEvents bgwCarregaDados As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnlSeparador2 As System.Windows.Forms.Panel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtCoordenada As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCoordenada As System.Windows.Forms.Label
    Friend WithEvents cmdCopiaCoordenada As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlFundoMapa As DevExpress.XtraEditors.PanelControl
    Public WithEvents wvMapa As WebView2
End Class
