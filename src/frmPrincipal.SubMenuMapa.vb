' Handles the main form's vehicle actions that the map page asks for, the grouped-row captions of
' the vehicle grid, and the readiness state of the WebView2 map. The page posts pipe-separated
' text messages, and WebMessageReceived splits them. It finds the matching vehicle row in
' grdVeiculo, then either builds a KML balloon through Main.GeraKML or passes the client and
' vehicle ids to ExecutaItemSubMenu. WebView2 events set blnControleCriado and blnPaginaCarregada,
' and the two Verifica methods poll them. ExecutaItemSubMenu clears blnCarregaItemMenu while it
' runs, and the message handler reads it to decide whether a menu message runs an action.
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Diagnostics.Process
Imports System.Reflection
Imports Microsoft.Web.WebView2.Core

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

#Disable Warning IDE1006 ' Naming Styles
#Enable Warning IDE1006 ' Naming Styles


    ''' <summary>
    ''' Dispatches on the menu item name. Dialog forms open with ShowDialog, which blocks until they
    ''' close, and are disposed here. Query and history forms open modelessly with Show, so this
    ''' method returns at once and WinForms disposes them when they close. An unknown item name
    ''' opens nothing but still sets the wait cursor and toggles the flag.
    ''' </summary>
    Private Sub ExecutaItemSubMenu(strItemMenu As String, idClienteGrid As String, idVeiculoGrid As String)
        Cursor = Cursors.WaitCursor
        ' While this is False, WebMessageReceived does not run an ItemMenu message. It only sets
        ' the flag back to True, so a message that arrives during a modal dialog is dropped rather
        ' than stacked.
        blnCarregaItemMenu = False

        Select Case strItemMenu
            Case "Pop_Ope_Enviar_Comando"
                Dim objEnvioComando As New frmEnvioComando

                objEnvioComando.PassaDados(idClienteGrid, idVeiculoGrid)
                objEnvioComando.ShowDialog()
                objEnvioComando.Dispose()
            Case "Pop_Ope_Enviar_Mensagem"
                Dim objEnvioMensagem As New frmEnvioMensagem

                objEnvioMensagem.PassaDados(idClienteGrid, idVeiculoGrid)
                objEnvioMensagem.ShowDialog()
                objEnvioMensagem.Dispose()
            Case "Pop_Ope_Solicitar_Posicao"
                Dim objSolicitarPosicao As New frmSolicitacaoPosicao

                objSolicitarPosicao.PassaDados(idClienteGrid, idVeiculoGrid)
                objSolicitarPosicao.ShowDialog()
                objSolicitarPosicao.Dispose()
            Case "Pop_Ope_Copiar_Coordenada"
                ' Both copy actions read the row of the vehicle passed to this method, which the map's menu
                ' gives and which need not be the focused grid row.
                Try
                    ' First throws when no row has this idVeiculo, and the cast throws if the grid
                    ' is not bound to a DataTable. Either error lands in the Catch and is shown to
                    ' the user. The ids are compared as text.
                    Dim rowVeiculo As DataRow = CType(grdPrincipal.DataSource, DataTable).Rows.Cast(Of DataRow).First(Function(r) r("idVeiculo").ToString = idVeiculoGrid)
                    My.Computer.Clipboard.Clear()
                    ' Decimal commas are swapped for dots so that a comma can separate the pair.
                    ' For example, -23,55 and -46,63 become "-23.55,-46.63".
                    My.Computer.Clipboard.SetText(rowVeiculo.Item("Latitude").ToString.Replace(",", ".") & "," & rowVeiculo.Item("Longitude").ToString.Replace(",", "."))
                    MessageBox.Show("Coordenadas copiadas para a área de transferência com sucesso!", "Copiar Coordenadas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Catch ex As Exception
                    MessageBox.Show("Ocorreu um erro ao copiar as coordenadas para a área de transferência." & vbCrLf & vbCrLf & "Erro: " & ex.Message, "Copiar Coordenadas", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case "Pop_Ope_Copiar_Endereco"
                Try
                    Dim rowVeiculo As DataRow = CType(grdPrincipal.DataSource, DataTable).Rows.Cast(Of DataRow).First(Function(r) r("idVeiculo").ToString = idVeiculoGrid)
                    ' Builds two lines of text, "Endereço: <street> - <city>/<UF>" and
                    ' "Coordenadas: lat,lng", with coordinates normalized as in the coordinate
                    ' copy.
                    Dim strEndereco As String = "Endereço: " & rowVeiculo.Item("Endereço").ToString & " - " & rowVeiculo.Item("Cidade").ToString & "/" & rowVeiculo.Item("UF").ToString & vbCrLf & "Coordenadas: " & rowVeiculo.Item("Latitude").ToString.Replace(",", ".") & "," & rowVeiculo.Item("Longitude").ToString.Replace(",", ".")

                    My.Computer.Clipboard.Clear()
                    My.Computer.Clipboard.SetText(strEndereco)
                    MessageBox.Show("Endereço copiado para a área de transferência com sucesso!", "Copiar Endereço", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Catch ex As Exception
                    MessageBox.Show("Ocorreu um erro ao copiar o endereço para a área de transferência." & vbCrLf & vbCrLf & "Erro: " & ex.Message, "Copiar Endereço", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            ' Both item names open the same observation dialog with the same two ids.
            Case "Pop_Ope_Inserir_Observacao_Veiculo_Grid", "Pop_Ope_Inserir_Observacao_Veiculo"
                Dim objInserirObservacao As New frmInserirObservacao

                objInserirObservacao.PassaDados(idClienteGrid, idVeiculoGrid)
                objInserirObservacao.ShowDialog()
                objInserirObservacao.Dispose()
            Case "Pop_Con_Sensor_Veiculo"
                Dim strQuery As String = "Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensor "
                Dim lstParametros As New List(Of Estrutura_Dados.ParametrosConsulta)
                Dim lstCamposAgrupamento As New List(Of Estrutura_Dados.CamposAgrupamento)
                Dim lstCamposOcultos As New List(Of Estrutura_Dados.CamposOcultar)
                ' These variables are used without New, so they are value types. Each Add stores a
                ' copy of the current fields, which is why one variable can be refilled and added
                ' again without changing the entries already in a list.
                Dim structParam As Estrutura_Dados.ParametrosConsulta
                Dim structCamposAgrupamento As Estrutura_Dados.CamposAgrupamento
                Dim structCamposOcultos As Estrutura_Dados.CamposOcultar

                ' Adiciona os parâmetros no SQL
                structParam.Nome = "@idUsuario"
                ' idUsuario is the form-level id of the logged-in user, which this query needs
                ' along with the vehicle id.
                structParam.Valor = idUsuario
                lstParametros.Add(structParam)

                structParam.Nome = "@idVeiculo"
                structParam.Valor = idVeiculoGrid
                lstParametros.Add(structParam)

                ' Adiciona os campos de agrupamento, opcional
                structCamposAgrupamento.Nome = "Tipo"
                structCamposAgrupamento.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                lstCamposAgrupamento.Add(structCamposAgrupamento)

                ' Adiciona os campos que devem ficar ocultos, opcional
                structCamposOcultos.Nome = "Cliente"
                lstCamposOcultos.Add(structCamposOcultos)
                structCamposOcultos.Nome = "Status"
                lstCamposOcultos.Add(structCamposOcultos)
                structCamposOcultos.Nome = "Frota"
                lstCamposOcultos.Add(structCamposOcultos)
                structCamposOcultos.Nome = "Placa"
                lstCamposOcultos.Add(structCamposOcultos)
                structCamposOcultos.Nome = "Data"
                lstCamposOcultos.Add(structCamposOcultos)
                structCamposOcultos.Nome = "Km/h"
                lstCamposOcultos.Add(structCamposOcultos)
                structCamposOcultos.Nome = "Valor"
                lstCamposOcultos.Add(structCamposOcultos)

                ' The form is shown modelessly and not disposed here, so several sensor windows
                ' can stay open at once.
                Dim objSensorVeiculo As New frmSensorVeiculo

                objSensorVeiculo.PassaDados(strQuery, lstParametros, lstCamposAgrupamento, lstCamposOcultos, False, "")
                objSensorVeiculo.Show()
            Case "Pop_Con_Alerta_Aberto"
                Dim objListarAlertas As New frmListaAlertasMensagens

                ' The three list cases use one form and differ only in the first and last Boolean.
                ' The pairs are (False, False) for open alerts, (False, True) for completed alerts
                ' and (True, False) for unread messages.
                objListarAlertas.PassaDados(False, idClienteGrid, idVeiculoGrid, "", False)
                objListarAlertas.ShowDialog()
                objListarAlertas.Dispose()
            Case "Pop_Con_Alerta_Concluido"
                Dim objListarAlertas As New frmListaAlertasMensagens

                objListarAlertas.PassaDados(False, idClienteGrid, idVeiculoGrid, "", True)
                objListarAlertas.ShowDialog()
                objListarAlertas.Dispose()
            Case "Pop_Con_Mensagem_Nao_Lida"
                Dim objListarMensagens As New frmListaAlertasMensagens

                objListarMensagens.PassaDados(True, idClienteGrid, idVeiculoGrid, "", False)
                objListarMensagens.ShowDialog()
                objListarMensagens.Dispose()
            Case "Pop_Con_Contato_Veiculo"
                ' Same pattern as the sensor query, filtered only by the vehicle id. The grouping
                ' column "Tipo" is also hidden.
                Dim strQuery As String = "Qry_Dalredex_Consulta_RetornaContatosVeiculos"
                Dim lstParametros As New List(Of Estrutura_Dados.ParametrosConsulta)
                Dim lstCamposAgrupamento As New List(Of Estrutura_Dados.CamposAgrupamento)
                Dim lstCamposOcultos As New List(Of Estrutura_Dados.CamposOcultar)
                Dim structParam As Estrutura_Dados.ParametrosConsulta
                Dim structCamposAgrupamento As Estrutura_Dados.CamposAgrupamento
                Dim structCamposOcultos As Estrutura_Dados.CamposOcultar

                ' Adiciona os parâmetros no SQL
                structParam.Nome = "@idVeiculo"
                structParam.Valor = idVeiculoGrid
                lstParametros.Add(structParam)

                ' Adiciona os campos de agrupamento, opcional
                structCamposAgrupamento.Nome = "Tipo"
                structCamposAgrupamento.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
                lstCamposAgrupamento.Add(structCamposAgrupamento)

                ' Adiciona os campos que devem ficar ocultos, opcional
                structCamposOcultos.Nome = "Tipo"
                lstCamposOcultos.Add(structCamposOcultos)
                structCamposOcultos.Nome = "idContato"
                lstCamposOcultos.Add(structCamposOcultos)

                Dim objContatoVeiculo As New frmContatoVeiculo

                objContatoVeiculo.PassaDados(strQuery, lstParametros, lstCamposAgrupamento, lstCamposOcultos, False, "")
                objContatoVeiculo.Show()
            Case "Pop_Rel_Posicao"
                Dim objHistorico As New frmHistoricoPosicao

                ' The five history reports take the same argument set with the empty string, "0"
                ' and two False flags. Only the form class changes.
                objHistorico.PassaDados(idClienteGrid, idVeiculoGrid, "", "0", False, False)
                objHistorico.Show()
            Case "Pop_Rel_Sensor"
                Dim objHistorico As New frmHistoricoSensor

                objHistorico.PassaDados(idClienteGrid, idVeiculoGrid, "", "0", False, False)
                objHistorico.Show()
            Case "Pop_Rel_Comando"
                Dim objHistorico As New frmHistoricoComando

                objHistorico.PassaDados(idClienteGrid, idVeiculoGrid, "", "0", False, False)
                objHistorico.Show()
            Case "Pop_Rel_Mensagem"
                Dim objHistorico As New frmHistoricoMensagem

                objHistorico.PassaDados(idClienteGrid, idVeiculoGrid, "", "0", False, False)
                objHistorico.Show()
            Case "Pop_Rel_Historico_Obs_Veiculo"
                Dim objHistorico As New frmHistoricoObservacao

                objHistorico.PassaDados(idClienteGrid, idVeiculoGrid, "", "0", False, False)
                objHistorico.Show()
            Case "Pop_Con_TrocaComunic"
                Dim strQuery As String = "Qry_Dalredex_Consulta_RetornaTrocaComunicacao"
                Dim lstParametros As New List(Of Estrutura_Dados.ParametrosConsulta)
                Dim lstCamposAgrupamento As New List(Of Estrutura_Dados.CamposAgrupamento)
                Dim lstCamposOcultos As New List(Of Estrutura_Dados.CamposOcultar)
                Dim structParam As Estrutura_Dados.ParametrosConsulta
                Dim structCamposAgrupamento As Estrutura_Dados.CamposAgrupamento
                Dim structCamposOcultos As Estrutura_Dados.CamposOcultar

                ' Adiciona os parâmetros no SQL
                structParam.Nome = "@idVeiculo"
                structParam.Valor = idVeiculoGrid
                lstParametros.Add(structParam)
                ' Parameters go into the list in order. A second parameter, @FlagTipoRetorno, is
                ' fixed at "0".
                structParam.Nome = "@FlagTipoRetorno"
                structParam.Valor = "0"
                lstParametros.Add(structParam)

                ' Adiciona os campos de agrupamento, opcional
                structCamposAgrupamento.Nome = "Tipo"
                ' Two grouping entries are added, "Tipo" and then "Data", both descending. The
                ' list order is the order passed to the form.
                structCamposAgrupamento.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
                lstCamposAgrupamento.Add(structCamposAgrupamento)
                structCamposAgrupamento.Nome = "Data"
                structCamposAgrupamento.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
                lstCamposAgrupamento.Add(structCamposAgrupamento)

                ' Adiciona os campos que devem ficar ocultos, opcional
                structCamposOcultos.Nome = "Tipo"
                lstCamposOcultos.Add(structCamposOcultos)

                Dim objTrocaComunicacao As New frmTrocaComunicacao

                objTrocaComunicacao.PassaDados(strQuery, lstParametros, lstCamposAgrupamento, lstCamposOcultos, False, "")
                objTrocaComunicacao.Show()
            Case "Pop_Ope_Novo_Alerta"
                Dim objCriarAlerta As New frmCriarAlerta

                ' Alert creation receives only the vehicle id, not the client id.
                objCriarAlerta.PassaDados(idVeiculoGrid)
                objCriarAlerta.ShowDialog()
                objCriarAlerta.Dispose()
        End Select

        ' Re-arms menu handling and restores the cursor once every case has finished. For modeless
        ' forms this happens right after they open.
        blnCarregaItemMenu = True
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then starts a new copy of this application's own executable from its
    ''' install folder before closing this form. The new instance therefore starts while the current
    ''' one is shutting down.
    ''' </summary>
    Private Sub LogoffUsuario()
        If MessageBox.Show("Deseja efetuar a troca do usuário " & NomeUsuario & "?", "Trocar Usuário", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Start is Process.Start, reached through the Imports of System.Diagnostics.Process.
            Start(IO.Path.Combine(My.Application.Info.DirectoryPath, My.Application.Info.AssemblyName & ".exe"))
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the default caption of a grouped row with readable text based on the grouped column
    ''' and the group value text. Columns not listed keep the DevExpress caption.
    ''' </summary>
    Private Sub grdVeiculo_CustomDrawGroupRow(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles grdVeiculo.CustomDrawGroupRow
        Dim objGrupo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        Dim varTeste As String = objGrupo.GroupValueText
        Dim strNomeColuna As String = objGrupo.Column.Name

        Select Case strNomeColuna
            Case "colAlerta"
                ' CInt requires numeric group text. Zero reads as "Não" and any other number as
                ' "Sim".
                If CInt(varTeste) = 0 Then
                    objGrupo.GroupText = "Possui Alerta: Não"
                Else
                    objGrupo.GroupText = "Possui Alerta: Sim"
                End If
            Case "colMensagem"
                If CInt(varTeste) = 0 Then
                    objGrupo.GroupText = "Possui Mensagem: Não"
                Else
                    objGrupo.GroupText = "Possui Mensagem: Sim"
                End If
            Case "colGR"
                ' Values below 2 count as not mirrored. For example, 0 or 1 gives "Espelhado:
                ' Não", and 2 or more gives "Espelhado: Sim".
                If CInt(varTeste) < 2 Then
                    objGrupo.GroupText = "Espelhado: Não"
                Else
                    objGrupo.GroupText = "Espelhado: Sim"
                End If
            Case "colPicFaixaComunicacao"
                ' Bands 1 to 5 describe how long ago the last position was sent. Each band spans
                ' two consecutive FaixaComunicacao settings in minutes, so band 2 runs from
                ' FaixaComunicacao1 to FaixaComunicacao2. Other values keep the default caption.
                Select Case varTeste
                    Case "1"
                        objGrupo.GroupText = "Faixa de Comunicação 1: Posição enviada até " & My.Settings.FaixaComunicacao1 & " minutos atrás"
                    Case "2"
                        objGrupo.GroupText = "Faixa de Comunicação 2: Posição enviada entre " & My.Settings.FaixaComunicacao1 & " minutos e " & My.Settings.FaixaComunicacao2 & " minutos atrás"
                    Case "3"
                        objGrupo.GroupText = "Faixa de Comunicação 3: Posição enviada entre " & My.Settings.FaixaComunicacao2 & " minutos e " & My.Settings.FaixaComunicacao3 & " minutos atrás"
                    Case "4"
                        objGrupo.GroupText = "Faixa de Comunicação 4: Posição enviada entre " & My.Settings.FaixaComunicacao3 & " minutos e " & My.Settings.FaixaComunicacao4 & " minutos atrás"
                    Case "5"
                        objGrupo.GroupText = "Faixa de Comunicação 5: Posição enviada acima de " & My.Settings.FaixaComunicacao4 & " minutos atrás"
                End Select
            Case "colBloqueio"
                ' One column carries two states. Values 0 and 1 mean not blocked and blocked, and
                ' values 2 and 3 mean panic mode off and on. Any other value keeps the default
                ' caption.
                Select Case varTeste
                    Case "0"
                        objGrupo.GroupText = "Bloqueado: Não"
                    Case "1"
                        objGrupo.GroupText = "Bloqueado: Sim"
                    Case "2"
                        objGrupo.GroupText = "Modo Pânico: Não"
                    Case "3"
                        objGrupo.GroupText = "Modo Pânico: Sim"
                End Select
            Case "colIgnicao"
                ' The value is "code|battery". A code below 10 is ignition, where "1" reads Ligada
                ' and any other code Desligada. From 10 up it shows battery, so "11|80" becomes
                ' "Nível da Bateria: 80% [Carregando]" and "10|45" becomes "Nível da Bateria:
                ' 45%". The second part is read only in that branch.
                Dim strIgnicao() As String = varTeste.Split("|"c)

                If CInt(strIgnicao(0)) < 10 Then
                    objGrupo.GroupText = "Ignição: " & IIf(strIgnicao(0) = "1", "Ligada", "Desligada").ToString
                Else
                    objGrupo.GroupText = "Nível da Bateria: " & strIgnicao(1) & "%" & IIf(strIgnicao(0) = "11", " [Carregando]", "").ToString
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Blocks the caller while pumping Windows messages until CoreWebView2 initialization has
    ''' completed. Because DoEvents runs other event handlers during the wait, callers must tolerate
    ''' re-entrant UI events. If the flag is never set, the loop does not end.
    ''' </summary>
    Private Sub VerificaControleCriado()
        Do While Not blnControleCriado
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Same polling wait for the page. NavigationStarting clears the flag and NavigationCompleted
    ''' sets it.
    ''' </summary>
    Private Sub VerificaPaginaCarregada()
        Do While Not blnPaginaCarregada
            Application.DoEvents()
        Loop
    End Sub

    Private Sub wvMapaPrincipal_CoreWebView2InitializationCompleted(sender As Object, e As CoreWebView2InitializationCompletedEventArgs) Handles wvMapaPrincipal.CoreWebView2InitializationCompleted
        ' Marks the control as ready for VerificaControleCriado and for the message handler's
        ' gate.
        blnControleCriado = True
    End Sub

    Private Sub wvMapaPrincipal_NavigationStarting(sender As Object, e As CoreWebView2NavigationStartingEventArgs) Handles wvMapaPrincipal.NavigationStarting
        ' Clears the flag at the start of each navigation, so a wait after it lasts until that
        ' navigation finishes.
        blnPaginaCarregada = False
    End Sub

    Private Sub wvMapaPrincipal_NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs) Handles wvMapaPrincipal.NavigationCompleted
        ' Set whether or not the navigation succeeded, since e.IsSuccess is not checked.
        blnPaginaCarregada = True
    End Sub

    Private Sub wvMapaPrincipal_KeyDown(sender As Object, e As KeyEventArgs) Handles wvMapaPrincipal.KeyDown
        ' Marks every KeyDown that the map control raises as handled, so no further processing of
        ' that key event happens for it.
        e.Handled = True
    End Sub


    ''' <summary>
    ''' Messages have the form "GoogleEarth|&lt;idVeiculo&gt;" or "ItemMenu|&lt;item
    ''' name&gt;|&lt;idVeiculo&gt;". The gate uses OrElse, so either readiness flag alone is enough.
    ''' </summary>
    Private Sub wvMapaPrincipal_WebMessageReceived(sender As Object, e As CoreWebView2WebMessageReceivedEventArgs) Handles wvMapaPrincipal.WebMessageReceived
        If blnControleCriado OrElse blnPaginaCarregada Then
            Dim strMensagem As String
            Dim strValorMensagem() As String

            ' Usando o try pois, se voltar vazio, o programa da erro, o try evita o erro e o usuario pode continuar fazendo o que estava fazendo, já que dá para chamar o menu com o botão direito várias vezes na mesma tela
            Try
                ' TryGetWebMessageAsString throws when the page posted a non-string message. That
                ' case also ends in the Catch and the message is ignored.
                strMensagem = e.TryGetWebMessageAsString
            Catch exUP As Exception
                strMensagem = Nothing
            End Try
            If Not strMensagem Is Nothing Then
                If Not strMensagem = "" Then
                    strValorMensagem = strMensagem.Split("|"c)
                    ' The first field picks the action, and any other prefix is ignored.
                    Select Case strValorMensagem(0)
                        Case "GoogleEarth"
                            ' The loop scans the grid view's rows from 0 to RowCount - 1 for this
                            ' vehicle id and ends on the match. With no match, the row stays
                            ' Nothing and no KML is generated.
                            Dim rowVeiculoGrid As DataRow = Nothing

                            ' Pega a linha gerada para aquele veículo no grid
                            For inti As Integer = 0 To grdVeiculo.RowCount - 1
                                rowVeiculoGrid = grdVeiculo.GetDataRow(inti)
                                If rowVeiculoGrid.Item("idVeiculo").ToString = strValorMensagem(1) Then
                                    Exit For
                                Else
                                    rowVeiculoGrid = Nothing
                                End If
                            Next

                            If Not rowVeiculoGrid Is Nothing Then
                                Dim strBalao As String
                                Dim strIconeMapa As String

                                ' Balão com os dados do veículo
                                strBalao = "<B>Dados da Posição</B><HR width=""400px"" noshadow=""true"" color=""#000066""></HR>"
                                ' When the fleet number is blank, only the plate is shown.
                                ' Otherwise fleet and plate appear on separate lines.
                                If rowVeiculoGrid.Item("Frota").ToString.Trim = "" Then
                                    strBalao = strBalao & "<B>Placa:</B> " & rowVeiculoGrid.Item("Placa").ToString
                                Else
                                    strBalao = strBalao & "<B>Frota:</B> " & rowVeiculoGrid.Item("Frota").ToString & "<BR/><B>Placa:</B> " & rowVeiculoGrid.Item("Placa").ToString
                                End If
                                strBalao = strBalao & "<BR/><B>Data:</B> " & rowVeiculoGrid.Item("Última Comunicação").ToString
                                ' Column "I" uses the same "code|battery" encoding as the grid's
                                ' ignition column.
                                Dim strDadosIgnicao() As String = rowVeiculoGrid.Item("I").ToString.Split("|"c)
                                ' Codes "1" and "11" show as Ligada. Any other code, including
                                ' "10", shows as Desligada.
                                strBalao = strBalao & "<BR/><B>Ignição:</B> " & IIf(strDadosIgnicao(0) = "1" Or strDadosIgnicao(0) = "11", "Ligada", "Desligada").ToString
                                strBalao = strBalao & "<BR/><B>Velocidade:</B> " & rowVeiculoGrid.Item("Km/h").ToString & " Km/h"
                                strBalao = strBalao & "<BR/><B>Endereço:</B> " & rowVeiculoGrid.Item("Endereço").ToString & " - " & rowVeiculoGrid.Item("Cidade").ToString & "/" & rowVeiculoGrid.Item("UF").ToString

                                ' Pega o ícone do veículo
                                ' The icon counts as On for "1" (ignition on) and "11" (charging),
                                ' matching the grid's encoding. A leading "../" in the returned
                                ' path becomes "/".
                                strIconeMapa = Main.RetornaIconeMapa(rowVeiculoGrid.Item("Tipo").ToString, IIf(strDadosIgnicao(0) = "1" Or strDadosIgnicao(0) = "11", "On", "Off").ToString).Replace("../", "/")

                                ' Latitude and longitude are passed as the row's raw text, without
                                ' the comma-to-dot change used by the copy actions.
                                Main.GeraKML(rowVeiculoGrid.Item("Placa").ToString, strBalao, rowVeiculoGrid.Item("Latitude").ToString, rowVeiculoGrid.Item("Longitude").ToString, rowVeiculoGrid.Item("Tipo").ToString, strIconeMapa)
                            End If
                        Case "ItemMenu"
                            ' In ItemMenu messages, field 1 is the menu item name and field 2 is
                            ' the vehicle id, unlike GoogleEarth, where the id is field 1.
                            Dim rowVeiculoGrid As DataRow = Nothing

                            ' Pega a linha gerada para aquele veículo no grid
                            For inti As Integer = 0 To grdVeiculo.RowCount - 1
                                rowVeiculoGrid = grdVeiculo.GetDataRow(inti)
                                If rowVeiculoGrid.Item("idVeiculo").ToString = strValorMensagem(2) Then
                                    Exit For
                                Else
                                    rowVeiculoGrid = Nothing
                                End If
                            Next

                            If Not rowVeiculoGrid Is Nothing Then
                                Dim strCliente As String
                                Dim strVeiculo As String

                                ' Pega os dados do veículo que será usado para relacionar ao item de menu que será executado
                                strCliente = rowVeiculoGrid("idCliente").ToString
                                ' Makes a separate string instance with the same characters as the
                                ' id in the message.
                                strVeiculo = New String(strValorMensagem(2).ToCharArray)

                                ' When the flag is False, this message is consumed only to re-arm
                                ' the flag, so the next ItemMenu message will run.
                                If blnCarregaItemMenu Then
                                    ExecutaItemSubMenu(strValorMensagem(1).ToString, strCliente, strVeiculo)
                                Else
                                    blnCarregaItemMenu = True
                                End If
                            End If
                    End Select
                End If
            End If
        End If
    End Sub

End Class
