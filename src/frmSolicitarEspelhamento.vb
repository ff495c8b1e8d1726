''' <summary>
''' Lists vehicles with their mirroring request state for a chosen risk manager or association, and
''' lets the user request mirroring for selected vehicles or undo a vehicle's existing request.
''' Shown fills the type and status combos, and changing the type refills the manager/association
''' combo. Every refresh goes through AtualizaDados, which shows the progress panel and starts
''' bgwGrid. The worker fills the shared dTable off the UI thread, and RunWorkerCompleted hands it
''' to CarregaGrid, which binds and formats the grid and hides the panel. Request and cancel actions
''' run stored procedures through DB.ExecutaSQL and then refresh; the grid can also be printed or
''' exported through GeraImpressao.
''' </summary>
Public Class frmSolicitarEspelhamento
    ''' <summary>
    ''' Set to True in Load, which runs before Shown, and passed as the positioning flag to each
    ''' PreencheComboDevExpress call.
    ''' </summary>
    Dim blnPosicionaPrimeiroRegistro As Boolean = False
    ''' <summary>
    ''' Written by bgwGrid_DoWork on the worker thread and read by bgwGrid_RunWorkerCompleted on the
    ''' UI thread; a new instance is created on every load.
    ''' </summary>
    Dim dTable As dsOperRetornaVeiculoGR.Qry_Dalredex_Operacao_RetornaVeiculoGRDataTable

    Private Sub frmSolicitarEspelhamento_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The access check runs first, with the form title, external IP and user id, before any
        ' combo or grid is filled.
        Call Main.ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)
        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer
        blnPosicionaPrimeiroRegistro = True

    End Sub

    Private Sub frmSolicitarEspelhamento_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' cmbStatus must be filled before AtualizaDados, because the worker passes
        ' cmbStatus.EditValue to the query.
        Call PreencheComboDevExpress(cmbTipo, "Qry_Dalredex_Operacao_Geral_RetornaTipoGR", "Tipo", "Indice", blnPosicionaPrimeiroRegistro, False)
        Call PreencheComboDevExpress(cmbStatus, "Qry_Dalredex_Operacao_Geral_RetornaTipoSolicitacaoEspelhamento", "Tipo", "Indice", blnPosicionaPrimeiroRegistro, False)
        Call AtualizaDados()

    End Sub
    Private Sub frmSolicitarEspelhamento_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Centers the progress panel over the grid. For example, grid width 801 and panel width
        ' 200 give 300.5, which CInt rounds to even, so Left becomes 300.
        pgpProgresso.Left = CInt((grdCadastro.Width - pgpProgresso.Width) / 2)
        pgpProgresso.Top = CInt((grdCadastro.Height - pgpProgresso.Height) / 2)

    End Sub

    Private Sub frmSolicitarEspelhamento_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Finalize()
    End Sub

    Private Sub pnlLogo_Click(sender As System.Object, e As System.EventArgs) Handles pnlLogo.Click
        System.Diagnostics.Process.Start("https://www.fornecedoraexemplo.example")
    End Sub

    Private Sub cmbTipo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbTipo.EditValueChanged
        ' The selected type value is appended to the command text as the procedure argument, so
        ' cmbTipo must hold a value when this fires.
        Call PreencheComboDevExpress(cmbGR_Associacao, "Qry_Dalredex_Operacao_RetornaGR " & cmbTipo.EditValue.ToString, "Fantasia", "idGerenciadoraRisco", blnPosicionaPrimeiroRegistro, False)

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        ' An empty Status on the focused row means the vehicle has no mirroring request. A DBNull
        ' cell also converts to "", so such rows stop here too.
        If Convert.ToString(grdRegistro.GetFocusedRowCellValue("Status")) = "" Then
            MessageBox.Show("Não existem solicitações de espelhamento para o veiculo: '" + Convert.ToString(grdRegistro.GetFocusedRowCellValue("Placa")) + "'", "Sem Solicitação de Espelhamento", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try

            Dim idVeiculoGerenciadoraRiscoSeguradora As Long

            ' Implicit conversion of the cell object to Long; a value that cannot convert throws
            ' and ends in the Catch below.
            idVeiculoGerenciadoraRiscoSeguradora = grdRegistro.GetFocusedRowCellValue("idVeiculoGerenciadoraRiscoSeguradora")

            ' Arguments are the record id, the user id, two zeros and the user id again, joined
            ' into the command text. The grid reloads only if the call succeeds.
            Call DB.ExecutaSQL("Upd_Dalredex_Operacao_DesfazEspelhamentoVeiculoGR " & idVeiculoGerenciadoraRiscoSeguradora & "," & Main.idUsuario & "," & 0 & "," & 0 & "," & Main.idUsuario, Nothing)
            Call AtualizaDados()

        Catch ex As Exception
            MessageBox.Show("Erro ao Cancelar o Espelhamento.")
        End Try

    End Sub

    Private Sub btnEspelhar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEspelhar.Click

        ' A manager or association must be chosen, because its id is the first argument of every
        ' insert below.
        If cmbGR_Associacao.EditValue Is Nothing Then
            MessageBox.Show("Por favor, selecione uma Gerenciadora de Risco ou Associação", "Selecionar Gerenciadora de Risco/Associação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub

        End If

        Try

            If grdRegistro.SelectedRowsCount = 0 Then
                MessageBox.Show("Por favor, selecione um ou mais veículos para solicitar o espelhamento", "Selecionar Veículos", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If

            ' Button2 (No) is the default, so pressing Enter does not confirm the request.
            If MessageBox.Show("Deseja realmente espelhar o(s) veiculo(s) selecionado(s)?", "Espelhar Veículos", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Dim idVeiculo As Long

                For i As Integer = 0 To grdRegistro.SelectedRowsCount - 1
                    ' GetSelectedRows returns row handles; negative handles are group rows, which
                    ' have no data row and are skipped.
                    If grdRegistro.GetSelectedRows(i) >= 0 Then

                        idVeiculo = CType(grdRegistro.GetDataRow(grdRegistro.GetSelectedRows(i))("idVeiculo"), Long)

                        ' Runs one insert per vehicle. If one fails, the Catch ends the loop:
                        ' earlier inserts stay in place and the grid is not refreshed.
                        Call DB.ExecutaSQL("Ins_Dalredex_Operacao_VeiculosEspelhamentoCliente " & Convert.ToInt64(cmbGR_Associacao.EditValue) & ",NULL," & idVeiculo & "," & Main.idUsuario & "," & 1 & ",NULL,NULL,'NULL','NULL','NULL','NULL','NULL','NULL','NULL'," & 0 & "," & Main.idUsuario & "," & 0, Nothing)

                    End If
                Next

                ' Refreshes once, after all inserts are done.
                Call AtualizaDados()
            End If

        Catch ex As Exception
            MessageBox.Show("Erro ao cancelar o espelhamento.")
        End Try

    End Sub

    Private Sub cmdAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtualizar.Click
        Call AtualizaDados()

    End Sub
    Private Sub cmbCliente_TextChanged(sender As Object, e As EventArgs)
        Call AtualizaDados()

    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork

        ' Reads the UI combo from the worker thread. A Nothing EditValue converts to 0, which is
        ' passed to the query as is.
        Dim idGerenciadoraRisco As Long = cmbGR_Associacao.EditValue

        If idGerenciadoraRisco = 0 Then
            idGerenciadoraRisco = 0
        Else
            idGerenciadoraRisco = cmbGR_Associacao.EditValue

        End If

        ' A fresh table on each run, so the table already bound to the grid is not changed while
        ' it is on screen.
        dTable = New dsOperRetornaVeiculoGR.Qry_Dalredex_Operacao_RetornaVeiculoGRDataTable
        ' Fill arguments are the user id, the manager/association id and the selected status
        ' value.
        Qry_Dalredex_Operacao_RetornaVeiculoGRTableAdapter1.Fill(dTable, Main.idUsuario, idGerenciadoraRisco, cmbStatus.EditValue)

    End Sub
    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted

        ' ------------------------------------------------------------------------
        ' Carrega dados para o gridControl1
        ' ------------------------------------------------------------------------
        '
        If e.Error IsNot Nothing Then
            ' On error the panel is hidden and the grid keeps its previous data; the partly filled
            ' dTable is not bound.
            pgpProgresso.Visible = False
            MessageBox.Show("Erro ao carregar os dados.")
            Exit Sub
        End If
        ' Runs on the UI thread, so binding the grid here stays on the control's own thread.
        Call CarregaGrid(dTable)

    End Sub

    Private Sub AtualizaDados()

        ' ------------------------------------------------------------------------
        ' Exibindo o controle de progresso
        ' ------------------------------------------------------------------------
        '

        pgpProgresso.Left = CInt((grdCadastro.Width - pgpProgresso.Width) / 2)
        pgpProgresso.Top = CInt((grdCadastro.Height - pgpProgresso.Height) / 2)
        pgpProgresso.Visible = True
        ' DoEvents lets the panel paint before the worker starts.
        System.Windows.Forms.Application.DoEvents()
        '
        ' ------------------------------------------------------------------------
        ' Inicia o processamento assincrono dos dados que vão encher o grid
        ' ------------------------------------------------------------------------
        '
        If Not bgwGrid.IsBusy Then
            ' If a load is already running, this request is dropped. The panel then stays up until
            ' that run completes, and the data reflects the filters it read when it started.
            bgwGrid.RunWorkerAsync()
        End If

    End Sub

    Private Sub CarregaGrid(ByVal dTable As Object)

        grdCadastro.BeginUpdate()
        grdCadastro.DataSource = dTable
        ' Adds a count summary on the first column, for example "Registros: 12". The list is
        ' cleared first so repeated refreshes do not stack summaries.
        Dim SummaryItem As New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, grdRegistro.Columns(0).Name, "Registros: {0}")
        grdRegistro.Columns(0).Summary.Clear()
        grdRegistro.Columns(0).Summary.Add(SummaryItem)

        For Each campo As DevExpress.XtraGrid.Columns.GridColumn In grdRegistro.Columns
            If (campo.ColumnType.FullName = "System.DateTime") Then
                campo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                campo.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If

            ' Every column becomes read-only except one whose field name is colCancelar.
            If campo.FieldName <> "colCancelar" Then
                campo.OptionsColumn.AllowEdit = False
            End If
        Next

        ' Auto width is turned off so the widths from BestFitColumns are kept and the grid can
        ' scroll sideways. Best fit measures at most 100 rows.
        grdRegistro.OptionsView.ColumnAutoWidth = False
        grdRegistro.BestFitMaxRowCount = 100
        grdRegistro.BestFitColumns()
        grdCadastro.EndUpdate()
        ' ------------------------------------------------------------------------
        ' Esconde o controle de progresso
        ' ------------------------------------------------------------------------
        '
        pgpProgresso.Visible = False

    End Sub

    Private Sub cmdImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImprimir.Click
        ' Prints only when there are rows and the grid reports that printing is available.
        If grdRegistro.RowCount > 0 AndAlso grdCadastro.IsPrintingAvailable = True Then

            ' Mode 0 prints and needs no file name; the export handlers below pass 1 for CSV, 2
            ' for Excel and 3 for PDF.
            Call GeraImpressao(grdCadastro, Me.Text, 0, "")

        Else
            MessageBox.Show("Não há registros a serem impressos. Por favor verifique e tente novamente.", "Impressão de Registros", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If
    End Sub

    Private Sub cmdExportaCSV_Click(sender As Object, e As EventArgs) Handles cmdExportaCSV.Click
        If grdRegistro.RowCount > 0 Then

            Dim arquivo As String

            ' FileName is reset first, so a cancelled dialog leaves it empty and the export below
            ' is skipped; the dialog result itself is not checked.
            sfdArquivo.FileName = ""
            sfdArquivo.Filter = "Texto CSV (*.csv)|*.csv"
            sfdArquivo.DefaultExt = "csv"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

            sfdArquivo.ShowDialog()
            arquivo = sfdArquivo.FileName

            If arquivo <> "" Then
                Call GeraImpressao(grdCadastro, Me.Text, 1, arquivo)

            End If
        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If
    End Sub

    Private Sub cmdExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportaExcel.Click
        If grdRegistro.RowCount > 0 Then

            Dim arquivo As String

            sfdArquivo.FileName = ""
            ' The Excel export follows the same rule: an empty file name after the dialog means no
            ' export.
            sfdArquivo.Filter = "Pasta de Trabalho do Excel (*.xlsx)|*.xlsx"
            sfdArquivo.DefaultExt = "xlsx"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

            sfdArquivo.ShowDialog()
            arquivo = sfdArquivo.FileName

            If arquivo <> "" Then
                Call GeraImpressao(grdCadastro, Me.Text, 2, arquivo)

            End If
        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If

    End Sub

    Private Sub cmdExportaPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportaPDF.Click
        If grdRegistro.RowCount > 0 Then

            Dim arquivo As String

            sfdArquivo.FileName = ""
            ' The PDF export follows the same rule: an empty file name after the dialog means no
            ' export.
            sfdArquivo.Filter = "Arquivo PDF (*.pdf)|*.pdf"
            sfdArquivo.DefaultExt = "pdf"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

            sfdArquivo.ShowDialog()
            arquivo = sfdArquivo.FileName

            If arquivo <> "" Then
                Call GeraImpressao(grdCadastro, Me.Text, 3, arquivo)

            End If

        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If
    End Sub

    Private Sub frmSolicitarEspelhamento_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 runs the same refresh as cmdAtualizar.
        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If

        If e.KeyCode = Keys.F11 Then
            ' F11 switches between maximized and normal, and does nothing while the form is
            ' minimized.
            If Me.WindowState <> FormWindowState.Minimized Then
                If Me.WindowState <> FormWindowState.Maximized Then
                    Me.WindowState = FormWindowState.Maximized
                Else
                    Me.WindowState = FormWindowState.Normal
                End If
            End If
        End If
    End Sub
End Class
