''' <summary>
''' Runs a message history report for one vehicle over a date range, on top of the inherited report
''' form. Loading lays out the controls, including the custom combo. Choosing a vehicle fills that
''' combo with message types. F5 or the update button calls AtualizaDados. AtualizaDados sets the
''' query name, parameters and grouping fields, then calls CarregaGrid.
''' </summary>
Public Class frmHistoricoMensagem
    Inherits frmMatrizRelatorio

    Private Sub frmHistoricoMensagem_Load(sender As Object, e As EventArgs) Handles Me.Load
        PosicionaControlesComPersonalizado()
    End Sub
    Private Sub frmHistoricoMensagem_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 takes the same path as the update button.
        If e.KeyCode = Keys.F5 Then
            AtualizaDados()
        End If
    End Sub

    Private Sub cmbVeiculo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbVeiculo.EditValueChanged
        ' The combo is refilled on every vehicle change, and its selected text later picks the
        ' @FlagTipo value.
        PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaTipoMensagem", "ItemLista", "idConteudoAuxiliar", True, False)
        lblPersonalizado.Text = "Tipo de Mensagem"
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub

    Public Sub AtualizaDados()
        ' Without this guard, the EditValue.ToString call below would throw a
        ' NullReferenceException.
        If cmbVeiculo.EditValue Is Nothing Then
            MsgBox("Selecione um veículo.", MsgBoxStyle.Exclamation)
            cmbVeiculo.Focus()
            Exit Sub
        End If

        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_Mensagem"

        ' A new list on each run keeps parameters from the previous run from piling up.
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        Dim ParametrosConsulta1 As New Estrutura_Dados.ParametrosConsulta

        ParametrosConsulta1.Nome = "@idVeiculo"
        ' A vehicle must be chosen first; the check at the top of this routine asks for one.
        ParametrosConsulta1.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(ParametrosConsulta1)


        Dim ParametrosConsulta2 As New Estrutura_Dados.ParametrosConsulta

        ParametrosConsulta2.Nome = "@DataInicio"
        ' Both dates are sent as text, day first with 24-hour time and seconds.
        ParametrosConsulta2.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(ParametrosConsulta2)


        Dim ParametrosConsulta3 As New Estrutura_Dados.ParametrosConsulta

        ParametrosConsulta3.Nome = "@DataFim"
        ParametrosConsulta3.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(ParametrosConsulta3)

        Dim ParametrosConsulta4 As New Estrutura_Dados.ParametrosConsulta
        ' Todas maps to 2, Recebidas to 0 and Enviadas to 1. Any other text leaves this
        ' parameter's name and value unset, but it is still added.
        Select Case cmbPersonalizado.Text
            Case "Todas"
                ParametrosConsulta4.Nome = "@FlagTipo"
                ParametrosConsulta4.Valor = "2"
            Case "Recebidas"
                ParametrosConsulta4.Nome = "@FlagTipo"
                ParametrosConsulta4.Valor = "0"
            Case "Enviadas"
                ParametrosConsulta4.Nome = "@FlagTipo"
                ParametrosConsulta4.Valor = "1"
        End Select
        lstParamConsulta.Add(ParametrosConsulta4)

        ' Rows group by Data newest first, then by Mensagem with no sort.
        lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)
        Dim CampoAgrupamento As New Estrutura_Dados.CamposAgrupamento
        CampoAgrupamento.Nome = "Data"
        CampoAgrupamento.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
        lstCampoAgrupamento.Add(CampoAgrupamento)

        Dim CampoAgrupamento2 As New Estrutura_Dados.CamposAgrupamento
        CampoAgrupamento2.Nome = "Mensagem"
        CampoAgrupamento2.Ordenacao = Estrutura_Dados.TipoOrdenacao.Nenhuma
        lstCampoAgrupamento.Add(CampoAgrupamento2)

        ' ConsultaSQL was set just above, so this test always passes here.
        If ConsultaSQL <> "" Then
            CarregaGrid()
        End If

    End Sub

End Class
