''' <summary>
''' Windows form that edits one vehicle's dedicated-monitoring settings. The caller hands over the
''' vehicle id through PassaDados before the form loads. Load calls ControleAcesso, resets both time
''' editors and runs CarregaDados, which fills the controls from a stored procedure and keeps the
''' settings record id in IdVeiculoMonitoramentoDedicado. Saving validates the observation text,
''' sends every control value to an insert procedure and closes the form on success. Deleting sends
''' the record id to another procedure and also closes the form, and the Toggled handlers enable
''' each dependent editor only while its switch is on.
''' </summary>
Public Class frmMonitoramentoDedicadoEvento
    ''' <summary>
    ''' Vehicle id that every query is keyed on; it is set only by PassaDados and is read first by
    ''' CarregaDados during Load.
    ''' </summary>
    Dim IdVeiculo As String
    ''' <summary>
    ''' "0" means no settings record was loaded; CarregaDados replaces it with the id from the
    ''' query, and SalvarRegistro uses it only to choose between the "created" and "updated"
    ''' messages.
    ''' </summary>
    Dim IdVeiculoMonitoramentoDedicado As String = "0"
    Private Sub frmMonitoramentoDedicadoEvento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Runs before any data is read, with the form caption, Main.strIPExterno and idUsuario as
        ' arguments.
        Call ControleAcesso(Me.Text, Main.strIPExterno, idUsuario)

        ' Midnight defaults stay on screen when the vehicle has no record, because CarregaDados
        ' then sets neither editor.
        tedHoraBloqueio.Time = CDate("00:00:00")
        tedHoraDesbloqueio.Time = CDate("00:00:00")

        CarregaDados()
    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, since Load reads IdVeiculo straight away.
    ''' </summary>
    Public Sub PassaDados(strIdVeiculo As String)
        Me.IdVeiculo = strIdVeiculo
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        System.Diagnostics.Process.Start("https://www.fornecedor.example")
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub cmdEnviar_Click(sender As Object, e As EventArgs) Handles cmdEnviar.Click
        SalvarRegistro()
    End Sub

    Private Sub cmdExcluir_Click(sender As Object, e As EventArgs) Handles cmdExcluir.Click
        ' Only a Yes answer deletes; any other answer leaves the record and the form as they are.
        If MessageBox.Show("Deseja realmente excluir o monitoramento dedicado?", "Excluir Monitoramento Dedicado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ExcluirRegistro()
        End If
    End Sub

    Private Sub CarregaDados()
        Try
            Dim strSQL As String = ""

            strSQL = "Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaDados @IdVeiculo"

            Using Conn As New SqlClient.SqlConnection(strConexao)
                Conn.Open()

                Using Cmd As New SqlClient.SqlCommand(strSQL, Conn)
                    Cmd.Parameters.AddWithValue("@IdVeiculo", IdVeiculo)

                    ' CloseConnection closes Conn as soon as the reader is disposed.
                    Using dr As SqlClient.SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)

                        'CARREGA DADOS DA UNIDADE
                        If dr.HasRows Then
                            ' Only the first row is read, so any further rows returned by the
                            ' procedure are ignored.
                            dr.Read()

                            IdVeiculoMonitoramentoDedicado = dr("idVeiculoMonitoramentoDedicado").ToString
                            ' The column value is converted to Boolean on assignment, so a NULL
                            ' here throws and jumps to the Catch, leaving the later controls
                            ' unset.
                            tsStatusIgnicao.IsOn = dr("FlagMonitorarIgnicao")
                            tsSaidaAncora.IsOn = dr("FlagMonitorarCercaAlvo")
                            speRaio.Value = CType(dr("RaioCerca"), Integer)
                            tsDivisaUF.IsOn = dr("FlagMonitorarCercaUF")
                            tsComunicacaoReestabelecida.IsOn = dr("FlagVoltouComunicar")
                            tsPerdaComunicacao.IsOn = dr("FlagParouComunicar")
                            speTempoPerdaComunicacao.Value = CType(dr("MinutosSemComunicar"), Integer)
                            txtObservacao.Text = dr("ObservacaoMonitoramento").ToString
                            tstBloquearVeiculo.IsOn = dr("FlagBloquearVeiculo")
                            tstDesbloquearVeiculo.IsOn = dr("FlagDesbloquearVeiculo")

                            If tstBloquearVeiculo.IsOn = True Then
                                ' Only the time-of-day of the stored value is kept and added to
                                ' midnight; for example, a stored 1900-01-01 14:30 shows as 14:30
                                ' in the editor.
                                tedHoraBloqueio.Time = CDate("00:00:00").Add(CDate(dr("HorarioBloquearVeiculo")).TimeOfDay)
                            Else
                                tedHoraBloqueio.Time = CDate("00:00:00")
                            End If

                            If tstDesbloquearVeiculo.IsOn = True Then
                                tedHoraDesbloqueio.Time = CDate("00:00:00").Add(CDate(dr("HorarioDesbloquearVeiculo")).TimeOfDay)
                            Else
                                tedHoraDesbloqueio.Time = CDate("00:00:00")
                            End If

                        Else
                            ' No row means there is nothing to delete, so the delete button is
                            ' hidden and IdVeiculoMonitoramentoDedicado stays "0".
                            cmdExcluir.Visible = False
                        End If

                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' On failure the user is told, saving is disabled, and the controls keep whatever values
            ' were set before the error.
            Dim StrErro As String = "Erro: " & ex.Message
            cmdEnviar.Enabled = False
            MessageBox.Show("Ocorreu um erro ao carregar os dados. " & StrErro, "Erro ao Carregar Monitoramento Dedicado", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function SalvarRegistro() As Boolean
        Dim strMensagemSalvarOK As String = ""
        Dim strSql As String = ""

        Try
            'VALIDACAO DOS DADOS
            If ValidaDados() = False Then
                Return False
            End If

            If IdVeiculoMonitoramentoDedicado = "0" Then
                strMensagemSalvarOK = "Registro cadastrado com sucesso."
            Else
                strMensagemSalvarOK = "Registro atualizado com sucesso."
            End If

            ' The same procedure serves both new and existing records; it receives the vehicle id,
            ' not the record id, so the choice between insert and update is made inside the
            ' procedure.
            strSql = "EXEC Ins_Dalredex_Cadastro_MonitoramentoDedicado @IdVeiculo, @IdUsuario, @FlagMonitorarIgnicao, " &
                "@FlagMonitorarCercaAlvo, @RaioCerca, @FlagMonitorarCercaUF, @FlagVoltouComunicar, @FlagParouComunicar, " &
                "@MinutosSemComunicar, @FlagBloquearVeiculo, @HorarioBloquearVeiculo, @FlagDesbloquearVeiculo, " &
                "@HorarioDesbloquearVeiculo, @ObservacaoMonitoramento"

            'executa a SP
            Using Conn As New SqlClient.SqlConnection(strConexao)
                Conn.Open()

                Using Cmd As New SqlClient.SqlCommand(strSql, Conn)
                    Cmd.Parameters.AddWithValue("@IdVeiculo", IdVeiculo)
                    Cmd.Parameters.AddWithValue("@IdUsuario", idUsuario)
                    ' In VB, CInt(True) is -1, so Math.Abs turns a switch's Boolean EditValue into
                    ' 1 for on and 0 for off.
                    Cmd.Parameters.AddWithValue("@FlagMonitorarIgnicao", Math.Abs(CInt(tsStatusIgnicao.EditValue)))
                    Cmd.Parameters.AddWithValue("@FlagMonitorarCercaAlvo", Math.Abs(CInt(tsSaidaAncora.EditValue)))
                    Cmd.Parameters.AddWithValue("@RaioCerca", speRaio.Value)
                    Cmd.Parameters.AddWithValue("@FlagMonitorarCercaUF", Math.Abs(CInt(tsDivisaUF.EditValue)))
                    Cmd.Parameters.AddWithValue("@FlagVoltouComunicar", Math.Abs(CInt(tsComunicacaoReestabelecida.EditValue)))
                    Cmd.Parameters.AddWithValue("@FlagParouComunicar", Math.Abs(CInt(tsPerdaComunicacao.EditValue)))
                    Cmd.Parameters.AddWithValue("@MinutosSemComunicar", Math.Abs(CInt(speTempoPerdaComunicacao.Value)))
                    Cmd.Parameters.AddWithValue("@FlagBloquearVeiculo", Math.Abs(CInt(tstBloquearVeiculo.EditValue)))
                    ' A time-only VB Date has the date 0001-01-01, so adding 1899 years moves it
                    ' to 1900-01-01 (08:00 becomes 1900-01-01 08:00), inside the SQL Server
                    ' datetime range; ToString formats it with the current culture.
                    Cmd.Parameters.AddWithValue("@HorarioBloquearVeiculo", tedHoraBloqueio.Time.AddYears(1899).ToString)
                    Cmd.Parameters.AddWithValue("@FlagDesbloquearVeiculo", Math.Abs(CInt(tstDesbloquearVeiculo.EditValue)))
                    Cmd.Parameters.AddWithValue("@HorarioDesbloquearVeiculo", tedHoraDesbloqueio.Time.AddYears(1899).ToString)
                    Cmd.Parameters.AddWithValue("@ObservacaoMonitoramento", txtObservacao.Text)
                    ' The success message and Close run only if this call does not throw.
                    Cmd.ExecuteNonQuery()
                End Using
            End Using

            'MENSAGEM DE SUCESSO
            MessageBox.Show(strMensagemSalvarOK, "Salvar Monitoramento Dedicado", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'FECHA A TELA APÓS SALVAR
            Me.Close()

        Catch ex As Exception
            'MENSAGEM ERRO AO SALVAR
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Monitoramento Dedicado", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The exception text is not shown here, and the form stays open so the user can
            ' correct the data and retry.
            Return False
        End Try

        ' cmdEnviar_Click discards this result.
        Return True
    End Function
    Private Sub ExcluirRegistro()
        Dim strSql As String = ""

        Try
            'SQL EXLUIR REGISTRO
            strSql = "Upd_Dalredex_Cadastro_MonitoramentoDedicado_ApagaRegistro @IdVeiculoMonitoramentoDedicado, @IdUsuario, @IdVeiculo"
            Using Conn As New SqlClient.SqlConnection(strConexao)
                Conn.Open()

                Using Cmd As New SqlClient.SqlCommand(strSql, Conn)
                    Cmd.Parameters.AddWithValue("@IdVeiculoMonitoramentoDedicado", IdVeiculoMonitoramentoDedicado)
                    Cmd.Parameters.AddWithValue("@IdUsuario", idUsuario)
                    Cmd.Parameters.AddWithValue("@IdVeiculo", IdVeiculo)
                    Cmd.ExecuteNonQuery()
                End Using
            End Using

            'APRESENTA MENSAGEM NO FIM DA EXECUCAO DA SP
            MessageBox.Show("Registro excluído com sucesso.", "Excluir Monitoramento Dedicado", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'FECHA A TELA APÓS EXCLUIR
            Me.Close()

        Catch ex As Exception
            ' On failure only this generic message appears and the form stays open.
            MessageBox.Show("Erro ao excluir o registro.")
        End Try
    End Sub

    Private Function ValidaDados() As Boolean
        ' The only check is on the observation text; text made only of spaces is not "" and
        ' therefore passes.
        ValidaDados = True

        If txtObservacao.Text Is Nothing OrElse txtObservacao.Text = "" Then
            MessageBox.Show("O campo OBSERVAÇÃO não pode estar em branco!", "Campo em Branco", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtObservacao.Focus()
            Return False
        End If

    End Function

    ''' <summary>
    ''' Each Toggled handler keeps the editor that belongs to its switch enabled only while that
    ''' switch is on.
    ''' </summary>
    Private Sub tsSaidaAncora_Toggled(sender As Object, e As EventArgs) Handles tsSaidaAncora.Toggled
        speRaio.Enabled = tsSaidaAncora.IsOn
    End Sub

    Private Sub tsPerdaComunicacao_Toggled(sender As Object, e As EventArgs) Handles tsPerdaComunicacao.Toggled
        speTempoPerdaComunicacao.Enabled = tsPerdaComunicacao.IsOn
    End Sub


    Private Sub tstBloquearVeiculo_Toggled(sender As Object, e As EventArgs) Handles tstBloquearVeiculo.Toggled
        tedHoraBloqueio.Enabled = tstBloquearVeiculo.IsOn
    End Sub


    Private Sub tstDesbloquearVeiculo_Toggled(sender As Object, e As EventArgs) Handles tstDesbloquearVeiculo.Toggled
        tedHoraDesbloqueio.Enabled = tstDesbloquearVeiculo.IsOn
    End Sub

End Class
