''' <summary>
''' Records an alert against one vehicle. The caller must call PassaDados with the vehicle id before
''' the user sends the form. Loading the form checks access and fills the alert-type combo. Sending
''' validates both fields, inserts the event through a stored procedure and closes the form only
''' when the insert succeeds.
''' </summary>
Public Class frmCriarAlerta
    Dim strIdVeiculo As String
    Private Sub frmCriarAlerta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ControleAcesso(Me.Text, strIPExterno, Main.idUsuario)
        PreencheComboDevExpress(cmbTipoAlerta, "Qry_Dalredex_Operacao_CriarAlerta_RetornaTipoEvento", "Nome", "idTipo", True, False)
    End Sub
    ''' <summary>
    ''' Without this call strIdVeiculo stays Nothing, so the Replace in cmdEnviar_Click throws and
    ''' the user sees the save-error message.
    ''' </summary>
    Public Sub PassaDados(idVeiculo As String)
        strIdVeiculo = idVeiculo
    End Sub
    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Process.Start("https://www.fabricante-sistemas.example")
    End Sub
    Private Sub cmdEnviar_Click(sender As Object, e As EventArgs) Handles cmdEnviar.Click
        If ValidaDados() Then
            Try
                ' The stored note reads like "05/03/2024 14:07:09 - NAME: UPPERCASED TEXT"
                ' followed by a CRLF. Single quotes are doubled so they stay inside the SQL string
                ' literals.
                Dim strEvento As String = Format(DateTime.Now, "dd/MM/yyyy HH:mm:ss") & " - " & NomeUsuario & ": "
                ExecutaSQL("Ins_Dalredex_Operacao_CriarAlerta_InsereEvento '" & strIdVeiculo.Replace("'", "''") & "', " & Main.idUsuario & ", '" & cmbTipoAlerta.Text.Replace("'", "''") & "', '" & strEvento.Replace("'", "''") & txtObservacao.Text.ToUpper().Replace("'", "''") & vbCrLf & "'", Nothing)
                MessageBox.Show("Alerta criado com sucesso!", "Criação de Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Catch ex As Exception
                MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Alerta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Both checks always run, so the user is told about every empty field. An observation made
    ''' only of spaces still passes.
    ''' </summary>
    Private Function ValidaDados() As Boolean
        Dim CamposOK As Boolean = True
        If cmbTipoAlerta.EditValue Is Nothing Then
            MessageBox.Show("O Campo TIPO DO ALERTA não pode estar em branco!", "Campo em Branco", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CamposOK = False
        End If
        If txtObservacao.Text = "" Then
            MessageBox.Show("O Campo OBSERVAÇÃO não pode estar em branco!", "Campo em Branco", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CamposOK = False
        End If
        Return CamposOK
    End Function
End Class
