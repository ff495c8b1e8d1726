<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistoricoSensor
    Inherits Dalredex.frmMatrizRelatorio

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHistoricoSensor))
        Me.cmdVerMapa = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlMostraInfo = New DevExpress.XtraEditors.PanelControl()
        Me.chkMostraInfo = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.grpMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMapa.SuspendLayout()
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContainerDados.SuspendLayout()
        CType(Me.tabRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRelatorio.SuspendLayout()
        Me.pnlBotoes.SuspendLayout()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPersonalizado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGrid.SuspendLayout()
        Me.pnlFundo.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wvMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMostraInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMostraInfo.SuspendLayout()
        CType(Me.chkMostraInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpMapa
        '
        Me.grpMapa.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grpMapa.Appearance.Options.UseBackColor = True
        Me.grpMapa.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpMapa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpMapa.Text = "MatrizRelatório"
        '
        'pnlContainerDados
        '
        Me.pnlContainerDados.Controls.Add(Me.pnlMostraInfo)
        Me.pnlContainerDados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlContainerDados.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlContainerDados.Controls.SetChildIndex(Me.wvMapa, 0)
        Me.pnlContainerDados.Controls.SetChildIndex(Me.pnlMostraInfo, 0)
        '
        'tabRelatorio
        '
        Me.tabRelatorio.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tabRelatorio.Appearance.Options.UseBackColor = True
        Me.tabRelatorio.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabRelatorio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabRelatorio.SelectedTabPage = Me.tabMapa
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Controls.Add(Me.cmdVerMapa)
        Me.pnlBotoes.Controls.SetChildIndex(Me.cmdAtualizar, 0)
        Me.pnlBotoes.Controls.SetChildIndex(Me.cmdVerMapa, 0)
        '
        'pnlFiltro
        '
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'dtFim
        '
        Me.dtFim.EditValue = ""
        Me.dtFim.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtFim.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtFim.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFim.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtFim.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFim.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtFim.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtFim.Properties.Mask.EditMask = ""
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = ""
        Me.dtInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.dtInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dtInicio.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.dtInicio.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtInicio.Properties.Mask.EditMask = ""
        '
        'cmbVeiculo
        '
        Me.cmbVeiculo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbVeiculo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbVeiculo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbVeiculo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.ImageOptions.Image = CType(resources.GetObject("cmdAtualizar.ImageOptions.Image"), System.Drawing.Image)
        '
        'cmdVoltar
        '
        Me.cmdVoltar.ImageOptions.Image = CType(resources.GetObject("cmdVoltar.ImageOptions.Image"), System.Drawing.Image)
        '
        'cmbPersonalizado
        '
        Me.cmbPersonalizado.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbPersonalizado.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbPersonalizado.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbPersonalizado.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'cmbGrupo
        '
        Me.cmbGrupo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbGrupo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbGrupo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbGrupo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'cmbCliente
        '
        Me.cmbCliente.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbCliente.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbCliente.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbCliente.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'tabGrid
        '
        Me.tabGrid.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tabGrid.Appearance.PageClient.Options.UseBackColor = True
        '
        'pnlBordaGrid
        '
        Me.pnlBordaGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGrid.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'cmdVerMapa
        '
        Me.cmdVerMapa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdVerMapa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cmdVerMapa.ImageOptions.Image = My.Resources.Resources.Mapa_Selecionado
        Me.cmdVerMapa.Location = New System.Drawing.Point(444, 4)
        Me.cmdVerMapa.Name = "cmdVerMapa"
        Me.cmdVerMapa.Size = New System.Drawing.Size(104, 24)
        Me.cmdVerMapa.TabIndex = 1
        Me.cmdVerMapa.Text = "Ver Mapa"
        Me.cmdVerMapa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.cmdVerMapa.ToolTipTitle = "Ver Mapa"
        Me.cmdVerMapa.Visible = False
        '
        'pnlMostraInfo
        '
        Me.pnlMostraInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlMostraInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMostraInfo.Controls.Add(Me.chkMostraInfo)
        Me.pnlMostraInfo.Location = New System.Drawing.Point(4, 560)
        Me.pnlMostraInfo.Name = "pnlMostraInfo"
        Me.pnlMostraInfo.Size = New System.Drawing.Size(184, 24)
        Me.pnlMostraInfo.TabIndex = 5
        '
        'chkMostraInfo
        '
        Me.chkMostraInfo.EnterMoveNextControl = True
        Me.chkMostraInfo.Location = New System.Drawing.Point(4, 3)
        Me.chkMostraInfo.Name = "chkMostraInfo"
        Me.chkMostraInfo.Properties.AllowFocused = False
        Me.chkMostraInfo.Properties.Caption = "Mostrar Informações da Posição"
        Me.chkMostraInfo.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkMostraInfo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkMostraInfo.Size = New System.Drawing.Size(176, 19)
        Me.chkMostraInfo.TabIndex = 7
        '
        'frmHistoricoSensor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmHistoricoSensor"
        Me.Text = "Histórico de Sensores"
        CType(Me.grpMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMapa.ResumeLayout(False)
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContainerDados.ResumeLayout(False)
        CType(Me.tabRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRelatorio.ResumeLayout(False)
        Me.pnlBotoes.ResumeLayout(False)
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.dtFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPersonalizado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGrid.ResumeLayout(False)
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wvMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMostraInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMostraInfo.ResumeLayout(False)
        CType(Me.chkMostraInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents cmdVerMapa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlMostraInfo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkMostraInfo As DevExpress.XtraEditors.CheckEdit
End Class
