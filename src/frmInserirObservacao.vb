' Lets a user attach an observation to one vehicle, or to every vehicle of a client, and saves it
' through a stored procedure. Load fills the client combo, and setting its value fires the
' client-change handler, which fills the vehicle combo. If PassaDados is called before the form is
' shown, both combos are fixed to the given client and vehicle and locked. Saving runs
' ValidaDados, then takes the text from either the predefined-message combo or the free-text box
' and hands it to InsereObservacao. The character counter uses the shared maximum length
' intTamanhoMaximoObservacao.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public Class frmInserirObservacao

    ''' <summary>
    ''' Client and vehicle ids preset by PassaDados. An empty string means none was passed, so the
    ''' user picks freely.
    ''' </summary>
    Dim IdCliente As String = ""
    Dim IdVeiculo As String = ""
    ''' <summary>
    ''' Passed to the combo filler. It is false for the client load, then set to true, so later
    ''' vehicle loads from the client handler receive true.
    ''' </summary>
    Dim blnPosicionaPrimeiroRegistro As Boolean = False

    Private Sub frmInserirObservacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ControleAcesso(Me.Text, strIPExterno, idUsuario)

        If FlagUsuarioInterno Then
            ' Only internal users get this limit and the matching label text. The counter in
            ' txtObservacao_EditValueChanged subtracts from this same shared value.
            intTamanhoMaximoObservacao = 500 'set para maior quando estiver em ambiente interno

            txtObservacao.Properties.MaxLength = intTamanhoMaximoObservacao

            lblCaracteresRestantes.Text = "Tamanho do Texto: 0 Caracteres (500 Restantes)"

        End If

        PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 0", "Cliente", "idCliente", blnPosicionaPrimeiroRegistro, False)
        blnPosicionaPrimeiroRegistro = True

        ' Both ids must be present to lock the combos. With only one set, the user still picks
        ' freely.
        If IdCliente <> "" And IdVeiculo <> "" Then
            ' Setting the client raises cmbCliente_EditValueChanged, which loads that client's
            ' vehicles before the vehicle value is assigned on the next line.
            cmbCliente.EditValue = IdCliente
            cmbVeiculo.EditValue = IdVeiculo
            cmbCliente.Enabled = False
            cmbVeiculo.Enabled = False
        Else
            ' Selecting the first client key also triggers the vehicle load through the change
            ' handler.
            cmbCliente.EditValue = cmbCliente.Properties.GetKeyValue(0)
        End If

    End Sub

    Private Sub cmbCliente_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCliente.EditValueChanged

        ' With no preset client, every client change reloads vehicles. With a preset client, the
        ' reload happens only when the selection matches it, and it passes false instead of the
        ' flag.
        If IdCliente = "" Then
            PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & idUsuario & ", 1", "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
        Else
            If IdCliente = cmbCliente.EditValue.ToString Then
                PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & idUsuario & ", 1", "Veículo", "idVeiculo", False, False)
            End If
        End If

    End Sub

    Public Sub PassaDados(strIdCliente As String, strIdVeiculo As String)
        IdCliente = strIdCliente
        IdVeiculo = strIdVeiculo
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Process.Start("https://www.contoso-sistemas.example")
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub cmdSalvar_Click(sender As Object, e As EventArgs) Handles cmdSalvar.Click
        Try

            If ValidaDados() Then

                Dim strSQLInsere As String

                ' A vehicle value of "0" is the all-vehicles case. The user must confirm, and then
                ' the real client id is sent with vehicle "0". Answering No leaves the form open
                ' with nothing saved.
                If cmbVeiculo.EditValue.ToString = "0" Then

                    If MessageBox.Show("Deseja incluir a mesma observação para todos os veículos?", "Incluir Observação", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = vbYes Then

                        If PnlCustomizado.Visible And optSim.Checked Then
                            strSQLInsere = cmbMsgPreDefinidas.Text
                        Else
                            strSQLInsere = txtObservacao.Text
                        End If

                        InsereObservacao(cmbVeiculo.EditValue.ToString, cmbCliente.EditValue.ToString, "VEÍCULO - GRID PRINCIPAL", strSQLInsere)

                        MessageBox.Show("Registros cadastrados com sucesso.", "Inserir Observação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Me.Close()

                    End If

                Else

                    Dim strOrigem As String

                    ' For a single vehicle, the origin label depends on whether the user is
                    ' internal, and the client id is sent as "0".
                    If FlagUsuarioInterno Then
                        strOrigem = "VEÍCULO"
                    Else
                        strOrigem = "VEÍCULO - GRID PRINCIPAL"
                    End If

                    ' When the customized panel is visible and optSim is checked, the predefined
                    ' message text is saved. Otherwise the free text is saved.
                    If PnlCustomizado.Visible And optSim.Checked Then
                        strSQLInsere = cmbMsgPreDefinidas.Text
                    Else
                        strSQLInsere = txtObservacao.Text
                    End If

                    InsereObservacao(cmbVeiculo.EditValue.ToString, "0", strOrigem, strSQLInsere)

                    MessageBox.Show("Registro cadastrado com sucesso.", "Inserir Observação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Me.Close()

                End If

            End If
        Catch ex As Exception
            ' Any failure in validation or the insert ends here with a generic message. The form
            ' stays open so the user can retry.
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Inserir Observação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub InsereObservacao(strIdVeiculo As String, strIdCliente As String, strOrigem As String, strObservacao As String)
        Using cn As New SqlConnection(strConexao)
            ' Values go as parameters to the EXEC text, so quotes in the observation are passed as
            ' data rather than as part of the statement.
            Using cmd As New SqlCommand("EXEC Ins_Dalredex_Cadastro_Observacao @idVeiculo, @idCliente, @idUsuario, @DataHora, @Origem, @Observacao", cn)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.Add(New SqlParameter("@idVeiculo", strIdVeiculo))
                cmd.Parameters.Add(New SqlParameter("@idCliente", strIdCliente))
                cmd.Parameters.Add(New SqlParameter("@idUsuario", idUsuario))
                ' The timestamp is sent as text in day/month/year 24-hour form, taken from the
                ' local machine's clock, not as a DateTime value.
                cmd.Parameters.Add(New SqlParameter("@DataHora", Format(Now, "dd/MM/yyyy HH:mm:ss")))
                cmd.Parameters.Add(New SqlParameter("@Origem", strOrigem))
                cmd.Parameters.Add(New SqlParameter("@Observacao", strObservacao))
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Function ValidaDados() As Boolean
        Dim blnRetorno As Boolean = True

        ' The text source chosen for saving (predefined message or text box) must not be empty.
        If PnlCustomizado.Visible And optSim.Checked Then
            If cmbMsgPreDefinidas.Text Is Nothing Or cmbMsgPreDefinidas.Text = "" Then
                MessageBox.Show("O campo OBSERVAÇÃO não pode estar em branco!", "Inserir Observação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                blnRetorno = False
            End If
        ElseIf txtObservacao.Text Is Nothing Or txtObservacao.Text = "" Then
            ' Unlike the predefined-message branch, no message box is shown here. The editor's
            ' error icon flags the field instead.
            txtObservacao.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtObservacao.ErrorText = "O campo OBSERVAÇÃO não pode estar em branco!"
            blnRetorno = False
        End If

        Return blnRetorno
    End Function

    ''' <summary>
    ''' Returns the Validacao column of the first row for the current user. No rows, or any error
    ''' (after its message is shown), yields False.
    ''' </summary>
    Private Function ValidaPainelCustomizado() As Boolean
        Dim blnRetorno As Boolean = False

        Try

            Using cn As New SqlConnection(strConexao)

                Using cmd As New SqlCommand("Qry_Dalredex_Cadastro_Geral_InserirObservacao_ValidaPainelCustomizado", cn)

                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.Add(New SqlParameter("@idUsuario", idUsuario))
                    cn.Open()

                    ' CloseConnection makes disposing the reader also close the connection.
                    Using dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                        If dr.HasRows Then
                            dr.Read()
                            blnRetorno = CBool(dr("Validacao"))
                        End If

                    End Using

                End Using

            End Using

        Catch ex As Exception
            MessageBox.Show("MSG" & Chr(13) & "Erro: " & ex.Message, "MSG", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return blnRetorno
    End Function

    Private Sub txtObservacao_EditValueChanged(sender As Object, e As EventArgs) Handles txtObservacao.EditValueChanged
        ' Example with a maximum of 500: typing 120 characters shows "Tamanho do Texto: 120
        ' Caracteres (380 Restantes)".
        lblCaracteresRestantes.Text = "Tamanho do Texto: " & txtObservacao.Text.Length.ToString & " Caracteres (" & (intTamanhoMaximoObservacao - txtObservacao.Text.Length).ToString & " Restantes)"
    End Sub
End Class
