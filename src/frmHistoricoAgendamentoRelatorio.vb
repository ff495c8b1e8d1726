''' <summary>
''' Lists the scheduled-report runs for the chosen client, report type and current user, and opens
''' the selected runs in a detail viewer. The type combo is filled on Shown and moved into the group
''' combo's column on Load. F5 or the refresh button calls AtualizaDados, which sets the inherited
''' query and parameter list, reloads the grid through CarregaGrid and records the type it loaded
''' with. cmdVisualizar_Click then reads the checked rows and that recorded type to choose the
''' detail query, hidden key column and window title for frmRelatorioAgendado.
''' </summary>
Public Class frmHistoricoAgendamentoRelatorio
    Inherits frmMatrizRelatorio
    ''' <summary>
    ''' Set only in AtualizaDados, so it holds the type of the grid's current data rather than what
    ''' the combo shows now; it stays empty until the first refresh.
    ''' </summary>
    Private strTipoRelatorioCarregado As String = String.Empty
    Private Sub HistoricoAgendamentoRelatorio_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Loads the report types from the named query, displaying ItemLista and keeping
        ' idConteudoAuxiliar as the value later sent as @idTipoRelatorio.
        Call PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaTipoRelatorioAgendado", "ItemLista", "idConteudoAuxiliar", True, False)
        lblPersonalizado.Text = "Tipo Relatório"
    End Sub

    Private Sub HistoricoAgendamentoRelatorio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Aligns the custom label and combo with the group controls' left edge, so the type filter
        ' sits in the column the group filter uses.
        lblPersonalizado.Left = lblGrupo.Left
        cmbPersonalizado.Left = cmbGrupo.Left
    End Sub

    Private Sub HistoricoAgendamentoRelatorio_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 performs the same reload as the refresh button.
        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If
    End Sub
    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Call AtualizaDados()
    End Sub

    Private Sub cmdVisualizar_Click(sender As Object, e As EventArgs) Handles cmdVisualizar.Click
        Dim oAgrupamento As Estrutura_Dados.CamposAgrupamento
        Dim frmAgendamento As New frmRelatorioAgendado

        Dim lstCamposAgrupamento As New List(Of Estrutura_Dados.CamposAgrupamento)
        Dim lstCamposOcultar As New List(Of Estrutura_Dados.CamposOcultar)
        Dim oCampo As Estrutura_Dados.CamposOcultar
        oCampo = New Estrutura_Dados.CamposOcultar
        Dim lstParamConsulta As New List(Of Estrutura_Dados.ParametrosConsulta)
        Dim oParam As Estrutura_Dados.ParametrosConsulta
        Dim strConsulta As String = String.Empty
        Dim strIdAgendamento As String = String.Empty

        ' With no row checked, the viewer is not opened.
        If grdRegistro.GetSelectedRows.Length < 1 Then
            MessageBox.Show("Favor Selecionar pelo menos 1 Relatório.",
                           "Erro ao Salvar Visualizar Relatório.",
                           MessageBoxButtons.OK,
                           MessageBoxIcon.Error)
            Exit Sub
        Else
            ' Joins the Ids of every checked row with ";", e.g. rows with Ids 12 and 15 give
            ' "12;15;".
            For i As Integer = 0 To grdRegistro.GetSelectedRows.Length - 1
                Dim dr As DataRow
                dr = grdRegistro.GetDataRow(grdRegistro.GetSelectedRows(i))
                strIdAgendamento += dr("IdAgendamentoRelatorio").ToString & ";"
            Next
            ' Drops the trailing separator, turning "12;15;" into "12;15"; the check above
            ' guarantees at least one Id, so the string is not empty here.
            strIdAgendamento = strIdAgendamento.Substring(0, strIdAgendamento.Length - 1)
            ' All selected Ids travel together as a single parameter value.
            oParam.Nome = "@IdAgendamentoRelatorio"
            oParam.Valor = strIdAgendamento
            lstParamConsulta.Add(oParam)

        End If
        ' The detail rows are grouped by Placa in ascending order for every report type.
        With oAgrupamento
            .Nome = "Placa"
            .Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
        End With
        lstCamposAgrupamento.Add(oAgrupamento)

        ' Types "2" and "6" share the position query. Any other value leaves strConsulta empty and
        ' hides no column. The type used is the one the grid was last loaded with.
        Select Case strTipoRelatorioCarregado
            Case "2", "6" 'NORMAL
                strConsulta = "Qry_Dalredex_Historico_Relatorios_Agendados_PosicaoAgendado"
                frmAgendamento.Text = "Relatório Agendado de Posição"
                oCampo = New Estrutura_Dados.CamposOcultar
                oCampo.Nome = "IdRelatorioPosicao"

                lstCamposOcultar.Add(oCampo)
            Case "3" 'NORMAL
                strConsulta = "Qry_Dalredex_Historico_Relatorios_Agendados_UtilizacaoAgendado"
                frmAgendamento.Text = "Relatório Agendado de Utilização"
                oCampo = New Estrutura_Dados.CamposOcultar
                oCampo.Nome = "idRelatorioUtilizacaoVeiculo"

                lstCamposOcultar.Add(oCampo)
            Case "4" 'NORMAL
                strConsulta = "Qry_Dalredex_Historico_Relatorios_Agendados_UtilizacaoForaExpedienteAgendado"
                frmAgendamento.Text = "Relatório Agendado de Utilização Fora do Expediente"
                oCampo = New Estrutura_Dados.CamposOcultar
                oCampo.Nome = "idRelatorioUtilizacaoForaExpediente"

                lstCamposOcultar.Add(oCampo)

            Case "5"
                strConsulta = "Qry_Dalredex_Historico_Relatorios_Agendados_RelatorioDistanciaPercorrida"
                frmAgendamento.Text = "Relatório Agendado de Distância Percorrida"
                oCampo = New Estrutura_Dados.CamposOcultar
                oCampo.Nome = "idRelatorioGestaoDistanciaPercorrida"

                lstCamposOcultar.Add(oCampo)
            Case "7"
                strConsulta = "Qry_Dalredex_Historico_Relatorios_Agendados_RelatorioIdentificacaoMotorista"
                frmAgendamento.Text = "Relatório Agendado de Identificação do Motorista"
                oCampo = New Estrutura_Dados.CamposOcultar
                oCampo.Nome = "IdRelatorioIdentificacaoMotorista"

                lstCamposOcultar.Add(oCampo)
        End Select


        With frmAgendamento
            ' The viewer is disposed after it closes, because a form shown with ShowDialog is not
            ' disposed automatically.
            .PassaDados(strConsulta, lstParamConsulta, lstCamposAgrupamento, lstCamposOcultar, False, "")
            .ShowDialog()
            .Dispose()
        End With

    End Sub
    Private Sub AtualizaDados()
        ' The inherited query name and a fresh parameter list are set on every refresh, so
        ' parameters from an earlier load do not pile up.
        ConsultaSQL = "Qry_Dalredex_Historico_Relatorios_Agendados_Realizados"

        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        Dim oParam = New Estrutura_Dados.ParametrosConsulta
        oParam.Nome = "@idCliente"
        oParam.Valor = cmbCliente.EditValue.ToString
        lstParamConsulta.Add(oParam)

        Dim oParam2 = New Estrutura_Dados.ParametrosConsulta
        oParam2.Nome = "@idTipoRelatorio"
        oParam2.Valor = cmbPersonalizado.EditValue.ToString
        ' Records the loaded type with the query, so the viewer matches the grid's data even if
        ' the combo is changed after loading.
        strTipoRelatorioCarregado = cmbPersonalizado.EditValue.ToString
        lstParamConsulta.Add(oParam2)

        Dim oParam4 = New Estrutura_Dados.ParametrosConsulta
        oParam4.Nome = "@idUsuario"
        oParam4.Valor = idUsuario
        lstParamConsulta.Add(oParam4)


        If ConsultaSQL <> "" Then
            Call CarregaGrid()

            ' Each Id column is hidden only when the result contains it, since a name lookup on
            ' the columns yields Nothing for an absent one.
            If grdRegistro.Columns("IdAgendamentoRelatorio") IsNot Nothing Then
                grdRegistro.Columns("IdAgendamentoRelatorio").Visible = False
            End If

            If grdRegistro.Columns("idCliente") IsNot Nothing Then
                grdRegistro.Columns("idCliente").Visible = False
            End If

            If grdRegistro.Columns("idVeiculo") IsNot Nothing Then
                grdRegistro.Columns("idVeiculo").Visible = False
            End If

            ' Checkbox row selection lets the user tick several runs, which cmdVisualizar_Click
            ' then reads through GetSelectedRows.
            grdRegistro.OptionsSelection.MultiSelect = True
            grdRegistro.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        End If
    End Sub
End Class
