''' <summary>
''' Shows a vehicle's CAN telemetry sensor history between two dates. Loading positions the controls
''' and shows the date pickers, and F5 or the refresh button both lead to AtualizaDados, which sets
''' the query name, parameter list and grouping list before calling CarregaGrid.
''' </summary>
Public Class frmHistoricoTelemetriaCAN

    Private Sub frmHistoricoTelemetriaCAN_Load(sender As Object, e As EventArgs) Handles Me.Load

        PosicionaControlesSemPersonalizado()

        ' The date labels and pickers are made visible only after the controls are positioned.
        lblDataInicio.Visible = True
        lblDataFim.Visible = True
        dtInicio.Visible = True
        dtFim.Visible = True
    End Sub

    Private Sub frmHistoricoTelemetriaCAN_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AtualizaDados()
        End If
    End Sub
    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Me.AtualizaDados()
    End Sub
    Public Sub AtualizaDados()
        ' Leaving here skips every assignment below, so the query name and lists from an earlier
        ' refresh stay as they were.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub
        ConsultaSQL = "Qry_Dalredex_Relatorios_Historico_SensorTelemetriaCAN"
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)
        ' With no vehicle chosen, EditValue is Nothing, so a refresh needs a
        ' selected vehicle.
        lstParamConsulta.Add(New Estrutura_Dados.ParametrosConsulta With {.Nome = "@idVeiculo", .Valor = cmbVeiculo.EditValue.ToString})
        ' Both dates are sent as text, day first with a 24-hour clock, including seconds.
        lstParamConsulta.Add(New Estrutura_Dados.ParametrosConsulta With {.Nome = "@DataInicio", .Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")})
        lstParamConsulta.Add(New Estrutura_Dados.ParametrosConsulta With {.Nome = "@DataFim", .Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")})
        lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)
        ' Grouping on Data in descending order lists the newest rows first.
        lstCampoAgrupamento.Add(New Estrutura_Dados.CamposAgrupamento With {.Nome = "Data", .Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente})


        ' ConsultaSQL was set to a non-empty name above, so this check always passes here.
        If ConsultaSQL <> "" Then
            CarregaGrid()
        End If
    End Sub

End Class
