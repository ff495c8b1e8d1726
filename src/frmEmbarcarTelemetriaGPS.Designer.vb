<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEmbarcarTelemetriaGPS
    Inherits Dalredex.frmMatrizConsulta

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmbarcarTelemetriaGPS))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.idCalcTelemetria = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidProfile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVelocidadeSeco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVelocidadeChuva = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAceleracaoBrusca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFreadaBrusca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.idVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.idProfile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Placa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EmbarcarTelemetria = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnEmbarcar = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colOdometro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DataTransmissao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Modelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.idEquipamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToleranciaSeco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToleranciaChuva = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DsOperTelemetriaGPSRetornaVeiculos = New Dalredex.dsOperTelemetriaGPSRetornaVeiculos()
        Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter = New Dalredex.dsOperTelemetriaGPSRetornaVeiculosTableAdapters.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter()
        CType(Me.grdConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.cmbPersonalizado1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPersonalizado2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEmbarcar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOperTelemetriaGPSRetornaVeiculos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdConsulta
        '
        Me.grdConsulta.DataSource = Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource
        Me.grdConsulta.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdConsulta.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdConsulta.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnEmbarcar})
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.EmbarcarTelemetria, Me.Placa, Me.colVelocidadeSeco, Me.ToleranciaSeco, Me.colVelocidadeChuva, Me.ToleranciaChuva, Me.colAceleracaoBrusca, Me.colFreadaBrusca, Me.colOdometro, Me.DataTransmissao, Me.idCalcTelemetria, Me.colidProfile, Me.idVeiculo, Me.idProfile, Me.Modelo, Me.idEquipamento})
        Me.grdRegistro.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdRegistro.OptionsBehavior.Editable = False
        Me.grdRegistro.OptionsBehavior.ReadOnly = True
        Me.grdRegistro.OptionsCustomization.AllowFilter = False
        Me.grdRegistro.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdRegistro.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdRegistro.OptionsMenu.EnableColumnMenu = False
        Me.grdRegistro.OptionsMenu.EnableFooterMenu = False
        Me.grdRegistro.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdRegistro.OptionsPrint.AutoWidth = False
        Me.grdRegistro.OptionsPrint.PrintFooter = False
        Me.grdRegistro.OptionsView.EnableAppearanceEvenRow = True
        Me.grdRegistro.OptionsView.ShowAutoFilterRow = True
        Me.grdRegistro.OptionsView.ShowDetailButtons = False
        Me.grdRegistro.OptionsView.ShowFooter = True
        Me.grdRegistro.OptionsView.ShowGroupedColumns = True
        Me.grdRegistro.OptionsView.ShowIndicator = False
        '
        'pnlExportar
        '
        Me.pnlExportar.Visible = False
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.ImageOptions.Image = CType(resources.GetObject("cmdAtualizar.ImageOptions.Image"), System.Drawing.Image)
        '
        'pnlFiltro
        '
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'cmbPersonalizado1
        '
        Me.cmbPersonalizado1.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbPersonalizado1.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbPersonalizado1.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbPersonalizado1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'cmbPersonalizado2
        '
        Me.cmbPersonalizado2.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cmbPersonalizado2.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbPersonalizado2.Properties.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.cmbPersonalizado2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'idCalcTelemetria
        '
        Me.idCalcTelemetria.Caption = "idCalcTelemetria"
        Me.idCalcTelemetria.FieldName = "idCalcTelemetria"
        Me.idCalcTelemetria.Name = "idCalcTelemetria"
        '
        'colidProfile
        '
        Me.colidProfile.FieldName = "idProfile"
        Me.colidProfile.Name = "colidProfile"
        '
        'colVelocidadeSeco
        '
        Me.colVelocidadeSeco.AppearanceCell.Options.UseTextOptions = True
        Me.colVelocidadeSeco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVelocidadeSeco.Caption = "Velocidade Seco (km/h)"
        Me.colVelocidadeSeco.FieldName = "VelocidadeSeco"
        Me.colVelocidadeSeco.Name = "colVelocidadeSeco"
        Me.colVelocidadeSeco.Visible = True
        Me.colVelocidadeSeco.VisibleIndex = 2
        '
        'colVelocidadeChuva
        '
        Me.colVelocidadeChuva.AppearanceCell.Options.UseTextOptions = True
        Me.colVelocidadeChuva.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVelocidadeChuva.Caption = "Velocidade Chuva (km/h)"
        Me.colVelocidadeChuva.FieldName = "VelocidadeChuva"
        Me.colVelocidadeChuva.Name = "colVelocidadeChuva"
        Me.colVelocidadeChuva.Visible = True
        Me.colVelocidadeChuva.VisibleIndex = 4
        '
        'colAceleracaoBrusca
        '
        Me.colAceleracaoBrusca.AppearanceCell.Options.UseTextOptions = True
        Me.colAceleracaoBrusca.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAceleracaoBrusca.Caption = "Aceleração Brusca (km/h/s)"
        Me.colAceleracaoBrusca.FieldName = "AceleracaoBrusca"
        Me.colAceleracaoBrusca.Name = "colAceleracaoBrusca"
        Me.colAceleracaoBrusca.Visible = True
        Me.colAceleracaoBrusca.VisibleIndex = 6
        '
        'colFreadaBrusca
        '
        Me.colFreadaBrusca.AppearanceCell.Options.UseTextOptions = True
        Me.colFreadaBrusca.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colFreadaBrusca.Caption = "Freada Brusca (km/h/s)"
        Me.colFreadaBrusca.FieldName = "FreadaBrusca"
        Me.colFreadaBrusca.Name = "colFreadaBrusca"
        Me.colFreadaBrusca.Visible = True
        Me.colFreadaBrusca.VisibleIndex = 7
        '
        'idVeiculo
        '
        Me.idVeiculo.Caption = "idVeiculo"
        Me.idVeiculo.FieldName = "idVeiculo"
        Me.idVeiculo.Name = "idVeiculo"
        '
        'idProfile
        '
        Me.idProfile.Caption = "idProfile"
        Me.idProfile.FieldName = "idProfile"
        Me.idProfile.Name = "idProfile"
        '
        'Placa
        '
        Me.Placa.AppearanceCell.Options.UseTextOptions = True
        Me.Placa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Placa.Caption = "Placa"
        Me.Placa.FieldName = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.Visible = True
        Me.Placa.VisibleIndex = 1
        '
        'EmbarcarTelemetria
        '
        Me.EmbarcarTelemetria.Caption = "Embarcar Telemetria"
        Me.EmbarcarTelemetria.ColumnEdit = Me.btnEmbarcar
        Me.EmbarcarTelemetria.Name = "EmbarcarTelemetria"
        Me.EmbarcarTelemetria.Visible = True
        Me.EmbarcarTelemetria.VisibleIndex = 0
        '
        'btnEmbarcar
        '
        Me.btnEmbarcar.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.Avancar
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject2.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject2.Options.UseBackColor = True
        SerializableAppearanceObject3.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject3.Options.UseBackColor = True
        SerializableAppearanceObject4.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject4.Options.UseBackColor = True
        Me.btnEmbarcar.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnEmbarcar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnEmbarcar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnEmbarcar.Name = "btnEmbarcar"
        Me.btnEmbarcar.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colOdometro
        '
        Me.colOdometro.AppearanceCell.Options.UseTextOptions = True
        Me.colOdometro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOdometro.Caption = "Odômetro"
        Me.colOdometro.FieldName = "Odômetro"
        Me.colOdometro.Name = "colOdometro"
        Me.colOdometro.Visible = True
        Me.colOdometro.VisibleIndex = 8
        '
        'DataTransmissao
        '
        Me.DataTransmissao.AppearanceCell.Options.UseTextOptions = True
        Me.DataTransmissao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataTransmissao.Caption = "Data da Transmissão"
        Me.DataTransmissao.FieldName = "DataTransmissao"
        Me.DataTransmissao.Name = "DataTransmissao"
        Me.DataTransmissao.Visible = True
        Me.DataTransmissao.VisibleIndex = 9
        '
        'Modelo
        '
        Me.Modelo.Caption = "Modelo"
        Me.Modelo.FieldName = "Modelo"
        Me.Modelo.Name = "Modelo"
        '
        'idEquipamento
        '
        Me.idEquipamento.Caption = "idEquipamento"
        Me.idEquipamento.FieldName = "idEquipamento"
        Me.idEquipamento.Name = "idEquipamento"
        '
        'ToleranciaSeco
        '
        Me.ToleranciaSeco.AppearanceCell.Options.UseTextOptions = True
        Me.ToleranciaSeco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ToleranciaSeco.Caption = "Tolerância Seco (seg.)"
        Me.ToleranciaSeco.FieldName = "ToleranciaSeco"
        Me.ToleranciaSeco.Name = "ToleranciaSeco"
        Me.ToleranciaSeco.Visible = True
        Me.ToleranciaSeco.VisibleIndex = 3
        '
        'ToleranciaChuva
        '
        Me.ToleranciaChuva.AppearanceCell.Options.UseTextOptions = True
        Me.ToleranciaChuva.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ToleranciaChuva.Caption = "Tolerância Chuva (seg.)"
        Me.ToleranciaChuva.FieldName = "ToleranciaChuva"
        Me.ToleranciaChuva.Name = "ToleranciaChuva"
        Me.ToleranciaChuva.Visible = True
        Me.ToleranciaChuva.VisibleIndex = 5
        '
        'DsOperTelemetriaGPSRetornaVeiculos
        '
        Me.DsOperTelemetriaGPSRetornaVeiculos.DataSetName = "dsOperTelemetriaGPSRetornaVeiculos"
        Me.DsOperTelemetriaGPSRetornaVeiculos.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource
        '
        Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource.DataMember = "Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid"
        Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource.DataSource = Me.DsOperTelemetriaGPSRetornaVeiculos
        '
        'Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'frmEmbarcarTelemetriaGPS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmEmbarcarTelemetriaGPS"
        Me.Text = "Embarcar Telemetria GPS"
        CType(Me.grdConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        CType(Me.cmbPersonalizado1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPersonalizado2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEmbarcar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOperTelemetriaGPSRetornaVeiculos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents colidProfileTelemetriaQuanta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidProfile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFlagVelocidadeSeco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFlagVelocidadeChuva As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFlagAceleracaoBrusca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFlagFreadaBrusca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVelocidadeSeco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVelocidadeChuva As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAceleracaoBrusca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFreadaBrusca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnEmbarcar As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents idVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents idProfile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Placa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmbarcarTelemetria As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOdometro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataTransmissao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Modelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents idEquipamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents idCalcTelemetria As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToleranciaSeco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToleranciaChuva As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QryDalredexCadastroTelemetriaGPSRetornaGridBindingSource As BindingSource
    Friend WithEvents DsOperTelemetriaGPSRetornaVeiculos As dsOperTelemetriaGPSRetornaVeiculos
    Friend WithEvents Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter As Dalredex.dsOperTelemetriaGPSRetornaVeiculosTableAdapters.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter
End Class
