Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraEditors

''' <summary>
''' The report screens of the Relatório menu and of the vehicle pop-up menu (frmMatrizRelatorio children), opened as
''' frmPrincipal opens them. The rows they report are inserted as the trackers' server writes them (positions, sensor
''' events, temperatures, CAN readings, alerts, keypad messages, answers), or written by the program's own jobs
''' (commands through the Command_Manager stand-in, observations, logins). Each test uses its own day of April 2025
''' and removes its rows. The user is admin (client Transportadora Exemplo: ABC1D23 (1), DEF4G56 (2), GHI7J89 (3),
''' JKL0M12 (4); group Frota São Paulo holds 1, 2 and 4).
''' </summary>
Public Class RelatoriosTests

    ''' <summary>Every test starts behind the licence check, with the main window open (its connection).</summary>
    Public Sub New()
        Programa.AbrePrincipal()
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Builds a date in the fixed test month from a day, an hour and a minute, with seconds always
    ''' zero. For example, Dia(7, 10, 10) is day 7 at 10:10:00, and Dia(1) is midnight of day 1.
    ''' Each test works on its own day so that its rows never fall in another test's period, and
    ''' LimpaDia(d) removes exactly that day.
    ''' </summary>
    Private Shared Function Dia(d As Integer, Optional h As Integer = 0, Optional m As Integer = 0) As Date
        Return New Date(2025, 4, d, h, m, 0)
    End Function

    ''' <summary>
    ''' Formats a date as the text passed to the SQL parameters. HH is the 24-hour clock, so Dia(3,
    ''' 19) becomes "…-03 19:00:00", not 07:00. The same text is used for inserts and for the day
    ''' bounds in LimpaDia, so both always agree.
    ''' </summary>
    Private Shared Function Sql(dt As Date) As String
        Return dt.ToString("yyyy-MM-dd HH:mm:ss")
    End Function

    ''' <summary>Clicks the Relatório menu item; verificar runs on the screen it opens.</summary>
    Private Shared Sub Abre(Of T As frmMatrizRelatorio)(strItem As String, verificar As Action(Of T))
        ' Reopens the main window before each screen, so the menu item is clicked on the same
        ' window frmPrincipal shows. Mensagens is cleared after that and before the menu item
        ' runs. The assertions that follow then see only the messages raised by this screen, not
        ' those left by earlier steps of the test.
        Programa.AbrePrincipal()
        Programa.Mensagens.Clear()
        Programa.AbreMenu(Of T)(strItem, verificar)
    End Sub

    ''' <summary>Runs an item of the vehicle grid's pop-up menu for a vehicle of client 1, as mnuPopUpClick does.</summary>
    Private Shared Sub AbrePopUp(Of T As frmMatrizRelatorio)(strItem As String, idVeiculo As Integer, verificar As Action(Of T))
        ' ExecutaItemSubMenu is private to frmPrincipal, so it is reached by reflection with the
        ' NonPublic and Instance flags. If the method were renamed, GetMethod would return Nothing
        ' and the Invoke below would fail.
        Dim principal = Programa.AbrePrincipal()
        Dim metodo = GetType(frmPrincipal).GetMethod("ExecutaItemSubMenu", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Cleared after AbrePrincipal and before the pop-up item runs, for the same reason as in
        ' Abre.
        Programa.Mensagens.Clear()
        ' The arguments are the menu item, the client id "1" and the vehicle id, all as strings.
        ' The call is wrapped in AoAbrir, so verificar runs against the report form that the item
        ' opens.
        Programa.AoAbrir(Of T)(Sub() metodo.Invoke(principal, New Object() {strItem, "1", idVeiculo.ToString}), verificar)
    End Sub

    ''' <summary>Chooses the combo item shown with this text.</summary>
    Private Shared Sub Escolhe(cmb As GridLookUpEdit, strTexto As String)
        ' The combo's list is read from its DataSource as a DataTable. A missing list fails the
        ' test with "Lista vazia." instead of a null reference in the loop.
        Dim dt = CType(cmb.Properties.DataSource, DataTable)
        Assert.True(dt IsNot Nothing, "Lista vazia.")
        For Each r As DataRow In dt.Rows
            ' Compares the text in the DisplayMember column, so the caller passes the caption the
            ' user sees, such as "Por Período". Then it sets the matching ValueMember value, which
            ' is what the form reads. The first matching row wins.
            If r(cmb.Properties.DisplayMember).ToString = strTexto Then
                cmb.EditValue = r(cmb.Properties.ValueMember)
                ' Gives the screen a moment after the change, so that anything the combo's change
                ' handlers update, such as the visible date fields, is done before the test goes
                ' on.
                Programa.Espera(50)
                Return
            End If
        Next
        ' Reached only when no row shows that text. The test then fails and names the missing
        ' item.
        Throw New Exception("Item " & strTexto & " não está na lista.")
    End Sub

    ''' <summary>Chooses the combo item with this value (a vehicle id).</summary>
    Private Shared Sub EscolheValor(cmb As GridLookUpEdit, valor As Object)
        Dim dt = CType(cmb.Properties.DataSource, DataTable)
        For Each r As DataRow In dt.Rows
            ' Both sides are compared as strings, so the integer 3 matches a key stored as
            ' Integer, Long or text. The value 0 is used by several tests to choose the
            ' all-vehicles row.
            If r(cmb.Properties.ValueMember).ToString = valor.ToString Then
                cmb.EditValue = r(cmb.Properties.ValueMember)
                Programa.Espera(50)
                Return
            End If
        Next
        ' Reached only when no row has that value.
        Throw New Exception("Valor " & valor.ToString & " não está na lista.")
    End Sub

    ''' <summary>Sets the period and clicks Atualizar.</summary>
    Private Shared Sub Atualiza(frm As frmMatrizRelatorio, ini As Date, fim As Date)
        ' Both dates are set before the click, because Atualizar reads the period when it runs. A
        ' test that needs the period alone, without loading, sets these fields directly instead.
        frm.dtInicio.DateTime = ini
        frm.dtFim.DateTime = fim
        frm.cmdAtualizar.PerformClick()
        Programa.Espera(100)
        ' Messages are recorded as caption, a pipe and text. A load failure would start with "Erro
        ' ao Carregar Dados|", so any query error on the screen fails the test here, not later as
        ' a missing row.
        Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Erro ao Carregar Dados|"))
    End Sub

    ''' <summary>
    ''' Returns one field of every data row in the order the grid view shows them, so sorting done
    ''' by the screen is part of what the tests check. For example, a newest-first report gives
    ''' {"Av. Dois, 20", "Av. Um, 10"}. Convert.ToString turns DBNull into an empty string.
    ''' </summary>
    Private Shared Function Coluna(frm As frmMatrizRelatorio, strCampo As String) As List(Of String)
        Dim lst As New List(Of String)
        For i = 0 To frm.grdRegistro.DataRowCount - 1
            lst.Add(Convert.ToString(frm.grdRegistro.GetDataRow(i)(strCampo)))
        Next
        Return lst
    End Function

    ''' <summary>
    ''' Finds the first row whose key field, as text, equals strChave, and returns another field of
    ''' that row as text. For example, with key "Placa" = "JKL0M12" and field "Quantidade", it
    ''' returns "2". It throws when no row has the key, so a missing row fails the test with the key
    ''' in the message.
    ''' </summary>
    Private Shared Function Valor(frm As frmMatrizRelatorio, strCampoChave As String, strChave As String, strCampo As String) As String
        For i = 0 To frm.grdRegistro.DataRowCount - 1
            Dim dr = frm.grdRegistro.GetDataRow(i)
            If Convert.ToString(dr(strCampoChave)) = strChave Then Return Convert.ToString(dr(strCampo))
        Next
        Throw New Exception(strChave & " não está na grade.")
    End Function

    ''' <summary>Focuses the data row whose field has the value and runs the form's grid DoubleClick handler.</summary>
    Private Shared Sub DuploClique(frm As frmMatrizRelatorio, strCampo As String, strValor As String)
        ' The row is found by its field text, and its handle becomes the focused row, because the
        ' screens' DoubleClick handlers act on the focused row.
        For i = 0 To frm.grdRegistro.DataRowCount - 1
            If Convert.ToString(frm.grdRegistro.GetDataRow(i)(strCampo)) = strValor Then
                frm.grdRegistro.FocusedRowHandle = i
                ' The handler is found by name suffix among the form's non-public instance
                ' methods. The first such method is the one invoked. The grid view is passed as
                ' sender, as a real double-click would pass it.
                Dim metodo = frm.GetType.GetMethods(BindingFlags.NonPublic Or BindingFlags.Instance).First(Function(mi) mi.Name.EndsWith("_DoubleClick"))
                metodo.Invoke(frm, New Object() {frm.grdRegistro, EventArgs.Empty})
                ' Lets the screen finish what the double-click started, such as loading a detail
                ' or switching the report type, before the test reads the grid.
                Programa.Espera(100)
                Return
            End If
        Next
        Throw New Exception(strValor & " não está na grade.")
    End Sub

    ''' <summary>A position as the trackers' server writes it.</summary>
    Private Shared Sub Posicao(idVeiculo As Integer, dt As Date, intVel As Integer, intIgn As Integer, Optional intBloqueio As Integer = 0,
                               Optional strLat As String = "-23.5505", Optional strLon As String = "-46.6333", Optional strEndereco As String = "Rua do Teste, 1")
        ' Data and DataGPS both take the same time (@p1), the satellite count is always 9, and the
        ' city and state are fixed. Only vehicle, time, coordinates, speed, ignition, the Bloqueio
        ' value and address vary. The tests give Bloqueio 1 for a blocked vehicle, and 3 and 2 for
        ' the trailer states shown as Engatada and Desengatada.
        Programa.Consulta("INSERT INTO tbPosicao (idVeiculo, Data, DataGPS, Latitude, Longitude, Velocidade, Ignicao, Bloqueio, Satelites, Endereco, Cidade, UF) " &
                          "VALUES (@p0, @p1, @p1, @p2, @p3, @p4, @p5, @p6, 9, @p7, 'São Paulo', 'SP')",
                          idVeiculo, Sql(dt), strLat, strLon, intVel, intIgn, intBloqueio, strEndereco)
    End Sub

    ''' <summary>An alert as the trackers' server writes it.</summary>
    Private Shared Sub Alerta(idVeiculo As Integer, dt As Date, strDescricao As String)
        ' Each alert gets the same fixed address. Only the vehicle, the description and the
        ' creation time vary, and the reports filter on these.
        Programa.Consulta("INSERT INTO tbEvento (idVeiculo, Descricao, DataCriacao, Endereco) VALUES (@p0, @p1, @p2, 'Rua do Alerta, 2')",
                          idVeiculo, strDescricao, Sql(dt))
    End Sub

    ''' <summary>Removes the rows of the day the trackers' server wrote in a test.</summary>
    Private Shared Sub LimpaDia(d As Integer)
        ' The day is taken as a half-open range, from midnight up to but not including the next
        ' midnight. Dia(d, 23, 59) rows are included, and the next day's midnight rows are not.
        ' Outbox, inbox, observation, scheduling and binding rows are not in these six tables, so
        ' the tests remove those by id or key instead.
        Dim i = Sql(Dia(d)), f = Sql(Dia(d).AddDays(1))
        Programa.Consulta("DELETE FROM tbPosicao WHERE Data >= @p0 AND Data < @p1", i, f)
        Programa.Consulta("DELETE FROM tbEvento WHERE DataCriacao >= @p0 AND DataCriacao < @p1", i, f)
        Programa.Consulta("DELETE FROM tbHistoricoSensor WHERE Data >= @p0 AND Data < @p1", i, f)
        Programa.Consulta("DELETE FROM tbHistoricoTemperatura WHERE Data >= @p0 AND Data < @p1", i, f)
        Programa.Consulta("DELETE FROM tbSensorTelemetriaCAN WHERE Data >= @p0 AND Data < @p1", i, f)
        Programa.Consulta("DELETE FROM tbMensagemTeclado WHERE Data >= @p0 AND Data < @p1", i, f)
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when the query returns no rows. The
    ''' callers wrap it in If(…, 0L) or CLng to get a number.
    ''' </summary>
    Private Shared Function Escalar(strSQL As String, ParamArray valores() As Object) As Object
        Dim dt = Programa.Consulta(strSQL, valores)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    Private Shared Function UltimoOutbox() As Long
        ' IFNULL turns an empty table into 0, and the If covers a query with no row. Tests take
        ' this value before writing commands, then delete every outbox row with a higher id, so
        ' rows that existed before the test stay.
        Return CLng(If(Escalar("SELECT IFNULL(MAX(idOutboxStatus), 0) FROM Comunicacao.tbOutboxStatus"), 0L))
    End Function

    ''' <summary>Clicks an export button and answers the save dialog with the file name (and No to "open it?").</summary>
    Private Shared Sub Exporta(frm As frmMatrizRelatorio, botao As Control, strArquivo As String)
        ' The file is deleted first, so the content asserted afterwards can only come from this
        ' export.
        If File.Exists(strArquivo) Then File.Delete(strArquivo)
        ' The queued No answers the "open it?" question that follows the save, so the test does
        ' not open the exported file.
        Programa.Respostas.Enqueue(DialogResult.No)
        ' PerformClick below does not return while the save dialog is open. The timer ticks while
        ' the dialog runs and fills it in from there.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' Only a visible form of type name DialogForm counts. Until it
                                 ' appears, each tick returns and the timer keeps polling every
                                 ' 100 ms.
                                 Dim dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "DialogForm")
                                 If dlg Is Nothing Then Return
                                 ' Stopped first, so the dialog is filled and confirmed only once
                                 ' even if another tick fires while the click below runs.
                                 tmr.Stop()
                                 Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                                 ' The file name box and the save button are private fields of the
                                 ' FileDialog, read by reflection from the form's sfdArquivo.
                                 ' Typing the path and clicking save is the same as a user doing
                                 ' it.
                                 CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(frm.sfdArquivo), ComboBox).Text = strArquivo
                                 CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(frm.sfdArquivo), Button).PerformClick()
                             End Sub
        tmr.Start()
        ' Called late-bound through Object, so any button type with a PerformClick method can be
        ' passed as a Control.
        CType(botao, Object).PerformClick()
        tmr.Stop() : tmr.Dispose()
        ' Gives the export time to finish writing before the caller reads the file.
        Programa.Espera(200)
    End Sub

#End Region

#Region "Histories of one vehicle"

    <Fact>
    Public Sub HistoricoDePosicaoListaAsPosicoesDoPeriodo()
        ' Two positions on day 1 and one on day 2. The day 2 row lies outside the period and must
        ' not be listed.
        Posicao(3, Dia(1, 8), 40, 1, strEndereco:="Av. Um, 10")
        Posicao(3, Dia(1, 9), 0, 0, strEndereco:="Av. Dois, 20")
        Posicao(3, Dia(2, 9), 60, 1)
        Try
            Abre(Of frmHistoricoPosicao)("Rel_Posicao",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Escolhe(frm.cmbPersonalizado, "Por Período")
                    Atualiza(frm, Dia(1), Dia(1, 23, 59))
                    ' Newest first: the 09:00 row comes before the 08:00 row.
                    Assert.Equal({"Av. Dois, 20", "Av. Um, 10"}, Coluna(frm, "Endereço").ToArray)
                    ' The ignition value 0 written at 09:00 is shown as the text "Desligada".
                    Assert.Equal("Desligada", Valor(frm, "Endereço", "Av. Dois, 20", "Ignição"))
                    Assert.True(frm.cmdVerMapa.Visible)
                End Sub)
        Finally
            LimpaDia(1) : LimpaDia(2)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDePosicaoMostraOMapaECopiaAsCoordenadas()
        ' Day 29, with coordinates given explicitly, because the copied text and the map script
        ' are asserted against them.
        Posicao(3, Dia(29, 8), 40, 1, strLat:="-23.5505", strLon:="-46.6333", strEndereco:="Praça do Mapa, 1")
        Try
            Abre(Of frmHistoricoPosicao)("Rel_Posicao",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Escolhe(frm.cmbPersonalizado, "Por Período")
                    Atualiza(frm, Dia(29), Dia(29, 23, 59))
                    ' Ver Mapa switches to the map tab and loads the page, then sends the
                    ' positions to the page as a script call.
                    frm.cmdVerMapa.PerformClick()
                    Programa.Espera(200)
                    Assert.Same(frm.tabMapa, frm.tabRelatorio.SelectedTabPage)
                    Assert.EndsWith("HistoricoPosicao.html", frm.wvMapa.CoreWebView2.Source)
                    Dim strScript = frm.wvMapa.ExecutedScripts.Last
                    ' The script's argument starts with latitude and longitude separated by a
                    ' pipe, followed by the HTML of the marker's balloon.
                    Assert.StartsWith("AtualizaMarcadores('-23.5505|-46.6333|<b>Data: </b>", strScript)
                    ' The speed of 40 written by Posicao appears in the balloon, followed by
                    ' further pipe-separated fields.
                    Assert.Contains("<b>Velocidade: </b>40 Km/h|0|1|", strScript)
                    ' Voltar brings the grid tab back.
                    frm.cmdVoltar.PerformClick()
                    Assert.Same(frm.tabGrid, frm.tabRelatorio.SelectedTabPage)

                    ' The screen adds its own items to a grid menu built here, which is the same
                    ' path the grid's pop-up takes.
                    Dim mnu As New DevExpress.XtraGrid.Menu.GridViewMenu(frm.grdRegistro)
                    frm.MostraMenuPopUp(mnu)
                    ' Exactly two items, in this order, so First below is Copiar Coordenadas.
                    Assert.Equal({"Copiar Coordenadas", "Copiar Endereço"}, mnu.Items.Cast(Of DevExpress.Utils.Menu.DXMenuItem).Select(Function(i) i.Caption).ToArray)
                    ' The copy acts on the focused row, which is the only row here.
                    frm.grdRegistro.FocusedRowHandle = 0
                    mnu.Items.Cast(Of DevExpress.Utils.Menu.DXMenuItem).First.PerformClick()
                    Programa.Espera(200)
                    Assert.Contains("Copiar Coordenadas|Coordenadas copiadas para a área de transferência com sucesso!", Programa.Mensagens)
                    ' The coordinates are copied as latitude, a comma and longitude.
                    Assert.Equal("-23.5505,-46.6333", Clipboard.GetText())
                End Sub)
        Finally
            LimpaDia(29)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDePosicaoUltimasNMostraAsMaisRecentes()
        Abre(Of frmHistoricoPosicao)("Rel_Posicao",
            Sub(frm)
                ' Vehicle 1 gets no rows from this test. The expected count is read from the
                ' table, so it holds whatever positions the seed has.
                EscolheValor(frm.cmbVeiculo, 1)
                Escolhe(frm.cmbPersonalizado, "Últimas 10")
                ' Choosing a "last N" mode hides the date fields, because the period is not used.
                Assert.False(frm.dtInicio.Visible)
                frm.cmdAtualizar.PerformClick()
                Programa.Espera(100)
                Dim nPosicoes = CInt(Escalar("SELECT COUNT(*) FROM tbPosicao WHERE idVeiculo = 1"))
                ' At most ten rows, and fewer only if the vehicle has fewer than ten positions.
                ' For example, 4 positions give 4 rows, and 25 give 10.
                Assert.Equal(Math.Min(10, nPosicoes), frm.grdRegistro.DataRowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub HistoricoDePosicaoDeTrintaDiasOuMaisSoOfereceAgendar()
        Abre(Of frmHistoricoPosicao)("Rel_Posicao",
            Sub(frm)
                ' The dates are set directly, without Atualizar, so only the screen's check of the
                ' period is tested.
                frm.dtInicio.DateTime = Dia(1)
                frm.dtFim.DateTime = Dia(1).AddDays(30)
                ' Switching the combo away and back is what makes the screen check the 30-day
                ' period again in this test.
                Escolhe(frm.cmbPersonalizado, "Últimas 10")
                Escolhe(frm.cmbPersonalizado, "Por Período")
                ' A period of 30 days disables Atualizar and offers Agendar instead.
                Assert.False(frm.cmdAtualizar.Enabled)
                Assert.True(frm.cmdAgendar.Visible)
                ' With 29 days, after the same switch, Atualizar is enabled again. The limit
                ' therefore lies between 29 and 30 days.
                frm.dtFim.DateTime = Dia(1).AddDays(29)
                Escolhe(frm.cmbPersonalizado, "Últimas 10")
                Escolhe(frm.cmbPersonalizado, "Por Período")
                Assert.True(frm.cmdAtualizar.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub HistoricoDePosicaoDeTrintaDiasAgendaOVeiculoEOPeriodo()
        Abre(Of frmHistoricoPosicao)("Rel_Posicao",
            Sub(frm)
                EscolheValor(frm.cmbVeiculo, 3)
                frm.dtInicio.DateTime = Dia(1)
                frm.dtFim.DateTime = Dia(1).AddDays(30)
                Escolhe(frm.cmbPersonalizado, "Últimas 10")
                Escolhe(frm.cmbPersonalizado, "Por Período")
                Assert.True(frm.cmdAgendar.Visible)
                ' Agendar opens the scheduling form. The assertions below show that it arrives on
                ' the data tab with the client, the chosen vehicle and the period already filled
                ' in.
                Programa.AoAbrir(Of frmAgendamentoRelatorio)(Sub() frm.cmdAgendar.PerformClick(),
                    Sub(frmAgenda)
                        Assert.Same(frmAgenda.tabDadosCadastro, frmAgenda.tabCadastro.SelectedTabPage)
                        Assert.Equal("Transportadora Exemplo", frmAgenda.cmbCliente.Text)
                        ' The vehicles marked in the scheduling grid are read from its selected
                        ' rows, by plate.
                        Dim lstMarcados = frmAgenda.grdViewVeiculoCadRelatorio.GetSelectedRows.Select(Function(i) frmAgenda.grdViewVeiculoCadRelatorio.GetRowCellValue(i, "Placa").ToString)
                        ' Only the vehicle chosen on the report (id 3) is marked.
                        Assert.Equal({"GHI7J89"}, lstMarcados.ToArray)
                        Assert.Equal(Dia(1), frmAgenda.dtInicio.DateTime)
                        Assert.Equal(Dia(1).AddDays(30), frmAgenda.dtFim.DateTime)
                        frmAgenda.txtEmail.Text = "trinta@teste.example"
                        ' Saving writes a tbAgendamentoRelatorio row with the e-mail typed above.
                        ' That e-mail is how the row is found and removed afterwards.
                        frmAgenda.cmdSalvar.PerformClick()
                        Programa.Espera(300)
                    End Sub)
            End Sub)
        ' The rows are read and deleted before any assertion, so a failing assertion still leaves
        ' no schedule behind.
        Dim dt = Programa.Consulta("SELECT idVeiculo, idRelatorio, idTipoVeiculo, DataInicio, DataFim FROM tbAgendamentoRelatorio WHERE EmailAviso = 'trinta@teste.example'")
        Programa.Consulta("DELETE FROM tbAgendamentoRelatorio WHERE EmailAviso = 'trinta@teste.example'")
        Assert.Equal(1, dt.Rows.Count)
        ' The report id 2 is also the type used later on the scheduled-reports screen for position
        ' reports. The vehicle type is 0.
        Assert.Equal({3L, 2L, 0L}, {CLng(dt.Rows(0)("idVeiculo")), CLng(dt.Rows(0)("idRelatorio")), CLng(dt.Rows(0)("idTipoVeiculo"))})
        Assert.Equal({Dia(1), Dia(1).AddDays(30)}, {CDate(dt.Rows(0)("DataInicio")), CDate(dt.Rows(0)("DataFim"))})
    End Sub

    <Fact>
    Public Sub HistoricoDeSensoresListaOsEventosDoSensor()
        ' Two readings of sensor category 6 for vehicle 1: value 1 at 07:00 and value 0 at 08:00.
        Programa.Consulta("INSERT INTO tbHistoricoSensor (idVeiculo, idCategoriaSensor, Data, Valor, Velocidade, Endereco) VALUES (1, 6, @p0, 1, 0, 'Pátio'), (1, 6, @p1, 0, 12, 'Portão')",
                          Sql(Dia(3, 7)), Sql(Dia(3, 8)))
        Try
            Abre(Of frmHistoricoSensor)("Rel_Sensor",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 1)
                    Escolhe(frm.cmbPersonalizado, "Botão de Pânico")
                    Atualiza(frm, Dia(3), Dia(3, 23, 59))
                    Assert.Equal({"Portão", "Pátio"}, Coluna(frm, "Endereço").ToArray)
                    ' Value 1 is shown as "Acionar" and value 0 as "Desacionar". The newest, at
                    ' the gate, is listed first.
                    Assert.Equal("Acionar", Valor(frm, "Endereço", "Pátio", "Estado"))
                    Assert.Equal("Desacionar", Valor(frm, "Endereço", "Portão", "Estado"))
                End Sub)
        Finally
            LimpaDia(3)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeVeiculoBloqueadoMostraAsPosicoesComBloqueio()
        ' The fifth argument is Bloqueio: 1 at 08:00 and 0 at 09:00.
        Posicao(3, Dia(4, 8), 0, 0, 1, strEndereco:="Bloqueado")
        Posicao(3, Dia(4, 9), 30, 1, 0, strEndereco:="Liberado")
        Try
            Abre(Of frmHistoricoVeiculoBloqueio)("Rel_Veiculo_Bloqueado",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    ' "Bloqueio Ligado" keeps only the blocked position. "Todas" in the same
                    ' period then lists both, newest first.
                    Escolhe(frm.cmbPersonalizado, "Bloqueio Ligado")
                    Atualiza(frm, Dia(4), Dia(4, 23, 59))
                    Assert.Equal({"Bloqueado"}, Coluna(frm, "Endereço").ToArray)
                    Escolhe(frm.cmbPersonalizado, "Todas")
                    Atualiza(frm, Dia(4), Dia(4, 23, 59))
                    Assert.Equal({"Liberado", "Bloqueado"}, Coluna(frm, "Endereço").ToArray)
                End Sub)
        Finally
            LimpaDia(4)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeEngatesListaAsTrocasDeEstadoDaCarreta()
        ' Trailer state 3 at 08:00 and again at 09:00, then 2 at 10:00. The repeated 3 at 09:00 is
        ' not a change and gives no row.
        Posicao(3, Dia(5, 8), 0, 0, 3, strEndereco:="Engate")
        Posicao(3, Dia(5, 9), 50, 1, 3)
        Posicao(3, Dia(5, 10), 0, 0, 2, strEndereco:="Desengate")
        Try
            Abre(Of frmHistoricoCarretaEngatada)("Rel_Eng_Deseng",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Atualiza(frm, Dia(5), Dia(5, 23, 59))
                    ' Two changes, newest first: the release at 10:00, then the coupling at 08:00.
                    Assert.Equal({"Desengate", "Engate"}, Coluna(frm, "Endereço").ToArray)
                    Assert.Equal({"Desengatada", "Engatada"}, Coluna(frm, "Carreta").ToArray)
                End Sub)
        Finally
            LimpaDia(5)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeTelemetriaCANListaAsLeiturasDoPeriodo()
        ' One RPM reading and one fuel reading for vehicle 3. The values are text with their units
        ' beside them.
        Programa.Consulta("INSERT INTO tbSensorTelemetriaCAN (idVeiculo, Data, Sensor, Valor, Unidade) VALUES (3, @p0, 'RPM', '1800', 'rpm'), (3, @p1, 'Combustível', '62', '%')",
                          Sql(Dia(6, 8)), Sql(Dia(6, 9)))
        Try
            Abre(Of frmHistoricoTelemetriaCAN)("Rel_Historico_TelemetriaCAN",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Atualiza(frm, Dia(6), Dia(6, 23, 59))
                    ' Newest first: the 09:00 fuel reading, then the 08:00 RPM reading.
                    Assert.Equal({"Combustível", "RPM"}, Coluna(frm, "Sensor").ToArray)
                    Assert.Equal("1800", Valor(frm, "Sensor", "RPM", "Valor"))
                End Sub)
        Finally
            LimpaDia(6)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeParadasMostraCadaParadaEOResumoDoDia()
        ' Moving at 10:00, stopped from 10:10 with ignition on, ignition off at 10:20, moving
        ' again at 10:40. This is one stop, and the ignition change inside it does not split it.
        Posicao(3, Dia(7, 10, 0), 50, 1)
        Posicao(3, Dia(7, 10, 10), 0, 1, strEndereco:="Posto")
        Posicao(3, Dia(7, 10, 20), 0, 0, strEndereco:="Posto")
        Posicao(3, Dia(7, 10, 40), 30, 1)
        Try
            Abre(Of frmHistoricoParada)("Rel_Parada",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Escolhe(frm.cmbPersonalizado, "Detalhado")
                    Atualiza(frm, Dia(7), Dia(7, 23, 59))
                    Assert.Equal(1, frm.grdRegistro.DataRowCount)
                    ' The stop lasts from 10:10 to 10:40, which is 30 minutes and is shown as
                    ' 00:30:00.
                    Assert.Equal("00:30:00", Valor(frm, "Endereço", "Posto", "Duração"))
                    Assert.Equal(Dia(7, 10, 10), CDate(frm.grdRegistro.GetDataRow(0)("Início")))
                    ' The summary of the same day gives one stop and the same 30 minutes in total.
                    Escolhe(frm.cmbPersonalizado, "Resumido")
                    Atualiza(frm, Dia(7), Dia(7, 23, 59))
                    Assert.Equal("1", Convert.ToString(frm.grdRegistro.GetDataRow(0)("Quantidade de Paradas")))
                    Assert.Equal("00:30:00", Convert.ToString(frm.grdRegistro.GetDataRow(0)("Tempo Parado")))
                End Sub)
        Finally
            LimpaDia(7)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeUtilizacaoSomaOTempoComIgnicaoLigada()
        ' Ignition on at 08:00 and 09:00 and off at 09:30, so the time on is 1 h 30 min. Latitude
        ' moves by 0.01 degree at the same longitude.
        Posicao(3, Dia(8, 8, 0), 20, 1, strLat:="-23.5505", strLon:="-46.6333")
        Posicao(3, Dia(8, 9, 0), 40, 1, strLat:="-23.5605", strLon:="-46.6333")
        Posicao(3, Dia(8, 9, 30), 0, 0, strLat:="-23.5605", strLon:="-46.6333")
        Try
            Abre(Of frmHistoricoUtilizacao)("Rel_Utilizacao_Veiculo",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Atualiza(frm, Dia(8), Dia(8, 23, 59))
                    Dim dr = frm.grdRegistro.GetDataRow(0)
                    Assert.Equal("01:30:00", dr("Tempo Ligado").ToString)
                    ' 0.01 degree of latitude is about 1.11 km, so a range is asserted instead of
                    ' an exact number.
                    Assert.InRange(CDec(dr("Distância (Km)")), 1.0D, 1.2D)
                    ' The maximum of the written speeds 20, 40 and 0.
                    Assert.Equal(40, CInt(dr("Velocidade Máxima")))
                End Sub)
        Finally
            LimpaDia(8)
        End Try
    End Sub

#End Region

#Region "Alerts, messages, commands and what the program's jobs wrote"

    <Fact>
    Public Sub HistoricoDeAlertasListaOsAlertasDoVeiculoEscolhido()
        ' Two alerts for vehicle 3 and one for vehicle 2 at the same time. The vehicle 2 alert
        ' must not appear when vehicle 3 is chosen.
        Alerta(3, Dia(9, 8), "Excesso de Velocidade")
        Alerta(3, Dia(9, 9), "Violação de Cerca")
        Alerta(2, Dia(9, 9), "Violação de Cerca")
        Try
            Abre(Of frmHistoricoAlerta)("Rel_Alerta_Gerado",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Escolhe(frm.cmbPersonalizado, "Todos")
                    Atualiza(frm, Dia(9), Dia(9, 23, 59))
                    Assert.Equal({"Violação de Cerca", "Excesso de Velocidade"}, Coluna(frm, "Alerta").ToArray)
                    ' Filtering by one type leaves only the 08:00 speed alert of vehicle 3.
                    Escolhe(frm.cmbPersonalizado, "Excesso de Velocidade")
                    Atualiza(frm, Dia(9), Dia(9, 23, 59))
                    Assert.Equal({"GHI7J89"}, Coluna(frm, "Placa").ToArray)
                End Sub)
        Finally
            LimpaDia(9)
        End Try
    End Sub

    <Fact>
    Public Sub OcorrenciasDeAlertasContamOsAlertasPorVeiculo()
        Alerta(3, Dia(10, 8), "Excesso de Velocidade")
        Alerta(3, Dia(10, 9), "Excesso de Velocidade")
        Alerta(2, Dia(10, 9), "Violação de Cerca")
        Try
            Abre(Of frmHistoricoOcorrenciaAlerta)("Rel_Ocorrencia_Alerta",
                Sub(frm)
                    ' Value 0 chooses all vehicles, so each vehicle with alerts in the period gets
                    ' a row with its count: 2 for vehicle 3 and 1 for vehicle 2.
                    EscolheValor(frm.cmbVeiculo, 0)
                    Atualiza(frm, Dia(10), Dia(10, 23, 59))
                    Assert.Equal("2", Valor(frm, "Placa", "GHI7J89", "Quantidade"))
                    Assert.Equal("1", Valor(frm, "Placa", "DEF4G56", "Quantidade"))
                    ' With one vehicle chosen, only its row remains.
                    EscolheValor(frm.cmbVeiculo, 2)
                    Atualiza(frm, Dia(10), Dia(10, 23, 59))
                    Assert.Equal({"DEF4G56"}, Coluna(frm, "Placa").ToArray)
                End Sub)
        Finally
            LimpaDia(10)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeMensagensSeparaRecebidasEEnviadas()
        ' A keypad message with its content, as received from vehicle 3 at 08:00.
        Programa.Consulta("INSERT INTO tbMensagemTeclado (idVeiculo, Mensagem, Conteudo, Data) VALUES (3, 'Chegada ao Cliente', 'Doca 4', @p0)", Sql(Dia(11, 8)))
        ' The outbox id is taken before the sent message is written, so only this test's outbox
        ' row is removed in Finally.
        Dim idAntes = UltimoOutbox()
        ' A sent text-message command for vehicle 3 at 09:00. The serial number and equipment come
        ' from the vehicle's equipment through the join.
        Programa.Consulta("INSERT INTO Comunicacao.tbOutboxStatus (NumSerie, idComando, Status, idEquipamento, idVeiculo, idUsuario, Usuario, NomeComando, CategoriaComando, Parametros, DataCadastro) " &
                          "SELECT e.NumSerie, 110, 0, e.idEquipamento, 3, 1, 'admin', 'EnviaDadosFormularios', 'Mensagem', 'Texto=Retornar à base', @p0 FROM tbEquipamento e JOIN tbVeiculo v ON v.idEquipamento = e.idEquipamento WHERE v.idVeiculo = 3",
                          Sql(Dia(11, 9)))
        Try
            Abre(Of frmHistoricoMensagem)("Rel_Mensagem",
                Sub(frm)
                    ' With the vehicle field empty, Atualizar shows a warning and loads nothing.
                    frm.cmbVeiculo.EditValue = Nothing    ' no vehicle chosen: Atualizar asks for one
                    frm.cmdAtualizar.PerformClick()
                    Assert.Contains(Programa.Mensagens, Function(m) m.EndsWith("|Selecione um veículo."))
                    EscolheValor(frm.cmbVeiculo, 3)
                    ' "Recebidas" lists only the keypad message. "Todas" adds the outbox row, and
                    ' the sent one, being newer, comes first.
                    Escolhe(frm.cmbPersonalizado, "Recebidas")
                    Atualiza(frm, Dia(11), Dia(11, 23, 59))
                    Assert.Equal({"Chegada ao Cliente"}, Coluna(frm, "Mensagem").ToArray)
                    Escolhe(frm.cmbPersonalizado, "Todas")
                    Atualiza(frm, Dia(11), Dia(11, 23, 59))
                    Assert.Equal({"Enviada", "Recebida"}, Coluna(frm, "Sentido").ToArray)
                End Sub)
        Finally
            LimpaDia(11)
            ' Outbox rows are kept by id, not by day, so they are removed by the id taken before
            ' the test.
            Programa.Consulta("DELETE FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0", idAntes)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeComandosMostraOQueOCommandManagerGravou()
        Programa.AbrePrincipal()
        Dim idAntes = UltimoOutbox()
        Try
            ' Requests a position for vehicle 3 through Command_Manager as the program would. Its
            ' answer must not contain "Erro", and the command it writes has today's date.
            Assert.DoesNotContain("Erro", New command_manager.Command_Manager().SolicitaPosicao("admin", "admin", "3", "0"))
            Abre(Of frmHistoricoComando)("Rel_Comando",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Escolhe(frm.cmbPersonalizado, "GPRS")
                    ' The period is all of today, from midnight to 23:59:59 (86399 seconds later),
                    ' because the command was written at the current time.
                    Atualiza(frm, Now.Date, Now.Date.AddSeconds(86399))
                    Assert.Contains("Solicitação de Posição", Coluna(frm, "Comando"))
                    ' Nothing has answered the request, so its status is Pendente.
                    Assert.Equal("Pendente", Valor(frm, "Comando", "Solicitação de Posição", "Status"))
                    ' Under "Satélite" the same request is not listed, so it was sent by GPRS.
                    Escolhe(frm.cmbPersonalizado, "Satélite")
                    Atualiza(frm, Now.Date, Now.Date.AddSeconds(86399))
                    Assert.DoesNotContain("Solicitação de Posição", Coluna(frm, "Comando"))
                End Sub)
        Finally
            Programa.Consulta("DELETE FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0", idAntes)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeContraSenhaMostraPedidosERespostas()
        Programa.AbrePrincipal()
        Dim idAntes = UltimoOutbox()
        ' The inbox id is taken before the answer is written, so that row can be removed by id as
        ' well.
        Dim idInbox = CLng(If(Escalar("SELECT IFNULL(MAX(idInboxStatus), 0) FROM Comunicacao.tbInboxStatus"), 0L))
        Try
            ' Asks for a counter-password for vehicle 3, which writes the request as an outbox
            ' command.
            Assert.DoesNotContain("Erro", New command_manager.Command_Manager().GeraContraSenha("admin", "admin", "3", "1234", "", "1"))
            ' The answer as the equipment's reply: command id 3 with the text of the
            ' counter-password, written now so it falls in today's period.
            Programa.Consulta("INSERT INTO Comunicacao.tbInboxStatus (NumSerie, idComando, Status, Mensagem, DataCadastro) " &
                              "SELECT e.NumSerie, 3, 1, 'Contra-senha 5678', NOW() FROM tbEquipamento e JOIN tbVeiculo v ON v.idEquipamento = e.idEquipamento WHERE v.idVeiculo = 3")
            Abre(Of frmHistoricoContraSenha)("Rel_Contra_Senha",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Escolhe(frm.cmbPersonalizado, "Todas")
                    Atualiza(frm, Now.Date, Now.Date.AddSeconds(86399))
                    ' "Todas" lists both the request, typed "Senha", and the answer, typed
                    ' "Contra-Senha", whose content is the inbox text.
                    Assert.Contains("Senha", Coluna(frm, "Tipo"))
                    Assert.Equal("Contra-senha 5678", Valor(frm, "Tipo", "Contra-Senha", "Conteúdo"))
                    Escolhe(frm.cmbPersonalizado, "Senha")
                    Atualiza(frm, Now.Date, Now.Date.AddSeconds(86399))
                    ' Filtering by "Senha" removes the answer.
                    Assert.DoesNotContain("Contra-Senha", Coluna(frm, "Tipo"))
                End Sub)
        Finally
            Programa.Consulta("DELETE FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0", idAntes)
            Programa.Consulta("DELETE FROM Comunicacao.tbInboxStatus WHERE idInboxStatus > @p0", idInbox)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeTrocaDeGrupoListaAsTrocasEnviadas()
        Dim idAntes = UltimoOutbox()
        ' A group-change command for vehicle 3 on day 12 with status 3. Its parameters are shown
        ' as written.
        Programa.Consulta("INSERT INTO Comunicacao.tbOutboxStatus (NumSerie, idComando, Status, idEquipamento, idVeiculo, idUsuario, Usuario, NomeComando, CategoriaComando, Parametros, DataCadastro) " &
                          "SELECT e.NumSerie, 133, 3, e.idEquipamento, 3, 1, 'admin', 'AlteraGrupoFormularios', 'Mensagem', 'Grupo=2', @p0 FROM tbEquipamento e JOIN tbVeiculo v ON v.idEquipamento = e.idEquipamento WHERE v.idVeiculo = 3",
                          Sql(Dia(12, 8)))
        Try
            Abre(Of frmHistoricoTrocaGrupoMensagem)("Rel_Troca_Grupo_Mensagem",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Atualiza(frm, Dia(12), Dia(12, 23, 59))
                    Assert.Equal({"Grupo=2"}, Coluna(frm, "Parâmetros").ToArray)
                    ' Status 3 is shown as "Entregue".
                    Assert.Equal({"Entregue"}, Coluna(frm, "Status").ToArray)
                End Sub)
        Finally
            Programa.Consulta("DELETE FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0", idAntes)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeObservacoesMostraAObservacaoInseridaPeloNovo()
        Programa.AbrePrincipal()
        ' The flag is global state shared by all screens. It is saved and put back in Finally, so
        ' other tests see the value they started with.
        Dim blnInterno = Main.FlagUsuarioInterno
        ' The largest observation id before the test. Every row above it is removed afterwards.
        Dim idAntes = CLng(If(Escalar("SELECT IFNULL(MAX(idObservacaoVeiculo), 0) FROM tbObservacaoVeiculo"), 0L))
        Main.FlagUsuarioInterno = True    ' the button Novo is shown to internal users only
        Try
            Abre(Of frmHistoricoObservacao)("Rel_Observacao_Veiculo",
                Sub(frm)
                    ' Shown here because the flag was set to True before the screen opened.
                    Assert.True(frm.cmdNovoRegistro.Visible)
                    EscolheValor(frm.cmbVeiculo, 3)
                    ' Novo opens the insert form for the vehicle chosen above. Saving shows a
                    ' success message and writes the observation with the current time.
                    Programa.AoAbrir(Of frmInserirObservacao)(Sub() frm.cmdNovoRegistro.PerformClick(),
                        Sub(ins)
                            ins.txtObservacao.Text = "Pneu trocado no pátio"
                            ins.cmdSalvar.PerformClick()
                            Programa.Espera(200)
                        End Sub)
                    Assert.Contains("Inserir Observação|Registro cadastrado com sucesso.", Programa.Mensagens)
                    Programa.Espera(200)
                    ' Loads today, because the observation was written at the current time.
                    Atualiza(frm, Now.Date, Now.Date.AddSeconds(86399))
                    Assert.Contains("Pneu trocado no pátio", Coluna(frm, "Observação"))
                    ' An observation written through this form is listed with the type "VEÍCULO".
                    Assert.Equal("VEÍCULO", Valor(frm, "Observação", "Pneu trocado no pátio", "Tipo"))
                End Sub)
        Finally
            Main.FlagUsuarioInterno = blnInterno
            Programa.Consulta("DELETE FROM tbObservacaoVeiculo WHERE idObservacaoVeiculo > @p0", idAntes)
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeEspelhamentosResumidoEDetalhado()
        Programa.AbrePrincipal()
        ' One accepted request for vehicle 3, asked at 08:00 and started at 09:00. The pair of
        ' time and vehicle is what removes it in Finally.
        Programa.Consulta("INSERT INTO tbVeiculoGerenciadoraRiscoSeguradora (idVeiculo, idGerenciadoraRisco, Status, DataSolicitacao, DataInicio, idUsuarioSolicitacao) VALUES (3, 1, 'Aceito', @p0, @p1, 1)",
                          Sql(Dia(13, 8)), Sql(Dia(13, 9)))
        Try
            Abre(Of frmHistoricoEspelhamento)("Rel_Espelhamento",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Escolhe(frm.cmbPersonalizado, "Resumido")
                    Atualiza(frm, Dia(13), Dia(13, 23, 59))
                    ' The summary shows one row per request with its status.
                    Assert.Equal({"Aceito"}, Coluna(frm, "Status").ToArray)
                    Escolhe(frm.cmbPersonalizado, "Detalhado")
                    Atualiza(frm, Dia(13), Dia(13, 23, 59))
                    ' The detail lists each dated event of the request, newest first: the start at
                    ' 09:00, then the request at 08:00.
                    Assert.Equal({"Início", "Solicitação"}, Coluna(frm, "Evento").ToArray)
                End Sub)
        Finally
            Programa.Consulta("DELETE FROM tbVeiculoGerenciadoraRiscoSeguradora WHERE idVeiculo = 3 AND DataSolicitacao = @p0", Sql(Dia(13, 8)))
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeAcessoMostraAAberturaDaPropriaTela()
        ' Opening this screen is itself recorded as an access. The report of today therefore
        ' always has at least that row.
        Abre(Of frmHistoricoAcessoSistema)("Rel_Hist_AcssSist",
            Sub(frm)
                Escolhe(frm.cmbPersonalizado, "Administrador")
                Atualiza(frm, Now.Date, Now.Date.AddSeconds(86399))
                ' The operation is recorded under the screen's title.
                Assert.Contains("Histórico de Acesso ao Sistema", Coluna(frm, "Operação"))
                ' The chosen user filter leaves only rows of that user.
                Assert.Equal({"Administrador"}, Coluna(frm, "Usuário").Distinct.ToArray)
            End Sub)
    End Sub

#End Region

#Region "Rankings"

    ''' <summary>Alerts of driver Pedro (bound to GHI7J89 on the day) and of ABC1D23 (João's vehicle since the seed).</summary>
    Private Shared Function PreparaRanking() As Long
        ' Binds driver 2 to vehicle 3 from the start of day 14 to the start of day 15, so the
        ' alerts below count for that driver. The binding id is read back as the largest id and
        ' returned, so the caller can remove it.
        Programa.Consulta("INSERT INTO tbMotoristaVeiculo (idMotorista, idVeiculo, DataInicio, DataFim, idUsuario) VALUES (2, 3, @p0, @p1, 1)", Sql(Dia(14)), Sql(Dia(15)))
        Dim id = CLng(Escalar("SELECT MAX(idMotoristaVeiculo) FROM tbMotoristaVeiculo"))
        ' Two speed alerts and one sudden-braking alert of vehicle 3 within the binding.
        Alerta(3, Dia(14, 8), "Excesso de Velocidade")
        Alerta(3, Dia(14, 9), "Excesso de Velocidade")
        Alerta(3, Dia(14, 10), "Freada Brusca")
        Return id
    End Function

    Private Shared Sub MarcaViolacoes(frm As frmRankingMotorista, ParamArray violacoes() As String)
        ' The violations are rows of the popup view inside the combo. The first column holds the
        ' name, and each name passed in is selected, which marks it.
        Dim v = frm.cmbPersonalizado.Properties.View
        For h = 0 To v.RowCount - 1
            If violacoes.Contains(v.GetDataRow(h)(0).ToString) Then v.SelectRow(h)
        Next
    End Sub

    <Fact>
    Public Sub RankingDeMotoristasContaAsViolacoesEscolhidas()
        Dim id = PreparaRanking()
        Try
            Abre(Of frmRankingMotorista)("Rel_Ranking_Motorista",
                Sub(frm)
                    Assert.Equal("Ranking de Motoristas", frm.Text)
                    ' Value 0 asks for all vehicles.
                    EscolheValor(frm.cmbVeiculo, 0)
                    ' The speed alerts are counted under the violation "Alerta de Velocidade",
                    ' though their description is "Excesso de Velocidade".
                    MarcaViolacoes(frm, "Alerta de Velocidade", "Freada Brusca")
                    Atualiza(frm, Dia(14), Dia(14, 23, 59))
                    ' The total of the marked violations: two speed alerts plus one braking gives
                    ' 3 for the driver bound to vehicle 3.
                    Assert.Equal("3", Valor(frm, "Motorista", "Pedro Oliveira", "Total"))
                    Assert.Equal("1", Valor(frm, "Motorista", "Pedro Oliveira", "Freada Brusca"))
                    ' Marked violations get a visible column, and unmarked ones stay hidden.
                    Assert.True(frm.grdRegistro.Columns("Freada Brusca").Visible)
                    Assert.False(frm.grdRegistro.Columns("Cerca Alvo").Visible)
                End Sub)
        Finally
            LimpaDia(14)
            Programa.Consulta("DELETE FROM tbMotoristaVeiculo WHERE idMotoristaVeiculo = @p0", id)
        End Try
    End Sub

    <Fact>
    Public Sub RankingDeVeiculosSoSomaAsViolacoesMarcadas()
        Dim id = PreparaRanking()
        Try
            ' The same form serves the vehicle ranking, opened from another menu item. Its title
            ' and the label of its filter change to match.
            Abre(Of frmRankingMotorista)("Rel_Ranking_Veiculo",
                Sub(frm)
                    Assert.Equal("Ranking de Veiculos", frm.Text)
                    Assert.Equal("Motorista", frm.lblVeiculo.Text)
                    ' In this mode the filter lists drivers, and value 2 is the driver bound in
                    ' PreparaRanking.
                    EscolheValor(frm.cmbVeiculo, 2)     ' Pedro Oliveira
                    MarcaViolacoes(frm, "Freada Brusca")
                    Atualiza(frm, Dia(14), Dia(14, 23, 59))
                    ' Each vehicle is shown as number and plate.
                    Assert.Equal({"103 - GHI7J89"}, Coluna(frm, "Veículo").ToArray)
                    ' Only "Freada Brusca" is marked, so the total is 1 although the row still
                    ' carries 2 speed alerts in its hidden column.
                    Assert.Equal("1", Valor(frm, "Veículo", "103 - GHI7J89", "Total"))
                    Assert.Equal("2", Valor(frm, "Veículo", "103 - GHI7J89", "Alerta de Velocidade"))
                    Assert.False(frm.grdRegistro.Columns("Alerta de Velocidade").Visible)
                End Sub)
        Finally
            LimpaDia(14)
            Programa.Consulta("DELETE FROM tbMotoristaVeiculo WHERE idMotoristaVeiculo = @p0", id)
        End Try
    End Sub

#End Region

#Region "Reports by group (several vehicles)"

    <Fact>
    Public Sub HistoricoDeTemperaturaExigeUmVeiculoEListaAsLeituras()
        ' Two readings of sensor 1 for vehicle 4 at 08:00 and 09:00, and one for vehicle 2.
        ' Vehicle 2 must not appear once vehicle 4 is chosen.
        Programa.Consulta("INSERT INTO tbHistoricoTemperatura (idVeiculo, Data, Sensor, Temperatura) VALUES (4, @p0, 1, -18.5), (4, @p1, 1, -17.0), (2, @p1, 1, 4.0)",
                          Sql(Dia(15, 8)), Sql(Dia(15, 9)))
        Try
            Abre(Of frmHistoricoSensoresTemperatura)("Rel_Hist_Sensor_Temperatura",
                Sub(frm)
                    ' The screen opens with all vehicles. That is refused for this detailed
                    ' report, and the message tells the user to choose one vehicle.
                    Assert.Equal("Todos", frm.cmbVeiculo.Text)
                    Atualiza(frm, Dia(15), Dia(15, 23, 59))
                    Assert.Contains("Histórico de Sensores de Temperatura|Escolha apenas 1 veículo para relatório detalhado.", Programa.Mensagens)
                    EscolheValor(frm.cmbVeiculo, 4)
                    Atualiza(frm, Dia(15), Dia(15, 23, 59))
                    ' Temperatures are shown with two decimals and a comma separator, newest
                    ' first: -17 at 09:00, then -18.5 at 08:00.
                    Assert.Equal({"-17,00", "-18,50"}, Coluna(frm, "Temperatura (°C)").ToArray)
                    ' A sensor 2 reading added while the screen is open. The next Atualizar
                    ' queries again and finds it.
                    Programa.Consulta("INSERT INTO tbHistoricoTemperatura (idVeiculo, Data, Sensor, Temperatura) VALUES (4, @p0, 2, 5.5)", Sql(Dia(15, 10)))
                    Escolhe(frm.cmbPersonalizado, "Sensor 2")
                    Atualiza(frm, Dia(15), Dia(15, 23, 59))
                    Assert.Equal({"5,50"}, Coluna(frm, "Temperatura (°C)").ToArray)
                End Sub)
        Finally
            LimpaDia(15)
        End Try
    End Sub

    ''' <summary>
    ''' Sensor 1 readings of -18.5 and -17.5 for vehicle 4, and 4.0 for vehicle 2. The consolidated
    ''' report gives each vehicle its minimum, average and maximum.
    ''' </summary>
    <Fact>
    Public Sub ConsolidadoDeTemperaturaResumeODiaEAbreODetalhe()
        Programa.Consulta("INSERT INTO tbHistoricoTemperatura (idVeiculo, Data, Sensor, Temperatura) VALUES (4, @p0, 1, -18.5), (4, @p1, 1, -17.5), (2, @p1, 1, 4.0)",
                          Sql(Dia(16, 8)), Sql(Dia(16, 9)))
        Try
            Abre(Of HistoricoConsolidadoSensoresTemperatura)("Rel_Cons_Sensores_Temperatura",
                Sub(frm)
                    Atualiza(frm, Dia(16), Dia(16, 23, 59))
                    Assert.Equal("-18,50", Valor(frm, "Placa", "JKL0M12", "Mínima (°C)"))
                    ' The average of -18.5 and -17.5 is -18.0, shown as -18,00.
                    Assert.Equal("-18,00", Valor(frm, "Placa", "JKL0M12", "Média (°C)"))
                    Assert.Equal("4,00", Valor(frm, "Placa", "DEF4G56", "Máxima (°C)"))
                    ' Double-clicking a vehicle's row opens the detailed temperature screen,
                    ' locked to that vehicle.
                    Programa.AoAbrir(Of frmHistoricoSensoresTemperatura)(Sub() DuploClique(frm, "Placa", "JKL0M12"),
                        Sub(det)
                            Assert.False(det.cmbVeiculo.Enabled)
                            Assert.Equal("4", det.cmbVeiculo.EditValue.ToString)
                        End Sub)
                    ' A sensor 2 reading of 3.0 for vehicle 4. Filtering by "Sensor 2" summarizes
                    ' only that reading, so its maximum is 3,00.
                    Programa.Consulta("INSERT INTO tbHistoricoTemperatura (idVeiculo, Data, Sensor, Temperatura) VALUES (4, @p0, 2, 3.0)", Sql(Dia(16, 10)))
                    Escolhe(frm.cmbPersonalizado, "Sensor 2")
                    Atualiza(frm, Dia(16), Dia(16, 23, 59))
                    Assert.Equal({"Sensor 2"}, Coluna(frm, "Sensor").ToArray)
                    Assert.Equal("3,00", Valor(frm, "Placa", "JKL0M12", "Máxima (°C)"))
                End Sub)
        Finally
            LimpaDia(16)
        End Try
    End Sub

    <Fact>
    Public Sub DiarioDeBordoMostraLigaEDesligaDaIgnicao()
        ' Ignition on at 07:00 and still on at 08:00, then off at 09:00, with a speed alert at
        ' 08:30. The 08:00 position is not a change and gives no row.
        Posicao(4, Dia(17, 7), 0, 1)
        Posicao(4, Dia(17, 8), 60, 1)
        Posicao(4, Dia(17, 9), 0, 0)
        Alerta(4, Dia(17, 8, 30), "Excesso de Velocidade")
        Try
            Abre(Of DiarioBordo)("Rel_Diario_Bordo",
                Sub(frm)
                    Atualiza(frm, Dia(17), Dia(17, 23, 59))
                    ' Each row is reduced to hour and violation, then sorted as text. The
                    ' assertion therefore checks which rows exist, not the order the screen shows
                    ' them in.
                    Assert.Equal({"07:00:00|Ligado", "08:30:00|Excesso de Velocidade", "09:00:00|Desligado"},
                                 Enumerable.Range(0, frm.grdRegistro.DataRowCount).Select(Function(i) frm.grdRegistro.GetDataRow(i)("Hora").ToString & "|" & frm.grdRegistro.GetDataRow(i)("Violação").ToString).OrderBy(Function(s) s).ToArray)
                    ' The key column of the rows is loaded but hidden.
                    Assert.False(frm.grdRegistro.Columns("idDiarioBordo").Visible)
                End Sub)
        Finally
            LimpaDia(17)
        End Try
    End Sub

    <Fact>
    Public Sub AlertaDeVelocidadeConsolidaPorVeiculoEDetalhaNoDuploClique()
        ' Two speed alerts for vehicle 4, one for vehicle 2, and one fence alert for vehicle 4.
        ' The fence alert is not a speed alert and is never counted here.
        Alerta(4, Dia(18, 8), "Excesso de Velocidade")
        Alerta(4, Dia(18, 9), "Excesso de Velocidade")
        Alerta(2, Dia(18, 9), "Excesso de Velocidade")
        Alerta(4, Dia(18, 10), "Violação de Cerca")
        Try
            Abre(Of AlertadeVelocidade)("Rel_Alerta_Velocidade",
                Sub(frm)
                    Escolhe(frm.cmbPersonalizado, "Consolidado")
                    ' a double-click on the grid before any query ran does nothing
                    frm.GetType.GetMethods(BindingFlags.NonPublic Or BindingFlags.Instance).First(Function(mi) mi.Name.EndsWith("_DoubleClick")).Invoke(frm, New Object() {frm.grdRegistro, EventArgs.Empty})
                    Assert.Equal("Consolidado", frm.cmbPersonalizado.Text)
                    Atualiza(frm, Dia(18), Dia(18, 23, 59))
                    Assert.Equal("2", Valor(frm, "Placa", "JKL0M12", "Quantidade"))
                    Assert.Equal("1", Valor(frm, "Placa", "DEF4G56", "Quantidade"))
                    ' Double-clicking a vehicle switches the screen to Detalhado for that vehicle
                    ' and locks the vehicle choice. It lists only that vehicle's two speed alerts.
                    DuploClique(frm, "Placa", "JKL0M12")
                    Assert.Equal("Detalhado", frm.cmbPersonalizado.Text)
                    Assert.False(frm.cmbVeiculo.Enabled)
                    Assert.Equal({"JKL0M12"}, Coluna(frm, "Placa").Distinct.ToArray)
                    Assert.Equal(2, frm.grdRegistro.DataRowCount)
                End Sub)
        Finally
            LimpaDia(18)
        End Try
    End Sub

    <Fact>
    Public Sub JornadaDiariaResumeODiaEDetalhaNoDuploClique()
        ' Ignition on and stopped at 07:00, moving from 07:30, off at 09:00. That gives 30 minutes
        ' stopped with ignition on and 1 h 30 min of driving, from 07:30 to 09:00.
        Posicao(4, Dia(19, 7), 0, 1)
        Posicao(4, Dia(19, 7, 30), 50, 1)
        Posicao(4, Dia(19, 9), 0, 0)
        Try
            Abre(Of frmJornadaDiaria)("Rel_Jornada_Diaria",
                Sub(frm)
                    Escolhe(frm.cmbPersonalizado, "Consolidado")
                    Atualiza(frm, Dia(19), Dia(19, 23, 59))
                    Assert.Equal("01:30:00", Valor(frm, "Placa", "JKL0M12", "Tempo Dirigindo"))
                    Assert.Equal("00:30:00", Valor(frm, "Placa", "JKL0M12", "Tempo Parado Ligado"))
                    ' The double-click changes the type to Detalhado for the chosen vehicle, which
                    ' lists the on and off of the ignition.
                    DuploClique(frm, "Placa", "JKL0M12")
                    Assert.Equal("Detalhado", frm.cmbPersonalizado.Text)
                    Assert.Equal({"Desligado", "Ligado"}, Coluna(frm, "Violação").OrderBy(Function(s) s).ToArray)
                End Sub)
        Finally
            LimpaDia(19)
        End Try
    End Sub

    <Fact>
    Public Sub TelemetriaSomaADistanciaEOsAlertasDoVeiculo()
        ' Two positions 0.02 degree of latitude apart at the same longitude, and one alert between
        ' them.
        Posicao(4, Dia(20, 8), 40, 1, strLat:="-23.5000", strLon:="-46.6000")
        Posicao(4, Dia(20, 9), 40, 1, strLat:="-23.5200", strLon:="-46.6000")
        Alerta(4, Dia(20, 8, 30), "Aceleração Brusca")
        Try
            Abre(Of RelatorioTelemetria)("Rel_Telemetria",
                Sub(frm)
                    Atualiza(frm, Dia(20), Dia(20, 23, 59))
                    Assert.Equal({"104 - JKL0M12"}, Coluna(frm, "Veículo").ToArray)
                    ' 0.02 degree of latitude is about 2.22 km, hence the range.
                    Assert.InRange(CDec(Valor(frm, "Placa", "JKL0M12", "KMTotal(Km)")), 2.1D, 2.3D)
                    ' The distance column carries one summary, a sum with the format "Total: {0}
                    ' Km".
                    Assert.Equal({"Sum|Total: {0} Km"}, frm.grdRegistro.Columns("KMTotal(Km)").Summary.Select(Function(s) s.SummaryType.ToString & "|" & s.DisplayFormat).ToArray)
                    Assert.Equal("1", Valor(frm, "Placa", "JKL0M12", "Aceleração Brusca"))
                    ' The column of speed-alert counts is loaded but hidden.
                    Assert.False(frm.grdRegistro.Columns("QtdeAlertasVelocidade").Visible)
                End Sub)
        Finally
            LimpaDia(20)
        End Try
    End Sub

    <Fact>
    Public Sub VelocidadeMaximaListaAsPosicoesAcimaDoLimite()
        Posicao(3, Dia(21, 8), 70, 1)
        Posicao(3, Dia(21, 9), 95, 1, strEndereco:="Rodovia, km 10")
        Try
            Abre(Of frmVelocidadeMaxima)("Rel_Vel_Max",
                Sub(frm)
                    ' the vehicle field cleared: a warning instead of a report
                    frm.cmbVeiculo.EditValue = Nothing
                    frm.cmdAtualizar.PerformClick()
                    Assert.Contains(Programa.Mensagens, Function(m) m.EndsWith("|Selecione um veículo."))
                    EscolheValor(frm.cmbVeiculo, 3)
                    ' With the 80 Km/h limit, the 70 Km/h position is left out and the 95 Km/h one
                    ' is listed.
                    Escolhe(frm.cmbPersonalizado, "80 Km/h")
                    Atualiza(frm, Dia(21), Dia(21, 23, 59))
                    Assert.Equal({"Rodovia, km 10"}, Coluna(frm, "Endereço").ToArray)
                    ' The excess is the speed minus the limit: 95 - 80 = 15.
                    Assert.Equal("15", Valor(frm, "Endereço", "Rodovia, km 10", "Excesso (Km/h)"))
                End Sub)
        Finally
            LimpaDia(21)
        End Try
    End Sub

    <Fact>
    Public Sub RelatoriosAgendadosListamOsProcessadosEMostramOConteudo()
        Programa.AbrePrincipal()
        ' A schedule of a position report (report id 2) for vehicle 3 covering day 22, already
        ' processed. Its id is read back as the largest id.
        Programa.Consulta("INSERT INTO tbAgendamentoRelatorio (idUsuario, idCliente, idVeiculo, idRelatorio, DataInicio, DataFim, Status, DataExecucao) VALUES (1, 1, 3, 2, @p0, @p1, 'Processado', @p1)",
                          Sql(Dia(22)), Sql(Dia(22, 23, 59)))
        Dim id = CLng(Escalar("SELECT MAX(idAgendamentoRelatorio) FROM tbAgendamentoRelatorio"))
        ' The position the scheduled report shows when opened.
        Posicao(3, Dia(22, 8), 30, 1, strEndereco:="Agendada")
        Try
            Abre(Of frmHistoricoAgendamentoRelatorio)("Rel_Historico_Relatorios_Agendados",
                Sub(frm)
                    ' Value 2 chooses position reports, the same id as stored in idRelatorio
                    ' above.
                    EscolheValor(frm.cmbPersonalizado, 2)
                    frm.cmdAtualizar.PerformClick()
                    Programa.Espera(100)
                    Assert.Contains(id.ToString, Coluna(frm, "IdAgendamentoRelatorio"))
                    frm.grdRegistro.ClearSelection()
                    frm.cmdVisualizar.PerformClick()
                    ' Visualizar with no selected row refuses and asks for at least one report.
                    Assert.Contains("Erro ao Salvar Visualizar Relatório.|Favor Selecionar pelo menos 1 Relatório.", Programa.Mensagens)
                    ' The row is selected by the index of the new schedule's id among the grid's
                    ' rows.
                    frm.grdRegistro.SelectRow(Coluna(frm, "IdAgendamentoRelatorio").IndexOf(id.ToString))
                    Programa.AoAbrir(Of frmRelatorioAgendado)(Sub() frm.cmdVisualizar.PerformClick(),
                        Sub(rel)
                            ' The report form loads in a background worker. The test waits until
                            ' the worker is idle and the grid has a data source, for at most 20
                            ' seconds.
                            Dim limite = Now.AddSeconds(20)
                            Do While (rel.bgwGrid.IsBusy OrElse rel.grdConsulta.DataSource Is Nothing) AndAlso Now < limite
                                Programa.Espera(50)
                            Loop
                            Programa.Espera(100)
                            Assert.Equal("Relatório Agendado de Posição", rel.Text)
                            ' The first row is the position written for day 22.
                            Assert.Equal("Agendada", Convert.ToString(rel.grdRegistro.GetDataRow(0)("Endereço")))
                        End Sub)
                    ' Another type chosen without Atualizar: the rows listed are still shown as the type they were loaded with.
                    EscolheValor(frm.cmbPersonalizado, 3)
                    Programa.AoAbrir(Of frmRelatorioAgendado)(Sub() frm.cmdVisualizar.PerformClick(),
                        Sub(rel) Assert.Equal("Relatório Agendado de Posição", rel.Text))
                End Sub)
        Finally
            LimpaDia(22)
            Programa.Consulta("DELETE FROM tbAgendamentoRelatorio WHERE idAgendamentoRelatorio = @p0", id)
        End Try
    End Sub

#End Region

#Region "Rules shared by the report screens"

    ''' <summary>
    ''' A final date one day before the initial date.
    ''' </summary>
    <Fact>
    Public Sub DataFinalAntesDaInicialMostraAMensagemENaoCarrega()
        Abre(Of DiarioBordo)("Rel_Diario_Bordo",
            Sub(frm)
                Atualiza(frm, Dia(2), Dia(1))
                Assert.Contains("Relatório de Diário de Bordo|A Data Final não pode ser menor que a Data Inicial", Programa.Mensagens)
                ' The message is shown and no data source is set on the grid.
                Assert.Null(frm.grdCadastro.DataSource)
            End Sub)
        Abre(Of RelatorioTelemetria)("Rel_Telemetria",
            Sub(frm)
                Atualiza(frm, Dia(2), Dia(1))
                Assert.Contains("Relatório de Telemetria|A Data Final não pode ser menor que a Data Inicial", Programa.Mensagens)
                Assert.Null(frm.grdCadastro.DataSource)
            End Sub)
    End Sub

    <Fact>
    Public Sub RelatoriosDetalhadosExigemUmVeiculo()
        Abre(Of AlertadeVelocidade)("Rel_Alerta_Velocidade",
            Sub(frm)
                Escolhe(frm.cmbPersonalizado, "Detalhado")
                Assert.Equal("Todos", frm.cmbVeiculo.Text)
                Atualiza(frm, Dia(1), Dia(1, 23, 59))
                Assert.Contains("Alerta de Velocidade|Para relatório detalhado, favor selecionar 1 veículo!", Programa.Mensagens)
            End Sub)
        Abre(Of frmJornadaDiaria)("Rel_Jornada_Diaria",
            Sub(frm)
                Escolhe(frm.cmbPersonalizado, "Detalhado")
                Atualiza(frm, Dia(1), Dia(1, 23, 59))
                Assert.Contains("Jornada Diária|Para relatório detalhado, selecione apenas 1 veículo.", Programa.Mensagens)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExportacaoEscreveAsLinhasDaGradeEGradeVaziaAvisa()
        ' A folder of its own under the temp path. Exporta deletes each file before writing it.
        Dim strPasta = Path.Combine(Path.GetTempPath(), "relatorios13")
        Directory.CreateDirectory(strPasta)
        Posicao(3, Dia(23, 8), 40, 1, strEndereco:="Rua Exportada, 5")
        Try
            Abre(Of frmHistoricoPosicao)("Rel_Posicao",
                Sub(frm)
                    EscolheValor(frm.cmbVeiculo, 3)
                    Escolhe(frm.cmbPersonalizado, "Por Período")
                    ' Day 24 has no rows, so both export and print warn that there is nothing to
                    ' write.
                    Atualiza(frm, Dia(24), Dia(24, 23, 59))
                    frm.cmdExportaCSV.PerformClick()
                    frm.cmdImprimir.PerformClick()
                    Programa.Espera(300)
                    Assert.Contains("Exportação de Registros|Não há registros a serem exportados. Por favor verifique e tente novamente.", Programa.Mensagens)
                    Assert.Contains("Impressão de Registros|Não há registros a serem impressos. Por favor verifique e tente novamente.", Programa.Mensagens)
                    ' Day 23 has the one position, which must appear in the CSV text and in the
                    ' first worksheet's used cells.
                    Atualiza(frm, Dia(23), Dia(23, 23, 59))
                    Dim strCsv = Path.Combine(strPasta, "posicoes.csv")
                    Exporta(frm, frm.cmdExportaCSV, strCsv)
                    Assert.Contains("Rua Exportada, 5", File.ReadAllText(strCsv))
                    Dim strXlsx = Path.Combine(strPasta, "posicoes.xlsx")
                    Exporta(frm, frm.cmdExportaExcel, strXlsx)
                    ' The workbook is opened with ClosedXML and disposed by Using, which releases
                    ' the file.
                    Using wb As New ClosedXML.Excel.XLWorkbook(strXlsx)
                        Assert.Contains("Rua Exportada, 5", wb.Worksheets.First.CellsUsed.Select(Function(c) c.GetString).ToList)
                    End Using
                End Sub)
        Finally
            LimpaDia(23)
        End Try
    End Sub

#End Region

#Region "The vehicle pop-up's reports (filters fixed to the vehicle)"

    ''' <summary>
    ''' A pop-up report opens locked to its vehicle: the vehicle and client combos are disabled, and
    ''' the vehicle combo holds the id it was opened for.
    ''' </summary>
    Private Shared Sub ConfereVeiculoFixo(frm As frmMatrizRelatorio, Optional idVeiculo As Integer = 3)
        Assert.False(frm.cmbVeiculo.Enabled)
        Assert.False(frm.cmbCliente.Enabled)
        Assert.Equal(idVeiculo.ToString, frm.cmbVeiculo.EditValue.ToString)
    End Sub

    <Fact>
    Public Sub PopUpHistoricoDePosicaoAbreParaOVeiculo()
        Posicao(3, Dia(25, 8), 40, 1, strEndereco:="Pop-up")
        Try
            AbrePopUp(Of frmHistoricoPosicao)("Pop_Rel_Posicao", 3,
                Sub(frm)
                    ConfereVeiculoFixo(frm)
                    Escolhe(frm.cmbPersonalizado, "Por Período")
                    Atualiza(frm, Dia(25), Dia(25, 23, 59))
                    Assert.Equal({"Pop-up"}, Coluna(frm, "Endereço").ToArray)
                End Sub)
        Finally
            LimpaDia(25)
        End Try
    End Sub

    <Fact>
    Public Sub PopUpHistoricoDeSensoresAbreParaOVeiculo()
        ' Sensor category 45 for vehicle 1 on day 26. It is listed under the "Ignição" filter
        ' below.
        Programa.Consulta("INSERT INTO tbHistoricoSensor (idVeiculo, idCategoriaSensor, Data, Valor, Endereco) VALUES (1, 45, @p0, 1, 'Pop-up')", Sql(Dia(26, 8)))
        Try
            AbrePopUp(Of frmHistoricoSensor)("Pop_Rel_Sensor", 1,
                Sub(frm)
                    ConfereVeiculoFixo(frm, 1)
                    Escolhe(frm.cmbPersonalizado, "Ignição")
                    Atualiza(frm, Dia(26), Dia(26, 23, 59))
                    Assert.Equal({"Pop-up"}, Coluna(frm, "Endereço").ToArray)
                End Sub)
        Finally
            LimpaDia(26)
        End Try
    End Sub

    <Fact>
    Public Sub PopUpHistoricoDeComandosAbreParaOVeiculo()
        Programa.AbrePrincipal()
        Dim idAntes = UltimoOutbox()
        Try
            ' Writes a position request for vehicle 3 with today's date. Only the listing is
            ' checked here, not the answer.
            Call New command_manager.Command_Manager().SolicitaPosicao("admin", "admin", "3", "0")
            AbrePopUp(Of frmHistoricoComando)("Pop_Rel_Comando", 3,
                Sub(frm)
                    ConfereVeiculoFixo(frm)
                    Escolhe(frm.cmbPersonalizado, "Todos")
                    Atualiza(frm, Now.Date, Now.Date.AddSeconds(86399))
                    Assert.Contains("Solicitação de Posição", Coluna(frm, "Comando"))
                End Sub)
        Finally
            Programa.Consulta("DELETE FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0", idAntes)
        End Try
    End Sub

    <Fact>
    Public Sub PopUpHistoricoDeMensagensAbreParaOVeiculo()
        Programa.Consulta("INSERT INTO tbMensagemTeclado (idVeiculo, Mensagem, Data) VALUES (3, 'Mensagem do Pop-up', @p0)", Sql(Dia(27, 8)))
        Try
            AbrePopUp(Of frmHistoricoMensagem)("Pop_Rel_Mensagem", 3,
                Sub(frm)
                    ConfereVeiculoFixo(frm)
                    Escolhe(frm.cmbPersonalizado, "Todas")
                    Atualiza(frm, Dia(27), Dia(27, 23, 59))
                    Assert.Equal({"Mensagem do Pop-up"}, Coluna(frm, "Mensagem").ToArray)
                End Sub)
        Finally
            LimpaDia(27)
        End Try
    End Sub

    <Fact>
    Public Sub PopUpHistoricoDeObservacoesAbreParaOVeiculo()
        Programa.AbrePrincipal()
        ' The origin written here is the text the screen offers as a filter choice, so the row is
        ' listed under that filter.
        Programa.Consulta("INSERT INTO tbObservacaoVeiculo (idVeiculo, idUsuario, Observacao, Origem, Data) VALUES (3, 1, 'Observação do Pop-up', 'VEÍCULO - GRID PRINCIPAL', @p0)", Sql(Dia(28, 8)))
        Try
            AbrePopUp(Of frmHistoricoObservacao)("Pop_Rel_Historico_Obs_Veiculo", 3,
                Sub(frm)
                    ConfereVeiculoFixo(frm)
                    Escolhe(frm.cmbPersonalizado, "VEÍCULO - GRID PRINCIPAL")
                    Atualiza(frm, Dia(28), Dia(28, 23, 59))
                    Assert.Equal({"Observação do Pop-up"}, Coluna(frm, "Observação").ToArray)
                End Sub)
        Finally
            ' Observation rows are not removed by LimpaDia, so this row is deleted by its vehicle
            ' and time.
            Programa.Consulta("DELETE FROM tbObservacaoVeiculo WHERE idVeiculo = 3 AND Data = @p0", Sql(Dia(28, 8)))
        End Try
    End Sub

#End Region

End Class
