' Manages the item lists attached to the record focused in grdRegistro: vehicles, drivers,
' messages, fences, sensor, speed and temperature alerts. Each add button opens frmItemPGR as a
' modal dialog for the focused idSistema and an item type. After the dialog closes, it starts that
' list's BackgroundWorker to reload the grid. Each delete button turns the selected grid rows into
' batches of EXEC statements sent through DB.ExecutaSQL, then reloads the same way. The message
' buttons call VerificaMudancaOrdemMensagens first, and the move buttons reorder messages in
' memory by swapping Índice values and setting blnMoveuRegistroGrid. Two switches enable or
' disable their time editors.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Base
Partial Public Class frmPGR
    Inherits frmMatrizCadastro

    ''' <summary>
    ''' Because CarregaFormItemGrid blocks until the dialog closes, the reload below starts only
    ''' after the user has finished adding items.
    ''' </summary>
    Private Sub cmdIncluirVeiculo_Click(sender As Object, e As EventArgs) Handles cmdIncluirVeiculo.Click
        CarregaFormItemGrid("Veículo")
        ' RunWorkerAsync throws on a BackgroundWorker that is still running, so a click during a
        ' reload skips the refresh instead of failing. The new items then appear only on the next
        ' reload.
        If bgwGridVeiculo.IsBusy <> True Then
            bgwGridVeiculo.RunWorkerAsync()
        End If
    End Sub
    Private Sub cmdNovoMotorista_Click(sender As Object, e As EventArgs) Handles cmdNovoMotorista.Click
        CarregaFormItemGrid("Motorista")
        If bgwGridMotorista.IsBusy <> True Then
            bgwGridMotorista.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdNovaMensagem_Click(sender As Object, e As EventArgs) Handles cmdNovaMensagem.Click
        ' Runs before the dialog and the reload, so it sees the message grid as the user left it,
        ' including any Índice swaps made by the move buttons.
        VerificaMudancaOrdemMensagens()
        CarregaFormItemGrid("Mensagem")
        If bgwGridMensagem.IsBusy <> True Then
            bgwGridMensagem.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdNovaCerca_Click(sender As Object, e As EventArgs) Handles cmdNovaCerca.Click
        CarregaFormItemGrid("Cerca")
        If bgwGridCerca.IsBusy <> True Then
            bgwGridCerca.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdNovoSensor_Click(sender As Object, e As EventArgs) Handles cmdNovoSensor.Click
        CarregaFormItemGrid("Sensor")
        If bgwGridSensor.IsBusy <> True Then
            bgwGridSensor.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdNovoVelocidade_Click(sender As Object, e As EventArgs) Handles cmdNovoVelocidade.Click
        CarregaFormItemGrid("Velocidade")
        If bgwGridVelocidade.IsBusy <> True Then
            bgwGridVelocidade.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdNovoTemperatura_Click(sender As Object, e As EventArgs) Handles cmdNovoTemperatura.Click
        CarregaFormItemGrid("Temperatura")
        If bgwGridTemperatura.IsBusy <> True Then
            bgwGridTemperatura.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Opens the add dialog for the record focused in grdRegistro. A data row must have focus
    ''' there, because its idSistema column is read directly.
    ''' </summary>
    Private Sub CarregaFormItemGrid(Tipo As String)
        Dim Form As New frmItemPGR
        Form.PassaDados(CType(grdRegistro, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedDataRow.Item("idSistema").ToString, Tipo)
        Form.ShowDialog()
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is released
        ' here.
        Form.Dispose()
    End Sub
    Private Sub cmdExcluirVeiculo_Click(sender As Object, e As EventArgs) Handles cmdExcluirVeiculo.Click
        ApagaItensPGR("Veículo", grdViewVeiculoPGR)
        If bgwGridVeiculo.IsBusy <> True Then
            bgwGridVeiculo.RunWorkerAsync()
        End If
    End Sub
    Private Sub cmdExcluirMotorista_Click(sender As Object, e As EventArgs) Handles cmdExcluirMotorista.Click
        ApagaItensPGR("Motorista", grdViewMotoristaPGR)
        If bgwGridMotorista.IsBusy <> True Then
            bgwGridMotorista.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdExcluirMensagem_Click(sender As Object, e As EventArgs) Handles cmdExcluirMensagem.Click
        ' As in cmdNovaMensagem_Click, this runs before the delete and the reload, while any
        ' reordering is still in the grid.
        VerificaMudancaOrdemMensagens()
        ApagaItensPGR("Mensagem", grdViewMensagemPGR)
        If bgwGridMensagem.IsBusy <> True Then
            bgwGridMensagem.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdExcluirCerca_Click(sender As Object, e As EventArgs) Handles cmdExcluirCerca.Click
        ApagaItensPGR("Cerca", grdViewCercaPGR)
        If bgwGridCerca.IsBusy <> True Then
            bgwGridCerca.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdExcluirSensor_Click(sender As Object, e As EventArgs) Handles cmdExcluirSensor.Click
        ApagaItensPGR("Sensor", grdViewSensorPGR)
        If bgwGridSensor.IsBusy <> True Then
            bgwGridSensor.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdExcluirVelocidade_Click(sender As Object, e As EventArgs) Handles cmdExcluirVelocidade.Click
        ApagaItensPGR("Velocidade", grdViewVelocidadePGR)
        If bgwGridVelocidade.IsBusy <> True Then
            bgwGridVelocidade.RunWorkerAsync()
        End If
    End Sub

    Private Sub cmdExcluirTemperatura_Click(sender As Object, e As EventArgs) Handles cmdExcluirTemperatura.Click
        ApagaItensPGR("Temperatura", grdViewTemperaturaPGR)
        If bgwGridTemperatura.IsBusy <> True Then
            bgwGridTemperatura.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the rows selected in grdItens. Each row adds one EXEC line to the batch. The line
    ''' passes the focused idSistema, the item's id from the column that matches Tipo, a type label,
    ''' a table name and Main.idUsuario, and ends with vbCr. With no selection it shows a warning
    ''' and sends nothing. If the user answers No, it does nothing.
    ''' </summary>
    Private Sub ApagaItensPGR(Tipo As String, ByRef grdItens As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim aLinhasSelecionadas() As Integer = grdItens.GetSelectedRows
        If aLinhasSelecionadas.Count > 0 Then
            If MessageBox.Show("Deseja excluir os itens do PGR?", "Apagar Itens do PGR", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim query As String = ""
                ' Batch size for flushing. The flush runs when i Mod 50 is 0. With 120 selected
                ' rows, it sends 1 statement at i=0, 50 at i=50 and 50 at i=100. The last 19 are
                ' sent by the final block after the loop.
                Dim nRegistros As Integer = 50

                For i = 0 To aLinhasSelecionadas.Count - 1
                    Select Case Tipo
                        Case "Veículo"
                            query &= "EXEC Upd_Dalredex_Cadastro_ItemPGR_ApagaRegistro "
                            ' The parent id is read again from grdRegistro for every row. All
                            ' statements in a call therefore refer to whichever record is focused
                            ' during the loop.
                            query &= CType(grdRegistro, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedDataRow.Item("idSistema").ToString & ", " & grdItens.GetRowCellValue(aLinhasSelecionadas(i), "idVeiculo").ToString
                            query &= ", 'Veículo', 'tbGrupoVeiculo', " & Main.idUsuario & vbCr

                        Case "Motorista"
                            query &= "EXEC Upd_Dalredex_Cadastro_ItemPGR_ApagaRegistro "
                            query &= CType(grdRegistro, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedDataRow.Item("idSistema").ToString & ", " & grdItens.GetRowCellValue(aLinhasSelecionadas(i), "idMotorista").ToString
                            query &= ", 'Motorista', 'tbGrupoMotorista', " & Main.idUsuario & vbCr

                        Case "Mensagem"
                            query &= "EXEC Upd_Dalredex_Cadastro_ItemPGR_ApagaRegistro "
                            query &= CType(grdRegistro, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedDataRow.Item("idSistema").ToString & ", " & grdItens.GetRowCellValue(aLinhasSelecionadas(i), "idMensagem").ToString
                            query &= ", 'Mensagem', 'tbGrupoFormulario', " & Main.idUsuario & vbCr

                        Case "Cerca"
                            query &= "EXEC Upd_Dalredex_Cadastro_ItemPGR_ApagaRegistro "
                            query &= CType(grdRegistro, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedDataRow.Item("idSistema").ToString & ", " & grdItens.GetRowCellValue(aLinhasSelecionadas(i), "idCerca").ToString
                            ' Fences live in four tables. The row's Tipo text picks which table
                            ' name goes into the statement, while the type label stays 'Cerca'.
                            Select Case grdItens.GetRowCellValue(aLinhasSelecionadas(i), "Tipo").ToString
                                Case "Cerca Alvo"
                                    query &= ", 'Cerca', 'tbCercaAlvo', " & Main.idUsuario & vbCr
                                Case "Cerca Poligonal"
                                    query &= ", 'Cerca', 'tbCercaPoligono', " & Main.idUsuario & vbCr
                                Case "Cerca Logradouro"
                                    query &= ", 'Cerca', 'tbCercaLogradouro', " & Main.idUsuario & vbCr
                                Case "Cerca Rota"
                                    query &= ", 'Cerca', 'tbCercaRota', " & Main.idUsuario & vbCr
                            End Select

                        Case "Sensor"
                            query &= "EXEC Upd_Dalredex_Cadastro_ItemPGR_ApagaRegistro "
                            ' Sensor, speed and temperature items each use their own alert id
                            ' column and alert table.
                            query &= CType(grdRegistro, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedDataRow.Item("idSistema").ToString & ", " & grdItens.GetRowCellValue(aLinhasSelecionadas(i), "idAlertaSensor").ToString
                            query &= ", 'Sensor', 'tbAlertaSensor', " & Main.idUsuario & vbCr

                        Case "Velocidade"
                            query &= "EXEC Upd_Dalredex_Cadastro_ItemPGR_ApagaRegistro "
                            query &= CType(grdRegistro, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedDataRow.Item("idSistema").ToString & ", " & grdItens.GetRowCellValue(aLinhasSelecionadas(i), "idAlertaVelocidade").ToString
                            query &= ", 'Velocidade', 'tbAlertaVelocidade', " & Main.idUsuario & vbCr

                        Case "Temperatura"
                            query &= "EXEC Upd_Dalredex_Cadastro_ItemPGR_ApagaRegistro "
                            query &= CType(grdRegistro, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedDataRow.Item("idSistema").ToString & ", " & grdItens.GetRowCellValue(aLinhasSelecionadas(i), "idAlertaTemperatura").ToString
                            query &= ", 'Temperatura', 'tbAlertaTemperatura', " & Main.idUsuario & vbCr

                    End Select

                    ' The flush happens after appending, so at i=0 the first statement is sent on
                    ' its own. After that, each flush carries the 50 statements built since the
                    ' previous one.
                    If i Mod nRegistros = 0 Then
                        If query <> "" Then
                            DB.ExecutaSQL(query, Nothing)
                        End If
                        query = ""
                    End If

                Next

                ' Sends whatever is left after the last multiple of 50. For a single selected row
                ' the buffer is already empty here, since i=0 flushed it.
                If query <> "" Then
                    DB.ExecutaSQL(query, Nothing)
                    query = ""
                End If

                ' Shown once, after every batch has been passed to DB.ExecutaSQL.
                MessageBox.Show("Itens excluídos com sucesso!", "Apagar Itens do PGR", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Não há itens selecionados. Por favor verifique e tente novamente.", "Apagar Itens do PGR", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub
    ''' <summary>
    ''' Moves the focused message one place up. Handle 0 is the first row and negative handles are
    ''' not data rows, so both are ignored.
    ''' </summary>
    Private Sub cmdMoverAcima_Click(sender As Object, e As EventArgs) Handles cmdMoverAcima.Click
        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = grdViewMensagemPGR
        ' Focuses the grid control before reading FocusedRowHandle and later changing it.
        gridView.GridControl.Focus()
        Dim focusedRowHandle As Integer = gridView.FocusedRowHandle
        If focusedRowHandle > 0 Then
            Dim draggedRow As DataRow = gridView.GetDataRow(focusedRowHandle)
            Dim targetRow As DataRow = gridView.GetDataRow(focusedRowHandle - 1)
            Dim indexDraggedRow As Object = draggedRow("Índice")
            Dim indexTargetRow As Object = targetRow("Índice")
            ' The Índice column is kept read-only in dTableMensagem. It is unlocked only for the
            ' swap and locked again right after.
            dTableMensagem.ÍndiceColumn.ReadOnly = False
            ' Only the Índice values are exchanged, not the rows themselves. If the focused row at
            ' handle 3 has Índice 4 and the row above has 3, they end up with 3 and 4.
            draggedRow("Índice") = indexTargetRow
            targetRow("Índice") = indexDraggedRow
            dTableMensagem.ÍndiceColumn.ReadOnly = True
            ' Focus moves to the row above, so repeated clicks keep acting on a neighbouring pair.
            gridView.FocusedRowHandle = focusedRowHandle - 1
            ' Records that message order changed in memory. No database write happens in this
            ' method.
            Me.blnMoveuRegistroGrid = True
        End If
    End Sub
    ''' <summary>
    ''' Mirror of cmdMoverAcima_Click for the row below, with the same read-only unlock and Índice
    ''' swap.
    ''' </summary>
    Private Sub cmdMoverAbaixo_Click(sender As Object, e As EventArgs) Handles cmdMoverAbaixo.Click
        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = grdViewMensagemPGR
        gridView.GridControl.Focus()
        Dim focusedRowHandle As Integer = gridView.FocusedRowHandle
        ' The last data row can't move down. Negative handles, which mean no data row has focus,
        ' are also skipped.
        If focusedRowHandle >= 0 AndAlso focusedRowHandle < gridView.DataRowCount - 1 Then
            Dim draggedRow As DataRow = gridView.GetDataRow(focusedRowHandle)
            Dim targetRow As DataRow = gridView.GetDataRow(focusedRowHandle + 1)
            Dim indexDraggedRow As Object = draggedRow("Índice")
            Dim indexTargetRow As Object = targetRow("Índice")
            dTableMensagem.ÍndiceColumn.ReadOnly = False
            draggedRow("Índice") = indexTargetRow
            targetRow("Índice") = indexDraggedRow
            dTableMensagem.ÍndiceColumn.ReadOnly = True
            ' Focus moves one handle down, matching the focus change in cmdMoverAcima_Click.
            gridView.FocusedRowHandle = focusedRowHandle + 1
            Me.blnMoveuRegistroGrid = True
        End If
    End Sub
    ''' <summary>
    ''' The stopped-time editor is usable only while the stopped alert switch is on.
    ''' </summary>
    Private Sub tsAlertaParado_Toggled(sender As Object, e As EventArgs) Handles tsAlertaParado.Toggled

        If tsAlertaParado.IsOn Then
            tedTempoParado.Enabled = True
        Else
            tedTempoParado.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as above for the idle alert switch and its time editor.
    ''' </summary>
    Private Sub tsAlertaOcioso_Toggled(sender As Object, e As EventArgs) Handles tsAlertaOcioso.Toggled
        If tsAlertaOcioso.IsOn Then
            tedTempoOcioso.Enabled = True
        Else
            tedTempoOcioso.Enabled = False
        End If
    End Sub

End Class
