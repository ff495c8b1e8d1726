' Lists the candidate items of one kind (vehicles, drivers, messages, fences, or sensor, speed or
' temperature alerts) for a PGR group and adds the rows the user selects to that group. The caller
' must call PassaDados before the form is shown, because the Shown handler reads the group id and
' item type to pick the stored procedure, its parameters and the key columns to hide. Atualizar
' then fills a fresh DataSet on a BackgroundWorker. The completion handler binds the result
' through CarregaGrid. On save, the key of each selected row is passed to an insert procedure
' inside one transaction.
Imports System.Data.SqlClient

Public Class frmItemPGR

    Private idGrupoPGR As String
    ''' <summary>
    ''' Item type text received through PassaDados; the Select Case blocks in Shown and
    ''' cmdSalvar_Click both branch on the exact strings used there.
    ''' </summary>
    Private TipoItem As String

    ''' <summary>
    ''' Holds the query result; Atualizar disposes it and creates a new one before each load, and
    ''' the worker fills it.
    ''' </summary>
    Private dsRegistro As DataSet
    Private ConsultaSQL As String
    ''' <summary>
    ''' Built in Shown and read on the worker thread in bgwGrid_DoWork, so it must be complete
    ''' before Atualizar starts the worker.
    ''' </summary>
    Private lstParamConsulta As List(Of Estrutura_Dados.ParametrosConsulta)
    Private lstCampoAgrupamento As List(Of Estrutura_Dados.CamposAgrupamento)
    Private lstCampoOcultar As List(Of Estrutura_Dados.CamposOcultar)
    Private Sub frmItemPGR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ControleAcesso(Me.Text, strIPExterno, idUsuario)
        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer
    End Sub
    Private Sub frmItemPGR_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' One parameter variable is refilled and added for each entry, in the order the stored
        ' procedure receives them.
        Dim paramConsulta As New Estrutura_Dados.ParametrosConsulta
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)
        lstCampoOcultar = New List(Of Estrutura_Dados.CamposOcultar)
        Dim campoOcultar As Estrutura_Dados.CamposOcultar
        ' A type matching no case leaves ConsultaSQL unset, so Atualizar returns early and the
        ' grid stays empty.
        Select Case TipoItem
            Case "Veículo"
                Me.Text = "Adicionar Veículos ao PGR"
                ConsultaSQL = "Qry_Dalredex_Cadastro_ItemPGR_RetornaVeiculos"
                ' Vehicles are the only type queried without an idOrganizacao parameter.
                paramConsulta.Nome = "idGrupo" : paramConsulta.Valor = idGrupoPGR : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idUsuario" : paramConsulta.Valor = idUsuario : lstParamConsulta.Add(paramConsulta)
                campoOcultar.Nome = "idVeiculo" : lstCampoOcultar.Add(campoOcultar)

            Case "Motorista"
                Me.Text = "Adicionar Motoristas ao PGR"
                ConsultaSQL = "Qry_Dalredex_Cadastro_ItemPGR_RetornaMotoristas"
                paramConsulta.Nome = "idGrupo" : paramConsulta.Valor = idGrupoPGR : lstParamConsulta.Add(paramConsulta)
                ' Internal users send "0" as the organization; any other user sends their own
                ' idOrganizacao, e.g. 42 becomes "42".
                paramConsulta.Nome = "idOrganizacao" : paramConsulta.Valor = IIf(FlagUsuarioInterno = True, 0, idOrganizacao).ToString : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idUsuario" : paramConsulta.Valor = idUsuario : lstParamConsulta.Add(paramConsulta)
                campoOcultar.Nome = "idMotorista" : lstCampoOcultar.Add(campoOcultar)

            Case "Mensagem"
                Me.Text = "Adicionar Mensagens ao PGR"
                ConsultaSQL = "Qry_Dalredex_Cadastro_ItemPGR_RetornaMensagens"
                paramConsulta.Nome = "idGrupo" : paramConsulta.Valor = idGrupoPGR : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idOrganizacao" : paramConsulta.Valor = IIf(FlagUsuarioInterno = True, 0, idOrganizacao).ToString : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idUsuario" : paramConsulta.Valor = idUsuario : lstParamConsulta.Add(paramConsulta)
                campoOcultar.Nome = "idMensagem" : lstCampoOcultar.Add(campoOcultar)

            Case "Cerca"
                Me.Text = "Adicionar Cercas ao PGR"
                ConsultaSQL = "Qry_Dalredex_Cadastro_ItemPGR_RetornaCercas"
                paramConsulta.Nome = "idGrupo" : paramConsulta.Valor = idGrupoPGR : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idOrganizacao" : paramConsulta.Valor = IIf(FlagUsuarioInterno = True, 0, idOrganizacao).ToString : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idUsuario" : paramConsulta.Valor = idUsuario : lstParamConsulta.Add(paramConsulta)
                ' Fences hide NomeTabela as well as the id, because cmdSalvar_Click reads that
                ' hidden column per row to learn which table the fence belongs to.
                campoOcultar.Nome = "NomeTabela" : lstCampoOcultar.Add(campoOcultar)
                campoOcultar.Nome = "idCerca" : lstCampoOcultar.Add(campoOcultar)

            Case "Sensor"
                Me.Text = "Adicionar Alerta de Sensor ao PGR"
                ConsultaSQL = "Qry_Dalredex_Cadastro_ItemPGR_RetornaSensores"
                paramConsulta.Nome = "idGrupo" : paramConsulta.Valor = idGrupoPGR : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idOrganizacao" : paramConsulta.Valor = IIf(FlagUsuarioInterno = True, 0, idOrganizacao).ToString : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idUsuario" : paramConsulta.Valor = idUsuario : lstParamConsulta.Add(paramConsulta)
                campoOcultar.Nome = "idAlertaSensor" : lstCampoOcultar.Add(campoOcultar)

            Case "Velocidade"
                Me.Text = "Adicionar Alerta de Velocidade ao PGR"
                ConsultaSQL = "Qry_Dalredex_Cadastro_ItemPGR_RetornaVelocidades"
                paramConsulta.Nome = "idGrupo" : paramConsulta.Valor = idGrupoPGR : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idOrganizacao" : paramConsulta.Valor = IIf(FlagUsuarioInterno = True, 0, idOrganizacao).ToString : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idUsuario" : paramConsulta.Valor = idUsuario : lstParamConsulta.Add(paramConsulta)
                campoOcultar.Nome = "idAlertaVelocidade" : lstCampoOcultar.Add(campoOcultar)

            Case "Temperatura"
                Me.Text = "Adicionar Alerta de Temperatura ao PGR"
                ConsultaSQL = "Qry_Dalredex_Cadastro_ItemPGR_RetornaTemperaturas"
                paramConsulta.Nome = "idGrupo" : paramConsulta.Valor = idGrupoPGR : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idOrganizacao" : paramConsulta.Valor = IIf(FlagUsuarioInterno = True, 0, idOrganizacao).ToString : lstParamConsulta.Add(paramConsulta)
                paramConsulta.Nome = "idUsuario" : paramConsulta.Valor = idUsuario : lstParamConsulta.Add(paramConsulta)
                campoOcultar.Nome = "idAlertaTemperatura" : lstCampoOcultar.Add(campoOcultar)
        End Select
        ' Runs after Shown has set ConsultaSQL and the parameter lists, so the first load uses the
        ' chosen type.
        Atualizar()
    End Sub
#Region "Funções"
    ''' <summary>
    ''' Must be called before the form is shown; Shown reads both values once and builds the whole
    ''' query from them.
    ''' </summary>
    Public Sub PassaDados(ByVal strIdGrupo As String, ByVal strTipoItem As String)
        idGrupoPGR = strIdGrupo
        TipoItem = strTipoItem
    End Sub
#End Region
#Region "Eventos Painel Logo"
    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Process.Start("https://www.vertexsistemas.example")
    End Sub
#End Region
    ''' <summary>
    ''' In Visual Basic a Nothing string compares equal to "", so the check also covers a type that
    ''' set no query. DoEvents lets the progress panel paint before the worker starts. The worker is
    ''' only started if it is idle.
    ''' </summary>
    Public Overridable Sub Atualizar()
        If ConsultaSQL = "" Then
            Exit Sub
        End If
        pgpProgresso.Visible = True
        System.Windows.Forms.Application.DoEvents()
        If dsRegistro IsNot Nothing Then
            dsRegistro.Clear()
            dsRegistro.Dispose()
        End If
        dsRegistro = New DataSet
        If bgwGrid.IsBusy = False Then
            bgwGrid.RunWorkerAsync()
        End If
    End Sub


#Region "Background Worker"
    ''' <summary>
    ''' Runs off the UI thread. It calls the stored procedure named in ConsultaSQL with each entry
    ''' of lstParamConsulta as a parameter, and fills a table named "Registro" in dsRegistro. Any
    ''' exception surfaces in RunWorkerCompleted through e.Error rather than here.
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        Using conn As New SqlConnection(strConexao)
            Using cmd As New SqlCommand(ConsultaSQL, conn)
                Using da As New SqlDataAdapter
                    cmd.CommandType = CommandType.StoredProcedure
                    If lstParamConsulta IsNot Nothing Then
                        For Each paramatro As Estrutura_Dados.ParametrosConsulta In lstParamConsulta
                            cmd.Parameters.Add(New SqlParameter(paramatro.Nome, paramatro.Valor))
                        Next
                    End If
                    da.SelectCommand = cmd
                    ' If the procedure fails, RunWorkerCompleted shows the load error message and
                    ' binds nothing, not even a partly filled table.
                    da.Fill(dsRegistro, "Registro")
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the thread that started it. On error it only hides the
    ''' progress panel and reports; otherwise it hands the filled DataSet to CarregaGrid.
    ''' </summary>
    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Ocorreu um erro ao carregar o dados da consulta. Por favor verifique e tente novamente.", "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        CarregaGrid()
    End Sub

    ''' <summary>
    ''' Binds the single result table and rebuilds the columns from it. It adds a row count under
    ''' the first column, formats DateTime columns, applies optional grouping and hides the key
    ''' columns. Any failure is reported once, and the Finally always hides the progress panel.
    ''' </summary>
    Private Sub CarregaGrid()
        ' Tracks whether BeginUpdate ran, so EndUpdate in Finally is called only to match it.
        Dim emAtualizacao As Boolean = False
        Try
            grdCadastro.DataSource = dsRegistro.Tables(0)
            grdRegistro.PopulateColumns()
            grdRegistro.BeginUpdate()
            emAtualizacao = True
            ' Counts rows in the first column's footer; with 12 rows it reads "Registros: 12". A
            ' result with no columns makes Columns(0) throw, which lands in the Catch.
            Dim mySummaryItem As New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, grdRegistro.Columns(0).Name, "Registros: {0}")
            grdRegistro.Columns(0).Summary.Add(mySummaryItem)
            For Each coluna As DevExpress.XtraGrid.Columns.GridColumn In grdRegistro.Columns
                If coluna.ColumnType.FullName = "System.DateTime" Then
                    coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    coluna.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
                End If
            Next
            ' Each grouping field gets the next group index in list order, starting at 0: the
            ' first field is the outer group, the second is nested under it.
            If lstCampoAgrupamento IsNot Nothing Then
                grdRegistro.ClearGrouping()
                Dim index As Integer
                For Each campoAgrupamento As Estrutura_Dados.CamposAgrupamento In lstCampoAgrupamento
                    grdRegistro.Columns(campoAgrupamento.Nome).GroupIndex = index
                    Select Case campoAgrupamento.Ordenacao
                        Case Estrutura_Dados.TipoOrdenacao.Crescente
                            grdRegistro.Columns(campoAgrupamento.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

                        Case Estrutura_Dados.TipoOrdenacao.Decrescente
                            grdRegistro.Columns(campoAgrupamento.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.Descending

                        Case Estrutura_Dados.TipoOrdenacao.Nenhuma
                            grdRegistro.Columns(campoAgrupamento.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.None
                    End Select
                    index += 1
                Next
            End If
            If lstCampoOcultar IsNot Nothing Then
                For Each campoOcultar As Estrutura_Dados.CamposOcultar In lstCampoOcultar
                    ' A VisibleIndex of -1 hides the column while keeping its values readable
                    ' through GetRowCellValue, which the save relies on.
                    grdRegistro.Columns(campoOcultar.Nome).VisibleIndex = -1
                Next
            End If
            ' Auto width is turned off so the fitted widths stand and the grid scrolls sideways.
            ' BestFitColumns measures at most the first 100 rows.
            grdRegistro.OptionsView.ColumnAutoWidth = False
            grdRegistro.BestFitMaxRowCount = 100
            grdRegistro.BestFitColumns()
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao carregar o dados da consulta. Por favor verifique e tente novamente.", "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If emAtualizacao Then grdRegistro.EndUpdate()
            pgpProgresso.Visible = False
        End Try
    End Sub
#End Region
#Region "Botões"

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub cmdSalvar_Click(sender As Object, e As EventArgs) Handles cmdSalvar.Click
        ' Row handles of the selected grid rows; with none selected the user is warned and nothing
        ' is written.
        Dim SelectedRows() As Integer = grdRegistro.GetSelectedRows
        If SelectedRows.Count > 0 Then
            If MessageBox.Show("Deseja incluir os itens ao PGR?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try
                    Using conn As New SqlConnection(strConexao)
                        conn.Open()
                        ' One command per selected row inside one transaction. An error on a later row
                        ' rolls back the earlier inserts and skips the success message.
                        Using trans As SqlTransaction = conn.BeginTransaction(), cmd As New SqlCommand("EXEC Ins_Dalredex_Cadastro_ItemPGR @idGrupo, @idItem, @TipoItem, @NomeTabela, @idUsuario", conn, trans)
                            Dim cont As Integer
                            For cont = 0 To SelectedRows.Count - 1
                                ' Both values are reset per row; for fences the table name comes
                                ' from each row's hidden NomeTabela column, while the other types
                                ' use a fixed table.
                                Dim campoId As String = ""
                                Dim nomeTabela As String = ""
                                Select Case TipoItem
                                    Case "Veículo"
                                        campoId = "idVeiculo" : nomeTabela = "tbGrupoVeiculo"
                                    Case "Motorista"
                                        campoId = "idMotorista" : nomeTabela = "tbGrupoMotorista"
                                    Case "Mensagem"
                                        campoId = "idMensagem" : nomeTabela = "tbGrupoFormulario"
                                    Case "Cerca"
                                        campoId = "idCerca" : nomeTabela = grdRegistro.GetRowCellValue(SelectedRows(cont), "NomeTabela").ToString
                                    Case "Sensor"
                                        campoId = "idAlertaSensor" : nomeTabela = "tbAlertaSensor"
                                    Case "Velocidade"
                                        campoId = "idAlertaVelocidade" : nomeTabela = "tbAlertaVelocidade"
                                    Case "Temperatura"
                                        campoId = "idAlertaTemperatura" : nomeTabela = "tbAlertaTemperatura"
                                End Select
                                ' An unrecognised type leaves campoId empty, so the row is skipped
                                ' without an insert.
                                If campoId <> "" Then
                                    Dim valorItem As Object = grdRegistro.GetRowCellValue(SelectedRows(cont), campoId)
                                    ' The same command is reused for every row, so its parameters
                                    ' are cleared before each row's values are added.
                                    cmd.Parameters.Clear()
                                    ' If turns a Nothing value into DBNull.Value so the parameter
                                    ' is still sent, as SQL NULL. A DBNull already read from the
                                    ' grid passes through unchanged.
                                    cmd.Parameters.AddWithValue("@idGrupo", If(CObj(idGrupoPGR), DBNull.Value))
                                    cmd.Parameters.AddWithValue("@idItem", If(valorItem, DBNull.Value))
                                    cmd.Parameters.AddWithValue("@TipoItem", TipoItem)
                                    cmd.Parameters.AddWithValue("@NomeTabela", nomeTabela)
                                    cmd.Parameters.AddWithValue("@idUsuario", If(CObj(idUsuario), DBNull.Value))
                                    cmd.ExecuteNonQuery()
                                End If
                            Next
                            ' Commit runs only after every selected row has been executed without
                            ' an exception.
                            trans.Commit()
                        End Using
                    End Using
                Catch ex As Exception
                    MessageBox.Show("Ocorreu um erro ao incluir os itens ao PGR. Nenhum item foi incluído. Por favor verifique e tente novamente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
                ' Reached only after a successful commit; the form then closes, while a No answer
                ' to the confirmation leaves it open with the selection intact.
                MessageBox.Show("Itens incluídos com sucesso!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Else
            MessageBox.Show("Não há itens selecionados. Por favor verifique e tente novamente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub


#End Region

End Class
