' Maintains polygonal fence records: a background worker fills the grid, the inherited form calls
' NovoRegistro, EditarRegistro, SalvarRegistro, ExcluirRegistro and CopiarCadastro, and a WebView2
' map page holds the drawn polygon. LimpaCampos starts the WebView2, pumps messages until the
' control exists and the page has loaded, then fills the combos; when editing, CarregaDados then
' reads the record and its points and passes them to the page script. Saving asks the page for its
' points by script, and the page answers with a "Pontos|..." web message that sets strRetPontos.
' SalvarRegistro pumps messages until that field is filled, then runs a parameterised EXEC. The
' WebView2 events and the wait loops share the flags blnControleCriado and blnPaginaCarregada.
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Text
Imports Microsoft.Web
Imports Microsoft.Web.WebView2
Imports Microsoft.Web.WebView2.Core
Imports System.Data.SqlClient
Imports System.Collections.Generic

Public Class frmCercaPoligonal
    Inherits Dalredex.frmMatrizCadastro

    ''' <summary>
    ''' True while the focused grid row is being edited; it chooses update over insert in
    ''' SalvarRegistro and stops LimpaCampos from resetting the fields.
    ''' </summary>
    Dim blnEditar As Boolean
    ''' <summary>
    ''' Filled on the worker thread in bgwGrid_DoWork and read back on the UI thread in
    ''' bgwGrid_RunWorkerCompleted.
    ''' </summary>
    Dim dTable As dsCadPoligonoGridPrincipal.Qry_Dalredex_Cadastro_Cerca_Poligono_RetornaGridDataTable
    ''' <summary>
    ''' "0" for a new record, taken from the loaded row in CarregaDados, and sent as the
    ''' organisation value on save.
    ''' </summary>
    Dim idOrganizacaoRegistro As String = "0"
    ''' <summary>
    ''' Start of the alert period; it has no control of its own, so it is Now for new records and
    ''' the stored value when editing.
    ''' </summary>
    Dim dtInicio As Date
    Dim blnControleCriado As Boolean
    Dim blnPaginaCarregada As Boolean
    ''' <summary>
    ''' The points returned by the map page; empty means no reply has arrived yet.
    ''' </summary>
    Dim strRetPontos As String = ""

    Private Sub frmCercaPoligonal_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Atualizar()
    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        ' Internal users pass organisation 0; all other users pass their own organisation.
        Dim lngIdOrganização As Long

        If Main.FlagUsuarioInterno Then
            lngIdOrganização = 0
        Else
            lngIdOrganização = CLng(Main.idOrganizacao)
        End If

        dTable = New dsCadPoligonoGridPrincipal.Qry_Dalredex_Cadastro_Cerca_Poligono_RetornaGridDataTable
        Qry_Dalredex_Cadastro_Cerca_Poligono_RetornaGridTableAdapter.Fill(dTable, lngIdOrganização, CLng(Main.idUsuario), 0)
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On failure the progress panel is hidden and the grid is left as it was.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os registros: " & e.Error.Message, "Cerca Poligonal", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgpProgresso.Visible = False
            Exit Sub
        End If
        CarregaGrid(dTable)
    End Sub

    Public Overrides Sub NovoRegistro()
        blnEditar = False
        cmdCopiarCadastro.Visible = blnEditar
        LimpaCampos()
    End Sub

    Public Overrides Sub EditarRegistro()
        blnEditar = True
        cmdCopiarCadastro.Visible = blnEditar
        LimpaCampos()
        ' LimpaCampos runs first so the combos are filled before CarregaDados sets their values.
        CarregaDados(grdRegistro.GetFocusedDataRow()("idSistema").ToString)
    End Sub

    Public Overrides Sub ExcluirRegistro()
        ' Button2 makes "No" the default answer.
        If MessageBox.Show("Deseja excluir a cerca: '" & grdRegistro.GetFocusedDataRow()("Descrição").ToString & "'?", "Excluir Cerca Poligonal",
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                ' The record id and the user id are joined into the command text as plain values.
                ExecutaSQL("Upd_Dalredex_Cadastro_Cerca_Poligonal_ApagaRegistro " & grdRegistro.GetFocusedDataRow()("idSistema").ToString & "," & idUsuario, Nothing)
                MessageBox.Show("Registro excluído com sucesso.", "Excluir Cerca Poligonal", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try

        End If
    End Sub

    Public Overrides Function SalvarRegistro() As Boolean
        Dim strSql As String = ""
        Dim strMsg As String = ""
        Dim strPontos As String = ""

        Try
            If Not ValidaDados() Then
                Return (False)
            End If

            ' RetornaPontos is an Async Sub and returns at its first Await. The reply comes later
            ' through wvMapa_WebMessageReceived, so the loop below pumps messages until
            ' strRetPontos is no longer empty.
            RetornaPontos()

            While strRetPontos = ""
                Application.DoEvents()
            End While

            strPontos = strRetPontos

            ' Values are bound by position. An update adds the record id first, then both cases
            ' add organisation, client, description, e-mail, start, end, speed, entry flag, exit
            ' flag, alert type, user and points. That is 12 values for an insert and 13 for an
            ' update.
            Dim lstValores As New List(Of Object)

            If Not blnEditar Then
                strSql = "Ins_Dalredex_Cadastro_Cerca_Poligonal"
                strMsg = "Registro cadastrado com sucesso."
            Else
                strSql = "Upd_Dalredex_Cadastro_Cerca_Poligonal_AtualizaRegistro"
                lstValores.Add(grdRegistro.GetFocusedDataRow()("idSistema").ToString)
                strMsg = "Registro atualizado com sucesso."
            End If

            lstValores.Add(idOrganizacaoRegistro)
            If cmbCliente.EditValue Is Nothing Then
                ' No client selected is sent as a database null, not as an empty string.
                lstValores.Add(DBNull.Value)
            Else
                lstValores.Add(cmbCliente.EditValue.ToString)
            End If

            lstValores.Add(txtDescricao.Text)
            lstValores.Add(txtEmail.Text)

            ' Duration "0" means open-ended and is stored as the range 01/01/1900 to 31/12/9999.
            ' CarregaDados recognises that exact pair and sets the duration back to 0.
            If cmbDuracao.EditValue.ToString = "0" Then
                lstValores.Add("01/01/1900 00:00:00")
                lstValores.Add("31/12/9999 00:00:00")
            Else
                lstValores.Add(Format(dtInicio, "dd/MM/yyyy HH:mm:ss"))
                lstValores.Add(Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss"))
            End If


            lstValores.Add(speVelLimite.Value)
            lstValores.Add(IIf(chkEntrar.Checked, 1, 0))
            lstValores.Add(IIf(chkSair.Checked, 1, 0))
            lstValores.Add(cmbGerarAlerta.EditValue.ToString)
            lstValores.Add(idUsuario)
            ' Web messages are split on '|', so the page sends its points separated by '#'. Here
            ' they are turned back into '|' for the procedure; for example "a#b#" becomes "a|b|".
            lstValores.Add(strPontos.Replace("#", "|"))

            Using conn As New SqlConnection(Main.strConexao)
                conn.Open()

                Using cmd As New SqlCommand()
                    Dim lstNomes As New List(Of String)

                    cmd.Connection = conn
                    ' Builds @p0, @p1, ... in list order. An update with 13 values runs "EXEC
                    ' Upd_..._AtualizaRegistro @p0, @p1, ..., @p12".
                    For i As Integer = 0 To lstValores.Count - 1
                        cmd.Parameters.AddWithValue("@p" & i.ToString, lstValores(i))
                        lstNomes.Add("@p" & i.ToString)
                    Next

                    cmd.CommandText = "EXEC " & strSql & " " & String.Join(", ", lstNomes)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            MessageBox.Show(strMsg, "Salvar Cerca Poligonal", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Atualizar()
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Cerca Poligonal", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any failure, from the wait onward, shows one generic message and returns False, so
            ' the caller keeps the form open.
            Return (False)
        End Try

        Return (True)

    End Function

    ''' <summary>
    ''' Opens the copy dialog for the focused record under the type "CercaPoligono"; it returns True
    ''' only when the dialog closes with OK.
    ''' </summary>
    Public Overrides Function CopiarCadastro() As Boolean
        Dim blnRetorno As Boolean = False
        Dim frmCercaPoli As New frmCopiaAlerta_Cerca

        frmCercaPoli.PassaDados(False, "CercaPoligono", txtDescricao.Text, grdRegistro.GetFocusedDataRow()("idSistema").ToString())

        frmCercaPoli.ShowDialog()

        If frmCercaPoli.DialogResult = DialogResult.OK Then
            blnRetorno = True
        End If

        Return blnRetorno
    End Function

    Private Sub LimpaCampos()
        ' The order matters: create the WebView2, wait for InitializationCompleted, navigate, then
        ' wait for NavigationCompleted. Navigating reloads the page each time, which clears any
        ' polygon left from the previous record.
        InicializaControleMapa()
        VerificaControleCriado()
        wvMapa.CoreWebView2.Navigate(strCaminhoMapas & "CercaPoligonal.html")
        VerificaPaginaCarregada()

        idOrganizacaoRegistro = "0"

        lblCamposObrigatorios.Visible = True

        ' The combos are refilled on every call, which also discards a previous selection.
        PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        PreencheComboDevExpress(cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)
        PreencheComboDevExpress(cmbGerarAlerta, "Qry_Dalredex_Cadastro_Geral_RetornaTipoGeracaoAlerta", "Tipo", "idGeracao", True, False)

        ' When editing, the fields are not reset because CarregaDados overwrites them right after.
        If Not blnEditar Then
            cmbDuracao.EditValue = 0
            dtInicio = Date.Now
            dtFim.DateTime = Date.Now
            txtDescricao.Text = ""
            txtEmail.Text = ""
            chkEntrar.Checked = False
            chkSair.Checked = False
            chkVelocidade.Checked = False
            cmbGerarAlerta.EditValue = 0
        End If

        ' Clears the error markers left by an earlier ValidaDados call.
        txtDescricao.ErrorIcon = Nothing : txtDescricao.ErrorText = ""
        txtEmail.ErrorIcon = Nothing : txtEmail.ErrorText = ""
        chkVelocidade.ErrorIcon = Nothing : chkVelocidade.ErrorText = ""
        speVelLimite.ErrorIcon = Nothing : speVelLimite.ErrorText = ""

        cmbCliente.Focus()
        Application.DoEvents()
    End Sub

    Private Function ValidaDados() As Boolean
        ' Every rule is checked instead of stopping at the first failure, so each invalid field
        ' shows its own message. Any single failure makes the result False.
        ValidaDados = True

        If txtDescricao.Text = "" Then
            txtDescricao.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtDescricao.ErrorText = "O campo DESCRIÇÃO não pode estar em branco!"
            ValidaDados = False
        End If

        ' An empty e-mail is accepted; only a non-empty one is checked.
        If txtEmail.Text <> "" Then
            If Not ValidaEmail(txtEmail.Text) Then
                txtEmail.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtEmail.ErrorText = "O campo E-MAIL possui valor inválido!"
                ValidaDados = False
            End If
        End If

        ' dtFim is visible only for a non-zero duration, and then the end must be later than the
        ' current moment.
        If dtFim.Visible = True Then
            If dtFim.DateTime.Subtract(Date.Now).TotalSeconds < 0 Then
                dtFim.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                dtFim.ErrorText = "O campo DATA DE FIM deve conter uma data superior ao dia atual!"
                ValidaDados = False
            End If
        End If


        ' At least one violation type (entry, exit or speed) has to be chosen.
        If (chkEntrar.Checked = False) And (chkSair.Checked = False) And (chkVelocidade.Checked = False) Then
            chkVelocidade.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            chkVelocidade.ErrorText = "É necessário marcar ao menos um tipo de violação da cerca!"
            ValidaDados = False
        End If

        ' Choosing the speed rule requires a positive limit.
        If (chkVelocidade.Checked = True) AndAlso (speVelLimite.Value = 0) Then
            speVelLimite.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            speVelLimite.ErrorText = "A velocidade limite deve ser superior a zero!"
            ValidaDados = False
        End If
    End Function

    Private Sub chkVelocidade_CheckedChanged(sender As Object, e As EventArgs) Handles chkVelocidade.CheckedChanged
        ' Unchecking sets the limit back to 0. This matters because CarregaDados decides whether
        ' the speed box is checked from limit > 0.
        If Not chkVelocidade.Checked Then
            speVelLimite.Value = 0
        End If

        speVelLimite.Enabled = chkVelocidade.Checked

        VerificaChecked()
    End Sub

    Private Sub chkSair_CheckedChanged(sender As Object, e As EventArgs) Handles chkSair.CheckedChanged
        VerificaChecked()
    End Sub

    Private Sub chkEntrar_CheckedChanged(sender As Object, e As EventArgs) Handles chkEntrar.CheckedChanged
        VerificaChecked()
    End Sub

    ''' <summary>
    ''' Highlights each checked box. When none are checked, all three are highlighted to point the
    ''' user at the required choice.
    ''' </summary>
    Private Sub VerificaChecked()
        If chkEntrar.Checked Then
            chkEntrar.BackColor = Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Else
            chkEntrar.BackColor = Color.Transparent
        End If

        If chkSair.Checked Then
            chkSair.BackColor = Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Else
            chkSair.BackColor = Color.Transparent
        End If

        If chkVelocidade.Checked Then
            chkVelocidade.BackColor = Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        Else
            chkVelocidade.BackColor = Color.Transparent
        End If

        If (chkEntrar.Checked = False) And (chkSair.Checked = False) And (chkVelocidade.Checked = False) Then
            chkEntrar.BackColor = Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
            chkSair.BackColor = Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
            chkVelocidade.BackColor = Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        End If
    End Sub

    Private Sub cmbDuracao_EditValueChanged(sender As Object, e As EventArgs) Handles cmbDuracao.EditValueChanged
        ' Any non-zero duration converts to True and shows the end date reset to Now. CarregaDados
        ' sets dtFim after the duration, so that reset does not replace the stored end date.
        If CBool(cmbDuracao.EditValue) Then
            lblDataFim.Visible = True
            dtFim.Visible = True
            dtFim.DateTime = Date.Now
        Else
            lblDataFim.Visible = False
            dtFim.Visible = False
        End If
    End Sub

    Private Sub VerificaControleCriado()
        ' Keeps handling window messages until the WebView2 event sets the flag; the calling code
        ' does not continue until then.
        While blnControleCriado = False
            Application.DoEvents()
        End While
    End Sub

    Private Sub VerificaPaginaCarregada()
        ' Waits the same way for NavigationCompleted after a Navigate call.
        While blnPaginaCarregada = False
            Application.DoEvents()
        End While
    End Sub


    Private Sub wvMapa_CoreWebView2InitializationCompleted(sender As Object, e As CoreWebView2InitializationCompletedEventArgs) Handles wvMapa.CoreWebView2InitializationCompleted
        blnControleCriado = True
    End Sub

    Private Sub wvMapa_NavigationStarting(sender As Object, e As CoreWebView2NavigationStartingEventArgs) Handles wvMapa.NavigationStarting
        ' Set back at every navigation so VerificaPaginaCarregada waits for the new page, not the
        ' old one.
        blnPaginaCarregada = False
    End Sub

    Private Sub wvMapa_NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs) Handles wvMapa.NavigationCompleted
        blnPaginaCarregada = True
    End Sub

    Private Sub wvMapa_KeyDown(sender As Object, e As KeyEventArgs) Handles wvMapa.KeyDown
        ' Every key pressed in the map is marked handled.
        e.Handled = True
    End Sub

    Private Sub wvMapa_WebMessageReceived(sender As Object, e As CoreWebView2WebMessageReceivedEventArgs) Handles wvMapa.WebMessageReceived
        Dim message As String
        Dim data() As String

        ' Messages have the form "Type|payload" and only "Pontos" is used; for example
        ' "Pontos|p1#p2#" sets strRetPontos to "p1#p2#". Non-string or empty messages are ignored.
        If blnControleCriado OrElse blnPaginaCarregada Then
            Try
                message = e.TryGetWebMessageAsString
            Catch ex As Exception
                message = Nothing
            End Try

            If message IsNot Nothing Then
                If message <> "" Then
                    data = message.Split("|"c)
                    Select Case data(0)
                        Case "Pontos"
                            strRetPontos = data(1)
                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The field is cleared before the script runs so SalvarRegistro cannot reuse an earlier reply.
    ''' The caller cannot await this method and learns of the reply only through strRetPontos.
    ''' </summary>
    Private Async Sub RetornaPontos()
        If blnControleCriado AndAlso blnPaginaCarregada Then
            strRetPontos = ""
            Await wvMapa.ExecuteScriptAsync("RetornaPontosPoligono();")
        Else
            strRetPontos = ""
        End If
    End Sub

    ''' <summary>
    ''' Reads the record and then its coordinates on the same connection; the first reader is
    ''' disposed before the second command runs. Each point is followed by '#', and the result is
    ''' sent to CarregaPoligono as a single-quoted script string, but only if the page has finished
    ''' loading.
    ''' </summary>
    Private Async Sub CarregaDados(idCercaPoligonal As String)
        Dim strSql As String = ""
        Dim sbPontos As New StringBuilder

        Try
            strSql = "Qry_Dalredex_Cadastro_Cerca_Poligonal_RetornaDados " & idCercaPoligonal

            Using conn As New SqlConnection(Main.strConexao)
                conn.Open()

                Using cmd As New SqlCommand(strSql, conn)
                    Using dr As SqlDataReader = cmd.ExecuteReader
                        If dr.HasRows Then
                            dr.Read()

                            ' Kept so that an update saves the record under its stored
                            ' organisation, not the user's.
                            idOrganizacaoRegistro = dr("idOrganizacao").ToString

                            If IsDBNull(dr("idCliente")) Then
                                cmbCliente.EditValue = Nothing
                            Else
                                cmbCliente.EditValue = CLng(dr("idCliente"))
                            End If

                            txtDescricao.Text = dr("Descricao").ToString
                            ' The speed box follows from the stored limit, since the checkbox
                            ' itself is not stored.
                            speVelLimite.Value = CDec(dr("Velocidade"))

                            If speVelLimite.Value > 0 Then
                                chkVelocidade.Checked = True
                            Else
                                chkVelocidade.Checked = False
                            End If

                            dtInicio = CDate(dr("DataInicio"))

                            ' Only the exact 1900/9999 sentinel pair written by SalvarRegistro
                            ' maps back to duration 0. Any other range maps to 1, which shows
                            ' dtFim.
                            If Format(dtInicio, "dd/MM/yyyy HH:mm:ss") = "01/01/1900 00:00:00" And Format(CDate(dr("DataFim")), "dd/MM/yyyy HH:mm:ss") = "31/12/9999 00:00:00" Then
                                cmbDuracao.EditValue = 0
                            Else
                                cmbDuracao.EditValue = 1
                            End If

                            dtFim.DateTime = CDate(dr("DataFim"))
                            txtEmail.Text = dr("Email").ToString
                            chkEntrar.Checked = CBool(dr("FlagAlertaEntrada"))
                            chkSair.Checked = CBool(dr("FlagAlertaSaida"))
                            VerificaChecked()
                            ' FlagEvento is set as text, matching the text value SalvarRegistro
                            ' sends from this combo.
                            cmbGerarAlerta.EditValue = dr("FlagEvento").ToString
                        End If
                    End Using
                End Using

                strSql = "Qry_Dalredex_Cadastro_Cerca_Poligonal_RetornaDados_Coordenadas " & idCercaPoligonal

                Using cmdPontos As New SqlCommand(strSql, conn)
                    Using drPontos As SqlDataReader = cmdPontos.ExecuteReader
                        If drPontos.HasRows Then
                            While drPontos.Read
                                sbPontos.Append(drPontos("Ponto").ToString & "#")
                            End While
                        End If
                    End Using
                End Using
            End Using

            If blnPaginaCarregada Then
                Await wvMapa.ExecuteScriptAsync("CarregaPoligono('" & sbPontos.ToString & "');")
            End If
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, "Erro ao Carregar Cerca Poligonal", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Async Sub InicializaControleMapa()
        ' The environment is created once per form, using Main.strFolderApp as its folder. After
        ' that blnControleCriado stays True and only the page flag is cleared.
        If Not blnControleCriado Then
            Dim env As CoreWebView2Environment
            env = Await CoreWebView2Environment.CreateAsync(Nothing, Main.strFolderApp, Nothing)
            Await wvMapa.EnsureCoreWebView2Async(env)
        End If

        blnPaginaCarregada = False
    End Sub
End Class
