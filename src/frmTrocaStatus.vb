''' <summary>
''' Lets the user change a vehicle's status, and PassaDados must be called before the form is shown.
''' Load uses the stored vehicle id to fill the status combo, and Shown preselects an entry from the
''' stored status text. Each status change shows or hides the closing-date picker and starts a
''' background fetch of that status's sub-statuses for the vehicle. The fetched rows fill the grid,
''' with the rows flagged by the database preselected. Sending validates the inputs, joins the
''' selected sub-status ids, runs one insert procedure and closes the form.
''' </summary>
Public Class frmTrocaStatus

#Region "Variaveis"

    ''' <summary>
    ''' Kept as text and converted with CLng wherever it is used, so the default "0" still gives
    ''' Load a valid id if PassaDados was never called.
    ''' </summary>
    Private strIdVeiculo As String = "0"
    Private strStatus As String = ""

#End Region

#Region "Carga Combo"

    Private Sub frmTrocaStatus_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ControleAcesso(Me.Text, strIPExterno, idUsuario)

        ' The default closing date is midnight seven days ahead, so opening the form at any hour
        ' on the 3rd shows the 10th at 00:00.
        dtEncerramento.DateTime = Now().AddDays(7).Date

        ' CLng throws on a non-numeric id, so a bad value from PassaDados fails here before any
        ' query runs.
        PreencheComboDevExpress(cmbStatus, "Qry_Dalredex_Operacao_TrocarStatus_RetornaStatus " + CLng(strIdVeiculo).ToString(), "Status", "idStatus", False, False)
    End Sub

    Private Sub frmTrocaStatus_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        Application.DoEvents()

        ' Maps the status text from PassaDados to a fixed combo id. Any other text, including the
        ' empty default, leaves the combo unset, so no sub-status load starts.
        Select Case strStatus
            Case "ESTÁVEL"
                cmbStatus.EditValue = 7
            Case "MANUTENÇÃO"
                cmbStatus.EditValue = 12
            Case "OCORRÊNCIA"
                cmbStatus.EditValue = 10
            Case "REVISÃO"
                cmbStatus.EditValue = 6
        End Select

    End Sub

    Public Sub PassaDados(ByVal idVeiculo As String, Optional ByVal Status As String = "")
        strIdVeiculo = idVeiculo
        strStatus = Status
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As System.EventArgs) Handles pnlLogo.Click
        System.Diagnostics.Process.Start("https://www.fabricante.example")
    End Sub

    Private Sub cmbStatus_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStatus.EditValueChanged

        ' Visibility follows the combo's display text, not its id, and a text not listed keeps the
        ' current visibility. ValidaDados checks the date only while the picker is visible.
        Select Case cmbStatus.Text
            Case "ESTÁVEL", "OCORRÊNCIA", "REVISÃO"
                lblDataEncerramento.Visible = False
                dtEncerramento.Visible = False

            Case "MANUTENÇÃO"
                lblDataEncerramento.Visible = True
                dtEncerramento.Visible = True

        End Select


        ' A status change made while a load is running is loaded when that load completes.
        If bgwSubstatus.IsBusy <> True Then
            bgwSubstatus.RunWorkerAsync(cmbStatus.EditValue)
        End If

    End Sub

    ''' <summary>
    ''' Shared by the worker, which replaces it on every run, and the completion handler, which
    ''' binds it. Runs start only when the worker is idle or from completion, so one run is active
    ''' at a time.
    ''' </summary>
    Dim dTable As dsOperRetornaSubStatus.Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatusDataTable

    Private Sub bgwSubstatus_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwSubstatus.DoWork
        dTable = New dsOperRetornaSubStatus.Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatusDataTable

        Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatusTableAdapter.Fill(dTable, e.Argument, strIdVeiculo)
        ' Returns the status id this load was for, so completion can tell whether the user picked
        ' another status meanwhile.
        e.Result = e.Argument

    End Sub

    Private Sub bgwSubstatus_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwSubstatus.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Ocorreu um erro ao carregar os SUB-STATUS. Por favor verifique e tente novamente.", "Erro ao Carregar Sub-Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Object.Equals(e.Result, cmbStatus.EditValue) Then
            CarregaGrid(dTable)
        Else
            bgwSubstatus.RunWorkerAsync(cmbStatus.EditValue)
        End If
    End Sub

#End Region

    Private Sub cmdEnviar_Click(sender As System.Object, e As System.EventArgs) Handles cmdEnviar.Click

        If ValidaDados() = True Then
            Try
                Dim StrSubStatus As String = ""
                ' The selected row handles become a semicolon-terminated id list, so ids 3 and 5
                ' give "3;5;".
                Dim selectedRows() As Integer = grdViewSubStatus.GetSelectedRows()
                For Each rowHandle As Integer In selectedRows
                    StrSubStatus += grdViewSubStatus.GetRowCellValue(rowHandle, "idSubStatus").ToString + ";"
                Next rowHandle

                ' The closing date is always sent, even while hidden, in invariant yyyyMMdd
                ' HH:mm:ss form. Single quotes in text values are doubled so they stay inside
                ' their SQL literals.
                ExecutaSQL("Ins_Dalredex_Operacao_TrocaStatus_TrocaStatusVeiculo " & CLng(strIdVeiculo).ToString() & ", " & idUsuario & ", '" & cmbStatus.EditValue.ToString.Replace("'", "''") & "', '" & dtEncerramento.DateTime.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', '" & StrSubStatus.Replace("'", "''") & "', '" & txtObservacao.Text.Replace("'", "''") & "'", Nothing)

                MessageBox.Show("Status do veículo alterado com sucesso!", "Alteração de Status", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Closes only after the insert returns. Any exception keeps the form open so the
                ' user can retry.
                Close()
            Catch ex As Exception
                MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Trocar Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub

    Private Sub cmdCancelar_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancelar.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after each completed load. Between BeginUpdate and EndUpdate the grid
    ''' redraws once.
    ''' </summary>
    Sub CarregaGrid(ByVal dTable As Object)

        With grdDadosSubStatus
            .BeginUpdate()

            .DataSource = dTable

            Dim SummaryItemIMEIS As New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, grdViewSubStatus.Columns(2).Name, "Registros: {0}")
            ' Clearing first keeps repeated loads from stacking count summaries on the third
            ' column.
            grdViewSubStatus.Columns(2).Summary.Clear()
            grdViewSubStatus.Columns(2).Summary.Add(SummaryItemIMEIS)

            ' Ajusta colunas dinâmicas
            For Each Coluna As DevExpress.XtraGrid.Columns.GridColumn In grdViewSubStatus.Columns
                If Coluna.ColumnType.FullName = "System.DateTime" Then
                    Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    Coluna.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
                End If

                ' Every column except ones named Editar or Excluir is made read-only.
                If Coluna.Name <> "Editar" AndAlso Coluna.Name <> "Excluir" Then
                    Coluna.OptionsColumn.AllowEdit = False
                End If
            Next

            ' Ajusta a seleção baseado no que veio do Banco
            For i As Integer = 0 To grdViewSubStatus.DataRowCount - 1
                ' Rows whose Marcado value is "1" are selected, so the sub-statuses stored for the
                ' vehicle appear already chosen.
                If grdViewSubStatus.GetRowCellValue(i, "Marcado").ToString = "1" Then
                    grdViewSubStatus.SelectRow(i)
                End If
            Next

            ' Ajusta colunas automaticamente
            grdViewSubStatus.OptionsView.ColumnAutoWidth = False
            ' Best fit samples at most 100 rows when sizing columns.
            grdViewSubStatus.BestFitMaxRowCount = 100
            grdViewSubStatus.BestFitColumns()

            .EndUpdate()
        End With

    End Sub

    Private Function ValidaDados() As Boolean
        ' Every check runs and shows its own message, and the result is False if any check fails,
        ' so one click can raise several messages.
        ValidaDados = True
        'Verifica data

        If dtEncerramento.Visible = True Then
            ' Compares against the current time, so a date of today earlier than now also fails.
            If dtEncerramento.DateTime < Now() Then
                MessageBox.Show("O campo DATA DE ENCERRAMENTO não pode possuir uma data menor que a data atual!", "Data Inválida", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ValidaDados = False
            End If
        End If

        'Verifica substatus
        If grdViewSubStatus.GetSelectedRows().Count = 0 Then
            MessageBox.Show("É necessário selecionar ao menos um SUB-STATUS!", "Sub-Status não Selecionado", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ValidaDados = False
        End If

        If txtObservacao.Text = "" Then
            MessageBox.Show("O Campo OBSERVAÇÃO não pode estar em branco!", "Campo em Branco", MessageBoxButtons.OK, MessageBoxIcon.Question)
            ValidaDados = False
        End If

    End Function
End Class
