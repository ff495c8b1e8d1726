''' <summary>
''' Shows a vehicle's message-group change history for a chosen date range, grouped by date with the
''' newest first. Pressing F5 or the refresh button runs AtualizaDados, which sets the shared
''' ConsultaSQL, lstParamConsulta and lstCampoAgrupamento values before calling CarregaGrid.
''' </summary>
Public Class frmHistoricoTrocaGrupoMensagem
    Private Sub frmHistoricoTrocaGrupoMensagem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PosicionaControlesSemPersonalizado()
    End Sub

    Private Sub frmHistoricoTrocaGrupoMensagem_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Call AtualizaDados()
    End Sub

    Private Sub AtualizaDados()
        ' With no vehicle chosen, nothing is changed and the current grid stays as it is.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub
        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_TrocaGrupoMensagem"
        ' A new list on each refresh keeps parameters from earlier runs from piling up.
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        Dim stcParam As New Estrutura_Dados.ParametrosConsulta
        stcParam.Nome = "@idVeiculo"
        stcParam.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(stcParam)

        Dim stcParam1 As New Estrutura_Dados.ParametrosConsulta
        stcParam1.Nome = "@DataInicio"
        ' Both dates are sent as text in day/month/year order with a 24-hour time, so the range
        ' includes the chosen hours.
        stcParam1.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(stcParam1)

        Dim stcParam2 As New Estrutura_Dados.ParametrosConsulta
        stcParam2.Nome = "@DataFim"
        stcParam2.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(stcParam2)

        lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)
        Dim stcAgrupa As New Estrutura_Dados.CamposAgrupamento
        stcAgrupa.Nome = "Data"
        stcAgrupa.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
        lstCampoAgrupamento.Add(stcAgrupa)

        If ConsultaSQL <> "" Then
            CarregaGrid()
        End If
    End Sub
End Class
