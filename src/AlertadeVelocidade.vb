Public Class AlertadeVelocidade

    ''' <summary>
    ''' Last report type key read from cmbPersonalizado in AtualizaDados, kept as text for the key
    ''' comparisons.
    ''' </summary>
    Private strTipoRelatorio As String = ""
    Private strIdVeiculo As String = ""
    Private blnRelAnalitico As Boolean
    ''' <summary>
    ''' True for a detail run started by double-click; AtualizaDados clears it before its own detail
    ''' run.
    ''' </summary>
    Private blnDuploClick As Boolean
    Private Sub AlertadeVelocidadeResumido_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loads the report type choices that AtualizaDados later branches on.
        Call PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaTipoRelatorio", "ItemLista", "idConteudoAuxiliar", True, False)
        lblPersonalizado.Text = "Relatório"
    End Sub
    Private Sub AlertadeVelocidadeResumido_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If
    End Sub
    ''' <summary>
    ''' Switches the client, group and vehicle filters together. A double-click detail run turns
    ''' them off, and a run through either report branch of AtualizaDados turns them back on.
    ''' </summary>
    Private Sub HabilitaDesabilitaCampos(blnHbilita As Boolean)
        cmbCliente.Enabled = blnHbilita
        cmbGrupo.Enabled = blnHbilita
        cmbVeiculo.Enabled = blnHbilita
    End Sub
    ''' <summary>
    ''' Builds the detail query parameters and loads the grid. When blnTipoRelatorio is True, the
    ''' vehicle comes from strIdVeiculo; when it is False, the vehicle must come from exactly one
    ''' row selected in cmbVeiculo.
    ''' </summary>
    Private Sub RelatorioAnalitico(blnTipoRelatorio As Boolean)

        If blnDuploClick Then
            ' Resets the report type combo to the key at index 0 of its list, so a later refresh
            ' follows that entry's branch.
            cmbPersonalizado.EditValue = cmbPersonalizado.Properties.GetKeyValue(0)
            HabilitaDesabilitaCampos(False)
        Else
            HabilitaDesabilitaCampos(True)
        End If
        ConsultaSQL = "Qry_Dalredex_Relatorios_DiarioBordo"

        lstParamConsulta = New List(Of ParametrosConsulta)
        Dim pc1 As New ParametrosConsulta
        pc1.Nome = "@DataInicio"
        ' Dates are sent as text in day/month/year 24-hour form, the same format the consolidated
        ' branch uses.
        pc1.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(pc1)
        Dim pc2 As New ParametrosConsulta
        pc2.Nome = "@DataFinal"
        pc2.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(pc2)
        Dim pc3 As New ParametrosConsulta
        pc3.Nome = "@idUsuario"
        pc3.Valor = idUsuario
        lstParamConsulta.Add(pc3)

        Dim pc4 As New ParametrosConsulta
        pc4.Nome = "@idOrganizacao"
        pc4.Valor = idOrganizacao
        lstParamConsulta.Add(pc4)

        Dim pc10 As New ParametrosConsulta
        pc10.Nome = "@idCliente"
        pc10.Valor = cmbCliente.EditValue.ToString
        lstParamConsulta.Add(pc10)

        Dim pc11 As New ParametrosConsulta
        pc11.Nome = "@idGrupo"
        pc11.Valor = cmbGrupo.EditValue.ToString
        lstParamConsulta.Add(pc11)

        Dim pc5 As New ParametrosConsulta
        pc5.Nome = "@idVeiculo"


        ' These checks run after the earlier parameters are built, so an early Return leaves
        ' ConsultaSQL set and lstParamConsulta partly filled, but CarregaGrid is not called.
        If Not blnTipoRelatorio Then
            If cmbVeiculo.Properties.View.GetSelectedRows().Count > 1 Then
                MessageBox.Show("Para relatório detalhado, favor selecionar apenas 1 veículo!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            ElseIf cmbVeiculo.Properties.View.GetSelectedRows().Count = 0 OrElse String.Compare(cmbVeiculo.EditValue.ToString, "0", True) = 0 Then
                MessageBox.Show("Para relatório detalhado, favor selecionar 1 veículo!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            Dim strSelecionadoVeiculo As String = ""
            ' With exactly one selected row, this loop reads that row's column 1 as the vehicle
            ' id.
            For Each i In cmbVeiculo.Properties.View.GetSelectedRows
                strSelecionadoVeiculo = cmbVeiculo.Properties.View.GetDataRow(i)(1).ToString
            Next

            pc5.Valor = strSelecionadoVeiculo
            lstParamConsulta.Add(pc5)
        Else
            pc5.Valor = strIdVeiculo
            lstParamConsulta.Add(pc5)
        End If


        Dim pc123 As New ParametrosConsulta
        pc123.Nome = "@Tipo"
        pc123.Valor = "VELOCIDADE"
        lstParamConsulta.Add(pc123)

        If ConsultaSQL <> "" Then
            Call CarregaGrid()
            ' The columns are hidden only when rows came back.
            If grdRegistro.RowCount > 0 Then
                grdRegistro.Columns("idVeiculo").Visible = False
                grdRegistro.Columns("idDiarioBordo").Visible = False
                grdRegistro.Columns("Tipo").Visible = False
                grdRegistro.Columns("Status").Visible = False

            End If

        End If



    End Sub
    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub
    ''' <summary>
    ''' Reruns the detail report for the focused row's idVeiculo; if no row is focused, nothing
    ''' happens.
    ''' </summary>
    Private Sub grdRegistro_DoubleClick(sender As Object, e As EventArgs) Handles grdRegistro.DoubleClick
        Dim drFocado = grdRegistro.GetFocusedDataRow()
        If drFocado Is Nothing Then Exit Sub
        strIdVeiculo = drFocado("idVeiculo").ToString
        blnDuploClick = True
        RelatorioAnalitico(blnDuploClick)
    End Sub
    ''' <summary>
    ''' Shared entry for the update button and F5. An end date equal to the start date passes, and
    ''' only an earlier end is rejected. A report type matching neither key leaves the grid
    ''' unchanged.
    ''' </summary>
    Private Sub AtualizaDados()
        If dtFim.DateTime < dtInicio.DateTime Then
            MessageBox.Show("A Data Final não pode ser menor que a Data Inicial", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            strTipoRelatorio = cmbPersonalizado.EditValue.ToString

            ' The first key runs the detail report from the vehicle combo selection.
            If String.Compare(strTipoRelatorio, "30554", True) = 0 Then
                blnDuploClick = False
                RelatorioAnalitico(blnDuploClick)
            ElseIf String.Compare(strTipoRelatorio, "30555", True) = 0 Then
                HabilitaDesabilitaCampos(True)
                If cmbVeiculo.Properties.View.GetSelectedRows().Count = 0 Then
                    MessageBox.Show("Para relatório consolidado, favor selecionar pelo menos 1 veículo!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ConsultaSQL = "Qry_Dalredex_DiarioBordo_RetornaQuantidade"

                lstParamConsulta = New List(Of ParametrosConsulta)
                Dim pc1 As New ParametrosConsulta
                pc1.Nome = "@DataInicio"
                pc1.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
                lstParamConsulta.Add(pc1)
                Dim pc2 As New ParametrosConsulta
                pc2.Nome = "@DataFinal"
                pc2.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
                lstParamConsulta.Add(pc2)
                Dim pc3 As New ParametrosConsulta
                pc3.Nome = "@idUsuario"
                pc3.Valor = idUsuario
                lstParamConsulta.Add(pc3)

                Dim pc4 As New ParametrosConsulta
                pc4.Nome = "@idOrganizacao"
                pc4.Valor = idOrganizacao
                lstParamConsulta.Add(pc4)

                Dim pc10 As New ParametrosConsulta
                pc10.Nome = "@idCliente"
                pc10.Valor = cmbCliente.EditValue.ToString
                lstParamConsulta.Add(pc10)

                Dim pc11 As New ParametrosConsulta
                pc11.Nome = "@idGrupo"
                pc11.Valor = cmbGrupo.EditValue.ToString
                lstParamConsulta.Add(pc11)

                Dim pc5 As New ParametrosConsulta
                pc5.Nome = "@idVeiculo"

                ' Joins column 1 of each selected vehicle row with commas and no spaces; for
                ' example, rows holding 12, 40 and 7 give "12,40,7".
                Dim strSelecionadoVeiculo As String = ""
                For Each i In cmbVeiculo.Properties.View.GetSelectedRows
                    Dim dr = cmbVeiculo.Properties.View.GetDataRow(i)
                    If strSelecionadoVeiculo.Length > 0 Then
                        strSelecionadoVeiculo += "," + dr(1).ToString
                    Else
                        strSelecionadoVeiculo = dr(1).ToString
                    End If
                Next

                pc5.Valor = strSelecionadoVeiculo
                lstParamConsulta.Add(pc5)

                Dim pc123 As New ParametrosConsulta
                pc123.Nome = "@Tipo"
                pc123.Valor = "VELOCIDADE"
                lstParamConsulta.Add(pc123)

                If ConsultaSQL <> "" Then
                    Call CarregaGrid()
                    ' Hides idVeiculo and idCliente only when rows came back.
                    If grdRegistro.RowCount > 0 Then
                        grdRegistro.Columns("idVeiculo").Visible = False
                        grdRegistro.Columns("idCliente").Visible = False
                    End If

                End If

            End If

        End If



    End Sub
End Class
