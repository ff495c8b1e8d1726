' Opens the contact editor from a vehicle's contact list, either for a new contact or for a
' double-clicked data row. Both paths take the vehicle id from the "@idVeiculo" entry of
' lstParamConsulta, falling back to "0". They pass it to CarregaContato, which shows frmContatos
' modally and then calls Atualizar. Creating and editing contacts are both gated on
' Main.FlagUsuarioInterno, while double-clicking a group row only toggles its expansion.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Public Class frmContatoVeiculo
    Private Sub frmContatoVeiculo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The button is only made visible here, never hidden, so for other users it keeps whatever
        ' visibility it already had.
        If Main.FlagUsuarioInterno Then
            cmdNovoRegistro.Visible = True
        End If
    End Sub

    Private Sub cmdNovoRegistro_Click(sender As Object, e As EventArgs) Handles cmdNovoRegistro.Click
        ' "0" survives when no "@idVeiculo" parameter exists; the first matching entry wins.
        Dim strIdVeiculo As String = "0"

        For Each obParam As Estrutura_Dados.ParametrosConsulta In lstParamConsulta
            If obParam.Nome = "@idVeiculo" Then
                strIdVeiculo = obParam.Valor
                Exit For
            End If
        Next

        ' A contact id of "0" is what marks the record as new.
        CarregaContato("0", strIdVeiculo)
    End Sub

    Private Sub grdRegistro_DoubleClick(sender As Object, e As EventArgs) Handles grdRegistro.DoubleClick
        Dim hitInfo As GridHitInfo

        hitInfo = grdRegistro.CalcHitInfo(grdConsulta.PointToClient(Cursor.Position))

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The cast assumes DevExpress mouse arguments; any other type throws and is reported
            ' by the Catch below.
            CType(e, DevExpress.Utils.DXMouseEventArgs).Handled = True

            If hitInfo.InRow AndAlso (hitInfo.InRowCell Or hitInfo.InGroupRow) Then

                If grdRegistro.IsGroupRow(hitInfo.RowHandle) Then
                    If grdRegistro.GetRowExpanded(hitInfo.RowHandle) Then
                        grdRegistro.CollapseGroupRow(hitInfo.RowHandle)
                    Else
                        grdRegistro.ExpandGroupRow(hitInfo.RowHandle)
                    End If

                Else
                    ' Users without the flag get no action on data rows.
                    If Main.FlagUsuarioInterno Then
                        Dim strIdVeiculo As String = "0"
                        ' If the cell value is Nothing, ToString throws and the error is shown in
                        ' a message box.
                        Dim strIdContato As String = grdRegistro.GetRowCellValue(hitInfo.RowHandle, "idContato").ToString

                        For Each obParam As Estrutura_Dados.ParametrosConsulta In lstParamConsulta
                            If obParam.Nome = "@idVeiculo" Then
                                strIdVeiculo = obParam.Valor
                                Exit For
                            End If
                        Next

                        CarregaContato(strIdContato, strIdVeiculo)
                    End If
                End If
            End If

        Catch ex As Exception
            Dim strMsg As String = ex.Message
            MessageBox.Show(strMsg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub CarregaContato(ByVal strIdContato As String, ByVal strIdVeiculo As String)
        Dim frmContato As New frmContatos

        frmContato.PassaDados(strIdContato, strIdVeiculo)
        frmContato.ShowDialog()
        ' Dispose is needed because a form shown with ShowDialog is not disposed when it closes.
        frmContato.Dispose()

        ' Refreshes however the dialog was closed.
        Atualizar()
    End Sub
End Class
