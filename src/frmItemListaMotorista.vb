' Lets the user pick vehicles or users to add to a group, then inserts the selected ones. The
' caller passes the group id and item type through PassaDados before the form is shown. Shown uses
' the type to choose a stored procedure, its parameters and a hidden id column, then calls
' Atualizar. Atualizar runs the query on a BackgroundWorker, and CarregaGrid binds the result when
' it completes. cmdSalvar_Click reads the hidden id of each selected row and sends batched EXEC
' statements.
Imports System.ComponentModel

Public Class frmItemListaMotorista

    Dim idGrupoPGR As String
    Dim TipoItem As String

    Dim dsRegistro As DataSet
    Dim ConsultaSQL As String

    Dim lstParamConsulta As List(Of ParametrosConsulta)
    Dim lstCampoAgrupamento As List(Of CamposAgrupamento)
    Dim lstCampoOcultar As List(Of CamposOcultar)

    ''' <summary>
    ''' Applies access control for this form's caption and switches DevExpress editor messages to
    ''' the Portuguese localizer before the form appears.
    ''' </summary>
    Private Sub frmItemListaMotorista_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ControleAcesso(Me.Text, strIPExterno, idUsuario)

        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer()

    End Sub

    ''' <summary>
    ''' Shown relies on PassaDados having already set TipoItem. If the type matches neither case,
    ''' ConsultaSQL stays empty and Atualizar loads nothing.
    ''' </summary>
    Private Sub frmItemListaMotorista_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Dim mdtCampo As New ParametrosConsulta
        Dim mdtCampoOcultar As New CamposOcultar

        lstParamConsulta = New List(Of ParametrosConsulta)
        lstCampoOcultar = New List(Of CamposOcultar)

        Select Case TipoItem
            Case "Veículo"
                Me.Text = "Adicionar Veículos ao Grupo"
                ConsultaSQL = "Qry_Dalredex_Cadastro_ListaMotorista_ItemGrupo_RetornaVeiculos"

                mdtCampo.Nome = "idGrupo"
                mdtCampo.Valor = idGrupoPGR
                lstParamConsulta.Add(mdtCampo)

                mdtCampo.Nome = "idUsuario"
                mdtCampo.Valor = idUsuario
                lstParamConsulta.Add(mdtCampo)

                ' The id column stays in the data source but is hidden by CarregaGrid, so
                ' cmdSalvar_Click can still read it from the selected rows.
                mdtCampoOcultar.Nome = "idVeiculo"
                lstCampoOcultar.Add(mdtCampoOcultar)

            Case "Motorista"
                Me.Text = "Adicionar Usuários ao Grupo"
                ConsultaSQL = "Qry_Dalredex_Cadastro_ListaMotorista_ItemGrupo_RetornaMotorista"

                mdtCampo.Nome = "idGrupo"
                mdtCampo.Valor = idGrupoPGR
                lstParamConsulta.Add(mdtCampo)

                mdtCampo.Nome = "idUsuario"
                mdtCampo.Valor = idUsuario
                lstParamConsulta.Add(mdtCampo)

                mdtCampoOcultar.Nome = "idMotorista"
                lstCampoOcultar.Add(mdtCampoOcultar)
        End Select
        Atualizar()

    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, because the Shown handler reads both values.
    ''' </summary>
    Public Sub PassaDados(ByVal strIdGrupo As String, ByVal strTipoItem As String)

        idGrupoPGR = strIdGrupo
        TipoItem = strTipoItem

    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Process.Start("https://www.fornecedor.example")
    End Sub

    ''' <summary>
    ''' Shows the progress panel and calls DoEvents so it repaints before the query starts. It
    ''' replaces the previous DataSet and starts the worker only if the worker is idle.
    ''' </summary>
    Overridable Sub Atualizar()
        If ConsultaSQL <> "" Then
            pgpProgresso.Visible = True
            Application.DoEvents()

            If dsRegistro IsNot Nothing Then
                dsRegistro.Clear()
                dsRegistro.Dispose()
            End If

            dsRegistro = New DataSet
            If bgwGrid.IsBusy <> True Then bgwGrid.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and touches no controls. It fills a table named "Registro", which
    ''' CarregaGrid reads as Tables(0).
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGrid.DoWork
        Using cn As New SqlClient.SqlConnection(strConexao)
            Using cmd As New SqlClient.SqlCommand(ConsultaSQL, cn)
                Using da As New SqlClient.SqlDataAdapter
                    cmd.CommandType = CommandType.StoredProcedure

                    If (lstParamConsulta IsNot Nothing) Then
                        For Each iParametros As ParametrosConsulta In lstParamConsulta
                            cmd.Parameters.Add(New SqlClient.SqlParameter(iParametros.Nome, iParametros.Valor))
                        Next
                    End If

                    da.SelectCommand = cmd
                    da.Fill(dsRegistro, "Registro")
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Completion runs back on the UI thread, where the grid can be updated safely.
    ''' </summary>
    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        CarregaGrid()
    End Sub

    ''' <summary>
    ''' If the fill produced no table, Tables(0) throws. The Catch then shows the error message, and
    ''' Finally still hides the progress panel.
    ''' </summary>
    Private Sub CarregaGrid()

        Dim emAtualizacao As Boolean = False
        Try
            grdCadastro.DataSource = dsRegistro.Tables(0)

            ' PopulateColumns rebuilds the columns from the new table, so the summary, formats and
            ' hiding below are applied again on every load.
            grdRegistro.PopulateColumns()

            grdRegistro.BeginUpdate()
            ' Set only after BeginUpdate succeeds, so Finally calls EndUpdate only when it is
            ' paired with a BeginUpdate.
            emAtualizacao = True

            'Adiciona uma complementação na primeira coluna mostrando o total de registros
            Dim item As New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, Me.grdRegistro.Columns.Item(0).Name, "Registros: {0}")
            Me.grdRegistro.Columns.Item(0).Summary.Add(item)

            For Each mdtColuna As DevExpress.XtraGrid.Columns.GridColumn In grdRegistro.Columns
                If mdtColuna.ColumnType.FullName = "System.DateTime" Then
                    mdtColuna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    mdtColuna.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
                End If
            Next

            ' Group levels follow list order: the first entry gets GroupIndex 0, the next 1, and
            ' so on.
            If (lstCampoAgrupamento IsNot Nothing) Then
                grdRegistro.ClearGrouping()
                Dim mdtOrdem As Integer
                For Each iAgrupamento As CamposAgrupamento In lstCampoAgrupamento
                    grdRegistro.Columns.Item(iAgrupamento.Nome).GroupIndex = mdtOrdem
                    Select Case iAgrupamento.Ordenacao
                        Case TipoOrdenacao.Crescente
                            grdRegistro.Columns.Item(iAgrupamento.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                        Case TipoOrdenacao.Decrescente
                            grdRegistro.Columns.Item(iAgrupamento.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                        Case TipoOrdenacao.Nenhuma
                            grdRegistro.Columns.Item(iAgrupamento.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.None
                    End Select

                    mdtOrdem += 1
                Next
            End If

            ' A VisibleIndex of -1 hides the column without removing it from the bound data.
            If (lstCampoOcultar IsNot Nothing) Then
                For Each iCampoOcultar As CamposOcultar In lstCampoOcultar
                    grdRegistro.Columns.Item(iCampoOcultar.Nome).VisibleIndex = -1
                Next
            End If

            grdRegistro.OptionsView.ColumnAutoWidth = False
            ' Best-fit widths are measured from at most the first 100 rows, which limits the cost
            ' on large results.
            grdRegistro.BestFitMaxRowCount = 100
            grdRegistro.BestFitColumns()

        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao carregar o dados da consulta. Por favor verifique e tente novamente.", "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If emAtualizacao Then grdRegistro.EndUpdate()
            pgpProgresso.Visible = False
        End Try

    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Wraps a value in single quotes and doubles any quote inside it, so O'Brien becomes
    ''' 'O''Brien' in the generated statement.
    ''' </summary>
    Private Function ValorSQL(ByVal valor As Object) As String
        Return "'" & Convert.ToString(valor).Replace("'", "''") & "'"
    End Function

    ''' <summary>
    ''' Does nothing but warn when no row is selected. Otherwise, after confirmation, it builds one
    ''' EXEC per selected row from the row's hidden id column, along with the group, the type label,
    ''' the table name and the user.
    ''' </summary>
    Private Sub cmdSalvar_Click(sender As Object, e As EventArgs) Handles cmdSalvar.Click
        Dim row() As Integer = grdRegistro.GetSelectedRows()
        If row.Count > 0 Then
            If MessageBox.Show("Deseja incluir os itens ao Grupo?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim qtd As Integer = 50
                Dim sb As String = ""
                For i = 0 To row.Count - 1
                    Select Case TipoItem
                        Case "Veículo"
                            sb &= "EXEC Ins_Dalredex_Cadastro_ListaMotorista_ItemGrupo " & ValorSQL(idGrupoPGR) & ", " & ValorSQL(grdRegistro.GetRowCellValue(row(i), "idVeiculo").ToString())
                            sb &= ", 'Veículo', 'tbGrupoVeiculo', " & ValorSQL(idUsuario) & vbCr
                        Case "Motorista"
                            sb &= "EXEC Ins_Dalredex_Cadastro_ListaMotorista_ItemGrupo " & ValorSQL(idGrupoPGR) & ", " & ValorSQL(grdRegistro.GetRowCellValue(row(i), "idMotorista").ToString())
                            sb &= ", 'Motorista', 'tbGrupoMotorista', " & ValorSQL(idUsuario) & vbCr
                    End Select
                    ' Flushes when i is a multiple of 50. With 120 selected rows, it sends 1
                    ' statement at i=0, then 50 at i=50 and 50 at i=100. The remaining 19 are sent
                    ' after the loop.
                    If i Mod qtd = 0 Then
                        If sb <> "" Then
                            ExecutaSQL(sb, Nothing)
                        End If
                        sb = ""
                    End If
                Next
                If sb <> "" Then
                    ExecutaSQL(sb, Nothing)
                    sb = ""
                End If
                ' The success message and close come after all batches are sent. An exception from
                ' ExecutaSQL would skip both.
                MessageBox.Show("Itens incluídos com sucesso!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Else
            MessageBox.Show("Não há itens selecionados. Por favor verifique e tente novamente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

End Class
