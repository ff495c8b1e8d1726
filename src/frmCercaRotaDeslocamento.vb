' Maintains route-displacement fences: it lists them in a grid, edits one record at a time, and
' saves or deletes through stored procedures. The grid loads on a background worker, which fills
' the shared dTable field for the completion handler to read. Editing calls LimpaCampos, then
' CarregaDados. The blnEditar flag must be set before LimpaCampos, because LimpaCampos resets the
' fields only for a new record. The route comes from an embedded HTML map: its markers are pushed
' in through script calls when a record loads, and read back through script calls when it is
' saved.
Imports System.Data.SqlClient

Public Class frmCercaRotaDeslocamento

    Inherits frmMatrizCadastro

    Dim blnEditar As Boolean
    ''' <summary>
    ''' Written by bgwGrid_DoWork on the worker thread and read by bgwGrid_RunWorkerCompleted, so a
    ''' new table is created on each refresh.
    ''' </summary>
    Dim dTable As dsCadDeslocamentoGridPrincipal.Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaGridDataTable
    ''' <summary>
    ''' Keeps the loaded record's organization, so an update sends that organization rather than the
    ''' current user's; LimpaCampos resets it to "0".
    ''' </summary>
    Private idOrganizacaoRegistro As String = "0"
    ''' <summary>
    ''' Start date of the alert period. It has no control: a new record takes the time of clearing,
    ''' and an edited record keeps the loaded value.
    ''' </summary>
    Private dtInicio As Date
    ''' <summary>
    ''' Set by CarregaDados on any exception. SalvarRegistro checks it so a partly loaded record
    ''' cannot be saved over the stored one.
    ''' </summary>
    Private blnFalhaCarga As Boolean = False

    '#Region "Desenhar no Mapa de Selecao da Posicao"
    Private Sub frmCercaRotaDeslocamento_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Atualizar()
    End Sub

    '#End Region

    '#Region "Atualizar Grid"
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        Dim lCliente As Long

        ' Internal users pass client 0 to the grid query, and everyone else passes their own
        ' organization id; the user id is always passed as well.
        If Main.FlagUsuarioInterno Then
            lCliente = 0
        Else
            lCliente = CLng(Main.idOrganizacao)
        End If

        dTable = New dsCadDeslocamentoGridPrincipal.Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaGridDataTable
        Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaGridTableAdapter.Fill(dTable, lCliente, CLng(Main.idUsuario))
    End Sub

    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On error the progress indicator is hidden and the grid keeps its previous contents,
        ' because CarregaGrid is skipped.
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Ocorreu um erro ao carregar a lista de registros.", "Cerca Rota Deslocamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Call CarregaGrid(dTable)
    End Sub
    '#End Region

    '#Region "Sobrescritas Menu"
    Public Overrides Sub EditarRegistro()
        blnEditar = True
        Call LimpaCampos()
        CarregaDados(Me.grdRegistro.GetFocusedDataRow.Item("idSistema").ToString)
    End Sub

    Public Overrides Sub ExcluirRegistro()
        ' The default button is No (Button2), so pressing Enter does not delete. The grid is
        ' refreshed only after the procedure succeeds.
        If MessageBox.Show("Deseja excluir a cerca: '" & Me.grdRegistro.GetFocusedDataRow.Item("Descrição").ToString & "'?", "Excluir Cerca Rota Deslocamento", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                Call ExecutaProcedimento("Upd_Dalredex_Cadastro_Cerca_Deslocamento_ApagaRegistro", Me.grdRegistro.GetFocusedDataRow.Item("idSistema"), Main.idUsuario)
                MessageBox.Show("Registro excluído com sucesso.", "Excluir Cerca Rota Deslocamento", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If
    End Sub

    Public Overrides Function SalvarRegistro() As Boolean
        Dim strSql As String = ""
        Dim strMsgRetorno As String = ""
        Dim wbMapaLat As String = ""
        Dim wbMapaLong As String = ""
        Dim alValores As New ArrayList

        Try
            ' An edit whose load failed is refused before validation, so stale or empty fields
            ' never reach the update procedure.
            If blnEditar AndAlso blnFalhaCarga Then
                MessageBox.Show("Os dados do registro não foram carregados. Por favor abra o registro novamente.", "Erro ao Salvar Cerca Rota Deslocamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If ValidaDados() = False Then
                Return False
            End If

            ' Parameter order matters because CriaComando binds by position. An update starts with
            ' idSistema, so it sends 13 values, against 12 for an insert.
            If blnEditar = False Then
                strSql = "Ins_Dalredex_Cadastro_Cerca_Deslocamento"
                strMsgRetorno = "Registro cadastrado com sucesso."
            Else
                strSql = "Upd_Dalredex_Cadastro_Cerca_Deslocamento_AtualizaRegistro"
                alValores.Add(Me.grdRegistro.GetFocusedDataRow.Item("idSistema"))
                strMsgRetorno = "Registro atualizado com sucesso."
            End If

            If blnEditar Then
                alValores.Add(idOrganizacaoRegistro)
            Else
                alValores.Add(Main.idOrganizacao)
            End If
            If Me.cmbCliente.EditValue Is Nothing Then
                alValores.Add(DBNull.Value)
            Else
                alValores.Add(Me.cmbCliente.EditValue)
            End If

            alValores.Add(Me.txtDescricao.Text)
            ' Duration "0" is stored as the range 01/01/1900 to 31/12/9999. CarregaDados
            ' recognises exactly these two values and maps them back to duration 0.
            If Me.cmbDuracao.EditValue.ToString = "0" Then
                alValores.Add("01/01/1900 00:00:00")
                alValores.Add("31/12/9999 00:00:00")
            Else
                alValores.Add(Format(dtInicio, "dd/MM/yyyy HH:mm:ss"))
                alValores.Add(Format(Me.dtFim.DateTime, "dd/MM/yyyy HH:mm:ss"))
            End If
            alValores.Add(Me.txtEmail.Text)
            alValores.Add(Me.speRaio.Value)
            alValores.Add(Me.cmbSentidoRota.EditValue)
            alValores.Add(Me.cmbGerarAlerta.EditValue)
            alValores.Add(Main.idUsuario)

            'Recupera Lat e Long
            If Not wbMapa.Document Is Nothing Then
                With wbMapa.Document
                    'Lat/Long
                    wbMapaLat = CStr(.InvokeScript("RecuperaLatLong")).Replace("(", "").Replace(")", "")
                    wbMapaLong = CStr(.InvokeScript("RecuperaWayPoint")).Replace("(", "").Replace(")", "")
                End With
            End If

            alValores.Add(wbMapaLat)
            alValores.Add(wbMapaLong)

            Call ExecutaProcedimento(strSql, alValores.ToArray)
            MessageBox.Show(strMsgRetorno, "Salvar Cerca Rota Deslocamento", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Call Atualizar()
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Cerca Rota Deslocamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Return True
    End Function

    Public Overrides Sub NovoRegistro()
        blnEditar = False
        Call LimpaCampos()
    End Sub

    Private Function CriaComando(ByVal strProcedimento As String, ByVal sqlConn As SqlConnection, ByVal ParamArray valores() As Object) As SqlCommand
        Dim sqlComm As New SqlCommand()
        Dim nomes(valores.Length - 1) As String

        sqlComm.Connection = sqlConn
        For i As Integer = 0 To valores.Length - 1
            nomes(i) = "@p" & i.ToString
            sqlComm.Parameters.AddWithValue(nomes(i), valores(i))
        Next
        ' No CommandType is set, so the text runs as a batch that executes the procedure with the
        ' parameters in order.
        sqlComm.CommandText = strProcedimento & " " & String.Join(", ", nomes)

        Return sqlComm
    End Function

    ''' <summary>
    ''' Opens its own connection for each call, and any SQL exception propagates to the caller's
    ''' Try.
    ''' </summary>
    Private Sub ExecutaProcedimento(ByVal strProcedimento As String, ByVal ParamArray valores() As Object)
        Using sqlConn As New SqlConnection(Main.strConexao)
            sqlConn.Open()
            Using sqlComm As SqlCommand = CriaComando(strProcedimento, sqlConn, valores)
                sqlComm.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    '#End Region

    '#Region "Métodos"
    Private Sub LimpaCampos()
        idOrganizacaoRegistro = "0"
        Me.lblCamposObrigatorios.Visible = True

        ' The combos are reloaded on every clear, for both new and edited records, so lists always
        ' come from the database.
        Call Main.PreencheComboDevExpress(Me.cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        Call Main.PreencheComboDevExpress(Me.cmbSentidoRota, "Qry_Dalredex_Cadastro_Geral_RetornaSentidoRota", "Descricao", "idSentido", True, False)
        Call Main.PreencheComboDevExpress(Me.cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)
        Call Main.PreencheComboDevExpress(Me.cmbGerarAlerta, "Qry_Dalredex_Cadastro_Geral_RetornaTipoGeracaoAlerta", "Tipo", "idGeracao", True, False)

        ' For an edit these defaults are skipped, because CarregaDados fills the fields next.
        ' Setting duration 0 hides the end date through cmbDuracao_EditValueChanged.
        If Not blnEditar Then
            Me.cmbDuracao.EditValue = 0
            dtInicio = Date.Now
            Me.dtFim.DateTime = Date.Now
            Me.txtDescricao.Text = ""
            Me.txtEmail.Text = ""
            Me.speRaio.Value = 100
            Me.cmbGerarAlerta.EditValue = 0
        End If

        Me.txtDescricao.ErrorIcon = Nothing
        Me.txtDescricao.ErrorText = ""
        Me.txtEmail.ErrorIcon = Nothing
        Me.txtEmail.ErrorText = ""
        Me.dtFim.ErrorIcon = Nothing
        Me.dtFim.ErrorText = ""

        Me.cmbCliente.Focus()

        ' Waits for the map page to finish loading, pumping messages meanwhile. CarregaDados and
        ' SalvarRegistro call scripts on this document, so it has to be complete first.
        Me.wbMapa.Navigate(Main.strCaminhoMapas & "RotaDeslocamento.html")
        While wbMapa.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While
    End Sub

    ''' <summary>
    ''' Checks every rule rather than stopping at the first failure, so all invalid fields show
    ''' their error text together. An empty e-mail is allowed.
    ''' </summary>
    Private Function ValidaDados() As Boolean
        Dim blnRetorno As Boolean = True

        If Me.txtDescricao.Text = "" Then
            Me.txtDescricao.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            Me.txtDescricao.ErrorText = "O campo DESCRIÇÃO não pode estar em branco!"
            blnRetorno = False
        End If

        If Me.txtEmail.Text <> "" AndAlso Not Main.ValidaEmail(Me.txtEmail.Text) Then
            Me.txtEmail.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            Me.txtEmail.ErrorText = "O campo E-MAIL possui valor inválido!"
            blnRetorno = False
        End If

        ' The end date is checked only while it is visible, that is, for a limited duration. It
        ' must not be earlier than now, so a value one second ago fails.
        If Me.dtFim.Visible Then
            If Me.dtFim.DateTime.Subtract(Date.Now).TotalSeconds < 0 Then
                Me.dtFim.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                Me.dtFim.ErrorText = "O campo DATA DE FIM deve conter uma data superior ao dia atual!"
                blnRetorno = False
            End If
        End If

        Return blnRetorno
    End Function

    Private Sub CarregaDados(ByVal idCercaDeslocamento As String)
        Dim strSQL As String = ""
        Dim alPontos As New ArrayList

        blnFalhaCarga = False
        Try
            strSQL = "Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaDados"

            Using sqlConn As New SqlClient.SqlConnection(Main.strConexao)
                sqlConn.Open()

                'Dados principais
                Using sqlComm As SqlCommand = CriaComando(strSQL, sqlConn, idCercaDeslocamento)
                    ' Only the first row is read. If there are no rows, the fields keep what
                    ' LimpaCampos left and no error is raised.
                    Using sqlReader As SqlDataReader = sqlComm.ExecuteReader
                        If sqlReader.HasRows Then
                            sqlReader.Read()

                            idOrganizacaoRegistro = sqlReader("idOrganizacao").ToString

                            If IsDBNull(sqlReader("idCliente")) Then
                                Me.cmbCliente.EditValue = Nothing
                            Else
                                Me.cmbCliente.EditValue = CLng(sqlReader("idCliente"))
                            End If

                            Me.cmbSentidoRota.EditValue = CInt(sqlReader("SentidoRota"))

                            Me.txtDescricao.Text = sqlReader("Descricao").ToString
                            Me.speRaio.Value = CDec(sqlReader("Raio"))
                            dtInicio = CDate(sqlReader("DataInicio"))
                            ' Both dates must match the sentinel range for the record to count as
                            ' unlimited. Any other pair, including only one sentinel, is treated
                            ' as limited.
                            If Format(dtInicio, "dd/MM/yyyy HH:mm:ss") = "01/01/1900 00:00:00" And Format(CDate(sqlReader("DataFim")), "dd/MM/yyyy HH:mm:ss") = "31/12/9999 00:00:00" Then
                                Me.cmbDuracao.EditValue = 0
                            Else
                                Me.cmbDuracao.EditValue = 1
                            End If
                            ' This runs after cmbDuracao is set. The change handler resets dtFim
                            ' to now, so swapping these two lines would lose the stored end date.
                            Me.dtFim.DateTime = CDate(sqlReader("DataFim"))

                            Me.txtEmail.Text = sqlReader("Email").ToString
                            Me.cmbGerarAlerta.EditValue = sqlReader("FlagEvento").ToString

                        End If
                    End Using
                End Using

                'Pontos Rota
                strSQL = "Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaDados_Coordenadas"
                ' The first reader is already disposed here, so this second command can reuse the
                ' same open connection.
                Using sqlComm As SqlCommand = CriaComando(strSQL, sqlConn, idCercaDeslocamento)
                    Using sqlReader As SqlDataReader = sqlComm.ExecuteReader
                        If sqlReader.HasRows Then
                            While sqlReader.Read
                                alPontos.Add(CStr(sqlReader("Ponto")))
                            End While
                        End If
                    End Using
                End Using
            End Using

            'Marcadores no Mapa
            If Not wbMapa.Document Is Nothing Then
                ' Each stored point becomes one argument of the map's marker script. With no
                ' points, an empty argument list is passed.
                wbMapa.Document.InvokeScript("AtualizaMarcadores", alPontos.ToArray)
            End If
        Catch ex As Exception
            ' Load failures go to debug output, the user is told, and saving the record is blocked.
            Debug.Print("Erro: " & ex.Message)
            blnFalhaCarga = True
            MessageBox.Show("Ocorreu um erro ao carregar os dados do registro.", "Cerca Rota Deslocamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbDuracao_EditValueChanged(sender As Object, e As EventArgs) Handles cmbDuracao.EditValueChanged
        ' Any non-zero duration id shows the end date and resets it to now. Zero hides it, which
        ' also exempts it from validation.
        If CBool(Me.cmbDuracao.EditValue) Then
            Me.lblDataFim.Visible = True
            Me.dtFim.Visible = True
            Me.dtFim.DateTime = Date.Now
        Else
            Me.lblDataFim.Visible = False
            Me.dtFim.Visible = False
        End If
    End Sub
    '#End Region

End Class
