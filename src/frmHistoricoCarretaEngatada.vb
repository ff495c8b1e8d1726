Public Class frmHistoricoCarretaEngatada

#Region "Eventos"

    Private Sub frmHistoricoCarretaEngatada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PosicionaControlesSemPersonalizado()

        '--- Correção para o problema: Ao abrir as telas, mesmo depois de determinar o periodo, o mesmo retorna sem formatação
        '--- Quando abre a tela, exibe a matriz completamente carregada desta forma: "  /  /  ", sendo que o componente de dt está na forma "00/00/0000"
        '--- Colocando este código, em tese, o efeito de carregamento da matriz e tardio é ocultado.
        lblDataInicio.Visible = True
        lblDataFim.Visible = True
        dtInicio.Visible = True
        dtFim.Visible = True
    End Sub

    Private Sub frmHistoricoCarretaEngatada_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Call AtualizaDados()
    End Sub

    ''' <summary>
    ''' Shared by the button and F5, so both refresh the same way.
    ''' </summary>
    Sub AtualizaDados()
        ConsultaSQL = "Qry_Dalredex_Relatorio_HistoricoVeiculoEngatado"

        ' Rebuilt on each refresh so parameters from the previous run do not pile up.
        lstParamConsulta = New List(Of ParametrosConsulta)

        Dim objParam As ParametrosConsulta

        objParam = New ParametrosConsulta
        objParam.Nome = "@idVeiculo"
        ' A vehicle must be selected; without one there is nothing to load.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub
        objParam.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(objParam)

        objParam = New ParametrosConsulta
        objParam.Nome = "@DataInicio"
        ' Sent as text in the editors' day-first pattern, so the query must read it that way; "/"
        ' becomes the current culture's date separator.
        objParam.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(objParam)

        objParam = New ParametrosConsulta
        objParam.Nome = "@DataFim"
        objParam.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(objParam)

        lstCampoAgrupamento = New List(Of CamposAgrupamento)
        Dim objCampoAgrup As CamposAgrupamento

        objCampoAgrup.Nome = "Data"
        ' Descending on Data puts the newest date group first.
        objCampoAgrup.Ordenacao = TipoOrdenacao.Decrescente

        lstCampoAgrupamento.Add(objCampoAgrup)

        '---------------------------
        If ConsultaSQL <> "" Then
            Call CarregaGrid()
        End If
        '---------------------------

    End Sub

#End Region

End Class
