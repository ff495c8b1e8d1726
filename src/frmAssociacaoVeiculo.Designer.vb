<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssociacaoVeiculo
    Inherits Dalredex.frmMatrizCadastro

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssociacaoVeiculo))
        Me.DsCadAssociacoesGridPrincipal = New Dalredex.dsCadAssociacoesGridPrincipal()
        Me.DsCadAssociacoesGridPrincipalBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Qry_Dalredex_Cadastro_Associacao_RetornaGridTableAdapter = New Dalredex.dsCadAssociacoesGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Associacao_RetornaGridTableAdapter()
        Me.colRazãoSocial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNomeFantasia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCNPJ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInscr_Estadual = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.tabCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCadastro.SuspendLayout()
        Me.tabGrid.SuspendLayout()
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDadosCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDadosCadastro.SuspendLayout()
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadAssociacoesGridPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCadAssociacoesGridPrincipalBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabCadastro
        '
        Me.tabCadastro.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.tabCadastro.Appearance.Options.UseBackColor = True
        Me.tabCadastro.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.tabCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabCadastro.SelectedTabPage = Me.tabGrid
        '
        'tabGrid
        '
        Me.tabGrid.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.tabGrid.Appearance.PageClient.Options.UseBackColor = True
        '
        'ttpMatrizCadastro
        '
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo, "Clique aqui para acessar o site da Vertex Informática")
        Me.ttpMatrizCadastro.SetToolTip(Me.pnlLogo2, "Clique aqui para acessar o site da Vertex Informática")
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.ImageOptions.Image = CType(resources.GetObject("cmdAtualizar.ImageOptions.Image"), System.Drawing.Image)
        '
        'cmdNovoRegistro
        '
        Me.cmdNovoRegistro.ImageOptions.Image = CType(resources.GetObject("cmdNovoRegistro.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdNovoRegistro.Visible = False
        '
        'pnlContainerDados
        '
        Me.pnlContainerDados.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlContainerDados.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlContainerDados.Size = New System.Drawing.Size(964, 563)
        '
        'grpDadosCadastro
        '
        Me.grpDadosCadastro.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.grpDadosCadastro.Appearance.Options.UseBackColor = True
        Me.grpDadosCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpDadosCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpDadosCadastro.Size = New System.Drawing.Size(976, 623)
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.DsCadAssociacoesGridPrincipalBindingSource
        Me.grdCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdCadastro.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnEditar, Me.btnExcluir})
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
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRazãoSocial, Me.colNomeFantasia, Me.colCNPJ, Me.colInscr_Estadual, Me.colEmail, Me.colidSistema})
        Me.grdRegistro.OptionsBehavior.AutoExpandAllGroups = True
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
        Me.grdRegistro.OptionsView.ShowFooter = True
        Me.grdRegistro.OptionsView.ShowGroupedColumns = True
        Me.grdRegistro.OptionsView.ShowIndicator = False
        '
        'Editar
        '
        Me.Editar.Visible = False
        Me.Editar.VisibleIndex = -1
        '
        'btnEditar
        '
        Me.btnEditar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnEditar.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'Excluir
        '
        Me.Excluir.Visible = False
        Me.Excluir.VisibleIndex = -1
        '
        'btnExcluir
        '
        Me.btnExcluir.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnExcluir.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'cmdCopiarCadastro
        '
        Me.cmdCopiarCadastro.ImageOptions.Image = CType(resources.GetObject("cmdCopiarCadastro.ImageOptions.Image"), System.Drawing.Image)
        '
        'DsCadAssociacoesGridPrincipal
        '
        Me.DsCadAssociacoesGridPrincipal.DataSetName = "dsCadAssociacoesGridPrincipal"
        Me.DsCadAssociacoesGridPrincipal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsCadAssociacoesGridPrincipalBindingSource
        '
        Me.DsCadAssociacoesGridPrincipalBindingSource.DataMember = "Qry_Dalredex_Cadastro_Associacao_RetornaGrid"
        Me.DsCadAssociacoesGridPrincipalBindingSource.DataSource = Me.DsCadAssociacoesGridPrincipal
        '
        'Qry_Dalredex_Cadastro_Associacao_RetornaGridTableAdapter
        '
        Me.Qry_Dalredex_Cadastro_Associacao_RetornaGridTableAdapter.ClearBeforeFill = True
        '
        'colRazãoSocial
        '
        Me.colRazãoSocial.FieldName = "Razão Social"
        Me.colRazãoSocial.Name = "colRazãoSocial"
        Me.colRazãoSocial.Visible = True
        Me.colRazãoSocial.VisibleIndex = 0
        '
        'colNomeFantasia
        '
        Me.colNomeFantasia.FieldName = "Nome Fantasia"
        Me.colNomeFantasia.Name = "colNomeFantasia"
        Me.colNomeFantasia.Visible = True
        Me.colNomeFantasia.VisibleIndex = 1
        '
        'colCNPJ
        '
        Me.colCNPJ.FieldName = "CNPJ"
        Me.colCNPJ.Name = "colCNPJ"
        Me.colCNPJ.Visible = True
        Me.colCNPJ.VisibleIndex = 2
        '
        'colInscr_Estadual
        '
        Me.colInscr_Estadual.FieldName = "Inscr_ Estadual"
        Me.colInscr_Estadual.Name = "colInscr_Estadual"
        Me.colInscr_Estadual.Visible = True
        Me.colInscr_Estadual.VisibleIndex = 3
        '
        'colEmail
        '
        Me.colEmail.FieldName = "E-mail"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 4
        '
        'colidSistema
        '
        Me.colidSistema.FieldName = "idSistema"
        Me.colidSistema.Name = "colidSistema"
        Me.colidSistema.OptionsColumn.ReadOnly = True
        '
        'frmAssociacaoVeiculo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmAssociacaoVeiculo"
        Me.Text = "Cadastro de Associações de Veículos"
        CType(Me.tabCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCadastro.ResumeLayout(False)
        Me.tabGrid.ResumeLayout(False)
        CType(Me.pnlContainerDados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDadosCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDadosCadastro.ResumeLayout(False)
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExcluir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadAssociacoesGridPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCadAssociacoesGridPrincipalBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsCadAssociacoesGridPrincipalBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsCadAssociacoesGridPrincipal As Dalredex.dsCadAssociacoesGridPrincipal
    Friend WithEvents Qry_Dalredex_Cadastro_Associacao_RetornaGridTableAdapter As Dalredex.dsCadAssociacoesGridPrincipalTableAdapters.Qry_Dalredex_Cadastro_Associacao_RetornaGridTableAdapter
    Friend WithEvents colRazãoSocial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNomeFantasia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCNPJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInscr_Estadual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidSistema As DevExpress.XtraGrid.Columns.GridColumn
End Class
