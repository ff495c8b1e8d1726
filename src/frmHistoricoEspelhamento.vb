''' <summary>
''' Loads a vehicle's mirroring history for a date range into a grid, either summarised or detailed.
''' When the form is shown, the report-type combo is filled from a query and given its label, and
''' Load arranges the controls. Pressing F5 or clicking the refresh button runs AtualizaDados.
''' AtualizaDados sets ConsultaSQL, lstParamConsulta and lstCampoAgrupamento before it calls
''' CarregaGrid.
''' </summary>
Public Class frmHistoricoEspelhamento


    Private Sub frmHistoricoEspelhamento_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' The combo's text is later compared with "Resumido" in AtualizaDados, so the items listed
        ' here decide which report type can be requested.
        Call Main.PreencheComboDevExpress(Me.cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaTipoHistoricoEspelhamento", "ItemLista", "idConteudoAuxiliar", True, False)

        Me.lblPersonalizado.Text = "Tipo de Histórico"

    End Sub

    Private Sub frmHistoricoEspelhamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call PosicionaControlesComPersonalizado()

    End Sub

    Private Sub frmHistoricoEspelhamento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If

    End Sub

    Private Overloads Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Call AtualizaDados()
    End Sub

    Private Sub AtualizaDados()

        ' With no vehicle selected this method returns before building any parameters or calling
        ' CarregaGrid.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub

        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_EspelhamentoVeiculo"

        ' A new list is created on each refresh, so parameters from an earlier run are not carried
        ' over.
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        Dim pIdVeiculo As New Estrutura_Dados.ParametrosConsulta
        pIdVeiculo.Nome = "@idVeiculo"
        pIdVeiculo.Valor = Me.cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(pIdVeiculo)

        Dim pDatainicio As New Estrutura_Dados.ParametrosConsulta
        pDatainicio.Nome = "@DataInicio"
        ' Both dates are sent as day-first text with 24-hour time and seconds, not as date values.
        pDatainicio.Valor = Format(Me.dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(pDatainicio)

        Dim pDataFim As New Estrutura_Dados.ParametrosConsulta
        pDataFim.Nome = "@DataFim"
        pDataFim.Valor = Format(Me.dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(pDataFim)

        Dim pTipoHistEspelha As New Estrutura_Dados.ParametrosConsulta
        Dim pCampoAgrupaHistEspelha As New Estrutura_Dados.CamposAgrupamento

        ' Only the exact text "Resumido" gives type 0 grouped by "Data de Solicitação". Any other
        ' text, including an empty one, gives type 1 grouped by "Data". Both sort newest first.
        Select Case Me.cmbPersonalizado.Text

            Case "Resumido"
                pTipoHistEspelha.Nome = "@TipoRelatorio"
                pTipoHistEspelha.Valor = "0"

                pCampoAgrupaHistEspelha.Nome = "Data de Solicitação"
                pCampoAgrupaHistEspelha.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente

            Case Else
                pTipoHistEspelha.Nome = "@TipoRelatorio"
                pTipoHistEspelha.Valor = "1"

                pCampoAgrupaHistEspelha.Nome = "Data"
                pCampoAgrupaHistEspelha.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente

        End Select

        lstParamConsulta.Add(pTipoHistEspelha)

        ' This list is rebuilt on every refresh, so groupings do not pile up across runs.
        lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)
        lstCampoAgrupamento.Add(pCampoAgrupaHistEspelha)

        If ConsultaSQL <> "" Then
            Call CarregaGrid()
        End If

    End Sub

End Class
