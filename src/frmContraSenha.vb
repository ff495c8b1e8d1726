' Lets an operator pick a client and vehicle, look up the vehicle's equipment, and request a
' counter-password for it through the command_manager web service. Choosing a vehicle runs
' BuscaSenhaEmbarcada, which fills the shared fields strModelo, strIdEquipamento, strNumSerie and
' strSenhaEmbarcada; the generate button and the timers later read them. For the LMU, RAS100 and
' XG models, the service reply is turned straight into a three-step ignition on/off timing that
' cmdIniciarSequencia plays back. For other models, the request only sends a command, and
' tmrContraSenha then polls the database until an XML message arrives with the password, its
' validity and the position. tmrStatus then tracks the 30-minute validity on a progress bar.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Net
Imports System.Xml

Public Class frmContraSenha
    ''' <summary>
    ''' Empty means the operator chooses freely. PassaDados fills these to lock the form to one
    ''' client and vehicle, so it must be called before the form is shown.
    ''' </summary>
    Private IdCliente As String = ""
    Private IdVeiculo As String = ""
    Private strNumSerie As String
    Private strSenhaEmbarcada As String
    Private strIdEquipamento As String
    Private strModelo As String
    Private dtValidade As Date
    Private Latitude As String
    Private Longitude As String
    ''' <summary>
    ''' False only for the first client combo fill, then true for every later fill; it is passed on
    ''' to PreencheComboDevExpress.
    ''' </summary>
    Private blnPosicionaPrimeiroRegistro As Boolean = False
    Private vDadosEquipamento As Estrutura_Dados.DadosEquipamento
    Private dsRetorno As DataSet
    ''' <summary>
    ''' Holds the three single-digit strings from an immobilizer reply (indices 0 to 2), written by
    ''' cmdGerarContraSenha_Click and read by cmdIniciarSequencia_Click.
    ''' </summary>
    Dim arrContraSenha(2) As String

    Private Sub frmContraSenha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ControleAcesso(Text, strIPExterno, idUsuario)
    End Sub

    Private Sub frmContraSenha_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Global flag that is set while this form is open and cleared in Closing.
        blnExecutaContraSenha = True

        If Not bgwCarregaDados.IsBusy Then
            bgwCarregaDados.RunWorkerAsync()
        End If
    End Sub

    Private Sub frmContraSenha_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Centres the progress indicator in the panel; a 400-wide panel with a 100-wide indicator
        ' gives Left = 150.
        pgpProgresso.Left = CInt((pnlFundoControle.Width - pgpProgresso.Width) / 2)
        pgpProgresso.Top = CInt((pnlFundoControle.Height - pgpProgresso.Height) / 2)
    End Sub

    Private Sub frmContraSenha_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        blnExecutaContraSenha = False
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it only fills dsRetorno; the combo is filled from it in
    ''' RunWorkerCompleted on the UI thread. With a fixed client, the fifth argument narrows the
    ''' result to that client.
    ''' </summary>
    Private Sub bgwCarregaDados_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles bgwCarregaDados.DoWork
        If IdCliente = "" Then
            dsRetorno = RetornaDatasetProcedimento("Qry_Dalredex_Cadastro_Geral_RetornaCliente", idUsuario, 0, 0)
        Else
            dsRetorno = RetornaDatasetProcedimento("Qry_Dalredex_Cadastro_Geral_RetornaCliente", idUsuario, 0, 0, IdCliente)
        End If
    End Sub

    Private Sub bgwCarregaDados_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCarregaDados.RunWorkerCompleted
        PreencheComboDevExpress(cmbCliente, dsRetorno, "Cliente", "idCliente", blnPosicionaPrimeiroRegistro, False)
        blnPosicionaPrimeiroRegistro = True

        ' The client is set first so its EditValueChanged handler fills the vehicle combo before
        ' the vehicle value is set. Setting the vehicle then fires the vehicle handler that loads
        ' the equipment.
        If IdCliente <> "" AndAlso IdVeiculo <> "" Then
            cmbCliente.EditValue = IdCliente
            cmbVeiculo.EditValue = IdVeiculo
            cmbCliente.Enabled = False
            cmbVeiculo.Enabled = False
        Else
            ' Selects the key of the combo's first row, which loads that client's vehicles.
            cmbCliente.EditValue = cmbCliente.Properties.GetKeyValue(0)
        End If

        txtSenha.Focus()
    End Sub

    Private Function RetornaDatasetProcedimento(strProcedimento As String, ParamArray vValores() As Object) As DataSet
        Dim dsDados As New DataSet
        Using conn As New SqlConnection(strConexao)
            Using comm As New SqlCommand()
                comm.Connection = conn
                Dim vNomes(vValores.Length - 1) As String
                For i As Integer = 0 To vValores.Length - 1
                    vNomes(i) = "@p" & i.ToString
                    comm.Parameters.AddWithValue(vNomes(i), vValores(i))
                Next
                comm.CommandText = "EXEC " & strProcedimento & " " & String.Join(", ", vNomes)
                Using da As New SqlDataAdapter(comm)
                    da.Fill(dsDados)
                End Using
            End Using
        End Using
        Return dsDados
    End Function

    ''' <summary>
    ''' Only stores the ids; they take effect when the load started in Shown completes.
    ''' </summary>
    Public Sub PassaDados(strIdCliente As String, strIdVeiculo As String)
        IdCliente = strIdCliente
        IdVeiculo = strIdVeiculo
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        Process.Start("https://www.exemplosistemas.example")
    End Sub

    Private Sub cmbCliente_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCliente.EditValueChanged
        ' A free form loads the chosen client's vehicles. A locked form loads only the fixed
        ' vehicle, and only while the fixed client is selected. Any other client value leaves the
        ' vehicle combo as it was.
        If IdCliente = "" Then
            PreencheComboDevExpress(cmbVeiculo, RetornaDatasetProcedimento("Qry_Dalredex_Cadastro_Geral_RetornaVeiculo", cmbCliente.EditValue.ToString, idUsuario), "Veículo", "idVeiculo", blnPosicionaPrimeiroRegistro, False)
        ElseIf IdCliente = cmbCliente.EditValue.ToString Then
            PreencheComboDevExpress(cmbVeiculo, RetornaDatasetProcedimento("Qry_Dalredex_Cadastro_Geral_RetornaVeiculo", cmbCliente.EditValue.ToString, idUsuario, 0, IdVeiculo), "Veículo", "idVeiculo", False, False)
        End If
    End Sub

    Private Sub cmbVeiculo_EditValueChanged(sender As Object, e As EventArgs) Handles cmbVeiculo.EditValueChanged
        ' Order matters: the equipment data supplies the financial flag, BuscaSenhaEmbarcada sets
        ' the model and ids, and LimpaCampos stops any running timers before the controls are set
        ' for the new vehicle.
        vDadosEquipamento = RetornaDadosEquipamento(cmbVeiculo.EditValue.ToString)

        BuscaSenhaEmbarcada(cmbVeiculo.EditValue.ToString)
        LimpaCampos()
        pgpProgresso.Visible = False

        ' "0" also covers a vehicle with no equipment row, because BuscaSenhaEmbarcada sets it
        ' when nothing is found.
        If strSenhaEmbarcada = "0" Then
            txtSenha.Enabled = False
            cmdGerarContraSenha.Enabled = False

            pnlFundoControle.Text = "ATENÇÃO! Veículo não possui contra-senha"
            pnlFundoControle.AppearanceCaption.ForeColor = Color.Black
            pnlFundoControle.CaptionImage = My.Resources.Alerta_Ligado

            Exit Sub
        ElseIf vDadosEquipamento.blnPendenciaFinanceira And FlagUsuarioInterno = False Then
            txtSenha.Enabled = False
            cmdGerarContraSenha.Enabled = False

            MessageBox.Show("Este veículo possui pendência financeira e o acesso a esta função foi desabilitado.", "Pendência Financeira", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        Else
            txtSenha.Enabled = True
            cmdGerarContraSenha.Enabled = True
        End If

        ' Sets the password length for each model. A model not listed here keeps the label, length
        ' and panels from the previous vehicle.
        Select Case strModelo
            Case "S300 Plus"
                lblSenha.Text = "Senha (13 Caracteres)"

                txtSenha.Properties.MaxLength = 13

                pnlCamposContraSenha.Visible = True
                pnlImobilizador.Visible = False

            Case "VLock10"
                lblSenha.Text = "Senha (16 Caracteres)"

                txtSenha.Properties.MaxLength = 16

                pnlCamposContraSenha.Visible = True
                pnlImobilizador.Visible = False

            Case "LMU 800", "LMU 2130", "LMU 2630", "RAS100", "XG 3792"
                lblSenha.Text = "Senha (03 caracteres)"

                txtSenha.Properties.MaxLength = 3

                pnlCamposContraSenha.Visible = False
                pnlImobilizador.Visible = True
        End Select

        ' This check must come after the Select above, which decides which panel is visible. The
        ' map is only for models that use the counter-password panel, and is loaded whenever such
        ' a vehicle is chosen.
        If pnlImobilizador.Visible Then
            pnlMapa.Visible = False
            wbMapa.Visible = False
        Else
            pnlMapa.Visible = True
            wbMapa.Visible = True

            Call InicializaMapa()
        End If

        pnlFundoControle.Text = ""
        pnlFundoControle.AppearanceCaption.ForeColor = Color.Black
        pnlFundoControle.CaptionImage = Nothing
    End Sub

    Private Sub txtSenha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSenha.KeyPress
        ' Lets through only letters, digits and character code 8 (backspace); any other key is
        ' swallowed by setting Handled.
        If Not Char.IsLetterOrDigit(e.KeyChar) And Not Convert.ToInt32(e.KeyChar) = 8 Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmdGerarContraSenha_Click(sender As Object, e As EventArgs) Handles cmdGerarContraSenha.Click
        ' A blank password only shows the error text; nothing is sent.
        If txtSenha.Text.Trim = "" Then
            txtSenha.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            txtSenha.ErrorText = "O campo SENHA não pode estar em branco!"
        Else
            Try
                Dim wsEnviaSolicitacao As New command_manager.Command_Manager

                ' LimpaCampos runs before sending, so the progress indicator shows (the password
                ' is not blank), both timers are stopped, and old results are cleared.
                Call LimpaCampos()
                wsEnviaSolicitacao.Proxy = RetornaProxy()

                If strModelo = "LMU 800" OrElse strModelo = "LMU 2130" OrElse strModelo = "LMU 2630" OrElse strModelo = "RAS100" OrElse strModelo = "XG 3792" Then

                    Try

                        ' The reply is split on "|": field 0 carries the digits and field 1 the
                        ' immobilization reason.
                        Dim resultado As String() = wsEnviaSolicitacao.GeraContraSenha(Usuario, SenhaUsuario, strIdEquipamento, txtSenha.Text, "", "1").Split("|"c)
                        ' The first field must be at least three digits; each digit is doubled and
                        ' padded to two places, so "253" shows as "04 - 10 - 06". Any failure
                        ' hides the panel and is passed on to the outer Catch, so it is reported
                        ' and the request is not logged below.
                        Dim strSequencia As String = (CInt(resultado(0).Substring(0, 1)) * 2).ToString.PadLeft(2, "0"c) & " - " & (CInt(resultado(0).Substring(1, 1)) * 2).ToString.PadLeft(2, "0"c) & " - " & (CInt(resultado(0).Substring(2, 1)) * 2).ToString.PadLeft(2, "0"c)
                        txtContraSenhaImobilizador.Text = strSequencia
                        txtMotivoImobilizacao.Text = resultado(1)
                        arrContraSenha(0) = resultado(0).Substring(0, 1)
                        arrContraSenha(1) = resultado(0).Substring(1, 1)
                        arrContraSenha(2) = resultado(0).Substring(2, 1)

                        ' Uses the same doubling for the timing label, so "253" reads "04s Ligado
                        ' - 10s Desligado - 06s Ligado".
                        lblSequencia.Text = (CInt(arrContraSenha(0)) * 2).ToString.PadLeft(2, "0"c) & "s Ligado - " & (CInt(arrContraSenha(1)) * 2).ToString.PadLeft(2, "0"c) & "s Desligado - " & (CInt(arrContraSenha(2)) * 2).ToString.PadLeft(2, "0"c) & "s Ligado"
                        pnlContraSenha.Visible = True

                    Catch ex As Exception
                        pnlContraSenha.Visible = False
                        Throw
                    Finally
                        pgpProgresso.Visible = False
                    End Try

                Else

                    ' Other models send both the embedded password and the typed one. Only this
                    ' exact reply string counts as success, and it starts the polling timer.
                    Dim strResposta As String = wsEnviaSolicitacao.GeraContraSenha(Usuario, SenhaUsuario, strIdEquipamento, strSenhaEmbarcada, txtSenha.Text, "1")
                    If strResposta = "Comando Enviado ao Gateway com Sucesso!" Then
                        ' LimpaCampos set the interval to 100 ms, so the first poll comes almost
                        ' at once; the tick then raises it to 3 s.
                        tmrContraSenha.Enabled = True
                    Else
                        pgpProgresso.Visible = False
                        MessageBox.Show("Erro: " & strResposta, "Erro ao Gerar Contra-Senha", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If

                ' This runs for both model groups once the request was sent without error.
                GravaAcao("0", idUsuario, cmbVeiculo.EditValue.ToString, Format(Now, "dd/MM/yyyy HH:mm:ss"), "tbVeiculo", "SOLICITAÇÃO CONTRA-SENHA - " & txtSenha.Text, "URGENTE")
            Catch ex As WebException
                ' Network errors go to VerificaAcessoInternet; any other error is shown in a
                ' message box.
                VerificaAcessoInternet(ex, True)
            Catch ex As Exception
                MessageBox.Show("Erro: " & ex.Message, "Erro ao Gerar Contra-Senha", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub tmrContraSenha_Tick(sender As Object, e As EventArgs) Handles tmrContraSenha.Tick
        ' The timer stops itself while it works and is re-enabled only when no usable message was
        ' found yet, so polls do not overlap and repeat every 3 s.
        tmrContraSenha.Enabled = False
        tmrContraSenha.Interval = 3000

        Using conn As New SqlConnection(strConexao)
            Using comm As New SqlCommand("Qry_Dalredex_Operacao_ContraSenha_RetornaContraSenha", conn)
                With comm
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add(New SqlParameter("@NumSerie", strNumSerie))
                End With

                conn.Open()
                Using reader As SqlDataReader = comm.ExecuteReader(CommandBehavior.CloseConnection)
                    If reader.HasRows Then
                        Dim xmlConteudo As New XmlDocument
                        Dim objTimeZone As TimeZone = System.TimeZone.CurrentTimeZone
                        Dim utcOffset As Integer
                        Dim strConteudoCache As String

                        reader.Read()
                        ' Only the first row for the serial number is read; an empty message
                        ' counts as not yet arrived.
                        strConteudoCache = CStr(reader.Item("Mensagem"))

                        If strConteudoCache <> "" Then
                            xmlConteudo.LoadXml(strConteudoCache)

                            ' The message must be XML with a /Package/Data element carrying
                            ' Password, Validity, Lat and Long attributes.
                            txtContraSenha.Text = xmlConteudo.SelectSingleNode("/Package/Data").Attributes("Password").InnerText
                            dtValidade = CDate(xmlConteudo.SelectSingleNode("/Package/Data").Attributes("Validity").InnerText)

                            ' Validity is shifted by the whole hours of the local UTC offset, then
                            ' 30 minutes are added. For a Validity of 12:00 and an offset of -3,
                            ' the text shows 09:30.
                            utcOffset = objTimeZone.GetUtcOffset(Now).Hours
                            dtValidade = dtValidade.AddHours(utcOffset)
                            dtValidade = dtValidade.AddMinutes(30)
                            txtValidade.Text = Format(dtValidade, "dd/MM/yyyy HH:mm")

                            Latitude = xmlConteudo.SelectSingleNode("/Package/Data").Attributes("Lat").InnerText
                            Longitude = xmlConteudo.SelectSingleNode("/Package/Data").Attributes("Long").InnerText
                            txtCoordenadas.Text = Latitude & ", " & Longitude

                            ' Loads the map if the page was never opened, so the marker and
                            ' address calls below have a document to run against.
                            If wbMapa.ReadyState = WebBrowserReadyState.Uninitialized Then
                                pnlMapa.Visible = True
                                wbMapa.Visible = True
                                Call InicializaMapa()
                            End If

                            MostraEscondePontoMapa(True)

                            'Obtém o endereço do veículo
                            Do While wbMapa.ReadyState <> WebBrowserReadyState.Complete
                                Application.DoEvents()
                            Loop

                            Application.DoEvents()
                            If Not wbMapa.Document Is Nothing Then

                                Dim webDocument As HtmlDocument = wbMapa.Document
                                ' The address comes in two script calls: ProcuraEndereco starts
                                ' the lookup with the coordinates, and after the page is complete
                                ' again, RetornaEndereco supplies the text that replaces this
                                ' first value.
                                txtEndereco.Text = CStr(webDocument.InvokeScript("ProcuraEndereco", New Object() {Latitude, Longitude}))
                                webDocument = Nothing

                            End If

                            Do While wbMapa.ReadyState <> WebBrowserReadyState.Complete
                                Application.DoEvents()
                            Loop

                            Application.DoEvents()
                            If Not wbMapa.Document Is Nothing Then

                                Dim webDocument As HtmlDocument = wbMapa.Document
                                txtEndereco.Text = CStr(webDocument.InvokeScript("RetornaEndereco"))
                                webDocument = Nothing

                            End If

                            pgpProgresso.Visible = False
                            pnlCamposContraSenha.Enabled = True

                            ' The status timer still has LimpaCampos' 100 ms interval, so the bar
                            ' is drawn almost at once; MostraProgresso then sets it to one minute.
                            tmrStatus.Enabled = True
                        Else
                            tmrContraSenha.Enabled = True
                        End If
                    Else
                        tmrContraSenha.Enabled = True
                    End If
                End Using
            End Using
        End Using
    End Sub

    Private Sub tmrStatus_Tick(sender As Object, e As EventArgs) Handles tmrStatus.Tick
        Call MostraProgresso()
    End Sub

    Private Sub LimpaCampos()
        ' The progress indicator is shown only when a password is typed; both timers go back to
        ' 100 ms so their next start fires quickly.
        If txtSenha.Text <> "" Then
            pgpProgresso.Visible = True
        End If

        tmrContraSenha.Interval = 100
        tmrContraSenha.Enabled = False
        tmrStatus.Interval = 100
        tmrStatus.Enabled = False

        txtContraSenha.Text = ""
        txtValidade.Text = ""
        txtEndereco.Text = ""
        txtCoordenadas.Text = ""

        txtContraSenhaImobilizador.Text = ""
        txtMotivoImobilizacao.Text = ""

        pnlFundoControle.Text = ""
        pnlFundoControle.CaptionImage = Nothing

        pgbContraSenha.Position = 0
        pnlCamposContraSenha.Enabled = False

        ' The marker is cleared only while the map is visible; for immobilizer models it is
        ' hidden.
        If wbMapa.Visible Then MostraEscondePontoMapa(False)

        txtSenha.ErrorIcon = Nothing
        txtSenha.ErrorText = ""
    End Sub

    Private Sub MostraProgresso()
        Dim intTempoRestante As Integer

        ' This is elapsed minutes: 30 minus the Minutes part of the time left. With 20 minutes
        ' left it is 10 (green); after expiry the part goes negative, so 30 - (-5) = 35, which is
        ' clamped to 30 (expired).
        intTempoRestante = 30 - dtValidade.Subtract(Now).Minutes

        tmrStatus.Interval = 60000

        pgbContraSenha.Visible = True
        pgbContraSenha.Properties.Minimum = 0
        pgbContraSenha.Properties.Maximum = 30

        pgbContraSenha.Position = CInt(IIf(intTempoRestante >= 0 And intTempoRestante <= 30, intTempoRestante, 30))

        ' Bands: 0 to 14 green, 15 to 24 yellow, 25 to 29 red, and 30 expired.
        If pgbContraSenha.Position < 15 Then
            pgbContraSenha.Properties.StartColor = Color.Green

            pnlFundoControle.Text = ""
            pnlFundoControle.CaptionImage = Nothing
        ElseIf pgbContraSenha.Position >= 15 And pgbContraSenha.Position < 25 Then
            pgbContraSenha.Properties.StartColor = Color.Yellow

            pnlFundoControle.Text = "ATENÇÃO! A senha irá expirar em menos de 15 minutos"
            pnlFundoControle.AppearanceCaption.ForeColor = Color.Black
            pnlFundoControle.CaptionImage = My.Resources.Alerta_Ligado

        ElseIf pgbContraSenha.Position >= 25 And pgbContraSenha.Position < 30 Then
            pgbContraSenha.Properties.StartColor = Color.Red

            pnlFundoControle.Text = "CUIDADO! A senha irá expirar em menos de 05 minutos"
            pnlFundoControle.AppearanceCaption.ForeColor = Color.Black
            pnlFundoControle.CaptionImage = My.Resources.Alerta_Ligado
        Else
            pgbContraSenha.Properties.StartColor = Color.DarkRed

            pnlFundoControle.Text = "ALERTA! SENHA EXPIRADA"
            pnlFundoControle.AppearanceCaption.ForeColor = Color.DarkRed
            pnlFundoControle.CaptionImage = My.Resources.Cancelar
        End If
    End Sub

    Private Sub MostraEscondePontoMapa(blnMostra As Boolean)
        Try
            Dim vParametro As String()

            ' Commas are turned into dots so the script receives dot-decimal coordinates. The
            ' arguments are latitude, longitude, an HTML caption, the vehicle id and "1".
            If blnMostra Then
                Dim strLegenda As String = "<b>Veículo: </b>" & cmbVeiculo.Text
                vParametro = {Latitude.Replace(",", "."), Longitude.Replace(",", "."), strLegenda, cmbVeiculo.EditValue.ToString, "1"}
            Else
                'Envia valor zero para Longitude e Latitude para limpar o mapa
                vParametro = {"0", "0", "0", "0", "0"}
            End If

            ' The script call is skipped when no page is loaded, and any exception from it is
            ' discarded, so a map problem never stops the caller.
            If wbMapa.Document IsNot Nothing Then
                wbMapa.Document.InvokeScript("MostrarMarcador", vParametro)
            End If

        Catch e As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Navigates to ContraSenha.html under strCaminhoMapas and pumps messages until the page is
    ''' complete, so callers can run scripts on it right after.
    ''' </summary>
    Private Sub InicializaMapa()
        wbMapa.Navigate(strCaminhoMapas & "ContraSenha.html")

        'Da tempo de renderizar o mapa
        Do While wbMapa.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Fills the four shared equipment fields from the first row for the selected vehicle. With no
    ''' row, the ids and model are cleared and the embedded password becomes "0", which the vehicle
    ''' handler treats as a vehicle without a counter-password.
    ''' </summary>
    Private Sub BuscaSenhaEmbarcada(strIdVeiculo As String)
        Using conn As New SqlConnection(strConexao)
            Using comm As New SqlCommand("Qry_Dalredex_Operacao_ContraSenha_RetornaSenhaEmbarcada", conn)
                With comm
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add(New SqlParameter("@idVeiculo", cmbVeiculo.EditValue.ToString))
                End With

                conn.Open()
                Using reader As SqlDataReader = comm.ExecuteReader(CommandBehavior.CloseConnection)
                    If reader.HasRows Then
                        reader.Read()

                        strIdEquipamento = reader.Item("idEquipamento").ToString
                        strNumSerie = reader.Item("NumSerie").ToString
                        strSenhaEmbarcada = reader.Item("SenhaEmbarcada").ToString
                        strModelo = reader.Item("Modelo").ToString

                    Else
                        strIdEquipamento = ""
                        strNumSerie = ""
                        strSenhaEmbarcada = "0"
                        strModelo = ""
                        Exit Sub
                    End If
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Plays the immobilizer timing on the UI thread. Each Wait blocks for one second, and Refresh
    ''' repaints between steps because messages are not pumped.
    ''' </summary>
    Private Sub cmdIniciarSequencia_Click(sender As Object, e As EventArgs) Handles cmdIniciarSequencia.Click
        Dim iContagem As Integer

        lblOperacao.Visible = True
        lblTempo.Visible = True

        lblTempo.Text = "00:00:00"
        lblOperacao.Text = "PREPARE-SE"
        lblOperacao.ForeColor = Color.DarkOrange

        Refresh()

        ' Four one-second steps show 03, 02, 01 and 00 before the first phase.
        For iContagem = 0 To 3
            lblTempo.Text = "00:00:" + (3 - iContagem).ToString.PadLeft(2, "0"c)
            lblTempo.Refresh()

            Threading.Tasks.Task.Delay(1000).Wait()
        Next

        lblOperacao.Text = "LIGAR IGNIÇÃO"
        lblOperacao.ForeColor = Color.ForestGreen
        lblTempo.Text = "00:00:00"

        Refresh()

        ' Each phase counts up one second at a time for twice its stored digit; a digit of 2 shows
        ' 01 to 04 over four seconds.
        For iContagem = 1 To (CInt(arrContraSenha(0)) * 2)
            lblTempo.Text = "00:00:" + iContagem.ToString.PadLeft(2, "0"c)
            lblTempo.Refresh()

            Threading.Tasks.Task.Delay(1000).Wait()
        Next

        lblOperacao.Text = "DESLIGAR IGNIÇÃO"
        lblOperacao.ForeColor = Color.Firebrick
        lblTempo.Text = "00:00:00"

        Refresh()

        For iContagem = 1 To (CInt(arrContraSenha(1)) * 2)
            lblTempo.Text = "00:00:" + iContagem.ToString.PadLeft(2, "0"c)
            lblTempo.Refresh()

            Threading.Tasks.Task.Delay(1000).Wait()
        Next

        lblOperacao.Text = "LIGAR IGNIÇÃO"
        lblOperacao.ForeColor = Color.ForestGreen
        lblTempo.Text = "00:00:00"

        Refresh()

        For iContagem = 1 To (CInt(arrContraSenha(2)) * 2)
            lblTempo.Text = "00:00:" + iContagem.ToString.PadLeft(2, "0"c)
            lblTempo.Refresh()

            Threading.Tasks.Task.Delay(1000).Wait()
        Next

        lblTempo.Text = "FIM DO PROCESSO"
        lblOperacao.Text = "DESLIGAR IGNIÇÃO"
        lblOperacao.ForeColor = Color.Firebrick
    End Sub
End Class
