' Lets the logged-in user view and change preferences for automatic refresh, alert and message
' reminders, sounds and points of interest. On load it checks access, fills the POI category combo
' for external users, then reads the saved values for Main.idUsuario into the switches and the
' time editor. Saving copies the control values into My.Settings and passes the grid handed in
' through PassaDados to Main.SalvaLayout, so PassaDados is expected to run before the user saves.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmPreferenciaUsuario
    Dim Grid As GridView


    Private Sub frmPreferenciaUsuario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Main.ControleAcesso(Me.Text, Main.strIPExterno, Main.idUsuario)
        'carrega o nome do usuário logado
        grpPreferencias.Text = "Usuário: " & Main.NomeUsuario
        If Main.FlagUsuarioInterno Then
            lblExibePOI.Visible = False
            tsExibePOI.Visible = False
            lblCategoriaPOI.Visible = False
            cmbCategoriaPOI.Visible = False
        Else
            Call Main.PreencheComboDevExpress(cmbCategoriaPOI, "Qry_Dalredex_Cadastro_PontoInteresse_RetornaCategoria 1", "POICategoria", "POICategoria", True, False)
        End If

        ' Runs after the combo is filled, so the stored category is assigned to a combo that
        ' already holds its items.
        CarregaDados()
    End Sub

    Public Sub PassaDados(ByRef grdRegistro As GridView)
        ' Keeps only a reference to the caller's grid. If this is never called, Grid stays
        ' Nothing, and that is what SalvarRegistro hands to Main.SalvaLayout.
        Grid = grdRegistro

    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Call System.Diagnostics.Process.Start("https://www.exemplo.example")
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Close()
    End Sub

    Private Sub cmdSalvar_Click(sender As Object, e As EventArgs) Handles cmdSalvar.Click
        SalvarRegistro()
    End Sub

    Private Sub tsAtualizacaoAutomatica_Toggled(sender As Object, e As EventArgs) Handles tsAtualizacaoAutomatica.Toggled
        If tsAtualizacaoAutomatica.IsOn Then
            ' The Integer 1 or 0 converts to True or False. Each label here and in the handlers
            ' below just mirrors its switch.
            lblAtualizacaoAutomatica.Enabled = 1
        Else
            lblAtualizacaoAutomatica.Enabled = 0
        End If
    End Sub

    Private Sub tsLembreteAlerta_Toggled(sender As Object, e As EventArgs) Handles tsLembreteAlerta.Toggled
        If tsLembreteAlerta.IsOn Then
            lblLembreteAlerta.Enabled = 1
        Else
            lblLembreteAlerta.Enabled = 0
        End If
    End Sub

    Private Sub tsLembreteMensagem_Toggled(sender As Object, e As EventArgs) Handles tsLembreteMensagem.Toggled
        If tsLembreteMensagem.IsOn Then
            lblLembreteMensagem.Enabled = 1
        Else
            lblLembreteMensagem.Enabled = 0
        End If
    End Sub

    Private Sub tsTocarSons_Toggled(sender As Object, e As EventArgs) Handles tsTocarSons.Toggled
        If tsTocarSons.IsOn Then
            lblTocarSons.Enabled = 1
        Else
            lblTocarSons.Enabled = 0
        End If
    End Sub

    Private Sub tsExibePOI_Toggled(sender As Object, e As EventArgs) Handles tsExibePOI.Toggled
        ' Turning POI display off also disables the category combo, but its value stays and is
        ' still saved.
        If tsExibePOI.IsOn Then
            lblExibePOI.Enabled = 1
            lblCategoriaPOI.Enabled = 1
            cmbCategoriaPOI.Enabled = 1
        Else
            lblExibePOI.Enabled = 0
            lblCategoriaPOI.Enabled = 0
            cmbCategoriaPOI.Enabled = 0
        End If
    End Sub

    Private Sub CarregaDados()
        Dim Sql As String = ""

        Try
            Sql = "Qry_Dalredex_Cadastro_PreferenciaUsuario_RetornaDados @idUsuario"

            Using conn As New System.Data.SqlClient.SqlConnection(Main.strConexao)
                conn.Open()

                Using cmd As New System.Data.SqlClient.SqlCommand(Sql, conn)
                    cmd.Parameters.AddWithValue("@idUsuario", Main.idUsuario)

                    ' CloseConnection closes the connection when the reader is disposed, alongside
                    ' the outer Using.
                    Using dr As System.Data.SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        ' Only the first row is used. With no rows, the controls keep their
                        ' designer defaults.
                        If dr.HasRows Then
                            dr.Read()
                            tsAtualizacaoAutomatica.IsOn = dr("FlagAtualizacaoAutomatica")
                            tsAtualizacaoAlerta.IsOn = dr("FlagAtualizaAlerta")
                            tsAtualizacaoMensagem.IsOn = dr("FlagAtualizaMensagem")
                            tsLembreteAlerta.IsOn = dr("FlagLembreteAlerta")
                            tsLembreteMensagem.IsOn = dr("FlagLembreteMensagem")
                            tsTocarSons.IsOn = dr("FlagTocarSons")
                            ' RaioPOI is a number. Any nonzero radius, such as the 5000 written on
                            ' save, turns the switch on, and 0 turns it off.
                            tsExibePOI.IsOn = dr("RaioPOI")

                            cmbCategoriaPOI.EditValue = IIf(Main.FlagUsuarioInterno, "TODOS", dr("CategoriaPOI").ToString()).ToString()

                            ' The stored interval is in milliseconds. For example, 300000 becomes
                            ' 300 seconds, which shows as 00:05:00 once added to the 1900 base
                            ' date. On save only the hour and minute are converted back, so
                            ' 00:05:30 would save 300000 and drop the seconds.
                            Dim Tempo As Double = dr("TempoAtualizacaoAutomatica") / 1000

                            tedTempoAtualizacaoAutomatica.Time = CDate("01/01/1900 00:00:00").AddSeconds(Tempo)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Dim strErro As String = "Erro: " + ex.Message
            ' After a failed load, Save stays disabled so the form's unloaded values cannot be
            ' written over the settings.
            cmdSalvar.Enabled = False
            MessageBox.Show(strErro, "Carregar Preferência do Usuário", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Function SalvarRegistro() As Boolean
        Dim strSQL As String = ""

        Try
            'passa os dados para uma variável local do usuário logado, sendo assim mais fácil acessar os dados
            My.Settings.AtualizacaoAutomatica = tsAtualizacaoAutomatica.IsOn
            My.Settings.AtualizaAlerta = tsAtualizacaoAlerta.IsOn
            My.Settings.AtualizaMensagem = tsAtualizacaoMensagem.IsOn
            My.Settings.LembreteAlerta = tsLembreteAlerta.IsOn
            My.Settings.LembreteMensagem = tsLembreteMensagem.IsOn
            My.Settings.AlertaSonoro = tsTocarSons.IsOn
            ' Only 5000 or 0 is ever stored, so any other radius read at load is replaced on save.
            My.Settings.RaioPOI = IIf(tsExibePOI.IsOn, 5000, 0)
            My.Settings.CategoriaPOI = IIf(Main.FlagUsuarioInterno, "TODOS", cmbCategoriaPOI.Text).ToString()


            'pega o valor da hora, minuto e segundo e transforma em segundos. Em seguida passa os segundos para milésimos deo segundo para atender a variável utilizada no painel
            'desconsidera os segundos
            My.Settings.TempoAtualizacaoAutomatica = ((tedTempoAtualizacaoAutomatica.Time.Hour * 3600) + (tedTempoAtualizacaoAutomatica.Time.Minute * 60)) * 1000

            ' Any exception here or above shows the error box and returns False. The success
            ' message appears only after the layout call returns.
            Call Main.SalvaLayout(Grid)

            MessageBox.Show("Registro atualizado com sucesso.", "Salvar Preferência do Usuário", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Peferência do Usuário", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Return True
    End Function

    Private Sub cmdProxy_Click(sender As Object, e As EventArgs) Handles cmdProxy.Click
        Dim frmUserProxy As frmUserProxy = New frmUserProxy
        ' ShowDialog blocks until the proxy form closes. The form is then disposed, because a form
        ' shown as a dialog is not disposed when it closes.
        frmUserProxy.ShowDialog()
        frmUserProxy.Dispose()
    End Sub
End Class
