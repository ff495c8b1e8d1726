Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraEditors
Imports Microsoft.Web.WebView2.Core

Public Class frmPontoInteresse

    ''' <summary>
    ''' Chooses between insert and update in SalvarRegistro, and whether LimpaCampos clears the
    ''' description. EditarRegistro sets it to True and NovoRegistro sets it to False.
    ''' </summary>
    Dim blnEditar As Boolean
    ''' <summary>
    ''' Filled on the background worker's thread, then passed to CarregaGrid when the worker
    ''' completes. Each run replaces it with a new table.
    ''' </summary>
    Dim dTable As dsCadPontoInteresseGridPrincipal.Qry_Dalredex_Cadastro_PontoInteresse_RetornaGridDataTable

    ''' <summary>
    ''' Concatenated as is into the save command. LimpaCampos resets it to "0" for both new and
    ''' edited records.
    ''' </summary>
    Dim idOrganizacaoRegistro As String = "0"

    'Plataforma dos Mapas
    Dim blnControleCriado As Boolean
    ''' <summary>
    ''' NavigationStarting and InicializaControleMapa set this to False, and NavigationCompleted
    ''' sets it to True. VerificaPaginaCarregada and CarregaDados depend on it.
    ''' </summary>
    Dim blnPaginaCarregada As Boolean
    ''' <summary>
    ''' Holds the map's reply. "" means a reply is awaited, "-1" means the map was not ready, and
    ''' any other value is the text after "Coordenada|" in a web message.
    ''' </summary>
    Dim strRetCoordenada As String = ""

    Private Sub frmPontoInteresse_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loads the grid each time the form is shown. Saves and deletes call Atualizar again
        ' afterwards.
        Me.Atualizar()
    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork

        Dim idOrganizacao As Long

        If FlagUsuarioInterno Then
            idOrganizacao = 0
        Else
            idOrganizacao = Main.idOrganizacao
        End If

        ' A new table is used on each run because Fill adds rows to whatever the table already
        ' holds, so reusing the old table would merge the two loads.
        dTable = New dsCadPontoInteresseGridPrincipal.Qry_Dalredex_Cadastro_PontoInteresse_RetornaGridDataTable
        Me.Qry_Dalredex_Cadastro_PontoInteresse_RetornaGridTableAdapter.Fill(dTable, idOrganizacao, idUsuario, 0)
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' After an error the grid is still loaded, using the new table that Fill left empty or
        ' partly filled.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Erro ao carregar os registros.", "Ponto de Interesse", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Me.CarregaGrid(dTable)
    End Sub

    Public Overrides Sub EditarRegistro()
        ' The mode is set before LimpaCampos runs. LimpaCampos waits until the map page has
        ' loaded, so the blnPaginaCarregada check in CarregaDados passes and the stored point can
        ' be drawn.
        blnEditar = True
        LimpaCampos()
        CarregaDados(grdRegistro.GetFocusedDataRow()("idSistema").ToString)
    End Sub

    Public Overrides Sub ExcluirRegistro()
        ' The default button is No, so pressing Enter does not delete the record.
        If MessageBox.Show("Deseja excluir o ponto de interesse: '" & grdRegistro.GetFocusedDataRow()("Descrição").ToString & "'?", "Excluir Ponto de Interesse", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                ' The focused row's idSistema and the user id are passed as the procedure's two
                ' arguments. On failure the grid is not refreshed.
                DB.ExecutaSQL("Upd_Dalredex_Cadastro_PontoInteresse_ApagaRegistro " & grdRegistro.GetFocusedDataRow()("idSistema").ToString & "," & idUsuario, Nothing)
                MessageBox.Show("Registro excluído com sucesso.", "Excluir Ponto de Interesse", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If
    End Sub

    Public Overrides Function SalvarRegistro() As Boolean

        Dim strSQL As String = ""
        Dim strMsgRetorno As String = ""
        Dim Coordenada As String = ""

        Try

            ' ValidaDados also fetches the point from the map, so it must run before
            ' strRetCoordenada is read.
            If Not ValidaDados() Then
                SalvarRegistro = False
                Exit Function
            End If

            ' ValidaDados has asked the map for the point.
            Coordenada = strRetCoordenada

            If Not blnEditar Then
                strSQL = "Ins_Dalredex_Cadastro_PontoInteresse "
                strMsgRetorno = "Registro cadastrado com sucesso."
            Else
                ' The update uses the focused grid row, so the focus has to stay on the row that
                ' EditarRegistro loaded.
                strSQL = "Upd_Dalredex_Cadastro_PontoInteresse_AtualizaRegistro " & grdRegistro.GetFocusedDataRow()("idSistema").ToString & ","
                strMsgRetorno = "Registro atualizado com sucesso."
            End If

            ' The arguments are sent in this order: the id (updates only), the organization, the
            ' client or null, the category, the description, the two coordinates, the literal
            ' "Lazer", and the user.
            strSQL = strSQL & idOrganizacaoRegistro & ", "

            If cmbCliente.EditValue Is Nothing Then
                strSQL = strSQL & "null, '"
            Else
                strSQL = strSQL & cmbCliente.EditValue.ToString & ", '"
            End If

            ' Quotes are doubled so the text stays inside the SQL literal. For example, d'água is
            ' sent as 'd''água'.
            strSQL = strSQL & cmbCategoria.EditValue.ToString.Replace("'", "''") & "','"
            ' If the map was not ready, the coordinate is "-1". It splits into one part, so
            ' FormataCoordenada throws, the catch shows the error, and the function returns False.
            strSQL = strSQL & txtDescricao.Text.Replace("'", "''") & "'," & FormataCoordenada(Coordenada) & ",'" & "Lazer" & "'," & idUsuario

            Call DB.ExecutaSQL(strSQL, Nothing)

            MessageBox.Show(strMsgRetorno, "Salvar Ponto de Interesse", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.Atualizar()

        Catch ex As Exception
            ' Any failure, whether in formatting, the database or a null category, ends here. The
            ' function returns False and the grid is not refreshed.
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Ponto de Interesse", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SalvarRegistro = False
            Exit Function
        End Try

        Return True

    End Function

    Public Overrides Sub NovoRegistro()
        blnEditar = False
        LimpaCampos()
    End Sub

    Private Function FormataCoordenada(coordenada As String) As String
        ' Strips the parentheses and splits on the comma, for example "(-23.5, -46.6)" becomes
        ' "-23.5" and " -46.6". Any count other than two parts is rejected.
        Dim partes As String() = coordenada.Replace("(", "").Replace(")", "").Split(","c)
        If partes.Length <> 2 Then Throw New FormatException()
        For i As Integer = 0 To partes.Length - 1
            Dim valor As Double
            ' Parsing uses the invariant culture. NaN and infinities are rejected because they
            ' would be written as text rather than as numbers.
            If Not Double.TryParse(partes(i).Trim(), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, valor) OrElse Double.IsNaN(valor) OrElse Double.IsInfinity(valor) Then
                Throw New FormatException()
            End If
            ' The "R" format keeps full precision and always uses '.', so the comma in the result
            ' separates only the two SQL arguments.
            partes(i) = valor.ToString("R", System.Globalization.CultureInfo.InvariantCulture)
        Next
        Return String.Join(",", partes)
    End Function

    Private Sub LimpaCampos()

        ' InicializaControleMapa is Async Sub and returns at its first Await. The wait loops pump
        ' messages until CoreWebView2 exists and the page has loaded, because Navigate needs
        ' CoreWebView2 to be set.
        InicializaControleMapa()
        VerificaControleCriado()
        wvMapa.CoreWebView2.Navigate(strCaminhoMapas & "PontoInteresse.html")
        VerificaPaginaCarregada()

        idOrganizacaoRegistro = "0"
        lblCamposObrigatorios.Visible = True

        ' Both combos are refilled each time the fields are cleared, before CarregaDados assigns
        ' its values.
        Main.PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        Main.PreencheComboDevExpress(cmbCategoria, "Qry_Dalredex_Cadastro_PontoInteresse_RetornaCategoria", "POICategoria", "POICategoria", True, False)

        If Not blnEditar Then
            txtDescricao.Text = ""
        End If

        ' Clears the error left by the previous validation.
        txtDescricao.ErrorIcon = Nothing
        txtDescricao.ErrorText = ""

        cmbCliente.Focus()

    End Sub

    Private Function ValidaDados() As Boolean

        Dim blnRetorno As Boolean = True

        ' A blank description does not stop validation, so the point is still requested from the
        ' map.
        If txtDescricao.Text = "" Then
            txtDescricao.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtDescricao.ErrorText = "O campo DESCRIÇÃO não pode estar em branco!"
            blnRetorno = False
        End If

        ' The point picked on the map, which SalvarRegistro saves ("-1" while the map is not loaded).
        RetornaCoordenadas()
        ' RetornaCoordenadas sets "" and starts the script without waiting, and the reply arrives
        ' through WebMessageReceived. The loop therefore pumps messages in 10 ms steps for up to
        ' 10 seconds. When the map is not ready, "-1" is already set and the loop is skipped.
        Dim dtLimite As Date = Now.AddSeconds(10)
        Do While strRetCoordenada = "" AndAlso Now < dtLimite
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        ' Both messages use the description box, so this text replaces the blank-description text
        ' when both checks fail.
        If strRetCoordenada = "" Then
            txtDescricao.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtDescricao.ErrorText = "O ENDEREÇO não pode estar em branco!"
            blnRetorno = False
        End If

        ValidaDados = blnRetorno

    End Function

#Region "Plataforma de Mapas"
    Private Sub VerificaControleCriado()
        ' Pumps messages without sleeping and returns only once the event handler has set the
        ' flag.
        Do While blnControleCriado = False
            Application.DoEvents()
        Loop
    End Sub
    Private Sub VerificaPaginaCarregada()
        Do While blnPaginaCarregada = False
            Application.DoEvents()
        Loop
    End Sub

    Private Sub wvMapa_CoreWebView2InitializationCompleted(sender As Object, e As CoreWebView2InitializationCompletedEventArgs) Handles wvMapa.CoreWebView2InitializationCompleted
        blnControleCriado = True
    End Sub

    ''' <summary>
    ''' Every navigation clears the flag, including the one started by LimpaCampos.
    ''' </summary>
    Private Sub wvMapa_NavigationStarting(sender As Object, e As CoreWebView2NavigationStartingEventArgs) Handles wvMapa.NavigationStarting
        blnPaginaCarregada = False
    End Sub

    Private Sub wvMapa_NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs) Handles wvMapa.NavigationCompleted
        blnPaginaCarregada = True
    End Sub

    Private Sub wvMapa_KeyDown(sender As Object, e As KeyEventArgs) Handles wvMapa.KeyDown
        ' Marks every key pressed on the map control as handled.
        e.Handled = True
    End Sub

    Private Sub wvMapa_WebMessageReceived(sender As Object, e As CoreWebView2WebMessageReceivedEventArgs) Handles wvMapa.WebMessageReceived

        ' Messages are accepted when either flag is set.
        If blnControleCriado OrElse blnPaginaCarregada Then

            Dim mensagem As String

            Try
                ' This call throws when the message is not a string, and such a message is treated
                ' as no message.
                mensagem = e.TryGetWebMessageAsString
            Catch ex As Exception
                mensagem = Nothing
            End Try

            If Not mensagem Is Nothing AndAlso Not String.Equals(mensagem, "") Then

                ' Messages have the form "type|data". Only "Coordenada" is handled, so
                ' "Coordenada|(-23.5, -46.6)" stores "(-23.5, -46.6)".
                Dim arrDados As String() = mensagem.Split("|"c)
                Select Case arrDados(0)
                    Case "Coordenada"
                        strRetCoordenada = arrDados(1)
                End Select

            End If

        End If

    End Sub

    Private Async Sub RetornaCoordenadas()

        ' Clearing the value before running the script lets ValidaDados detect the reply. When the
        ' map is not ready, "-1" ends its wait at once.
        If blnControleCriado AndAlso blnPaginaCarregada Then
            strRetCoordenada = ""
            Await Me.wvMapa.ExecuteScriptAsync("RetornaLatLong();")
        Else
            strRetCoordenada = "-1"
        End If

    End Sub

    ''' <summary>
    ''' The command behavior closes the connection along with the reader. Only the first returned
    ''' row is used.
    ''' </summary>
    Private Async Sub CarregaDados(idPOI As String)
        Dim sql As String

        Try
            sql = "Qry_Dalredex_Cadastro_PontoInteresse_RetornaDados " & idPOI

            Using cn As New SqlClient.SqlConnection(strConexao)

                cn.Open()

                Using cmd As New SqlClient.SqlCommand(sql, cn)

                    Using dr As SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                        If dr.HasRows Then

                            dr.Read()

                            ' A null client clears the combo.
                            If IsDBNull(dr("idCliente")) Then
                                cmbCliente.EditValue = Nothing
                            Else
                                cmbCliente.EditValue = CLng(dr("idCliente"))
                            End If

                            cmbCategoria.EditValue = dr("Categoria").ToString()
                            txtDescricao.Text = dr("Descricao").ToString()

                            ' Commas are turned into dots so the values form valid JavaScript
                            ' numbers, for example "-23,5" becomes "-23.5".
                            Dim Latitude As String = CStr(dr("Latitude")).Replace(",", ".")
                            Dim Longitude As String = CStr(dr("Longitude")).Replace(",", ".")
                            Dim Coordenadas As String() = {Latitude, Longitude}

                            ' Draws the stored point only when the page has loaded, which
                            ' LimpaCampos waited for.
                            If blnPaginaCarregada Then
                                Await Me.wvMapa.ExecuteScriptAsync("CarregaEndereco(" & Latitude & ", " & Longitude & ");")
                            End If

                        End If

                    End Using

                End Using

            End Using

        Catch ex As Exception
            Dim strErro As String
            strErro = "Erro: " & ex.Message
            MessageBox.Show(strErro, "Editar Ponto de Interesse", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Async Sub InicializaControleMapa()
        If Not blnControleCriado Then
            ' Creates the browser environment with strFolderApp as its data folder. This happens
            ' only while blnControleCriado is still False.
            Dim environment = Await CoreWebView2Environment.CreateAsync(Nothing, strFolderApp, Nothing)
            Await wvMapa.EnsureCoreWebView2Async(environment)
        End If
        ' Resets the flag so VerificaPaginaCarregada waits for the navigation that follows.
        blnPaginaCarregada = False
    End Sub


#End Region


End Class
