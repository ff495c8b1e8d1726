' Refreshes the main vehicle screen and its message and alert counters, and switches between grid,
' map and dashboard layouts. AtualizaDados shows the progress control, disables the grid panel and
' starts two background workers when they are idle. CarregaGrid's Finally block undoes those UI
' changes: it hides the progress control, re-enables the panel and restores the cursor. The
' methods share form state: blnGeraEvento, lstDadosGridMarcado, the message and alert lists and
' counters, blnAtualizacaoAutomatica and several My.Settings values. RetornaTooltip builds the
' HTML shown for a vehicle on the map.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports System.Linq

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds dTable to the grid, or clears the data source when it is Nothing. It then sets column
    ''' formats, restores the saved layout and filter text, adds a count summary, fits column widths
    ''' and reselects the rows whose idVeiculo is in lstDadosGridMarcado. Any exception is swallowed
    ''' after EndUpdate, so a failed load leaves no message.
    ''' </summary>
    Private Sub CarregaGrid(Optional ByVal dTable As Dalredex.dsHomeGridPrincipal.Qry_Dalredex_Home_GridPrincipalDataTable = Nothing)
        Try

            ' The five stored filter texts are read first, but they reach the auto-filter row only
            ' when a saved layout is restored below.
            Dim strFiltroCliente As String = My.Settings.FiltroCliente
            Dim strFiltroFrota As String = My.Settings.FiltroFrota
            Dim strFiltroPlaca As String = My.Settings.FiltroPlaca
            Dim strFiltroStatusVeiculo As String = My.Settings.FiltroStatusVeiculo
            Dim strFiltroProduto As String = My.Settings.FiltroProduto

            ''' Grid da Posição do Veículo
            grdPrincipal.BeginUpdate()
            ' BeginUpdate defers repainting until EndUpdate. Both the normal path and the Catch
            ' block call EndUpdate, so the grid is not left frozen after an error inside the
            ' update.
            grdPrincipal.DataSource = dTable

            ' Ajustando formato
            For Each col As Columns.GridColumn In grdVeiculo.Columns
                ' Columns are matched by the full name of their data type. Every DateTime column
                ' gets the same display pattern, with a 24-hour clock and seconds.
                If col.ColumnType.FullName = "System.DateTime" Then
                    col.DisplayFormat.FormatType = FormatType.DateTime
                    col.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
                End If
                ' Only the four action columns (lupa, Google Earth, alerta, mensagem) stay
                ' editable. Every other column is made read-only on each load.
                If col.Name <> "colLupa" And col.Name <> "colGoogleEarth" And col.Name <> "colAlerta" And col.Name <> "colMensagem" Then
                    col.OptionsColumn.AllowEdit = False
                End If
            Next

            '' Voltando posição anterior do grid
            blnGeraEvento = False
            ' blnGeraEvento stays False while the layout, filters and selection are applied. It is
            ' set back to True after the selection loop or on an error. Filters are applied only
            ' when a non-empty layout stream exists.
            Dim arq As MemoryStream = CarregaLayout()
            ' Layout and filters are applied only when CarregaLayout returns a stream with data. A
            ' Nothing or empty stream keeps the current layout and leaves the auto-filter row
            ' untouched.
            If Not arq Is Nothing Then
                If arq.Length > 0 Then
                    ' The layout must be restored before the filter values are written, or
                    ' RestoreLayoutFromStream would overwrite them.
                    grdVeiculo.RestoreLayoutFromStream(arq)
                    ' Fills the auto-filter row from the restored filter. The five SetRowCellValue
                    ' calls then overwrite the Cliente, Frota, Placa, Status and Produto cells
                    ' with the values saved in settings.
                    grdVeiculo.GuessAutoFilterRowValuesFromFilter()
                    grdVeiculo.SetRowCellValue(DevExpress.XtraGrid.GridControl.AutoFilterRowHandle, grdVeiculo.Columns("Cliente"), strFiltroCliente)
                    grdVeiculo.SetRowCellValue(DevExpress.XtraGrid.GridControl.AutoFilterRowHandle, grdVeiculo.Columns("Frota"), strFiltroFrota)
                    grdVeiculo.SetRowCellValue(DevExpress.XtraGrid.GridControl.AutoFilterRowHandle, grdVeiculo.Columns("Placa"), strFiltroPlaca)
                    grdVeiculo.SetRowCellValue(DevExpress.XtraGrid.GridControl.AutoFilterRowHandle, grdVeiculo.Columns("Status"), strFiltroStatusVeiculo)
                    grdVeiculo.SetRowCellValue(DevExpress.XtraGrid.GridControl.AutoFilterRowHandle, grdVeiculo.Columns("Produto"), strFiltroProduto)
                End If
            End If
            '' Campo para totalizar no Grid
            Dim objSummey As DevExpress.XtraGrid.GridColumnSummaryItem = New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, grdVeiculo.Columns(7).Name, "Registros: {0}")
            ' Clearing first stops repeated loads from stacking count summaries. The summary goes
            ' to whichever column sits at index 7 after the layout restore, not to a named column.
            grdVeiculo.Columns(7).Summary.Clear()
            grdVeiculo.Columns(7).Summary.Add(objSummey)

            ' With auto width off, BestFitColumns sizes each column from at most its first 100
            ' rows, and those widths stay fixed instead of being stretched to the grid width.
            grdVeiculo.OptionsView.ColumnAutoWidth = False
            grdVeiculo.BestFitMaxRowCount = 100
            grdVeiculo.BestFitColumns()

            ' The first successful load reveals the grid and its control panel. Later loads find
            ' them already visible.
            If grdPrincipal.Visible = False Then
                grdPrincipal.Visible = True
                pnlControleGrid.Visible = True
            End If

            If Not lstDadosGridMarcado Is Nothing Then
                If lstDadosGridMarcado.Count > 0 Then
                    ' Walks the data rows by handle and selects each row whose idVeiculo string
                    ' equals any IdVeiculo in lstDadosGridMarcado. The Exit For stops after the
                    ' first match, so duplicate marks select a row only once.
                    For i As Integer = 0 To grdVeiculo.DataRowCount - 1
                        Dim dtRow As DataRow = grdVeiculo.GetDataRow(i)
                        Dim queryID = From p In lstDadosGridMarcado Where p.IdVeiculo = dtRow("idVeiculo").ToString() Select p.IdVeiculo
                        For Each itemID As String In queryID
                            grdVeiculo.SelectRow(i)
                            Exit For
                        Next
                    Next
                End If
            End If

            ' blnGeraEvento is restored before EndUpdate, so events raised while the grid repaints
            ' are handled normally again.
            blnGeraEvento = True
            grdPrincipal.EndUpdate()

            ' Column hiding runs only after a successful load, because the Catch path skips it.
            OcultaColunasGrid()

        Catch ex As Exception
            blnGeraEvento = True
            grdPrincipal.EndUpdate()
        Finally
            ' Runs on both the success and error paths. It reverses the progress control, disabled
            ' panel and wait cursor set by AtualizaDados.
            pgpProgresso.Visible = False
            pnlControleGrid.Enabled = True
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Hides two columns by setting VisibleIndex to -1. Internal users lose Ponto de Interesse and
    ''' Observação; other users lose FaixaComunicacao and Status. If a column name is not found, the
    ''' exception is swallowed and the rest of that branch is skipped.
    ''' </summary>
    Private Sub OcultaColunasGrid()
        Try
            If FlagUsuarioInterno Then
                grdVeiculo.Columns("Ponto de Interesse").VisibleIndex = -1
                grdVeiculo.Columns("Observação").VisibleIndex = -1
            Else
                grdVeiculo.Columns("FaixaComunicacao").VisibleIndex = -1
                grdVeiculo.Columns("Status").VisibleIndex = -1

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AtualizaQtdeAlerta_Mensagem()
        ' One connection serves both stored procedures. The second reader uses CloseConnection,
        ' and the Using block closes the connection anyway when either branch is skipped.
        Using conn As New SqlClient.SqlConnection(strConexao)
            conn.Open()

            Using cmdAlertaMensagem As New SqlClient.SqlCommand
                cmdAlertaMensagem.Connection = conn
                cmdAlertaMensagem.CommandType = CommandType.StoredProcedure


                cmdAlertaMensagem.CommandText = "Qry_Dalredex_Home_RetornaQtdeMensagem2"
                ' @idUsuario stays in the Parameters collection, so it is also sent to the alert
                ' procedure together with @FlagUsuarioInterno.
                cmdAlertaMensagem.Parameters.Add(New SqlClient.SqlParameter("@idUsuario", idUsuario))

                ' When message refresh is turned off in settings, the procedure is not run. The
                ' tooltip, count and list are reset so no stale counts remain.
                If My.Settings.AtualizaMensagem Then

                    Using dr As SqlClient.SqlDataReader = cmdAlertaMensagem.ExecuteReader(CommandBehavior.Default)

                        ' When the procedure returns no rows, the state is reset in the same way
                        ' instead of being reconciled.
                        If dr.HasRows() Then

                            Dim strInfo As String = ""
                            Dim intQtdeTotal As Integer

                            ' Mark-and-sweep: each existing entry is marked for removal and
                            ' unchanged. Each returned row clears the mark on its entry, and
                            ' entries still marked are dropped after the loop.
                            If lstQuantidadeMensagem.Count > 0 Then
                                For Each regQuantidadeMsg In lstQuantidadeMensagem
                                    regQuantidadeMsg.Alterado = False
                                    regQuantidadeMsg.Remover = True
                                Next
                            End If

                            Do While dr.Read

                                Dim regQuantidadeMsg As New QuantidadeMensagem

                                ' Finds the entry whose ID equals the row's Mensagem text, which
                                ' replaces the object created on the line above. If none is found,
                                ' a new entry is built from the row, flagged Alterado and
                                ' appended.
                                regQuantidadeMsg = lstQuantidadeMensagem.Find(Function(x) x.ID = dr("Mensagem").ToString)
                                If regQuantidadeMsg Is Nothing Then
                                    regQuantidadeMsg = New QuantidadeMensagem
                                    regQuantidadeMsg.Quantidade = CInt(dr("Quantidade"))
                                    regQuantidadeMsg.UltimoId = CInt(dr("UltimoIdMensagem"))
                                    regQuantidadeMsg.Mensagem = dr("Mensagem").ToString
                                    regQuantidadeMsg.Alterado = True
                                    regQuantidadeMsg.Remover = False
                                    lstQuantidadeMensagem.Add(regQuantidadeMsg)
                                Else
                                    ' An existing entry is updated only when the row's last
                                    ' message id is higher. For example, stored 40 and row 42
                                    ' replace Quantidade and UltimoId and set Alterado. A row id
                                    ' of 40 or lower leaves the entry as it was and Alterado stays
                                    ' False.
                                    If regQuantidadeMsg.UltimoId < CInt(dr("UltimoIdMensagem")) Then
                                        regQuantidadeMsg.Quantidade = CInt(dr("Quantidade"))
                                        regQuantidadeMsg.UltimoId = CInt(dr("UltimoIdMensagem"))
                                        regQuantidadeMsg.Alterado = True
                                    End If
                                    regQuantidadeMsg.Remover = False
                                End If

                                ' The total adds every row's Quantidade whether or not the entry
                                ' changed. For example, rows with 3 and 5 give intQtdeMensagem =
                                ' 8.
                                intQtdeTotal = intQtdeTotal + CInt(dr("Quantidade"))

                            Loop

                            '' Removendo todos os alertas que não estão na linha de comando
                            Dim lstNovaListaMsg = New List(Of QuantidadeMensagem)
                            For Each regQuantidadeMsg In lstQuantidadeMensagem
                                If regQuantidadeMsg.Remover = False Then lstNovaListaMsg.Add(regQuantidadeMsg)
                            Next

                            ' The field now points to a new list of the surviving entries. Any
                            ' code still holding the old list keeps the removed entries.
                            lstQuantidadeMensagem = lstNovaListaMsg

                            strTooltipMensagem = strInfo
                            intQtdeMensagem = intQtdeTotal

                        Else
                            strTooltipMensagem = ""
                            intQtdeMensagem = 0
                            lstQuantidadeMensagem = New List(Of QuantidadeMensagem)
                        End If
                    End Using
                Else
                    strTooltipMensagem = ""
                    intQtdeMensagem = 0
                    lstQuantidadeMensagem = New List(Of QuantidadeMensagem)
                End If

                ' The alert block mirrors the message block. It is keyed on the Alerta column and
                ' UltimoIdEvento and fills lstQuantidadeAlerta, strTooltipAlerta and
                ' intQtdeAlerta.
                If My.Settings.AtualizaAlerta Then
                    cmdAlertaMensagem.CommandText = "Qry_Dalredex_Home_RetornaQtdeAlerta2"
                    ' CInt of a VB Boolean gives -1 for True and 0 for False, so the procedure
                    ' receives -1 for internal users.
                    cmdAlertaMensagem.Parameters.Add(New SqlClient.SqlParameter("@FlagUsuarioInterno", CInt(FlagUsuarioInterno)))
                    Using dr As SqlClient.SqlDataReader = cmdAlertaMensagem.ExecuteReader(CommandBehavior.CloseConnection)

                        If dr.HasRows() Then

                            Dim strInfo As String = ""
                            Dim intQtdeTotal As Integer

                            If lstQuantidadeAlerta.Count > 0 Then
                                For Each regQuantidadeAlt In lstQuantidadeAlerta
                                    regQuantidadeAlt.Alterado = False
                                    regQuantidadeAlt.Remover = True
                                Next
                            End If

                            Do While dr.Read

                                Dim regQuantidadeAlt As New QuantidadeAlerta
                                regQuantidadeAlt = lstQuantidadeAlerta.Find(Function(x) x.ID = dr("Alerta").ToString)
                                If regQuantidadeAlt Is Nothing Then
                                    regQuantidadeAlt = New QuantidadeAlerta
                                    regQuantidadeAlt.Quantidade = CInt(dr("Quantidade"))
                                    regQuantidadeAlt.UltimoId = CInt(dr("UltimoIdEvento"))
                                    regQuantidadeAlt.Descricao = dr("Alerta").ToString
                                    regQuantidadeAlt.Alterado = True
                                    regQuantidadeAlt.Remover = False
                                    lstQuantidadeAlerta.Add(regQuantidadeAlt)
                                Else
                                    ' Same rule as for messages: stored 10 and row 12 update the
                                    ' entry and flag it Alterado, while a row of 10 or lower only
                                    ' clears its removal mark.
                                    If regQuantidadeAlt.UltimoId < CInt(dr("UltimoIdEvento")) Then
                                        regQuantidadeAlt.Quantidade = CInt(dr("Quantidade"))
                                        regQuantidadeAlt.UltimoId = CInt(dr("UltimoIdEvento"))
                                        regQuantidadeAlt.Alterado = True
                                    End If
                                    regQuantidadeAlt.Remover = False
                                End If

                                intQtdeTotal = intQtdeTotal + CInt(dr("Quantidade"))

                            Loop

                            '' Removendo todos os alertas que não estão na linha de comando
                            Dim lstNovaListaAlert = New List(Of QuantidadeAlerta)
                            For Each regQuantidadeAlt In lstQuantidadeAlerta
                                If regQuantidadeAlt.Remover = False Then lstNovaListaAlert.Add(regQuantidadeAlt)
                            Next

                            lstQuantidadeAlerta = lstNovaListaAlert

                            strTooltipAlerta = strInfo
                            intQtdeAlerta = intQtdeTotal

                        Else
                            strTooltipAlerta = ""
                            intQtdeAlerta = 0
                            lstQuantidadeAlerta = New List(Of QuantidadeAlerta)
                        End If
                    End Using
                Else
                    strTooltipAlerta = ""
                    intQtdeAlerta = 0
                    lstQuantidadeAlerta = New List(Of QuantidadeAlerta)
                End If

            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Switches the layout for intTipo 0 (grid), 1 (grid and map), 2 (map) or 3 (dashboard). It
    ''' highlights the matching button image, sets panel visibility and docking, and picks the tab.
    ''' Any other value changes nothing on screen but is still saved.
    ''' </summary>
    Private Sub MudaVisualizacao(ByVal intTipo As Integer)
        Select Case intTipo

            Case 0  ' Grid
                Me.pnlMostraGrid.BackgroundImage = My.Resources.Grid_Selecionado
                Me.pnlMostraGridMapa.BackgroundImage = My.Resources.Grid_Mapa
                Me.pnlMostraMapa.BackgroundImage = My.Resources.Mapa
                Me.pnlDashboard.BackgroundImage = My.Resources.Dashboard
                pnlMapa.Visible = False
                splDivisor.Visible = False
                pnlGrid.Visible = True
                pnlMapa.Dock = DockStyle.Top
                Me.tabPrincipal.SelectedTabPage = Me.tabVeiculos

            Case 1  ' Grid & Mapa
                Me.pnlMostraGrid.BackgroundImage = My.Resources.Grid
                Me.pnlMostraGridMapa.BackgroundImage = My.Resources.Grid_Mapa_Selecionado
                Me.pnlMostraMapa.BackgroundImage = My.Resources.Mapa
                Me.pnlDashboard.BackgroundImage = My.Resources.Dashboard
                pnlMapa.Visible = True
                splDivisor.Visible = True
                pnlGrid.Visible = True
                pnlMapa.Dock = DockStyle.Top
                Me.tabPrincipal.SelectedTabPage = Me.tabVeiculos

            Case 2  ' Mapa
                Me.pnlMostraGrid.BackgroundImage = My.Resources.Grid
                Me.pnlMostraGridMapa.BackgroundImage = My.Resources.Grid_Mapa
                Me.pnlMostraMapa.BackgroundImage = My.Resources.Mapa_Selecionado
                Me.pnlDashboard.BackgroundImage = My.Resources.Dashboard
                pnlMapa.Visible = True
                splDivisor.Visible = False
                pnlGrid.Visible = False
                pnlMapa.Dock = DockStyle.Fill
                Me.tabPrincipal.SelectedTabPage = Me.tabVeiculos

            Case 3  ' Dashboard
                Me.pnlMostraGrid.BackgroundImage = My.Resources.Grid
                Me.pnlMostraGridMapa.BackgroundImage = My.Resources.Grid_Mapa
                Me.pnlMostraMapa.BackgroundImage = My.Resources.Mapa
                Me.pnlDashboard.BackgroundImage = My.Resources.Dashboard_Selecionado
                pnlMapa.Visible = True
                splDivisor.Visible = False
                pnlGrid.Visible = False
                pnlMapa.Dock = DockStyle.Fill
                Me.tabPrincipal.SelectedTabPage = Me.tabPainel

        End Select
        ' The map page is loaded lazily. InicializaMapa runs only for views 1 and 2, and only
        ' while the browser's document title is empty. The dashboard view does not trigger it even
        ' though pnlMapa is made visible.
        If intTipo > 0 And intTipo < 3 Then
            If Me.wbMapaPrincipal.DocumentTitle = "" Then
                InicializaMapa()
            End If
        End If
        ' The value is saved for any intTipo, including ones that matched no case.
        My.Settings.ExibicaoTelaPrincipal = intTipo
    End Sub

    ''' <summary>
    ''' Starts a refresh: it updates the title, shows the centered progress control, disables the
    ''' grid panel, then starts the grid and alert/message workers.
    ''' </summary>
    Private Sub AtualizaDados()
        If blnAtualizacaoAutomatica Then
            Me.Text = "Fabrikam Rastreamento - Atualização Automática - Atualizando informações..."
        Else
            Me.Text = "Fabrikam Rastreamento - Atualizando informações..."
        End If

        ' Localiza o controle de progresso
        pgpProgresso.Left = ((pnlGrid.Width - pgpProgresso.Width) / 2)
        ' The division yields a Double, which is rounded on assignment to the Integer position.
        ' For example, a panel 800 wide and a control 150 wide give Left = 325.
        pgpProgresso.Top = ((pnlGrid.Height - pgpProgresso.Height) / 2)
        Me.Cursor = Cursors.WaitCursor
        pnlControleGrid.Enabled = False
        pgpProgresso.Visible = True

        ' DoEvents lets the new title, cursor and progress control paint before the workers start.
        Application.DoEvents()

        ' A refresh requested while a worker is still running is skipped rather than queued.
        If Not bgwGrid.IsBusy Then bgwGrid.RunWorkerAsync()

        '' Atualização das Mensagens e Alertas 
        If Not Me.bgwAlerta_Mensagem.IsBusy Then Me.bgwAlerta_Mensagem.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Builds the HTML for a vehicle's map tooltip. It writes "|" in place of double quotes, fills
    ''' the bracketed placeholders from the row, and converts every "|" to a quote at the end.
    ''' </summary>
    Private Function RetornaTooltip(ByVal dtRow As DataRow) As String
        Dim strResult As String = String.Empty
        Dim strLink As String = String.Empty

        ' The vehicle id is placed directly into the onclick call as the argument to
        ' CarregaGoogleEarth.
        strLink = "<a onclick=|CarregaGoogleEarth(" & dtRow("idVeiculo").ToString & ");| > Ver posição no Google Earth</a>"

        strResult = "<table style=|width:100%|>"

        ' The Frota row is included only when the fleet text is not blank, and the same check
        ' guards its replacement below.
        If dtRow("Frota").ToString.Trim <> "" Then
            strResult = strResult & "<tr><td class=|Textos|>Frota: </td><td class=|TextosResp|>[FROTA]</td></tr>"
        End If

        strResult = strResult & "<tr><td class=|Textos|>Placa:</td><td class=|TextosResp|>[PLACA]</td></tr>" &
            "<tr><td class=|Textos|>Data:</td><td class=|TextosResp|>[DATA]</td></tr>" &
            "<tr><td class=|Textos|>Ignição:</td><td class=|TextosResp|>[IGNICAO]</td></tr>" &
            "<tr><td class=|Textos|>Velocidade:</td><td class=|TextosResp|>[VELOCIDADE]</td></tr>" &
            "<tr><td class=|Textos|>Endereço:</td><td class=|TextosResp|>[ENDERECO]</td></tr>" &
            "<tr><td colspan=|2|>"

        strResult = strResult & "<table><tr><td><img src=|../Imagens/GoogleEarth.png| width=|14| height=|14|></td><td class=|TextosLink|>[GOOGLEEARTH_BTN]</td></tr></table>"

        strResult = strResult & "</td></tr>" &
            "</table>"

        If dtRow("Frota").ToString.Trim <> "" Then
            strResult = strResult.Replace("[FROTA]", dtRow("Frota").ToString)
        End If
        strResult = strResult.Replace("[PLACA]", dtRow("Placa").ToString)
        strResult = strResult.Replace("[DATA]", dtRow("Última Comunicação").ToString)
        ' As for the marker's icon, only the part before the first "|" counts: "1" or "11" shows
        ' Ligada. Any other value, including an empty one, shows Desligada.
        strResult = strResult.Replace("[IGNICAO]", IIf(dtRow("I").ToString.Split("|"c)(0) = "1" Or dtRow("I").ToString.Split("|"c)(0) = "11", "Ligada", "Desligada").ToString)
        strResult = strResult.Replace("[VELOCIDADE]", dtRow("Km/h").ToString & " Km/h")
        ' Single quotes in address, city and UF become spaces, so "a'b" shows as "a b".
        strResult = strResult.Replace("[ENDERECO]", dtRow("Endereço").ToString.Replace("'", " ") & " - " & dtRow("Cidade").ToString.Replace("'", " ") & "/" & dtRow("UF").ToString.Replace("'", " "))
        strResult = strResult.Replace("[GOOGLEEARTH_BTN]", strLink)

        ' The conversion also affects data values: any "|" in a plate, address or other field
        ' becomes a double quote in the result.
        Return strResult.Replace("|", """")
    End Function

    ''' <summary>
    ''' Sets the auto-update flag, shows it in the window title and saves it in settings.
    ''' </summary>
    Private Sub AtivaDesativaAtualizacaoAutomatica(ByVal blnAtiva As Boolean)
        blnAtualizacaoAutomatica = blnAtiva

        If blnAtualizacaoAutomatica Then
            Text = "Fabrikam Rastreamento - Atualização Automática"
        Else
            Text = "Fabrikam Rastreamento"
        End If
        My.Settings.AtualizacaoAutomatica = blnAtiva
    End Sub

    ''' <summary>
    ''' F5 starts a refresh. F11 toggles between maximized and normal, and does nothing while the
    ''' window is minimized.
    ''' </summary>
    Private Sub ProcessaTeclas(ByVal KeyCode As System.Windows.Forms.Keys)
        Select Case KeyCode
            Case Keys.F5
                AtualizaDados()

            Case Keys.F11
                If (KeyCode = Keys.F11) Then
                    If Me.WindowState <> FormWindowState.Minimized Then
                        If Me.WindowState <> FormWindowState.Maximized Then
                            Me.WindowState = FormWindowState.Maximized
                        Else
                            Me.WindowState = FormWindowState.Normal
                        End If
                    End If
                End If

        End Select
    End Sub


End Class
