' Lets a user answer one question attached to an event. The caller passes the event id, question
' id, question text and any existing answer through PassaDados before showing the form, and Load
' uses them to fill the label and text box. Saving validates the answer and builds a timestamped
' note with the user name, question and answer. It appends that note to the event's observation,
' marks the event "Em Andamento" and records the answer through InsScriptEvento. The form then
' closes with DialogResult.Yes.
Imports System.Data.SqlClient

Public Class frmRespostaProcedimento

    Dim idEvento As String
    Dim idPergunta As String
    Dim Pergunta As String
    Dim Resposta As String

    Private Sub frmRespostaProcedimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ControleAcesso(Me.Text, strIPExterno, idUsuario)

        'TRATANDO A EXIBIÇÃO DAS INFORMAÇÕES E OS ACESSOS
        lblPergunta.Text = Pergunta
        txtResposta.Text = Resposta

        ' An empty answer, or the "Tipo do Sinistro" question, keeps editing possible; any other
        ' question that already has an answer becomes read-only.
        If txtResposta.Text <> "" And Pergunta <> "Tipo do Sinistro" Then
            txtResposta.Enabled = False
            cmdSalvar.Enabled = False
        End If

        txtResposta.Focus()
    End Sub

    ''' <summary>
    ''' Must be called before the form loads, since Load reads these fields; idEvento and idPergunta
    ''' must hold integer text, or Long.Parse in the save handler throws.
    ''' </summary>
    Public Sub PassaDados(strIdEvento As String, strIdPergunta As String, strPergunta As String, strResposta As String)
        idEvento = strIdEvento
        idPergunta = strIdPergunta
        Pergunta = strPergunta
        Resposta = strResposta
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Process.Start("https://www.contoso.example")
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub cmdSalvar_Click(sender As Object, e As EventArgs) Handles cmdSalvar.Click
        Try
            If ValidaDados() Then
                Dim strObservacao As String = Format(Date.Now, "dd/MM/yyyy HH:mm:ss") & " - " & NomeUsuario & ": " & lblPergunta.Text.Trim & vbCrLf & txtResposta.Text.Trim & vbCrLf
                ' Doubling single quotes keeps the note valid inside the SQL string literals it is
                ' concatenated into below.
                Dim strObservacaoSQL As String = strObservacao.Replace("'", "''")
                ' A parse failure lands in the Catch, which shows the generic error and leaves the
                ' form open.
                Dim lngIdEvento As Long = Long.Parse(idEvento, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture)
                Dim lngIdPergunta As Long = Long.Parse(idPergunta, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture)

                ' Both statements in one transaction: when the second fails, the note the first
                ' appended is rolled back, so saving again does not append it twice.
                Using conn As New SqlConnection(strConexao)
                    conn.Open()
                    Using trans As SqlTransaction = conn.BeginTransaction(), cmd As New SqlCommand("UPDATE tbEvento SET Status = 'Em Andamento', Observacao = Observacao + '" & strObservacaoSQL & "' WHERE idEvento = " & lngIdEvento.ToString(Globalization.CultureInfo.InvariantCulture) & " ", conn, trans)
                        cmd.ExecuteNonQuery()
                        ' The date is written as yyyyMMdd with the invariant culture, so its text
                        ' does not depend on the machine's regional settings.
                        cmd.CommandText = "InsScriptEvento 0, " & lngIdEvento.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & lngIdPergunta.ToString(Globalization.CultureInfo.InvariantCulture) & ", 1, '" & strObservacaoSQL & "', '" & Date.Now.ToString("yyyyMMdd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "', 0"
                        cmd.ExecuteNonQuery()
                        trans.Commit()
                    End Using
                End Using

                ' Yes tells the caller that the answer was stored.
                Me.DialogResult = DialogResult.Yes
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Inserir Observação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function ValidaDados() As Boolean
        Dim blnRetorno As Boolean = True

        ' Spaces alone are treated as blank, because Trim empties them when saved.
        If txtResposta.Text Is Nothing OrElse txtResposta.Text.Trim = "" Then
            txtResposta.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtResposta.ErrorText = "O campo RESPOSTA não pode estar em branco!"
            blnRetorno = False
        End If

        ' False only for a blank answer, in which case the save handler skips saving and the form
        ' stays open.
        Return blnRetorno
    End Function

End Class
