''' <summary>
''' Shows a vehicle's observation history over a date range, optionally filtered by observation
''' type. Picking a vehicle reloads the type list for that vehicle. F5 and the refresh button both
''' run AtualizaDados with the current picker dates. AtualizaDados fills the shared fields
''' ConsultaSQL, lstParamConsulta and lstCampoAgrupamento before calling CarregaGrid. Internal users
''' also get a button that opens a modal entry form for the selected client and vehicle.
''' </summary>
Public Class frmHistoricoObservacao

    Private Sub frmHistoricoObservacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This is the only place cmdNovoRegistro is made visible, and nothing here hides it again.
        If FlagUsuarioInterno Then
            cmdNovoRegistro.Visible = True
        End If
        PosicionaControlesComPersonalizado()

    End Sub

    Private Sub frmHistoricoObservacao_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            AtualizaDados(dtInicio.DateTime, dtFim.DateTime)
        End If
    End Sub

    Private Sub cmbVeiculo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbVeiculo.EditValueChanged
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub
        ' The type list is reloaded whenever a vehicle is chosen, so the filter only offers types
        ' recorded for the current vehicle.
        PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaTipoObservacao " & cmbVeiculo.EditValue.ToString, "Tipo", "idObservacao", True, False)
        lblPersonalizado.Text = "Tipo"

    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        AtualizaDados(dtInicio.DateTime, dtFim.DateTime)

    End Sub

    Sub AtualizaDados(ByVal DataInicio As DateTime, ByVal DataFim As DateTime)
        Dim Param As ParametrosConsulta

        ' The dates are written back to the pickers first, because the parameters below read them
        ' from the pickers.
        dtInicio.DateTime = DataInicio
        dtFim.DateTime = DataFim

        ' With no vehicle chosen, only the dates change and no query is run.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub

        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_Observacao"
        lstParamConsulta = New List(Of ParametrosConsulta)

        Param = New ParametrosConsulta
        Param.Nome = "@idVeiculo"
        Param.Valor = cmbVeiculo.EditValue.ToString

        lstParamConsulta.Add(Param)

        Param = New ParametrosConsulta
        Param.Nome = "@DataInicio"
        ' The date is sent as text, day first, with 24-hour time.
        Param.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")

        lstParamConsulta.Add(Param)

        Param = New ParametrosConsulta
        Param.Nome = "@DataFim"
        Param.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")

        lstParamConsulta.Add(Param)

        Param = New ParametrosConsulta
        Param.Nome = "@Tipo"
        ' Text is sent rather than EditValue, so the filter uses the type's displayed name.
        Param.Valor = cmbPersonalizado.Text

        lstParamConsulta.Add(Param)

        lstCampoAgrupamento = New List(Of CamposAgrupamento)

        Dim Grupo As New CamposAgrupamento
        Grupo.Nome = "Data"
        Grupo.Ordenacao = TipoOrdenacao.Decrescente
        lstCampoAgrupamento.Add(Grupo)

        ' ConsultaSQL was set just above, so this check always passes here.
        If ConsultaSQL <> "" Then
            CarregaGrid()
        End If

    End Sub

    Private Sub cmdNovoRegistro_Click(sender As Object, e As EventArgs) Handles cmdNovoRegistro.Click
        Dim Forms As New frmInserirObservacao
        ' Both combos need a selected value, since ToString is called on each EditValue.
        Forms.PassaDados(cmbCliente.EditValue.ToString, cmbVeiculo.EditValue.ToString)
        Forms.ShowDialog()
        ' Dispose is called explicitly because a form shown with ShowDialog is not disposed when
        ' it closes.
        Forms.Dispose()
    End Sub
End Class
