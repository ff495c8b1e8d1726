''' <summary>
''' Lets the user pick a client, a status and an optional group for an automatic mirroring
''' acceptance record, then saves the choice through an insert stored procedure. The record id comes
''' in through PassaDados, which must be called before the form loads, because Load uses that id in
''' the client query and saving uses it again. cmdSalvar runs ValidaDados first and only builds and
''' runs the insert if validation passes.
''' </summary>
Public Class frmItemClienteAceiteEspelhamentoAutomatico
    ''' <summary>
    ''' Set only by PassaDados and concatenated unquoted into both the client query and the insert
    ''' statement.
    ''' </summary>
    Private idAceiteAutoEsp As String

    Private Sub frmItemClienteAceiteEspelhamentoAutomatico_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Main.ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)

        ' Internal users send 0 as the organization to the group query, while other users send
        ' their own organization.
        Dim idOrganizacao As Long
        If Main.FlagUsuarioInterno = True Then
            idOrganizacao = 0
        Else
            idOrganizacao = Main.idOrganizacao
        End If

        Main.PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaCliente " & Main.idUsuario & ", " & "0," & " 1, " & idAceiteAutoEsp, "Cliente", "idCliente", True, False)
        Main.PreencheComboDevExpress(cmbStatus, "Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaStatusEspelhamento", "Status", "idStatus", True, False)
        Main.PreencheComboDevExpress(cmbGrupo, "Qry_Dalredex_Cadastro_Geral_RetornaGrupos " & idOrganizacao, "Nome", "idSistema", False, False)

    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        System.Diagnostics.Process.Start("https://www.empresa-sistemas.example")
    End Sub
    ''' <summary>
    ''' Must run before Load, since the client combo query is built from this id when the form
    ''' loads.
    ''' </summary>
    Public Sub PassaDados(stridAceiteAutoEsp As String)
        idAceiteAutoEsp = stridAceiteAutoEsp
    End Sub

    Private Sub cmdSalvar_Click(sender As Object, e As EventArgs) Handles cmdSalvar.Click
        If Me.ValidaDados = True Then
            Try
                Dim Sql As String = "Ins_Dalredex_ItemClienteAceiteEspelhamentoAutomatico " & idAceiteAutoEsp & ", " & cmbCliente.EditValue.ToString & ", "
                Sql &= cmbStatus.EditValue.ToString & ", "
                ' The group is optional and is sent as a literal NULL when left empty. For
                ' example, id "12", client 5, status 2, no group and user 7 give
                ' "Ins_Dalredex_ItemClienteAceiteEspelhamentoAutomatico 12, 5, 2, NULL, 7".
                If cmbGrupo.EditValue Is Nothing Then
                    Sql &= "NULL, "
                Else
                    Sql &= cmbGrupo.EditValue.ToString & ", "
                End If
                Sql &= Main.idUsuario
                DB.ExecutaSQL(Sql, Nothing)

                ' The form closes only after the insert succeeds, so on an exception it stays open
                ' for another try.
                Me.Close()
            Catch Ex As Exception
                MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Cliente", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' All three fields are checked without stopping at the first failure, so the user may see
    ''' several messages. An empty group blocks saving only if the user answers No.
    ''' </summary>
    Private Function ValidaDados() As Boolean
        Dim Valido As Boolean = True

        If cmbCliente.EditValue Is Nothing Then
            MessageBox.Show("O Campo CLIENTE não pode estar em branco!", "Campo em Branco", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Valido = False
        End If

        If cmbStatus.EditValue Is Nothing Then
            MessageBox.Show("O Campo STATUS não pode estar em branco!", "Campo em Branco", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Valido = False
        End If

        If cmbGrupo.EditValue Is Nothing Then
            If MessageBox.Show("O Campo GRUPO esta em branco. Deseja continuar?", "Campo em Branco", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Valido = False
            End If
        End If

        Return Valido
    End Function

End Class
