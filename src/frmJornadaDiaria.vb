' Daily-journey report screen built on the shared report form: the user picks dates, client,
' group, vehicle and a report kind, then F5 or the refresh button runs AtualizaDados. That method
' validates the inputs, stores the procedure name in ConsultaSQL, and either loads a summary grid
' itself or hands off to RelatorioDetalhado when the report-kind key is 30554. Double-clicking a
' summary row stores that row's vehicle id and calls RelatorioDetalhado, which pins and locks the
' filters on that vehicle and reloads the grid in detailed form. Both paths rebuild the inherited
' lstParamConsulta and lstCampoAgrupamento, then call CarregaGrid.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Grid
Imports Estrutura_Dados

Public Class frmJornadaDiaria
    Inherits frmMatrizRelatorio

    ''' <summary>
    ''' Vehicle id from the last double-clicked grid row; RelatorioDetalhado copies it into
    ''' cmbVeiculo.
    ''' </summary>
    Private strIdVeiculo As String = ""
    Private blnRelAnalitico As Boolean
    ''' <summary>
    ''' True when the detailed report was opened by double-click, false when AtualizaDados opened
    ''' it; RelatorioDetalhado reads this field to decide whether to lock the filters.
    ''' </summary>
    Private blnDuploClick As Boolean

    Private Sub frmJornadaDiaria_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Fills the report-kind combo with ItemLista as the shown text and idConteudoAuxiliar as
        ' the key; AtualizaDados later compares that key.
        Call PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaTipoRelatorio", "ItemLista", "idConteudoAuxiliar", True, False)

        lblPersonalizado.Text = "Relatório"

    End Sub

    Private Sub frmJornadaDiaria_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If

    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click

        Call AtualizaDados()

    End Sub

    Private Sub grdRegistro_DoubleClick(sender As Object, e As EventArgs) Handles grdRegistro.DoubleClick

        ' Nothing when no row has focus, for example on an empty grid, so the click does nothing.
        Dim rowFocada As DataRow = grdRegistro.GetFocusedDataRow()

        If rowFocada Is Nothing Then
            Exit Sub
        End If

        ' Stored before the call so RelatorioDetalhado can put this id into cmbVeiculo.
        strIdVeiculo = rowFocada.Item("idVeiculo").ToString()

        blnDuploClick = True

        Call RelatorioDetalhado(blnDuploClick)

    End Sub

    Private Sub RelatorioDetalhado(blnTipoRelatorio As Boolean)

        ' From a double-click, the filters are set to the clicked vehicle and disabled so the
        ' detailed grid stays tied to that row; from AtualizaDados they are re-enabled.
        If blnDuploClick Then

            cmbVeiculo.EditValue = strIdVeiculo
            ' Selects the key of the first entry in the report-kind list.
            cmbPersonalizado.EditValue = cmbPersonalizado.Properties.GetKeyValue(0)

            Call HabilitaDesabilitaCampos(False)

        Else

            Call HabilitaDesabilitaCampos(True)

        End If

        If cmbPersonalizado.Text = "Detalhado" Then

            If cmbVeiculo.Text = "Todos" Then

                MessageBox.Show("Para relatório detalhado, selecione apenas 1 veículo.", Me.Text,
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

        End If

        ' Same parameters as the summary in AtualizaDados, except that @Detalhado is "1" and rows
        ' are grouped by Data in ascending order.
        lstParamConsulta = New List(Of ParametrosConsulta)

        Dim objDataInicio As New ParametrosConsulta
        With objDataInicio
            .Nome = "@DataInicio"
            ' Dates are sent as text with the day first, down to the second.
            .Valor = Format(Me.dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        End With
        lstParamConsulta.Add(objDataInicio)

        Dim objDataFinal As New ParametrosConsulta
        With objDataFinal
            .Nome = "@DataFinal"
            .Valor = Format(Me.dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        End With
        lstParamConsulta.Add(objDataFinal)

        Dim objidUsuario As New ParametrosConsulta
        With objidUsuario
            .Nome = "@idUsuario"
            .Valor = idUsuario
        End With
        lstParamConsulta.Add(objidUsuario)

        Dim objOrganizacao As New ParametrosConsulta
        With objOrganizacao
            .Nome = "@idOrganizacao"
            .Valor = idOrganizacao
        End With
        lstParamConsulta.Add(objOrganizacao)

        Dim objidCliente As New ParametrosConsulta
        With objidCliente
            .Nome = "@idCliente"
            .Valor = cmbCliente.EditValue.ToString
        End With
        lstParamConsulta.Add(objidCliente)

        Dim objGrupo As New ParametrosConsulta
        With objGrupo
            .Nome = "@idGrupo"
            .Valor = cmbGrupo.EditValue.ToString
        End With
        lstParamConsulta.Add(objGrupo)

        Dim objVeiculo As New ParametrosConsulta
        With objVeiculo
            .Nome = "@idVeiculo"
            .Valor = cmbVeiculo.EditValue.ToString
        End With
        lstParamConsulta.Add(objVeiculo)

        Dim objTipo As New ParametrosConsulta
        With objTipo
            .Nome = "@Tipo"
            .Valor = "VAZIO"
        End With
        lstParamConsulta.Add(objTipo)

        Dim objDetalhado As New ParametrosConsulta
        With objDetalhado
            .Nome = "@Detalhado"
            .Valor = "1"
        End With
        lstParamConsulta.Add(objDetalhado)

        lstCampoAgrupamento = New List(Of CamposAgrupamento)

        Dim objData As CamposAgrupamento

        With objData
            .Nome = "Data"
            .Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
        End With
        lstCampoAgrupamento.Add(objData)

        ' This path never sets ConsultaSQL itself; it relies on the value AtualizaDados stored and
        ' stops here while that value is empty.
        If ConsultaSQL = "" Then
            Exit Sub
        End If

        Call CarregaGrid()

        If grdRegistro.RowCount <= 0 Then
            Exit Sub
        End If

        ' Hides the id, Tipo and Status columns of the detailed result; each of these names must
        ' be present among the grid's columns.
        grdRegistro.Columns("idDiarioBordo").Visible = False
        grdRegistro.Columns("idVeiculo").Visible = False
        grdRegistro.Columns("Tipo").Visible = False
        grdRegistro.Columns("Status").Visible = False

    End Sub

    ''' <summary>
    ''' True unlocks the client, group and vehicle combos; false freezes them on their current
    ''' values.
    ''' </summary>
    Private Sub HabilitaDesabilitaCampos(blnHbilita As Boolean)

        cmbCliente.Enabled = blnHbilita
        cmbGrupo.Enabled = blnHbilita
        cmbVeiculo.Enabled = blnHbilita

    End Sub

    Private Sub AtualizaDados()

        ' No vehicle selected yet, so there is nothing to query.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub

        ' For example, a start of 09:00 and an end of 08:00 on the same day is refused before any
        ' query runs.
        If dtFim.DateTime < dtInicio.DateTime Then

            MessageBox.Show("A Data Final não pode ser menor que a Data Inicial", Me.Text,
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        ' Set before the branch so that RelatorioDetalhado, which checks ConsultaSQL, finds the
        ' procedure name.
        ConsultaSQL = "Qry_Dalredex_Relatorios_Jornada_Diaria"

        ' Case-insensitive text comparison of the report-kind key; a key of 30554 routes to the
        ' detailed report with the filters unlocked and skips the summary code below.
        If String.Compare(cmbPersonalizado.EditValue.ToString, "30554", True) = 0 Then
            blnDuploClick = False
            Call RelatorioDetalhado(blnDuploClick)
            Exit Sub
        End If

        lstParamConsulta = New List(Of ParametrosConsulta)

        Dim objDataInicio As New ParametrosConsulta
        With objDataInicio
            .Nome = "@DataInicio"
            .Valor = Format(Me.dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        End With
        lstParamConsulta.Add(objDataInicio)

        Dim objDataFinal As New ParametrosConsulta
        With objDataFinal
            .Nome = "@DataFinal"
            .Valor = Format(Me.dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        End With
        lstParamConsulta.Add(objDataFinal)

        Dim objidUsuario As New ParametrosConsulta
        With objidUsuario
            .Nome = "@idUsuario"
            .Valor = idUsuario
        End With
        lstParamConsulta.Add(objidUsuario)

        Dim objOrganizacao As New ParametrosConsulta
        With objOrganizacao
            .Nome = "@idOrganizacao"
            .Valor = idOrganizacao
        End With
        lstParamConsulta.Add(objOrganizacao)

        Dim objidCliente As New ParametrosConsulta
        With objidCliente
            .Nome = "@idCliente"
            .Valor = cmbCliente.EditValue.ToString
        End With
        lstParamConsulta.Add(objidCliente)

        Dim objGrupo As New ParametrosConsulta
        With objGrupo
            .Nome = "@idGrupo"
            .Valor = cmbGrupo.EditValue.ToString
        End With
        lstParamConsulta.Add(objGrupo)

        Dim objVeiculo As New ParametrosConsulta
        With objVeiculo
            .Nome = "@idVeiculo"
            .Valor = cmbVeiculo.EditValue.ToString
        End With
        lstParamConsulta.Add(objVeiculo)

        Dim objTipo As New ParametrosConsulta
        With objTipo
            .Nome = "@Tipo"
            .Valor = "VAZIO"
        End With
        lstParamConsulta.Add(objTipo)

        Dim objDetalhado As New ParametrosConsulta
        With objDetalhado
            .Nome = "@Detalhado"
            ' "0" requests the summary form; RelatorioDetalhado sends "1".
            .Valor = "0"
        End With
        lstParamConsulta.Add(objDetalhado)

        lstCampoAgrupamento = New List(Of CamposAgrupamento)

        Dim objData As CamposAgrupamento

        With objData
            .Nome = "Data"
            ' The summary groups by Data, newest first.
            .Ordenacao = TipoOrdenacao.Decrescente
        End With
        lstCampoAgrupamento.Add(objData)

        If ConsultaSQL = "" Then
            Exit Sub
        End If

        Call CarregaGrid()

        If grdRegistro.RowCount <= 0 Then
            Exit Sub
        End If

        ' Only the vehicle id is hidden in the summary; it stays in the row data so the
        ' double-click handler can read it.
        grdRegistro.Columns("idveiculo").Visible = False

    End Sub

End Class
