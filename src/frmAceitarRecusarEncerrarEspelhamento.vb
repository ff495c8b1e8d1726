Imports System.Data.SqlClient

''' <summary>
''' Opened from the menu with PassaDados(0) to accept or refuse the pending mirroring requests, or
''' with PassaDados(3) to end the active mirrorings. The mode is also the @Tipo the list query
''' receives.
''' </summary>
Public Class frmAceitarRecusarEncerrarEspelhamento
    ''' <summary>
    ''' Mode set by PassaDados and read by both the background fill and CarregaGrid; if PassaDados
    ''' is never called it stays 0, which behaves as the accept/refuse mode.
    ''' </summary>
    Dim intTipo As Integer = 0
    ''' <summary>
    ''' Written on the worker thread in bgwGrid_DoWork and read on the UI thread in
    ''' bgwGrid_RunWorkerCompleted; each load replaces it with a new table, so the grid is never
    ''' bound to a table still being filled.
    ''' </summary>
    Dim dTable As dsOprAceitarRecusarEncerarGridPrincipal.Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable

    ''' <summary>
    ''' 0 = solicitações pendentes (aceitar/recusar), 3 = espelhamentos ativos (encerrar).
    ''' </summary>
    Public Sub PassaDados(ByVal Tipo As Integer)
        intTipo = Tipo

        ' Any value other than 3, not only 0, gives the accept/refuse title and buttons.
        If intTipo = 3 Then
            Me.Text = "Encerrar Espelhamento"
        Else
            Me.Text = "Aceitar/Recusar Espelhamento"
        End If

        btnAceitar.Visible = (intTipo <> 3)
        btnRecusar.Visible = (intTipo <> 3)
        btnEncerrar.Visible = (intTipo = 3)
    End Sub

    Private Sub frmAceitarRecusarEncerrarEspelhamento_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' PassaDados runs before ShowDialog, so the title checked here already names the mode.
        Call Main.ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)
        ' Switches DevExpress editor texts to the PTBR_Localizer translations for this form's
        ' controls.
        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer
    End Sub

    Private Sub frmAceitarRecusarEncerrarEspelhamento_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Loading starts on Shown rather than Load, so the form and its progress panel are already
        ' visible while the query runs.
        Call AtualizaDados()
    End Sub

    Private Sub frmAceitarRecusarEncerrarEspelhamento_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Keeps the progress panel centred over the grid; for a 801-wide grid and a 200-wide
        ' panel, (801 - 200) / 2 = 300.5, which CInt rounds to 300.
        pgpProgresso.Left = CInt((grdCadastro.Width - pgpProgresso.Width) / 2)
        pgpProgresso.Top = CInt((grdCadastro.Height - pgpProgresso.Height) / 2)
    End Sub

    Private Sub btnAceitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceitar.Click
        Call ExecutaAcao(1, "aceitar")
    End Sub

    Private Sub btnRecusar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecusar.Click
        Call ExecutaAcao(2, "recusar")
    End Sub

    Private Sub btnEncerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncerrar.Click
        Call ExecutaAcao(3, "encerrar")
    End Sub

    Private Sub cmdAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtualizar.Click
        Call AtualizaDados()
    End Sub

    Private Sub cmdFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Acao: 1 = aceitar, 2 = recusar, 3 = encerrar. Acts on the checked rows; "Envia Comando" is
    ''' sent as the row shows it (it can be changed in the grid before accepting).
    ''' </summary>
    Private Sub ExecutaAcao(ByVal intAcao As Integer, ByVal strAcao As String)

        ' With nothing selected the user is warned, and no confirmation is asked and no connection
        ' is opened.
        If grdRegistro.SelectedRowsCount = 0 Then
            MessageBox.Show("Por favor, selecione um ou mais espelhamentos para " & strAcao, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If

        ' The default button is No, so pressing Enter cancels the action.
        If MessageBox.Show("Deseja realmente " & strAcao & " o(s) espelhamento(s) selecionado(s)?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                ' One connection serves every row, and each row is its own command with no
                ' transaction, so an error stops the loop with earlier rows already updated and
                ' later rows not attempted.
                Using conn As New SqlConnection(strConexao)
                    conn.Open()

                    For i As Integer = 0 To grdRegistro.SelectedRowsCount - 1
                        ' Group rows have negative handles and no data row, so they are skipped.
                        If grdRegistro.GetSelectedRows(i) >= 0 Then
                            Dim drLinha As DataRow = grdRegistro.GetDataRow(grdRegistro.GetSelectedRows(i))

                            Using comm As New SqlCommand("Upd_Dalredex_Operacao_AceitaRecusaEncerraEspelhamento @idVeiculoGerenciadoraRiscoSeguradora, @Acao, @EnviaComando, @idUsuario", conn)
                                comm.Parameters.AddWithValue("@idVeiculoGerenciadoraRiscoSeguradora", drLinha("idVeiculoGerenciadoraRiscoSeguradora"))
                                comm.Parameters.AddWithValue("@Acao", intAcao)
                                comm.Parameters.AddWithValue("@EnviaComando", CBool(drLinha("Envia Comando")))
                                comm.Parameters.AddWithValue("@idUsuario", idUsuario)
                                comm.ExecuteNonQuery()
                            End Using
                        End If
                    Next
                End Using

            Catch ex As Exception
                ' The refresh below still runs after an error, so the grid then shows the rows
                ' that were changed before the failure.
                MessageBox.Show("Erro ao " & strAcao & " o espelhamento.")
            End Try

            ' The grid is reloaded once, after all rows.
            Call AtualizaDados()
        End If

    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        dTable = New dsOprAceitarRecusarEncerarGridPrincipal.Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable
        ' Runs on the worker thread; an exception from Fill reaches bgwGrid_RunWorkerCompleted as
        ' e.Error.
        Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosTableAdapter.Fill(dTable, Main.idUsuario, intTipo)
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On a load error the previous grid contents are kept and only the progress panel is
        ' hidden.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os espelhamentos: " & e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgpProgresso.Visible = False
            Exit Sub
        End If
        ' CarregaGrid also hides the progress panel, ending the load started in AtualizaDados.
        Call CarregaGrid(dTable)
    End Sub

    Private Sub AtualizaDados()

        pgpProgresso.Left = CInt((grdCadastro.Width - pgpProgresso.Width) / 2)
        pgpProgresso.Top = CInt((grdCadastro.Height - pgpProgresso.Height) / 2)
        pgpProgresso.Visible = True
        ' Lets the progress panel paint before the worker is started.
        System.Windows.Forms.Application.DoEvents()

        ' A refresh asked for while a load is running starts nothing new; the panel stays shown
        ' until the running load completes.
        If Not bgwGrid.IsBusy Then
            bgwGrid.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' The parameter shadows the dTable field, so this method uses only the table passed in.
    ''' </summary>
    Private Sub CarregaGrid(ByVal dTable As Object)

        ' BeginUpdate and EndUpdate batch the rebinding and column changes into one repaint.
        grdCadastro.BeginUpdate()
        grdCadastro.DataSource = dTable
        Dim SummaryItem As New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, grdRegistro.Columns(0).Name, "Registros: {0}")
        ' Clearing first keeps repeated reloads from stacking a new count summary on the first
        ' column each time.
        grdRegistro.Columns(0).Summary.Clear()
        grdRegistro.Columns(0).Summary.Add(SummaryItem)

        For Each campo As DevExpress.XtraGrid.Columns.GridColumn In grdRegistro.Columns
            If (campo.ColumnType.FullName = "System.DateTime") Then
                campo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                campo.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If

            ' Only "Envia Comando" can be changed, and only while accepting.
            campo.OptionsColumn.AllowEdit = (intTipo <> 3 AndAlso campo.FieldName = "Envia Comando")
        Next

        ' Columns are sized to their contents, measuring at most 100 rows, instead of being
        ' squeezed to the grid width.
        grdRegistro.OptionsView.ColumnAutoWidth = False
        grdRegistro.BestFitMaxRowCount = 100
        grdRegistro.BestFitColumns()
        grdCadastro.EndUpdate()

        pgpProgresso.Visible = False

    End Sub

    Private Sub frmAceitarRecusarEncerrarEspelhamento_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 reloads the list the same way as cmdAtualizar.
        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If
    End Sub
End Class
