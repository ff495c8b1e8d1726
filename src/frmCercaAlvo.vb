' Lists, creates, edits and deletes target fences, each a point and a radius drawn on an HTML map
' hosted in a WebView2 control and saved through stored procedures. Showing the form fills the
' grid on a background worker. The New, Edit, Save and Delete overrides then drive the editor
' fields. The form talks to the map by running page functions and reading the pipe-separated
' messages the page posts back into shared string fields, pumping the message loop until a reply
' lands. Two flags track whether the control exists and whether the page has loaded, and
' LimpaCampos must run before CarregaDados so the page is ready to draw the loaded fence.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Microsoft.Web.WebView2.Core

Public Class frmCercaAlvo

    ''' <summary>
    ''' Replaced on every worker run, filled on the worker thread and read only in the completion
    ''' handler.
    ''' </summary>
    Dim dTable As dsCadAlvoGridPrincipal.Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGridDataTable
    ''' <summary>
    ''' Kept as text because it goes straight into the save statement; "0" for a new record, the
    ''' stored organization when editing.
    ''' </summary>
    Dim idOrganizacaoRegistro As String = "0"
    ''' <summary>
    ''' No control shows the start date: a new record takes the current time, and an edit keeps the
    ''' stored start.
    ''' </summary>
    Dim dtInicio As Date

    ''' <summary>
    ''' Picks update over insert in SalvarRegistro and stops LimpaCampos from resetting the fields
    ''' before an edit loads.
    ''' </summary>
    Dim blnEditar As Boolean
    ''' <summary>
    ''' When False, the next radius change came from the map and is not sent back to it; the change
    ''' handler sets it True again.
    ''' </summary>
    Dim blnEditaRaio As Boolean = True
    ''' <summary>
    ''' Set only by CarregaDados and starts at 0.
    ''' </summary>
    Dim idPOI As Long
    ''' <summary>
    ''' Dot-decimal text written straight into script calls as number literals.
    ''' </summary>
    Dim strLatitude As String
    Dim strLongitude As String
    ''' <summary>
    ''' Set by WebView2 events and polled by the wait loops and by every method that talks to the
    ''' page.
    ''' </summary>
    Dim blnControleCriado As Boolean
    Dim blnPaginaCarregada As Boolean

    ''' <summary>
    ''' "" means a reply is pending, "-1" means the map was not ready, and anything else is the
    ''' page's "(lat, lng)" text.
    ''' </summary>
    Dim strRetCoordenada As String = ""
    Dim strRetRaio As String = ""

    Private Sub frmCercaAlvo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Atualizar()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread; internal users pass client 0 and everyone else passes their own
    ''' organization.
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwGrid.DoWork

        Dim idCliente As Long

        If FlagUsuarioInterno Then idCliente = 0 Else idCliente = idOrganizacao
        dTable = New dsCadAlvoGridPrincipal.Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGridDataTable
        Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGridTableAdapter.Fill(dTable, idCliente, idUsuario, 0)

    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the grid can be bound here; on error the grid keeps its old data.
    ''' </summary>
    Private Sub bgwGrid_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Erro: " & e.Error.Message, "Carregar Cercas Alvo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        CarregaGrid(dTable)

    End Sub

    ''' <summary>
    ''' blnEditar must be set before LimpaCampos so the fields are not reset, and the map page is
    ''' reloaded before the record is drawn on it.
    ''' </summary>
    Public Overrides Sub EditarRegistro()

        blnEditar = True
        LimpaCampos()
        CarregaDados(grdRegistro.GetFocusedDataRow.Item("idSistema").ToString)

    End Sub

    Public Overrides Sub ExcluirRegistro()

        ' The default button is No. The focused row's idSistema and the current user go to the
        ' delete procedure, and any failure only shows a generic message.
        If MessageBox.Show("Deseja excluir a cerca: '" & grdRegistro.GetFocusedDataRow.Item("Descrição").ToString & "'?", "Excluir Cerca Alvo", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                ExecutaSQL("Upd_Dalredex_Cadastro_Cerca_Alvo_ApagaRegistro " & grdRegistro.GetFocusedDataRow.Item("idSistema").ToString & "," & idUsuario, Nothing)
                MessageBox.Show("Registro excluído com sucesso.", "Excluir Cerca Alvo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Returns False when validation fails or any step throws, including the coordinate parsing.
    ''' Values go in by position, so their order must match the procedure's parameters, and an
    ''' update only adds the record id in front.
    ''' </summary>
    Public Overrides Function SalvarRegistro() As Boolean

        Dim strSQL As String = ""
        Dim strAcao As String = ""
        Dim arrCoordenadas() As String = Nothing
        Dim strTexto As String = ""

        Try

            If Not ValidaDados() Then Return False

            ' RetornaCoordenadas is an Async Sub and returns at its first Await. The answer
            ' arrives through wvMapa_WebMessageReceived, so this loop pumps messages until the
            ' field is filled.
            RetornaCoordenadas()

            While strRetCoordenada = ""
                Application.DoEvents()
            End While

            ' For example "(-23.5, -46.6)" becomes {"-23.5", " -46.6"}. A "-1" reply gives a
            ' single element, so the second index throws and the catch reports a save error.
            arrCoordenadas = strRetCoordenada.Replace("(", "").Replace(")", "").Split(",")

            If Not blnEditar Then
                strSQL = "Ins_Dalredex_Cadastro_Cerca_Alvo "
                strTexto = "Registro cadastrado com sucesso."
            Else
                strSQL = "Upd_Dalredex_Cadastro_Cerca_Alvo_AtualizaRegistro " & grdRegistro.GetFocusedDataRow.Item("idSistema").ToString & ","
                strTexto = "Registro atualizado com sucesso."
            End If

            strSQL &= idOrganizacaoRegistro & ", "
            ' An empty client selection is stored as SQL null.
            If cmbCliente.EditValue Is Nothing Then strSQL &= "null, " Else strSQL &= cmbCliente.EditValue.ToString & ", "
            strSQL &= idPOI.ToString & ", '" & txtDescricao.Text.Replace("'", "''") & "', '"

            ' Duration 0 means no end. It is stored as the range 01/01/1900 to 31/12/9999, which
            ' CarregaDados recognises when mapping a record back to duration 0.
            If cmbDuracao.EditValue.ToString = "0" Then
                strSQL &= "01/01/1900 00:00:00','31/12/9999 00:00:00', "
            Else
                ' Day-first text, the same pattern CarregaDados compares against.
                strSQL &= Format(dtInicio, "dd/MM/yyyy HH:mm:ss") & "','" & Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss") & "', "
            End If

            ' IIf returns Object, so ToString turns the flags into the text 1 or 0.
            strSQL &= IIf(chkEntrar.Checked, 1, 0).ToString & ", "
            strSQL &= IIf(chkSair.Checked, 1, 0).ToString & ", '"
            strSQL &= txtEmail.Text.Replace("'", "''") & "'," & speRaio.Value & ", "
            strSQL &= cmbGerarAlerta.EditValue.ToString & ", "
            strSQL &= idUsuario & ","
            strSQL &= FormataCoordenada(arrCoordenadas(0)) & ","
            strSQL &= FormataCoordenada(arrCoordenadas(1)) & ","
            strSQL &= speNivelRisco.Value

            ExecutaSQL(strSQL, Nothing)
            MessageBox.Show(strTexto, "Salvar Cerca Alvo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Atualizar()

        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Cerca Alvo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Return True

    End Function

    Public Overrides Sub NovoRegistro()

        blnEditar = False
        LimpaCampos()

    End Sub

    ''' <summary>
    ''' Parsing with the invariant culture needs a dot decimal, and Float style does not allow
    ''' thousands separators. A comma-decimal value therefore throws, as do NaN and infinity, so
    ''' only a plain number reaches the statement text. "R" writes it back unchanged, for example "
    ''' -46.633" becomes "-46.633".
    ''' </summary>
    Private Function FormataCoordenada(strValor As String) As String

        Dim dblValor As Double = Double.Parse(strValor.Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
        If Double.IsNaN(dblValor) OrElse Double.IsInfinity(dblValor) Then Throw New FormatException()
        Return dblValor.ToString("R", Globalization.CultureInfo.InvariantCulture)

    End Function

    Private Sub LimpaCampos()

        ' The order matters: create the control, wait until it exists, navigate, then wait for
        ' NavigationCompleted before any script runs. Every call reloads the map page, which
        ' clears whatever fence it showed.
        InicializaControleMapa()
        VerificaControleCriado()
        wvMapa.CoreWebView2.Navigate(strCaminhoMapas & "CercaAlvo.html")
        VerificaPaginaCarregada()

        ' Reset even for edits; CarregaDados writes the stored value back afterwards.
        idOrganizacaoRegistro = "0"

        lblCamposObrigatorios.Visible = True
        ' All three combos are refilled on every call, so their selections are lost and set again
        ' below or by CarregaDados.
        PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        PreencheComboDevExpress(cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)
        PreencheComboDevExpress(cmbGerarAlerta, "Qry_Dalredex_Cadastro_Geral_RetornaTipoGeracaoAlerta", "Tipo", "idGeracao", True, False)

        strLatitude = ""
        strLongitude = ""

        If Not blnEditar Then

            ' New-record defaults: no end date and a 500 radius.
            cmbDuracao.EditValue = 0
            dtInicio = Date.Now
            dtFim.DateTime = Date.Now
            txtDescricao.Text = ""
            txtEmail.Text = ""
            speRaio.Value = 500
            Application.DoEvents()
            chkEntrar.Checked = False
            chkSair.Checked = False
            cmbGerarAlerta.EditValue = 0

        End If

        txtDescricao.ErrorIcon = Nothing
        txtDescricao.ErrorText = ""
        txtEmail.ErrorIcon = Nothing
        txtEmail.ErrorText = ""
        chkSair.ErrorIcon = Nothing
        chkSair.ErrorText = ""

        cmbCliente.Focus()

    End Sub

    ''' <summary>
    ''' Runs every check rather than stopping at the first, so all error marks appear at once, and
    ''' returns False if any check failed.
    ''' </summary>
    Private Function ValidaDados() As Boolean

        ValidaDados = True

        If txtDescricao.Text = "" Then
            txtDescricao.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtDescricao.ErrorText = "O campo DESCRIÇÃO não pode estar em branco!"
            ValidaDados = False
        End If

        ' The e-mail is optional and checked only when something was typed.
        If Not txtEmail.Text = "" Then
            If Not ValidaEmail(txtEmail.Text) Then
                txtEmail.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtEmail.ErrorText = "O campo E-MAIL possui valor inválido!"
                ValidaDados = False
            End If
        End If

        ' The end date is checked only when visible, that is, for a limited duration. It must lie
        ' after the current moment: an end one second in the past gives a negative difference and
        ' fails.
        If dtFim.Visible Then
            If dtFim.DateTime.Subtract(Date.Now).TotalSeconds < 0 Then
                dtFim.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                dtFim.ErrorText = "O campo DATA DE FIM deve conter uma data superior ao dia atual!"
                ValidaDados = False
            End If
        End If

        If Not chkEntrar.Checked And Not chkSair.Checked Then
            chkSair.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            chkSair.ErrorText = "É necessário marcar ao menos um tipo de violação da cerca!"
            ValidaDados = False
        End If

    End Function

    Private Sub speRaio_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles speRaio.EditValueChanging

    End Sub

    Private Sub chkEntrar_CheckedChanged(sender As Object, e As EventArgs) Handles chkEntrar.CheckedChanged
        VerificaChecked()
    End Sub

    Private Sub chkSair_CheckedChanged(sender As Object, e As EventArgs) Handles chkSair.CheckedChanged
        VerificaChecked()
    End Sub

    ''' <summary>
    ''' Highlights each ticked box. When neither is ticked, both are highlighted to point at the
    ''' choice ValidaDados requires.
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

        If Not chkEntrar.Checked And Not chkSair.Checked Then
            chkEntrar.BackColor = Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
            chkSair.BackColor = Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(241, Byte), Integer))
        End If

    End Sub

    Private Sub cmbDuracao_EditValueChanged(sender As Object, e As EventArgs) Handles cmbDuracao.EditValueChanged

        ' Zero hides the end date. Any nonzero value shows it and resets it to now, so callers
        ' that set a stored end date must do so after choosing the duration.
        If CBool(cmbDuracao.EditValue) Then
            lblDataFim.Visible = True
            dtFim.Visible = True
            dtFim.DateTime = Date.Now
        Else
            lblDataFim.Visible = False
            dtFim.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Blocks while pumping messages until the InitializationCompleted handler sets the flag.
    ''' </summary>
    Private Sub VerificaControleCriado()

        While blnControleCriado = False

            Application.DoEvents()

        End While

    End Sub

    ''' <summary>
    ''' Ends when NavigationCompleted fires for the current navigation.
    ''' </summary>
    Private Sub VerificaPaginaCarregada()

        While Not blnPaginaCarregada

            Application.DoEvents()

        End While

    End Sub

    Private Sub wvMapa_CoreWebView2InitializationCompleted(sender As Object, e As CoreWebView2InitializationCompletedEventArgs) Handles wvMapa.CoreWebView2InitializationCompleted

        blnControleCriado = True

    End Sub

    Private Sub wvMapa_NavigationStarting(sender As Object, e As CoreWebView2NavigationStartingEventArgs) Handles wvMapa.NavigationStarting

        ' Clearing here makes any later wait or script call hold off until the new page finishes
        ' loading.
        blnPaginaCarregada = False

    End Sub

    Private Sub wvMapa_NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs) Handles wvMapa.NavigationCompleted

        blnPaginaCarregada = True

    End Sub

    ''' <summary>
    ''' Marks every key press on the map control as handled.
    ''' </summary>
    Private Sub wvMapa_KeyDown(sender As Object, e As KeyEventArgs) Handles wvMapa.KeyDown
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Messages look like "Type|value". TryGetWebMessageAsString throws when the page posted a
    ''' non-string, and that case is ignored like an empty message.
    ''' </summary>
    Private Sub wvMapa_WebMessageReceived(sender As Object, e As CoreWebView2WebMessageReceivedEventArgs) Handles wvMapa.WebMessageReceived

        If blnControleCriado = False OrElse blnPaginaCarregada = False Then Exit Sub

        Dim strMsg As String

        Try
            strMsg = e.TryGetWebMessageAsString
        Catch ex As Exception
            strMsg = Nothing
        End Try

        If strMsg Is Nothing Then Exit Sub
        If strMsg = "" Then Exit Sub

        Dim arrMsg() As String = strMsg.Split("|")

        Select Case arrMsg(0)
            Case "Coordenada"
                strRetCoordenada = arrMsg(1)
            ' A radius of "-1" is ignored.
            Case "Raio"
                strRetRaio = arrMsg(1)
                If Not strRetRaio = "-1" Then
                    ' The spin change below comes from the map. This flag stops
                    ' speRaio_EditValueChanged from sending it back to the page, and that handler
                    ' turns the flag on again.
                    ' The dot becomes a comma before the Integer conversion, so this depends on
                    ' the current culture using a comma decimal.
                    If speRaio.Value <> CType(strRetRaio.Replace(".", ","), Integer) Then
                        blnEditaRaio = False
                        speRaio.Value = CType(strRetRaio.Replace(".", ","), Integer)
                    End If
                    ' Cleared so the next radius message is read fresh.
                    strRetRaio = ""
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Returning "-1" when the map is not ready lets the callers' wait loops end at once. Otherwise
    ''' the field is cleared and the page is asked to post a Coordenada message.
    ''' </summary>
    Private Async Sub RetornaCoordenadas()

        If blnControleCriado = False OrElse blnPaginaCarregada = False Then
            strRetCoordenada = "-1"
            Exit Sub
        End If

        strRetCoordenada = ""

        Await wvMapa.ExecuteScriptAsync("RetornaLatLongAlvo();")

    End Sub

    ''' <summary>
    ''' An Async Sub, so EditarRegistro returns before the map is drawn. Only the first row is read,
    ''' and an id with no row leaves the fields as LimpaCampos left them.
    ''' </summary>
    Private Async Sub CarregaDados(idCercaAlvo As String)

        Dim strSQL As String = ""

        Try
            strSQL = "Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaDados " & idCercaAlvo
            Using cnx As New SqlConnection(strConexao)
                cnx.Open()
                Using cmdCarregaDados As New SqlCommand(strSQL, cnx)
                    Using myReader As SqlDataReader = cmdCarregaDados.ExecuteReader(CommandBehavior.CloseConnection)
                        With myReader
                            If .HasRows Then
                                .Read()

                                ' The ! operator reads the named column of the current row.
                                idOrganizacaoRegistro = !idOrganizacao.ToString
                                If IsDBNull(!idCliente) Then
                                    cmbCliente.EditValue = Nothing
                                Else
                                    cmbCliente.EditValue = CType(!idCliente, Long)
                                End If
                                idPOI = CType(!idPOI, Long)
                                txtDescricao.Text = !Descricao.ToString
                                speRaio.Value = CType(!Raio, Decimal)
                                speNivelRisco.Value = CType(!NivelRisco, Decimal)

                                dtInicio = CType(!DataInicio, Date)

                                ' Only the exact sentinel range maps back to duration 0; any other
                                ' range is treated as a limited duration.
                                If Format(dtInicio, "dd/MM/yyyy HH:mm:ss") = "01/01/1900 00:00:00" And
                                    Format(CType(!DataFim, Date), "dd/MM/yyyy HH:mm:ss") = "31/12/9999 00:00:00" Then

                                    cmbDuracao.EditValue = 0

                                Else

                                    cmbDuracao.EditValue = 1

                                End If

                                ' Set after the duration because choosing duration 1 resets dtFim
                                ' to now.
                                dtFim.DateTime = CType(!DataFim, Date)
                                txtEmail.Text = !Email.ToString
                                chkEntrar.Checked = CType(!FlagAlertaEntrada, Boolean)
                                chkSair.Checked = CType(!FlagAlertaSaida, Boolean)
                                VerificaChecked()
                                cmbGerarAlerta.EditValue = !FlagEvento.ToString
                                ' The database text may use a comma decimal, so it is turned into
                                ' a dot before being used as a script number literal.
                                strLatitude = CType(!Latitude, String).Replace(",", ".")
                                strLongitude = CType(!Longitude, String).Replace(",", ".")

                                Dim sCoordenadas As String() = New String(2) {strLatitude, strLongitude, speRaio.Value.ToString()}

                                ' If the page has not loaded, the fields stay filled but the fence
                                ' is not drawn.
                                If Not blnPaginaCarregada Then

                                    Exit Sub

                                End If
                                Await wvMapa.ExecuteScriptAsync("CarregaEndereco(" & strLatitude & ", " & strLongitude & ", " & speRaio.Value.ToString() & ");")

                            End If
                        End With
                    End Using
                End Using
            End Using

        Catch ex As Exception
            Dim Mensagem As String = "Erro: " & ex.Message
            MessageBox.Show(Mensagem, "Carregar Cerca Alvo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' A radius typed by the user makes the form read the current center from the map, wait for the
    ''' reply, and redraw the circle with the new radius. A radius that came from the map only
    ''' re-arms the flag.
    ''' </summary>
    Private Async Sub speRaio_EditValueChanged(sender As Object, e As EventArgs) Handles speRaio.EditValueChanged

        Dim arrCoordenadas As String() = Nothing

        If blnEditaRaio Then
            RetornaCoordenadas()

            While strRetCoordenada = ""
                Application.DoEvents()
            End While

            ' The map was not ready, so nothing is redrawn.
            If strRetCoordenada = "-1" Then Exit Sub

            arrCoordenadas = strRetCoordenada.Replace("(", "").Replace(")", "").Split(",")

            ' A reply without two parts keeps the previous center.
            If arrCoordenadas.Length > 1 Then
                strLatitude = arrCoordenadas(0)
                strLongitude = arrCoordenadas(1)
            End If

            If strLatitude <> "" And strLongitude <> "" Then
                If blnPaginaCarregada Then
                    Await wvMapa.ExecuteScriptAsync("CarregaEndereco(" & strLatitude & ", " & strLongitude & ", " & speRaio.Value.ToString() & ");")
                End If
            End If

        Else
            blnEditaRaio = True
        End If

    End Sub

    ''' <summary>
    ''' The environment is created once, with Main.strFolderApp as its user data folder. Later calls
    ''' skip creation but still clear the page flag so the next wait covers a fresh navigation.
    ''' </summary>
    Private Async Sub InicializaControleMapa()

        If Not blnControleCriado Then

            Dim wvEnvironment As Microsoft.Web.WebView2.Core.CoreWebView2Environment

            wvEnvironment = Await CoreWebView2Environment.CreateAsync(Nothing, Main.strFolderApp, Nothing)
            Await wvMapa.EnsureCoreWebView2Async(wvEnvironment)

        End If

        blnPaginaCarregada = False

    End Sub

End Class
