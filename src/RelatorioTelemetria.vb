' Shows a telemetry report in a DevExpress grid for a chosen date range, client, group and set of
' vehicles. Pressing F5 or clicking the refresh button both run AtualizaDados. AtualizaDados
' checks the dates and sets ConsultaSQL and three lists: query parameters, a grouping field and a
' totalizer field. It then calls CarregaGrid, so those four values must be set before that call.
Imports DevExpress.XtraGrid

Public Class RelatorioTelemetria

    Private Sub RelatorioTelemetria_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        PosicionaControlesSemPersonalizadoComGrupo()

    End Sub

    Private Sub RelatorioTelemetria_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AtualizaDados()
        End If

    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub

    Private Sub AtualizaDados()

        ' Only a strictly earlier end date is rejected, so equal start and end dates pass.
        If CDate(dtFim.DateTime) < CDate(dtInicio.DateTime) Then
            MessageBox.Show("A Data Final não pode ser menor que a Data Inicial", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ConsultaSQL = "Qry_Dalredex_Relatorios_Telemetria"
        lstParamConsulta = New List(Of ParametrosConsulta)

        Dim itemDataInicio As New ParametrosConsulta
        itemDataInicio.Nome = "@DataInicio"
        ' Dates go as day-first text with seconds, so the query receives strings and not date
        ' values.
        itemDataInicio.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(itemDataInicio)

        Dim itemDataFinal As New ParametrosConsulta
        itemDataFinal.Nome = "@DataFinal"
        itemDataFinal.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(itemDataFinal)

        Dim itemUsuario As New ParametrosConsulta
        itemUsuario.Nome = "@idUsuario"
        ' idUsuario and idOrganizacao are used as they stand, with no check here.
        itemUsuario.Valor = idUsuario
        lstParamConsulta.Add(itemUsuario)

        Dim itemOrganizacao As New ParametrosConsulta
        itemOrganizacao.Nome = "@idOrganizacao"
        itemOrganizacao.Valor = idOrganizacao
        lstParamConsulta.Add(itemOrganizacao)

        Dim itemCliente As New ParametrosConsulta
        itemCliente.Nome = "@idCliente"
        itemCliente.Valor = cmbCliente.EditValue.ToString
        lstParamConsulta.Add(itemCliente)

        Dim itemGrupo As New ParametrosConsulta
        itemGrupo.Nome = "@idGrupo"
        itemGrupo.Valor = cmbGrupo.EditValue.ToString
        lstParamConsulta.Add(itemGrupo)

        Dim itemVeiculo As New ParametrosConsulta
        itemVeiculo.Nome = "@idVeiculo"
        Dim IdsVeiculosSelecionados As String = ""
        ' GetSelectedRows returns the handles of the rows selected in the vehicle dropdown, and
        ' column index 1 of each row is used as the id. For example, selected rows holding 7 and
        ' 12 give "7,12". With no rows selected, the parameter is an empty string.
        Dim linhasSelecionadasCmbVeiculos() As Integer = Me.cmbVeiculo.Properties.View.GetSelectedRows()

        For Each linhaSelecionadaCmb As Integer In linhasSelecionadasCmbVeiculos
            Dim linha As DataRow
            linha = Me.cmbVeiculo.Properties.View.GetDataRow(linhaSelecionadaCmb)
            'Monto a stringIds com os id's separados por virgula
            If IdsVeiculosSelecionados.Length > 0 Then
                IdsVeiculosSelecionados += "," + linha(1).ToString
            Else
                IdsVeiculosSelecionados = linha(1).ToString
            End If
        Next
        Dim idsVeiculos As String = IdsVeiculosSelecionados
        itemVeiculo.Valor = idsVeiculos
        lstParamConsulta.Add(itemVeiculo)

        lstCampoAgrupamento = New List(Of CamposAgrupamento)
        Dim campoagrupamento As CamposAgrupamento
        ' Results are grouped by plate in ascending order, and KMTotal(Km) is the column that gets
        ' totalled.
        campoagrupamento.Nome = "Placa"
        campoagrupamento.Ordenacao = TipoOrdenacao.Crescente
        lstCampoAgrupamento.Add(campoagrupamento)

        lstCampoTotalizador = New List(Of CamposTotalizadores)
        Dim campoTotalizador As CamposTotalizadores
        campoTotalizador.Nome = "KMTotal(Km)"
        lstCampoTotalizador.Add(campoTotalizador)

        'Carrego o grid com as colunas obrigatórias
        If ConsultaSQL <> "" Then
            Call CarregaGrid()

            ' Columns are hidden by name only when rows came back, so an empty result keeps its
            ' default columns.
            If Me.grdRegistro.RowCount > 0 Then

                Me.grdRegistro.Columns("idVeiculo").Visible = False
                Me.grdRegistro.Columns("Placa").Visible = False
                Me.grdRegistro.Columns("QtdeAlertasVelocidade").Visible = False
                Me.grdRegistro.Columns("QtdeAlertasVelocidadeChuva").Visible = False
                Me.grdRegistro.Columns("FakeDelete").Visible = False

            End If
        End If
    End Sub

End Class
