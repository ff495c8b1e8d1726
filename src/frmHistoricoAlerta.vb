''' <summary>
''' Loads a vehicle's alert history: picking a vehicle fills the alert combo from a per-vehicle
''' query, and the Refresh button or F5 builds the history query's parameter list and loads the
''' grid. The query name and parameters are stored in ConsultaSQL and lstParamConsulta before
''' CarregaGrid is called.
''' </summary>
Public Class frmHistoricoAlerta
    Private Sub frmHistoricoAlerta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PosicionaControlesComPersonalizado()
    End Sub


    Private Sub frmHistoricoAlerta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F5 runs the same refresh as the button.
        If e.KeyCode = Keys.F5 Then
            AtualizaDados()
        End If

    End Sub

    Private Sub cmbVeiculo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbVeiculo.EditValueChanged
        ' Nothing is loaded while no vehicle is selected.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub
        ' The vehicle id is appended to the query text after a space, so the alert choices always
        ' match the current vehicle.
        PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaAlerta_Veiculo " & cmbVeiculo.EditValue.ToString, "Descrição", "idEvento", True, False)
        lblPersonalizado.Text = "Alerta"
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click

        AtualizaDados()

    End Sub

    Private Sub AtualizaDados()

        ' With no vehicle chosen, neither F5 nor the button queries anything.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub

        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_Alerta"

        ' A new list is made on every refresh, so parameters from an earlier run don't pile up.
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        Dim p1 As New Estrutura_Dados.ParametrosConsulta
        p1.Nome = "@idVeiculo" : p1.Valor = cmbVeiculo.EditValue.ToString : lstParamConsulta.Add(p1)

        Dim p2 As New Estrutura_Dados.ParametrosConsulta
        ' Both dates are sent as text, day first, with seconds.
        p2.Nome = "@DataInicio" : p2.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss") : lstParamConsulta.Add(p2)

        Dim p3 As New Estrutura_Dados.ParametrosConsulta
        p3.Nome = "@DataFim" : p3.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss") : lstParamConsulta.Add(p3)

        Dim p4 As New Estrutura_Dados.ParametrosConsulta
        ' The alert filter uses the combo's shown text, not its stored value.
        p4.Nome = "@Alerta" : p4.Valor = cmbPersonalizado.Text : lstParamConsulta.Add(p4)

        Dim p5 As New Estrutura_Dados.ParametrosConsulta
        ' The internal-user flag is sent as "1" or "0".
        p5.Nome = "@FlagUsoInterno" : p5.Valor = IIf(FlagUsuarioInterno, 1, 0).ToString : lstParamConsulta.Add(p5)

        Dim p6 As New Estrutura_Dados.ParametrosConsulta
        p6.Nome = "@idCliente" : p6.Valor = cmbCliente.EditValue.ToString : lstParamConsulta.Add(p6)

        Dim p7 As New Estrutura_Dados.ParametrosConsulta
        p7.Nome = "@idUsuario" : p7.Valor = idUsuario : lstParamConsulta.Add(p7)

        If ConsultaSQL <> "" Then
            CarregaGrid()
        End If
    End Sub

End Class
