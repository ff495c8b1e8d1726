' A form that loads vehicles for a chosen driver list into a grid and sends that list's keys to
' the equipment of the vehicles the user selects. Picking a list, clicking refresh or pressing F5
' goes through Atualizar, which runs bgwGrid. The worker fills the shared dTable, and the
' completion handler either starts a queued rerun or passes dTable to CarregaGrid. Embarcar builds
' one semicolon-separated key list with CarregaInfoMotoristas, then sends a clear command and a
' send command to each selected vehicle for each checked option.
Imports DevExpress.XtraSplashScreen
Imports System.Threading
Imports Dalredex.command_manager
Imports DevExpress.Utils

Public Class frmEmbarcarListaMotorista

    Private Sub frmEmbarcarListaMotorista_Load(sender As Object, e As EventArgs) Handles Me.Load
        ControleAcesso(Me.Text, Main.strIPExterno, idUsuario)

        ' Localizer.Active is a static setting, so the localizer applies to every DevExpress
        ' editor in the application, not just this form.
        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer

    End Sub

    Private Sub frmEmbarcarListaMotorista_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim strOrganizacao As String
        ' Internal users pass "0" as the organization, and others pass their own organization id.
        ' The value is appended to the query text.
        If FlagUsuarioInterno = True Then
            strOrganizacao = "0"
        Else
            strOrganizacao = Main.idOrganizacao
        End If

        Call PreencheComboDevExpress(cmbListaMotorista, "Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaListas " & strOrganizacao, "Nome", "idSistema", True, False)

    End Sub

    Private Sub frmEmbarcarListaMotorista_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Centers the progress panel over the grid. For example, a grid 800 wide and a panel 200
        ' wide give Left = 300. The Double result of "/" is rounded when it is assigned to the
        ' Integer property.
        Me.pgpProgresso.Left = (Me.grdCadastro.Width - Me.pgpProgresso.Width) / 2
        Me.pgpProgresso.Top = (Me.grdCadastro.Height - Me.pgpProgresso.Height) / 2
    End Sub

    Private Sub cmbListaMotorista_EditValueChanged(sender As Object, e As EventArgs) Handles cmbListaMotorista.EditValueChanged
        Call Atualizar()
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        Call Atualizar()
    End Sub

    'intervenção do processamento em memória
    Dim dTable As Dalredex.dsOprEmbarcaListaMotoristaRetornaVeic.Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculosDataTable
    ''' <summary>
    ''' Set by Atualizar when a reload is requested while the worker is busy, and cleared by
    ''' RunWorkerCompleted when it starts the rerun. Several requests during one run collapse into a
    ''' single rerun.
    ''' </summary>
    Dim blnAtualizarPendente As Boolean

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        ' A new table on each run means a reload never appends to rows already bound to the grid.
        dTable = New Dalredex.dsOprEmbarcaListaMotoristaRetornaVeic.Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculosDataTable
        ' If no list is selected, e.Argument is Nothing and CType turns it into 0.
        Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculosTableAdapter.Fill(dTable, New Nullable(Of Long)(CType(e.Argument, Long)), New Nullable(Of Long)(CType(idUsuario, Long)))

    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' The finished result is discarded and the load restarts with the combo's current value,
        ' so the grid shows the latest selection. Any error from the discarded run is ignored, and
        ' the progress panel stays visible.
        If blnAtualizarPendente Then
            blnAtualizarPendente = False
            Me.bgwGrid.RunWorkerAsync(cmbListaMotorista.EditValue)
            Exit Sub
        End If
        ' On failure the grid keeps its previous data, and only the panel is hidden.
        If e.Error IsNot Nothing Then
            Me.pgpProgresso.Visible = False
            MessageBox.Show(e.Error.Message, "Embarcar Lista de Motorista", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Call CarregaGrid(dTable)
    End Sub

    Private Sub Atualizar()
        Me.pgpProgresso.Visible = True
        ' DoEvents lets the progress panel paint before the worker starts.
        System.Windows.Forms.Application.DoEvents()
        ' While a load is running, a new request is queued and runs when the current load ends.
        If Not Me.bgwGrid.IsBusy Then
            Me.bgwGrid.RunWorkerAsync(cmbListaMotorista.EditValue)
        Else
            blnAtualizarPendente = True
        End If

    End Sub

    Private Sub CarregaGrid(dTable As Object)
        ' BeginUpdate and EndUpdate batch the rebinding and column changes into one redraw.
        Me.grdCadastro.BeginUpdate()
        Me.grdCadastro.DataSource = dTable

        Dim summary As DevExpress.XtraGrid.GridColumnSummaryItem = New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, Me.grdRegistro.Columns(0).Name, "Registros: {0}")
        ' Clearing before adding keeps a single "Registros" count on the first column across
        ' repeated reloads.
        Me.grdRegistro.Columns(0).Summary.Clear()
        Me.grdRegistro.Columns(0).Summary.Add(summary)

        For Each coluna As DevExpress.XtraGrid.Columns.GridColumn In Me.grdRegistro.Columns
            If coluna.ColumnType.FullName = "System.DateTime" Then
                coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                coluna.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
            coluna.OptionsColumn.AllowEdit = False
        Next
        Me.grdRegistro.OptionsView.ColumnAutoWidth = False
        ' Column widths are fitted using only the first 100 rows, which keeps best-fit fast on
        ' large results.
        Me.grdRegistro.BestFitMaxRowCount = 100
        Me.grdRegistro.BestFitColumns()
        Me.grdCadastro.EndUpdate()
        Me.pgpProgresso.Visible = False
    End Sub

    Private Sub cmdEmbarcar_Click(sender As Object, e As EventArgs) Handles cmdEmbarcar.Click
        Dim SelectedRowHandles As Integer()
        SelectedRowHandles = Me.grdRegistro.GetSelectedRows()

        If SelectedRowHandles.Count > 0 Then

            If MessageBox.Show("Deseja embarcar os itens da Lista de Motorista nos veículos selecionados?", "Embarcar Lista de Motorista", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Dim objCommandManager As New command_manager.Command_Manager
                Dim result As String = ""
                Dim strErros As String = ""

                Dim strUsuario As String = Dalredex.Main.SenhaUsuario
                Dim strListaMotorista As String = String.Empty
                ' The key list comes from the group of the first selected row only, and every
                ' selected vehicle receives that same list.
                strListaMotorista = CarregaInfoMotoristas(Me.grdRegistro.GetRowCellValue(SelectedRowHandles(0), "idGrupo").ToString())
                ' Each key is stored with a trailing ";", so dropping the last character gives
                ' "A;B" from "A;B;". With no rows the string stays empty.
                If strListaMotorista.Length > 0 Then strListaMotorista = strListaMotorista.Remove(strListaMotorista.Length - 1, 1)

                ' Each vehicle receives its clear and send commands in turn, with a 5-second pause
                ' on the UI thread per checked option. For example, 3 vehicles with both options
                ' checked block the form for at least 30 seconds.
                For i = 0 To SelectedRowHandles.Count - 1
                    Dim dadosEquipamento As Estrutura_Dados.DadosEquipamento
                    dadosEquipamento = RetornaDadosEquipamento(Me.grdRegistro.GetRowCellValue(SelectedRowHandles(i), "idVeiculo").ToString())
                    If chkIbutton.Checked Then
                        Select Case dadosEquipamento.strModelo
                            Case "ST300H"
                                result = objCommandManager.LimpaConfiguracaoIButtonSuntech(Dalredex.Main.Usuario, strUsuario, dadosEquipamento.strIdEquipamento, "3")
                                ' Success is recognized only by this exact reply text. Any other
                                ' reply is collected for the final message.
                                If result <> "Limpeza da Lista de iButtons Enviada ao Gateway com Sucesso!" Then strErros &= result & vbCrLf
                                System.Threading.Thread.Sleep(5000)
                                result = objCommandManager.EnviaConfiguracaoIButtonSuntech(Dalredex.Main.Usuario, strUsuario, dadosEquipamento.strIdEquipamento, strListaMotorista, "3")
                                If result <> "Lista de iButtons Enviada ao Gateway com Sucesso!" Then strErros &= result & vbCrLf
                        End Select
                    End If
                    If chkCartaoRFID.Checked Then
                        Select Case dadosEquipamento.strModelo
                            Case "ST300H"
                                result = objCommandManager.LimpaConfiguracaoCartaoTecladoSINNAIRFID(Dalredex.Main.Usuario, strUsuario, dadosEquipamento.strIdEquipamento, "3")
                                If result <> "Limpeza da Lista de Cartões RFID Enviada ao Gateway com Sucesso!" Then strErros &= result & vbCrLf
                                System.Threading.Thread.Sleep(5000)
                                result = objCommandManager.EnviaConfiguracaoCartaoTecladoSINNAIRFID(Dalredex.Main.Usuario, strUsuario, dadosEquipamento.strIdEquipamento, strListaMotorista, "3")
                                If result <> "Lista de Cartões RFID Enviada ao Gateway com Sucesso!" Then strErros &= result & vbCrLf
                        End Select
                    End If

                Next
                ' The reply to the last command is shown, or every reply that was not a success.
                ' If no vehicle matched a checked option, a notice is shown instead.
                If strErros <> "" Then result = strErros
                ' The notice also appears when neither option is checked or when no selected
                ' vehicle has a matching model.
                If String.IsNullOrEmpty(result) Then result = "Nenhum comando foi enviado aos veículos selecionados."
                MessageBox.Show(result, "Embarcar Lista de Motorista", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            End If


        Else
            MessageBox.Show("Não há veículos selecionados. Por favor verifique e tente novamente.", "Embarcar Lista de Motorista", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub frmEmbarcarListaMotorista_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 reloads through Atualizar, so it queues behind a running load like the other
        ' triggers.
        If e.KeyCode = Keys.F5 Then
            Call Atualizar()
        End If

        If e.KeyCode = Keys.F11 Then
            ' F11 toggles between maximized and normal, and does nothing while the form is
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


    ''' <summary>
    ''' Runs a stored procedure for the group and concatenates its "Ibutton" column, each value
    ''' followed by ";". For example, rows A and B give "A;B;", and no rows give an empty string.
    ''' CLng throws if idGrupo is not numeric, and GetString throws on a null value. Either
    ''' exception propagates to the caller.
    ''' </summary>
    Public Function CarregaInfoMotoristas(ByVal idGrupo As String) As String
        Dim rdrLista As SqlClient.SqlDataReader
        Dim ListaMotorista As String = String.Empty
        Try

            Using cn As New SqlClient.SqlConnection(strConexao)

                Using cmd As New SqlClient.SqlCommand("Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaIbuttonCartao", cn)

                    cn.Open()
                    ' CommandType is set after Open but before ExecuteReader, which is when it
                    ' takes effect.
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.Add(New SqlClient.SqlParameter("@idGrupo", CLng(idGrupo)))

                    rdrLista = cmd.ExecuteReader


                    If rdrLista.HasRows Then
                        Do While rdrLista.Read
                            ListaMotorista += rdrLista.GetString(rdrLista.GetOrdinal("Ibutton")).ToString & ";"

                        Loop

                    End If

                End Using

            End Using

        Catch ex As Exception
            Throw ex

        End Try
        Return ListaMotorista

    End Function

End Class
