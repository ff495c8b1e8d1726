' Event handlers for the alert or message window's side menu. Each one reads the record held in
' vDadosAlerta_Mensagem and either opens another form for that vehicle, builds a KML placemark,
' copies coordinates to the clipboard, or draws positions on the embedded WebView2 map. Map work
' depends on shared flags: blnControleCriado is set once the browser core exists, and
' blnPaginaCarregada is true only between a finished navigation and the next one. Every script
' call is skipped while the page is not loaded. blnMostraMensagem chooses between message and
' alert wording throughout.
Imports System.Text
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraNavBar
Imports Microsoft.Web.WebView2.Core
Imports Newtonsoft.Json

Partial Public Class frmEventoMensagem
    Inherits System.Windows.Forms.Form

    'Controles da interface

    Private Sub navOSVeiculo_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navOSVeiculo.LinkClicked
        ' Stored procedure that lists the service orders for one vehicle; its results are shown by
        ' frmOrdemServico.
        Dim strComando As String = "Qry_Dalredex_Consulta_RetornaOrdemServicosVeiculo"
        Dim vParametros As New List(Of ParametrosConsulta)

        Cursor = Cursors.WaitCursor
        ' Its fields are assigned without New, so it behaves as a value type and Add stores this
        ' filled-in copy.
        Dim vAux As ParametrosConsulta

        vAux.Nome = "@idVeiculo"
        vAux.Valor = vDadosAlerta_Mensagem.idVeiculo.ToString
        vParametros.Add(vAux)

        Dim vCamposAgrupados As New List(Of CamposAgrupamento)
        Dim vAux2 As CamposAgrupamento
        ' "O.S." appears in both the grouping list and the hide list, so orders are grouped by
        ' that column, newest first, and it does not also show as a separate column.
        vAux2.Nome = "O.S."
        vAux2.Ordenacao = TipoOrdenacao.Decrescente
        vCamposAgrupados.Add(vAux2)

        Dim vCamposOcultar As New List(Of CamposOcultar)
        Dim VAux4 As CamposOcultar

        VAux4.Nome = "O.S."
        vCamposOcultar.Add(VAux4)


        Dim frm As New frmOrdemServico
        ' The query, parameters and layout lists must be passed before Show so the form has
        ' something to load.
        frm.PassaDados(strComando, vParametros, vCamposAgrupados, vCamposOcultar, False, "")
        frm.Show()

        Cursor = Cursors.Arrow
    End Sub

    Private Sub navHistorico_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navHistorico.LinkClicked
        Dim frm As New frmHistoricoSensor
        Dim dtInicial As Date
        Dim dtFinal As Date

        Cursor = Cursors.WaitCursor

        ' The client and vehicle ids come from the current alert record; the remaining arguments
        ' are fixed values for this call.
        frm.PassaDados(vDadosAlerta_Mensagem.idCliente.ToString, vDadosAlerta_Mensagem.idVeiculo.ToString, "",
                       "0", False, False)
        frm.Show()

        ' The range covers today only: midnight plus 86399 seconds (24*3600-1) ends at 23:59:59.
        dtInicial = Now.Date
        dtFinal = Now.Date.AddSeconds(86399)

        ' Data is requested after Show, once PassaDados has configured the form.
        frm.AtualizaDados(dtInicial, dtFinal)

        Cursor = Cursors.Arrow


    End Sub

    Private Sub navImobilizador_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navImobilizador.LinkClicked
        Dim frm As New frmHistoricoImobilizador
        Dim dtInicial As Date
        Dim dtFinal As Date

        Cursor = Cursors.WaitCursor

        frm.PassaDados(vDadosAlerta_Mensagem.idCliente.ToString, vDadosAlerta_Mensagem.idVeiculo.ToString, "",
                       "0", False, False)
        frm.Show()

        ' Starts at midnight seven days back. If now is the 10th at 15:30, the range runs from the
        ' 3rd at 00:00:00 to the 10th at 23:59:59, which is eight calendar days.
        dtInicial = Now.AddDays(-7).Date
        dtFinal = Now.Date.AddSeconds(86399)

        frm.AtualizaDados(dtInicial, dtFinal)

        Cursor = Cursors.Arrow
    End Sub

    Private Sub navPosicaoMapa_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navPosicaoMapa.LinkClicked
        Cursor = Cursors.WaitCursor
        ' Label text, icon and width follow the record type, so the same map tab can serve both
        ' messages and alerts.
        If blnMostraMensagem Then
            lblPosicaoAlerta_Mensagem.Text = "Posição da Mensagem "
            lblPosicaoAlerta_Mensagem.Appearance.Image = My.Resources.Resources.Mensagem
            lblPosicaoAlerta_Mensagem.Width = 132
        Else
            lblPosicaoAlerta_Mensagem.Text = "Posição do Alerta "
            lblPosicaoAlerta_Mensagem.Appearance.Image = My.Resources.Resources.Alerta_Ligado
            lblPosicaoAlerta_Mensagem.Width = 108
        End If
        ' The map tab is selected before InicializaMapa, which then works on a visible page.
        tabAlertaMapa.SelectedTabPage = tpMapa
        InicializaMapa()

        Cursor = Cursors.Arrow

    End Sub

    Private Sub navAlertaGoogleEarth_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navAlertaGoogleEarth.LinkClicked
        Dim rowAux As DataRow
        Dim strTitulo As String, strDescricao As String
        Dim strArquivo As String
        ' Spaces in the plate become hyphens in the file name. For example, "ABC 1234" gives
        ' "ABC-1234_Posição_Alerta".
        Dim strNomeArquivo As String = vDadosAlerta_Mensagem.Placa.Replace(" ", "-")

        Cursor = Cursors.WaitCursor

        If blnMostraMensagem Then
            ' The description is HTML for the placemark balloon, built up by appending one
            ' labelled line at a time.
            strDescricao = "<B>Dados da Mensagem</B><HR width=""400px"" noshadow=""true"" color=""#000066""></HR>"
            strTitulo = "Mensagem"
        Else
            strDescricao = "<B>Dados do Evento</B><HR width=""400px"" noshadow=""true"" color=""#000066""></HR>"
            strTitulo = "Alerta"
        End If

        strDescricao = strDescricao & "<B>Descrição:</B> " & vDadosAlerta_Mensagem.Descricao
        strDescricao = strDescricao & "<BR/><B>Data:</B> " & vDadosAlerta_Mensagem.Data
        strDescricao = strDescricao & "<BR/><B>Endereço:</B> " & vDadosAlerta_Mensagem.Endereco & " - " &
            vDadosAlerta_Mensagem.Cidade & "/" & vDadosAlerta_Mensagem.UF

        'Dados do veículo 
        rowAux = grdVeiculo.GetDataRow(1)
        strDescricao = strDescricao & "<BR/><BR/><B>Dados do Veículo</B><HR width=""400px"" noshadow=""true"" color=""#000066""></HR>"
        strDescricao = strDescricao & "<B>Proprietário:</B> " & rowAux("Total").ToString

        rowAux = grdVeiculo.GetDataRow(3)
        strDescricao = strDescricao & "<BR/><B>Frota:</B> " & rowAux("Total").ToString

        rowAux = grdVeiculo.GetDataRow(6)
        strDescricao = strDescricao & "<BR/><B>Modelo:</B> " & rowAux("Total").ToString

        rowAux = grdVeiculo.GetDataRow(5)
        strDescricao = strDescricao & "<BR/><B>Marca:</B> " & rowAux("Total").ToString

        rowAux = grdVeiculo.GetDataRow(8)
        strDescricao = strDescricao & "<BR/><B>Chassi:</B> " & rowAux("Total").ToString

        rowAux = grdVeiculo.GetDataRow(9)
        strDescricao = strDescricao & "<BR/><B>RENAVAM:</B> " & rowAux("Total").ToString & "<BR/>"


        ' The icon path comes back relative; replacing "../" with "/" makes it rooted for the KML
        ' file.
        strArquivo = Main.RetornaIconeMapa(vDadosAlerta_Mensagem.Tipo, "on").Replace("../", "/")

        ' The placemark is placed at the alert's own coordinates, unlike navAtualGoogleEarth,
        ' which uses the focused position row.
        GeraKML(strNomeArquivo & "_Posição_" & strTitulo, strDescricao, vDadosAlerta_Mensagem.Latitude.ToString,
                vDadosAlerta_Mensagem.Longitude.ToString, vDadosAlerta_Mensagem.Tipo, strArquivo)

        Cursor = Cursors.Arrow
    End Sub

    Private Sub navAtualGoogleEarth_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navAtualGoogleEarth.LinkClicked
        Dim rowAux As DataRow
        Dim strDescricao As String
        Dim strArquivo As String
        Dim strNomeArquivo As String

        ' Without a position row there is no current location, so the user is told and nothing
        ' else happens.
        If grdViewPosicao.RowCount = 0 Then
            MessageBox.Show("Não há informação de posição para exibir!", "Sem Posição", MessageBoxButtons.OK)
        Else
            strNomeArquivo = vDadosAlerta_Mensagem.Placa.Replace(" ", "-")
            Cursor = Cursors.WaitCursor

            If blnMostraMensagem Then
                strDescricao = "<B>Dados da Mensagem</B><HR width=""400px"" noshadow=""true"" color=""#000066""></HR>"
            Else
                strDescricao = "<B>Dados do Evento</B><HR width=""400px"" noshadow=""true"" color=""#000066""></HR>"
            End If

            strDescricao = strDescricao & "<B>Descrição:</B> " & vDadosAlerta_Mensagem.Descricao
            ' Date, address and coordinates come from the focused row of the position grid, not
            ' from the alert record. The vehicle block below is built exactly as in
            ' navAlertaGoogleEarth.
            strDescricao = strDescricao & "<BR/><B>Data:</B> " & grdViewPosicao.GetFocusedDataRow.Item("Data").ToString
            strDescricao = strDescricao & "<BR/><B>Endereço:</B> " & grdViewPosicao.GetFocusedDataRow.Item("Endereço").ToString

            'Dados do veículo 
            rowAux = grdVeiculo.GetDataRow(1)
            strDescricao = strDescricao & "<BR/><BR/><B>Dados do Veículo</B><HR width=""400px"" noshadow=""true"" color=""#000066""></HR>"
            strDescricao = strDescricao & "<B>Proprietário:</B> " & rowAux("Total").ToString

            rowAux = grdVeiculo.GetDataRow(3)
            strDescricao = strDescricao & "<BR/><B>Frota:</B> " & rowAux("Total").ToString

            rowAux = grdVeiculo.GetDataRow(6)
            strDescricao = strDescricao & "<BR/><B>Modelo:</B> " & rowAux("Total").ToString

            rowAux = grdVeiculo.GetDataRow(5)
            strDescricao = strDescricao & "<BR/><B>Marca:</B> " & rowAux("Total").ToString

            rowAux = grdVeiculo.GetDataRow(8)
            strDescricao = strDescricao & "<BR/><B>Chassi:</B> " & rowAux("Total").ToString

            rowAux = grdVeiculo.GetDataRow(9)
            strDescricao = strDescricao & "<BR/><B>RENAVAM:</B> " & rowAux("Total").ToString & "<BR/>"


            strArquivo = Main.RetornaIconeMapa(vDadosAlerta_Mensagem.Tipo, "on").Replace("../", "/")

            ' The "_Posição_Atual" suffix keeps this file apart from the one made for the alert
            ' position.
            GeraKML(strNomeArquivo & "_Posição_Atual", strDescricao, grdViewPosicao.GetFocusedDataRow.Item("Latitude").ToString,
                    grdViewPosicao.GetFocusedDataRow.Item("Longitude").ToString, vDadosAlerta_Mensagem.Tipo, strArquivo)

            Cursor = Cursors.Arrow
        End If
    End Sub

    Private Sub navCopiaPosicao_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navCopiaPosicao.LinkClicked
        Cursor = Cursors.WaitCursor
        Try
            My.Computer.Clipboard.Clear()
            ' Comma decimal separators become dots, and a comma separates the two values. For
            ' example, -23,55 and -46,63 become "-23.55,-46.63".
            My.Computer.Clipboard.SetText(vDadosAlerta_Mensagem.Latitude.ToString.Replace(",", ".") & "," &
                                          vDadosAlerta_Mensagem.Longitude.ToString.Replace(",", "."))

            MessageBox.Show("Coordenadas copiadas para a área de transferência com sucesso!", "Copiar Coordenadas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao copiar as coordenadas para a área de transferência." & vbCrLf & vbCrLf & "Erro: " & ex.Message, "Copiar Coordenadas", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Finally restores the cursor whether the copy succeeded or not.
            Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub navCopiarEndereco_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navCopiarEndereco.LinkClicked
        Dim strEndereco As String
        Cursor = Cursors.WaitCursor
        Try
            ' Two lines: the address with city/state, then the dot-decimal coordinates in the same
            ' form as navCopiaPosicao.
            strEndereco = "Endereço: " & vDadosAlerta_Mensagem.Endereco & " - " &
                        vDadosAlerta_Mensagem.Cidade & "/" & vDadosAlerta_Mensagem.UF &
                        vbCrLf & "Coordenadas: " & vDadosAlerta_Mensagem.Latitude.ToString.Replace(",", ".") & "," &
                        vDadosAlerta_Mensagem.Longitude.ToString.Replace(",", ".")

            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(strEndereco)

            MessageBox.Show("Endereço copiado para a área de transferência com sucesso!", "Copiar Endereço", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao copiar o endereço para a área de transferência." & vbCrLf & vbCrLf & "Erro: " & ex.Message, "Copiar Endereço", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub frmEventoMensagem_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 reloads the window. idSistemaTemp is reset to "0" before CarregaDados runs.
        If e.KeyCode = Keys.F5 Then
            idSistemaTemp = "0"
            CarregaDados()
        End If


        ' F11 switches between maximized and normal. A minimized window is left alone.
        If e.KeyCode = Keys.F11 AndAlso Me.WindowState <> FormWindowState.Minimized Then
            If Me.WindowState <> FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Maximized
            Else
                Me.WindowState = FormWindowState.Normal
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns False only when an alert (not a message) has a row marked "Obrigatório" = "Sim"
    ''' whose "Resposta" is not "1". Messages and an empty grid return True.
    ''' </summary>
    Private Function VerificaProcedimentoConcluido() As Boolean
        Dim blnResposta As Boolean = True

        If blnMostraMensagem = False AndAlso grdViewProcedimento.RowCount > 0 Then
            For i = 0 To grdViewProcedimento.RowCount - 1
                If grdViewProcedimento.GetRowCellValue(i, "Obrigatório").ToString = "Sim" AndAlso
                    grdViewProcedimento.GetRowCellValue(i, "Resposta").ToString <> "1" Then
                    blnResposta = False
                    ' One unanswered mandatory step is enough, so the scan stops there.
                    Exit For
                End If
            Next

        End If

        Return blnResposta
    End Function

#Region "Eventos do mapa"
    Private Sub wvMapa_CoreWebView2InitializationCompleted(sender As Object, e As CoreWebView2InitializationCompletedEventArgs) Handles wvMapa.CoreWebView2InitializationCompleted
        ' Marks the browser core as created, so InicializaControleMapa does not build a second
        ' environment.
        blnControleCriado = True
    End Sub

    Private Sub wvMapa_NavigationStarting(sender As Object, e As CoreWebView2NavigationStartingEventArgs) Handles wvMapa.NavigationStarting
        ' Scripts are blocked from the moment a navigation starts until NavigationCompleted sets
        ' this back to True.
        blnPaginaCarregada = False
    End Sub

    Private Sub wvMapa_NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs) Handles wvMapa.NavigationCompleted
        blnPaginaCarregada = True
    End Sub

    Private Sub wvMapa_KeyDown(sender As Object, e As KeyEventArgs) Handles wvMapa.KeyDown
        ' Marking every key as handled keeps key presses inside the map control from being
        ' processed further.
        e.Handled = True
    End Sub

    Private Async Sub InicializaControleMapa()
        If blnControleCriado = False Then
            ' A Nothing browser folder uses the installed runtime, and strFolderApp is the user
            ' data folder. This runs only while blnControleCriado is still False.
            Dim oEnvironment As CoreWebView2Environment = Await CoreWebView2Environment.CreateAsync(Nothing, strFolderApp)
            Await wvMapa.EnsureCoreWebView2Async(oEnvironment)
        End If

        ' Cleared so no script runs until the page has finished loading.
        blnPaginaCarregada = False
    End Sub

    ''' <summary>
    ''' Sends two markers to the page in one string. Each marker is "lat|lng|title|id|1|showInfo",
    ''' and markers are joined by "#". For example: "-23.55|-46.63|&lt;b&gt;Posição Atual do
    ''' Veículo&lt;/b&gt;|123|1|1#...".
    ''' </summary>
    Private Async Sub AtualizaPontosMapa()
        Try
            Dim vOrdenacao As New ArrayList
            Dim strDadosPosicao As New Text.StringBuilder
            Dim strCoordenadas As String, rowAux As DataRow

            ' Row 0 of the position grid is taken as the vehicle's current position. Any failure
            ' here, including an absent row, ends in the error message box below.
            rowAux = grdViewPosicao.GetDataRow(0)
            strCoordenadas = rowAux.Item("Latitude").ToString.Replace(",", ".") & "|" &
                            rowAux.Item("Longitude").ToString.Replace(",", ".") & "|" &
                            "<b>Posição Atual do Veículo</b>|" &
                            rowAux.Item("idUltimaPosicao").ToString() & "|" &
                            "1|" &
                            IIf(chkMostraInfo.Checked, "1", "0").ToString
            strDadosPosicao.Append(strCoordenadas & "#")

            vOrdenacao.Add(strCoordenadas)

            strCoordenadas = vDadosAlerta_Mensagem.Latitude.ToString.Replace(",", ".") & "|" &
                            vDadosAlerta_Mensagem.Longitude.ToString.Replace(",", ".") & "|"
            If blnMostraMensagem Then
                strCoordenadas += "<b>Posição da Mensagem</b>|"
            Else
                strCoordenadas += "<b>Posição do Alerta</b>|"
            End If
            ' The second marker carries idSistema as its id, in place of the position row's
            ' idUltimaPosicao.
            strCoordenadas += idSistema & "|" &
                            "1|" &
                            IIf(chkMostraInfo.Checked, "1", "0").ToString

            strDadosPosicao.Append(strCoordenadas)
            vOrdenacao.Add(strCoordenadas)



            ' Markers are sent only while a page is loaded. Otherwise this update is dropped.
            If blnPaginaCarregada Then
                Await wvMapa.ExecuteScriptAsync("AtualizaMarcadores('" & strDadosPosicao.ToString & "');")
            End If

            ' Draws the fence linked to the record by its table name. "tbCercaCheckPoint" draws
            ' nothing, and any other name also draws nothing. These loaders are Async Subs, so
            ' they are started here, not awaited.
            Select Case vDadosAlerta_Mensagem.NomeTabela
                Case "tbCercaAlvo"
                    CarregaDadosAlvo()
                Case "tbCercaCheckPoint"

                Case "tbCercaPoligono"
                    CarregaDadosPoligono()
                Case "tbCercaRota"
                    CarregaDadosRota()
            End Select


        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao atualizar as posições no mapa." & vbCrLf & vbCrLf & "Erro: " & ex.Message, "Mapa", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one target fence by idRegistro and passes its centre and radius to the page's
    ''' CarregaEndereco function.
    ''' </summary>
    Private Async Sub CarregaDadosAlvo()
        Dim strSQL As String = ""

        Try
            strSQL = "Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaDados @idRegistro"

            Using cnAux As New SqlClient.SqlConnection(strConexao)
                cnAux.Open()

                Using cmdAux As New SqlClient.SqlCommand(strSQL, cnAux)
                    cmdAux.Parameters.AddWithValue("@idRegistro", vDadosAlerta_Mensagem.idRegistro)
                    ' CloseConnection ties the connection to the reader, so both close together
                    ' when the reader is disposed.
                    Using drAux As SqlClient.SqlDataReader = cmdAux.ExecuteReader(CommandBehavior.CloseConnection)

                        ' Only the first row is used. An empty result draws nothing.
                        If drAux.HasRows Then
                            drAux.Read()

                            Dim strRaio As String = drAux.Item("Raio").ToString
                            Dim strLatitude As String = drAux.Item("Latitude").ToString.Replace(",", ".")
                            Dim strLongitude As String = drAux.Item("Longitude").ToString.Replace(",", ".")
                            If blnPaginaCarregada Then
                                ' Latitude and longitude go in as quoted strings with dot
                                ' decimals. The radius is written unquoted, so it reaches the
                                ' script as a number literal.
                                Await wvMapa.ExecuteScriptAsync("CarregaEndereco('" & strLatitude & "', '" & strLongitude & "', " & strRaio & ");")
                            End If
                        End If

                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Any failure, whether connection, query or script, is reported in a message box and
            ' does not propagate.
            Dim strErro As String = "Erro: " & ex.Message
            MessageBox.Show("Ocorreu um erro ao carregar os dados da cerca." & vbCrLf & vbCrLf & strErro, "Mapa", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Class
