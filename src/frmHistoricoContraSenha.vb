' Runs a history report for one chosen vehicle over the period between the two date pickers,
' filtered by a request type. Choosing a vehicle fills and relabels the type combo. Pressing F5 or
' the refresh button both run AtualizaDados. AtualizaDados sets ConsultaSQL, lstParamConsulta and
' lstCampoAgrupamento, then calls CarregaGrid.
Imports Dalredex.Estrutura_Dados

Public Class frmHistoricoContraSenha


    Private Sub frmHistoricoContraSenha_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PosicionaControlesComPersonalizado()

    End Sub

    Private Sub frmHistoricoContraSenha_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F5 gives a keyboard shortcut for the same refresh as the button.
        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If

    End Sub

    Private Sub cmbVeiculo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbVeiculo.EditValueChanged

        ' The type combo is refilled on every vehicle change, so it has no items until a vehicle
        ' has been chosen.
        Main.PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaTipoSolicitacaoContraSenha", "ItemLista", "idConteudoAuxiliar", True, False)

        lblPersonalizado.Text = "Tipo de Solicitação"

    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Call AtualizaDados()
    End Sub

    Private Sub AtualizaDados()

        ' Without this guard, EditValue.ToString below would throw on a null value.
        If cmbVeiculo.EditValue Is Nothing Then
            MessageBox.Show("Selecione um veículo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_ContraSenha"

        lstParamConsulta = New List(Of ParametrosConsulta)

        Dim ParametroConsultaTemp As New ParametrosConsulta

        ParametroConsultaTemp.Nome = "@idVeiculo"
        ' A vehicle must be chosen first; the check at the top asks for one.
        ParametroConsultaTemp.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(ParametroConsultaTemp)

        ParametroConsultaTemp = New ParametrosConsulta
        ParametroConsultaTemp.Nome = "@DataInicio"
        ' Both dates are sent as text, day first with a 24-hour time.
        ParametroConsultaTemp.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(ParametroConsultaTemp)

        ParametroConsultaTemp = New ParametrosConsulta
        ParametroConsultaTemp.Nome = "@DataFim"
        ParametroConsultaTemp.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(ParametroConsultaTemp)

        ParametroConsultaTemp = New ParametrosConsulta

        ' The shown text maps Todas to 2, Senha to 0 and Contra-Senha to 1. Any other text leaves
        ' Nome and Valor unset, and the entry is still added below.
        Select Case cmbPersonalizado.Text

            Case "Todas"
                ParametroConsultaTemp.Nome = "@TipoAcao"
                ParametroConsultaTemp.Valor = "2" 'TODAS

            Case "Senha"
                ParametroConsultaTemp.Nome = "@TipoAcao"
                ParametroConsultaTemp.Valor = "0" 'SOLICITANTE

            Case "Contra-Senha"
                ParametroConsultaTemp.Nome = "@TipoAcao"
                ParametroConsultaTemp.Valor = "1" 'RESPONDENTE


        End Select

        lstParamConsulta.Add(ParametroConsultaTemp)

        lstCampoAgrupamento = New List(Of CamposAgrupamento)
        Dim Agrupamento As New CamposAgrupamento

        ' Rows are grouped on the Data field, newest first.
        Agrupamento.Nome = "Data"
        Agrupamento.Ordenacao = TipoOrdenacao.Decrescente

        lstCampoAgrupamento.Add(Agrupamento)

        ' ConsultaSQL was set to a non-empty name above, so this check always passes here.
        If ConsultaSQL <> "" Then
            Call CarregaGrid()
        End If

    End Sub

End Class
