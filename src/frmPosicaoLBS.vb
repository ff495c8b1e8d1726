Imports Microsoft.Web.WebView2.Core
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class frmPosicaoLBS

    ''' <summary>
    ''' Inicializar a variáveis
    ''' </summary>
    Private _webClient As Net.WebClient

    ''' <summary>
    ''' Última latitude registrada pelo equipamento
    ''' </summary>
    Private UltimaLat As String

    ''' <summary>
    ''' Última longitude registrada pelo equipamento
    ''' </summary>
    Private UltimaLong As String

    ''' <summary>
    ''' Mobile Country Code
    ''' </summary>
    Private MCC As String

    ''' <summary>
    ''' Mobile Network Code
    ''' </summary>
    Private MNC As String

    ''' <summary>
    ''' Location Area Code
    ''' </summary>
    Private LAC As String

    ''' <summary>
    ''' Cell Identity
    ''' </summary>
    Private CellID As String


    ''' <summary>
    ''' Latitude do objeto após converter dados do LBS
    ''' </summary>
    Dim strlatitude As String

    ''' <summary>
    ''' Longitude do objeto após converter dados do LBS
    ''' </summary>
    Dim strLongitude As String

    ''' <summary>
    ''' Raio de erro do LBS
    ''' </summary>
    Dim strRaio As String

    ''' <summary>
    ''' Variável que controla o carregamento do controle
    ''' </summary>
    Dim blnControleCriado As Boolean

    ''' <summary>
    ''' Variável que controla o carregamento da página HTML com o mapa
    ''' </summary>
    Dim blnPaginaCarregada As Boolean

    ''' <summary>
    ''' Endereço do serviço de geolocalização
    ''' </summary>
    Dim strURL As String = My.Settings.UrlGeolocalizacao

    Private Sub frmPosicaoLBS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub frmPosicaoLBS_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If ConverteDadosLBS() = True Then
            CarregaDadosMapa()
        Else
            MessageBox.Show("Não há informações válidas de LBS para obter as coordenadas do local.")
        End If
    End Sub

    Private Sub frmPosicaoLBS_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

    End Sub
    ''' <summary>
    ''' This must be called before the form is shown, because Shown reads these fields for the
    ''' lookup and the marker.
    ''' </summary>
    Public Sub PassaDados(strUltimaLat As String, strUltimaLong As String, strMCC As String, strMNC As String, strLAC As String, strCellID As String)

        UltimaLat = strUltimaLat
        UltimaLong = strUltimaLong
        MCC = strMCC
        MNC = strMNC
        LAC = strLAC
        CellID = strCellID

    End Sub

    Private Function ConverteDadosLBS() As Boolean
        Dim strConteudo As String
        Dim strRetorno As String

        ' Each placeholder is replaced by the raw text with no quotes, so every value must already
        ' be a plain number or the body is not valid JSON.
        strConteudo = "{|cellTowers|:[{|cellId|:[CELL_ID],|locationAreaCode|:[LAC],|mobileCountryCode|:[MCC],|mobileNetworkCode|:[MNC]}]}".Replace("|", Chr(34))
        strConteudo = strConteudo.Replace("[MCC]", MCC).Replace("[LAC]", LAC).Replace("[MNC]", MNC).Replace("[CELL_ID]", CellID)

        Try
            ' Executa o post para obter dados da coordenada
            strRetorno = ExecutaPOST(strConteudo)

            ' Ler o arquivo JSON para obter os parâmetros de interesse
            Dim jsonResponse As JObject = JObject.Parse(strRetorno)

            strlatitude = jsonResponse.SelectToken("location").SelectToken("lat").ToString.Replace(",", ".")
            strLongitude = jsonResponse.SelectToken("location").SelectToken("lng").ToString.Replace(",", ".")
            ' Latitude and longitude are forced to a dot decimal for the map page and the
            ' clipboard. The radius is also forced to a dot and read with the invariant culture,
            ' e.g. "1234.5" gives 1.2345 km, shown rounded to two decimals.
            strRaio = jsonResponse.SelectToken("accuracy").ToString.Replace(",", ".")

            ' Exibir dados na tela
            txtCoordenada.Text = "Latitude: " & strlatitude & "  Longitude: " & strLongitude & "  Raio Estimado: " & (Math.Round(Double.Parse(strRaio, Globalization.CultureInfo.InvariantCulture) / 1000, 2)).ToString & " km"

        Catch ex As Exception
            ' Salva as informações de LBS não conseguidas
            strlatitude = "0"
            strLongitude = "0"
            Return False
        End Try

        ' This returns True only when the lookup succeeded.
        Return True

    End Function

    Private Function ExecutaPOST(strConteudo As String) As String
        Dim objByteConteudo As Byte()
        Dim strRetorno As String

        Try
            ' Criar o array de bytes com o conteúdo fornecido
            objByteConteudo = System.Text.Encoding.ASCII.GetBytes(strConteudo)

            '' Criar o Web Request com a URL Solicitada
            Dim _WebRequest As Net.WebRequest
            _WebRequest = Net.WebRequest.Create(strURL)
            _WebRequest.Method = "POST"
            _WebRequest.ContentType = "application/json"
            ' The length must be set before GetRequestStream opens the body.
            _WebRequest.ContentLength = CType(objByteConteudo.Length, Long)

            '' Enviar o Request
            Dim _RequestStream As System.IO.Stream
            _RequestStream = _WebRequest.GetRequestStream()
            Try
                _RequestStream.Write(objByteConteudo, 0, objByteConteudo.Length)
            Finally
                _RequestStream.Close()
            End Try

            ' Obter o Response
            Dim _ResponseStream As System.IO.Stream
            Dim _Response As Net.WebResponse = _WebRequest.GetResponse()
            _ResponseStream = _Response.GetResponseStream()

            '' Ler o conteudo do Response
            Dim _Reader As System.IO.StreamReader
            _Reader = New System.IO.StreamReader(_ResponseStream)
            Try
                strRetorno = _Reader.ReadToEnd()
            Finally
                _Reader.Close()
                _ResponseStream.Close()
                _Response.Close()
            End Try

        Catch ex As Exception
            If TypeOf ex Is Net.WebException AndAlso DirectCast(ex, Net.WebException).Response IsNot Nothing Then
                DirectCast(ex, Net.WebException).Response.Close()
            End If
            ' Any failure, including a non-success HTTP status thrown by GetResponse, comes back
            ' as an empty string, which JObject.Parse rejects.
            strRetorno = ""
        End Try

        Return strRetorno

    End Function

    Private Sub CarregaDadosMapa()
        Me.Cursor = Cursors.WaitCursor

        InicializaMapa()

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub InicializaMapa()

        ' InicializaControleMapa is an Async Sub and returns at its first Await, so the wait below
        ' is what guarantees CoreWebView2 exists before Navigate.
        InicializaControleMapa()

        VerificaControleCriado()

        ' Navega para o diretório offline   
        wvMapa.CoreWebView2.Navigate(strCaminhoMapas & "PosicaoLBS.html")

        ' The scripts below target the loaded page, so they must wait for NavigationCompleted.
        VerificaPaginaCarregada()

        AtualizaPontosMapa()

    End Sub

    Private Sub VerificaControleCriado()

        ' This pumps messages so the initialization event can set the flag on this same UI thread.
        ' Other UI events may also run while it waits.
        While Not blnControleCriado
            Application.DoEvents()
        End While

    End Sub

    Private Sub VerificaPaginaCarregada()
        While Not blnPaginaCarregada
            Application.DoEvents()
        End While
    End Sub

    Private Sub wvMapa_CoreWebView2InitializationCompleted(sender As Object, e As CoreWebView2InitializationCompletedEventArgs) Handles wvMapa.CoreWebView2InitializationCompleted
        blnControleCriado = True
    End Sub

    Private Sub wvMapa_NavigationStarting(sender As Object, e As CoreWebView2NavigationStartingEventArgs) Handles wvMapa.NavigationStarting
        ' Every new navigation blocks script calls until it completes.
        blnPaginaCarregada = False
    End Sub

    Private Sub wvMapa_NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs) Handles wvMapa.NavigationCompleted
        blnPaginaCarregada = True
    End Sub

    Private Sub wvMapa_KeyDown(sender As Object, e As KeyEventArgs) Handles wvMapa.KeyDown

        ' Quando o controle fica com o foco ele captura todas as teclas direcionais e enviam ao WebView2
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Função para copiar a coordenada para a área de transferência
    ''' </summary>
    Private Sub cmdCopiaCoordenada_Click(sender As Object, e As EventArgs) Handles cmdCopiaCoordenada.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Limpa os textos na área de transferência
            My.Computer.Clipboard.Clear()

            ' Copia o texto selecionado para a área de transferência
            My.Computer.Clipboard.SetText(strlatitude & "," & strLongitude)

            ' Deixa mensagem avisando que registros foram copiados
            MessageBox.Show("Coordenadas copiadas para a área de transferência com sucesso!", "Copiar Coordenadas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Catch ex As Exception

            ' Caso ocorra erro na cópia, exibe a mensagem com o erro
            MessageBox.Show("Ocorreu um erro ao copiar as coordenadas para a área de transferência." & vbNewLine & vbNewLine & "Erro: " & ex.Message, "Copiar Coordenadas", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' The cursor is restored here whether or not the copy succeeded.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Inicializar o mapa do rastreador com os dados de posição e com os perímetros
    ''' </summary>
    Private Async Sub InicializaControleMapa()
        ' The environment is created only once. strFolderApp is its user-data folder.
        If Not blnControleCriado Then
            ' Instanciar o coreWebView do controle
            Dim _WebView2Environment As CoreWebView2Environment = Await CoreWebView2Environment.CreateAsync(Nothing, strFolderApp, Nothing)
            Await wvMapa.EnsureCoreWebView2Async(_WebView2Environment)
        End If
        ' The flag is reset so the page wait only ends after a later navigation completes.
        blnPaginaCarregada = False
    End Sub

    ''' <summary>
    ''' Procedimento que atualiza a coordenada do veículo no mapa
    ''' </summary>
    Private Async Sub AtualizaPontosMapa()
        Try
            Dim arrListaMarcadores As New ArrayList
            Dim strRetorno As String
            Dim sbMarcadores As New System.Text.StringBuilder

            ' Monta a linha de informação
            strRetorno = UltimaLat.Replace(",", ".") & "|"
            strRetorno = strRetorno & UltimaLong.Replace(",", ".") & "|"
            strRetorno = strRetorno & "<b>Posição Atual do Veículo</b>" & "|"
            strRetorno = strRetorno & "0" & "|" & "1" & "|" & "1"   ' Zoom do mapa | Exibe janela de informação | Ícone
            ' Each marker ends with "#", so several can be joined in one string.
            sbMarcadores.Append(strRetorno & "#")
            arrListaMarcadores.Add(strRetorno)

            ' If the page has not finished loading, the scripts are skipped without any message.
            If blnPaginaCarregada Then
                ' The marker string sits inside single quotes in the script, so no field may
                ' contain an apostrophe.
                Await wvMapa.ExecuteScriptAsync("AtualizaMarcadores('" & sbMarcadores.ToString & "');")

                ' Enviar comando para carregar informações do endereço
                Await wvMapa.ExecuteScriptAsync("CarregaEndereco('" & strlatitude & "', '" & strLongitude & "', " & strRaio & ");")
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
