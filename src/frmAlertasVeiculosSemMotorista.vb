' Maintains alerts for vehicles without a driver, using a grid of existing alerts and a form for
' adding, editing and deleting them through SQL Server stored procedures. The grid is filled on a
' background worker and bound on completion. The overridden insert, edit, save and delete methods
' drive the form. A flag that chooses between insert and update, the record's organization id and
' the start date are kept in fields and carried from loading to saving. Indefinite duration is
' stored as two fixed sentinel dates, which are mapped back to duration 0 when a record is loaded.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository

Public Class frmAlertasVeiculosSemMotorista
    Inherits frmMatrizCadastro

#Region " Variável de Controle "
    ''' <summary>
    ''' True after EditarRegistro and False after NovoRegistro; it makes SalvarRegistro call the
    ''' update procedure and makes LimpaCampos keep the field values.
    ''' </summary>
    Private blnEditar As Boolean
    ''' <summary>
    ''' Filled on the worker thread by bgwGrid_DoWork and handed to CarregaGrid on completion.
    ''' </summary>
    Dim dTable As dsCadAlertaVeiculosSemMotorista.Qry_Dalredex_Cadastro_Alerta_VeiculoSemMotorista_RetornaGridDataTable
    ''' <summary>
    ''' Organization sent on save: "0" for a new record, or the value read by CarregaDados when
    ''' editing.
    ''' </summary>
    Private idOrganizacaoRegistro As String = "0"
    ''' <summary>
    ''' Start date with no editor on the form: set to now for a new record, or to the loaded
    ''' record's start date when editing.
    ''' </summary>
    Private dtInicio As DateTime
#End Region

#Region " DataGrid "

    Private Sub frmAlertasVeiculosSemMotorista_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Atualizar()
    End Sub

    Private Sub bgwGrid_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        ' Internal users pass organization 0 instead of their own organization id.
        Dim lngOrganizacao As Int64 = If(FlagUsuarioInterno = True, 0, CLng(idOrganizacao))

        ' A fresh table is created for each run, so a reload never adds to the rows of an earlier
        ' load.
        dTable = New dsCadAlertaVeiculosSemMotorista.Qry_Dalredex_Cadastro_Alerta_VeiculoSemMotorista_RetornaGridDataTable()
        Qry_Dalredex_Cadastro_Alerta_VeiculoSemMotorista_RetornaGridTableAdapter.Fill(dTable, lngOrganizacao, CLng(idUsuario))
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On failure the progress indicator is hidden and the grid keeps its previous data.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Ocorreu um erro ao carregar os registros. Por favor tente novamente.", "Alerta de Veículo sem Motorista", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.pgpProgresso.Visible = False
            Return
        End If

        Me.CarregaGrid(dTable)
    End Sub

    ' EDITAR
    Public Overrides Sub EditarRegistro()
        ' The flag must be set before LimpaCampos, which only resets field values for new records.
        Me.blnEditar = True

        Me.LimpaCampos()

        ' Loads the alert behind the grid's focused row.
        Me.CarregaDados(grdRegistro.GetFocusedDataRow("idSistema").ToString())
    End Sub

    ' EXCLUIR
    Public Overrides Sub ExcluirRegistro()
        If MessageBox.Show("Deseja excluir o alerta de veículo sem motorista '" & grdRegistro.GetFocusedDataRow("Sensor").ToString & "'?", "Excluir Alerta de Sensor", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                Using conn As New SqlConnection(strConexao)
                    conn.Open()
                    ' The record id and user id are passed to the delete procedure as positional
                    ' parameters.
                    Using comm As New SqlCommand("Upd_Dalredex_Cadastro_Alerta_VeiculoSemMotorista_ApagaRegistro @idSistema, @idUsuario", conn)
                        comm.Parameters.AddWithValue("@idSistema", grdRegistro.GetFocusedDataRow("idSistema").ToString)
                        comm.Parameters.AddWithValue("@idUsuario", idUsuario.ToString)
                        comm.ExecuteNonQuery()
                    End Using
                End Using

                MessageBox.Show("Registro excluído com sucesso.", "Excluir Alerta de Veículo sem Motorista", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The grid is reloaded only after a successful delete.
                Me.Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If
    End Sub

    ' SALVAR
    Public Overrides Function SalvarRegistro() As Boolean
        Dim strSQL As String = ""
        Dim strInfo As String = ""

        Try
            If Me.ValidaDados() = False Then
                Return False
            End If

            ' Both statements end with the same parameter list, appended below. When editing, the
            ' update call is prefixed by @idSistema, giving e.g. "Upd_... @idSistema,
            ' @idOrganizacao, @idCliente, ...".
            If Me.blnEditar = False Then
                strSQL = "Ins_Dalredex_Cadastro_Alerta_VeiculoSemMotorista "
                strInfo = "Registro cadastrado com sucesso."
            Else
                strSQL = "Upd_Dalredex_Cadastro_Alerta_VeiculoSemmotorista_AtualizaRegistro @idSistema, "
                strInfo = "Registro atualizado com sucesso."
            End If

            strSQL = strSQL & "@idOrganizacao, @idCliente, @DataInicio, @DataFim, @Email, @FlagEvento, @idUsuario"

            Using conn As New SqlConnection(strConexao)
                conn.Open()
                Using comm As New SqlCommand(strSQL, conn)
                    If Me.blnEditar Then
                        ' @idSistema is added only for updates, where it is the first positional
                        ' argument.
                        comm.Parameters.AddWithValue("@idSistema", grdRegistro.GetFocusedDataRow("idSistema").ToString)
                    End If

                    comm.Parameters.AddWithValue("@idOrganizacao", Me.idOrganizacaoRegistro)

                    ' With no client selected, NULL is sent.
                    If cmbCliente.EditValue Is Nothing Then
                        comm.Parameters.AddWithValue("@idCliente", DBNull.Value)
                    Else
                        comm.Parameters.AddWithValue("@idCliente", cmbCliente.EditValue.ToString)
                    End If

                    ' Duration 0 is saved as the sentinel range 01/01/1900 to 31/12/9999, which
                    ' CarregaDados recognises. Any other duration sends dtInicio and the end date
                    ' as day-first text strings.
                    If cmbDuracao.EditValue.ToString = "0" Then
                        comm.Parameters.AddWithValue("@DataInicio", "01/01/1900 00:00:00")
                        comm.Parameters.AddWithValue("@DataFim", "31/12/9999 00:00:00")
                    Else
                        comm.Parameters.AddWithValue("@DataInicio", Format(dtInicio, "dd/MM/yyyy HH:mm:ss"))
                        comm.Parameters.AddWithValue("@DataFim", Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss"))
                    End If

                    comm.Parameters.AddWithValue("@Email", txtEmail.Text)

                    comm.Parameters.AddWithValue("@FlagEvento", cmbGerarAlerta.EditValue.ToString)

                    comm.Parameters.AddWithValue("@idUsuario", idUsuario.ToString)

                    comm.ExecuteNonQuery()
                End Using
            End Using

            MessageBox.Show(strInfo, "Salvar Alerta de Veículo sem Motorista", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.Atualizar()
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Alerta de Veículo sem Motorista", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Save errors and validation failures both return False. True is returned only after
            ' the procedure ran and the grid was refreshed.
            Return False
        End Try

        Return True
    End Function

    ' NOVO REGISTRO
    Public Overrides Sub NovoRegistro()
        Me.blnEditar = False

        Me.LimpaCampos()
    End Sub

#End Region

#Region " Métodos Internos "

    Private Sub LimpaCampos()
        ' Reset here so a new record is saved with organization "0". CarregaDados sets it again
        ' when editing.
        Me.idOrganizacaoRegistro = "0"

        ' Preenche a combo de clientes
        Main.PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)

        ' Preenche a combo de periodo
        Main.PreencheComboDevExpress(cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)

        ' Preenche a combo de tipos de alertas
        Main.PreencheComboDevExpress(cmbGerarAlerta, "Qry_Dalredex_Cadastro_Geral_RetornaTipoGeracaoAlerta", "Tipo", "idGeracao", True, False)

        ' When editing, values are left for CarregaDados to fill, so only new records get
        ' defaults.
        If Me.blnEditar = False Then
            ' Duration 0 triggers cmbDuracao_EditValueChanged, which hides the end date.
            cmbDuracao.EditValue = 0
            dtInicio = Date.Now
            dtFim.DateTime = Date.Now
            txtEmail.Text = ""
            cmbGerarAlerta.EditValue = 0
        End If

        ' Clears the error markers left by an earlier ValidaDados run.
        txtEmail.ErrorIcon = Nothing
        txtEmail.ErrorText = ""

        dtFim.ErrorIcon = Nothing
        dtFim.ErrorText = ""
        cmbCliente.Focus()
    End Sub

    Private Function ValidaDados() As Boolean
        Dim blnResult As Boolean = True

        ' Both checks always run, so an invalid e-mail and a past end date are flagged together.
        ' An empty e-mail is accepted.
        If txtEmail.Text <> "" Then
            If Not Main.ValidaEmail(txtEmail.Text) Then
                txtEmail.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtEmail.ErrorText = "O campo E-MAIL possui valor inválido!"
                blnResult = False
            End If
        End If

        ' The end date is checked only when visible, i.e. for a non-zero duration. Example: an end
        ' date one hour in the past gives -3600 seconds and fails.
        If dtFim.Visible Then
            If dtFim.DateTime.Subtract(DateTime.Now).TotalSeconds < 0 Then
                dtFim.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                dtFim.ErrorText = "O campo DATA DE FIM deve conter uma data superior ao dia atual!"
                blnResult = False
            End If
        End If

        Return blnResult
    End Function

    Private Sub CarregaDados(ByVal idAlertaVelocidade As String)
        Dim strSQL As String

        Try
            strSQL = "Qry_Dalredex_Cadastro_Alerta_VeiculoSemMotorista_RetornaDados @idAlerta"

            Using conn As New SqlConnection(strConexao)
                conn.Open()
                Using comm As New SqlCommand(strSQL, conn)
                    comm.Parameters.AddWithValue("@idAlerta", idAlertaVelocidade)
                    Using dr As SqlDataReader = comm.ExecuteReader(CommandBehavior.CloseConnection)
                        ' Only the first row is read. If there are none, the fields stay as
                        ' LimpaCampos left them.
                        If dr.HasRows Then
                            dr.Read()
                            Me.idOrganizacaoRegistro = dr("idOrganizacao").ToString

                            If IsDBNull(dr("idCliente")) Then
                                Me.cmbCliente.EditValue = Nothing
                            Else
                                Me.cmbCliente.EditValue = CLng(dr("idCliente"))
                            End If

                            Me.dtInicio = CDate(dr("DataInicio"))

                            ' Both dates are formatted the same way as when saved, so the sentinel
                            ' pair can be detected by comparing strings.
                            Dim strDuracao As String = Format(Me.dtInicio, "dd/MM/yyyy HH:mm:ss")
                            Dim strDataFim As String = Format(CDate(dr("DataFim")), "dd/MM/yyyy HH:mm:ss")

                            ' A stored 01/01/1900 to 31/12/9999 range maps back to duration 0. Any
                            ' other range maps to 1.
                            If strDuracao = "01/01/1900 00:00:00" And strDataFim = "31/12/9999 00:00:00" Then
                                Me.cmbDuracao.EditValue = 0
                            Else
                                Me.cmbDuracao.EditValue = 1
                            End If

                            ' The end date is assigned after cmbDuracao. Setting cmbDuracao raises
                            ' EditValueChanged, which resets dtFim to now, and this assignment
                            ' restores the loaded date.
                            Me.dtFim.DateTime = CDate(dr("DataFim"))
                            Me.txtEmail.Text = dr("Email").ToString
                            Me.cmbGerarAlerta.EditValue = dr("FlagEvento").ToString
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Dim strInfo As String = "Erro: " & ex.Message
            MessageBox.Show(strInfo, "Editar Alerta de Veículo sem Motorista", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    Private Sub cmbDuracao_EditValueChanged(sender As Object, e As EventArgs) Handles cmbDuracao.EditValueChanged
        ' A non-zero duration converts to True, which shows the end date and starts it at the
        ' current time. Zero hides it, so ValidaDados skips the end-date check.
        If CBool(cmbDuracao.EditValue) = True Then
            lblDataFim.Visible = True
            dtFim.Visible = True
            dtFim.DateTime = DateTime.Now
        Else
            lblDataFim.Visible = False
            dtFim.Visible = False
        End If
    End Sub
End Class
