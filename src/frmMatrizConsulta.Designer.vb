<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatrizConsulta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMatrizConsulta))
        Me.sfdArquivo = New System.Windows.Forms.SaveFileDialog()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlGrid = New System.Windows.Forms.Panel()
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.pnlBordaGrid = New DevExpress.XtraEditors.PanelControl()
        Me.grdConsulta = New DevExpress.XtraGrid.GridControl()
        Me.grdRegistro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlTopoBotao = New System.Windows.Forms.Panel()
        Me.pnlDireito = New System.Windows.Forms.Panel()
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl()
        Me.lblPersonalizado2 = New System.Windows.Forms.Label()
        Me.cmbPersonalizado2 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.lblPersonalizado1 = New System.Windows.Forms.Label()
        Me.cmbPersonalizado1 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.pnlBotoes = New System.Windows.Forms.Panel()
        Me.cmdAtualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlExportar = New System.Windows.Forms.Panel()
        Me.cmdExportaCSV = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExportaPDF = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExportaExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImprimir = New DevExpress.XtraEditors.SimpleButton()
        Me.ttpMatrizConsulta = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.bgwGrid = New System.ComponentModel.BackgroundWorker()
        Me.pnlFundo.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBordaGrid.SuspendLayout()
        CType(Me.grdConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopoBotao.SuspendLayout()
        Me.pnlDireito.SuspendLayout()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.cmbPersonalizado2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPersonalizado1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBotoes.SuspendLayout()
        Me.pnlExportar.SuspendLayout()
        Me.SuspendLayout()
        '
        'sfdArquivo
        '
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo.BackgroundImage = Global.Dalredex.My.Resources.Resources.Icone_Logo_3S_Metade_Branco
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlLogo.Location = New System.Drawing.Point(4, 4)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(52, 52)
        Me.pnlLogo.TabIndex = 10
        Me.ttpMatrizConsulta.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Softhouse Exemplo")
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlGrid)
        Me.pnlFundo.Controls.Add(Me.pnlTopoBotao)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 30)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Size = New System.Drawing.Size(984, 655)
        Me.pnlFundo.TabIndex = 9
        '
        'pnlGrid
        '
        Me.pnlGrid.Controls.Add(Me.pgpProgresso)
        Me.pnlGrid.Controls.Add(Me.pnlBordaGrid)
        Me.pnlGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrid.Location = New System.Drawing.Point(0, 92)
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlGrid.Size = New System.Drawing.Size(984, 563)
        Me.pnlGrid.TabIndex = 2
        '
        'pgpProgresso
        '
        Me.pgpProgresso.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pgpProgresso.Appearance.Options.UseBackColor = True
        Me.pgpProgresso.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pgpProgresso.AppearanceCaption.Options.UseFont = True
        Me.pgpProgresso.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.pgpProgresso.AppearanceDescription.Options.UseFont = True
        Me.pgpProgresso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pgpProgresso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pgpProgresso.Caption = "Por Favor Aguarde"
        Me.pgpProgresso.Description = "Carregando ..."
        Me.pgpProgresso.ImageHorzOffset = 8
        Me.pgpProgresso.Location = New System.Drawing.Point(396, 274)
        Me.pgpProgresso.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.pgpProgresso.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pgpProgresso.Name = "pgpProgresso"
        Me.pgpProgresso.ShowToolTips = False
        Me.pgpProgresso.Size = New System.Drawing.Size(192, 51)
        Me.pgpProgresso.TabIndex = 7
        Me.pgpProgresso.TabStop = False
        Me.pgpProgresso.Visible = False
        '
        'pnlBordaGrid
        '
        Me.pnlBordaGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlBordaGrid.Controls.Add(Me.grdConsulta)
        Me.pnlBordaGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBordaGrid.Location = New System.Drawing.Point(4, 0)
        Me.pnlBordaGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlBordaGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBordaGrid.Name = "pnlBordaGrid"
        Me.pnlBordaGrid.Size = New System.Drawing.Size(976, 559)
        Me.pnlBordaGrid.TabIndex = 0
        '
        'grdConsulta
        '
        Me.grdConsulta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdConsulta.Location = New System.Drawing.Point(2, 2)
        Me.grdConsulta.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdConsulta.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdConsulta.MainView = Me.grdRegistro
        Me.grdConsulta.Name = "grdConsulta"
        Me.grdConsulta.Size = New System.Drawing.Size(972, 555)
        Me.grdConsulta.TabIndex = 1
        Me.grdConsulta.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdRegistro})
        '
        'grdRegistro
        '
        Me.grdRegistro.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdRegistro.Appearance.Empty.Options.UseBackColor = True
        Me.grdRegistro.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdRegistro.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdRegistro.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdRegistro.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdRegistro.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdRegistro.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdRegistro.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdRegistro.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdRegistro.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdRegistro.Appearance.GroupPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdRegistro.Appearance.GroupPanel.Options.UseFont = True
        Me.grdRegistro.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdRegistro.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdRegistro.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdRegistro.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdRegistro.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdRegistro.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdRegistro.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdRegistro.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdRegistro.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdRegistro.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grdRegistro.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdRegistro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdRegistro.GridControl = Me.grdConsulta
        Me.grdRegistro.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdRegistro.Name = "grdRegistro"
        Me.grdRegistro.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdRegistro.OptionsBehavior.Editable = False
        Me.grdRegistro.OptionsBehavior.ReadOnly = True
        Me.grdRegistro.OptionsCustomization.AllowFilter = False
        Me.grdRegistro.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdRegistro.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdRegistro.OptionsFind.AllowFindPanel = False
        Me.grdRegistro.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.Bottom
        Me.grdRegistro.OptionsMenu.EnableColumnMenu = False
        Me.grdRegistro.OptionsMenu.EnableFooterMenu = False
        Me.grdRegistro.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdRegistro.OptionsPrint.AutoWidth = False
        Me.grdRegistro.OptionsPrint.PrintFooter = False
        Me.grdRegistro.OptionsView.EnableAppearanceEvenRow = True
        Me.grdRegistro.OptionsView.ShowAutoFilterRow = True
        Me.grdRegistro.OptionsView.ShowFooter = True
        Me.grdRegistro.OptionsView.ShowGroupedColumns = True
        Me.grdRegistro.OptionsView.ShowIndicator = False
        '
        'pnlTopoBotao
        '
        Me.pnlTopoBotao.Controls.Add(Me.pnlDireito)
        Me.pnlTopoBotao.Controls.Add(Me.pnlBotoes)
        Me.pnlTopoBotao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopoBotao.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopoBotao.Name = "pnlTopoBotao"
        Me.pnlTopoBotao.Size = New System.Drawing.Size(984, 92)
        Me.pnlTopoBotao.TabIndex = 0
        '
        'pnlDireito
        '
        Me.pnlDireito.Controls.Add(Me.pnlFiltro)
        Me.pnlDireito.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDireito.Location = New System.Drawing.Point(0, 32)
        Me.pnlDireito.Name = "pnlDireito"
        Me.pnlDireito.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlDireito.Size = New System.Drawing.Size(984, 60)
        Me.pnlDireito.TabIndex = 14
        '
        'pnlFiltro
        '
        Me.pnlFiltro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFiltro.Controls.Add(Me.lblPersonalizado2)
        Me.pnlFiltro.Controls.Add(Me.cmbPersonalizado2)
        Me.pnlFiltro.Controls.Add(Me.lblPersonalizado1)
        Me.pnlFiltro.Controls.Add(Me.cmbPersonalizado1)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFiltro.Location = New System.Drawing.Point(4, 0)
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(976, 56)
        Me.pnlFiltro.TabIndex = 1
        '
        'lblPersonalizado2
        '
        Me.lblPersonalizado2.Location = New System.Drawing.Point(152, 8)
        Me.lblPersonalizado2.Name = "lblPersonalizado2"
        Me.lblPersonalizado2.Size = New System.Drawing.Size(130, 14)
        Me.lblPersonalizado2.TabIndex = 90
        Me.lblPersonalizado2.Text = "[Personalizado]"
        Me.lblPersonalizado2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPersonalizado2
        '
        Me.cmbPersonalizado2.EnterMoveNextControl = True
        Me.cmbPersonalizado2.Location = New System.Drawing.Point(152, 28)
        Me.cmbPersonalizado2.Name = "cmbPersonalizado2"
        Me.cmbPersonalizado2.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbPersonalizado2.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbPersonalizado2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbPersonalizado2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPersonalizado2.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbPersonalizado2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbPersonalizado2.Properties.NullText = "-"
        Me.cmbPersonalizado2.Size = New System.Drawing.Size(132, 22)
        Me.cmbPersonalizado2.TabIndex = 1
        '
        'lblPersonalizado1
        '
        Me.lblPersonalizado1.Location = New System.Drawing.Point(8, 8)
        Me.lblPersonalizado1.Name = "lblPersonalizado1"
        Me.lblPersonalizado1.Size = New System.Drawing.Size(130, 14)
        Me.lblPersonalizado1.TabIndex = 88
        Me.lblPersonalizado1.Text = "[Personalizado]"
        Me.lblPersonalizado1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPersonalizado1
        '
        Me.cmbPersonalizado1.EnterMoveNextControl = True
        Me.cmbPersonalizado1.Location = New System.Drawing.Point(8, 28)
        Me.cmbPersonalizado1.Name = "cmbPersonalizado1"
        Me.cmbPersonalizado1.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbPersonalizado1.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbPersonalizado1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmbPersonalizado1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPersonalizado1.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbPersonalizado1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbPersonalizado1.Properties.NullText = "-"
        Me.cmbPersonalizado1.Size = New System.Drawing.Size(132, 22)
        Me.cmbPersonalizado1.TabIndex = 0
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Controls.Add(Me.cmdAtualizar)
        Me.pnlBotoes.Controls.Add(Me.pnlExportar)
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 0)
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Size = New System.Drawing.Size(984, 32)
        Me.pnlBotoes.TabIndex = 13
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdAtualizar.ImageOptions.Image = Global.Dalredex.My.Resources.Resources.Atualizar
        Me.cmdAtualizar.Location = New System.Drawing.Point(58, 4)
        Me.cmdAtualizar.Name = "cmdAtualizar"
        Me.cmdAtualizar.Size = New System.Drawing.Size(104, 24)
        Me.cmdAtualizar.TabIndex = 0
        Me.cmdAtualizar.Text = "Atualizar"
        Me.cmdAtualizar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.cmdAtualizar.ToolTipTitle = "Atualizar"
        '
        'pnlExportar
        '
        Me.pnlExportar.Controls.Add(Me.cmdExportaCSV)
        Me.pnlExportar.Controls.Add(Me.cmdExportaPDF)
        Me.pnlExportar.Controls.Add(Me.cmdExportaExcel)
        Me.pnlExportar.Controls.Add(Me.cmdImprimir)
        Me.pnlExportar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlExportar.Location = New System.Drawing.Point(548, 0)
        Me.pnlExportar.Name = "pnlExportar"
        Me.pnlExportar.Size = New System.Drawing.Size(436, 32)
        Me.pnlExportar.TabIndex = 1
        '
        'cmdExportaCSV
        '
        Me.cmdExportaCSV.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExportaCSV.ImageOptions.Image = CType(resources.GetObject("cmdExportaCSV.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExportaCSV.Location = New System.Drawing.Point(112, 4)
        Me.cmdExportaCSV.Name = "cmdExportaCSV"
        Me.cmdExportaCSV.Size = New System.Drawing.Size(104, 24)
        Me.cmdExportaCSV.TabIndex = 1
        Me.cmdExportaCSV.Text = "Texto .csv"
        Me.cmdExportaCSV.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.cmdExportaCSV.ToolTipTitle = "Texto .csv"
        '
        'cmdExportaPDF
        '
        Me.cmdExportaPDF.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExportaPDF.ImageOptions.Image = Global.Dalredex.My.Resources.Resources.Exporta_PDF
        Me.cmdExportaPDF.Location = New System.Drawing.Point(328, 4)
        Me.cmdExportaPDF.Name = "cmdExportaPDF"
        Me.cmdExportaPDF.Size = New System.Drawing.Size(104, 24)
        Me.cmdExportaPDF.TabIndex = 3
        Me.cmdExportaPDF.Text = "Adobe PDF"
        Me.cmdExportaPDF.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.cmdExportaPDF.ToolTipTitle = "Adobe PDF"
        '
        'cmdExportaExcel
        '
        Me.cmdExportaExcel.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdExportaExcel.ImageOptions.Image = Global.Dalredex.My.Resources.Resources.Exporta_Excel
        Me.cmdExportaExcel.Location = New System.Drawing.Point(220, 4)
        Me.cmdExportaExcel.Name = "cmdExportaExcel"
        Me.cmdExportaExcel.Size = New System.Drawing.Size(104, 24)
        Me.cmdExportaExcel.TabIndex = 2
        Me.cmdExportaExcel.Text = "MS Excel"
        Me.cmdExportaExcel.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.cmdExportaExcel.ToolTipTitle = "MS Excel"
        '
        'cmdImprimir
        '
        Me.cmdImprimir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdImprimir.ImageOptions.Image = Global.Dalredex.My.Resources.Resources.Imprimir
        Me.cmdImprimir.Location = New System.Drawing.Point(4, 4)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(104, 24)
        Me.cmdImprimir.TabIndex = 0
        Me.cmdImprimir.Text = "Imprimir"
        Me.cmdImprimir.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.cmdImprimir.ToolTipTitle = "Imprimir"
        '
        'ttpMatrizConsulta
        '
        Me.ttpMatrizConsulta.IsBalloon = True
        '
        'pnlTopo
        '
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(984, 30)
        Me.pnlTopo.TabIndex = 15
        '
        'bgwGrid
        '
        Me.bgwGrid.WorkerSupportsCancellation = True
        '
        'frmMatrizConsulta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmMatrizConsulta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MatrizConsulta"
        Me.pnlFundo.ResumeLayout(False)
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.pnlBordaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBordaGrid.ResumeLayout(False)
        CType(Me.grdConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopoBotao.ResumeLayout(False)
        Me.pnlDireito.ResumeLayout(False)
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.cmbPersonalizado2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPersonalizado1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBotoes.ResumeLayout(False)
        Me.pnlExportar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents sfdArquivo As System.Windows.Forms.SaveFileDialog
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents ttpMatrizConsulta As System.Windows.Forms.ToolTip
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents pnlGrid As System.Windows.Forms.Panel
    Friend WithEvents pnlBordaGrid As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdConsulta As DevExpress.XtraGrid.GridControl
    Public WithEvents grdRegistro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
    Public WithEvents bgwGrid As System.ComponentModel.BackgroundWorker
    Public WithEvents pnlExportar As System.Windows.Forms.Panel
    Friend WithEvents cmdExportaPDF As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdExportaExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImprimir As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdAtualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlDireito As System.Windows.Forms.Panel
    Public WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblPersonalizado1 As System.Windows.Forms.Label
    Public WithEvents cmbPersonalizado1 As DevExpress.XtraEditors.GridLookUpEdit
    Public WithEvents lblPersonalizado2 As System.Windows.Forms.Label
    Public WithEvents cmbPersonalizado2 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents cmdExportaCSV As DevExpress.XtraEditors.SimpleButton
    Public WithEvents pnlBotoes As System.Windows.Forms.Panel
    Public WithEvents pnlTopoBotao As System.Windows.Forms.Panel
End Class
