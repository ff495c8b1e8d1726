' Vehicle registration form that loads its grid on a background worker and lets the user change a
' vehicle's fleet value. When the form is shown, non-internal users have four grid columns hidden,
' and then the form refreshes. The worker fills a fresh table filtered by organization and user.
' On completion, the table goes into the grid, or an error is shown. The dTable field passes the
' result from the worker to the completion handler.
Imports System.ComponentModel

Public Class frmVeiculo

    Inherits frmMatrizCadastro

    ''' <summary>
    ''' Written in DoWork and read in RunWorkerCompleted, so it must be set before the completion
    ''' handler runs.
    ''' </summary>
    Dim dTable As dsCadVeiculoGridPrincipal.Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable

    Private Sub frmVeiculo_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        If Main.FlagUsuarioInterno = False Then

            Me.grdRegistro.Columns("PendenciaFinanc").Visible = False
            Me.grdRegistro.Columns("Segmento").Visible = False
            Me.grdRegistro.Columns("Versão Imobilizador").Visible = False
            Me.grdRegistro.Columns("Telefone").Visible = False

        End If

        Me.Atualizar()

    End Sub

#Region "Atualizações"
    Private Sub bgwGrid_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGrid.DoWork

        Dim lCodOrg As Long

        ' Internal users pass 0 instead of their organization id.
        If Main.FlagUsuarioInterno = True Then
            lCodOrg = 0
        Else
            lCodOrg = Main.idOrganizacao
        End If

        ' A new table on each run, so rows from an earlier load are not kept.
        dTable = New dsCadVeiculoGridPrincipal.Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable
        Me.Qry_Dalredex_Cadastro_Veiculo_RetornaGridTableAdapter.Fill(dTable, lCodOrg, Main.idUsuario, 0)

    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On error the grid is not reloaded.
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Ocorreu um erro ao carregar os veículos. Por favor tente novamente.", "Erro ao Carregar Veiculos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Me.CarregaGrid(dTable)
    End Sub
#End Region

#Region "Ações"
    Public Overrides Function SalvarRegistro() As Boolean

        ' Only the fleet value is saved, keyed by the focused row's idSistema. Quotes are doubled,
        ' so O'Neil becomes O''Neil inside the SQL literal.
        Try

            'Executa sql
            DB.ExecutaSQL("Upd_Dalredex_Cadastro_Veiculo_AtualizaFrota " & Me.grdRegistro.GetFocusedDataRow.Item("idSistema").ToString & ",'" & Me.txtFrota.Text.Replace("'", "''") & "'," & Main.idUsuario, Nothing)

            MessageBox.Show("Registro atualizado com sucesso.", "Salvar Veiculo", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.Atualizar()


        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Ponto de Interesse", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False

        End Try

        Return True

    End Function

    Public Overrides Sub EditarRegistro()

        ' Only txtFrota is written back by SalvarRegistro.
        txtPlaca.Text = Me.grdRegistro.GetFocusedDataRow.Item("Placa").ToString
        txtFrota.Text = Me.grdRegistro.GetFocusedDataRow.Item("Frota").ToString
        txtConfiguracao.Text = Me.grdRegistro.GetFocusedDataRow.Item("Configuração").ToString
        txtEquipamento.Text = Me.grdRegistro.GetFocusedDataRow.Item("Equipamento").ToString
        txtNumSerie.Text = Me.grdRegistro.GetFocusedDataRow.Item("NumSerie").ToString
        txtOperadora.Text = Me.grdRegistro.GetFocusedDataRow.Item("Operadora").ToString


        ' Navega para o campo Frota
        txtFrota.Focus()

    End Sub

#End Region

End Class
