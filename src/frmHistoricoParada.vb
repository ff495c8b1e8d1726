''' <summary>
''' Shows a vehicle's stop history in a grid. When the form is shown it fills the custom combo with
''' history types. F5 and the Atualizar button both run AtualizaDados. That method sets the query
''' name in ConsultaSQL, builds a fresh parameter list (vehicle, date range, report type,
''' organization, user) and a single grouping field, then calls CarregaGrid after that state is set.
''' </summary>
Public Class frmHistoricoParada


    Private Sub frmHistoricoParada_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' This runs on Shown, after Load has positioned the controls; the combo text chosen here
        ' later decides the report type.
        Call Main.PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaTipoHistoricoEspelhamento", "ItemLista", "idConteudoAuxiliar", True, False)
        lblPersonalizado.Text = "Tipo de Histórico"
    End Sub

    Private Sub frmHistoricoParada_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call PosicionaControlesComPersonalizado()
    End Sub

    Private Sub frmHistoricoParada_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click

        Call AtualizaDados()
    End Sub


    Private Sub AtualizaDados()

        If cmbVeiculo.EditValue Is Nothing Then Exit Sub

        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_ParadaVeiculo"

        ' A new list is created on each refresh, so parameters from an earlier refresh do not pile
        ' up.
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        Dim ParamVeiculo As New Estrutura_Dados.ParametrosConsulta
        With ParamVeiculo
            .Nome = "@idVeiculo"
            ' A vehicle must be chosen first; with no selection EditValue is Nothing and the
            ' refresh stops at the top.
            .Valor = cmbVeiculo.EditValue.ToString
        End With
        lstParamConsulta.Add(ParamVeiculo)

        Dim ParamDataInicio As New Estrutura_Dados.ParametrosConsulta
        With ParamDataInicio
            .Nome = "@DataInicio"
            ' Both dates are sent as text, day first, with 24-hour time to the second.
            .Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        End With
        lstParamConsulta.Add(ParamDataInicio)

        Dim ParamDataFim As New Estrutura_Dados.ParametrosConsulta
        With ParamDataFim
            .Nome = "@DataFim"
            .Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        End With
        lstParamConsulta.Add(ParamDataFim)

        Dim ParamTipoRelatorio As New Estrutura_Dados.ParametrosConsulta
        Dim Agrupamento As New Estrutura_Dados.CamposAgrupamento

        ' Only the exact text "Resumido" gives report type 0, grouped by Data. Any other text,
        ' including an empty combo, gives type 1, grouped by Início. Both groupings sort
        ' descending.
        Select Case cmbPersonalizado.Text
            Case "Resumido"
                ParamTipoRelatorio.Nome = "@TipoRelatorio"
                ParamTipoRelatorio.Valor = "0"
                Agrupamento.Nome = "Data"
                Agrupamento.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
            Case Else
                ParamTipoRelatorio.Nome = "@TipoRelatorio"
                ParamTipoRelatorio.Valor = "1"
                Agrupamento.Nome = "Início"
                Agrupamento.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
        End Select
        lstParamConsulta.Add(ParamTipoRelatorio)

        Dim ParamOrganizacao As New Estrutura_Dados.ParametrosConsulta
        With ParamOrganizacao
            .Nome = "@idOrganizacaoUsuario"
            ' The organization and user ids are not taken from this form's controls.
            .Valor = idOrganizacao
        End With
        lstParamConsulta.Add(ParamOrganizacao)

        Dim ParamUsuario As New Estrutura_Dados.ParametrosConsulta
        With ParamUsuario
            .Nome = "@idUsuario"
            .Valor = idUsuario
        End With
        lstParamConsulta.Add(ParamUsuario)

        ' The grouping list is rebuilt each time and holds exactly one field.
        lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)
        lstCampoAgrupamento.Add(Agrupamento)

        If ConsultaSQL <> "" Then
            CarregaGrid()
        End If

    End Sub
End Class
