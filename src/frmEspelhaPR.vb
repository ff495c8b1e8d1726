' Mirrors a vehicle to a rapid-response company picked in a combo. The caller must pass the
' vehicle id through PassaDados before the user sends. Load logs the access and fills the combo.
' Send validates the choice, runs the insert procedure with the combo value, vehicle id, user id
' and company name, then closes the form on success.
Imports DevExpress.XtraEditors

Public Class frmEspelhaPR
    Private IdVeiculo As String
    Private Sub FrmEspelhaPR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Criação de Log do Acesso
        Main.ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)

        'Carrega Combo com os dados da Empresa de Prota Resposta
        Main.PreencheComboDevExpress(cmbEmpresaPR, "Qry_Dalredex_Operacao_EspelhaPR_RetornaEmpressPR", "Fantasia", "idGerenciadoraRisco", True, False)
    End Sub

    ''' <summary>
    ''' Must be called before cmdEnviar is clicked, since the insert reads IdVeiculo.
    ''' </summary>
    Public Sub PassaDados(ByVal strIdVeiculo As String)
        IdVeiculo = strIdVeiculo
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Dim siteEmpresa As String = "https://www.fornecedor.example"
        System.Diagnostics.Process.Start(siteEmpresa)
    End Sub

    Private Sub cmdEnviar_Click(sender As Object, e As EventArgs) Handles cmdEnviar.Click
        If ValidaDados() = True Then
            ' Single quotes in each text value are doubled so it stays inside its SQL literal,
            ' e.g. O'Neil becomes O''Neil; the user id goes in unquoted.
            Try
                'Realiza o espelhamento
                Call DB.ExecutaSQL("Ins_Dalredex_Operacao_EspelhaPR_InsereVeiculo '" & Replace(cmbEmpresaPR.EditValue.ToString, "'", "''") & "', '" & Replace(IdVeiculo, "'", "''") & "', " & Main.idUsuario & ", '" & Replace(cmbEmpresaPR.Text, "'", "''") & "'", Nothing)
                System.Windows.Forms.MessageBox.Show("Espelhamento para empresa de pronta resposta '" & cmbEmpresaPR.Text & "'realizado com sucesso!", "Espelhar para Empresa de Pronta Resposta", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.Close()
            Catch ex As Exception
                ' The form stays open after a failure, so the user can retry.
                System.Windows.Forms.MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Espelhar para Empresa de Pronta Resposta", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True unless the check below fails, and shows its own message so the caller only
    ''' skips the send.
    ''' </summary>
    Private Function ValidaDados() As Boolean
        ValidaDados = True

        If cmbEmpresaPR.EditValue Is Nothing Then
            System.Windows.Forms.MessageBox.Show("O Campo EMPRESA DE PRONTA RESPOSTA não pode estar em branco!", "Campo em Branco", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ValidaDados = False
            Exit Function
        End If
    End Function

End Class
