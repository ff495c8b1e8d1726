Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'NOTA: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.btnGR.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colBloqueio
        '
        Me.colBloqueio.AppearanceHeader.Options.UseTextOptions = True
        Me.colBloqueio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBloqueio.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colBloqueio.Caption = "Bl"
        Me.colBloqueio.ColumnEdit = Me.btnBloqueio
        Me.colBloqueio.FieldName = "B"
        Me.colBloqueio.Name = "colBloqueio"
        Me.colBloqueio.OptionsColumn.AllowSize = False
        Me.colBloqueio.OptionsColumn.FixedWidth = True
        Me.colBloqueio.OptionsFilter.AllowAutoFilter = False
        Me.colBloqueio.OptionsFilter.AllowFilter = False
        Me.colBloqueio.Visible = True
        Me.colBloqueio.VisibleIndex = 5
        Me.colBloqueio.Width = 24
        '
        'btnBloqueio
        '
        Me.btnBloqueio.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.Bloqueio_Grid_Ligado
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject2.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject2.Options.UseBackColor = True
        SerializableAppearanceObject3.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject3.Options.UseBackColor = True
        SerializableAppearanceObject4.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject4.Options.UseBackColor = True
        Me.btnBloqueio.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnBloqueio.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnBloqueio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnBloqueio.Name = "btnBloqueio"
        Me.btnBloqueio.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colPicFaixaComunicacao
        '
        Me.colPicFaixaComunicacao.AppearanceHeader.Options.UseTextOptions = True
        Me.colPicFaixaComunicacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPicFaixaComunicacao.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colPicFaixaComunicacao.Caption = "Fai"
        Me.colPicFaixaComunicacao.ColumnEdit = Me.btnFaixaComunicacao
        Me.colPicFaixaComunicacao.FieldName = "FaixaComunicacao"
        Me.colPicFaixaComunicacao.Name = "colPicFaixaComunicacao"
        Me.colPicFaixaComunicacao.OptionsColumn.AllowSize = False
        Me.colPicFaixaComunicacao.OptionsColumn.FixedWidth = True
        Me.colPicFaixaComunicacao.OptionsFilter.AllowAutoFilter = False
        Me.colPicFaixaComunicacao.OptionsFilter.AllowFilter = False
        Me.colPicFaixaComunicacao.Visible = True
        Me.colPicFaixaComunicacao.VisibleIndex = 6
        Me.colPicFaixaComunicacao.Width = 24
        '
        'btnFaixaComunicacao
        '
        Me.btnFaixaComunicacao.AutoHeight = False
        EditorButtonImageOptions2.Image = My.Resources.Resources.Faixa1
        SerializableAppearanceObject5.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject5.Options.UseBackColor = True
        SerializableAppearanceObject6.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject6.Options.UseBackColor = True
        SerializableAppearanceObject7.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject7.Options.UseBackColor = True
        SerializableAppearanceObject8.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject8.Options.UseBackColor = True
        Me.btnFaixaComunicacao.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnFaixaComunicacao.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnFaixaComunicacao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnFaixaComunicacao.Name = "btnFaixaComunicacao"
        Me.btnFaixaComunicacao.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colIgnicao
        '
        Me.colIgnicao.AppearanceHeader.Options.UseTextOptions = True
        Me.colIgnicao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIgnicao.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colIgnicao.Caption = "Ig"
        Me.colIgnicao.ColumnEdit = Me.btnIgnicao
        Me.colIgnicao.FieldName = "I"
        Me.colIgnicao.Name = "colIgnicao"
        Me.colIgnicao.OptionsColumn.AllowSize = False
        Me.colIgnicao.OptionsColumn.FixedWidth = True
        Me.colIgnicao.OptionsFilter.AllowAutoFilter = False
        Me.colIgnicao.OptionsFilter.AllowFilter = False
        Me.colIgnicao.Visible = True
        Me.colIgnicao.VisibleIndex = 7
        Me.colIgnicao.Width = 24
        '
        'btnIgnicao
        '
        Me.btnIgnicao.AutoHeight = False
        EditorButtonImageOptions3.Image = My.Resources.Resources.Ignicao_Ligada
        SerializableAppearanceObject9.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject9.Options.UseBackColor = True
        SerializableAppearanceObject10.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject10.Options.UseBackColor = True
        SerializableAppearanceObject11.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject11.Options.UseBackColor = True
        SerializableAppearanceObject12.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject12.Options.UseBackColor = True
        Me.btnIgnicao.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnIgnicao.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnIgnicao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnIgnicao.Name = "btnIgnicao"
        Me.btnIgnicao.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 8
        Me.colCliente.Width = 54
        '
        'colFrota
        '
        Me.colFrota.FieldName = "Frota"
        Me.colFrota.Name = "colFrota"
        Me.colFrota.Visible = True
        Me.colFrota.VisibleIndex = 9
        Me.colFrota.Width = 54
        '
        'colPlaca
        '
        Me.colPlaca.FieldName = "Placa"
        Me.colPlaca.Name = "colPlaca"
        Me.colPlaca.Visible = True
        Me.colPlaca.VisibleIndex = 10
        Me.colPlaca.Width = 54
        '
        'colStatus
        '
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 11
        Me.colStatus.Width = 54
        '
        'colÚltimaComunicação
        '
        Me.colÚltimaComunicação.FieldName = "Última Comunicação"
        Me.colÚltimaComunicação.Name = "colÚltimaComunicação"
        Me.colÚltimaComunicação.Visible = True
        Me.colÚltimaComunicação.VisibleIndex = 12
        Me.colÚltimaComunicação.Width = 54
        '
        'colKm_h
        '
        Me.colKm_h.FieldName = "Km/h"
        Me.colKm_h.Name = "colKm_h"
        Me.colKm_h.Visible = True
        Me.colKm_h.VisibleIndex = 13
        Me.colKm_h.Width = 54
        '
        'colEndereço
        '
        Me.colEndereço.FieldName = "Endereço"
        Me.colEndereço.Name = "colEndereço"
        Me.colEndereço.Visible = True
        Me.colEndereço.VisibleIndex = 14
        Me.colEndereço.Width = 54
        '
        'colCidade
        '
        Me.colCidade.FieldName = "Cidade"
        Me.colCidade.Name = "colCidade"
        Me.colCidade.Visible = True
        Me.colCidade.VisibleIndex = 15
        Me.colCidade.Width = 54
        '
        'colUF
        '
        Me.colUF.FieldName = "UF"
        Me.colUF.Name = "colUF"
        Me.colUF.Visible = True
        Me.colUF.VisibleIndex = 16
        Me.colUF.Width = 54
        '
        'colPontodeInteresse
        '
        Me.colPontodeInteresse.FieldName = "Ponto de Interesse"
        Me.colPontodeInteresse.Name = "colPontodeInteresse"
        Me.colPontodeInteresse.Visible = True
        Me.colPontodeInteresse.VisibleIndex = 17
        Me.colPontodeInteresse.Width = 54
        '
        'colObservação
        '
        Me.colObservação.FieldName = "Observação"
        Me.colObservação.Name = "colObservação"
        Me.colObservação.Visible = True
        Me.colObservação.VisibleIndex = 18
        Me.colObservação.Width = 63
        '
        'colProduto
        '
        Me.colProduto.FieldName = "Produto"
        Me.colProduto.Name = "colProduto"
        '
        'colTipo
        '
        Me.colTipo.FieldName = "Tipo"
        Me.colTipo.Name = "colTipo"
        '
        'colNomeGR
        '
        Me.colNomeGR.FieldName = "NomeGR"
        Me.colNomeGR.Name = "colNomeGR"
        '
        'btnLupa
        '
        Me.btnLupa.AutoHeight = False
        EditorButtonImageOptions4.Image = CType(resources.GetObject("EditorButtonImageOptions16.Image"), System.Drawing.Image)
        SerializableAppearanceObject13.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject13.Options.UseBackColor = True
        SerializableAppearanceObject14.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject14.Options.UseBackColor = True
        SerializableAppearanceObject15.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject15.Options.UseBackColor = True
        SerializableAppearanceObject16.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject16.Options.UseBackColor = True
        Me.btnLupa.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnLupa.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnLupa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnLupa.Name = "btnLupa"
        Me.btnLupa.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'splDivisor
        '
        Me.splDivisor.Appearance.BackColor = System.Drawing.Color.Gray
        Me.splDivisor.Appearance.Options.UseBackColor = True
        Me.splDivisor.Dock = System.Windows.Forms.DockStyle.Top
        Me.splDivisor.Location = New System.Drawing.Point(0, 200)
        Me.splDivisor.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.splDivisor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.splDivisor.Name = "splDivisor"
        Me.splDivisor.Size = New System.Drawing.Size(974, 6)
        Me.splDivisor.TabIndex = 5
        Me.splDivisor.TabStop = False
        Me.ttpPrincipal.SetToolTip(Me.splDivisor, "Clique e arraste para alterar o tamanho da área ocupada pelo mapa")
        '
        'pnlMapa
        '
        Me.pnlMapa.BackColor = System.Drawing.Color.Transparent
        Me.pnlMapa.Controls.Add(Me.pnlMostraInfo)
        Me.pnlMapa.Controls.Add(Me.wvMapaPrincipal)
        Me.pnlMapa.Controls.Add(Me.wbMapaPrincipal)
        Me.pnlMapa.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMapa.Location = New System.Drawing.Point(0, 0)
        Me.pnlMapa.MinimumSize = New System.Drawing.Size(0, 200)
        Me.pnlMapa.Name = "pnlMapa"
        Me.pnlMapa.Size = New System.Drawing.Size(974, 200)
        Me.pnlMapa.TabIndex = 4
        '
        'pnlMostraInfo
        '
        Me.pnlMostraInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlMostraInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlMostraInfo.Controls.Add(Me.chkMostraInfo)
        Me.pnlMostraInfo.Location = New System.Drawing.Point(4, 172)
        Me.pnlMostraInfo.Name = "pnlMostraInfo"
        Me.pnlMostraInfo.Size = New System.Drawing.Size(184, 24)
        Me.pnlMostraInfo.TabIndex = 3
        Me.pnlMostraInfo.Visible = False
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
        'wvMapaPrincipal
        '
        Me.wvMapaPrincipal.AllowExternalDrop = True
        Me.wvMapaPrincipal.CreationProperties = Nothing
        Me.wvMapaPrincipal.DefaultBackgroundColor = System.Drawing.Color.Transparent
        Me.wvMapaPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wvMapaPrincipal.Location = New System.Drawing.Point(0, 44)
        Me.wvMapaPrincipal.Name = "wvMapaPrincipal"
        Me.wvMapaPrincipal.Size = New System.Drawing.Size(974, 156)
        Me.wvMapaPrincipal.TabIndex = 4
        Me.wvMapaPrincipal.ZoomFactor = 1.0R
        '
        'wbMapaPrincipal
        '
        Me.wbMapaPrincipal.AllowWebBrowserDrop = False
        Me.wbMapaPrincipal.Dock = System.Windows.Forms.DockStyle.Top
        Me.wbMapaPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.wbMapaPrincipal.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbMapaPrincipal.Name = "wbMapaPrincipal"
        Me.wbMapaPrincipal.ScriptErrorsSuppressed = True
        Me.wbMapaPrincipal.ScrollBarsEnabled = False
        Me.wbMapaPrincipal.Size = New System.Drawing.Size(974, 44)
        Me.wbMapaPrincipal.TabIndex = 2
        Me.wbMapaPrincipal.Visible = False
        Me.wbMapaPrincipal.WebBrowserShortcutsEnabled = False
        '
        'tabPainel
        '
        Me.tabPainel.Controls.Add(Me.tabDashboard)
        Me.tabPainel.Name = "tabPainel"
        Me.tabPainel.Size = New System.Drawing.Size(974, 593)
        Me.tabPainel.Text = "Painel"
        '
        'tabDashboard
        '
        Me.tabDashboard.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabDashboard.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabDashboard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDashboard.Location = New System.Drawing.Point(0, 0)
        Me.tabDashboard.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabDashboard.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabDashboard.Name = "tabDashboard"
        Me.tabDashboard.SelectedTabPage = Me.tabPrivivio
        Me.tabDashboard.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
        Me.tabDashboard.Size = New System.Drawing.Size(974, 593)
        Me.tabDashboard.TabIndex = 0
        Me.tabDashboard.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPrivivio})
        Me.tabDashboard.Visible = False
        '
        'tabPrivivio
        '
        Me.tabPrivivio.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.tabPrivivio.Appearance.PageClient.Options.UseBackColor = True
        Me.tabPrivivio.Controls.Add(Me.pgpProgressoDashBoardPrivivio)
        Me.tabPrivivio.Controls.Add(Me.pnlDetalheDashboardPrivivio)
        Me.tabPrivivio.Controls.Add(Me.pnlGridsStatusDashBoardPrivivio)
        Me.tabPrivivio.Name = "tabPrivivio"
        Me.tabPrivivio.Size = New System.Drawing.Size(974, 593)
        Me.tabPrivivio.Text = "Privivio"
        '
        'pgpProgressoDashBoardPrivivio
        '
        Me.pgpProgressoDashBoardPrivivio.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pgpProgressoDashBoardPrivivio.Appearance.Options.UseBackColor = True
        Me.pgpProgressoDashBoardPrivivio.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pgpProgressoDashBoardPrivivio.AppearanceCaption.Options.UseFont = True
        Me.pgpProgressoDashBoardPrivivio.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.pgpProgressoDashBoardPrivivio.AppearanceDescription.Options.UseFont = True
        Me.pgpProgressoDashBoardPrivivio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pgpProgressoDashBoardPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pgpProgressoDashBoardPrivivio.Caption = "Por Favor Aguarde"
        Me.pgpProgressoDashBoardPrivivio.Description = "Carregando ..."
        Me.pgpProgressoDashBoardPrivivio.ImageHorzOffset = 8
        Me.pgpProgressoDashBoardPrivivio.Location = New System.Drawing.Point(391, 271)
        Me.pgpProgressoDashBoardPrivivio.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.pgpProgressoDashBoardPrivivio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pgpProgressoDashBoardPrivivio.Name = "pgpProgressoDashBoardPrivivio"
        Me.pgpProgressoDashBoardPrivivio.ShowToolTips = False
        Me.pgpProgressoDashBoardPrivivio.Size = New System.Drawing.Size(192, 51)
        Me.pgpProgressoDashBoardPrivivio.TabIndex = 8
        Me.pgpProgressoDashBoardPrivivio.TabStop = False
        Me.pgpProgressoDashBoardPrivivio.Visible = False
        '
        'pnlDetalheDashboardPrivivio
        '
        Me.pnlDetalheDashboardPrivivio.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlDetalheDashboardPrivivio.Appearance.Options.UseBackColor = True
        Me.pnlDetalheDashboardPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDetalheDashboardPrivivio.Controls.Add(Me.pnlTabControlDashboardPrivivio)
        Me.pnlDetalheDashboardPrivivio.Controls.Add(Me.pnlDashboardPrivivioFiltroVeiculo)
        Me.pnlDetalheDashboardPrivivio.Controls.Add(Me.pnlDashboardTotaisPrivivio)
        Me.pnlDetalheDashboardPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetalheDashboardPrivivio.Location = New System.Drawing.Point(320, 0)
        Me.pnlDetalheDashboardPrivivio.Name = "pnlDetalheDashboardPrivivio"
        Me.pnlDetalheDashboardPrivivio.Padding = New System.Windows.Forms.Padding(5, 9, 9, 9)
        Me.pnlDetalheDashboardPrivivio.Size = New System.Drawing.Size(654, 593)
        Me.pnlDetalheDashboardPrivivio.TabIndex = 1
        '
        'pnlTabControlDashboardPrivivio
        '
        Me.pnlTabControlDashboardPrivivio.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlTabControlDashboardPrivivio.Appearance.Options.UseBackColor = True
        Me.pnlTabControlDashboardPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTabControlDashboardPrivivio.Controls.Add(Me.pnlFundoTabControlDashboardPrivivio)
        Me.pnlTabControlDashboardPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTabControlDashboardPrivivio.Location = New System.Drawing.Point(5, 45)
        Me.pnlTabControlDashboardPrivivio.Name = "pnlTabControlDashboardPrivivio"
        Me.pnlTabControlDashboardPrivivio.Padding = New System.Windows.Forms.Padding(0, 9, 0, 0)
        Me.pnlTabControlDashboardPrivivio.Size = New System.Drawing.Size(640, 451)
        Me.pnlTabControlDashboardPrivivio.TabIndex = 1
        '
        'pnlFundoTabControlDashboardPrivivio
        '
        Me.pnlFundoTabControlDashboardPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFundoTabControlDashboardPrivivio.Controls.Add(Me.tabDashBoardPrivivio)
        Me.pnlFundoTabControlDashboardPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundoTabControlDashboardPrivivio.Location = New System.Drawing.Point(0, 9)
        Me.pnlFundoTabControlDashboardPrivivio.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFundoTabControlDashboardPrivivio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFundoTabControlDashboardPrivivio.Name = "pnlFundoTabControlDashboardPrivivio"
        Me.pnlFundoTabControlDashboardPrivivio.Padding = New System.Windows.Forms.Padding(4, 4, 0, 1)
        Me.pnlFundoTabControlDashboardPrivivio.Size = New System.Drawing.Size(640, 442)
        Me.pnlFundoTabControlDashboardPrivivio.TabIndex = 0
        '
        'tabDashBoardPrivivio
        '
        Me.tabDashBoardPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tabDashBoardPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDashBoardPrivivio.Location = New System.Drawing.Point(6, 6)
        Me.tabDashBoardPrivivio.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.tabDashBoardPrivivio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabDashBoardPrivivio.Name = "tabDashBoardPrivivio"
        Me.tabDashBoardPrivivio.SelectedTabPage = Me.tabDashboardPrivivioViewMapa
        Me.tabDashBoardPrivivio.Size = New System.Drawing.Size(632, 433)
        Me.tabDashBoardPrivivio.TabIndex = 0
        Me.tabDashBoardPrivivio.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabDashboardPrivivioViewMapa, Me.tabDashboardPrivivioViewGrid})
        '
        'tabDashboardPrivivioViewMapa
        '
        Me.tabDashboardPrivivioViewMapa.Controls.Add(Me.pnlBordaMapaPrivivio)
        Me.tabDashboardPrivivioViewMapa.Name = "tabDashboardPrivivioViewMapa"
        Me.tabDashboardPrivivioViewMapa.Padding = New System.Windows.Forms.Padding(4)
        Me.tabDashboardPrivivioViewMapa.Size = New System.Drawing.Size(624, 403)
        Me.tabDashboardPrivivioViewMapa.Text = "Mapa"
        '
        'pnlBordaMapaPrivivio
        '
        Me.pnlBordaMapaPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaMapaPrivivio.Controls.Add(Me.PanelControl3)
        Me.pnlBordaMapaPrivivio.Controls.Add(Me.wbMapaDashboardPrivivio)
        Me.pnlBordaMapaPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaMapaPrivivio.Location = New System.Drawing.Point(4, 4)
        Me.pnlBordaMapaPrivivio.Name = "pnlBordaMapaPrivivio"
        Me.pnlBordaMapaPrivivio.Size = New System.Drawing.Size(616, 395)
        Me.pnlBordaMapaPrivivio.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelControl3.Controls.Add(Me.chkDashboardPrivivioMostraVeiculosAlerta)
        Me.PanelControl3.Location = New System.Drawing.Point(3, 368)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(204, 24)
        Me.PanelControl3.TabIndex = 1
        '
        'chkDashboardPrivivioMostraVeiculosAlerta
        '
        Me.chkDashboardPrivivioMostraVeiculosAlerta.EnterMoveNextControl = True
        Me.chkDashboardPrivivioMostraVeiculosAlerta.Location = New System.Drawing.Point(4, 3)
        Me.chkDashboardPrivivioMostraVeiculosAlerta.Name = "chkDashboardPrivivioMostraVeiculosAlerta"
        Me.chkDashboardPrivivioMostraVeiculosAlerta.Properties.AllowFocused = False
        Me.chkDashboardPrivivioMostraVeiculosAlerta.Properties.Caption = "Mostrar Apenas Veículos com Alertas"
        Me.chkDashboardPrivivioMostraVeiculosAlerta.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkDashboardPrivivioMostraVeiculosAlerta.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkDashboardPrivivioMostraVeiculosAlerta.Size = New System.Drawing.Size(200, 19)
        Me.chkDashboardPrivivioMostraVeiculosAlerta.TabIndex = 0
        '
        'wbMapaDashboardPrivivio
        '
        Me.wbMapaDashboardPrivivio.AllowWebBrowserDrop = False
        Me.wbMapaDashboardPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbMapaDashboardPrivivio.Location = New System.Drawing.Point(2, 2)
        Me.wbMapaDashboardPrivivio.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbMapaDashboardPrivivio.Name = "wbMapaDashboardPrivivio"
        Me.wbMapaDashboardPrivivio.ScrollBarsEnabled = False
        Me.wbMapaDashboardPrivivio.Size = New System.Drawing.Size(612, 391)
        Me.wbMapaDashboardPrivivio.TabIndex = 0
        Me.wbMapaDashboardPrivivio.WebBrowserShortcutsEnabled = False
        '
        'tabDashboardPrivivioViewGrid
        '
        Me.tabDashboardPrivivioViewGrid.Controls.Add(Me.PanelBordaGridPrivivio)
        Me.tabDashboardPrivivioViewGrid.Name = "tabDashboardPrivivioViewGrid"
        Me.tabDashboardPrivivioViewGrid.Padding = New System.Windows.Forms.Padding(4)
        Me.tabDashboardPrivivioViewGrid.Size = New System.Drawing.Size(624, 403)
        Me.tabDashboardPrivivioViewGrid.Text = "Grid de Veículos"
        '
        'PanelBordaGridPrivivio
        '
        Me.PanelBordaGridPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelBordaGridPrivivio.Controls.Add(Me.grdPrivivio)
        Me.PanelBordaGridPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBordaGridPrivivio.Location = New System.Drawing.Point(4, 4)
        Me.PanelBordaGridPrivivio.Name = "PanelBordaGridPrivivio"
        Me.PanelBordaGridPrivivio.Size = New System.Drawing.Size(616, 395)
        Me.PanelBordaGridPrivivio.TabIndex = 0
        '
        'grdPrivivio
        '
        Me.grdPrivivio.DataSource = Me.QryDalredexDashBoardPrivivioRetornaStatusVeiculosBindingSource
        Me.grdPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPrivivio.Location = New System.Drawing.Point(2, 2)
        Me.grdPrivivio.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdPrivivio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdPrivivio.MainView = Me.grdViewPrivivio
        Me.grdPrivivio.Name = "grdPrivivio"
        Me.grdPrivivio.Size = New System.Drawing.Size(612, 391)
        Me.grdPrivivio.TabIndex = 0
        Me.grdPrivivio.TabStop = False
        Me.grdPrivivio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPrivivio})
        '
        'QryDalredexDashBoardPrivivioRetornaStatusVeiculosBindingSource
        '
        Me.QryDalredexDashBoardPrivivioRetornaStatusVeiculosBindingSource.DataMember = "Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos"
        Me.QryDalredexDashBoardPrivivioRetornaStatusVeiculosBindingSource.DataSource = Me.DsHomeDashboardPrivivio
        '
        'DsHomeDashboardPrivivio
        '
        Me.DsHomeDashboardPrivivio.DataSetName = "dsHomeDashboardPrivivio"
        Me.DsHomeDashboardPrivivio.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdViewPrivivio
        '
        Me.grdViewPrivivio.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdViewPrivivio.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewPrivivio.Appearance.FocusedCell.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewPrivivio.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewPrivivio.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewPrivivio.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewPrivivio.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdViewPrivivio.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdViewPrivivio.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewPrivivio.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewPrivivio.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewPrivivio.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewPrivivio.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewPrivivio.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdViewPrivivio.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewPrivivio.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewPrivivio.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewPrivivio.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewPrivivio.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewPrivivio.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewPrivivio.Appearance.SelectedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.grdViewPrivivio.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewPrivivio.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.grdViewPrivivio.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewPrivivio.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBateria, Me.colFrota1, Me.colPlaca1, Me.colStatus1, Me.colTempo, Me.colTempoEstimado, Me.colDestino, Me.colLocalização, Me.colFlagCor, Me.colLatitude, Me.colLongitude, Me.colTempoOriginal, Me.colTempoFaixa1, Me.colTempoFaixa2, Me.colTempoSemComunicacao, Me.colidVeiculo, Me.colTempoOriginal1, Me.colBateriaOriginal})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Faixa Amarela"
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue1.Expression = "[FlagCor] = 1"
        FormatConditionRuleValue1.PredefinedName = "Yellow Fill, Yellow Text"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Name = "Faixa Vermelha"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue2.Expression = "[FlagCor] = 2"
        FormatConditionRuleValue2.PredefinedName = "Red Fill, Red Text"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.grdViewPrivivio.FormatRules.Add(GridFormatRule1)
        Me.grdViewPrivivio.FormatRules.Add(GridFormatRule2)
        Me.grdViewPrivivio.GridControl = Me.grdPrivivio
        Me.grdViewPrivivio.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdViewPrivivio.Name = "grdViewPrivivio"
        Me.grdViewPrivivio.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdViewPrivivio.OptionsBehavior.Editable = False
        Me.grdViewPrivivio.OptionsBehavior.ReadOnly = True
        Me.grdViewPrivivio.OptionsCustomization.AllowFilter = False
        Me.grdViewPrivivio.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdViewPrivivio.OptionsMenu.EnableColumnMenu = False
        Me.grdViewPrivivio.OptionsMenu.EnableFooterMenu = False
        Me.grdViewPrivivio.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewPrivivio.OptionsPrint.AutoWidth = False
        Me.grdViewPrivivio.OptionsPrint.PrintFooter = False
        Me.grdViewPrivivio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdViewPrivivio.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grdViewPrivivio.OptionsView.ShowAutoFilterRow = True
        Me.grdViewPrivivio.OptionsView.ShowGroupedColumns = True
        Me.grdViewPrivivio.OptionsView.ShowGroupPanel = False
        Me.grdViewPrivivio.OptionsView.ShowIndicator = False
        '
        'colBateria
        '
        Me.colBateria.FieldName = "Bateria"
        Me.colBateria.Name = "colBateria"
        Me.colBateria.Visible = True
        Me.colBateria.VisibleIndex = 0
        '
        'colFrota1
        '
        Me.colFrota1.FieldName = "Frota"
        Me.colFrota1.Name = "colFrota1"
        Me.colFrota1.Visible = True
        Me.colFrota1.VisibleIndex = 1
        '
        'colPlaca1
        '
        Me.colPlaca1.FieldName = "Placa"
        Me.colPlaca1.Name = "colPlaca1"
        Me.colPlaca1.Visible = True
        Me.colPlaca1.VisibleIndex = 2
        '
        'colStatus1
        '
        Me.colStatus1.FieldName = "Status"
        Me.colStatus1.Name = "colStatus1"
        Me.colStatus1.Visible = True
        Me.colStatus1.VisibleIndex = 3
        '
        'colTempo
        '
        Me.colTempo.FieldName = "Tempo"
        Me.colTempo.Name = "colTempo"
        Me.colTempo.Visible = True
        Me.colTempo.VisibleIndex = 4
        '
        'colTempoEstimado
        '
        Me.colTempoEstimado.FieldName = "Tempo Estimado"
        Me.colTempoEstimado.Name = "colTempoEstimado"
        '
        'colDestino
        '
        Me.colDestino.FieldName = "Destino"
        Me.colDestino.Name = "colDestino"
        Me.colDestino.Visible = True
        Me.colDestino.VisibleIndex = 5
        '
        'colLocalização
        '
        Me.colLocalização.FieldName = "Localização"
        Me.colLocalização.Name = "colLocalização"
        Me.colLocalização.Visible = True
        Me.colLocalização.VisibleIndex = 6
        '
        'colFlagCor
        '
        Me.colFlagCor.FieldName = "FlagCor"
        Me.colFlagCor.Name = "colFlagCor"
        '
        'colLatitude
        '
        Me.colLatitude.FieldName = "Latitude"
        Me.colLatitude.Name = "colLatitude"
        '
        'colLongitude
        '
        Me.colLongitude.FieldName = "Longitude"
        Me.colLongitude.Name = "colLongitude"
        '
        'colTempoOriginal
        '
        Me.colTempoOriginal.FieldName = "TempoOriginal"
        Me.colTempoOriginal.Name = "colTempoOriginal"
        '
        'colTempoFaixa1
        '
        Me.colTempoFaixa1.FieldName = "TempoFaixa1"
        Me.colTempoFaixa1.Name = "colTempoFaixa1"
        '
        'colTempoFaixa2
        '
        Me.colTempoFaixa2.FieldName = "TempoFaixa2"
        Me.colTempoFaixa2.Name = "colTempoFaixa2"
        '
        'colTempoSemComunicacao
        '
        Me.colTempoSemComunicacao.FieldName = "TempoSemComunicacao"
        Me.colTempoSemComunicacao.Name = "colTempoSemComunicacao"
        '
        'colidVeiculo
        '
        Me.colidVeiculo.FieldName = "idVeiculo"
        Me.colidVeiculo.Name = "colidVeiculo"
        '
        'colTempoOriginal1
        '
        Me.colTempoOriginal1.FieldName = "TempoOriginal"
        Me.colTempoOriginal1.Name = "colTempoOriginal1"
        '
        'colBateriaOriginal
        '
        Me.colBateriaOriginal.FieldName = "BateriaOriginal"
        Me.colBateriaOriginal.Name = "colBateriaOriginal"
        '
        'pnlDashboardPrivivioFiltroVeiculo
        '
        Me.pnlDashboardPrivivioFiltroVeiculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDashboardPrivivioFiltroVeiculo.Controls.Add(Me.pnlBordaAtualizaDashboardPrivivio)
        Me.pnlDashboardPrivivioFiltroVeiculo.Controls.Add(Me.chkDashboardPrivivioFiltroStatus)
        Me.pnlDashboardPrivivioFiltroVeiculo.Controls.Add(Me.cmbDashboardPrivivioFiltroStatus)
        Me.pnlDashboardPrivivioFiltroVeiculo.Controls.Add(Me.lblMostrarVeiculos)
        Me.pnlDashboardPrivivioFiltroVeiculo.Controls.Add(Me.chkDashBoardPrivivioTodosVeiculos)
        Me.pnlDashboardPrivivioFiltroVeiculo.Controls.Add(Me.chkDashboardPrivivioVeiculosAtivos)
        Me.pnlDashboardPrivivioFiltroVeiculo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDashboardPrivivioFiltroVeiculo.Location = New System.Drawing.Point(5, 9)
        Me.pnlDashboardPrivivioFiltroVeiculo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlDashboardPrivivioFiltroVeiculo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDashboardPrivivioFiltroVeiculo.Name = "pnlDashboardPrivivioFiltroVeiculo"
        Me.pnlDashboardPrivivioFiltroVeiculo.Size = New System.Drawing.Size(640, 36)
        Me.pnlDashboardPrivivioFiltroVeiculo.TabIndex = 0
        '
        'pnlBordaAtualizaDashboardPrivivio
        '
        Me.pnlBordaAtualizaDashboardPrivivio.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.pnlBordaAtualizaDashboardPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaAtualizaDashboardPrivivio.Controls.Add(Me.lblAtualizaDashboardPrivivio)
        Me.pnlBordaAtualizaDashboardPrivivio.Controls.Add(Me.pnlAtualizaDashboardPrivivio)
        Me.pnlBordaAtualizaDashboardPrivivio.Location = New System.Drawing.Point(542, 6)
        Me.pnlBordaAtualizaDashboardPrivivio.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaAtualizaDashboardPrivivio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaAtualizaDashboardPrivivio.Name = "pnlBordaAtualizaDashboardPrivivio"
        Me.pnlBordaAtualizaDashboardPrivivio.Size = New System.Drawing.Size(92, 24)
        Me.pnlBordaAtualizaDashboardPrivivio.TabIndex = 5
        '
        'lblAtualizaDashboardPrivivio
        '
        Me.lblAtualizaDashboardPrivivio.Location = New System.Drawing.Point(23, 6)
        Me.lblAtualizaDashboardPrivivio.Name = "lblAtualizaDashboardPrivivio"
        Me.lblAtualizaDashboardPrivivio.Size = New System.Drawing.Size(62, 13)
        Me.lblAtualizaDashboardPrivivio.TabIndex = 1
        Me.lblAtualizaDashboardPrivivio.Text = "Atualizar"
        Me.lblAtualizaDashboardPrivivio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttpPrincipal.SetToolTip(Me.lblAtualizaDashboardPrivivio, "Atualiza os dados da tela com as informações mais recentes do banco de dados")
        '
        'pnlAtualizaDashboardPrivivio
        '
        Me.pnlAtualizaDashboardPrivivio.BackgroundImage = My.Resources.Resources.Atualizar
        Me.pnlAtualizaDashboardPrivivio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlAtualizaDashboardPrivivio.Location = New System.Drawing.Point(7, 4)
        Me.pnlAtualizaDashboardPrivivio.Name = "pnlAtualizaDashboardPrivivio"
        Me.pnlAtualizaDashboardPrivivio.Size = New System.Drawing.Size(16, 16)
        Me.pnlAtualizaDashboardPrivivio.TabIndex = 0
        Me.ttpPrincipal.SetToolTip(Me.pnlAtualizaDashboardPrivivio, "Atualiza os dados da tela com as informações mais recentes do banco de dados")
        '
        'chkDashboardPrivivioFiltroStatus
        '
        Me.chkDashboardPrivivioFiltroStatus.Location = New System.Drawing.Point(280, 9)
        Me.chkDashboardPrivivioFiltroStatus.Name = "chkDashboardPrivivioFiltroStatus"
        Me.chkDashboardPrivivioFiltroStatus.Properties.Caption = "Status Específico"
        Me.chkDashboardPrivivioFiltroStatus.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkDashboardPrivivioFiltroStatus.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkDashboardPrivivioFiltroStatus.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkDashboardPrivivioFiltroStatus.Properties.RadioGroupIndex = 0
        Me.chkDashboardPrivivioFiltroStatus.Size = New System.Drawing.Size(104, 19)
        Me.chkDashboardPrivivioFiltroStatus.TabIndex = 3
        Me.chkDashboardPrivivioFiltroStatus.TabStop = False
        Me.ttpPrincipal.SetToolTip(Me.chkDashboardPrivivioFiltroStatus, "Mostra os veículos em um status específico")
        '
        'cmbDashboardPrivivioFiltroStatus
        '
        Me.cmbDashboardPrivivioFiltroStatus.EditValue = "Selecione"
        Me.cmbDashboardPrivivioFiltroStatus.Enabled = False
        Me.cmbDashboardPrivivioFiltroStatus.EnterMoveNextControl = True
        Me.cmbDashboardPrivivioFiltroStatus.Location = New System.Drawing.Point(388, 8)
        Me.cmbDashboardPrivivioFiltroStatus.Name = "cmbDashboardPrivivioFiltroStatus"
        Me.cmbDashboardPrivivioFiltroStatus.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbDashboardPrivivioFiltroStatus.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbDashboardPrivivioFiltroStatus.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbDashboardPrivivioFiltroStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDashboardPrivivioFiltroStatus.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbDashboardPrivivioFiltroStatus.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbDashboardPrivivioFiltroStatus.Properties.NullText = "Selecione"
        Me.cmbDashboardPrivivioFiltroStatus.Properties.NullValuePrompt = "Selecione"
        Me.cmbDashboardPrivivioFiltroStatus.Size = New System.Drawing.Size(148, 22)
        Me.cmbDashboardPrivivioFiltroStatus.TabIndex = 4
        '
        'lblMostrarVeiculos
        '
        Me.lblMostrarVeiculos.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMostrarVeiculos.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.lblMostrarVeiculos.Appearance.Options.UseFont = True
        Me.lblMostrarVeiculos.Appearance.Options.UseForeColor = True
        Me.lblMostrarVeiculos.Location = New System.Drawing.Point(8, 11)
        Me.lblMostrarVeiculos.Name = "lblMostrarVeiculos"
        Me.lblMostrarVeiculos.Size = New System.Drawing.Size(48, 13)
        Me.lblMostrarVeiculos.TabIndex = 0
        Me.lblMostrarVeiculos.Text = "Mostrar:"
        '
        'chkDashBoardPrivivioTodosVeiculos
        '
        Me.chkDashBoardPrivivioTodosVeiculos.EditValue = True
        Me.chkDashBoardPrivivioTodosVeiculos.Location = New System.Drawing.Point(64, 9)
        Me.chkDashBoardPrivivioTodosVeiculos.Name = "chkDashBoardPrivivioTodosVeiculos"
        Me.chkDashBoardPrivivioTodosVeiculos.Properties.Caption = "Todos os Veículos"
        Me.chkDashBoardPrivivioTodosVeiculos.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkDashBoardPrivivioTodosVeiculos.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkDashBoardPrivivioTodosVeiculos.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkDashBoardPrivivioTodosVeiculos.Properties.RadioGroupIndex = 0
        Me.chkDashBoardPrivivioTodosVeiculos.Size = New System.Drawing.Size(112, 19)
        Me.chkDashBoardPrivivioTodosVeiculos.TabIndex = 1
        Me.ttpPrincipal.SetToolTip(Me.chkDashBoardPrivivioTodosVeiculos, "Mostra todos os veículos")
        '
        'chkDashboardPrivivioVeiculosAtivos
        '
        Me.chkDashboardPrivivioVeiculosAtivos.Location = New System.Drawing.Point(178, 9)
        Me.chkDashboardPrivivioVeiculosAtivos.Name = "chkDashboardPrivivioVeiculosAtivos"
        Me.chkDashboardPrivivioVeiculosAtivos.Properties.Caption = "Veículos Ativos"
        Me.chkDashboardPrivivioVeiculosAtivos.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkDashboardPrivivioVeiculosAtivos.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.chkDashboardPrivivioVeiculosAtivos.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkDashboardPrivivioVeiculosAtivos.Properties.RadioGroupIndex = 0
        Me.chkDashboardPrivivioVeiculosAtivos.Size = New System.Drawing.Size(98, 19)
        Me.chkDashboardPrivivioVeiculosAtivos.TabIndex = 2
        Me.chkDashboardPrivivioVeiculosAtivos.TabStop = False
        Me.ttpPrincipal.SetToolTip(Me.chkDashboardPrivivioVeiculosAtivos, "Mostra apenas os veículos ativos")
        '
        'pnlDashboardTotaisPrivivio
        '
        Me.pnlDashboardTotaisPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDashboardTotaisPrivivio.Controls.Add(Me.pnlDashboardTotalVeiculosPrivivio)
        Me.pnlDashboardTotaisPrivivio.Controls.Add(Me.pnlSeparador)
        Me.pnlDashboardTotaisPrivivio.Controls.Add(Me.pnlDashboardLegendaPrivivio)
        Me.pnlDashboardTotaisPrivivio.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDashboardTotaisPrivivio.Location = New System.Drawing.Point(5, 496)
        Me.pnlDashboardTotaisPrivivio.Name = "pnlDashboardTotaisPrivivio"
        Me.pnlDashboardTotaisPrivivio.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlDashboardTotaisPrivivio.Size = New System.Drawing.Size(640, 88)
        Me.pnlDashboardTotaisPrivivio.TabIndex = 2
        Me.pnlDashboardTotaisPrivivio.Visible = False
        '
        'pnlDashboardTotalVeiculosPrivivio
        '
        Me.pnlDashboardTotalVeiculosPrivivio.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlDashboardTotalVeiculosPrivivio.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pnlDashboardTotalVeiculosPrivivio.AppearanceCaption.Options.UseFont = True
        Me.pnlDashboardTotalVeiculosPrivivio.AppearanceCaption.Options.UseForeColor = True
        Me.pnlDashboardTotalVeiculosPrivivio.AppearanceCaption.Options.UseTextOptions = True
        Me.pnlDashboardTotalVeiculosPrivivio.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlDashboardTotalVeiculosPrivivio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlDashboardTotalVeiculosPrivivio.Controls.Add(Me.lblIndisponivel)
        Me.pnlDashboardTotalVeiculosPrivivio.Controls.Add(Me.lblParado)
        Me.pnlDashboardTotalVeiculosPrivivio.Controls.Add(Me.lblInativo)
        Me.pnlDashboardTotalVeiculosPrivivio.Controls.Add(Me.lblEmMovimento)
        Me.pnlDashboardTotalVeiculosPrivivio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDashboardTotalVeiculosPrivivio.Location = New System.Drawing.Point(0, 5)
    End Sub

End Class
