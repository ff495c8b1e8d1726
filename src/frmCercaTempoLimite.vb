' Maintains fences that raise alerts based on arrival time and time spent inside: a grid lists
' existing fences, and an edit panel loads, validates and saves one fence by calling stored
' procedures built as SQL text. An embedded map page holds the target point and radius. The form
' calls the page's script functions to read the point and to redraw the circle, and the page
' reports a radius change made on the map by changing its document title. Form fields carry state
' between steps: blnEditar chooses insert or update, idOrganizacaoRegistro and dtInicio pass from
' a loaded fence into the save, and strLatitude/strLongitude hold the last known point.
' LimpaCampos runs before CarregaDados or a new entry, so the combos are filled and the map page
' is loaded first.
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls

Public Class frmCercaTempoLimite

    ''' <summary>
    ''' Filled on the background worker's thread and read in RunWorkerCompleted; a new table is
    ''' created on each run, so each load starts from an empty table.
    ''' </summary>
    Dim dTable As dsCadTempoLimiteRetornaGridPrincipal.Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGridDataTable
    ''' <summary>
    ''' Organization of the fence being edited, sent as the first procedure argument on save; "0"
    ''' for a new fence.
    ''' </summary>
    Dim idOrganizacaoRegistro As String = "0"
    ''' <summary>
    ''' Start of the alert period; no control edits it. It is set to now for a new fence or read
    ''' from the loaded fence, so an update keeps the original start.
    ''' </summary>
    Dim dtInicio As Date
    Dim blnEditar As Boolean
    ''' <summary>
    ''' Turned off while the map pushes its radius into speRaio, so speRaio_EditValueChanged does
    ''' not send that same radius back to the map.
    ''' </summary>
    Dim blnEditaRaio As Boolean = True
    Dim idPOI As Long
    ''' <summary>
    ''' Last known target coordinates as dot-decimal text; while either is empty,
    ''' speRaio_EditValueChanged does not redraw the map.
    ''' </summary>
    Dim strLatitude As String
    Dim strLongitude As String

    Private Sub frmCercaTempoLimite_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Call Atualizar()
    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        Dim id As Long

        ' Internal users pass 0 as the organization and other users pass their own; the query also
        ' receives the user id.
        If Main.FlagUsuarioInterno = True Then
            id = 0
        Else
            id = Main.idOrganizacao
        End If

        dTable = New dsCadTempoLimiteRetornaGridPrincipal.Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGridDataTable()

        ' Runs on the worker thread, so it uses only the table and the adapter and no form
        ' controls.
        Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGridTableAdapter.Fill(dTable, id, Main.idUsuario)
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On error the progress indicator is hidden and CarregaGrid is skipped, so the grid keeps
        ' its previous rows.
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Ocorreu um erro ao carregar os dados. Por favor tente novamente.", "Cerca Tempo Limite", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Carrega os dados na grid
        Call CarregaGrid(dTable)

    End Sub

    ''' <summary>
    ''' The flag is set before LimpaCampos, because LimpaCampos resets the field values only when
    ''' blnEditar is False; CarregaDados then fills them from the focused grid row.
    ''' </summary>
    Public Overrides Sub EditarRegistro()
        'Seta flag e muda título da tela
        blnEditar = True

        'Realiza a limpa dos campos antes de carregar os dados para edição
        Call LimpaCampos()

        'Carrega registros
        Call CarregaDados(grdRegistro.GetFocusedDataRow.Item("idSistema").ToString)
    End Sub

    Public Overrides Sub ExcluirRegistro()

        ' The default button is No. The delete call sends the focused row's idSistema and the user
        ' id; if it throws, a short message is shown and the grid is not refreshed.
        If MessageBox.Show("Deseja excluir a cerca: '" & grdRegistro.GetFocusedDataRow.Item("Descrição").ToString & "'?", "Excluir Cerca Tempo Limite", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                'Comando de exclusão SQL
                Call DB.ExecutaSQL("Upd_Dalredex_Cadastro_Cerca_TempoLimite_ApagaRegistro " & grdRegistro.GetFocusedDataRow.Item("idSistema").ToString & "," & Main.idUsuario, Nothing)

                'Exibe mensagem de sucesso
                MessageBox.Show("Registro excluído com sucesso.", "Excluir Cerca Tempo Limite", MessageBoxButtons.OK, MessageBoxIcon.Information)

                'Atualiza a tela com as alterações
                Call Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Returns False when validation fails or any step throws, and True after the statement runs.
    ''' After the leading id used by the update, both procedures take: organization, client,
    ''' description, email, start, end, arrival seconds, stay seconds, radius, entry flag, exit
    ''' flag, alert mode, user, latitude, longitude.
    ''' </summary>
    Public Overrides Function SalvarRegistro() As Boolean

        Dim strSQL As String = ""
        Dim aPOI() As String = Nothing
        Dim msg As String = ""

        Try

            'Valida os dados do formulário
            If Not ValidaDados() Then
                Return False
            End If

            'Monta a SQL de Update
            If wbMapa.Document IsNot Nothing Then
                ' The map returns the target as text such as "(-23.5, -46.6)"; removing the
                ' parentheses and splitting on the comma gives "-23.5" and " -46.6". When the page
                ' has no document, aPOI stays Nothing and the coordinate step below throws, which
                ' ends in the Catch.
                aPOI = CStr(wbMapa.Document.InvokeScript("RetornaLatLongAlvo")).Replace("(", "").Replace(")", "").Split(",")
            End If

            If blnEditar = False Then
                'INSERT
                strSQL = "Ins_Dalredex_Cadastro_Cerca_TempoLimite "
                msg = "Registro cadastrado com sucesso."
            Else
                'UPDATE
                strSQL = "Upd_Dalredex_Cadastro_Cerca_TempoLimite_AtualizaRegistro " & grdRegistro.GetFocusedDataRow.Item("idSistema").ToString & ","
                msg = "Registro atualizado com sucesso."
            End If

            strSQL = strSQL & idOrganizacaoRegistro & ", "

            'Se o cliente estiver em branco, grava 'null'
            If cmbCliente.EditValue Is Nothing Then
                strSQL = strSQL & "null, "
            Else
                strSQL = strSQL & cmbCliente.EditValue.ToString & ", "
            End If

            ' Single quotes inside the text fields are doubled so they stay inside the SQL string
            ' literals.
            strSQL = strSQL & " '" & txtDescricao.Text.Replace("'", "''") & "', '"
            strSQL = strSQL & txtEmail.Text.Replace("'", "''") & "','"

            ' Duration 0 means permanent and is stored as a fixed pair of sentinel dates that
            ' CarregaDados recognises on load. Any other duration saves dtInicio and the chosen
            ' end date in day/month/year form.
            If cmbDuracao.EditValue.ToString = "0" Then
                'Permanente
                strSQL = strSQL & "01/01/1900 00:00:00','31/12/9999 00:00:00', "
            Else
                strSQL = strSQL & Format(dtInicio, "dd/MM/yyyy HH:mm:ss") & "','" & Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss") & "', "
            End If

            ' Time editors are stored as seconds since midnight, so 01:30:00 becomes 5400;
            ' CarregaDados adds those seconds back onto the editor's date part.
            strSQL = strSQL & CInt(tedHoraChegada.Time.TimeOfDay.TotalSeconds) & ", "
            strSQL = strSQL & CInt(tedPermanencia.Time.TimeOfDay.TotalSeconds) & ", "
            strSQL = strSQL & speRaio.Value & ", "
            strSQL = strSQL & IIf(chkEntrar.Checked = True, 1, 0).ToString & ", "
            strSQL = strSQL & IIf(chkSair.Checked = True, 1, 0).ToString & ", "
            strSQL = strSQL & cmbGerarAlerta.EditValue.ToString & ", "
            strSQL = strSQL & Main.idUsuario & ","
            strSQL = strSQL & ValorCoordenada(aPOI(0)) & ","
            strSQL = strSQL & ValorCoordenada(aPOI(1))

            'Executa SQL
            Call DB.ExecutaSQL(strSQL, Nothing)

            'Exibe mensagem de sucesso
            MessageBox.Show(msg, "Salvar Cerca Tempo Limite", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'Atualiza dados
            Call Atualizar()

        Catch ex As Exception

            'Exibe mensagem de erro
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Cerca Tempo Limite", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False

        End Try

        Return True
    End Function

    ''' <summary>
    ''' Parses with the invariant culture, so the dot is always the decimal separator whatever the
    ''' machine's culture. The value is written back in round-trip form, so no comma can split the
    ''' argument list. Text that is not a number throws FormatException, which SalvarRegistro
    ''' reports as a save error. Example: " -46.6" parses and returns "-46.6".
    ''' </summary>
    Private Function ValorCoordenada(ByVal valor As String) As String
        Dim numero As Double
        If Not Double.TryParse(valor, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, numero) Then
            Throw New FormatException()
        End If
        Return numero.ToString("R", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Clearing with blnEditar False also resets the field values to the new-fence defaults.
    ''' </summary>
    Public Overrides Sub NovoRegistro()
        blnEditar = False

        Call LimpaCampos()
    End Sub

    Private Sub LimpaCampos()

        'Código do sistema necessário para não duplicar nome de cerca
        idOrganizacaoRegistro = "0"

        lblCamposObrigatorios.Visible = True

        'Carrega combo de clientes
        Call Main.PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)

        ' The combos are refilled on every clear, before any value is assigned, so the values set
        ' below or in CarregaDados find their items.
        Call Main.PreencheComboDevExpress(cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)
        Call Main.PreencheComboDevExpress(cmbGerarAlerta, "Qry_Dalredex_Cadastro_Geral_RetornaTipoGeracaoAlerta", "Tipo", "idGeracao", True, False)
        strLatitude = ""
        strLongitude = ""

        If blnEditar = False Then
            'Só limpa os campos na hora de uma inserção, porque se for uma edição, os dados serão carregados pela função 'CarregaDados'
            cmbDuracao.EditValue = 0

            ' New-fence defaults: start and end at now, radius 500, no violation type checked,
            ' alert mode 0.
            dtInicio = Date.Now
            dtFim.DateTime = Date.Now
            txtDescricao.Text = ""
            txtEmail.Text = ""
            speRaio.Value = 500 'Padrão inicial de 500mts
            chkEntrar.Checked = False
            chkSair.Checked = False
            cmbGerarAlerta.EditValue = 0
        End If

        'Limpa eventuais validações gravadas
        txtDescricao.ErrorIcon = Nothing
        ' Clears error text left on these fields by an earlier ValidaDados run.
        txtDescricao.ErrorText = ""

        txtEmail.ErrorIcon = Nothing
        txtEmail.ErrorText = ""

        chkSair.ErrorIcon = Nothing
        chkSair.ErrorText = ""

        'Coloca o foco no campo de cliente
        cmbCliente.Focus()

        ' The map page is reloaded on every clear. The loop processes messages until loading
        ' completes, so later InvokeScript calls in CarregaDados and SalvarRegistro find the
        ' page's script functions.
        wbMapa.Navigate(Main.strCaminhoMapas & "CercaTempoLimite.html")

        While wbMapa.ReadyState <> WebBrowserReadyState.Complete

            Application.DoEvents()

        End While

        ' One more message pass handles events queued while the page finished loading.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Checks every rule instead of stopping at the first failure, so each invalid field gets its
    ''' error text in one pass. Email is optional. The end date is checked only while visible, which
    ''' means a timed duration, and it must not be earlier than now.
    ''' </summary>
    Private Function ValidaDados() As Boolean

        Dim blnRetorno As Boolean = True

        'Valida campo Descrição
        If txtDescricao.Text = "" Then
            txtDescricao.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtDescricao.ErrorText = "O campo DESCRIÇÃO não pode estar em branco!"
            blnRetorno = False
        End If

        'Valida campo E-mail
        If txtEmail.Text <> "" Then
            If Not Main.ValidaEmail(txtEmail.Text) Then
                txtEmail.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtEmail.ErrorText = "O campo E-MAIL possui valor inválido!"
                blnRetorno = False
            End If
        End If
        If dtFim.Visible = True Then
            If ((dtFim.DateTime).Subtract(Date.Now)).TotalSeconds < 0 Then
                dtFim.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                dtFim.ErrorText = "O campo DATA DE FIM deve conter uma data superior ao dia atual!"
                blnRetorno = False
            End If
        End If
        If chkEntrar.Checked = False And chkSair.Checked = False Then
            chkSair.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            chkSair.ErrorText = "É necessário marcar ao menos um tipo de violação da cerca!"
            blnRetorno = False
        End If

        Return blnRetorno

    End Function

    ''' <summary>
    ''' Reads one fence by id and fills the form; it expects LimpaCampos to have filled the combos
    ''' and loaded the map. On an error, the message shows the exception text and any fields already
    ''' filled stay filled.
    ''' </summary>
    Private Sub CarregaDados(ByVal idCercaAlvo As String)

        Dim strSQL As String = ""

        Try

            'Monta a SQL de consulta
            strSQL = "Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaDados " & idCercaAlvo

            Using cn As New SqlConnection(Main.strConexao)

                cn.Open()

                Using cmd As New SqlCommand(strSQL, cn)
                    ' With CloseConnection, disposing the reader also closes the connection.
                    Using dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                        If dr.HasRows Then

                            'Carrega os dados
                            dr.Read()

                            ' Kept so that an update writes back the same organization.
                            idOrganizacaoRegistro = dr.Item("idOrganizacao").ToString

                            If IsDBNull(dr.Item("idCliente")) Then
                                cmbCliente.EditValue = Nothing
                            Else
                                cmbCliente.EditValue = CLng(dr.Item("idCliente"))
                            End If

                            idPOI = CLng(dr.Item("idPOI"))
                            txtDescricao.Text = dr.Item("Descricao").ToString
                            speRaio.Value = CDec(dr.Item("Raio"))
                            dr.Item("Raio").ToString.Replace(",", ".")
                            dtInicio = CDate(dr.Item("DataInicio"))
                            ' The fence counts as permanent only when both sentinel bounds match.
                            ' A change to cmbDuracao runs cmbDuracao_EditValueChanged, which sets
                            ' dtFim to now, so the stored end date is assigned after this choice.
                            If Format(dtInicio, "dd/MM/yyyy HH:mm:ss") = "01/01/1900 00:00:00" And Format(CDate(dr.Item("DataFim")), "dd/MM/yyyy HH:mm:ss") = "31/12/9999 00:00:00" Then
                                'Se as datas forem '01/01/1900' e '31/12/9999' configura para permanente
                                cmbDuracao.EditValue = 0
                            Else
                                cmbDuracao.EditValue = 1
                            End If
                            dtFim.DateTime = CDate(dr.Item("DataFim"))

                            txtEmail.Text = dr.Item("Email").ToString

                            ' Stored seconds are added to the editor's date part, so 5400 shows as
                            ' 01:30:00.
                            tedHoraChegada.Time = tedHoraChegada.Time.Date.AddSeconds(dr.Item("HoraChegada").ToString)
                            tedPermanencia.Time = tedPermanencia.Time.Date.AddSeconds(dr.Item("Permanencia").ToString)
                            chkEntrar.Checked = CBool(dr.Item("FlagAlertaEntrada"))
                            chkSair.Checked = CBool(dr.Item("FlagAlertaSaida"))
                            ' Recolours the checkboxes to match the loaded flags.
                            VerificaChecked()

                            cmbGerarAlerta.EditValue = dr.Item("FlagEvento").ToString

                            ' Commas become dots so the map script receives dot-decimal
                            ' coordinates.
                            strLatitude = CStr(dr.Item("Latitude")).Replace(",", ".")
                            strLongitude = CStr(dr.Item("Longitude")).Replace(",", ".")

                            ' Latitude, longitude and radius are passed in that order to place the
                            ' target and circle. Script errors are ignored so a map failure does
                            ' not stop the load.
                            Dim myPOI() As String = {strLatitude, strLongitude, speRaio.Value.ToString}
                            Try
                                If wbMapa.Document IsNot Nothing Then
                                    wbMapa.Document.InvokeScript("CarregaEndereco", myPOI)
                                End If
                            Catch ex As Exception

                            End Try

                        End If

                    End Using
                End Using

            End Using


        Catch ex As Exception
            Dim strMsg As String
            strMsg = "Erro: " & ex.Message
            MessageBox.Show("Ocorreu um erro ao carregar o registro. Os dados exibidos podem estar incompletos." & vbCrLf & strMsg, "Editar Cerca Tempo Limite", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' The page changes its title to signal a radius set on the map. The radius is read into
    ''' speRaio with blnEditaRaio off, so the value is not sent back to the map.
    ''' </summary>
    Private Sub wbMapa_DocumentTitleChanged(sender As Object, e As EventArgs) Handles wbMapa.DocumentTitleChanged
        blnEditaRaio = False
        Dim raio As String = wbMapa.Document.InvokeScript("RetornaRaio")
        speRaio.Value = CDec(raio)
        blnEditaRaio = True
    End Sub

    ''' <summary>
    ''' Checks whether the map has a target. If RetornaLatLongAlvo throws, a new fence's radius
    ''' change is cancelled, while an edited fence may still change its radius. The returned text is
    ''' not used.
    ''' </summary>
    Private Sub speRaio_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles speRaio.EditValueChanging
        If wbMapa.ReadyState = WebBrowserReadyState.Complete Then
            If wbMapa.Document IsNot Nothing Then
                Try
                    Dim strRetorno As String = wbMapa.Document.InvokeScript("RetornaLatLongAlvo").ToString
                Catch ex As Exception
                    If blnEditar = False Then
                        e.Cancel = True
                    End If
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sends the new radius to the map. The target comes from the map when it returns two parts,
    ''' otherwise from the last stored strLatitude/strLongitude; with "(1.5,2.5)" the map is redrawn
    ''' with {"1.5", "2.5", radius}.
    ''' </summary>
    Private Sub speRaio_EditValueChanged(sender As Object, e As EventArgs) Handles speRaio.EditValueChanged
        Dim aPOI As String() = Nothing
        If blnEditaRaio = True Then
            If wbMapa.ReadyState = WebBrowserReadyState.Complete Then
                If wbMapa.Document IsNot Nothing Then
                    Try
                        Dim strPOI As Object = wbMapa.Document.InvokeScript("RetornaLatLongAlvo").ToString
                        If strPOI IsNot Nothing Then
                            aPOI = strPOI.ToString.Replace("(", "").Replace(")", "").Split(",")
                            If aPOI.Length > 1 Then
                                strLatitude = aPOI(0)
                                strLongitude = aPOI(1)
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                End If

                If strLatitude <> "" And strLongitude <> "" Then
                    Dim myPOI() As String = {strLatitude, strLongitude, speRaio.Value.ToString}
                    Try
                        If wbMapa.Document IsNot Nothing Then
                            wbMapa.Document.InvokeScript("CarregaEndereco", myPOI)
                        End If
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub chkEntrar_CheckedChanged(sender As Object, e As EventArgs) Handles chkEntrar.CheckedChanged
        VerificaChecked()
    End Sub

    Private Sub chkSair_CheckedChanged(sender As Object, e As EventArgs) Handles chkSair.CheckedChanged
        VerificaChecked()
    End Sub

    ''' <summary>
    ''' Checked boxes get the highlight colour and unchecked ones are transparent. When neither is
    ''' checked, both are highlighted, matching the ValidaDados rule that at least one is required.
    ''' </summary>
    Private Sub VerificaChecked()
        If chkEntrar.Checked = True Then
            chkEntrar.BackColor = Color.FromArgb(207, 222, 241)
        Else
            chkEntrar.BackColor = Color.Transparent
        End If
        If chkSair.Checked = True Then
            chkSair.BackColor = Color.FromArgb(207, 222, 241)
        Else
            chkSair.BackColor = Color.Transparent
        End If
        If chkEntrar.Checked = False And chkSair.Checked = False Then
            chkEntrar.BackColor = Color.FromArgb(207, 222, 241)
            chkSair.BackColor = Color.FromArgb(207, 222, 241)
        End If
    End Sub

    ''' <summary>
    ''' EditValue is read as a Boolean. 0 (permanent) hides the end date, so ValidaDados skips it;
    ''' any other value shows it and resets it to now.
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

End Class
