' Lists the vehicles visible to the current user in a grid and lets the user request a revision or
' record maintenance for the focused vehicle. The caller sets which actions are allowed through
' PassaDados, which must run before Load because Load hides the action columns from those flags.
' Loading runs on a background worker: AtualizaDados shows the progress panel and starts the
' worker, DoWork fills a fresh table, and RunWorkerCompleted hands it to CarregaGrid, which binds,
' formats and hides the panel. Each confirmed action runs a stored procedure with the vehicle and
' user ids, then reloads.
Imports DevExpress.XtraEditors.Controls

Public Class frmRevisaoManutencaoVeiculos
    ''' <summary>
    ''' Both flags default to False, so if PassaDados is never called, Load hides both action
    ''' columns.
    ''' </summary>
    Dim blnInformaManutencao As Boolean
    Dim blnSolicitaRevisao As Boolean

    ''' <summary>
    ''' DoWork replaces this table on the worker thread, and RunWorkerCompleted reads it on the UI
    ''' thread once the worker has finished.
    ''' </summary>
    Dim dTable As Dalredex.dsOprRevisaoManutencaoGridPrincipal.Qry_Dalredex_Operacao_SolicitaRevMan_RetornaVeiculosDataTable

    Private Sub frmRevisaoManutencaoVeiculos_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Receives the window title, which PassaDados may already have changed.
        ControleAcesso(Me.Text, strIPExterno, idUsuario)

        Localizer.Active = New PTBR_Localizer()

        If blnSolicitaRevisao = False Then
            ' A VisibleIndex of -1 hides the column while keeping it in the view.
            grdRegistro.Columns("colRevisao").VisibleIndex = -1
        End If

        If blnInformaManutencao = False Then
            grdRegistro.Columns("colManutencao").VisibleIndex = -1
        End If
    End Sub

    Private Sub frmRevisaoManutencaoVeiculos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading here rather than in Load lets the form appear before the query starts.
        AtualizaDados()
    End Sub


    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        ' A new table on each run keeps the worker from filling the table the grid is still
        ' showing.
        dTable = New Dalredex.dsOprRevisaoManutencaoGridPrincipal.Qry_Dalredex_Operacao_SolicitaRevMan_RetornaVeiculosDataTable()
        Qry_Dalredex_Operacao_SolicitaRevMan_RetornaVeiculosTableAdapter.Fill(dTable, CLng(idUsuario))
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' This also runs when DoWork throws. In that case the table is not bound and the error is shown.
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Erro ao carregar os dados.")
            Return
        End If
        CarregaGrid(dTable)
    End Sub

    Private Sub btnRevisao_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnRevisao.ButtonClick
        ' The default button is No, so pressing Enter does not confirm the request.
        If MessageBox.Show("Deseja solicitar revisão para o veículo: '" + grdRegistro.GetFocusedDataRow()("Placa").ToString + "'?", "Solicitar Revisão ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                ' The command is the procedure name followed by the vehicle id and the user id,
                ' separated by a comma. For vehicle 42 and user 7 it ends in " 42,7".
                ExecutaSQL("Upd_Dalredex_Operacao_RevisaoManutencaoVeiculos_SolicitaRevisao " + CLng(grdRegistro.GetFocusedDataRow()("idVeiculo")).ToString() + "," + CLng(idUsuario).ToString(), Nothing)
                MessageBox.Show("Solicitação efetuada com sucesso!", "Solicitação de Revisão", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The grid reloads only after the update succeeds, so it shows the new state.
                AtualizaDados()
            Catch ex As Exception
                MessageBox.Show("Erro ao solicitar a revisão.")
            End Try
        End If
    End Sub

    Private Sub btnManutencao_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnManutencao.ButtonClick
        If MessageBox.Show("Deseja informar manutenção para o veículo: '" + grdRegistro.GetFocusedDataRow()("Placa").ToString + "'?", "Informar Manutenção", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                ' Works like the revision request, but with the maintenance procedure.
                ExecutaSQL("Upd_Dalredex_Operacao_RevisaoManutencaoVeiculos_InformaManutencao " + CLng(grdRegistro.GetFocusedDataRow()("idVeiculo")).ToString() + "," + CLng(idUsuario).ToString(), Nothing)
                MessageBox.Show("Informação registrada com sucesso!", "Informação de Manutenção", MessageBoxButtons.OK, MessageBoxIcon.Information)
                AtualizaDados()
            Catch ex As Exception
                MessageBox.Show("Erro ao informar a manutenção.")
            End Try
        End If
    End Sub

    Private Sub frmRevisaoManutencaoVeiculos_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Centres the panel over the grid. A grid 800 wide and a panel 200 wide give Left = 300.
        pgpProgresso.Left = CInt((grdCadastro.Width - pgpProgresso.Width) / 2)
        pgpProgresso.Top = CInt((grdCadastro.Height - pgpProgresso.Height) / 2)
    End Sub

    Private Sub frmRevisaoManutencaoVeiculos_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Finalize()
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Process.Start("https://www.3stecnologia.com.br")
    End Sub

    Public Sub PassaDados(InformaManutencao As Boolean, SolicitaRevisao As Boolean)
        blnInformaManutencao = InformaManutencao
        blnSolicitaRevisao = SolicitaRevisao

        ' When both flags are False, none of these branches runs and the title set in the designer
        ' stays.
        If blnInformaManutencao = True And blnSolicitaRevisao = True Then
            Me.Text = "Solicitar Revisão do Equipamento e Informar Manutenção do Veículo"
        End If

        If blnInformaManutencao = True And blnSolicitaRevisao = False Then
            Me.Text = "Informar Manutenção do Veículo"
        End If

        If blnInformaManutencao = False And blnSolicitaRevisao = True Then
            Me.Text = "Solicitar Revisão do Equipamento"
        End If
    End Sub

    Private Sub AtualizaDados()
        pgpProgresso.Visible = True
        ' DoEvents lets the panel paint before the worker starts.
        Application.DoEvents()

        ' If a load is already running, no second one starts; the panel stays visible until that
        ' load completes.
        If bgwGrid.IsBusy <> True Then
            bgwGrid.RunWorkerAsync()
        End If
    End Sub

    Private Sub CarregaGrid(dTable As Object)
        pgpProgresso.Visible = True
        Application.DoEvents()
        ' Suspends redrawing while the data source and column formats change; EndUpdate below
        ' resumes it.
        grdCadastro.BeginUpdate()
        grdCadastro.DataSource = dTable

        For Each oColuna As DevExpress.XtraGrid.Columns.GridColumn In grdRegistro.Columns
            ' Only DateTime columns get a day/month/year format with 24-hour time; other columns
            ' keep their formats.
            If oColuna.ColumnType.FullName = "System.DateTime" Then
                oColuna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                oColuna.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
        Next

        ' With auto width off, BestFitColumns sizes each column to its content, and the grid can
        ' scroll horizontally.
        grdRegistro.OptionsView.ColumnAutoWidth = False
        grdRegistro.BestFitColumns()
        grdCadastro.EndUpdate()
        pgpProgresso.Visible = False
    End Sub

    Private Sub frmRevisaoManutencaoVeiculos_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AtualizaDados()
        End If

        If e.KeyCode = Keys.F11 Then
            ' F11 switches between maximized and normal and does nothing while the form is
            ' minimized.
            If Me.WindowState = FormWindowState.Minimized Then
                Return
            Else
                If Me.WindowState <> FormWindowState.Maximized _
                Then
                    Me.WindowState = FormWindowState.Maximized
                Else
                    Me.WindowState = FormWindowState.Normal
                End If
            End If
        End If
    End Sub
End Class
