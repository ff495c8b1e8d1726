' Shows a vehicle's sensor history for a date range in a grid and can plot those records as
' markers on a WebView2 map. On load the sensor combo is filled for the selected vehicle.
' AtualizaDados, run by the refresh button or F5, builds the query parameters, reloads the grid
' and shows the map button only when rows came back. The map button starts WebView2, waits on the
' flags blnControleCriado and blnPaginaCarregada, opens HistoricoSensor.html and sends the grid
' rows to the page's AtualizaMarcadores script. The map therefore always reflects whatever the
' grid last loaded.
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Security.Permissions
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Text

Public Class frmHistoricoSensor
#Region "Formulário"
    Private Sub frmHistoricoSensor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PosicionaControlesComPersonalizado()

        ' cmbVeiculo must already hold a value when the form loads, since its EditValue is read
        ' with ToString here and a Nothing value would throw.
        Main.PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Cadastro_Geral_RetornaCategoriaSensor " & Main.idUsuario & ", " & cmbVeiculo.EditValue.ToString & ", 1", "Sensor", "idCategoriaSensor", True, False)
        lblPersonalizado.Text = "Sensor"

        ' Setting Checked can fire CheckedChanged during load, and that handler does nothing until
        ' the map's CoreWebView2 exists.
        chkMostraInfo.Checked = My.Settings.MostraInfoPosicao
    End Sub

    Private Sub frmHistoricoSensor_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AtualizaDados(dtInicio.DateTime, dtFim.DateTime)
        End If
    End Sub

#End Region
#Region "Controles"

    Private Sub cmdAtualizar_Click(sender As Object, e As System.EventArgs) Handles cmdAtualizar.Click
        AtualizaDados(dtInicio.DateTime, dtFim.DateTime)
    End Sub

    Private Sub cmdVerMapa_Click(sender As System.Object, e As System.EventArgs) Handles cmdVerMapa.Click
        ' The order matters: CoreWebView2 is Nothing until initialization finishes, so Navigate
        ' cannot run before the wait below, and markers are only sent once the page has loaded.
        tabRelatorio.SelectedTabPage = tabMapa                              'Abre tab do mapa
        InicializaControleMapa()                                            'Inicializa e carrega componente do mapa
        VerificaControleCriado()                                            'Verifica se o componente de mapa foi criado e carregado
        wvMapa.CoreWebView2.Navigate(Main.strCaminhoMapas & "HistoricoSensor.html")                'Navega WebBrowser para página de mapa e verifica se está carregada
        VerificaPaginaCarregada()
        AtualizaPontosMapa()                                                'Adiciona Pontos no Mapa
    End Sub

    Private Sub VerificaControleCriado()
        ' Busy-waits while pumping the message loop, so the Await continuations in
        ' InicializaControleMapa and other events can still run.
        While blnControleCriado = False
            Application.DoEvents()
        End While
    End Sub
    Private Sub VerificaPaginaCarregada()
        While blnPaginaCarregada = False
            Application.DoEvents()
        End While
    End Sub

    ''' <summary>
    ''' Replaces the grid's default context menu with two copy actions; each item's Tag is the key
    ''' that mnuPopUpClick switches on.
    ''' </summary>
    Public Overrides Sub MostraMenuPopUp(ByRef mnuPopUp As GridViewMenu)
        mnuPopUp.Items.Clear()

        Dim mnuCopiaCoordenada As New DevExpress.Utils.Menu.DXMenuItem
        mnuCopiaCoordenada.Caption = "Copiar Coordenadas"
        mnuCopiaCoordenada.Tag = "Pop_Ope_Copiar_Coordenada"
        AddHandler mnuCopiaCoordenada.Click, AddressOf mnuPopUpClick
        mnuPopUp.Items.Add(mnuCopiaCoordenada)

        Dim mnuCopiaEndereco As New DevExpress.Utils.Menu.DXMenuItem
        mnuCopiaEndereco.Caption = "Copiar Endereço"
        mnuCopiaEndereco.Tag = "Pop_Ope_Copiar_Endereco"
        AddHandler mnuCopiaEndereco.Click, AddressOf mnuPopUpClick
        mnuPopUp.Items.Add(mnuCopiaEndereco)
    End Sub

    Private Sub mnuPopUpClick(sender As Object, e As EventArgs)
        Dim Opcao As String = CType(sender, DevExpress.Utils.Menu.DXMenuItem).Tag.ToString
        Select Case Opcao
            Case "Pop_Ope_Copiar_Coordenada"
                'Copia Coordenadas para área de transferência
                Try
                    My.Computer.Clipboard.Clear()
                    ' Decimal commas become points so the text reads as "lat,lng", e.g. Latitude
                    ' -23,5 and Longitude -46,6 give "-23.5,-46.6". If no row is focused, the
                    ' exception is caught and reported in the error box.
                    My.Computer.Clipboard.SetText(grdRegistro.GetFocusedDataRow().Item("Latitude").ToString.Replace(",", ".") & "," & grdRegistro.GetFocusedDataRow().Item("Longitude").ToString.Replace(",", "."))
                    MessageBox.Show("Coordenadas copiadas para a área de transferência com sucesso!", "Copiar Coordenadas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Catch ex As Exception
                    MessageBox.Show("Ocorreu um erro ao copiar as coordenadas para a área de transferência." & vbNewLine & vbNewLine & "Erro: " & ex.Message, "Copiar Coordenadas", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case "Pop_Ope_Copiar_Endereco"
                'Copia Endereço para área de transferência
                Try
                    Dim strConteudoEndereco As String
                    strConteudoEndereco = "Endereço: " & grdRegistro.GetFocusedDataRow().Item("Endereço").ToString & " - " & grdRegistro.GetFocusedDataRow().Item("Cidade").ToString & "/" & grdRegistro.GetFocusedDataRow().Item("UF").ToString & vbNewLine &
                                            "Coordenadas: " & grdRegistro.GetFocusedDataRow().Item("Latitude").ToString.Replace(",", ".") & "," & grdRegistro.GetFocusedDataRow().Item("Longitude").ToString.Replace(",", ".")
                    My.Computer.Clipboard.Clear()
                    My.Computer.Clipboard.SetText(strConteudoEndereco)
                    MessageBox.Show("Endereço copiado para a área de transferência com sucesso!", "Copiar Endereço", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Catch ex As Exception
                    MessageBox.Show("Ocorreu um erro ao copiar o endereço para a área de transferência." & vbNewLine & vbNewLine & "Erro: " & ex.Message, "Copiar Endereço", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Both pickers are overwritten first, so the query parameters are always read from the
    ''' controls, even when a caller passes its own range.
    ''' </summary>
    Public Sub AtualizaDados(ByVal DataInicio As Date, ByVal DataFim As Date)
        dtInicio.DateTime = DataInicio
        dtFim.DateTime = DataFim

        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_Sensor"

        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        Dim ParamCliente As Estrutura_Dados.ParametrosConsulta
        ParamCliente.Nome = "@idVeiculo"
        ParamCliente.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(ParamCliente)

        Dim ParamInicio As Estrutura_Dados.ParametrosConsulta
        ParamInicio.Nome = "@DataInicio"
        ' Dates are sent as text in day/month/year order with a 24-hour time.
        ParamInicio.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(ParamInicio)

        Dim ParamFim As Estrutura_Dados.ParametrosConsulta
        ParamFim.Nome = "@DataFim"
        ParamFim.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(ParamFim)

        Dim ParamSensor As Estrutura_Dados.ParametrosConsulta
        ParamSensor.Nome = "@idCategoriaSensor"
        ParamSensor.Valor = cmbPersonalizado.EditValue.ToString
        lstParamConsulta.Add(ParamSensor)

        ' The grid is grouped by Data, newest first. This order is also the order in which
        ' AtualizaPontosMapa numbers its markers.
        lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)
        Dim NovoCampo As Estrutura_Dados.CamposAgrupamento
        NovoCampo.Nome = "Data"
        NovoCampo.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
        lstCampoAgrupamento.Add(NovoCampo)
        If Not ConsultaSQL = "" Then
            CarregaGrid()
            ' The map button is hidden when the query returns nothing, so there is never an empty
            ' map to open.
            If grdRegistro.RowCount > 0 Then
                cmdVerMapa.Visible = True
            Else
                cmdVerMapa.Visible = False
            End If
        End If
    End Sub


#End Region
#Region "Funções Mapa"
    Private Sub chkMostraInfo_CheckedChanged(sender As Object, e As EventArgs) Handles chkMostraInfo.CheckedChanged
        ' Does nothing until the map exists. After that, the choice is saved to settings and the
        ' markers are rebuilt with the new visibility flag.
        If Not wvMapa.CoreWebView2 Is Nothing Then
            My.Settings.MostraInfoPosicao = chkMostraInfo.Checked
            AtualizaPontosMapa()
        End If
    End Sub

    ''' <summary>
    ''' Because this is Async Sub, the caller continues at the first Await. When WebView2 still has
    ''' to be created, the blnPaginaCarregada reset runs only after creation finishes; when it
    ''' already exists, the reset runs at once.
    ''' </summary>
    Private Async Sub InicializaControleMapa()
        If blnControleCriado = False Then
            ' The browser folder argument is Nothing and Main.strFolderApp is used as the WebView2
            ' user data folder.
            Dim environment = Await Microsoft.Web.WebView2.Core.CoreWebView2Environment.CreateAsync(Nothing, Main.strFolderApp)
            Await wvMapa.EnsureCoreWebView2Async(environment)
        End If
        blnPaginaCarregada = False
    End Sub

    Private Async Sub AtualizaPontosMapa()
        Try
            Dim strConteudo As New ArrayList
            Dim strInfo As New StringBuilder
            Dim strPonto As String
            Dim DataAux As String = ""
            Dim i As Integer = 0
            ' Each marker is "lat|lng|html|index|1|infoFlag". For example, Latitude -23,5,
            ' Longitude -46,6, speed 40, first marker, info checked gives "-23.5|-46.6|<b>Data:
            ' </b>…<br><b>Velocidade: </b>40 Km/h|0|1|1".
            For intCont As Integer = 0 To grdRegistro.DataRowCount - 1
                Dim RowAtual As DataRow = grdRegistro.GetDataRow(intCont)
                ' Adjacent rows with the same Data yield one marker, because DataAux holds the
                ' last emitted date. The index i counts markers, not rows.
                If DataAux <> RowAtual.Item("Data").ToString Then
                    strPonto = RowAtual.Item("Latitude").ToString.Replace(",", ".") & "|"
                    strPonto = strPonto & RowAtual.Item("Longitude").ToString.Replace(",", ".") & "|"
                    strPonto = strPonto & "<b>Data: </b>" & RowAtual.Item("Data").ToString & "<br>"
                    If cmbPersonalizado.Text.ToUpper <> "TODOS" Then
                        strPonto = strPonto & "<b>" & RowAtual.Item("Sensor").ToString & ": </b>" & RowAtual.Item("Estado").ToString & "<br>"
                    End If
                    strPonto = strPonto & "<b>Velocidade: </b>" & RowAtual.Item("Km/h").ToString & " Km/h|"
                    strPonto = strPonto & i & "|1|"
                    strPonto = strPonto & IIf(chkMostraInfo.Checked = True, "1", "0").ToString

                    strInfo.Append(strPonto & "#")
                    strConteudo.Add(strPonto)
                    DataAux = RowAtual.Item("Data").ToString
                    i += 1
                End If
            Next
            If blnPaginaCarregada = True Then
                ' Backslashes are doubled before apostrophes are escaped, so the markers fit
                ' inside the single-quoted JavaScript literal. Reversing the order would double
                ' the escapes just added. All markers are sent joined by "#".
                Await wvMapa.ExecuteScriptAsync("AtualizaMarcadores('" & strInfo.ToString.Replace("\", "\\").Replace("'", "\'") & "');")
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region
End Class
