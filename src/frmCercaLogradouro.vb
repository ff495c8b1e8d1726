Imports Microsoft.Web.WebView2.Core
Imports Newtonsoft.Json
Imports System.Data.SqlClient

Public Class frmCercaLogradouro

    ''' <summary>
    ''' Chooses between the insert and update procedures in SalvarRegistro and decides whether
    ''' LimpaCampos resets the fields; NovoRegistro sets it False and EditarRegistro sets it True.
    ''' </summary>
    Dim blnEditar As Boolean
    ''' <summary>
    ''' A new table is created and filled on the worker thread in bgwGrid_DoWork on every refresh,
    ''' then handed to CarregaGrid once the worker completes.
    ''' </summary>
    Dim dTable As dsCadLogradouroGridPrincipal.Qry_Dalredex_Cadastro_Cerca_Logradouro_RetornaGridDataTable
    ''' <summary>
    ''' Passed as the first procedure argument on save; it is "0" for a new record (reset in
    ''' LimpaCampos) and takes the loaded record's idOrganizacao in CarregaDados.
    ''' </summary>
    Private idOrganizacaoRegistro As String = "0"
    ''' <summary>
    ''' Start of the alert period: Date.Now for a new record, or DataInicio from the database when
    ''' editing; it is only written to SQL when the duration is not 0.
    ''' </summary>
    Dim dtInicio As Date

    ''' <summary>
    ''' Set once the WebView2 core finishes initializing and never cleared here, so
    ''' InicializaControleMapa creates the environment at most once.
    ''' </summary>
    Dim blnControleCriado As Boolean
    ''' <summary>
    ''' False from the start of a map navigation, and after InicializaControleMapa, until
    ''' NavigationCompleted fires; scripts are only run on the page while it is True.
    ''' </summary>
    Dim blnPaginaCarregada As Boolean
    ''' <summary>
    ''' Holds the address reply from the map page as semicolon-separated parts; RetornaEndereco
    ''' clears it, WebMessageReceived fills it, and callers spin until it is non-empty.
    ''' </summary>
    Dim strRetEndereco As String


    ''' <summary>
    ''' Loads the grid once the form is visible.
    ''' </summary>
    Private Sub frmCercaLogradouro_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Atualizar()
    End Sub

    ''' <summary>
    ''' Runs on a background thread, so it only fills dTable and touches no controls.
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork

        Dim lngCliente As Long

        ' Internal users pass 0 as the client filter; other users are limited to their own
        ' organization.
        If FlagUsuarioInterno = True Then
            lngCliente = 0
        Else
            lngCliente = idOrganizacao
        End If

        dTable = New dsCadLogradouroGridPrincipal.Qry_Dalredex_Cadastro_Cerca_Logradouro_RetornaGridDataTable
        Qry_Dalredex_Cadastro_Cerca_Logradouro_RetornaGridTableAdapter.Fill(dTable, lngCliente, idUsuario, 0)

    End Sub

    ''' <summary>
    ''' Runs back on the UI thread, so the grid can be updated here.
    ''' </summary>
    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted

        ' On failure the progress panel is hidden and the partly filled table is never shown.
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Erro ao carregar os registros.", "Cerca Logradouro", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        CarregaGrid(dTable)

    End Sub

    ''' <summary>
    ''' blnEditar must be True before LimpaCampos so the fields keep their values for CarregaDados.
    ''' LimpaCampos also waits for the map page to load, which lets CarregaDados pass the stored
    ''' address to it.
    ''' </summary>
    Public Overrides Sub EditarRegistro()

        blnEditar = True
        LimpaCampos()

        CarregaDados(grdRegistro.GetFocusedDataRow("idSistema").ToString)

    End Sub

    Public Overrides Sub ExcluirRegistro()

        ' Button2 makes "No" the default answer, so pressing Enter does not delete.
        If MessageBox.Show("Deseja excluir a cerca: '" & grdRegistro.GetFocusedDataRow("Descrição").ToString & "'?", "Excluir Cerca Logradouro", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            Try

                ' The id of the focused row and the user id are appended to the procedure name as
                ' a comma-separated argument list.
                ExecutaSQL("Upd_Dalredex_Cadastro_Cerca_Logradouro_ApagaRegistro " & grdRegistro.GetFocusedDataRow("idSistema").ToString & "," & idUsuario, Nothing)
                MessageBox.Show("Registro excluído com sucesso.", "Excluir Cerca Logradouro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The grid is reloaded only after a successful delete; any exception shows a plain
                ' error box instead.
                Atualizar()


            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Returns False when validation fails or any step throws, and True only after the procedure
    ''' has run and the grid has been refreshed.
    ''' </summary>
    Public Overrides Function SalvarRegistro() As Boolean

        Dim strSQL As String = ""
        Dim strComandoEndereco As String() = Nothing
        Dim strMsgInclusao As String = ""

        Try

            If ValidaDados() = False Then
                Return False
            End If

            ' RetornaEndereco empties strRetEndereco before asking the page, so the loop below
            ' waits for a fresh reply.
            RetornaEndereco()

            ' DoEvents lets WebMessageReceived run on this UI thread; the loop exits only once it
            ' stores a non-empty reply.
            While strRetEndereco = ""
                System.Windows.Forms.Application.DoEvents()
            End While

            ' Fewer than four parts makes the indexing below throw, which the Catch reports as a
            ' save error.
            strComandoEndereco = strRetEndereco.Split(";")

            ' Insert and update take the same argument list; the update procedure only adds the
            ' focused row's idSistema in front.
            If blnEditar = False Then
                strSQL = "Ins_Dalredex_Cadastro_Cerca_Logradouro "
                strMsgInclusao = "Registro cadastrado com sucesso."
            Else
                strSQL = "Upd_Dalredex_Cadastro_Cerca_Logradouro_AtualizaRegistro " & grdRegistro.GetFocusedDataRow("idSistema").ToString & ","
                strMsgInclusao = "Registro atualizado com sucesso."
            End If

            strSQL = strSQL & idOrganizacaoRegistro & ", "
            ' Each text value has its single quotes doubled so it stays inside its SQL literal,
            ' e.g. O'Neil becomes O''Neil. A client value of Nothing throws on ToString and ends
            ' in the Catch.
            strSQL = strSQL & cmbCliente.EditValue.ToString & ",'" & txtDescricao.Text.Replace("'", "''") & "','"

            ' Duration 0 means no end: the fixed range 01/01/1900 to 31/12/9999 is stored, and
            ' CarregaDados maps exactly that range back to duration 0.
            If cmbDuracao.EditValue.ToString = "0" Then
                strSQL = strSQL & "01/01/1900 00:00:00','31/12/9999 00:00:00', '"
            Else
                ' Otherwise the stored start (or the creation time) and the chosen end date are
                ' sent as dd/MM/yyyy HH:mm:ss text.
                strSQL = strSQL & Format(dtInicio, "dd/MM/yyyy HH:mm:ss") & "','" & Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss") & "', '"
            End If

            ' The address parts go out in reverse order, index 3 first down to index 0, which is
            ' the part ValidaDados treats as the address itself.
            strSQL = strSQL & strComandoEndereco(3).ToString.Replace("'", "''") & "','" & strComandoEndereco(2).ToString.Replace("'", "''") & "','"
            strSQL = strSQL & strComandoEndereco(1).ToString.Replace("'", "''") & "','"
            strSQL = strSQL & strComandoEndereco(0).ToString.Replace("'", "''") & "',"
            ' IIf returns a boxed 1 or 0, so each check box becomes the text "1" or "0".
            strSQL = strSQL & IIf(chkEntrar.Checked, 1, 0).ToString & ","
            strSQL = strSQL & IIf(chkSair.Checked, 1, 0).ToString & ","
            strSQL = strSQL & IIf(chkUF.Checked, 1, 0).ToString & "," 'UF
            strSQL = strSQL & IIf(chkCidade.Checked, 1, 0).ToString & "," 'Cidade
            strSQL = strSQL & IIf(chkBairro.Checked, 1, 0).ToString & "," 'Bairro
            strSQL = strSQL & IIf(chkEndereco.Checked, 1, 0).ToString & ",'"


            strSQL = strSQL & txtEmail.Text.Replace("'", "''") & "',"
            strSQL = strSQL & cmbGerarAlerta.EditValue.ToString & ", "
            ' The user id is always the last argument.
            strSQL = strSQL & idUsuario

            ExecutaSQL(strSQL, Nothing)

            MessageBox.Show(strMsgInclusao, "Salvar Cerca Logradouro", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Atualizar()

        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Cerca Logradouro", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' With blnEditar False, LimpaCampos also resets every field to its default.
    ''' </summary>
    Public Overrides Sub NovoRegistro()
        blnEditar = False
        LimpaCampos()
    End Sub

    ''' <summary>
    ''' The steps run in order: ensure the WebView2 core exists, wait for it, load a fresh map page,
    ''' then wait for that navigation to finish before the combos are refilled.
    ''' </summary>
    Private Sub LimpaCampos()

        ' InicializaControleMapa is an Async Sub and returns at its first Await, so
        ' VerificaControleCriado pumps messages until the initialization event sets the flag.
        InicializaControleMapa()
        VerificaControleCriado()
        wvMapa.CoreWebView2.Navigate(strCaminhoMapas & "CercaLogradouro.html")
        VerificaPaginaCarregada()

        idOrganizacaoRegistro = "0"

        lblCamposObrigatorios.Visible = True

        ' The three combos are refilled on every call, so a new or edited record always sees
        ' current lists.
        PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        PreencheComboDevExpress(cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)
        PreencheComboDevExpress(cmbGerarAlerta, "Qry_Dalredex_Cadastro_Geral_RetornaTipoGeracaoAlerta", "Tipo", "idGeracao", True, False)

        ' In edit mode the fields are left alone because CarregaDados fills them next.
        If Not blnEditar Then
            ' Duration 0 hides the end date through cmbDuracao_EditValueChanged when the value
            ' changes.
            cmbDuracao.EditValue = 0
            dtInicio = Date.Now
            dtFim.DateTime = Date.Now
            txtDescricao.Text = ""
            txtEmail.Text = ""
            chkUF.Checked = False
            chkCidade.Checked = False
            chkBairro.Checked = False
            chkEndereco.Checked = False
            chkEntrar.Checked = False
            chkSair.Checked = False
            cmbGerarAlerta.EditValue = 0
        End If

        ' Clears the error marks left by an earlier ValidaDados call.
        txtDescricao.ErrorIcon = Nothing
        txtDescricao.ErrorText = ""
        txtEmail.ErrorIcon = Nothing
        txtEmail.ErrorText = ""
        dtFim.ErrorIcon = Nothing
        dtFim.ErrorText = ""
        chkSair.ErrorIcon = Nothing
        chkSair.ErrorText = ""

        cmbCliente.Focus()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Every rule is checked instead of stopping at the first failure, so each bad field gets its
    ''' own error text; the result is False if any rule fails.
    ''' </summary>
    Private Function ValidaDados() As Boolean

        ValidaDados = True

        If txtDescricao.Text = "" Then
            txtDescricao.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtDescricao.ErrorText = "O campo DESCRIÇÃO não pode estar em branco!"
            ValidaDados = False
        End If

        If txtEmail.Text <> "" Then
            If Not ValidaEmail(txtEmail.Text) Then
                txtEmail.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtEmail.ErrorText = "O campo E-MAIL possui valor inválido!"
                ValidaDados = False
            End If
        End If

        ' The end date is checked only while it is visible, which means the duration is not 0; an
        ' end one second in the past already fails.
        If dtFim.Visible Then
            If dtFim.DateTime.Subtract(Date.Now).TotalSeconds < 0 Then
                dtFim.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                dtFim.ErrorText = "O campo DATA DE FIM deve conter uma data superior ao dia atual!"
                ValidaDados = False
            End If
        End If

        ' The address is only checked when the map is ready. A blank first part is reported on
        ' txtDescricao, since the map has no error icon.
        If blnControleCriado And blnPaginaCarregada Then
            RetornaEndereco()
            While strRetEndereco = ""
                System.Windows.Forms.Application.DoEvents()
            End While
            If strRetEndereco.Split(";")(0) = "" Then
                txtDescricao.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtDescricao.ErrorText = "O ENDEREÇO não pode estar em branco!"
                ValidaDados = False
            End If
        End If

        ' At least one of entering or leaving the fence must be chosen.
        If Not chkEntrar.Checked And Not chkSair.Checked Then
            chkSair.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            chkSair.ErrorText = "É necessário marcar ao menos um tipo de violação da cerca!"
            ValidaDados = False
        End If

    End Function

    Private Sub chkEntrar_CheckedChanged(sender As Object, e As EventArgs) Handles chkEntrar.CheckedChanged
        VerificaChecked()
    End Sub

    Private Sub chkSair_CheckedChanged(sender As Object, e As EventArgs) Handles chkSair.CheckedChanged
        VerificaChecked()
    End Sub

    ''' <summary>
    ''' Checked boxes get a light blue background; when neither box is checked both are highlighted,
    ''' marking that one of them is required.
    ''' </summary>
    Private Sub VerificaChecked()

        If chkEntrar.Checked Then
            chkEntrar.BackColor = Color.FromArgb(207, 222, 241)
        Else
            chkEntrar.BackColor = Color.Transparent
        End If

        If chkSair.Checked Then
            chkSair.BackColor = Color.FromArgb(207, 222, 241)
        Else
            chkSair.BackColor = Color.Transparent
        End If

        If Not chkEntrar.Checked And Not chkSair.Checked Then
            chkEntrar.BackColor = Color.FromArgb(207, 222, 241)
            chkSair.BackColor = Color.FromArgb(207, 222, 241)
        End If

    End Sub

    ''' <summary>
    ''' EditValue is read as a Boolean: any non-zero duration shows the end date and resets it to
    ''' now, while 0 or Nothing hides it.
    ''' </summary>
    Private Sub cmbDuracao_EditValueChanged(sender As Object, e As EventArgs) Handles cmbDuracao.EditValueChanged

        If cmbDuracao.EditValue Then
            lblDataFim.Visible = True
            dtFim.Visible = True
            dtFim.DateTime = Date.Now
        Else
            lblDataFim.Visible = False
            dtFim.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Blocks while still pumping messages, so the WebView2 initialization event can fire and end
    ''' the loop.
    ''' </summary>
    Private Sub VerificaControleCriado()
        While Not blnControleCriado
            System.Windows.Forms.Application.DoEvents()
        End While
    End Sub

    ''' <summary>
    ''' Same pattern as VerificaControleCriado, ended by NavigationCompleted.
    ''' </summary>
    Private Sub VerificaPaginaCarregada()
        While Not blnPaginaCarregada
            System.Windows.Forms.Application.DoEvents()
        End While
    End Sub

    Private Sub wvMapa_CoreWebView2InitializationCompleted(sender As Object, e As CoreWebView2InitializationCompletedEventArgs) Handles wvMapa.CoreWebView2InitializationCompleted
        blnControleCriado = True
    End Sub

    Private Sub wvMapa_NavigationStarting(sender As Object, e As CoreWebView2NavigationStartingEventArgs) Handles wvMapa.NavigationStarting
        blnPaginaCarregada = False
    End Sub

    Private Sub wvMapa_NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs) Handles wvMapa.NavigationCompleted
        ' The flag is set whether or not the navigation succeeded, because IsSuccess is not
        ' checked.
        blnPaginaCarregada = True
    End Sub

    Private Sub wvMapa_KeyDown(sender As Object, e As KeyEventArgs) Handles wvMapa.KeyDown
        ' Every key press over the map is marked as handled.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Page messages have the form Command|payload; only "Endereco" is acted on, and its payload
    ''' becomes strRetEndereco.
    ''' </summary>
    Private Sub wvMapa_WebMessageReceived(sender As Object, e As CoreWebView2WebMessageReceivedEventArgs) Handles wvMapa.WebMessageReceived

        If blnControleCriado = True Or blnPaginaCarregada = True Then
            Dim webMessage As String

            Try
                ' TryGetWebMessageAsString throws when the message is not a string; that case is
                ' treated the same as no message.
                webMessage = e.TryGetWebMessageAsString
            Catch ex As Exception
                webMessage = Nothing
            End Try

            If webMessage IsNot Nothing Then

                If webMessage <> "" Then

                    Dim strComando As String() = webMessage.Split("|")

                    Select Case strComando(0)
                        Case "Endereco"
                            strRetEndereco = strComando(1)
                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The script's own return value is ignored, because the address comes back later through
    ''' WebMessageReceived. Being an Async Sub, it cannot be awaited, which is why callers poll
    ''' strRetEndereco.
    ''' </summary>
    Private Async Sub RetornaEndereco()

        If blnControleCriado = True And blnPaginaCarregada = True Then

            strRetEndereco = ""

            Dim strRet As String = Await wvMapa.ExecuteScriptAsync("RetornaEndereco();")

        Else
            strRetEndereco = ""
        End If
    End Sub

    ''' <summary>
    ''' Reads only the first row returned for the id. CloseConnection closes the connection together
    ''' with the reader.
    ''' </summary>
    Private Async Sub CarregaDados(ByVal idAlertaLogradouro As String)

        Dim strSQL As String = ""

        Dim logradouro As String = ""
        Dim numero As String = ""
        Dim bairro As String = ""
        Dim cidade As String = ""
        Dim uf As String = ""

        Try

            strSQL = "Qry_Dalredex_Cadastro_Cerca_Logradouro_RetornaDados " & idAlertaLogradouro

            Using cnn As New SqlConnection(strConexao)

                cnn.Open()

                Using cmd As New SqlCommand(strSQL, cnn)

                    Using rd As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                        If rd.HasRows Then

                            rd.Read()

                            idOrganizacaoRegistro = rd("idOrganizacao").ToString
                            ' A null client leaves the combo without a selection.
                            If IsDBNull(rd("idCliente")) Then
                                cmbCliente.EditValue = Nothing
                            Else
                                cmbCliente.EditValue = CLng(rd("idCliente"))
                            End If

                            txtDescricao.Text = rd("Descricao").ToString

                            dtInicio = CDate(rd("DataInicio"))
                            ' The dates are compared as formatted text, so only the exact sentinel
                            ' range counts as no end.
                            If Format(dtInicio, "dd/MM/yyyy HH:mm:ss") = "01/01/1900 00:00:00" And Format(CDate(rd("DataFim")), "dd/MM/yyyy HH:mm:ss") = "31/12/9999 00:00:00" Then
                                cmbDuracao.EditValue = 0
                            Else
                                cmbDuracao.EditValue = 1
                            End If
                            ' Setting cmbDuracao to 1 above runs its handler, which resets dtFim
                            ' to now; this line must come afterwards to restore the stored end
                            ' date.
                            dtFim.DateTime = CDate(rd("DataFim"))
                            txtEmail.Text = rd("Email").ToString

                            logradouro = rd("Endereco").ToString
                            bairro = rd("Bairro").ToString
                            cidade = rd("Cidade").ToString
                            uf = rd("UF").ToString

                            ' Each database flag is converted implicitly to a Boolean.
                            chkUF.Checked = rd("FlagUF")
                            chkCidade.Checked = rd("FlagCidade")
                            chkBairro.Checked = rd("FlagBairro")
                            chkEndereco.Checked = rd("FlagEndereco")

                            chkEntrar.Checked = rd("FlagAlertaEntrada")
                            chkSair.Checked = rd("FlagAlertaSaida")

                            ' Refreshes the highlight for the loaded entry and exit flags.
                            VerificaChecked()

                            cmbGerarAlerta.EditValue = rd("FlagEvento").ToString

                            Dim strEndereco As String() = {logradouro, bairro, cidade, uf}

                            ' The address is sent only if the page has finished loading.
                            ' JsonConvert turns each value into a quoted and escaped JavaScript
                            ' string literal, so a quote inside a street name cannot end the
                            ' argument.
                            If blnPaginaCarregada Then

                                Dim strRet As String = Await wvMapa.ExecuteScriptAsync("CarregaEndereco(" & JsonConvert.SerializeObject(logradouro) & ", " & JsonConvert.SerializeObject(bairro) & ", " & JsonConvert.SerializeObject(cidade) & ", " & JsonConvert.SerializeObject(uf) & ");")
                            End If

                        End If

                    End Using
                End Using
            End Using
        Catch ex As Exception
            Dim strErro As String = "Erro: " & ex.Message
            MessageBox.Show("Erro ao carregar os dados do registro." & vbCrLf & strErro, "Cerca Logradouro", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Creates the WebView2 environment with strFolderApp as its user data folder only on the first
    ''' call. Every call clears blnPaginaCarregada, so VerificaPaginaCarregada waits for the
    ''' navigation that follows.
    ''' </summary>
    Private Async Sub InicializaControleMapa()

        If Not blnControleCriado Then
            Dim webViewEnvironment = Await CoreWebView2Environment.CreateAsync(Nothing, strFolderApp)
            Await wvMapa.EnsureCoreWebView2Async(webViewEnvironment)
        End If

        blnPaginaCarregada = False

    End Sub

End Class
