''' <summary>
''' Reacts to a double-click on the inherited result grid: a click on a group row toggles it open or
''' closed, while a click on a data cell opens a status-change dialog preloaded with that row's
''' idVeiculo and Status values. Any exception is shown in an error message box, and the wait cursor
''' is always restored.
''' </summary>
Public Class frmChamadoAberto
    Inherits frmMatrizConsulta

    Private Sub grdRegistro_DoubleClick(sender As Object, e As EventArgs) Handles grdRegistro.DoubleClick
        Dim objHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
        ' The cursor position is converted into grdConsulta's client coordinates before
        ' hit-testing, so the hit info refers to the grid area under the mouse.
        objHitInfo = grdRegistro.CalcHitInfo(grdConsulta.PointToClient(Cursor.Position))
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Marking the event handled suppresses the grid's own double-click processing.
            CType(e, DevExpress.Utils.DXMouseEventArgs).Handled = True

            If objHitInfo.InRow = False Then
                Exit Sub
            End If

            If objHitInfo.InRowCell = False And objHitInfo.InGroupRow = False Then
                Exit Sub
            End If


            If grdRegistro.IsGroupRow(objHitInfo.RowHandle) = True Then
                If grdRegistro.GetRowExpanded(objHitInfo.RowHandle) = True Then
                    grdRegistro.CollapseGroupRow(objHitInfo.RowHandle)
                Else
                    grdRegistro.ExpandGroupRow(objHitInfo.RowHandle)
                End If
            Else
                Dim frm As New frmTrocaStatus
                Dim strIdVeiculo As String = grdRegistro.GetRowCellValue(objHitInfo.RowHandle, "idVeiculo").ToString
                Dim strStatus As String = grdRegistro.GetRowCellValue(objHitInfo.RowHandle, "Status").ToString
                frm.PassaDados(strIdVeiculo, strStatus)

                frm.ShowDialog()
                ' ShowDialog does not dispose the form when it closes, so it is disposed
                ' explicitly here.
                frm.Dispose()
            End If
        Catch ex As Exception
            Dim Msg As String = ex.Message
            MessageBox.Show(Msg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This also runs on the early Exit Sub returns inside Try, so the wait cursor never
            ' stays on.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
End Class
