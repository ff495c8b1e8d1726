Public Class frmHistoricoComando

    Private Sub frmHistoricoComando_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PosicionaControlesComPersonalizado()
    End Sub

    Private Sub frmHistoricoComando_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyClass.KeyDown
        If e.KeyCode = Keys.F5 Then
            AtualizaDados()
        End If
    End Sub

    Private Sub cmbVeiculo_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVeiculo.EditValueChanged
        'Popula Tipo de Envio
        Main.PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaTipoEnvioComando", "ItemLista", "idConteudoAuxiliar", True, False)
        lblPersonalizado.Text = "Tipo de Envio"

    End Sub

    Private Sub cmdAtualizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAtualizar.Click
        'Chama a atualização dos dados do grid
        AtualizaDados()
    End Sub

    Private Sub AtualizaDados()
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub

        'Adiciona a procedure com a consulta
        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_Comando"

        ' Each refresh starts a fresh list, so parameters never pile up across calls.
        lstParamConsulta = New List(Of ParametrosConsulta)
        Dim objParametro As ParametrosConsulta

        'idVeiculo
        objParametro = New ParametrosConsulta
        objParametro.Nome = "@idVeiculo"
        ' A vehicle must be chosen first; otherwise the refresh stops at the top.
        objParametro.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(objParametro)

        'Data Inicio   
        objParametro = New ParametrosConsulta
        objParametro.Nome = "@DataInicio"
        objParametro.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(objParametro)

        'Data Fim   
        objParametro = New ParametrosConsulta
        objParametro.Nome = "@DataFim"
        objParametro.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(objParametro)

        'Tipo de Envio
        objParametro = New ParametrosConsulta
        Select Case cmbPersonalizado.Text
            Case "Todos"
                objParametro.Nome = "@TipoEnvio"
                objParametro.Valor = "2"
            Case "GPRS"
                objParametro.Nome = "@TipoEnvio"
                objParametro.Valor = "0"
            Case "Satélite"
                objParametro.Nome = "@TipoEnvio"
                objParametro.Valor = "1"
            Case Else
        End Select
        lstParamConsulta.Add(objParametro)

        'Adiciona o array de campos a serem agrupados
        lstCampoAgrupamento = New List(Of CamposAgrupamento)

        'Data
        Dim objAgrupamento As CamposAgrupamento
        objAgrupamento = New CamposAgrupamento
        objAgrupamento.Nome = "Data"
        ' Grouping on Data in descending order puts the newest commands first.
        objAgrupamento.Ordenacao = TipoOrdenacao.Decrescente
        lstCampoAgrupamento.Add(objAgrupamento)

        'Carrega os dados
        If ConsultaSQL <> "" Then
            CarregaGrid()
        End If
    End Sub

End Class
