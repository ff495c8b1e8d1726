' When the form is shown it calls Atualizar; bgwGrid's DoWork fills the shared dTable off the UI
' thread, and RunWorkerCompleted either hides the progress panel and shows the error, or passes
' dTable to CarregaGrid.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Public Class frmAssociacaoVeiculo

    Private dTable As dsCadAssociacoesGridPrincipal.Qry_Dalredex_Cadastro_Associacao_RetornaGridDataTable

    Private Sub frmAssociacaoVeiculo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Atualizar()
    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork

        Dim varId As Long

        ' Internal users pass 0 instead of idOrganizacao as the fill query's first argument.
        If FlagUsuarioInterno = True Then
            varId = 0
        Else
            varId = idOrganizacao
        End If

        dTable = New dsCadAssociacoesGridPrincipal.Qry_Dalredex_Cadastro_Associacao_RetornaGridDataTable
        Qry_Dalredex_Cadastro_Associacao_RetornaGridTableAdapter.Fill(dTable, varId, idUsuario)


    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On failure dTable may be partly filled, so the grid is not reloaded.
        If e.Error IsNot Nothing Then
            Me.pgpProgresso.Visible = False
            System.Windows.Forms.MessageBox.Show(e.Error.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If
        Call CarregaGrid(dTable)
    End Sub

End Class
