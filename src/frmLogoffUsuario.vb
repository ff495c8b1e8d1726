' Shows the users currently online in a grid and lets the operator end the sessions of the
' selected ones. Atualizar shows the progress panel, replaces the shared DataSet and starts the
' background worker. The worker's DoWork fills the DataSet from a stored procedure, and its
' completion calls CarregaGrid on the UI thread to bind and format the grid. The DataSet field and
' the hidden-column list are written by the worker and read by the UI, so a new load never starts
' while the worker is busy. After the first load, the user's grid layout is kept across refreshes.
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.XtraEditors

Public Class frmLogoffUsuario

    ''' <summary>
    ''' Filled on the worker thread and read by CarregaGrid after completion.
    ''' </summary>
    Private dsRegistro As System.Data.DataSet

    ''' <summary>
    ''' Rebuilt by every DoWork run; CarregaGrid applies it only when no saved layout is restored.
    ''' </summary>
    Dim lstCampoOcultar As List(Of Estrutura_Dados.CamposOcultar) = Nothing
    ''' <summary>
    ''' True until the first CarregaGrid, which has no earlier layout to save.
    ''' </summary>
    Dim blnPrimeiroCarregamento As Boolean = True

    Private Sub frmLogoffUsuario_Load(sender As Object, e As EventArgs) Handles Me.Load

        Call ControleAcesso(Text, strIPExterno, idUsuario)
        ' Active is shared, so DevExpress editor strings come from PTBR_Localizer process-wide,
        ' not only on this form.
        DevExpress.Utils.Localization.XtraLocalizer(Of DevExpress.XtraEditors.Controls.StringId).Active = New PTBR_Localizer

    End Sub

    Private Sub frmLogoffUsuario_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Call Atualizar()
    End Sub

    Private Sub frmLogoffUsuario_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        ' The Double quotient is rounded to Integer with round-half-even: a width of 500 and a
        ' panel of 151 give 174.5, placed at 174.
        pgpProgresso.Left = (pnlFundo2.Width - pgpProgresso.Width) / 2
        pgpProgresso.Top = (pnlFundo2.Height - pgpProgresso.Height) / 2
    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork

        Dim strSQL As String
        Dim lstPar As New List(Of Estrutura_Dados.ParametrosConsulta)
        Dim par As Estrutura_Dados.ParametrosConsulta

        strSQL = "Qry_Dalredex_Consulta_RetornaUsuariosOnline"

        par = New Estrutura_Dados.ParametrosConsulta
        par.Nome = "@idUsuario"
        par.Valor = idUsuario
        lstPar.Add(par)

        par = New Estrutura_Dados.ParametrosConsulta
        par.Nome = "@FlagRetornaTodos"
        par.Valor = "0"
        lstPar.Add(par)

        ' idUsuario stays in the data because cmdDerrubar reads it, but is hidden from view.
        lstCampoOcultar = New List(Of Estrutura_Dados.CamposOcultar)
        Dim ocu As Estrutura_Dados.CamposOcultar
        ocu.Nome = "idUsuario"
        lstCampoOcultar.Add(ocu)

        Using conn As New SqlConnection(strConexao)
            Using cmd As New SqlCommand(strSQL, conn)

                Using adp As New SqlDataAdapter

                    cmd.CommandType = CommandType.StoredProcedure

                    If lstPar IsNot Nothing Then

                        For Each p In lstPar

                            cmd.Parameters.Add(New SqlParameter(p.Nome, p.Valor))
                        Next
                    End If

                    adp.SelectCommand = cmd
                    ' Fill opens and closes the connection itself; the first result set becomes
                    ' table "Registro", which CarregaGrid reads as Tables(0).
                    adp.Fill(dsRegistro, "Registro")
                End Using
            End Using
        End Using

    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted

        ' If DoWork threw, the DataSet has no table, and CarregaGrid's handler shows its error
        ' message.
        Call CarregaGrid()
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click

        Atualizar()
    End Sub
    Private Sub cmdDerrubar_Click(sender As Object, e As EventArgs) Handles cmdDerrubar.Click

        ' Holds the row handles of the selected grid rows; an empty array leads to the warning
        ' below.
        Dim rows As Integer() = grdRegistro.GetSelectedRows
        Dim strLoginUsuario As String

        If rows.Count > 0 Then

            If MessageBox.Show("Deseja encerrar os acessos dos usuários selecionados?", "Encerrar Acessos de Usuários Online", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                For intLinhaAtual = 0 To rows.Count - 1

                    ' Reads the hidden idUsuario column, so the value sent is the user id,
                    ' whatever the variable name says.
                    strLoginUsuario = grdRegistro.GetRowCellValue(rows(intLinhaAtual), "idUsuario").ToString

                    ' One call per selected user; doubling quotes keeps the value inside a single
                    ' string literal. The grid is not reloaded afterwards.
                    DB.ExecutaSQL("Qry_Dalredex_Operacao_DerrubaUsuarioOnline '" & Replace(strLoginUsuario, "'", "''") & "'", Nothing)
                Next

                MessageBox.Show("Solicitação de encerramento enviada com sucesso!", "Encerrar Acessos de Usuários Online", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else

            MessageBox.Show("Não há usuários selecionados. Por favor verifique e tente novamente.", "Encerrar Acessos de Usuários Online", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click

        System.Diagnostics.Process.Start("https://www.fornecedor.example")
    End Sub


    Private Sub grdRegistro_EndGrouping(sender As Object, e As EventArgs)

        grdRegistro.BestFitColumns()
    End Sub

    Private Sub Atualizar()

        pgpProgresso.Left = (pnlFundo2.Width - pgpProgresso.Width) / 2
        pgpProgresso.Top = (pnlFundo2.Height - pgpProgresso.Height) / 2
        pgpProgresso.Visible = True
        ' DoEvents lets the progress panel paint before the load starts.
        Application.DoEvents()

        ' A refresh while loading only re-shows the panel; the running load hides it when done.
        If bgwGrid.IsBusy Then Exit Sub

        ' A fresh DataSet is created on each refresh that starts a load, and the worker fills
        ' whichever instance the field holds when it runs.
        If dsRegistro IsNot Nothing Then

            dsRegistro.Clear()
            dsRegistro.Dispose()
        End If

        dsRegistro = New System.Data.DataSet

        If bgwGrid.IsBusy = False Then

            bgwGrid.RunWorkerAsync()
        End If
    End Sub
    Private Sub CarregaGrid()

        Dim objLayout As MemoryStream
        Dim blnEmAtualizacao As Boolean = False

        Try

            objLayout = New MemoryStream

            ' On the first load the stream stays empty, so the hidden-column list is applied;
            ' later loads save the current layout and rewind it for restoring.
            If blnPrimeiroCarregamento = True Then

                blnPrimeiroCarregamento = False
            Else

                grdRegistro.SaveLayoutToStream(objLayout)
                objLayout.Seek(0, SeekOrigin.Begin)
            End If

            ' PopulateColumns rebuilds the columns from the new table, so the summary and date
            ' formats must be set again on every load.
            grdUsuarios.DataSource = dsRegistro.Tables(0)
            grdRegistro.PopulateColumns()

            grdRegistro.BeginUpdate()
            blnEmAtualizacao = True

            ' Counts rows under the first column, for example "Registros: 12" for 12 rows.
            Dim fmt As New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, grdRegistro.Columns(0).Name, "Registros: {0}")
            grdRegistro.Columns(0).Summary.Add(fmt)

            Dim objColuna As GridColumn
            For Each objColuna In grdRegistro.Columns

                If objColuna.ColumnType.FullName = "System.DateTime" Then

                    objColuna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    objColuna.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
                End If
            Next

            If objLayout IsNot Nothing AndAlso objLayout.Length > 0 Then

                ' Brings back the user's column order, visibility and filters.
                ' GuessAutoFilterRowValuesFromFilter then refills the auto filter row from the
                ' restored filter.
                grdRegistro.RestoreLayoutFromStream(objLayout)
                grdRegistro.GuessAutoFilterRowValuesFromFilter()
            Else

                If lstCampoOcultar IsNot Nothing Then

                    For Each camp In lstCampoOcultar

                        ' A VisibleIndex of -1 hides the column while keeping its data readable.
                        grdRegistro.Columns(camp.Nome).VisibleIndex = -1
                    Next
                End If
            End If

            grdRegistro.OptionsView.ColumnAutoWidth = False
            ' Widths are fitted to the content of at most the first 100 rows.
            grdRegistro.BestFitMaxRowCount = 100
            grdRegistro.BestFitColumns()

            grdRegistro.EndUpdate()
            blnEmAtualizacao = False

        Catch ex As Exception

            MessageBox.Show("Ocorreu um erro ao carregar o dados da consulta. Por favor verifique e tente novamente.", "Erro ao Carregar Dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

            ' Closes the update if an exception came between BeginUpdate and EndUpdate; the
            ' progress panel is hidden in every case.
            If blnEmAtualizacao Then grdRegistro.EndUpdate()
            pgpProgresso.Visible = False
        End Try
    End Sub
    Private Sub frmLogoffUsuario_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then

            Atualizar()
        End If

        ' F11 toggles between maximized and normal, and is ignored while the form is minimized.
        If e.KeyCode = Keys.F11 AndAlso Me.WindowState <> FormWindowState.Minimized Then

            If Me.WindowState <> FormWindowState.Maximized Then

                Me.WindowState = FormWindowState.Maximized
            Else

                Me.WindowState = FormWindowState.Normal
            End If
        End If
    End Sub
End Class
