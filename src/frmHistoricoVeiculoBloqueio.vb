''' <summary>
''' Form that lists a chosen vehicle's block history in a grid. Load positions the controls with the
''' custom field, and Shown fills the custom combo from a query and relabels it. The refresh button
''' and F5 both run AtualizaDados, which sets the query name, parameter list and grouping list
''' before CarregaGrid loads the grid.
''' </summary>
Public Class frmHistoricoVeiculoBloqueio

    Private Sub frmHistoricoVeiculoBloqueio_Load(sender As Object, e As EventArgs) Handles Me.Load
        PosicionaControlesComPersonalizado()

    End Sub

    Private Sub frmHistoricoVeiculoBloqueio_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaTipoHistoricoBloqueio", "ItemLista", "idConteudoAuxiliar", True, False)
        lblPersonalizado.Text = "Mostrar Posições"

    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()

    End Sub

    Private Sub AtualizaDados()

        ' With no vehicle chosen nothing is queried, and the grid keeps what it showed before.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub

        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_VeiculoBloqueado"
        lstParamConsulta = New List(Of ParametrosConsulta)

        Dim pc As New ParametrosConsulta
        pc.Nome = "@idVeiculo"
        pc.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(pc)

        Dim pc1 As New ParametrosConsulta
        pc1.Nome = "@DataInicio"
        ' Both dates are sent as text with the day first, then month and year, in 24-hour time.
        pc1.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(pc1)

        Dim pc2 As New ParametrosConsulta
        pc2.Nome = "@DataFim"
        pc2.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(pc2)

        Dim pc3 As New ParametrosConsulta
        Dim cs As New CamposAgrupamento
        ' The match is on the displayed text, so only the exact "Bloqueio Ligado" sends 0, and any
        ' other choice, even an empty one, sends 1.
        Select Case cmbPersonalizado.Text
            Case "Bloqueio Ligado"
                pc3.Nome = "@FlagMostraLiberado"
                pc3.Valor = "0"

            Case Else
                pc3.Nome = "@FlagMostraLiberado"
                pc3.Valor = "1"
        End Select

        lstParamConsulta.Add(pc3)

        ' Rows are grouped by Data, newest first.
        cs.Nome = "Data"
        cs.Ordenacao = TipoOrdenacao.Decrescente
        lstCampoAgrupamento = New List(Of CamposAgrupamento)
        lstCampoAgrupamento.Add(cs)

        If ConsultaSQL <> "" Then CarregaGrid()

    End Sub

    Private Sub frmHistoricoVeiculoBloqueio_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F5 runs the same refresh as the update button.
        If e.KeyCode = Keys.F5 Then AtualizaDados()

    End Sub
End Class
