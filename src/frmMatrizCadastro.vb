Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

Public Class frmMatrizCadastro
    Private Sub MatrizCadastro_Load(sender As Object, e As EventArgs) Handles Me.Load
        'registro do acesso do programa nas tabelas do banco de dados, para controle de segurança
        Call Main.ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)
        Me.tabCadastro.SelectedTabPage = Me.tabGrid
        ' Me.Text must already hold the program title at Load. The same text goes to
        ' ControleAcesso, the group caption and the print title.
        Me.grpDadosCadastro.Text = Me.Text 'muda o título da guia de dados para o título do programa

        ' Localização da área de trabalho para Português do Brasil, com suas próprias traduções
        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer()
    End Sub

    ''' <summary>
    ''' Centering waits until Shown, when the docked controls have their final sizes.
    ''' </summary>
    Private Sub frmMatrizCadastro_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The division gives a Double, which is rounded into the Integer position. For example,
        ' (972 - 192) / 2 = 390 and (615 - 51) / 2 = 282.
        Me.pgpProgresso.Left = (Me.grdCadastro.Width - Me.pgpProgresso.Width) / 2
        Me.pgpProgresso.Top = (Me.grdCadastro.Height - Me.pgpProgresso.Height) / 2
        Me.pgpProgresso2.Left = (Me.grdCadastro.Width - Me.pgpProgresso2.Width) / 2
        Me.pgpProgresso2.Top = (Me.grdCadastro.Height - Me.pgpProgresso2.Height) / 2
    End Sub

    ''' <summary>
    ''' The same centering is repeated so the panels follow the grid after the form is resized.
    ''' </summary>
    Private Sub frmMatrizCadastro_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.pgpProgresso.Left = (Me.grdCadastro.Width - Me.pgpProgresso.Width) / 2
        Me.pgpProgresso.Top = (Me.grdCadastro.Height - Me.pgpProgresso.Height) / 2
        Me.pgpProgresso2.Left = (Me.grdCadastro.Width - Me.pgpProgresso2.Width) / 2
        Me.pgpProgresso2.Top = (Me.grdCadastro.Height - Me.pgpProgresso2.Height) / 2
    End Sub

    Private Sub frmMatrizCadastro_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Finalize()
    End Sub

    Private Sub frmMatrizCadastro_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            Call Me.Atualizar()
        End If
        If e.KeyCode = Keys.F11 Then
            ' F11 toggles between maximized and normal and does nothing while minimized.
            ' KeyPreview lets the form see the key before the focused control.
            If Me.WindowState <> FormWindowState.Minimized Then
                Me.WindowState = If(Me.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
            End If
        End If
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Call Me.Atualizar()
    End Sub

    'atualza a consulta para obtenção dos dados que serão exibidos na grid
    Public Overridable Sub Atualizar()
        Me.pgpProgresso.Left = (Me.grdCadastro.Width - Me.pgpProgresso.Width) / 2
        Me.pgpProgresso.Top = (Me.grdCadastro.Height - Me.pgpProgresso.Height) / 2
        ' The panel stays visible until CarregaGrid hides it.
        Me.pgpProgresso.Visible = True
        'avance o proceso antes de entrar na rotina
        Application.DoEvents()
        ' Starts the asynchronous operation.
        If Not Me.bgwGrid.IsBusy Then
            Me.bgwGrid.RunWorkerAsync()
        End If
    End Sub

    'prepara o formulário para um novo cadastro
    Public Sub cmdNovoRegistro_Click(sender As Object, e As EventArgs) Handles cmdNovoRegistro.Click
        'zera todas as variáveis para entrar no modo de inserção
        Call NovoRegistro()
        'avance o proceso antes de entrar na rotina
        Application.DoEvents()
        'seleciona a guia de cadastro de novo registro
        Me.tabCadastro.SelectedTabPage = Me.tabDadosCadastro
    End Sub

    'procedimentos que serão realizados antes de passar o foco para a tela de cadastro
    Public Overridable Sub NovoRegistro()

    End Sub

    'preenche os campos do formulário com os dados do registro selecionado para alteração
    Private Sub btnEditar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnEditar.ButtonClick
        'carrega os dados do registro selecionado nos campos de cadastro
        Call EditarRegistro()
        'avance o proceso antes de entrar na rotina
        Application.DoEvents()
        'seleciona a guia com os dados do cadastro
        Me.tabCadastro.SelectedTabPageIndex = 1
    End Sub

    'exclui o registro selecionado
    Private Sub btnExcluir_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnExcluir.ButtonClick
        Call ExcluirRegistro()
    End Sub

    'abre uma janela para impressão dos dados
    Private Sub cmdImprimir_Click(sender As Object, e As EventArgs) Handles cmdImprimir.Click
        If Me.grdRegistro.RowCount > 0 AndAlso Me.grdCadastro.IsPrintingAvailable Then
            Main.GeraImpressao(Me.grdCadastro, Me.Text, 0, "")
        Else
            MessageBox.Show("Não há registros a serem impressos. Por favor verifique e tente novamente.", "Impressão de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    'exporta documentos 
    Private Sub cmdExportaCSV_Click(sender As Object, e As EventArgs) Handles cmdExportaCSV.Click
        If Me.grdRegistro.RowCount > 0 Then
            Dim strNomeArquivo As String = ""
            ' Clearing the name makes a cancelled dialog leave FileName empty. The empty-name test
            ' below relies on that to skip the export. It also keeps a name from an earlier
            ' export.
            Me.sfdArquivo.FileName = "" 'limpa o nome do arquivo, para nao interferir
            Me.sfdArquivo.Filter = "Texto CSV (*.csv)|*.csv"
            Me.sfdArquivo.DefaultExt = "csv"
            Me.sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Me.sfdArquivo.ShowDialog() 'Aguarda o usuário informar o caminho para salvar o arquivo do grid.
            strNomeArquivo = Me.sfdArquivo.FileName 'obtém o nome do arquivo
            If strNomeArquivo <> "" Then
                ' The mode passed to GeraImpressao comes from the button: 0 prints with no path, 1
                ' is CSV, 2 is Excel and 3 is PDF.
                Main.GeraImpressao(Me.grdCadastro, Me.Text, 1, strNomeArquivo)
            End If
        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    'exporta documentos 
    Private Sub cmdExportaExcel_Click(sender As Object, e As EventArgs) Handles cmdExportaExcel.Click
        If Me.grdRegistro.RowCount > 0 Then
            Dim strNomeArquivo As String = ""
            Me.sfdArquivo.FileName = "" 'limpa o nome do arquivo, para nao interferir
            Me.sfdArquivo.Filter = "Pasta de Trabalho do Excel (*.xlsx)|*.xlsx"
            Me.sfdArquivo.DefaultExt = "xlsx"
            Me.sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Me.sfdArquivo.ShowDialog() 'Aguarda o usuário informar o caminho para salvar o arquivo do grid.
            strNomeArquivo = Me.sfdArquivo.FileName 'obtém o nome do arquivo
            If strNomeArquivo <> "" Then
                Main.GeraImpressao(Me.grdCadastro, Me.Text, 2, strNomeArquivo)
            End If
        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    'exporta documentos 
    Private Sub cmdExportaPDF_Click(sender As Object, e As EventArgs) Handles cmdExportaPDF.Click
        If Me.grdRegistro.RowCount > 0 Then
            Dim strNomeArquivo As String = ""
            Me.sfdArquivo.FileName = "" 'limpa o nome do arquivo, para nao interferir
            Me.sfdArquivo.Filter = "Arquivo PDF (*.pdf)|*.pdf"
            Me.sfdArquivo.DefaultExt = "pdf"
            Me.sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Me.sfdArquivo.ShowDialog() 'Aguarda o usuário informar o caminho para salvar o arquivo do grid.
            strNomeArquivo = Me.sfdArquivo.FileName 'obtém o nome do arquivo
            If strNomeArquivo <> "" Then
                Main.GeraImpressao(Me.grdCadastro, Me.Text, 3, strNomeArquivo)
            End If
        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub cmdSalvar_Click(sender As Object, e As EventArgs) Handles cmdSalvar.Click
        'salva um registro novo ou
        'atualiza um registro existente no banco de dados
        If SalvarRegistro() Then
            'cadastro realizado com sucesso, retorna para a página de registros
            Me.tabCadastro.SelectedTabPage = Me.tabGrid
        End If
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        'descarta as alterações feitas no cadastro
        Call Me.Cancelar()
        'retorna para a guia com os registros
        Me.tabCadastro.SelectedTabPage = Me.tabGrid
    End Sub

    'ações praticadas para copiar o cadastro
    Private Sub cmdCopiarCadastro_Click(sender As Object, e As EventArgs) Handles cmdCopiarCadastro.Click
        If CopiarCadastro() Then
            'cadastro realizado com sucesso, retorna para a página de registros e a atualiza
            Me.tabCadastro.SelectedTabPage = Me.tabGrid
            ' After a copy the grid is reloaded. A plain save returns to the grid without
            ' reloading it.
            Call Me.Atualizar()
        End If
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click, pnlLogo2.Click
        Call System.Diagnostics.Process.Start("https://www.vexilosistemas.example")
    End Sub

    Private Sub grdRegistro_EndGrouping(sender As Object, e As EventArgs) Handles grdRegistro.EndGrouping
        ' Column widths are fitted again after grouping changes the layout.
        grdRegistro.BestFitColumns()
    End Sub

    'carrega o grid do form
    Public Sub CarregaGrid(dTable)

        ' Redraw is suspended until the matching EndUpdate below.
        Me.grdCadastro.BeginUpdate()
        'carrega os dados no grid
        Me.grdCadastro.DataSource = dTable
        'insere um sumário do total de registros
        Dim gcs As GridColumnSummaryItem
        ' Index 2 is the first data column, because the designer puts Editar at 0 and Excluir at
        ' 1. The loaded table must therefore yield at least three grid columns for this line to
        ' work.
        gcs = New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, Me.grdRegistro.Columns(2).Name, "Registros: {0}")
        ' The summary is cleared before it is added, so repeated reloads keep a single "Registros"
        ' count instead of stacking one per load.
        Me.grdRegistro.Columns(2).Summary.Clear()
        Me.grdRegistro.Columns(2).Summary.Add(gcs)
        'ajuste de comportamento para as colunas carregadas
        For Each gcColuna As GridColumn In Me.grdRegistro.Columns
            ' This is an exact type-name match. Columns of any other type keep their default
            ' display format.
            If gcColuna.ColumnType.FullName = "System.DateTime" Then
                gcColuna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                gcColuna.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
            ' Only the Editar and Excluir columns stay editable, so their buttons can still be
            ' pressed while every data column rejects edits.
            If gcColuna.Name <> "Editar" AndAlso gcColuna.Name <> "Excluir" Then
                gcColuna.OptionsColumn.AllowEdit = False
            End If
        Next
        Me.grdRegistro.OptionsView.ColumnAutoWidth = False
        ' Best-fit measures only the first 100 rows. Longer values further down can be clipped.
        Me.grdRegistro.BestFitMaxRowCount = 100
        Me.grdRegistro.BestFitColumns()
        Me.grdCadastro.EndUpdate()
        Me.pgpProgresso.Visible = False
    End Sub

    'funções dos botões, defina na classe filha
    'carrega o registro selecionado para edição
    Public Overridable Sub EditarRegistro()

    End Sub

    ''' <summary>
    ''' Returning False keeps the user on the data tab, so saving does nothing until a derived form
    ''' overrides this.
    ''' </summary>
    Public Overridable Function SalvarRegistro() As Boolean
        Return False
    End Function

    Public Overridable Sub ExcluirRegistro()

    End Sub

    Public Overridable Sub Cancelar()

    End Sub

    ''' <summary>
    ''' Copying likewise does nothing until a derived form overrides this.
    ''' </summary>
    Public Overridable Function CopiarCadastro() As Boolean
        Return False
    End Function

End Class
