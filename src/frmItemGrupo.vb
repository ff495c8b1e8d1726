' Lets the user pick vehicles or users to add to a group. The caller passes the group id and item
' kind through PassaDados, and on Shown the form picks a stored procedure, its parameters and the
' id column to hide. Atualizar resets the dataset and starts a background worker that fills it
' from that procedure; when it finishes, CarregaGrid binds the first table to the grid, formats it
' and hides the id column. Saving reads the hidden id of each selected row and sends insert
' procedure calls, built as text, in batches. PassaDados has to run before the form is shown,
' because Shown reads both values it stores.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls

Public Class frmItemGrupo
    ''' <summary>
    ''' Group id from the caller; it is sent as a query parameter and as the first argument of every
    ''' insert call.
    ''' </summary>
    Dim idGrupoPGR As String

    ''' <summary>
    ''' Only "Veículo" or "Usuário" picks a procedure, hidden column and insert arguments; any other
    ''' value leaves ConsultaSQL empty, so Atualizar loads nothing.
    ''' </summary>
    Dim TipoItem As String
    Dim dsRegistro As DataSet
    Dim ConsultaSQL As String
    Dim lstParamConsulta As List(Of ParametrosConsulta)
    Dim lstCampoAgrupamento As List(Of CamposAgrupamento)
    ''' <summary>
    ''' Columns that stay in the bound data but are hidden from view in CarregaGrid.
    ''' </summary>
    Dim lstCampoOcultar As List(Of CamposOcultar)

    Private Sub frmItemGrupo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ControleAcesso(Me.Text, strIPExterno, idUsuario)

        Localizer.Active = New PTBR_Localizer()

    End Sub

    Private Sub frmItemGrupo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim Param As ParametrosConsulta
        Dim CampoOcultar As CamposOcultar

        Param = Nothing
        lstParamConsulta = New List(Of ParametrosConsulta)

        lstCampoOcultar = New List(Of CamposOcultar)

        ' Each branch hides its own id column, which cmdSalvar still reads from the selected rows.
        Select Case TipoItem
            Case "Veículo"
                Me.Text = "Adicionar Veículos ao Grupo"

                ConsultaSQL = "Qry_Dalredex_Cadastro_ItemGrupo_RetornaVeiculos"

                Param.Nome = "idGrupo"
                Param.Valor = idGrupoPGR
                lstParamConsulta.Add(Param)

                Param.Nome = "idUsuario"
                Param.Valor = idUsuario
                lstParamConsulta.Add(Param)

                CampoOcultar.Nome = "idVeiculo"
                lstCampoOcultar.Add(CampoOcultar)

            Case "Usuário"
                Me.Text = "Adicionar Usuários ao Grupo"

                ConsultaSQL = "Qry_Dalredex_Cadastro_ItemGrupo_RetornaUsuarios"

                Param.Nome = "idGrupo"
                Param.Valor = idGrupoPGR
                lstParamConsulta.Add(Param)

                Param.Nome = "idUsuario"
                Param.Valor = idUsuario
                lstParamConsulta.Add(Param)

                CampoOcultar.Nome = "idUsuario"
                lstCampoOcultar.Add(CampoOcultar)

        End Select


        Atualizar()

    End Sub

    Public Sub PassaDados(ByVal strIdGrupo As String, ByVal strTipoItem As String)
        idGrupoPGR = strIdGrupo
        TipoItem = strTipoItem
    End Sub

    Private Sub pnlLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlLogo.Click
        System.Diagnostics.Process.Start("https://www.empresa-exemplo.example")
    End Sub

    Public Overridable Sub Atualizar()

        'Se Tiver o SQL Preenchido, continua
        'senão apenas não atualiza
        If ConsultaSQL <> "" Then

            'Configuração das ações visuais
            Me.pgpProgresso.Visible = True
            ' DoEvents lets the progress panel paint before the worker takes over loading.
            System.Windows.Forms.Application.DoEvents()

            'A princípio, se já existia o dataset então limpamos o mesmo
            If dsRegistro IsNot Nothing Then
                ' The old dataset is dropped so each refresh fills a fresh one, and the new table
                ' always ends up at Tables(0).
                dsRegistro.Clear()
                dsRegistro.Dispose()
            End If
            'Instanciamos e alocamos memória para  o Dataset
            dsRegistro = New DataSet

            'Carregamento dos dados para o formulário
            If (Not bgwGrid.IsBusy) Then
                ' Starts the asynchronous operation.
                bgwGrid.RunWorkerAsync()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. An exception here is passed to the completed event instead of
    ''' being thrown; the dataset then has no table, so Tables(0) in CarregaGrid fails and its error
    ''' message is shown.
    ''' </summary>
    Private Sub bgwGrid_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        Using cnConexao As New SqlConnection(strConexao)
            Using cmdListagem As New SqlCommand(ConsultaSQL, cnConexao)
                Using daAdapter As New SqlDataAdapter
                    'Informamos o tipo da consulta
                    cmdListagem.CommandType = CommandType.StoredProcedure

                    'Atribuição de valores para os parâmetros
                    If lstParamConsulta IsNot Nothing Then
                        For Each p In lstParamConsulta
                            cmdListagem.Parameters.Add(New SqlParameter(p.Nome, p.Valor))
                        Next
                    End If

                    'Preenchimento da Grid
                    daAdapter.SelectCommand = cmdListagem
                    ' Fill adds the table "Registro" to the empty dataset, so it is the Tables(0)
                    ' that CarregaGrid binds.
                    daAdapter.Fill(dsRegistro, "Registro")
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this back on the form's thread, so the grid can be changed here.
    ''' </summary>
    Private Sub bgwGrid_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        CarregaGrid()
    End Sub

    Private Sub CarregaGrid()
        Dim emAtualizacao As Boolean = False
        Try

            'Passa o Datasource para o Grid
            Me.grdCadastro.DataSource = dsRegistro.Tables(0)
            ' Columns are rebuilt from the new table, so the formatting, grouping and hiding below
            ' find the columns by name.
            Me.grdRegistro.PopulateColumns()

            grdRegistro.BeginUpdate()
            ' The flag makes Finally call EndUpdate only when BeginUpdate really ran, not when
            ' binding failed before it.
            emAtualizacao = True
            ' Count summary in the first column's footer, shown for example as "Registros: 12".
            Dim somaGrid As New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, Me.grdRegistro.Columns(0).Name, "Registros: {0}")
            grdRegistro.Columns(0).Summary.Add(somaGrid)

            'Deixando da Mesma forma que a padrão nossa
            Dim col As DevExpress.XtraGrid.Columns.GridColumn
            For Each col In grdRegistro.Columns
                ' Every DateTime column gets day-first format with seconds, such as 05/03/2024
                ' 14:07:09.
                If col.ColumnType.FullName = "System.DateTime" Then
                    col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    col.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
                End If
            Next

            If Me.lstCampoAgrupamento IsNot Nothing Then
                Me.grdRegistro.ClearGrouping()
                Dim index As Integer = 0
                ' The position of each entry in the list becomes its grouping level, so the first
                ' field is the outermost group.
                For Each campo In Me.lstCampoAgrupamento
                    Me.grdRegistro.Columns(campo.Nome).GroupIndex = index
                    index += 1

                    Select Case campo.Ordenacao
                        Case TipoOrdenacao.Crescente
                            Me.grdRegistro.Columns(campo.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                        Case TipoOrdenacao.Decrescente
                            Me.grdRegistro.Columns(campo.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                        Case TipoOrdenacao.Nenhuma
                            Me.grdRegistro.Columns(campo.Nome).SortOrder = DevExpress.Data.ColumnSortOrder.None
                    End Select
                Next
            End If

            If lstCampoOcultar IsNot Nothing Then
                For Each campo In lstCampoOcultar
                    ' VisibleIndex -1 hides the column while its values stay in the rows.
                    Me.grdRegistro.Columns(campo.Nome).VisibleIndex = -1
                Next
            End If

            grdRegistro.OptionsView.ColumnAutoWidth = False
            grdRegistro.BestFitMaxRowCount = 100
            ' Auto width is off so the fitted widths are kept and the grid can scroll sideways;
            ' fitting measures at most the first 100 rows.
            grdRegistro.BestFitColumns()

        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao carregar o dados da consulta. Por favor verifique e tente novamente.", "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If emAtualizacao Then grdRegistro.EndUpdate()
            'Visibilidade
            Me.pgpProgresso.Visible = False
        End Try
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    'Monta um literal SQL seguro para o valor informado
    Private Function TextoSQL(ByVal valor As Object) As String
        ' Wraps the value as a Unicode literal and doubles each quote, so a'b becomes N'a''b'.
        Return "N'" & Replace(CStr(valor), "'", "''") & "'"
    End Function

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim columnView1 As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(grdRegistro, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Row handles of the selected rows, used below to read each row's hidden id.
        Dim FilasMarcadas() As Integer = columnView1.GetSelectedRows
        If FilasMarcadas.Count > 0 Then
            If MessageBox.Show("Deseja incluir os itens ao Grupo?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                ' Number of EXEC lines sent per ExecutaSQL call once the loop passes the first
                ' row.
                Dim qtdPorExecucao = 50

                Dim strComando As String = ""

                For i = 0 To FilasMarcadas.Count - 1
                    Select Case TipoItem
                        Case "Veículo"
                            ' Each row adds one EXEC line with the group id, row id, kind label,
                            ' table name and current user; Chr(13) separates the lines.
                            strComando = strComando & "EXEC Ins_Dalredex_Cadastro_ItemGrupo " & TextoSQL(idGrupoPGR) & ", " & TextoSQL(grdRegistro.GetRowCellValue(FilasMarcadas(i), "idVeiculo").ToString())
                            strComando = strComando & ", 'Veículo', 'tbGrupoVeiculo', " & TextoSQL(idUsuario) & Chr(13)
                        Case "Usuário"
                            strComando = strComando & "EXEC Ins_Dalredex_Cadastro_ItemGrupo " & TextoSQL(idGrupoPGR) & ", " & TextoSQL(grdRegistro.GetRowCellValue(FilasMarcadas(i), "idUsuario").ToString())
                            strComando = strComando & ", 'Usuário', 'tbUsuario', " & TextoSQL(idUsuario) & Chr(13)
                    End Select


                    ' Because 0 Mod 50 is 0, row 0 is sent alone. With 120 rows, i=50 then sends
                    ' rows 1 to 50, i=100 sends rows 51 to 100, and rows 101 to 119 are left for
                    ' the final send.
                    If i Mod qtdPorExecucao = 0 Then
                        If strComando <> "" Then
                            ExecutaSQL(strComando, Nothing)
                        End If
                        strComando = ""
                    End If

                Next

                ' Sends the last partial batch, which holds fewer than 50 lines.
                If strComando <> "" Then
                    ExecutaSQL(strComando, Nothing)
                    strComando = ""
                End If

                MessageBox.Show("Itens incluídos com sucesso!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes after the success message and does not reload the grid.
                Me.Close()

            End If

        Else
            MessageBox.Show("Não há itens selecionados. Por favor verifique e tente novamente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
End Class
