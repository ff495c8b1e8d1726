' Lets the user link a vehicle to a driver, cancel existing links, and list, print or export those
' links in a DevExpress grid. Load resolves the client id and localizes editors. Shown then fills
' both combos and calls CarregaGrid. Save and cancel run a stored procedure through ExecutaSQL and
' then call CarregaGrid again, so the grid always reflects the last change. Print and export pass
' the grid to GeraImpressao with a mode argument: 0 for print, 1 for CSV, 2 for Excel and 3 for
' PDF.
Imports DevExpress.XtraGrid.Columns

Public Class frmAssociarMotoristaVeiculo

    ''' <summary>
    ''' Set to True on Load and passed unchanged to both combo fills in Shown.
    ''' </summary>
    Private blnPosicionaPrimeiroRegistro As Boolean = False
    ''' <summary>
    ''' Kept as text so it can be concatenated into the combo queries and converted with CLng for
    ''' CarregaGrid.
    ''' </summary>
    Private strIdCliente As String = ""

    Private Sub frmAssociarMotoristaVeiculo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ControleAcesso(Me.Text, strIPExterno, idUsuario)

        ' Localizer.Active is a static setting, so the Portuguese localizer applies to every
        ' DevExpress editor in the process, not only this form.
        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer()

        Me.blnPosicionaPrimeiroRegistro = True
        ' IIf evaluates both branches and returns Object, hence the ToString. A blank client id
        ' such as "  " becomes "0", so the later CLng calls get a number instead of failing on an
        ' empty string.
        Me.strIdCliente = IIf(idCliente.Trim = "", "0", idCliente).ToString()
    End Sub

    Private Sub frmAssociarMotoristaVeiculo_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Each query sends the organization id and the client id as two comma-separated arguments,
        ' for example organization 5 with client "0" gives "… 5,0". The combos show Placa and Nome
        ' but hold idVeiculo and idMotorista as their EditValue, which btnSalvar_Click converts
        ' with CLng.
        PreencheComboDevExpress(Me.cmbVeiculo, "Qry_Dalredex_Operacao_VinculaMotorista_RetornaVeiculos " & idOrganizacao & "," & Me.strIdCliente, "Placa", "idVeiculo", Me.blnPosicionaPrimeiroRegistro, False)
        PreencheComboDevExpress(Me.cmbMotoristas, "Qry_Dalredex_Operacao_VinculaMotorista_RetornaMotorista " & idOrganizacao & "," & Me.strIdCliente, "Nome", "idMotorista", Me.blnPosicionaPrimeiroRegistro, False)
        CarregaGrid(CLng(idOrganizacao), CLng(Me.strIdCliente))
    End Sub

    Private Sub frmAssociarMotoristaVeiculo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Finalize()
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        System.Diagnostics.Process.Start("https://www.fornecedor.example")
    End Sub

    Private Sub grdCadastro_Resize(sender As Object, e As EventArgs) Handles grdCadastro.Resize
        ' The progress panel is centred over the grid. For example, a grid 800 wide and a panel
        ' 200 wide give Left = 300.
        Me.pgpProgresso.Left = CInt((Me.grdCadastro.Width - Me.pgpProgresso.Width) / 2)
        Me.pgpProgresso.Top = CInt((Me.grdCadastro.Height - Me.pgpProgresso.Height) / 2)
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        ' EditValue is Nothing while no item is chosen, so both selections are checked before the
        ' user is asked to confirm.
        If Me.cmbVeiculo.EditValue Is Nothing Then
            MessageBox.Show("Por favor, selecione um Veiculo", "Selecionar Veiculo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Me.cmbMotoristas.EditValue Is Nothing Then
            MessageBox.Show("Por favor, selecione um Motorista", "Selecionar Motorista", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter does not
            ' create the link.
            If MessageBox.Show("Deseja realmente associar o veículo ao motorista?", "Espelhar Veículos", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Try
                    ' The procedure receives the vehicle id first and the driver id second.
                    Dim strSQL As String = "Qry_Dalredex_Operacao_AssociaVeiculoMotorista " & CLng(Me.cmbVeiculo.EditValue) & "," & CLng(Me.cmbMotoristas.EditValue)
                    ExecutaSQL(strSQL, Nothing)
                    ' The grid reloads only after the procedure succeeds. If ExecutaSQL throws,
                    ' the generic message appears and the grid keeps its previous rows.
                    CarregaGrid(CLng(idOrganizacao), CLng(Me.strIdCliente))
                Catch ex As Exception
                    MessageBox.Show("Erro ao incluir associação entre veículo e motorista.")
                End Try
            End If
        End If
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        CarregaGrid(CLng(idOrganizacao), CLng(Me.strIdCliente))
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' With no focused row, as in an empty grid, the value is Nothing and the handler stops
        ' before building the prompt.
        If Me.grdRegistro.GetFocusedRowCellValue("idMotoristaVeiculo") Is Nothing Then Exit Sub
        If MessageBox.Show("Deseja cancelar a associação do veículo: '" & Me.grdRegistro.GetFocusedRowCellValue("Veículo").ToString & "', com o motorista: '" & Me.grdRegistro.GetFocusedRowCellValue("Motorista").ToString & "' ", "Cancelar Associação", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Dim idMotoristaVeiculo As Long
            Try
                ' The id is read inside the Try, so a failed conversion is reported with the same
                ' error message as a failed procedure call.
                idMotoristaVeiculo = CLng(Me.grdRegistro.GetFocusedRowCellValue("idMotoristaVeiculo"))

                ExecutaSQL("Qry_Dalredex_Operacao_CancelaAssociacaoVeiculoMotorista " & idMotoristaVeiculo, Nothing)
                CarregaGrid(CLng(idOrganizacao), CLng(Me.strIdCliente))
            Catch ex As Exception
                MessageBox.Show("Erro ao Cancelar a Associação.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each call builds a new typed table, fills it through the table adapter for the given
    ''' organization and client, and rebinds the grid. DoEvents lets the progress panel paint before
    ''' Fill blocks the UI thread.
    ''' </summary>
    Private Sub CarregaGrid(ByVal idOrganizacao As Long, ByVal idCliente As Long)
        ' Carrega grid com dados
        Dim dtRegistros As dsOperVincularVeiculoMororista.Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculosDataTable
        Dim strTitulo As String = "Registros: {0}"
        Dim strFormato As String = "dd/MM/yyyy HH:mm:ss"
        If idOrganizacao = 0 Then idOrganizacao = 0

        Me.pgpProgresso.Visible = True
        Application.DoEvents()
        ' BeginUpdate is paired with EndUpdate in the Finally block, so the grid is unlocked and
        ' the panel hidden even when Fill throws. The exception still reaches the caller, where
        ' btnSalvar_Click and btnCancelar_Click catch it.
        Me.grdCadastro.BeginUpdate()
        Try

            dtRegistros = New dsOperVincularVeiculoMororista.Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculosDataTable
            Me.Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculosTableAdapter.Fill(dtRegistros, idOrganizacao, idCliente)
            Me.grdCadastro.DataSource = dtRegistros

            ' Adds a Count summary on the first column, so 12 rows display "Registros: 12".
            Dim summaryItem As New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, Me.grdRegistro.Columns(0).Name, strTitulo)
            ' The summary list is cleared first so that repeated reloads do not stack duplicate
            ' count summaries.
            Me.grdRegistro.Columns(0).Summary.Clear()
            Me.grdRegistro.Columns(0).Summary.Add(summaryItem)

            For Each objColuna As GridColumn In Me.grdRegistro.Columns
                ' DateTime columns are shown as day/month/year with a 24-hour time including
                ' seconds.
                If objColuna.ColumnType.FullName = "System.DateTime" Then
                    objColuna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    objColuna.DisplayFormat.FormatString = strFormato
                End If

                ' Every column except the colCancelar field is made read-only.
                If objColuna.FieldName <> "colCancelar" Then
                    objColuna.OptionsColumn.AllowEdit = False
                End If
            Next

            Me.grdRegistro.OptionsView.ColumnAutoWidth = True
            ' BestFitColumns runs after the data and formats are applied, so widths follow the
            ' current contents.
            Me.grdRegistro.BestFitColumns()

        Finally
            Me.grdCadastro.EndUpdate()
            Me.pgpProgresso.Visible = False
        End Try
    End Sub

    Private Sub cmdImprimir_Click(sender As Object, e As EventArgs) Handles cmdImprimir.Click
        ' Printing needs at least one row and printing support from the grid. It uses mode 0 with
        ' no file name.
        If Me.grdRegistro.RowCount > 0 AndAlso Me.grdCadastro.IsPrintingAvailable = True Then
            GeraImpressao(Me.grdCadastro, Me.Text, 0, "")
        Else
            MessageBox.Show("Não há registros a serem impressos. Por favor verifique e tente novamente.", "Impressão de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub cmdExportaCSV_Click(sender As Object, e As EventArgs) Handles cmdExportaCSV.Click
        If Me.grdRegistro.RowCount > 0 Then
            Dim strArquivo As String
            ' FileName is cleared before the dialog opens, so cancelling leaves it empty. The
            ' empty check below relies on this, since the ShowDialog result is not inspected.
            sfdArquivo.FileName = ""
            sfdArquivo.Filter = "Texto CSV (*.csv)|*.csv"
            sfdArquivo.DefaultExt = "csv"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            sfdArquivo.ShowDialog()
            strArquivo = sfdArquivo.FileName

            If strArquivo <> "" Then
                ' Mode 1 with the chosen path produces the CSV export.
                GeraImpressao(Me.grdCadastro, Me.Text, 1, strArquivo)
            End If
        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub cmdExportaExcel_Click(sender As Object, e As EventArgs) Handles cmdExportaExcel.Click
        If Me.grdRegistro.RowCount > 0 Then
            Dim strArquivo As String
            ' Same dialog pattern as the CSV export, with an xlsx filter.
            sfdArquivo.FileName = ""
            sfdArquivo.Filter = "Pasta de Trabalho do Excel (*.xlsx)|*.xlsx"
            sfdArquivo.DefaultExt = "xlsx"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            sfdArquivo.ShowDialog()
            strArquivo = sfdArquivo.FileName

            If strArquivo <> "" Then
                ' Mode 2 with the chosen path produces the Excel export.
                GeraImpressao(Me.grdCadastro, Me.Text, 2, strArquivo)
            End If
        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub cmdExportaPDF_Click(sender As Object, e As EventArgs) Handles cmdExportaPDF.Click
        If Me.grdRegistro.RowCount > 0 Then
            Dim strArquivo As String
            ' Same dialog pattern as the CSV export, with a pdf filter.
            sfdArquivo.FileName = ""
            sfdArquivo.Filter = "Arquivo PDF (*.pdf)|*.pdf"
            sfdArquivo.DefaultExt = "pdf"
            sfdArquivo.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            sfdArquivo.ShowDialog()
            strArquivo = sfdArquivo.FileName

            If strArquivo <> "" Then
                ' Mode 3 with the chosen path produces the PDF export.
                GeraImpressao(Me.grdCadastro, Me.Text, 3, strArquivo)
            End If
        Else
            MessageBox.Show("Não há registros a serem exportados. Por favor verifique e tente novamente.", "Exportação de Registros", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub frmAssociarMotoristaVeiculo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 reloads the grid with the same organization and client as the other reloads.
        If e.KeyCode = Keys.F5 Then
            Me.CarregaGrid(CLng(idOrganizacao), CLng(Me.strIdCliente))
        End If

        ' F11 toggles between maximized and normal and is ignored while the form is minimized.
        If e.KeyCode = Keys.F11 AndAlso Me.WindowState <> FormWindowState.Minimized Then
            If Me.WindowState <> FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Maximized
            Else
                Me.WindowState = FormWindowState.Normal
            End If
        End If
    End Sub
End Class
