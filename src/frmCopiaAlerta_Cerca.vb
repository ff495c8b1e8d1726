''' <summary>
''' Dialog that copies either an alert or an electronic fence record. PassaDados must be called
''' before the form loads, since the Load handler uses the stored flag, type and description to set
''' captions and propose the new description. The copy button passes the user id, record id, type
''' and new description to a stored procedure, then closes with DialogResult.OK on success.
''' </summary>
Public Class frmCopiaAlerta_Cerca
    Dim Alerta As Boolean
    Dim Tipo As String
    Dim Descricao As String
    Dim IdAlerta As String

    Private Sub frmCopiaAlerta_Cerca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ControleAcesso(Me.Text, strIPExterno, idUsuario)

        ' An alert's new description is fixed to its type and locked, while a fence gets an
        ' editable prefixed copy, so "Rota A" becomes "Cópia de Rota A".
        If Alerta = True Then 'é um Alerta
            Me.Text = "Copiar Alerta"
            grpDados.Text = "Dados do Alerta"
            txtDescricaoAtual.Text = Tipo
            txtNovaDescricao.Text = Tipo
            txtNovaDescricao.Enabled = False
            cmdCopiarCadastro.Text = "Copiar Alerta"
        Else
            Me.Text = "Copiar Cerca Eletrônica"
            grpDados.Text = "Dados da Cerca Eletrônica"
            txtDescricaoAtual.Text = Descricao
            txtNovaDescricao.Text = "Cópia de " & Descricao
            txtNovaDescricao.Enabled = True
            cmdCopiarCadastro.Text = "Copiar Cerca"
        End If
    End Sub

    Public Sub PassaDados(ByVal blnAlerta As Boolean, ByVal strTipo As String, ByVal strDescricao As String, ByVal strIdAlerta As String)
        Alerta = blnAlerta
        Tipo = strTipo
        Descricao = strDescricao
        IdAlerta = strIdAlerta
    End Sub

    Private Sub cmdCopiarCadastro_Click(sender As Object, e As EventArgs) Handles cmdCopiarCadastro.Click
        If txtNovaDescricao.Text = "" Then
            txtNovaDescricao.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtNovaDescricao.ErrorText = "O campo NOVA DESCRIÇÃO não pode estar em branco!"
            Exit Sub
        End If

        ' Single quotes in each text argument are doubled so the value stays inside its quoted SQL
        ' literal; on any exception the form stays open for another try.
        Try
            'Executando a Stored Procedure do cadastro no BD
            ExecutaSQL("Qry_Dalredex_Cadastro_CopiaAlerta_Cerca " & idUsuario & ", '" & Replace(IdAlerta, "'", "''") & "', '" & Replace(Tipo, "'", "''") & "', '" & Replace(txtNovaDescricao.Text, "'", "''") & "'", Nothing)
            MessageBox.Show("A cópia foi realizada com sucesso!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao copiar os dados. Por favor verifique e tente novamente.", "Erro ao " & Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
