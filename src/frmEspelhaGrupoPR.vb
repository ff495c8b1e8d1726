' Mirrors a vehicle, whose id is handed in through PassaDados, into a chosen rapid-response group.
' Load fills the group combo, and changing the selection looks up and shows that group's
' description. Enviar checks that a group is chosen, then runs the insert procedure with the group
' id, vehicle id, user id and group name. PassaDados must be called before Enviar is clicked so
' the insert carries the vehicle id.
Imports System.Data.SqlClient
Public Class frmEspelhaGrupoPR

    'dentificador da viatura da Tela de Acompanhamento
    Private IdVeiculo As String

    Private Sub FrmEspelhaGrupoPR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ControleAcesso(Me.Text, strIPExterno, idUsuario)
        ' The combo is loaded with the Nome and idGrupo columns from the same procedure that the
        ' selection handler later calls with @idGrupo.
        PreencheComboDevExpress(cmbGrupo, "Qry_Dalredex_Operacao_EspelhaGrupoPR_RetornaGrupos", "Nome", "idGrupo", True, False)
    End Sub

    Public Sub PassaDados(strIdVeiculo As String)
        IdVeiculo = strIdVeiculo
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Process.Start("https://www.empresa.example")
    End Sub

    Private Sub cmbGrupo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbGrupo.EditValueChanged
        Try
            ' EditValue is Nothing when the selection is cleared; the description is then emptied.
            If cmbGrupo.EditValue Is Nothing Then
                txtDescricao.Text = String.Empty
                Exit Sub
            End If
            Dim strIdGrupo As String = cmbGrupo.EditValue.ToString
            Dim strSQL As String = "Qry_Dalredex_Operacao_EspelhaGrupoPR_RetornaGrupos @idGrupo"
            Using con As New SqlClient.SqlConnection(strConexao)
                con.Open()
                Using com As New SqlClient.SqlCommand(strSQL, con)
                    com.Parameters.AddWithValue("@idGrupo", strIdGrupo)
                    ' CloseConnection closes the connection together with the reader, in addition
                    ' to the enclosing Using blocks.
                    Using dr As SqlClient.SqlDataReader = com.ExecuteReader(CommandBehavior.CloseConnection)
                        ' Only the first returned row is read; when no rows come back, the
                        ' previous description text is left as it was.
                        If dr.HasRows Then
                            dr.Read()
                            txtDescricao.Text = dr.Item("Descricao").ToString
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Dim strError As String = "Erro: " & ex.Message
            ' A failed lookup clears the description so that text from an earlier group is not
            ' left on screen.
            txtDescricao.Text = String.Empty
            MessageBox.Show(strError, "Espelhar para Grupo de Pronta Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdEnviar_Click(sender As Object, e As EventArgs) Handles cmdEnviar.Click
        If ValidaDados() Then
            Try
                Dim strSQL As String = "Ins_Dalredex_Operacao_EspelhaGrupoPR_InsereVeiculo @idGrupo, @idVeiculo, @idUsuario, @NomeGrupo"
                Using con As New SqlClient.SqlConnection(strConexao)
                    con.Open()
                    Using com As New SqlClient.SqlCommand(strSQL, con)
                        ' EditValue is non-null here because ValidaDados rejected the empty case;
                        ' cmbGrupo.Text, the displayed name, is sent as @NomeGrupo.
                        com.Parameters.AddWithValue("@idGrupo", cmbGrupo.EditValue.ToString)
                        com.Parameters.AddWithValue("@idVeiculo", IdVeiculo)
                        com.Parameters.AddWithValue("@idUsuario", idUsuario)
                        com.Parameters.AddWithValue("@NomeGrupo", cmbGrupo.Text)
                        com.ExecuteNonQuery()
                    End Using
                End Using
                MessageBox.Show("Espelhamento para grupo de pronta resposta realizado com sucesso!", "Espelhar para Grupo de Pronta Resposta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes only after a successful insert; on an error it stays open so the
                ' user can try again.
                Me.Close()
            Catch ex As Exception
                MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Espelhar para Grupo de Pronta Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Function ValidaDados() As Boolean
        ' Starts as True and becomes False only when no group is selected, after the user is
        ' warned.
        ValidaDados = True

        If cmbGrupo.EditValue Is Nothing Then
            MessageBox.Show("O Campo GRUPO DE PRONTA RESPOSTA não pode estar em branco!", "Campo em Branco", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ValidaDados = False
        End If
    End Function

End Class
