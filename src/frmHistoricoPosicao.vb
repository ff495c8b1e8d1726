' Shows a vehicle's position history in a DevExpress grid and can plot it on a WebView2 map page.
' The history type combo picks either a date-range query or a "last N" query, and it also decides
' which date controls and buttons are shown. AtualizaDados sets the query name, parameters and
' grouping, then calls CarregaGrid. The map path runs in a fixed order: create the WebView2
' control, navigate to the page, wait for the page, then push markers. The blnControleCriado and
' blnPaginaCarregada flags link those steps, and the busy-wait loops poll them.
Imports DevExpress.Utils.Menu
Imports System.Text
Imports Microsoft.Web.WebView2.Core

Public Class frmHistoricoPosicao

    Private Sub frmHistoricoPosicao_Load(sender As Object, e As EventArgs) Handles Me.Load
        PosicionaControlesComPersonalizado()

        ' Fills the history type combo from a query; its display text is later compared against
        ' "Por Período" and parsed for a "Últimas" count.
        Main.PreencheComboDevExpress(Me.cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaTipoHistoricoPosicao", "ItemLista", "idConteudoAuxiliar", True, False)
        Me.lblPersonalizado.Text = "Tipo de Histórico"

        lblDataInicio.Visible = True
        lblDataFim.Visible = True
        Me.dtInicio.Visible = True
        Me.dtFim.Visible = True

        ' Setting Checked here raises CheckedChanged, but blnPaginaCarregada is not yet True at
        ' that point, so the setting is not written back and no redraw is tried.
        chkMostraInfo.Checked = My.Settings.MostraInfoPosicao

    End Sub

    Private Sub frmHistoricoPosicao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AtualizaDados()
        End If
    End Sub

    Private Sub cmdAtualizar_Click(sender As System.Object, e As System.EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub

    Private Sub cmdAgendar_Click(sender As System.Object, e As System.EventArgs) Handles cmdAgendar.Click
        Dim objCadastro As New frmAgendamentoRelatorio
        ' EditValue.ToString throws if either combo has no value; the scheduling form gets the
        ' current client, vehicle and date range.
        objCadastro.PassaDados(Me.cmbCliente.EditValue.ToString, Me.cmbVeiculo.EditValue.ToString, Me.dtInicio.DateTime, Me.dtFim.DateTime)
        objCadastro.ShowDialog()
        objCadastro.Dispose()
    End Sub

    Private Sub cmdVerMapa_Click(sender As System.Object, e As System.EventArgs) Handles cmdVerMapa.Click
        Me.tabRelatorio.SelectedTabPage = tabMapa

        ' InicializaControleMapa is Async Sub, so it returns to this caller at its first Await.
        ' That is why VerificaControleCriado must pump messages until blnControleCriado is True
        ' before CoreWebView2 is used.
        InicializaControleMapa()

        VerificaControleCriado()

        wvMapa.CoreWebView2.Navigate(Main.strCaminhoMapas & "HistoricoPosicao.html")

        ' AtualizaPontosMapa only runs its script when blnPaginaCarregada is True, so this wait
        ' must finish before it is called.
        VerificaPaginaCarregada()

        AtualizaPontosMapa()

    End Sub

    Private Sub VerificaControleCriado()
        ' Application.DoEvents keeps the UI thread processing messages, so awaited continuations
        ' and WebView2 events can run while this loop polls the flag.
        Do While blnControleCriado = False
            Application.DoEvents()
        Loop
    End Sub
    Private Sub VerificaPaginaCarregada()
        Do While blnPaginaCarregada = False
            Application.DoEvents()
        Loop
    End Sub

    Private Sub cmbPersonalizado_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbPersonalizado.EditValueChanged

        If Me.cmbPersonalizado.Text = "Por Período" Then
            lblDataInicio.Visible = True
            lblDataFim.Visible = True

            ' A range of 30 days or more only offers scheduling. For example, 01/03 00:00 to 31/03
            ' 00:00 is exactly 30 days, so Atualizar is disabled. This is re-checked when the
            ' history type or either date changes.
            If CDate(Me.dtInicio.EditValue.ToString).AddDays(30) <= CDate(Me.dtFim.EditValue.ToString) Then
                cmdAgendar.Visible = True
                cmdAtualizar.Enabled = False
            Else
                cmdAgendar.Visible = False
                cmdAtualizar.Enabled = True
            End If

            Me.dtInicio.Visible = True
            Me.dtFim.Visible = True
        Else
            lblDataInicio.Visible = False
            lblDataFim.Visible = False

            Me.dtInicio.Visible = False
            Me.dtFim.Visible = False
            cmdAgendar.Visible = False
            cmdAtualizar.Enabled = True
        End If

    End Sub

    Private Sub dtPeriodo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dtInicio.EditValueChanged, dtFim.EditValueChanged
        ' Both dates must be non-null because the delegated handler calls
        ' CDate(EditValue.ToString), which would throw on Nothing.
        If Me.cmbPersonalizado.Text = "Por Período" AndAlso Me.dtInicio.EditValue IsNot Nothing AndAlso Me.dtFim.EditValue IsNot Nothing Then
            cmbPersonalizado_EditValueChanged(sender, e)
        End If
    End Sub

    Private Sub chkMostraInfo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkMostraInfo.CheckedChanged
        ' The check is skipped until the map page has loaded. Toggling before then neither saves
        ' the setting nor redraws markers.
        If blnPaginaCarregada = True Then
            My.Settings.MostraInfoPosicao = chkMostraInfo.Checked
            AtualizaPontosMapa()
        End If
    End Sub

    Public Sub AtualizaDados()

        Select Case Me.cmbPersonalizado.Text
            Case "Por Período"
                ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_Posicao_PERIODO"
                lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

                Dim parVeiculo As New Estrutura_Dados.ParametrosConsulta
                parVeiculo.Nome = "@idVeiculo"
                parVeiculo.Valor = Me.cmbVeiculo.EditValue.ToString
                lstParamConsulta.Add(parVeiculo)

                Dim parDataInicio As New Estrutura_Dados.ParametrosConsulta
                parDataInicio.Nome = "@DataInicio"
                ' Dates are sent as text in day-first order with seconds, for example "05/03/2024
                ' 14:30:00", rather than as typed date values.
                parDataInicio.Valor = Format(Me.dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
                lstParamConsulta.Add(parDataInicio)

                Dim parDataFim As New Estrutura_Dados.ParametrosConsulta
                parDataFim.Nome = "@DataFim"
                parDataFim.Valor = Format(Me.dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
                lstParamConsulta.Add(parDataFim)

            Case Else
                ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_Posicao_TOP"
                lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

                Dim parVeiculo As New Estrutura_Dados.ParametrosConsulta
                parVeiculo.Nome = "@idVeiculo"
                parVeiculo.Valor = Me.cmbVeiculo.EditValue.ToString
                lstParamConsulta.Add(parVeiculo)

                Dim parMes As New Estrutura_Dados.ParametrosConsulta
                parMes.Nome = "@Qtde"
                ' The count comes from the combo text with "Últimas" removed, so "Últimas 50"
                ' sends "50".
                parMes.Valor = Me.cmbPersonalizado.Text.Replace("Últimas", "").Trim
                lstParamConsulta.Add(parMes)
        End Select

        ' Rows are grouped by the Data column in descending order, which puts the newest positions
        ' first.
        lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)

        Dim agrData As New Estrutura_Dados.CamposAgrupamento
        agrData.Nome = "Data"
        agrData.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
        lstCampoAgrupamento.Add(agrData)



        If ConsultaSQL <> "" Then
            CarregaGrid()

            ' The map button appears only when the loaded grid has at least one row, because the
            ' map is built from grid rows.
            If Me.grdRegistro.RowCount > 0 Then
                Me.cmdVerMapa.Visible = True
            Else
                Me.cmdVerMapa.Visible = False
            End If

        End If

    End Sub

    Public Overrides Sub MostraMenuPopUp(ByRef mnuPopUp As DevExpress.XtraGrid.Menu.GridViewMenu)

        ' The menu passed in is cleared first, so these two copy actions are the only items the
        ' grid's context menu shows.
        mnuPopUp.Items.Clear()

        Dim mnuCopiarCoordenada As New DXMenuItem
        mnuCopiarCoordenada.Caption = "Copiar Coordenadas"
        mnuCopiarCoordenada.Tag = "Pop_Ope_Copiar_Coordenada"
        ' Both items share one handler, which tells them apart by the Tag string.
        AddHandler mnuCopiarCoordenada.Click, AddressOf mnuPopUpClick
        mnuPopUp.Items.Add(mnuCopiarCoordenada)

        Dim mnuCopiarEndereco As New DXMenuItem
        mnuCopiarEndereco.Caption = "Copiar Endereço"
        mnuCopiarEndereco.Tag = "Pop_Ope_Copiar_Endereco"
        AddHandler mnuCopiarEndereco.Click, AddressOf mnuPopUpClick
        mnuPopUp.Items.Add(mnuCopiarEndereco)

    End Sub

    Private Sub mnuPopUpClick(sender As System.Object, e As System.EventArgs)

        ' Each case builds its text from the focused row. Any exception, such as a missing column
        ' or no focused row, is caught and shown in a message box.
        Select Case DirectCast(sender, DXMenuItem).Tag.ToString
            Case "Pop_Ope_Copiar_Coordenada"
                Try

                    My.Computer.Clipboard.Clear()
                    ' Decimal commas become dots so the pair reads as "lat,lon". For example,
                    ' -23,55 and -46,63 become "-23.55,-46.63".
                    My.Computer.Clipboard.SetText(Me.grdRegistro.GetFocusedDataRow()("Latitude").ToString.Replace(",", ".") & "," & Me.grdRegistro.GetFocusedDataRow()("Longitude").ToString.Replace(",", "."))

                    MessageBox.Show("Coordenadas copiadas para a área de transferência com sucesso!", "Copiar Coordenadas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Catch ex As Exception
                    MessageBox.Show("Ocorreu um erro ao copiar as coordenadas para a área de transferência." & vbNewLine & vbNewLine & "Erro: " & ex.Message, "Copiar Coordenadas", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            Case "Pop_Ope_Copiar_Endereco"
                Try
                    ' Gives two lines: "Endereço: street - city/UF", then "Coordenadas: lat,lon"
                    ' in the same dot-decimal format as the coordinate copy.
                    Dim strRow As String = "Endereço: " & Me.grdRegistro.GetFocusedDataRow()("Endereço").ToString & " - " & Me.grdRegistro.GetFocusedDataRow()("Cidade").ToString & "/" & Me.grdRegistro.GetFocusedDataRow()("UF").ToString
                    strRow = strRow & vbNewLine & "Coordenadas: " & Me.grdRegistro.GetFocusedDataRow()("Latitude").ToString.Replace(",", ".") & "," & Me.grdRegistro.GetFocusedDataRow()("Longitude").ToString.Replace(",", ".")

                    My.Computer.Clipboard.Clear()
                    My.Computer.Clipboard.SetText(strRow)

                    MessageBox.Show("Endereço copiado para a área de transferência com sucesso!", "Copiar Endereço", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Catch ex As Exception
                    MessageBox.Show("Ocorreu um erro ao copiar o endereço para a área de transferência." & vbNewLine & vbNewLine & "Erro: " & ex.Message, "Copiar Endereço", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
        End Select

    End Sub

    Private Async Sub InicializaControleMapa()

        If blnControleCriado = False Then
            ' The environment uses Main.strFolderApp as its user data folder, and it is created
            ' only on the first call, while blnControleCriado is still False.
            Dim objAmbiente As CoreWebView2Environment = Await CoreWebView2Environment.CreateAsync(Nothing, Main.strFolderApp, Nothing)
            Await wvMapa.EnsureCoreWebView2Async(objAmbiente)
        End If

        ' Resetting this flag makes VerificaPaginaCarregada wait for the page that is about to be
        ' navigated to, not a page loaded earlier.
        blnPaginaCarregada = False

    End Sub

    Private Async Sub AtualizaPontosMapa()

        Try
            Dim arrPontos As New ArrayList
            Dim sbPontos As New StringBuilder
            Dim strPonto As String
            Dim drLinha As DataRow

            For i As Integer = 0 To Me.grdRegistro.DataRowCount - 1
                drLinha = Me.grdRegistro.GetDataRow(i)

                ' Each marker record is lat|lon|popup HTML|row index|1|info flag. For example, row
                ' 0 becomes "-23.55|-46.63|<b>Data: </b>…<br>…Km/h|0|1|1".
                strPonto = drLinha("Latitude").ToString.Replace(",", ".") & "|"
                strPonto = strPonto & drLinha("Longitude").ToString.Replace(",", ".") & "|"
                strPonto = strPonto & "<b>Data: </b>" & drLinha("Data").ToString & "<br>"
                strPonto = strPonto & "<b>Ignição: </b>" & drLinha("Ignição").ToString & "<br>"
                strPonto = strPonto & "<b>Velocidade: </b>" & drLinha("Km/h").ToString & " Km/h|"
                strPonto = strPonto & CStr(i) & "|1|"
                ' The last field is "1" or "0" depending on chkMostraInfo, which is why toggling
                ' the box rebuilds every marker.
                strPonto &= IIf(chkMostraInfo.Checked, "1", "0").ToString

                ' Records are joined with "#", and a "#" also follows the last one; the whole
                ' string is passed as one single-quoted argument to AtualizaMarcadores.
                sbPontos.Append(strPonto & "#")
                arrPontos.Add(strPonto)
            Next

            ' Without a loaded page the records are built but no script is run, so nothing changes
            ' on the map.
            If blnPaginaCarregada = True Then
                Await wvMapa.ExecuteScriptAsync("AtualizaMarcadores('" & sbPontos.ToString & "');")
            End If
        Catch ex As Exception
            Dim strErro As String = ex.Message
            MessageBox.Show("Ocorreu um erro ao atualizar os pontos no mapa." & vbNewLine & vbNewLine & "Erro: " & strErro, "Mapa", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
