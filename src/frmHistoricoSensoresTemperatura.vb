' Shows a detailed temperature-sensor history for a single vehicle in a DevExpress grid. When the
' form is shown, the sensor combo is filled; then F5 or the refresh button both run AtualizaDados.
' AtualizaDados validates the filters, sets the query name, an ordered parameter list and a
' grouping list in shared fields, calls CarregaGrid, and then hides the id columns.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Public Class frmHistoricoSensoresTemperatura

    Private Sub frmHistoricoSensoresTemperatura_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        'Carrega combo personalizado com sensores
        Main.PreencheComboDevExpress(cmbPersonalizado,
                                         "Qry_Dalredex_Relatorio_Geral_RetornaSensoresTemperatura",
                                         "ItemLista",
                                         "idConteudoAuxiliar" _
                                         , True, False)

        ' The generic "custom" filter label is relabelled so that the combo reads as a sensor
        ' picker.
        lblPersonalizado.Text = "Sensores"
        lblDataInicio.Visible = True
        lblDataFim.Visible = True

    End Sub

    Private Sub frmHistoricoSensoresTemperatura_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Ao pressionar F5 os dados do relatório são atualizados
        If e.KeyCode = Keys.F5 Then
            ' F5 runs the same refresh as the button, so both paths share one set of validations.
            AtualizaDados()
        End If

    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub
    Private Sub AtualizaDados()
        ' With no vehicle chosen, the refresh stops silently and shows no message.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub
        'VALIDAÇÃO FILTROS
        If dtFim.DateTime < dtInicio.DateTime Then
            MessageBox.Show("A Data Final não pode ser menor que a Data Inicial", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cmbVeiculo.Text = "Todos" Then
            MessageBox.Show("Escolha apenas 1 veículo para relatório detalhado.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        'Defina a consulta SQL 
        ConsultaSQL = "Qry_Dalredex_Carrega_Historico_Sensores_Temperatura"

        'Lista parâmetros de consulta (precisa estar na ordem que é passado no select) 

        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        'Grupo
        Dim Parametros = New Estrutura_Dados.ParametrosConsulta
        Parametros.Nome = "@idGrupo"
        Parametros.Valor = cmbGrupo.EditValue.ToString
        lstParamConsulta.Add(Parametros)

        'Veículo
        Dim Parametros2 = New Estrutura_Dados.ParametrosConsulta
        Parametros2.Nome = "@idVeiculo"
        Parametros2.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(Parametros2)

        'Data Inicio.
        Dim Parametros3 = New Estrutura_Dados.ParametrosConsulta
        Parametros3.Nome = "@DataInicio"
        ' Dates go as day-first text with seconds, so the query must read them in that same order.
        Parametros3.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(Parametros3)

        'Data Fim.
        Dim Parametros4 = New Estrutura_Dados.ParametrosConsulta
        Parametros4.Nome = "@DataFim"
        Parametros4.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(Parametros4)

        'Tipo: Detalhado
        Dim Parametros5 = New Estrutura_Dados.ParametrosConsulta
        Parametros5.Nome = "@Tipo"
        Parametros5.Valor = "Detalhado"
        lstParamConsulta.Add(Parametros5)

        'Sensor
        Dim Parametros6 = New Estrutura_Dados.ParametrosConsulta
        Parametros6.Nome = "@idSensor"
        Parametros6.Valor = cmbPersonalizado.EditValue.ToString
        lstParamConsulta.Add(Parametros6)

        'Preenche a lista com o nome dos campos que serão usados para agrupar)       
        lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)

        'Data
        Dim CampoAgrupamento As New Estrutura_Dados.CamposAgrupamento
        CampoAgrupamento.Nome = "Data"
        ' Rows are grouped by Data, with the newest group first.
        CampoAgrupamento.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
        lstCampoAgrupamento.Add(CampoAgrupamento)

        'Carrega Grid
        If Not ConsultaSQL = "" Then
            CarregaGrid()

            'Desabilita visualização de campos que não serão exibidos na matriz
            grdRegistro.Columns("idCliente").Visible = False
            grdRegistro.Columns("idVeiculo").Visible = False

        End If
    End Sub


End Class
