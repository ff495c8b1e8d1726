''' <summary>
''' Fills a grid of risk managers on a background worker, using the field dTable as the shared
''' hand-off: DoWork builds and fills it off the UI thread, and RunWorkerCompleted passes it to
''' CarregaGrid once the work succeeds.
''' </summary>
Public Class frmGerenciadoraRisco
    Dim dTable As dsCadGerenciadoraRiscoGridPrincipal.Qry_Dalredex_Cadastro_GerenciadoraRisco_RetornaGridDataTable
    Private Sub frmGerenciadoraRisco_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.Atualizar()
    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        Dim idOrganizacaoProcura As Long

        ' Internal users pass organization 0 to the query; everyone else is filtered by their own
        ' organization id.
        If Main.FlagUsuarioInterno = True Then
            idOrganizacaoProcura = 0
        Else
            idOrganizacaoProcura = CLng(Main.idOrganizacao)
        End If

        ' A new table on each run means a refill never adds to the previous run's rows.
        dTable = New dsCadGerenciadoraRiscoGridPrincipal.Qry_Dalredex_Cadastro_GerenciadoraRisco_RetornaGridDataTable

        Qry_Dalredex_Cadastro_GerenciadoraRisco_RetornaGridTableAdapter.Fill(dTable, idOrganizacaoProcura, CLng(Main.idUsuario))
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On error, CarregaGrid is skipped, so the grid keeps its earlier contents.
        If e.Error IsNot Nothing Then
            Me.pgpProgresso.Visible = False
            MessageBox.Show(e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Me.CarregaGrid(dTable)
    End Sub
End Class
