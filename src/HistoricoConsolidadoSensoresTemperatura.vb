' Form showing a consolidated temperature-sensor history for a chosen group, vehicle, sensor and
' date range. When the form is shown, it fills the sensor combo. F5 or the refresh button runs
' AtualizaDados, which checks the inputs, sets ConsultaSQL, the parameter list and the grouping
' list, then calls CarregaGrid and adjusts the grid columns. Double-clicking a row opens a detail
' history form for that row's vehicle.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class HistoricoConsolidadoSensoresTemperatura

    Private Sub HistoricoConsolidadoSensoresTemperatura_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Call Main.PreencheComboDevExpress(Me.cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaSensoresTemperatura", "ItemLista", "idConteudoAuxiliar", True, False)

        ' The shared filter combo is relabelled here because on this form it holds the sensor
        ' list.
        Me.lblPersonalizado.Text = "Sensores"

        Me.lblDataInicio.Visible = True
        Me.lblDataFim.Visible = True
    End Sub

    Private Sub HistoricoConsolidadoSensoresTemperatura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'interceptando as teclas de atalho
        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Call AtualizaDados()
    End Sub

    Private Sub grdRegistros_DoubleClick(sender As Object, e As EventArgs) Handles grdRegistro.DoubleClick
        ' With no focused row, for example when the grid is empty, this returns Nothing and the
        ' handler stops.
        Dim Linha As DataRow = Me.grdRegistro.GetFocusedDataRow()
        If Linha Is Nothing Then
            Exit Sub
        End If
        Dim IdVeiculo As String
        IdVeiculo = Linha.Item("idVeiculo").ToString
        Dim frm As New frmHistoricoSensoresTemperatura
        ' The client and group combos must hold values here, since calling ToString on an empty
        ' EditValue would throw.
        frm.PassaDados(Me.cmbCliente.EditValue.ToString, IdVeiculo, Me.cmbGrupo.EditValue.ToString, "0", False, False)
        frm.Show()
    End Sub

#Region "Rotinas"
    Private Sub AtualizaDados()

        ' With no vehicle selected, a refresh silently does nothing.
        If Me.cmbVeiculo.EditValue Is Nothing Then Exit Sub

        ' Only an end strictly earlier than the start is rejected, so equal dates are allowed.
        If Me.dtFim.DateTime < Me.dtInicio.DateTime Then
            MessageBox.Show("A Data Final não pode ser menor que a Data Inicial", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Me.ConsultaSQL = "Qry_Dalredex_Carrega_Historico_Sensores_Temperatura"

        Me.lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)
        Dim Param As New Estrutura_Dados.ParametrosConsulta
        Param.Nome = "@idGrupo"
        Param.Valor = Me.cmbGrupo.EditValue.ToString
        Me.lstParamConsulta.Add(Param)

        Dim Param2 As New Estrutura_Dados.ParametrosConsulta
        Param2.Nome = "@idVeiculo"
        Param2.Valor = Me.cmbVeiculo.EditValue.ToString
        Me.lstParamConsulta.Add(Param2)

        Dim Param3 As New Estrutura_Dados.ParametrosConsulta
        Param3.Nome = "@DataInicio"
        ' Both dates are sent as text, day first, with 24-hour time and seconds.
        Param3.Valor = Format(Me.dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        Me.lstParamConsulta.Add(Param3)

        Dim Param4 As New Estrutura_Dados.ParametrosConsulta
        Param4.Nome = "@DataFim"
        Param4.Valor = Format(Me.dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        Me.lstParamConsulta.Add(Param4)

        Dim Param5 As New Estrutura_Dados.ParametrosConsulta
        Param5.Nome = "@Tipo" 'Consolidado
        ' This fixed value asks the query for consolidated rows.
        Param5.Valor = "Consolidado"
        Me.lstParamConsulta.Add(Param5)

        Dim Param6 As New Estrutura_Dados.ParametrosConsulta
        Param6.Nome = "@idSensor"
        ' A sensor must be selected, or ToString on Nothing throws.
        Param6.Valor = Me.cmbPersonalizado.EditValue.ToString
        Me.lstParamConsulta.Add(Param6)

        ' Results are grouped by plate in ascending order.
        Me.lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)
        Dim Campos As New Estrutura_Dados.CamposAgrupamento
        Campos.Nome = "Placa"
        Campos.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
        Me.lstCampoAgrupamento.Add(Campos)

        If Me.ConsultaSQL <> "" Then
            Call CarregaGrid()
            Me.grdRegistro.Columns("idCliente").Visible = False
            ' The column is only hidden, so idVeiculo stays in each data row, where the
            ' double-click handler reads it.
            Me.grdRegistro.Columns("idVeiculo").Visible = False
            Me.grdRegistro.Columns("Data").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            ' Only the day part of Data is displayed.
            Me.grdRegistro.Columns("Data").DisplayFormat.FormatString = "dd/MM/yyyy"
        End If
    End Sub
#End Region

End Class
