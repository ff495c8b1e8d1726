' Drives the main form's vehicle grid buttons, background refreshes, pop-up notifications, menus
' and user preferences. The grid reload runs in a BackgroundWorker that fills dTableGrid from a
' table adapter using filters kept in My.Settings. Its completion handler binds that table and
' refreshes the map points. A second worker recomputes alert and message counts, and its
' completion handler updates the labels, icons and title, then shows or refreshes DevExpress alert
' windows matched by caption while blnGeraNotificacao is set. Menus come from the same stored
' procedure in two modes, and CarregaConfiguracaoSistema copies database preferences into
' My.Settings before the timer, view and dashboard controls are set from them.
Imports DevExpress.XtraBars.Alerter
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.Utils.Menu

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    '*** Passa como parâmetro para o webview

    '*********************************************************************************
    'Adicionado para salvar a quantidade atual de alerta e Mensagem para comparação no próximo carregamento do grid
    '*********************************************************************************

    Private Sub btnGoogleEarth_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ' Builds an HTML fragment describing the focused vehicle row and passes it to GeraKML with
        ' the row's plate, coordinates, type and a map icon path.
        Dim strTooltip, strClasse As String
        Dim rowIndex As Integer
        ' When the handle gives no data row, GetDataRow yields Nothing and the check below skips
        ' all of the building.
        rowIndex = grdVeiculo.FocusedRowHandle

        Dim dr As DataRow
        dr = grdVeiculo.GetDataRow(rowIndex)

        If Not dr Is Nothing Then
            strTooltip = "<B>Dados da Posição</B><HR width=""400px"" noshadow=""true"" color=""#000066""></HR>"

            ' A blank fleet shows only the plate, for example "Placa: ABC1234". Otherwise the
            ' fleet comes first and the plate follows on its own line.
            If dr("Frota").ToString.Trim = "" Then
                strTooltip = strTooltip & "<B>Placa:</B> " & dr("Placa").ToString
            Else
                strTooltip = strTooltip & "<B>Frota:</B> " & dr("Frota").ToString & "<BR/><B>Placa:</B> " & dr("Placa").ToString
            End If


            strTooltip = strTooltip & "<BR/><B>Data:</B> " & dr("Última Comunicação").ToString
            ' Only the part of "I" before the first "|" gives the ignition and picks the icon. "1" or
            ' "11" gives Ligada and the "On" icon and anything else gives "Off", so "11|x" gives "On".
            strClasse = dr("I").ToString.Split(New Char() {"|"c})(0)
            strTooltip = strTooltip & "<BR/><B>Ignição:</B> " & IIf((strClasse = "1") Or (strClasse = "11"), "Ligada", "Desligada").ToString
            strTooltip = strTooltip & "<BR/><B>Velocidade:</B> " & dr("Km/h").ToString & " Km/h"
            strTooltip = strTooltip & "<BR/><B>Endereço:</B> " & dr("Endereço").ToString & " - " & dr("Cidade").ToString & "/" & dr("UF").ToString
            ' strClasse is reused here: it held the ignition code and now receives the icon path.
            ' "../" becomes "/", so a path such as "../img/a.png" turns into "/img/a.png".
            strClasse = RetornaIconeMapa(dr("Tipo").ToString, IIf((strClasse = "1") Or (strClasse = "11"), "On", "Off").ToString).Replace("../", "/")
            GeraKML(dr("Placa").ToString, strTooltip, dr("Latitude").ToString, dr("Longitude").ToString, dr("Tipo").ToString, strClasse)
        End If
    End Sub

    ''' <summary>
    ''' Opens the alert list for the focused vehicle. It differs from btnMensagem_ButtonClick only
    ''' in the first PassaDados argument, False here and True there.
    ''' </summary>
    Private Sub btnAlerta_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim idCliente, idVeiculo As String
        Dim rowIndex As Integer
        rowIndex = grdVeiculo.FocusedRowHandle

        idCliente = grdVeiculo.GetRowCellValue(rowIndex, "idCliente").ToString
        idVeiculo = grdVeiculo.GetRowCellValue(rowIndex, "idVeiculo").ToString

        Dim frm As New frmListaAlertasMensagens
        frm.PassaDados(False, idCliente, idVeiculo, "", False)
        ' ShowDialog blocks until the list is closed, so Dispose and AtualizaDados run only after
        ' the user leaves the dialog.
        frm.ShowDialog()
        frm.Dispose()

        'Atualiza a cor do botão se tem ou não alerta/mensagem para mostrar
        AtualizaDados()
    End Sub

    ''' <summary>
    ''' Same flow as btnAlerta_ButtonClick, but the True first argument opens the message list for
    ''' the focused client and vehicle.
    ''' </summary>
    Private Sub btnMensagem_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim idCliente, idVeiculo As String
        Dim rowIndex As Integer
        rowIndex = grdVeiculo.FocusedRowHandle

        idCliente = grdVeiculo.GetRowCellValue(rowIndex, "idCliente").ToString
        idVeiculo = grdVeiculo.GetRowCellValue(rowIndex, "idVeiculo").ToString

        Dim frm As New frmListaAlertasMensagens
        frm.PassaDados(True, idCliente, idVeiculo, "", False)
        frm.ShowDialog()
        frm.Dispose()

        'Atualiza a cor do botão se tem ou não alerta/mensagem para mostrar
        AtualizaDados()
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. The layout is saved only once dTableGrid has been set by an earlier
    ''' load, so nothing is saved before the grid has been filled.
    ''' </summary>
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        If dTableGrid IsNot Nothing Then Call SalvaLayout(grdVeiculo)

        '*********************************************************************************
        Dim strFiltroCliente, strFiltroPlaca, strFiltroFrota, strFiltroStatus, strProduto As String

        ' Filters are taken from My.Settings, so whatever was last saved there decides which
        ' vehicles the query returns.
        strFiltroCliente = My.Settings.FiltroCliente
        strFiltroFrota = My.Settings.FiltroFrota
        strFiltroPlaca = My.Settings.FiltroPlaca
        strFiltroStatus = My.Settings.FiltroStatusVeiculo
        strProduto = My.Settings.FiltroProduto

        Try
            ' Fills a fresh table instead of the bound one. dTableGrid changes only when Fill
            ' succeeds, so after a failure the completion handler reloads the previous table.
            Dim ds As New dsHomeGridPrincipal.Qry_Dalredex_Home_GridPrincipalDataTable
            Me.Qry_Dalredex_Home_GridPrincipalTableAdapter.Fill(ds,
                                                              idUsuario,
                                                              FlagUsuarioInterno,
                                                              My.Settings.RaioPOI,
                                                              My.Settings.CategoriaPOI,
                                                              strFiltroCliente,
                                                              strFiltroFrota,
                                                              strFiltroPlaca,
                                                              strFiltroStatus,
                                                              strProduto,
                                                              idOrganizacao,
                                                              My.Settings.FaixaComunicacao1,
                                                              My.Settings.FaixaComunicacao2,
                                                              My.Settings.FaixaComunicacao3,
                                                              My.Settings.FaixaComunicacao4,
                                                              My.Settings.VeiculosAlerta)
            dTableGrid = ds
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs after DoWork finishes. The grid is bound from the shared dTableGrid first, and the map
    ''' points are refreshed afterwards.
    ''' </summary>
    Private Sub bgwGrid_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        CarregaGrid(dTableGrid)
        AtualizaPontosMapa()
    End Sub

    ''' <summary>
    ''' Counts are computed off the UI thread. The completion handler reads the results from
    ''' intQtdeMensagem, intQtdeAlerta, strTooltipMensagem and strTooltipAlerta.
    ''' </summary>
    Private Sub bgwAlerta_Mensagem_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwAlerta_Mensagem.DoWork
        AtualizaQtdeAlerta_Mensagem()
    End Sub

    Private Sub bgwAlerta_Mensagem_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwAlerta_Mensagem.RunWorkerCompleted
        ' Counts are padded to five digits with zeros, so 42 becomes "   42" and then "00042". A
        ' count of six or more digits is shown unpadded.
        lblQtdeMensagem.Text = "Mensagens: " + intQtdeMensagem.ToString.PadLeft(5).Replace(" ", "0")
        lblQtdeAlerta.Text = "Alertas: " + intQtdeAlerta.ToString.PadLeft(5).Replace(" ", "0")

        ttpPrincipal.SetToolTip(lblQtdeMensagem, strTooltipMensagem)
        ttpPrincipal.SetToolTip(lblQtdeAlerta, strTooltipAlerta)

        ' The icons only reflect whether the count is above zero, not the count itself.
        If intQtdeMensagem > 0 Then
            picMensagem.BackgroundImage = My.Resources.Mensagem
        Else
            picMensagem.BackgroundImage = My.Resources.Sem_Mensagem
        End If

        If intQtdeAlerta > 0 Then
            picAlerta.BackgroundImage = My.Resources.Alerta_Ligado
        Else
            picAlerta.BackgroundImage = My.Resources.Alerta_Desligado
        End If

        If blnAtualizacaoAutomatica Then
            ' The title carries the automatic refresh suffix only while blnAtualizacaoAutomatica
            ' is set.
            Me.Text = "PELTELOR Tecnologia - Atualização Automática"
        Else
            Me.Text = "PELTELOR Tecnologia"
        End If

        '*********************************************************************************
        'Geração de Notificações (Alertas ou Mensagens)
        'Primeiro monta lista com itens alterados comparando com o que já havia sido definido no grid principal
        If blnGeraNotificacao Then
            ' The flag is cleared before any window is built, so one setting of it yields one pass
            ' of notifications. Other code must set it again for the next pass.
            blnGeraNotificacao = False
            'Gera notificação para alerta novo caso flag esteja ativo nas configurações
            '*********************************************************************************
            'Processo funciona da seguinte forma:
            'Alerta:
            '1) Se existe notificação e tem um alerta igual a da lista de alertas do grid
            'Atualiza texto da quantidade, exibe e pula para a próxima iteração
            '2) Se existe notificação e não tem o alerta da lista do grid
            'Oculta o que já tem, adiciona ele novamente
            '3) Caso não existe nenhuma notificação, exibe todos que foram alterados
            '4) Caso tenha Notificações mas nenhuma foi alterada, não exibe nada (fora do if)

            '*********************************************************************************
            If My.Settings.LembreteAlerta Then
                ' Notificação não pode disparar mais uma vez para o mesmo registro
                ' Só dispara alguma informação caso bateu alguma posição que foi alterada
                For Each Alerta In lstQuantidadeAlerta.Where(Function(itemAlerta As QuantidadeAlerta) itemAlerta.Alterado).Select(Function(itemAlerta As QuantidadeAlerta) itemAlerta).OrderBy(Function(itemAlerta As QuantidadeAlerta) itemAlerta.Descricao)
                    ' For each changed alert, in description order, the loop looks for an open
                    ' alert window whose caption equals the description. blnExiste starts True and
                    ' becomes False on a match, so True means a new window is needed.
                    Dim AlertInfo1 As AlertInfo = Nothing
                    Dim blnExiste As Boolean = True
                    Dim intPosicao As Integer = 0
                    'Verifica se existe alerta igual a do grid e verifica o seu índice na lista
                    For Each alertFmAtual As AlertForm In Me.altPrincipal.AlertFormList
                        If Alerta.Descricao = alertFmAtual.AlertInfo.Caption Then
                            blnExiste = False
                            AlertInfo1 = alertFmAtual.AlertInfo
                            Exit For
                        End If
                        ' intPosicao counts the windows before the match, which gives the matched
                        ' window's index in AlertFormList for the Invalidate call below. Without a
                        ' match it ends at the list count and is not used.
                        intPosicao += 1
                    Next

                    Dim strTitulo As String = Alerta.Descricao
                    Dim strTexto As String
                    strTexto = "<color=#000000><size=8>"
                    ' Singular and plural text: a count of 1 gives "(1 alerta em aberto)" and 3
                    ' gives "(3 alertas em aberto)".
                    If Alerta.Quantidade = 1 Then
                        strTexto = strTexto & "(1 alerta em aberto)"
                    Else
                        strTexto = strTexto & "(" & Alerta.Quantidade & " alertas em aberto)"
                    End If

                    strTexto = strTexto & "<br> </size></color>"

                    ' Buttons belong to the shared altPrincipal, so these settings apply to the
                    ' windows it shows next. Alerts show button 0 and hide button 1, and the
                    ' message loop does the reverse.
                    altPrincipal.Buttons(0).Visible = True
                    altPrincipal.Buttons(0).Image = GetBitmap("Ver Alertas", Color.Black, New Font("Tahoma", 8, FontStyle.Regular))

                    altPrincipal.Buttons(1).Visible = False
                    If blnExiste Then
                        ' A new window is shown for an unmatched alert. A matched one gets its
                        ' caption and text replaced in place, and Invalidate repaints it with the
                        ' new count.
                        AlertInfo1 = New AlertInfo(strTitulo, strTexto, My.Resources.Alerta_Ligado)
                        altPrincipal.Show(Me, AlertInfo1)
                    Else
                        AlertInfo1.Caption = strTitulo
                        AlertInfo1.Text = strTexto
                        altPrincipal.AlertFormList(intPosicao).Invalidate()
                    End If
                Next
            End If
            'Gera notificação para mensagem nova caso flag esteja ativo nas configurações
            '*********************************************************************************
            If Not FlagUsuarioInterno Then
                ' Message notifications are produced only for users whose FlagUsuarioInterno is
                ' False and whose LembreteMensagem setting is on. They are matched to open windows
                ' by caption the same way alerts are.
                If My.Settings.LembreteMensagem Then
                    ' Notificação não pode disparar mais uma vez para o mesmo registro
                    ' Só dispara alguma informação caso bateu alguma posição que foi alterada
                    For Each Mensagem In lstQuantidadeMensagem.Where(Function(itemMensagem As QuantidadeMensagem) itemMensagem.Alterado).Select(Function(itemMensagem As QuantidadeMensagem) itemMensagem).OrderBy(Function(itemMensagem As QuantidadeMensagem) itemMensagem.Mensagem)
                        Dim AlertInfo1 As AlertInfo = Nothing
                        Dim blnExiste As Boolean = True
                        Dim intPosicao As Integer = 0
                        'Verifica se existe mensagem igual a do grid e verifica o seu índice na lista
                        For Each alertFmAtual As AlertForm In Me.altPrincipal.AlertFormList
                            If Mensagem.Mensagem = alertFmAtual.AlertInfo.Caption Then
                                blnExiste = False
                                AlertInfo1 = alertFmAtual.AlertInfo
                                Exit For
                            End If
                            intPosicao += 1
                        Next

                        Dim strTitulo As String = Mensagem.Mensagem
                        Dim strTexto As String
                        strTexto = "<color=#000000><size=8>"
                        ' A count of 1 gives "(1 mensagem não lida)", and any other count, such as
                        ' 4, gives "(4 mensagens não lidas)".
                        If Mensagem.Quantidade = 1 Then
                            strTexto = strTexto & "(1 mensagem não lida)"
                        Else
                            strTexto = strTexto & "(" & Mensagem.Quantidade & " mensagens não lidas)"
                        End If


                        strTexto = strTexto & "<br> </size></color>"

                        altPrincipal.Buttons(0).Visible = False

                        altPrincipal.Buttons(1).Visible = True
                        altPrincipal.Buttons(1).Image = GetBitmap("Ler Mensagens", Color.Black, New Font("Tahoma", 8, FontStyle.Regular))

                        ' As with alerts, an unmatched message opens a new window, and a matched
                        ' one is updated and repainted at the index found above.
                        If blnExiste Then
                            AlertInfo1 = New AlertInfo(strTitulo, strTexto, My.Resources.Mensagem)
                            altPrincipal.Show(Me, AlertInfo1)
                        Else
                            AlertInfo1.Caption = strTitulo
                            AlertInfo1.Text = strTexto
                            altPrincipal.AlertFormList(intPosicao).Invalidate()
                        End If
                    Next
                End If
            End If
        End If
    End Sub

    Private Sub bgwSomSistema_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwSomSistema.DoWork
        If My.Settings.AlertaSonoro Then
            ' The count is read back from the label text set in
            ' bgwAlerta_Mensagem_RunWorkerCompleted, so "Alertas: 00042" gives 42. Background mode
            ' lets the worker return while the sound plays.
            If CInt(lblQtdeAlerta.Text.Replace("Alertas: ", "")) > 0 Then
                My.Computer.Audio.Play(My.Resources.Som_Alerta, AudioPlayMode.Background)
            End If
        End If
    End Sub

    Private Sub bgwVerificaUsuarioLogado_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwVerificaUsuarioLogado.DoWork
        ' Runs the logged-in user check for idUsuario off the UI thread, stamped with the current
        ' time.
        VerificaUsuarioLogado(idUsuario, Date.Now(), 1, False)
    End Sub

    Private Sub altPrincipal_BeforeFormShow(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Alerter.AlertFormEventArgs) Handles altPrincipal.BeforeFormShow
        ' Forces each alert window to full opacity just before it appears.
        e.AlertForm.OpacityLevel = 1.0
    End Sub

    Private Sub altPrincipal_ButtonClick(sender As Object, e As AlertButtonClickEventArgs) Handles altPrincipal.ButtonClick
        Dim blnMensagem As Boolean

        ' Only the button named "btnAcessoAlerta" opens the alert list. Any other alert button
        ' opens the message list.
        If e.ButtonName = "btnAcessoAlerta" Then
            blnMensagem = False
        Else
            blnMensagem = True
        End If

        ' The clicked window is closed first. Its caption, an alert description or a message text,
        ' then scopes the list instead of client and vehicle ids, which are passed empty.
        e.AlertForm.Close()
        Dim frm As New frmListaAlertasMensagens
        frm.PassaDados(blnMensagem, "", "", e.Info.Caption, False)
        frm.ShowDialog()
        frm.Dispose()
        AtualizaDados()

    End Sub

    Private Sub chkMostraInfo_CheckedChanged(sender As Object, e As EventArgs) Handles chkMostraInfo.CheckedChanged
        ' The choice is stored in My.Settings before the map is refreshed, and
        ' CarregaConfiguracaoSistema restores it on the next load.
        My.Settings.MostraInfoPosicao = chkMostraInfo.Checked
        AtualizaPontosMapa()
    End Sub

    Private Sub lblNovaVersao_Click(sender As Object, e As EventArgs) Handles lblNovaVersao.Click
        ' Opens the update form modally and disposes of it once it closes.
        Dim frm As New frmUpdate
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub CarregaMenu()
        Dim menuItemPai As ToolStripMenuItem = Nothing
        Dim menuItemFilho As ToolStripMenuItem
        Dim menuItemSeparador As ToolStripSeparator

        Try
            mnuPrincipal.Items.Clear()
            mnuPrincipal.Renderer = New MenuRenderer

            Using objConexaoSQL As New SqlConnection(strConexao)
                Using cmd As New SqlCommand("Qry_Dalredex_Home_RetornaMenu", objConexaoSQL)
                    objConexaoSQL.Open()

                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.Add(New SqlParameter("@idUsuario", idUsuario))
                    cmd.Parameters.Add(New SqlParameter("@flagSubMenu", 0))

                    Using dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        Do While dr.Read
                            If dr.IsDBNull(dr.GetOrdinal("KeyNamePai")) Then
                                menuItemPai = New ToolStripMenuItem
                                menuItemPai.Text = dr("NomeExibicao").ToString
                                menuItemPai.Name = dr("KeyName").ToString
                                If dr("ExibirMarcador").ToString = "1" Then
                                    menuItemPai.CheckOnClick = True
                                    menuItemPai.CheckState = CheckState.Unchecked
                                End If
                                mnuPrincipal.Items.Add(menuItemPai)
                            Else
                                menuItemPai = New ToolStripMenuItem
                                menuItemFilho = New ToolStripMenuItem
                                ' Find searches the whole menu tree, so a parent may sit at any
                                ' depth. It must come before its children in the result order, or
                                ' Find returns an empty array and indexing it fails.
                                menuItemPai = CType(mnuPrincipal.Items.Find(dr("KeyNamePai").ToString, True)(0), ToolStripMenuItem)
                                menuItemFilho.Text = dr("NomeExibicao").ToString
                                menuItemFilho.Name = dr("KeyName").ToString
                                ' A flagged row adds a separator to the parent just before the
                                ' child item itself.
                                If CBool(dr("FlagSeparador")) Then
                                    menuItemSeparador = New ToolStripSeparator
                                    menuItemPai.DropDownItems.Add(menuItemSeparador)
                                End If
                                If dr("ExibirMarcador").ToString = "1" Then
                                    menuItemFilho.CheckOnClick = True
                                    menuItemFilho.CheckState = CheckState.Unchecked
                                End If
                                menuItemPai.DropDownItems.Add(menuItemFilho)
                                ' Only child items get the click handler. Top-level items only
                                ' open their drop-downs or toggle their check mark.
                                AddHandler menuItemFilho.Click, AddressOf mnuPrincipal_Click
                            End If

                        Loop
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' The error goes back to the caller, while Finally still makes the menu visible,
            ' partly built or not.
            Throw ex
        Finally
            mnuPrincipal.Visible = True
        End Try
    End Sub

    Private Sub CarregaSubMenu(ByRef mnuPopUp As GridViewMenu, Optional blnCarregaArray As Boolean = False)
        Dim menuItemFilho As DXMenuItem
        Dim strItem As String

        Try
            If blnCarregaArray Then
                arrItensMenu = New ArrayList
            Else
                ' In popup mode the existing items are cleared so repeated calls don't duplicate
                ' entries. In array mode a new list replaces the old one.
                TryCast(mnuPopUp, DXSubMenuItem).Items.Clear()
            End If


            Using objConexaoSQL As New SqlConnection(strConexao)
                Using cmd As New SqlCommand("Qry_Dalredex_Home_RetornaMenu", objConexaoSQL)
                    objConexaoSQL.Open()

                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.Add(New SqlParameter("@idUsuario", idUsuario))
                    cmd.Parameters.Add(New SqlParameter("@flagSubMenu", 1))

                    Using dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        Do While dr.Read
                            If blnCarregaArray Then
                                If CBool(dr("FlagSeparador")) Then
                                    strItem = "SEPARADOR|SEPARADOR"
                                    arrItensMenu.Add(strItem)
                                End If
                                strItem = dr("NomeExibicao").ToString & "|" & dr("KeyName").ToString
                                arrItensMenu.Add(strItem)
                            Else
                                menuItemFilho = New DXMenuItem
                                menuItemFilho.Caption = dr("NomeExibicao").ToString
                                menuItemFilho.Tag = dr("KeyName").ToString
                                If CBool(dr("FlagSeparador")) Then
                                    ' In the popup a flagged row starts a new group, which draws a
                                    ' divider above the item instead of adding a separate entry.
                                    menuItemFilho.BeginGroup = True
                                End If
                                AddHandler menuItemFilho.Click, AddressOf mnuPopUpClick
                                TryCast(mnuPopUp, DXSubMenuItem).Items.Add(menuItemFilho)
                            End If

                        Loop
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Throw ex
        Finally
            ' Only the popup mode touches visibility. It runs even when loading fails.
            If Not blnCarregaArray Then TryCast(mnuPopUp, DXMenuItem).Visible = True
        End Try
    End Sub


    ''' <summary>
    ''' Loads the user's stored preferences into My.Settings and then applies the settings to the
    ''' timer, panel layout, map, dashboard and view.
    ''' </summary>
    Private Sub CarregaConfiguracaoSistema()
        Dim PanelHeight As Integer

        Dim strSQL As String

        Try
            ' Sent as command text that executes the procedure with the named parameter, and the
            ' parameter is added below.
            strSQL = "Qry_Dalredex_Cadastro_PreferenciaUsuario_RetornaDados @idUsuario"

            Using objConexaoSQL As New SqlConnection(strConexao)
                objConexaoSQL.Open()

                Using command As New SqlCommand(strSQL, objConexaoSQL)
                    command.Parameters.AddWithValue("@idUsuario", idUsuario)
                    Using reader As SqlDataReader = command.ExecuteReader(CommandBehavior.CloseConnection)
                        ' Only the first row is read. With no rows, or on a read error, each
                        ' setting keeps its previously saved value and the steps below still run
                        ' from it.
                        If reader.HasRows Then
                            reader.Read()
                            My.Settings.AtualizacaoAutomatica = CBool(reader("FlagAtualizacaoAutomatica"))
                            My.Settings.AtualizaAlerta = CBool(reader("FlagAtualizaAlerta"))
                            My.Settings.AtualizaMensagem = CBool(reader("FlagAtualizaMensagem"))
                            My.Settings.LembreteAlerta = CBool(reader("FlagLembreteAlerta"))
                            My.Settings.LembreteMensagem = CBool(reader("FlagLembreteMensagem"))
                            My.Settings.AlertaSonoro = CBool(reader("FlagTocarSons"))
                            My.Settings.RaioPOI = CInt(reader("RaioPOI"))
                            My.Settings.CategoriaPOI = reader("CategoriaPOI").ToString
                            My.Settings.TempoAtualizacaoAutomatica = CInt(reader("TempoAtualizacaoAutomatica"))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception

        End Try
        'Timer da atualização automática
        tmrPrincipal.Interval = My.Settings.TempoAtualizacaoAutomatica
        'Inicia o refresh automático
        tmrPrincipal.Enabled = True
        'Define se já iniciará a atualização automática ou não
        AtivaDesativaAtualizacaoAutomatica(My.Settings.AtualizacaoAutomatica)

        ' The map panel takes half the tab height left after 11 pixels. A height of 611 gives 300,
        ' and 614 gives 603 / 2 = 301.5, which CInt rounds to the even 302.
        PanelHeight = CInt((tabPrincipal.Height - 11) / 2)
        pnlMapa.Height = PanelHeight

        'Carrega informações do mapa
        chkMostraInfo.Checked = My.Settings.MostraInfoPosicao


        '***********************************************************************************************************************
        chkDashboardPrivivioMostraVeiculosAlerta.Checked = My.Settings.DashboardPrivivioMostraVeiculosProblema
        ' Values 0, 1 and 2 select one of the three options, and only 2 enables the status filter
        ' combo. Any other value leaves these controls as they are.
        Select Case My.Settings.DashboardPrivivioMostraVeiculos
            Case 0
                chkDashBoardPrivivioTodosVeiculos.Checked = True
                cmbDashboardPrivivioFiltroStatus.Enabled = False
            Case 1
                chkDashboardPrivivioVeiculosAtivos.Checked = True
                cmbDashboardPrivivioFiltroStatus.Enabled = False
            Case 2
                chkDashboardPrivivioFiltroStatus.Checked = True
                cmbDashboardPrivivioFiltroStatus.Enabled = True
        End Select
        '***********************************************************************************************************************

        MudaVisualizacao(My.Settings.ExibicaoTelaPrincipal)

        ' Users who are not internal always have VeiculosAlerta forced to False in both the
        ' setting and the control, and that value is passed to the next grid Fill.
        If FlagUsuarioInterno Then
            optVeiculosAlerta.Checked = My.Settings.VeiculosAlerta
        Else
            My.Settings.VeiculosAlerta = False
            optVeiculosAlerta.Checked = False
        End If
    End Sub

End Class
