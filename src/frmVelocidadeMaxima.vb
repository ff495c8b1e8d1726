''' <summary>
''' Form for a speed-limit report: on load it fills the client combo for the current user, and when
''' shown it arranges its controls and fills the speed combo. F5 or the Atualizar button runs
''' AtualizaDados. AtualizaDados checks the vehicle and client selections, then sets ConsultaSQL,
''' lstParamConsulta and lstCampoAgrupamento before calling CarregaGrid.
''' </summary>
Public Class frmVelocidadeMaxima

    Private Sub frmVelocidadeMaxima_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Cliente
        Call Main.PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 1, 0", "Cliente", "idCliente", True, False)
    End Sub
    Private Sub frmVelocidadeMaxima_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Call PosicionaControlesComPersonalizado()

        ' Shown runs after Load, so the speed combo fills only after the controls are positioned.
        Call Main.PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaListaVelocidade", "ItemLista", "idConteudoAuxiliar", True, False)
        lblPersonalizado.Text = "Velocidade"
    End Sub
    Private Sub frmVelocidadeMaxima_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 does the same as the Atualizar button.
        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If
    End Sub

    Private Sub cmdAtualizar_Click(sender As System.Object, e As System.EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub

    Private Sub AtualizaDados()
        ' The vehicle is checked before the client, so only the first missing selection is
        ' reported.
        If cmbVeiculo.EditValue Is Nothing Then
            MsgBox("Selecione um veículo.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If cmbCliente.EditValue Is Nothing Then
            MsgBox("Selecione um cliente.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ConsultaSQL = "Qry_Dalredex_Relatorios_VelocidadeLimite"
        ' A new list on each run keeps parameters from an earlier refresh from building up.
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        Dim idVeiculos As Estrutura_Dados.ParametrosConsulta = Nothing
        idVeiculos.Nome = "@idVeiculo"
        idVeiculos.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(idVeiculos)

        Dim DataInicio As Estrutura_Dados.ParametrosConsulta = Nothing
        DataInicio.Nome = "@DataInicio"
        ' Dates are sent as text with the day first and a 24-hour clock, not as DateTime values.
        DataInicio.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(DataInicio)

        Dim DataFim As Estrutura_Dados.ParametrosConsulta = Nothing
        DataFim.Nome = "@DataFim"
        DataFim.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(DataFim)

        Dim VelocidadeLimite As Estrutura_Dados.ParametrosConsulta = Nothing
        VelocidadeLimite.Nome = "@VelocidadeLimite"
        ' The combo's displayed Text is sent, not its idConteudoAuxiliar EditValue.
        VelocidadeLimite.Valor = cmbPersonalizado.Text
        lstParamConsulta.Add(VelocidadeLimite)

        Dim idUsuarios As Estrutura_Dados.ParametrosConsulta = Nothing
        idUsuarios.Nome = "@idUsuario"
        idUsuarios.Valor = idUsuario
        lstParamConsulta.Add(idUsuarios)

        Dim idClientes As Estrutura_Dados.ParametrosConsulta = Nothing
        idClientes.Nome = "@idCliente"
        idClientes.Valor = cmbCliente.EditValue.ToString
        lstParamConsulta.Add(idClientes)

        ' Rows are grouped by Placa in ascending order.
        lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)
        Dim CampoAgrupadorPrincipal As Estrutura_Dados.CamposAgrupamento = Nothing
        CampoAgrupadorPrincipal.Nome = "Placa"
        CampoAgrupadorPrincipal.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
        lstCampoAgrupamento.Add(CampoAgrupadorPrincipal)
        If ConsultaSQL = "" Then Exit Sub
        Call CarregaGrid()


    End Sub

End Class
