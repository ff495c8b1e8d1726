<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAceitarRecusarEncerrarEspelhamento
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
        Me.pnlTopoBotao = New System.Windows.Forms.Panel()
        Me.btnAceitar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRecusar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEncerrar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAtualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlTopo = New System.Windows.Forms.Panel()
        Me.pnlFundo = New System.Windows.Forms.Panel()
        Me.pnlFundoGrid = New DevExpress.XtraEditors.PanelControl()
        Me.pgpProgresso = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.grdCadastro = New DevExpress.XtraGrid.GridControl()
        Me.QryDalredexOperacaoAceitaRecusaEncerraRetornaEspelhamentosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsOprAceitarRecusarEncerarGridPrincipal1 = New Dalredex.dsOprAceitarRecusarEncerarGridPrincipal()
        Me.grdRegistro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEnviaComando = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGRAssoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFrota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlaca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMarca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatusVeiculo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatusFinanceiro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataSolicitacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSeguradora = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidVeiculoGerenciadoraRiscoSeguradora = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosTableAdapter = New Dalredex.dsOprAceitarRecusarEncerarGridPrincipalTableAdapters.Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosTableAdapter()
        Me.bgwGrid = New System.ComponentModel.BackgroundWorker()
        Me.pnlTopoBotao.SuspendLayout()
        Me.pnlFundo.SuspendLayout()
        CType(Me.pnlFundoGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFundoGrid.SuspendLayout()
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QryDalredexOperacaoAceitaRecusaEncerraRetornaEspelhamentosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsOprAceitarRecusarEncerarGridPrincipal1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTopoBotao
        '
        Me.pnlTopoBotao.BackColor = System.Drawing.Color.White
        Me.pnlTopoBotao.Controls.Add(Me.btnAceitar)
        Me.pnlTopoBotao.Controls.Add(Me.btnRecusar)
        Me.pnlTopoBotao.Controls.Add(Me.btnEncerrar)
        Me.pnlTopoBotao.Controls.Add(Me.cmdFechar)
        Me.pnlTopoBotao.Controls.Add(Me.cmdAtualizar)
        Me.pnlTopoBotao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopoBotao.Location = New System.Drawing.Point(0, 30)
        Me.pnlTopoBotao.Name = "pnlTopoBotao"
        Me.pnlTopoBotao.Size = New System.Drawing.Size(984, 32)
        Me.pnlTopoBotao.TabIndex = 16
        '
        'btnAceitar
        '
        Me.btnAceitar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceitar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnAceitar.ImageOptions.Image = My.Resources.Resources.Espelhamento_Aceitar
        Me.btnAceitar.Location = New System.Drawing.Point(444, 4)
        Me.btnAceitar.Name = "btnAceitar"
        Me.btnAceitar.Size = New System.Drawing.Size(104, 24)
        Me.btnAceitar.TabIndex = 1
        Me.btnAceitar.Text = "Aceitar"
        Me.btnAceitar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.btnAceitar.ToolTipTitle = "Aceitar"
        '
        'btnRecusar
        '
        Me.btnRecusar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRecusar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnRecusar.ImageOptions.Image = My.Resources.Resources.Espelhamento_Recusar
        Me.btnRecusar.Location = New System.Drawing.Point(552, 4)
        Me.btnRecusar.Name = "btnRecusar"
        Me.btnRecusar.Size = New System.Drawing.Size(104, 24)
        Me.btnRecusar.TabIndex = 2
        Me.btnRecusar.Text = "Recusar"
        Me.btnRecusar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.btnRecusar.ToolTipTitle = "Recusar"
        '
        'btnEncerrar
        '
        Me.btnEncerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEncerrar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnEncerrar.ImageOptions.Image = My.Resources.Resources.Espelhamento_Encerrar
        Me.btnEncerrar.Location = New System.Drawing.Point(444, 4)
        Me.btnEncerrar.Name = "btnEncerrar"
        Me.btnEncerrar.Size = New System.Drawing.Size(104, 24)
        Me.btnEncerrar.TabIndex = 3
        Me.btnEncerrar.Text = "Encerrar"
        Me.btnEncerrar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.btnEncerrar.ToolTipTitle = "Encerrar"
        '
        'cmdFechar
        '
        Me.cmdFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdFechar.ImageOptions.Image = My.Resources.Resources.Fechar
        Me.cmdFechar.Location = New System.Drawing.Point(876, 4)
        Me.cmdFechar.Name = "cmdFechar"
        Me.cmdFechar.Size = New System.Drawing.Size(104, 24)
        Me.cmdFechar.TabIndex = 4
        Me.cmdFechar.Text = "Fechar"
        Me.cmdFechar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdFechar.ToolTipTitle = "Fechar"
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdAtualizar.ImageOptions.Image = My.Resources.Resources.Atualizar
        Me.cmdAtualizar.Location = New System.Drawing.Point(8, 4)
        Me.cmdAtualizar.Name = "cmdAtualizar"
        Me.cmdAtualizar.Size = New System.Drawing.Size(104, 24)
        Me.cmdAtualizar.TabIndex = 0
        Me.cmdAtualizar.Text = "Atualizar"
        Me.cmdAtualizar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.cmdAtualizar.ToolTipTitle = "Atualizar"
        '
        'pnlTopo
        '
        Me.pnlTopo.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopo.Name = "pnlTopo"
        Me.pnlTopo.Size = New System.Drawing.Size(984, 30)
        Me.pnlTopo.TabIndex = 17
        '
        'pnlFundo
        '
        Me.pnlFundo.BackColor = System.Drawing.Color.White
        Me.pnlFundo.Controls.Add(Me.pnlFundoGrid)
        Me.pnlFundo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundo.Location = New System.Drawing.Point(0, 62)
        Me.pnlFundo.Name = "pnlFundo"
        Me.pnlFundo.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.pnlFundo.Size = New System.Drawing.Size(984, 623)
        Me.pnlFundo.TabIndex = 21
        '
        'pnlFundoGrid
        '
        Me.pnlFundoGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pnlFundoGrid.Controls.Add(Me.pgpProgresso)
        Me.pnlFundoGrid.Controls.Add(Me.grdCadastro)
        Me.pnlFundoGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFundoGrid.Location = New System.Drawing.Point(4, 0)
        Me.pnlFundoGrid.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFundoGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFundoGrid.Name = "pnlFundoGrid"
        Me.pnlFundoGrid.Size = New System.Drawing.Size(976, 619)
        Me.pnlFundoGrid.TabIndex = 0
        '
        'pgpProgresso
        '
        Me.pgpProgresso.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pgpProgresso.Appearance.Options.UseBackColor = True
        Me.pgpProgresso.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pgpProgresso.AppearanceCaption.Options.UseFont = True
        Me.pgpProgresso.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.pgpProgresso.AppearanceDescription.Options.UseFont = True
        Me.pgpProgresso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pgpProgresso.Caption = "Por Favor Aguarde"
        Me.pgpProgresso.Description = "Carregando ..."
        Me.pgpProgresso.Location = New System.Drawing.Point(392, 272)
        Me.pgpProgresso.Name = "pgpProgresso"
        Me.pgpProgresso.Size = New System.Drawing.Size(192, 51)
        Me.pgpProgresso.TabIndex = 55
        Me.pgpProgresso.TabStop = False
        Me.pgpProgresso.Visible = False
        '
        'grdCadastro
        '
        Me.grdCadastro.DataSource = Me.QryDalredexOperacaoAceitaRecusaEncerraRetornaEspelhamentosBindingSource
        Me.grdCadastro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCadastro.Location = New System.Drawing.Point(2, 2)
        Me.grdCadastro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grdCadastro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdCadastro.MainView = Me.grdRegistro
        Me.grdCadastro.Name = "grdCadastro"
        Me.grdCadastro.Size = New System.Drawing.Size(972, 615)
        Me.grdCadastro.TabIndex = 1
        Me.grdCadastro.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdRegistro})
        '
        'QryDalredexOperacaoAceitaRecusaEncerraRetornaEspelhamentosBindingSource
        '
        Me.QryDalredexOperacaoAceitaRecusaEncerraRetornaEspelhamentosBindingSource.DataMember = "Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos"
        Me.QryDalredexOperacaoAceitaRecusaEncerraRetornaEspelhamentosBindingSource.DataSource = Me.DsOprAceitarRecusarEncerarGridPrincipal1
        '
        'DsOprAceitarRecusarEncerarGridPrincipal1
        '
        Me.DsOprAceitarRecusarEncerarGridPrincipal1.DataSetName = "dsOprAceitarRecusarEncerarGridPrincipal"
        Me.DsOprAceitarRecusarEncerarGridPrincipal1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdRegistro
        '
        Me.grdRegistro.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdRegistro.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.grdRegistro.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdRegistro.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdRegistro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdRegistro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEnviaComando, Me.colCliente, Me.colGRAssoc, Me.colStatus, Me.colFrota, Me.colPlaca, Me.colMarca, Me.colModelo, Me.colStatusVeiculo, Me.colStatusFinanceiro, Me.colDataSolicitacao, Me.colSeguradora, Me.colidVeiculoGerenciadoraRiscoSeguradora})
        Me.grdRegistro.GridControl = Me.grdCadastro
        Me.grdRegistro.GroupPanelText = "Arraste aqui uma ou mais colunas da lista abaixo para ordenar os dados"
        Me.grdRegistro.Name = "grdRegistro"
        Me.grdRegistro.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdRegistro.OptionsSelection.MultiSelect = True
        Me.grdRegistro.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdRegistro.OptionsView.ShowAutoFilterRow = True
        Me.grdRegistro.OptionsView.ShowFooter = True
        Me.grdRegistro.OptionsView.ShowIndicator = False
        '
        'colEnviaComando
        '
        Me.colEnviaComando.FieldName = "Envia Comando"
        Me.colEnviaComando.Name = "colEnviaComando"
        Me.colEnviaComando.Visible = True
        Me.colEnviaComando.VisibleIndex = 1
        '
        'colCliente
        '
        Me.colCliente.FieldName = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 2
        '
        'colGRAssoc
        '
        Me.colGRAssoc.FieldName = "GR/Assoc"
        Me.colGRAssoc.Name = "colGRAssoc"
        Me.colGRAssoc.Visible = True
        Me.colGRAssoc.VisibleIndex = 3
        '
        'colStatus
        '
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 4
        '
        'colFrota
        '
        Me.colFrota.FieldName = "Frota"
        Me.colFrota.Name = "colFrota"
        Me.colFrota.Visible = True
        Me.colFrota.VisibleIndex = 5
        '
        'colPlaca
        '
        Me.colPlaca.FieldName = "Placa"
        Me.colPlaca.Name = "colPlaca"
        Me.colPlaca.Visible = True
        Me.colPlaca.VisibleIndex = 6
        '
        'colMarca
        '
        Me.colMarca.FieldName = "Marca"
        Me.colMarca.Name = "colMarca"
        Me.colMarca.Visible = True
        Me.colMarca.VisibleIndex = 7
        '
        'colModelo
        '
        Me.colModelo.FieldName = "Modelo"
        Me.colModelo.Name = "colModelo"
        Me.colModelo.Visible = True
        Me.colModelo.VisibleIndex = 8
        '
        'colStatusVeiculo
        '
        Me.colStatusVeiculo.FieldName = "Status Veículo"
        Me.colStatusVeiculo.Name = "colStatusVeiculo"
        Me.colStatusVeiculo.Visible = True
        Me.colStatusVeiculo.VisibleIndex = 9
        '
        'colStatusFinanceiro
        '
        Me.colStatusFinanceiro.FieldName = "Status Financeiro"
        Me.colStatusFinanceiro.Name = "colStatusFinanceiro"
        Me.colStatusFinanceiro.Visible = True
        Me.colStatusFinanceiro.VisibleIndex = 10
        '
        'colDataSolicitacao
        '
        Me.colDataSolicitacao.FieldName = "Data de Solicitação"
        Me.colDataSolicitacao.Name = "colDataSolicitacao"
        Me.colDataSolicitacao.Visible = True
        Me.colDataSolicitacao.VisibleIndex = 11
        '
        'colSeguradora
        '
        Me.colSeguradora.FieldName = "Seguradora"
        Me.colSeguradora.Name = "colSeguradora"
        Me.colSeguradora.Visible = True
        Me.colSeguradora.VisibleIndex = 12
        '
        'colidVeiculoGerenciadoraRiscoSeguradora
        '
        Me.colidVeiculoGerenciadoraRiscoSeguradora.FieldName = "idVeiculoGerenciadoraRiscoSeguradora"
        Me.colidVeiculoGerenciadoraRiscoSeguradora.Name = "colidVeiculoGerenciadoraRiscoSeguradora"
        '
        'Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosTableAdapter
        '
        Me.Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosTableAdapter.ClearBeforeFill = True
        '
        'bgwGrid
        '
        Me.bgwGrid.WorkerSupportsCancellation = True
        '
        'frmAceitarRecusarEncerrarEspelhamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Controls.Add(Me.pnlFundo)
        Me.Controls.Add(Me.pnlTopoBotao)
        Me.Controls.Add(Me.pnlTopo)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Name = "frmAceitarRecusarEncerrarEspelhamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aceitar/Recusar Espelhamento"
        Me.pnlTopoBotao.ResumeLayout(False)
        Me.pnlFundo.ResumeLayout(False)
        CType(Me.pnlFundoGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFundoGrid.ResumeLayout(False)
        CType(Me.grdCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QryDalredexOperacaoAceitaRecusaEncerraRetornaEspelhamentosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsOprAceitarRecusarEncerarGridPrincipal1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTopoBotao As System.Windows.Forms.Panel
    Public WithEvents cmdAtualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAceitar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRecusar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEncerrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundo As System.Windows.Forms.Panel
    Friend WithEvents pnlFundoGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
    Public WithEvents grdCadastro As DevExpress.XtraGrid.GridControl
    Public WithEvents grdRegistro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents QryDalredexOperacaoAceitaRecusaEncerraRetornaEspelhamentosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsOprAceitarRecusarEncerarGridPrincipal1 As Dalredex.dsOprAceitarRecusarEncerarGridPrincipal
    Friend WithEvents Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosTableAdapter As Dalredex.dsOprAceitarRecusarEncerarGridPrincipalTableAdapters.Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosTableAdapter
    Friend WithEvents colEnviaComando As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGRAssoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFrota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlaca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMarca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatusVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatusFinanceiro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataSolicitacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSeguradora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidVeiculoGerenciadoraRiscoSeguradora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bgwGrid As System.ComponentModel.BackgroundWorker
End Class
