' Builds a ranking report of drivers or vehicles over a date range, with a switchable set of
' alert-type columns. The shared RankingVeiculo flag chooses the window title, the query name and
' one parameter name. Load fills the alert-type and ordering combos. AtualizaDados, run by F5 or
' the refresh button, turns the current selections into an ordered parameter list, loads the grid
' and then hides, sorts and sizes its columns.
Imports Estrutura_Dados

Public Class frmRankingMotorista

    Private Sub frmRankingMotorista_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If RankingVeiculo = True Then
            Me.Text = "Ranking de Veiculos"
        Else
            Me.Text = "Ranking de Motoristas"
        End If

        ' Puts the ordering label and combo in the same column as the end-date controls.
        lblOrdenacao.Left = lblDataFim.Left
        cmbOrdenacao.Left = dtFim.Left

        PosicionaControlesComPersonalizado()

        'Carrega Os valores da lista de tipos de alerta
        PreencheComboDevExpress(Me.cmbPersonalizado, "Qry_Dalredex_Cadastro_Geral_RetornaTipoAlerta", "Violação", "idConteudoAuxiliar", False, True)
        PreencheComboDevExpress(Me.cmbOrdenacao, "Qry_Dalredex_Operacao_Geral_RetornaTipoOrdenacao_RankingMotorista", "ItemLista", "idConteudoAuxiliar", True, False)

    End Sub

    ''' <summary>
    ''' In WinForms the form sees F5 while a child control has focus only when KeyPreview is on.
    ''' </summary>
    Private Sub frmRankingMotorista_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            AtualizaDados()
        End If
    End Sub
    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub

    Private Sub AtualizaDados()

        ' With no vehicle or driver chosen the refresh stops here, and the grid keeps its previous
        ' contents.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub

        ' The query name and lstParamConsulta are both set before CarregaGrid runs at the end, so
        ' this order must be kept.
        If RankingVeiculo = True Then
            ConsultaSQL = "Qry_Dalredex_Relatorio_RankingVeiculo"
        Else
            ConsultaSQL = "Qry_Dalredex_Relatorio_RankingMotorista"
        End If

        'limpa a coleção de parametros de consulta
        lstParamConsulta = New List(Of ParametrosConsulta)

        'prepara os parametros de entrada para consulta       
        Dim ppAux As ParametrosConsulta = Nothing

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@idUsuario"
        ppAux.Valor = idUsuario
        lstParamConsulta.Add(ppAux)

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@idCliente"
        ppAux.Valor = cmbCliente.EditValue.ToString
        lstParamConsulta.Add(ppAux)

        'Motorista ou veiculo
        ppAux = New ParametrosConsulta
        ' The cmbVeiculo selection is sent under a parameter name picked by RankingVeiculo, and
        ' that value is the same whichever name is used.
        If RankingVeiculo = True Then
            ppAux.Nome = "@idMotorista"
        Else
            ppAux.Nome = "@idVeiculo"
        End If

        ppAux.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(ppAux)

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@DataInicio"
        ' Both dates are sent as text with the day first and a 24-hour clock, including seconds.
        ppAux.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(ppAux)

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@DataFim"
        ppAux.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(ppAux)

        ' Each alert flag starts at "0" and becomes "1" only if a selected row's first column
        ' matches its exact text. Selected texts that match no case are ignored, and picking the
        ' same type twice changes nothing.
        Dim stAlertaVelocidade As String = "0"
        Dim stAlertaSensor As String = "0"
        Dim stCercaAlvo As String = "0"
        Dim stCercaLogradouro As String = "0"
        Dim stCercaPoligono As String = "0"
        Dim stCercaRota As String = "0"
        Dim stMotoristaInvalido As String = "0"
        Dim stAceleracaoBrusca As String = "0"
        Dim stFreadaBrusca As String = "0"

        ' For example, if "Cerca Alvo" and "Freada Brusca" are selected, @CercaAlvo and
        ' @FreadaBrusca are sent as "1" and the other seven flags as "0".
        For Each idx As Integer In cmbPersonalizado.Properties.View.GetSelectedRows

            Select Case cmbPersonalizado.Properties.View.GetDataRow(idx)(0).ToString()
                Case "Alerta de Velocidade" : stAlertaVelocidade = "1"
                Case "Alerta de Sensor" : stAlertaSensor = "1"
                Case "Cerca Alvo" : stCercaAlvo = "1"
                Case "Cerca por Logradouro" : stCercaLogradouro = "1"
                Case "Cerca Poligonal" : stCercaPoligono = "1"
                Case "Cerca Rota Deslocamento" : stCercaRota = "1"
                Case "Motorista Inválido" : stMotoristaInvalido = "1"
                Case "Aceleração Brusca" : stAceleracaoBrusca = "1"
                Case "Freada Brusca" : stFreadaBrusca = "1"
            End Select
        Next

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@AlertaVelocidade"
        ppAux.Valor = stAlertaVelocidade
        lstParamConsulta.Add(ppAux)

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@AlertaSensor"
        ppAux.Valor = stAlertaSensor
        lstParamConsulta.Add(ppAux)

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@CercaAlvo"
        ppAux.Valor = stCercaAlvo
        lstParamConsulta.Add(ppAux)

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@CercaLogradouro"
        ppAux.Valor = stCercaLogradouro
        lstParamConsulta.Add(ppAux)

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@CercaPoligono"
        ppAux.Valor = stCercaPoligono
        lstParamConsulta.Add(ppAux)

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@CercaRota"
        ppAux.Valor = stCercaRota
        lstParamConsulta.Add(ppAux)

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@MotoristaInvalido"
        ppAux.Valor = stMotoristaInvalido
        lstParamConsulta.Add(ppAux)

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@AceleracaoBrusca"
        ppAux.Valor = stAceleracaoBrusca
        lstParamConsulta.Add(ppAux)

        ppAux = New ParametrosConsulta
        ppAux.Nome = "@FreadaBrusca"
        ppAux.Valor = stFreadaBrusca
        lstParamConsulta.Add(ppAux)

        ' Both branches above give ConsultaSQL a non-empty name, so this block runs every time the
        ' method reaches it.
        If Not ConsultaSQL = "" Then

            'Carrega o Grid
            CarregaGrid()

            ' The hides, sort and best-fit inside this block are batched until EndUpdate, so the
            ' grid redraws once.
            grdRegistro.BeginUpdate()

            ' A VisibleIndex of -1 hides a column. Each alert column is hidden when its flag is
            ' still "0", so only the chosen alert types appear. In the example above, only "Cerca
            ' Alvo" and "Freada Brusca" stay visible.
            If stAlertaVelocidade = "0" Then : grdRegistro.Columns.Item("Alerta de Velocidade").VisibleIndex = -1 : End If
            If stAlertaSensor = "0" Then : grdRegistro.Columns.Item("Alerta de Sensor").VisibleIndex = -1 : End If
            If stCercaAlvo = "0" Then : grdRegistro.Columns.Item("Cerca Alvo").VisibleIndex = -1 : End If
            If stCercaLogradouro = "0" Then : grdRegistro.Columns.Item("Cerca por Logradouro").VisibleIndex = -1 : End If
            If stCercaPoligono = "0" Then : grdRegistro.Columns.Item("Cerca Poligonal").VisibleIndex = -1 : End If
            If stCercaRota = "0" Then : grdRegistro.Columns.Item("Cerca Rota Deslocamento").VisibleIndex = -1 : End If
            If stMotoristaInvalido = "0" Then : grdRegistro.Columns.Item("Motorista Inválido").VisibleIndex = -1 : End If
            If stAceleracaoBrusca = "0" Then : grdRegistro.Columns.Item("Aceleração Brusca").VisibleIndex = -1 : End If
            If stFreadaBrusca = "0" Then : grdRegistro.Columns.Item("Freada Brusca").VisibleIndex = -1 : End If

            ' "Melhores" sorts Total ascending, with the lowest totals first. Any other ordering
            ' text sorts it descending.
            If cmbOrdenacao.Text = "Melhores" Then
                grdRegistro.Columns.Item("Total").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            Else
                grdRegistro.Columns.Item("Total").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            End If

            ' Focus goes back to the first row. Column widths are fitted to the contents of at
            ' most the first 100 rows.
            grdRegistro.FocusedRowHandle = 0
            grdRegistro.BestFitMaxRowCount = 100
            grdRegistro.BestFitColumns()

            grdRegistro.EndUpdate()
        End If

    End Sub

End Class
