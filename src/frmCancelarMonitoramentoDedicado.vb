' Lists vehicles under dedicated monitoring in a DevExpress grid and lets the user cancel
' monitoring for the selected rows. Loading runs on a background worker that fills the form-level
' table, and the completion handler binds it to the grid on the UI thread. Every refresh path
' (Shown, the refresh button, F5 and the end of a cancel) goes through Atualizar. Cancelling sends
' one batch of stored-procedure calls, reports the outcome and reloads, while a progress panel
' centred on the grid covers the work.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Public Class frmCancelarMonitoramentoDedicado

    ''' <summary>
    ''' Written by the DoWork handler and read by the completion handler, which is the handoff
    ''' between the worker thread and the UI thread; each load replaces it with a new instance.
    ''' </summary>
    Private dTable As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable

#Region "Formulário"

    Private Sub frmCancelarMonitoramentoDedicado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Grava Log
        Main.ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)

        'Localização dos DataGrid em Português
        Localizer.Active = New PTBR_Localizer
    End Sub

    Private Sub frmCancelarMonitoramentoDedicado_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        'Grid
        Atualizar()
    End Sub

    Private Sub frmCancelarMonitoramentoDedicado_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Centres the panel using the grid's size, e.g. a grid 800 wide and a panel 200 wide give
        ' Left = 300.
        pgpProgresso.Left = CInt((grdCadastro.Width - pgpProgresso.Width) / 2)
        pgpProgresso.Top = CInt((grdCadastro.Height - pgpProgresso.Height) / 2)
    End Sub

#End Region

#Region "Background Worker"

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Atualizar()
    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        Dim idOrganizacaoBd As Long

        ' Internal users pass 0 as the organization, while other users are limited to their own
        ' organization.
        If FlagUsuarioInterno = True Then
            idOrganizacaoBd = 0
        Else
            idOrganizacaoBd = CLng(idOrganizacao)
        End If

        dTable = New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable
        ' Runs on the worker thread, so any exception from the fill is reported through e.Error in
        ' the completion handler instead of being thrown here.
        Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridTableAdapter.Fill(dTable, idOrganizacaoBd, CLng(idUsuario), 0)
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On error the grid keeps its previous data, and the panel must be hidden here because
        ' CarregaGrid, which normally hides it, is skipped.
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Ocorreu um erro ao carregar os registros." & vbCrLf & vbCrLf & "Erro: " & e.Error.Message, "Monitoramento Dedicado", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        CarregaGrid(dTable)
    End Sub

#End Region

#Region "Procedimentos"

    Private Sub Atualizar()
        pgpProgresso.Visible = True
        ' DoEvents lets the panel paint before the load starts; if a load is already running, the
        ' call only shows the panel and the running load hides it.
        Application.DoEvents()
        If bgwGrid.IsBusy <> True Then bgwGrid.RunWorkerAsync()
    End Sub

    Private Sub CarregaGrid(ByVal dTable As Object)
        With Me
            grdCadastro.BeginUpdate()

            grdCadastro.DataSource = dTable

            ' The summary is cleared before being added so repeated refreshes do not stack several
            ' "Registros" counts on the first column.
            Dim SumCountName As New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, grdRegistro.Columns(0).Name, "Registros: {0}")
            grdRegistro.Columns(0).Summary.Clear()
            grdRegistro.Columns(0).Summary.Add(SumCountName)

            For Each dr As DevExpress.XtraGrid.Columns.GridColumn In grdRegistro.Columns
                ' Matches on the type name so every DateTime column shows day-first with seconds,
                ' and all columns become read-only.
                If dr.ColumnType.FullName = "System.DateTime" Then
                    dr.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    dr.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
                End If
                dr.OptionsColumn.AllowEdit = False
            Next

            ' Auto width is turned off so the best-fit widths are kept, and best fit measures only
            ' the first 100 rows.
            Me.grdRegistro.OptionsView.ColumnAutoWidth = False
            Me.grdRegistro.BestFitMaxRowCount = 100
            Me.grdRegistro.BestFitColumns()

            grdCadastro.EndUpdate()

            pgpProgresso.Visible = False
        End With
    End Sub

#End Region

#Region "Cancelar"

    Private Sub cmdEmbarcar_Click(sender As Object, e As EventArgs) Handles cmdEmbarcar.Click
        Dim idVeiculoMonitoramentoDedicado As String
        Dim idVeiculo As String
        Dim myRows As Integer()
        Dim sbComando As New System.Text.StringBuilder
        Dim sbRetorno As String = ""

        myRows = grdRegistro.GetSelectedRows

        If myRows.Count > 0 Then
            If MessageBox.Show("Deseja cancelar o monitoramento dedicado dos veículos selecionados?", "Monitoramento Dedicado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub

            pgpProgresso.Visible = True
            Application.DoEvents()

            ' Builds one EXEC per selected row, separated by vbCr, so two selected rows produce
            ' two EXEC lines sent in a single ExecutaSQL call.
            For i As Integer = 0 To myRows.Count - 1
                idVeiculoMonitoramentoDedicado = grdRegistro.GetRowCellValue(myRows(i), "idVeiculoMonitoramentoDedicado").ToString
                idVeiculo = grdRegistro.GetRowCellValue(myRows(i), "idVeiculo").ToString

                sbComando.Append("EXEC Upd_Dalredex_Cadastro_MonitoramentoDedicado_ApagaRegistro " & idVeiculoMonitoramentoDedicado & ", " & idVeiculo & ", " & idUsuario & vbCr)
            Next

            If sbComando.Length > 0 Then
                Try
                    ExecutaSQL(sbComando.ToString, Nothing)
                    sbRetorno = sbRetorno & "Monitoramento dedicado cancelado para os veículos selecionados."
                Catch exSQL As Exception
                    ' The failure text includes the message and stack trace, and it is still shown
                    ' with the Information icon before the grid reloads.
                    sbRetorno = "Ocorreu um erro ao cancelar o monitoramento dedicado." & vbCrLf & vbCrLf & "Erro: " & exSQL.Message & "Em: " & exSQL.StackTrace
                End Try
            End If

            pgpProgresso.Visible = False
            Application.DoEvents()

            MessageBox.Show(sbRetorno, "Monitoramento Dedicado", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Atualizar()
        Else
            MessageBox.Show("Não há veículos selecionados. Por favor verifique e tente novamente.", "Cancelar Monitoramento Dedicado", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

#End Region

    Private Sub frmCancelarMonitoramentoDedicado_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        'Tecla F5 -> Atualizar Consulta
        If e.KeyCode = Keys.F5 Then
            Atualizar()
        End If

        'Tecla F11 -> Maximizar / Restaurar
        If e.KeyCode = Keys.F11 Then
            ' F11 toggles between maximized and normal, and it is ignored while the form is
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
