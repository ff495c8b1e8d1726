Imports System.IO
Imports System.Reflection

''' <summary>
''' Cadastros, part 2: fences, points of interest, PGR plans, command lists, report scheduling
''' and automatic mirroring, each opened from its menu item of frmPrincipal behind the licence check,
''' against the SQL Server stand-in. Logged in as admin (organisation 1, client 1 "Transportadora Exemplo":
''' vehicles 1 to 4). The map pages are answered as the page would: each script the screen runs on the
''' WebView2 stand-in gets the message the page posts back; the legacy WebBrowser pages (Tempo Limite, Rota de
''' Deslocamento, run by the stand-in engine of stubs/MonoWebKit) answer their functions from Pagina.Respostas.
''' </summary>
Public Class Cadastros2Tests

    ' ---------------------------------------------------------------------------------------------
    ' Helpers
    ' ---------------------------------------------------------------------------------------------

    Private Const COORDENADA As String = "Coordenada|(-23.5505, -46.6333)"

    ''' <summary>
    ''' Clears Mensagens and empties Respostas after the main form opens. Each test's
    ''' Assert.Contains then sees only the messages it caused, and a dialog answer queued but never
    ''' taken by an earlier test cannot answer a dialog here.
    ''' </summary>
    Private Shared Sub Inicia()
        Programa.AbrePrincipal()
        Programa.Mensagens.Clear()
        Programa.Respostas.Clear()
    End Sub

    ''' <summary>
    ''' Stands for the map page: each script the screen runs that asks the page for something gets the
    ''' message the page posts back (window.chrome.webview.postMessage).
    ''' </summary>
    Private Shared Function Pagina(wv As Microsoft.Web.WebView2.WinForms.WebView2, respostas As Dictionary(Of String, String)) As Timer
        ' Counts the scripts already examined. The Tick lambda captures it, so the count carries
        ' over from tick to tick. Each script is therefore answered once, on the first tick after
        ' the screen runs it.
        Dim intVistos As Integer = 0
        ' A WinForms Timer, because only that Timer has a Tick event. Its ticks run on the UI
        ' thread, so replies are posted only while that thread is processing messages.
        Dim tmr As New Timer With {.Interval = 30}
        AddHandler tmr.Tick, Sub()
                                 Dim lst As List(Of String)
                                 ' The new scripts and the count are both read inside one lock. A
                                 ' script added between the two reads can then neither be skipped
                                 ' nor answered twice.
                                 SyncLock wv.ExecutedScripts
                                     lst = wv.ExecutedScripts.Skip(intVistos).ToList
                                     intVistos = wv.ExecutedScripts.Count
                                 End SyncLock
                                 ' Matching is by the whole script text, including the trailing
                                 ' semicolon. A script that is absent from the dictionary gets no
                                 ' reply.
                                 For Each strScript In lst
                                     ' If the screen runs the same script several times, each run
                                     ' gets its own copy of the reply.
                                     If respostas.ContainsKey(strScript) Then wv.SimulateWebMessage(respostas(strScript))
                                 Next
                             End Sub
        ' The caller receives the running timer and stops it when the page no longer needs to
        ' answer. Otherwise a later screen that runs the same script would also get the reply.
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>
    ''' The legacy map page (Mono's WebBrowser run by the stand-in engine of stubs/MonoWebKit) of a screen.
    ''' Without MONO_BROWSER_ENGINE=webkit Mono's WebBrowser never completes a page and the screen waits for it.
    ''' </summary>
    Private Shared Function PaginaLegada(wb As WebBrowser) As Mono.WebKit.Pagina
        ' DoControle gives Nothing when no page is attached to the browser, and the assertion
        ' turns that into a readable failure instead of a NullReferenceException further on.
        Dim pag = Mono.WebKit.Pagina.DoControle(wb)
        Assert.True(pag IsNot Nothing, "MONO_BROWSER_ENGINE=webkit não está definido: o mapa legado não carrega")
        Return pag
    End Function

    ''' <summary>Waits for the list (grdRegistro) to finish loading.</summary>
    Private Shared Sub EsperaLista(frm As frmMatrizCadastro)
        ' Without this first pause, the check below could run before the background load has even
        ' started. The progress bar would still be hidden and the worker idle, so the wait would
        ' pass at once on an empty list.
        Programa.Espera(200)
        ' The list counts as loaded only when both the progress bar is hidden and bgwGrid is no
        ' longer busy. Either one alone can be true while the rows are still on their way.
        Assert.True(Ate(Function() Not frm.pgpProgresso.Visible AndAlso Not frm.bgwGrid.IsBusy), "a lista não carregou")
        ' A short pause after the worker reports done, before the test reads grdRegistro.
        Programa.Espera(100)
    End Sub

    ''' <summary>
    ''' Returns the displayed values of one column in row-handle order 0 to RowCount-1, read
    ''' straight from the view. Convert.ToString turns a Nothing or DBNull cell into "", so empty
    ''' cells still hold a place in the list.
    ''' </summary>
    Private Shared Function ValoresColuna(view As DevExpress.XtraGrid.Views.Grid.GridView, strCampo As String) As List(Of String)
        Dim lst As New List(Of String)
        For i = 0 To view.RowCount - 1
            lst.Add(Convert.ToString(view.GetRowCellValue(i, strCampo)))
        Next
        Return lst
    End Function

    ''' <summary>Presses the button of an in-cell button editor, as a click on it in the grid does.</summary>
    Private Shared Sub PressionaBotao(item As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
        ' RaiseButtonClick is not public, so it is found by reflection. If the name is not found,
        ' GetMethod returns Nothing and the Invoke below throws.
        Dim metodo = GetType(DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).GetMethod("RaiseButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Passes the editor's first button, or Nothing when the editor has none, so a handler that
        ' looks at e.Button sees the same button a click would give.
        metodo.Invoke(item, New Object() {item, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(If(item.Buttons.Count > 0, item.Buttons(0), Nothing))})
    End Sub

    ''' <summary>Focuses the list row whose field has the value and presses its Editar button.</summary>
    Private Shared Sub Edita(frm As frmMatrizCadastro, strCampo As String, strValor As String)
        ' Linha gives -1 when no row has the value, as the later checks against -1 rely on, hence
        ' the assertion before the row is focused.
        Dim i = Linha(frm.grdRegistro, strCampo, strValor)
        Assert.True(i >= 0, "linha '" & strValor & "' não está na lista")
        ' The Editar handler acts on the focused row, so the row must be focused before the button
        ' is pressed.
        frm.grdRegistro.FocusedRowHandle = i
        PressionaBotao(frm.btnEditar)
        Programa.Espera(300)
    End Sub

    ''' <summary>Focuses the list row whose field has the value and presses its Excluir button, answering Yes.</summary>
    Private Shared Sub Exclui(frm As frmMatrizCadastro, strCampo As String, strValor As String)
        Dim i = Linha(frm.grdRegistro, strCampo, strValor)
        Assert.True(i >= 0, "linha '" & strValor & "' não está na lista")
        frm.grdRegistro.FocusedRowHandle = i
        ' Yes is queued before the click, because the confirmation is asked while the click is
        ' still being handled.
        Programa.Respostas.Enqueue(DialogResult.Yes)
        PressionaBotao(frm.btnExcluir)
        Programa.Espera(300)
    End Sub

    ''' <summary>Clicks an export button and answers the save dialog with the file name.</summary>
    Private Shared Sub Exporta(frm As frmMatrizCadastro, botao As Object, strArquivo As String)
        ' Removes any file from an earlier run, so a later read of the file sees only what this
        ' export wrote.
        If File.Exists(strArquivo) Then File.Delete(strArquivo)
        ' No is queued before the click, so a question the export raises from Respostas gets No as
        ' its answer.
        Programa.Respostas.Enqueue(DialogResult.No)
        ' PerformClick below does not return while the save dialog is modal, so this timer is what
        ' fills in the dialog. It keeps looking every 100 ms until a visible form named DialogForm
        ' appears.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "DialogForm")
                                 If dlg Is Nothing Then Return
                                 ' Stopped first, so the file name is written and the button
                                 ' clicked only once, even if the dialog is still open on the next
                                 ' tick.
                                 tmr.Stop()
                                 Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                                 ' The file name box and the save button are private fields of
                                 ' FileDialog, read by reflection. If either name is missing,
                                 ' GetField gives Nothing and the tick throws.
                                 CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(frm.sfdArquivo), ComboBox).Text = strArquivo
                                 CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(frm.sfdArquivo), Button).PerformClick()
                             End Sub
        tmr.Start()
        ' Returns only after the dialog has closed and the click handler has finished writing the
        ' file.
        botao.PerformClick()
        ' Stops the timer if the dialog never appeared, so it cannot fill in a dialog opened later
        ' in the test.
        tmr.Stop() : tmr.Dispose()
        Programa.Espera(200)
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Fences
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub CercaAlvoCadastraEditaEExcluiComOPontoDoMapa()
        ' Rows left by earlier runs under the same name prefix are deleted first. Linha returns
        ' the first matching row, so a leftover row would otherwise be checked instead of the one
        ' just saved.
        Inicia()
        Programa.Consulta("DELETE FROM tbCercaAlvo WHERE Descricao LIKE 'Alvo Teste%'")
        AbreMenu(Of frmCercaAlvo)("Cad_Cerca_Alvo",
            Sub(frm)
                ' The screen asks the map for the target point with RetornaLatLongAlvo() and
                ' receives COORDENADA. That is where the Latitude of -23.5505 checked below comes
                ' from.
                Dim pag = Pagina(frm.wvMapa, New Dictionary(Of String, String) From {{"RetornaLatLongAlvo();", COORDENADA}})
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                ' A new record loads CercaAlvo.html into the WebView2 control. The Source check
                ' confirms the page the answers are meant for.
                Assert.Contains("CercaAlvo.html", frm.wvMapa.CoreWebView2.Source)
                frm.cmbCliente.EditValue = 1L
                frm.txtDescricao.Text = "Alvo Teste Base"
                frm.chkEntrar.Checked = True
                frm.speRaio.Value = 750
                ' The save is what runs RetornaLatLongAlvo();, so the page timer must still be
                ' running at this point.
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Cerca Alvo|Registro cadastrado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Dim i = Linha(frm.grdRegistro, "Descrição", "Alvo Teste Base")
                Assert.True(i >= 0)
                ' The radius of 750 typed in speRaio is shown unchanged in the Raio column.
                Assert.Equal("750", frm.grdRegistro.GetRowCellValue(i, "Raio").ToString)
                Assert.Equal("Transportadora Exemplo", frm.grdRegistro.GetRowCellValue(i, "Cliente").ToString)
                ' The third argument compares to 4 decimal places. A stored -23.55050001 still
                ' passes, while -23.5506 fails.
                Assert.Equal(-23.5505, CDbl(frm.grdRegistro.GetRowCellValue(i, "Latitude")), 4)

                Edita(frm, "Descrição", "Alvo Teste Base")
                Assert.Equal("Alvo Teste Base", frm.txtDescricao.Text)
                Assert.True(frm.chkEntrar.Checked)
                ' The map reports the radius the fence already has; a radius typed next still goes to the map
                frm.wvMapa.SimulateWebMessage("Raio|" & frm.speRaio.Value.ToString)
                ' Gives the Raio message time to be handled before the new radius is typed, so the
                ' change below comes after the map's report and is not overwritten by it.
                Programa.Espera(100)
                frm.speRaio.Value = 800
                ' Only the start and end of the script are matched, because the coordinates passed
                ' before the radius are not fixed here. ToArray takes a copy, so the list is not
                ' enumerated while scripts are still being added.
                Assert.True(Ate(Function() frm.wvMapa.ExecutedScripts.ToArray.Any(Function(s) s.StartsWith("CarregaEndereco(") AndAlso s.EndsWith(", 800);"))), "o novo raio não foi ao mapa")
                frm.txtDescricao.Text = "Alvo Teste Base 2"
                ' Ticking Ao Sair on an existing fence must show up as "Sim" in that column after
                ' the update.
                frm.chkSair.Checked = True
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Cerca Alvo|Registro atualizado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                i = Linha(frm.grdRegistro, "Descrição", "Alvo Teste Base 2")
                Assert.True(i >= 0)
                Assert.Equal("Sim", frm.grdRegistro.GetRowCellValue(i, "Ao Sair").ToString)

                ' Exclui answers Yes to the confirmation. The -1 check after the reload shows the
                ' row has gone from the list, not merely that the message appeared.
                Exclui(frm, "Descrição", "Alvo Teste Base 2")
                Assert.Contains("Excluir Cerca Alvo|Registro excluído com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Assert.Equal(-1, Linha(frm.grdRegistro, "Descrição", "Alvo Teste Base 2"))
                ' Stops answering the map before the form closes.
                pag.Stop()
            End Sub)
    End Sub


    ''' <summary>
    ''' Saves a street fence whose address comes from the map page. The grid shows the address parts
    ''' and only the Cidade flag that was ticked.
    ''' </summary>
    <Fact>
    Public Sub CercaLogradouroGravaOEnderecoDoMapa()
        Inicia()
        Programa.Consulta("DELETE FROM tbCercaLogradouro WHERE Descricao LIKE 'Logradouro Teste%'")
        AbreMenu(Of frmCercaLogradouro)("Cad_Cerca_Logradouro",
            Sub(frm)
                ' The page returns the four address parts separated by ';'. The Logradouro column
                ' shows them joined by ", ", so "Praça da Sé;Sé;São Paulo;SP" becomes "Praça da
                ' Sé, Sé, São Paulo, SP".
                Dim pag = Pagina(frm.wvMapa, New Dictionary(Of String, String) From {{"RetornaEndereco();", "Endereco|Praça da Sé;Sé;São Paulo;SP"}})
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.txtDescricao.Text = "Logradouro Teste Sé"
                frm.chkSair.Checked = True
                ' Only chkCidade is ticked among the area flags, which is why Cidade reads "Sim"
                ' and UF reads "Não" below.
                frm.chkCidade.Checked = True
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                ' Stopped right after the save, the only step that asks for the address. The
                ' checks that follow need no further replies.
                pag.Stop()
                Assert.Contains("Salvar Cerca Logradouro|Registro cadastrado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Dim i = Linha(frm.grdRegistro, "Descrição", "Logradouro Teste Sé")
                Assert.True(i >= 0)
                Assert.Equal("Praça da Sé, Sé, São Paulo, SP", frm.grdRegistro.GetRowCellValue(i, "Logradouro").ToString)
                Assert.Equal("Sim", frm.grdRegistro.GetRowCellValue(i, "Cidade").ToString)
                Assert.Equal("Não", frm.grdRegistro.GetRowCellValue(i, "UF").ToString)
                Exclui(frm, "Descrição", "Logradouro Teste Sé")
                Assert.Contains("Excluir Cerca Logradouro|Registro excluído com sucesso.", Programa.Mensagens)
            End Sub)
    End Sub

    ''' <summary>
    ''' Saves a polygon fence from three map points. Editing draws the same points back on the map,
    ''' and the copy screen makes a second fence with the same point count.
    ''' </summary>
    <Fact>
    Public Sub CercaPoligonalGravaOsPontosECopia()
        Inicia()
        ' The leading wildcard also removes earlier "Cópia de …" rows made by this test.
        Programa.Consulta("DELETE FROM tbCercaPoligono WHERE Descricao LIKE '%Poligono Teste%'")
        AbreMenu(Of frmCercaPoligonal)("Cad_Cerca_Poligonal",
            Sub(frm)
                ' Each point is wrapped in parentheses, followed by '#', and the string ends with
                ' a trailing '#'. Three points give the "3" in the Pontos column.
                Dim pag = Pagina(frm.wvMapa, New Dictionary(Of String, String) From {
                    {"RetornaPontosPoligono();", "Pontos|(-23.55, -46.63)#(-23.56, -46.64)#(-23.54, -46.65)#"}})
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.txtDescricao.Text = "Poligono Teste Centro"
                frm.chkVelocidade.Checked = True
                frm.speVelLimite.Value = 60
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Cerca Poligonal|Registro cadastrado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Dim i = Linha(frm.grdRegistro, "Descrição", "Poligono Teste Centro")
                Assert.True(i >= 0)
                Assert.Equal("3", frm.grdRegistro.GetRowCellValue(i, "Pontos").ToString)

                ' Editing draws the stored polygon back on the map, then "Copiar Cadastro" copies it
                Edita(frm, "Descrição", "Poligono Teste Centro")
                ' Editing passes the stored point string back to CarregaPoligono exactly as it was
                ' saved, trailing '#' included.
                Assert.True(Ate(Function() frm.wvMapa.ExecutedScripts.Contains("CarregaPoligono('(-23.55, -46.63)#(-23.56, -46.64)#(-23.54, -46.65)#');")))
                ' speVelLimite.Value is Decimal, hence 60D. The limit of 60 saved with
                ' chkVelocidade comes back on edit.
                Assert.Equal(60D, frm.speVelLimite.Value)
                ' The first action opens frmCopiaAlerta_Cerca. The second works on that form once
                ' it is open.
                AoAbrir(Of frmCopiaAlerta_Cerca)(Sub() frm.cmdCopiarCadastro.PerformClick(),
                    Sub(frmCopia)
                        ' The suggested name is "Cópia de " followed by the original description.
                        Assert.Equal("Cópia de Poligono Teste Centro", frmCopia.txtNovaDescricao.Text)
                        frmCopia.cmdCopiarCadastro.PerformClick()
                        Programa.Espera(300)
                    End Sub)
                Assert.Contains("Copiar Cerca Eletrônica|A cópia foi realizada com sucesso!", Programa.Mensagens)
                EsperaLista(frm)
                i = Linha(frm.grdRegistro, "Descrição", "Cópia de Poligono Teste Centro")
                Assert.True(i >= 0)
                ' The copy has the same 3 points as the original.
                Assert.Equal("3", frm.grdRegistro.GetRowCellValue(i, "Pontos").ToString)
                pag.Stop()
            End Sub)
    End Sub

    ''' <summary>
    ''' Tempo Limite and Rota de Deslocamento list and delete the rows the stored procedures their save
    ''' calls have written.
    ''' </summary>
    <Fact>
    Public Sub CercasDeMapaLegadoListamEExcluem()
        ' Tempo Limite and Rota rows are written straight through the stored procedures, then
        ' listed and deleted through their screens. The later tests cover saving them from the map
        ' page.
        Inicia()
        Programa.Consulta("DELETE FROM tbCercaTempoLimite WHERE Descricao LIKE 'TL Teste%'")
        Programa.Consulta("DELETE FROM tbCercaRota WHERE Descricao LIKE 'Rota Teste%'")
        ' 5400 and 1800 are passed in seconds, shown below as "01:30" (5400 / 60 = 90 minutes) and
        ' "00:30" (1800 / 60 = 30). The dates are written day first.
        Programa.Consulta("EXEC Ins_Dalredex_Cadastro_Cerca_TempoLimite 0, 1, 'TL Teste Doca', '', '01/01/1900 00:00:00', '31/12/9999 00:00:00', 5400, 1800, 500, 1, 0, 1, " & idUsuario & ", -23.55, -46.63")
        ' Called with positional parameters @p0 to @p11. The last two values are the route's start
        ' and end points, each written as "lat, lng".
        Programa.Consulta("EXEC Ins_Dalredex_Cadastro_Cerca_Deslocamento @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11",
                          idOrganizacao, 1L, "Rota Teste SP-Campinas", "01/01/1900 00:00:00", "31/12/9999 00:00:00", "", 100D, 1, 1, idUsuario, "-23.55, -46.63", "-22.90, -47.06")
        AbreMenu(Of frmCercaTempoLimite)("Cad_Cerca_Tempo_Limite",
            Sub(frm)
                EsperaLista(frm)
                Dim i = Linha(frm.grdRegistro, "Descrição", "TL Teste Doca")
                Assert.True(i >= 0)
                ' Shows the 5400 seconds passed to the procedure as hours and minutes: 90 minutes
                ' is "01:30".
                Assert.Equal("01:30", frm.grdRegistro.GetRowCellValue(i, "Hora Chegada").ToString)
                Assert.Equal("00:30", frm.grdRegistro.GetRowCellValue(i, "Tempo Permanência").ToString)
                Exclui(frm, "Descrição", "TL Teste Doca")
                Assert.Contains("Excluir Cerca Tempo Limite|Registro excluído com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Assert.Equal(-1, Linha(frm.grdRegistro, "Descrição", "TL Teste Doca"))
            End Sub)
        AbreMenu(Of frmCercaRotaDeslocamento)("Cad_Cerca_Rota_Deslocamento",
            Sub(frm)
                EsperaLista(frm)
                Dim i = Linha(frm.grdRegistro, "Descrição", "Rota Teste SP-Campinas")
                Assert.True(i >= 0)
                ' The row written by the procedure shows "Ida" in Sentido.
                Assert.Equal("Ida", frm.grdRegistro.GetRowCellValue(i, "Sentido").ToString)
                Exclui(frm, "Descrição", "Rota Teste SP-Campinas")
                Assert.Contains("Excluir Cerca Rota Deslocamento|Registro excluído com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Assert.Equal(-1, Linha(frm.grdRegistro, "Descrição", "Rota Teste SP-Campinas"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Saves a Tempo Limite fence on the legacy map page. The point comes from RetornaLatLongAlvo,
    ''' and the arrival and stay times entered are shown as HH:mm.
    ''' </summary>
    <Fact>
    Public Sub CercaTempoLimiteCadastraComOPontoDoMapa()
        Inicia()
        Programa.Consulta("DELETE FROM tbCercaTempoLimite WHERE Descricao LIKE 'TL Teste%'")
        AbreMenu(Of frmCercaTempoLimite)("Cad_Cerca_Tempo_Limite",
            Sub(frm)
                ' On the legacy page, answers are keyed by function name only, without "()". The
                ' same answer serves every call.
                Dim pag = PaginaLegada(frm.wbMapa)
                pag.Respostas("RetornaLatLongAlvo") = "(-23.5505, -46.6333)"
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                ' A new record points the legacy browser at CercaTempoLimite.html.
                Assert.Contains("CercaTempoLimite.html", pag.Url)
                frm.cmbCliente.EditValue = 1L
                frm.txtDescricao.Text = "TL Teste Doca"
                frm.chkEntrar.Checked = True
                ' Keeps the editor's date and sets the time to 08:00, which the list shows as
                ' "08:00". The next line sets 45 minutes, shown as "00:45".
                frm.tedHoraChegada.Time = frm.tedHoraChegada.Time.Date.AddHours(8)
                frm.tedPermanencia.Time = frm.tedPermanencia.Time.Date.AddMinutes(45)
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Cerca Tempo Limite|Registro cadastrado com sucesso.", Programa.Mensagens)
                ' The page records the call as "RetornaLatLongAlvo()". This proves the save asked
                ' the map for the point rather than using a value already held.
                Assert.Contains("RetornaLatLongAlvo()", pag.ExecutedScripts)
                EsperaLista(frm)
                Dim i = Linha(frm.grdRegistro, "Descrição", "TL Teste Doca")
                Assert.True(i >= 0)
                Assert.Equal("Transportadora Exemplo", frm.grdRegistro.GetRowCellValue(i, "Cliente").ToString)
                Assert.Equal("08:00", frm.grdRegistro.GetRowCellValue(i, "Hora Chegada").ToString)
                Assert.Equal("00:45", frm.grdRegistro.GetRowCellValue(i, "Tempo Permanência").ToString)
            End Sub)
        ' Runs after the form has closed and reads the table directly, because the list does not
        ' show Longitude. FakeDelete = 0 ignores rows deleted earlier, and Rows(0) throws if the
        ' save wrote nothing.
        Dim dt = Programa.Consulta("SELECT Latitude, Longitude FROM tbCercaTempoLimite WHERE Descricao = @p0 AND FakeDelete = 0", "TL Teste Doca")
        Assert.Equal(-23.5505, CDbl(dt.Rows(0)("Latitude")), 4)
        Assert.Equal(-46.6333, CDbl(dt.Rows(0)("Longitude")), 4)
    End Sub

    ''' <summary>
    ''' Editing a Tempo Limite fence draws its stored point on the legacy map. The save stores the
    ''' point the map returns next, together with the new name and Ao Sair.
    ''' </summary>
    <Fact>
    Public Sub CercaTempoLimiteEditaEMoveOPonto()
        Inicia()
        Programa.Consulta("DELETE FROM tbCercaTempoLimite WHERE Descricao LIKE 'TL Teste%'")
        ' The same fifteen arguments as the string call above, passed as @p0 to @p14. The last
        ' two, -23.55 and -46.63, are the point that the edit draws back together with the radius
        ' 500.
        Programa.Consulta("EXEC Ins_Dalredex_Cadastro_Cerca_TempoLimite @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14",
                          0, 1L, "TL Teste Patio", "", "01/01/1900 00:00:00", "31/12/9999 00:00:00", 5400, 1800, 500, 1, 0, 1, idUsuario, -23.55, -46.63)
        AbreMenu(Of frmCercaTempoLimite)("Cad_Cerca_Tempo_Limite",
            Sub(frm)
                Dim pag = PaginaLegada(frm.wbMapa)
                EsperaLista(frm)
                Edita(frm, "Descrição", "TL Teste Patio")
                Assert.Equal("TL Teste Patio", frm.txtDescricao.Text)
                ' The stored point is drawn back on the map
                Assert.Contains("CarregaEndereco(""-23.55"",""-46.63"",""500"")", pag.ExecutedScripts)
                ' The user moves the target on the map
                pag.Respostas("RetornaLatLongAlvo") = "(-22.9068, -43.1729)"
                ' The name is changed so the list can tell an update (old name gone) from a second
                ' insert (both names present).
                frm.txtDescricao.Text = "TL Teste Patio 2"
                frm.chkSair.Checked = True
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Cerca Tempo Limite|Registro atualizado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Assert.Equal(-1, Linha(frm.grdRegistro, "Descrição", "TL Teste Patio"))
                Dim i = Linha(frm.grdRegistro, "Descrição", "TL Teste Patio 2")
                Assert.True(i >= 0)
                Assert.Equal("Sim", frm.grdRegistro.GetRowCellValue(i, "Ao Sair").ToString)
                ' The arrival time is not touched, so it stays at the "01:30" that came from the
                ' 5400 inserted above.
                Assert.Equal("01:30", frm.grdRegistro.GetRowCellValue(i, "Hora Chegada").ToString)
            End Sub)
        ' The stored point is the new map answer (-22.9068, -43.1729), not the point inserted with
        ' the row.
        Dim dt = Programa.Consulta("SELECT Latitude, Longitude FROM tbCercaTempoLimite WHERE Descricao = @p0 AND FakeDelete = 0", "TL Teste Patio 2")
        Assert.Equal(-22.9068, CDbl(dt.Rows(0)("Latitude")), 4)
        Assert.Equal(-43.1729, CDbl(dt.Rows(0)("Longitude")), 4)
    End Sub

    ''' <summary>
    ''' Saves a Rota de Deslocamento from the legacy map page. RecuperaLatLong supplies the start
    ''' and end points and RecuperaWayPoint one waypoint, and the table keeps them as ordered points
    ''' with their type.
    ''' </summary>
    <Fact>
    Public Sub CercaRotaDeslocamentoCadastraComARotaDoMapa()
        Inicia()
        Programa.Consulta("DELETE FROM tbCercaRota WHERE Descricao LIKE 'Rota Teste%'")
        AbreMenu(Of frmCercaRotaDeslocamento)("Cad_Cerca_Rota_Deslocamento",
            Sub(frm)
                Dim pag = PaginaLegada(frm.wbMapa)
                ' Start and end points are separated by '|'. The table check at the end expects
                ' them as the first two points, typed "Rota", with the parentheses removed.
                pag.Respostas("RecuperaLatLong") = "(-23.55, -46.63)|(-22.90, -47.06)"
                pag.Respostas("RecuperaWayPoint") = "(-23.20, -46.88)"
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                Assert.Contains("RotaDeslocamento.html", pag.Url)
                frm.cmbCliente.EditValue = 1L
                frm.txtDescricao.Text = "Rota Teste Campinas"
                ' Sentido 2 is shown as "Volta" in the list.
                frm.cmbSentidoRota.EditValue = 2L
                frm.speRaio.Value = 250
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Cerca Rota Deslocamento|Registro cadastrado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Dim i = Linha(frm.grdRegistro, "Descrição", "Rota Teste Campinas")
                Assert.True(i >= 0)
                Assert.Equal("Volta", frm.grdRegistro.GetRowCellValue(i, "Sentido").ToString)
                Assert.Equal("250", frm.grdRegistro.GetRowCellValue(i, "Raio").ToString)
                Assert.Equal("Transportadora Exemplo", frm.grdRegistro.GetRowCellValue(i, "Cliente").ToString)
            End Sub)
        ' Ordered by Ordem, so the expected array below also checks the order of the points: both
        ' route points first, then the waypoint.
        Dim dt = Programa.Consulta("SELECT p.Tipo, p.Ponto FROM tbCercaRotaPonto p JOIN tbCercaRota r ON r.idCercaRota = p.idCercaRota WHERE r.Descricao = @p0 AND r.FakeDelete = 0 ORDER BY p.Ordem", "Rota Teste Campinas")
        Assert.Equal({"Rota|-23.55, -46.63", "Rota|-22.90, -47.06", "WayPoint|-23.20, -46.88"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("Tipo") & "|" & r("Ponto")).ToArray)
    End Sub

    ''' <summary>
    ''' Editing a route and drawing it again replaces its points with the ones the map returns. The
    ''' radius changes and the direction stays as it was.
    ''' </summary>
    <Fact>
    Public Sub CercaRotaDeslocamentoEditaERefazARota()
        Inicia()
        Programa.Consulta("DELETE FROM tbCercaRota WHERE Descricao LIKE 'Rota Teste%'")
        ' The last argument is empty, so the route starts with only its first point. Only the two
        ' points returned by the map on the edit are expected afterwards.
        Programa.Consulta("EXEC Ins_Dalredex_Cadastro_Cerca_Deslocamento @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11",
                          idOrganizacao, 1L, "Rota Teste Santos", "01/01/1900 00:00:00", "31/12/9999 00:00:00", "", 100D, 1, 1, idUsuario, "-23.55, -46.63", "")
        AbreMenu(Of frmCercaRotaDeslocamento)("Cad_Cerca_Rota_Deslocamento",
            Sub(frm)
                Dim pag = PaginaLegada(frm.wbMapa)
                EsperaLista(frm)
                Edita(frm, "Descrição", "Rota Teste Santos")
                Assert.Equal("Rota Teste Santos", frm.txtDescricao.Text)
                ' The user draws the route again on the map
                pag.Respostas("RecuperaLatLong") = "(-23.55, -46.63)|(-23.96, -46.33)"
                ' An empty waypoint answer adds no WayPoint row, so exactly the two route points
                ' are left.
                pag.Respostas("RecuperaWayPoint") = ""
                frm.txtDescricao.Text = "Rota Teste Santos 2"
                frm.speRaio.Value = 300
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Cerca Rota Deslocamento|Registro atualizado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Assert.Equal(-1, Linha(frm.grdRegistro, "Descrição", "Rota Teste Santos"))
                Dim i = Linha(frm.grdRegistro, "Descrição", "Rota Teste Santos 2")
                Assert.True(i >= 0)
                Assert.Equal("300", frm.grdRegistro.GetRowCellValue(i, "Raio").ToString)
                ' Sentido is not touched on the edit, so it stays "Ida" as inserted.
                Assert.Equal("Ida", frm.grdRegistro.GetRowCellValue(i, "Sentido").ToString)
            End Sub)
        Dim dt = Programa.Consulta("SELECT p.Ponto FROM tbCercaRotaPonto p JOIN tbCercaRota r ON r.idCercaRota = p.idCercaRota WHERE r.Descricao = @p0 AND r.FakeDelete = 0 ORDER BY p.Ordem", "Rota Teste Santos 2")
        ' Only these two points are left for the edited route, in this order.
        Assert.Equal({"-23.55, -46.63", "-23.96, -46.33"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Ponto"))).ToArray)
    End Sub

    ''' <summary>
    ''' The alvo screen refuses to save without a description or a violation type, and refuses a
    ''' timed fence whose end has passed. No row is added in either case.
    ''' </summary>
    <Fact>
    Public Sub CercaSemDescricaoNemViolacaoNaoGrava()
        Inicia()
        ' Counted over the whole table, deleted rows included. An unchanged count at the end shows
        ' that nothing at all was inserted.
        Dim intAntes = CInt(Valor("SELECT COUNT(*) FROM tbCercaAlvo"))
        AbreMenu(Of frmCercaAlvo)("Cad_Cerca_Alvo",
            Sub(frm)
                Dim pag = Pagina(frm.wvMapa, New Dictionary(Of String, String) From {{"RetornaLatLongAlvo();", COORDENADA}})
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                ' Both errors are set by one click: the blank description and no violation type
                ' ticked.
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("O campo DESCRIÇÃO não pode estar em branco!", frm.txtDescricao.ErrorText)
                Assert.Equal("É necessário marcar ao menos um tipo de violação da cerca!", frm.chkSair.ErrorText)
                ' A timed fence whose end is already past
                frm.txtDescricao.Text = "Alvo Teste Vencido"
                frm.chkEntrar.Checked = True
                ' Duration 1 makes the end date matter, so an end set to yesterday fails the date
                ' check.
                frm.cmbDuracao.EditValue = 1L
                frm.dtFim.DateTime = Now.AddDays(-1)
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("O campo DATA DE FIM deve conter uma data superior ao dia atual!", frm.dtFim.ErrorText)
                ' The screen shows the data tab, where the date field with the error is.
                Assert.Equal(frm.tabDadosCadastro, frm.tabCadastro.SelectedTabPage)
                pag.Stop()
            End Sub)
        ' Messages have the form "title|text". No message with the save title means the save never
        ' reached the database.
        Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Salvar Cerca Alvo|"))
        Assert.Equal(intAntes, CInt(Valor("SELECT COUNT(*) FROM tbCercaAlvo")))
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Points of interest
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub PontoInteresseGravaOPontoDoMapaEEdita()
        ' Saves a point of interest from the map point and changes its category on edit. With an
        ' empty coordinate from the map, the screen refuses to save.
        Inicia()
        Programa.Consulta("DELETE FROM tbPontoInteresse WHERE Descricao LIKE 'POI Teste%'")
        AbreMenu(Of frmPontoInteresse)("Cad_POI",
            Sub(frm)
                ' This screen asks the map with RetornaLatLong(); rather than the alvo function
                ' used by the fences.
                Dim pag = Pagina(frm.wvMapa, New Dictionary(Of String, String) From {{"RetornaLatLong();", "Coordenada|(-23.5612, -46.6559)"}})
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.cmbCategoria.EditValue = "Cliente"
                frm.txtDescricao.Text = "POI Teste Paulista"
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Ponto de Interesse|Registro cadastrado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Dim i = Linha(frm.grdRegistro, "Descrição", "POI Teste Paulista")
                Assert.True(i >= 0)
                Assert.Equal("Cliente", frm.grdRegistro.GetRowCellValue(i, "Categoria").ToString)
                Assert.Equal(-23.5612, CDbl(frm.grdRegistro.GetRowCellValue(i, "Latitude")), 4)

                Edita(frm, "Descrição", "POI Teste Paulista")
                ' Editing sends the stored point to the map with both numbers unquoted.
                Assert.True(Ate(Function() frm.wvMapa.ExecutedScripts.Contains("CarregaEndereco(-23.5612, -46.6559);")))
                frm.cmbCategoria.EditValue = "Base"
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Ponto de Interesse|Registro atualizado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                ' Reads the Categoria of the row found by name after the reload, to confirm the
                ' update changed "Cliente" to "Base".
                Assert.Equal("Base", frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "Descrição", "POI Teste Paulista"), "Categoria").ToString)
                Exclui(frm, "Descrição", "POI Teste Paulista")
                Assert.Contains("Excluir Ponto de Interesse|Registro excluído com sucesso.", Programa.Mensagens)
                ' The first page timer is stopped before the second starts. Both answer
                ' RetornaLatLong();, and the full coordinate must not reach the next save.
                pag.Stop()

                ' No point picked on the map: the page answers an empty coordinate.
                Dim pagVazia = Pagina(frm.wvMapa, New Dictionary(Of String, String) From {{"RetornaLatLong();", "Coordenada|"}})
                ' A new record on the same form, with only the description filled in. The page now
                ' answers "Coordenada|" with nothing after the separator.
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.txtDescricao.Text = "POI Teste Sem Ponto"
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                ' The missing point is reported on txtDescricao, with a message about the
                ' ENDEREÇO.
                Assert.Equal("O ENDEREÇO não pode estar em branco!", frm.txtDescricao.ErrorText)
                ' Together with the check above, this shows the empty coordinate was stopped by
                ' validation and not by a failed save.
                Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Erro ao Salvar Ponto de Interesse|"))
                pagVazia.Stop()
            End Sub)
    End Sub

    ''' <summary>
    ''' Exports the point-of-interest list to CSV through the save dialog. The file then holds rows
    ''' already present in the database.
    ''' </summary>
    <Fact>
    Public Sub ExportarListaEscreveAsLinhasDaGrade()
        Inicia()
        ' A fixed file name in the temp folder. Exporta deletes it first, so the reads below
        ' cannot pass on an old export.
        Dim strArquivo = Path.Combine(Path.GetTempPath(), "cadastros2_poi.csv")
        AbreMenu(Of frmPontoInteresse)("Cad_POI",
            Sub(frm)
                EsperaLista(frm)
                Exporta(frm, frm.cmdExportaCSV, strArquivo)
            End Sub)
        Dim strTexto = File.ReadAllText(strArquivo)
        ' Both descriptions come from rows already in the database before the test, since this
        ' test saves nothing.
        Assert.Contains("Base Central São Paulo", strTexto)
        Assert.Contains("Cliente Curitiba", strTexto)
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' PGR
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub PGRCadastraAlertasEIncluiVeiculo()
        ' Saves a PGR, then on edit turns on the stop and GPS-loss alerts and adds a vehicle. A
        ' second PGR saved afterwards must leave the first one's flags as they were.
        Inicia()
        ' Earlier PGRs are marked FakeDelete = 1 rather than deleted. The lists and the final
        ' query then see only the ones created here.
        Programa.Consulta("UPDATE tbGrupo SET FakeDelete = 1 WHERE Nome LIKE 'PGR Teste%'")
        AbreMenu(Of frmPGR)("Cad_PGR_Embarcador_Regiao",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.txtNome.Text = "PGR Teste Embarcador"
                frm.txtDescricao.Text = "Rota Sul"
                ' Fence behaviour 1 is read back below as FlagAcaoCerca = 1.
                frm.cmbComportamentoCerca.EditValue = 1L
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar PGR|Registro cadastrado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Assert.True(Linha(frm.grdRegistro, "Nome", "PGR Teste Embarcador") >= 0)

                ' Edit: stop alert of 1h30 and a vehicle from frmItemPGR
                Edita(frm, "Nome", "PGR Teste Embarcador")
                Assert.Equal("Rota Sul", frm.txtDescricao.Text)
                frm.tsAlertaParado.IsOn = True
                ' Today plus 90 minutes sets the editor to 01:30, which is stored below as
                ' FlagAlertaParado = 90.
                frm.tedTempoParado.Time = Date.Today.AddMinutes(90)
                frm.tsPerdaGPS.IsOn = True
                AoAbrir(Of frmItemPGR)(Sub() frm.cmdIncluirVeiculo.PerformClick(),
                    Sub(frmItem)
                        Assert.True(Ate(Function() frmItem.grdRegistro.RowCount > 0), "os veículos não carregaram")
                        ' Selects the DEF4G56 row. The Yes queued next answers the question asked
                        ' when the selection is saved.
                        frmItem.grdRegistro.SelectRow(Linha(frmItem.grdRegistro, "Placa", "DEF4G56"))
                        Programa.Respostas.Enqueue(DialogResult.Yes)
                        frmItem.cmdSalvar.PerformClick()
                        Programa.Espera(300)
                    End Sub)
                Assert.Contains("Adicionar Veículos ao PGR|Itens incluídos com sucesso!", Programa.Mensagens)
                ' The vehicle appears in grdViewVeiculoPGR on the edit screen even before the PGR
                ' itself is saved again.
                Assert.True(Ate(Function() Linha(frm.grdViewVeiculoPGR, "Placa", "DEF4G56") >= 0), "o veículo não entrou no PGR")
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar PGR|Registro atualizado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                ' After the update, the Veículos column of the PGR counts the one vehicle added.
                Assert.Equal("1", frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "Nome", "PGR Teste Embarcador"), "Veículos").ToString)

                ' a new PGR saved next leaves the edited PGR's alerts as they are
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.txtNome.Text = "PGR Teste Segundo"
                frm.cmbComportamentoCerca.EditValue = 1L
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar PGR|Registro cadastrado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
            End Sub)
        ' Read after the second PGR has been saved. The values 90, True and 1 show that the second
        ' save did not overwrite the first PGR's alerts.
        Dim dt = Programa.Consulta("SELECT FlagAlertaParado, FlagPerdaGPS, FlagAcaoCerca FROM tbGrupo WHERE Nome = 'PGR Teste Embarcador' AND FakeDelete = 0")
        Assert.Equal(90, CInt(dt.Rows(0)("FlagAlertaParado")))
        Assert.True(CBool(dt.Rows(0)("FlagPerdaGPS")))
        Assert.Equal(1, CInt(dt.Rows(0)("FlagAcaoCerca")))
    End Sub

    <Fact>
    Public Sub PGRSemNomeNaoGrava()
        Inicia()
        ' Counts every tbGrupo row, so the check at the end shows that no row was inserted by the
        ' refused save.
        Dim intAntes = CInt(Valor("SELECT COUNT(*) FROM tbGrupo"))
        AbreMenu(Of frmPGR)("Cad_PGR_Embarcador_Regiao",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("O campo NOME não pode estar em branco!", frm.txtNome.ErrorText)
            End Sub)
        Assert.Equal(intAntes, CInt(Valor("SELECT COUNT(*) FROM tbGrupo")))
    End Sub

    <Fact>
    Public Sub PGRListaOsAlertasDeSensorIncluidos()
        Inicia()
        Programa.Consulta("UPDATE tbGrupo SET FakeDelete = 1 WHERE Nome = 'PGR Sensores'")
        ' The procedure is called without EXEC. SQL Server allows that only when the call is the
        ' first statement of the batch.
        Programa.Consulta("Ins_Dalredex_Cadastro_PGR 1, 'PGR Sensores', '', 1, 1, 0")
        ' One alert without a time limit, one until an end date; their categories picked by name
        Programa.Consulta("INSERT INTO tbAlertaSensor (idOrganizacao, idCliente, idCategoriaSensor, DataInicio, DataFim, Email) " &
                          "SELECT 1, 1, idCategoriaSensor, '1900-01-01', IF(Nome = 'Porta', '9999-12-31', '2099-06-30'), 'pgr@sensores.example' FROM tbCategoriaSensor WHERE Nome IN ('Ignição', 'Porta')")
        ' Collects the ids of the two sensor alerts just inserted. These are the items that
        ' IncluiItensPGR is given to add.
        Dim ids = Programa.Consulta("SELECT idAlertaSensor FROM tbAlertaSensor WHERE Email = 'pgr@sensores.example' AND FakeDelete = 0").Rows.Cast(Of DataRow).Select(Function(r) r(0)).ToArray
        ' The Finally marks the test alerts deleted even when an assertion fails, so the next run
        ' does not find four alerts with this address.
        Try
            AbreMenu(Of frmPGR)("Cad_PGR_Embarcador_Regiao",
                Sub(frm)
                    EsperaLista(frm)
                    Edita(frm, "Nome", "PGR Sensores")
                    ' The sensor tab is selected before its items are added.
                    frm.tabItensPGR.SelectedTabPage = frm.tabSensorPGR
                    ' The button that opens the item picker, the key column, and the ids to pick.
                    IncluiItensPGR(frm.cmdNovoSensor, "idAlertaSensor", ids)
                    Assert.True(Ate(Function() frm.grdViewSensorPGR.RowCount = 2), "os alertas de sensor do PGR não aparecem")
                    ' Sorted before comparing, because the order of the rows in the view is not
                    ' fixed.
                    Assert.Equal({"Ignição", "Porta"}, ValoresColuna(frm.grdViewSensorPGR, "Sensor").OrderBy(Function(s) s).ToArray)
                End Sub)
        Finally
            Programa.Consulta("UPDATE tbAlertaSensor SET FakeDelete = 1 WHERE Email = 'pgr@sensores.example'")
        End Try
    End Sub

    ''' <summary>
    ''' Moving the second message of a PGR above the first and saving writes the new order. The
    ''' check runs on the PGR that was edited, while a second PGR exists beside it.
    ''' </summary>
    <Fact>
    Public Sub PGRGravaAOrdemDasMensagensNoPGREditado()
        Inicia()
        Programa.Consulta("UPDATE tbGrupo SET FakeDelete = 1 WHERE Nome LIKE 'PGR Ordem%'")
        ' "PGR Ordem A" is created only so that the list holds a PGR other than the one edited.
        ' Only Z receives message items.
        Programa.Consulta("Ins_Dalredex_Cadastro_PGR 1, 'PGR Ordem A', '', 1, 1, 0")
        Programa.Consulta("Ins_Dalredex_Cadastro_PGR 1, 'PGR Ordem Z', '', 1, 1, 0")
        Dim idGrupo = CLng(Valor("SELECT idGrupo FROM tbGrupo WHERE Nome = 'PGR Ordem Z' AND FakeDelete = 0"))
        ' The two messages of Z, with ids 1 and 2, enter in that order, so they start as order 1,
        ' 2.
        Programa.Consulta("Ins_Dalredex_Cadastro_ItemPGR @p0, 1, 'Mensagem', 'tbGrupoFormulario', 1", idGrupo)
        Programa.Consulta("Ins_Dalredex_Cadastro_ItemPGR @p0, 2, 'Mensagem', 'tbGrupoFormulario', 1", idGrupo)
        AbreMenu(Of frmPGR)("Cad_PGR_Embarcador_Regiao",
            Sub(frm)
                EsperaLista(frm)
                Edita(frm, "Nome", "PGR Ordem Z")
                Assert.True(Ate(Function() frm.grdViewMensagemPGR.RowCount = 2), "as mensagens não carregaram")
                frm.tabItensPGR.SelectedTabPage = frm.tabMensagemPGR
                ' Focuses the second message (handle 1) and moves it up. The stored order should
                ' become 2, 1, as checked at the end.
                frm.grdViewMensagemPGR.FocusedRowHandle = 1
                frm.cmdMoverAcima.PerformClick()
                ' "Registro atualizado", then the question about the new order, asked while the list reloads
                Programa.Respostas.Enqueue(DialogResult.OK)
                Programa.Respostas.Enqueue(DialogResult.Yes)
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Ordem das Mensagens|Ordem das mensagens alterada com sucesso!", Programa.Mensagens)
            End Sub)
        Dim dt = Programa.Consulta("SELECT idFormulario FROM tbGrupoFormulario WHERE idGrupo = @p0 AND FakeDelete = 0 ORDER BY Ordem", idGrupo)
        ' Ordered by Ordem, the two ids read {2, 1}: the move was saved on the edited PGR.
        Assert.Equal({2L, 1L}, dt.Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))).ToArray)
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Command lists
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub ListaComandosGravaOsItensDoVeiculo()
        ' Saves a command list with two output items of vehicle 1 and checks their actions by
        ' Indice. A second list checks that an item added after a removal gets an Indice of its
        ' own.
        Inicia()
        ' Earlier test lists are marked deleted, so the name lookups here and in the queries find
        ' only the lists saved now.
        Programa.Consulta("UPDATE tbListaComando SET FakeDelete = 1 WHERE Nome LIKE 'Lista Teste%'")
        AbreMenu(Of frmCadListaComandos)("Cad_Lista_Comandos",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.txtNome.Text = "Lista Teste Bloqueio"
                frm.txtDescricao.Text = "Bloqueia e liga a sirene"
                frm.cmbCliente.EditValue = 1L
                ' Waits after choosing the client so that vehicle 1 can be chosen from that
                ' client's list.
                Programa.Espera(200)
                frm.cmbVeiculo.EditValue = 1L
                ' The outputs load only after a vehicle is chosen, so the test waits for cmbSaida
                ' to have a DataSource before picking one.
                Assert.True(Ate(Function() frm.cmbSaida.Properties.DataSource IsNot Nothing), "as saídas não carregaram")
                frm.cmbFormaEnvio.EditValue = 3L
                frm.cmbSaida.EditValue = 5L
                Programa.Espera(200)
                ' Output 5 labels the toggle "Bloquear". That same word is stored as the first
                ' item's Acao.
                Assert.Equal("Bloquear", frm.cmdLigar.Text)
                frm.cmdLigar.Checked = True
                frm.cmdAdicionar.PerformClick()
                frm.cmbSaida.EditValue = 46L
                Programa.Espera(200)
                frm.cmdLigar.Checked = True
                frm.cmdAdicionar.PerformClick()
                Programa.Espera(200)
                ' Two items are in the command grid before the save. The query below expects the
                ' same two.
                Assert.Equal(2, frm.grdViewComandos.RowCount)
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Comando|Registro cadastrado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Assert.True(Linha(frm.grdRegistro, "Comando", "Lista Teste Bloqueio") >= 0)
            End Sub)
        ' Ordered by Indice, so the expected actions below also check that the items keep the
        ' order in which they were added.
        Dim dt = Programa.Consulta("SELECT i.Acao, i.Indice FROM tbItemListaComando i JOIN tbListaComando l ON l.idComando = i.idComando WHERE l.Nome = 'Lista Teste Bloqueio' AND l.FakeDelete = 0 ORDER BY i.Indice")
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal("Bloquear", dt.Rows(0)("Acao").ToString)
        Assert.Equal("Ligar", dt.Rows(1)("Acao").ToString)

        ' An item added after a middle one was removed goes after the last, not onto its order
        AbreMenu(Of frmCadListaComandos)("Cad_Lista_Comandos",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.txtNome.Text = "Lista Teste Ordem"
                frm.cmbCliente.EditValue = 1L
                Programa.Espera(200)
                frm.cmbVeiculo.EditValue = 1L
                Assert.True(Ate(Function() frm.cmbSaida.Properties.DataSource IsNot Nothing), "as saídas não carregaram")
                frm.cmbFormaEnvio.EditValue = 3L
                ' Adds one item: choose the output, wait for the screen to react, set the toggle,
                ' and press Adicionar.
                Dim Adiciona = Sub(idSaida As Long, blnLigar As Boolean)
                                   frm.cmbSaida.EditValue = idSaida
                                   Programa.Espera(200)
                                   frm.cmdLigar.Checked = blnLigar
                                   frm.cmdAdicionar.PerformClick()
                                   Programa.Espera(200)
                               End Sub
                Adiciona(5L, True)
                Adiciona(46L, True)
                Adiciona(5L, False)
                ' Removes the middle of the three items added so far. Two items are left, and the
                ' next one added makes three.
                frm.grdViewComandos.FocusedRowHandle = 1
                frm.cmdExcluir.PerformClick()
                Adiciona(46L, False)
                Assert.Equal(3, frm.grdViewComandos.RowCount)
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
            End Sub)
        dt = Programa.Consulta("SELECT i.Indice FROM tbItemListaComando i JOIN tbListaComando l ON l.idComando = i.idComando WHERE l.Nome = 'Lista Teste Ordem' AND l.FakeDelete = 0")
        ' The three stored items must have three different Indice values. The item added last must
        ' not reuse the Indice of an item still in the list.
        Assert.Equal(3, dt.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("Indice"))).Distinct.Count)
    End Sub

    ''' <summary>
    ''' A command list with no name is refused when an item is added. A name already in use is
    ''' refused on save, and only one list keeps that name.
    ''' </summary>
    <Fact>
    Public Sub ListaComandosRecusaSemNomeENomeRepetido()
        Inicia()
        Programa.Consulta("UPDATE tbListaComando SET FakeDelete = 1 WHERE Nome LIKE 'Lista Teste%'")
        ' A list with the name about to be typed is saved first, so the save below collides with
        ' it.
        Programa.Consulta("EXEC Ins_Dalredex_Cadastro_ListaComandos 1, 'Lista Teste Repetida', '', " & idUsuario)
        AbreMenu(Of frmCadListaComandos)("Cad_Lista_Comandos",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                ' Adicionar is enabled by the test so its click reaches the handler on an empty
                ' new record. The handler refuses because the name is blank.
                frm.cmdAdicionar.Enabled = True
                frm.cmdAdicionar.PerformClick()
                Programa.Espera(200)
                ' Only the text after '|' is matched, so the check does not depend on the
                ' message's title.
                Assert.Contains(Programa.Mensagens, Function(m) m.EndsWith("|Digite um nome para o comando."))
                frm.txtNome.Text = "Lista Teste Repetida"
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains(Programa.Mensagens, Function(m) m.EndsWith("|Já existe um comando com esse nome. Favor, trocar o nome do comando."))
            End Sub)
        ' Still exactly one active list with this name, so the refused save added no duplicate.
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM tbListaComando WHERE Nome = 'Lista Teste Repetida' AND FakeDelete = 0")))
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Report scheduling
    ' ---------------------------------------------------------------------------------------------

    Private Shared Sub PreencheAgendamento(frm As frmAgendamentoRelatorio)
        ' Fills in a new schedule up to the vehicle list: report type 5, client 1, vehicle type 0.
        ' It waits for ABC1D23 to appear but leaves the vehicle unselected, so each caller chooses
        ' whether to select it.
        frm.cmdNovoRegistro.PerformClick()
        Programa.Espera(200)
        frm.cmbTipoRelatorio.EditValue = 5 ' Distância Percorrida
        frm.cmbCliente.EditValue = 1L
        ' Waits after the client is chosen, before the vehicle type is set.
        Programa.Espera(200)
        frm.cmbTipoVeiculo.EditValue = 0L
        Assert.True(Ate(Function() Linha(frm.grdViewVeiculoCadRelatorio, "Placa", "ABC1D23") >= 0), "os veículos não carregaram")
    End Sub

    ''' <summary>
    ''' Schedules the Distância Percorrida report for one vehicle and shows it as pending. Editing
    ''' brings back its vehicle type and vehicle and saves a new end date, and the schedule is then
    ''' deleted.
    ''' </summary>
    <Fact>
    Public Sub AgendamentoRelatorioAgendaOVeiculoEExclui()
        Inicia()
        ' Earlier schedules under this notice address are marked deleted, so the single-element
        ' date check below can hold.
        Programa.Consulta("UPDATE tbAgendamentoRelatorio SET FakeDelete = 1 WHERE EmailAviso = 'agenda@teste.example'")
        AbreMenu(Of frmAgendamentoRelatorio)("Cad_Agendamento_Relatorio",
            Sub(frm)
                EsperaLista(frm)
                PreencheAgendamento(frm)
                frm.grdViewVeiculoCadRelatorio.SelectRow(Linha(frm.grdViewVeiculoCadRelatorio, "Placa", "ABC1D23"))
                frm.txtEmail.Text = "agenda@teste.example"
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                ' This screen saves with the title "Salvar Comando", so that is the title matched.
                Assert.Contains("Salvar Comando|Registro cadastrado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Dim i = Linha(frm.grdRegistro, "Email", "agenda@teste.example")
                Assert.True(i >= 0)
                Assert.Equal("ABC1D23", frm.grdRegistro.GetRowCellValue(i, "Placa").ToString)
                Assert.Equal("Pendente", frm.grdRegistro.GetRowCellValue(i, "Status").ToString)
                Assert.Equal("Distância Percorrida", frm.grdRegistro.GetRowCellValue(i, "Relatório").ToString)
                ' editing it shows its vehicle type and its vehicle ticked, and saves the new end date
                Edita(frm, "Email", "agenda@teste.example")
                Assert.Equal("0", Convert.ToString(frm.cmbTipoVeiculo.EditValue))
                ' Exactly one row is selected on edit, and it is the vehicle that was scheduled.
                Assert.Equal({"ABC1D23"}, frm.grdViewVeiculoCadRelatorio.GetSelectedRows.Select(Function(h) frm.grdViewVeiculoCadRelatorio.GetRowCellValue(h, "Placa").ToString).ToArray)
                frm.dtFim.DateTime = Today.AddDays(2)
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Comando|Registro atualizado com sucesso.", Programa.Mensagens)
                ' One active schedule with exactly today plus 2 days as its DataFim. This shows
                ' the update changed the existing row rather than adding a second one.
                Assert.Equal({Today.AddDays(2)}, Programa.Consulta("SELECT DataFim FROM tbAgendamentoRelatorio WHERE EmailAviso = 'agenda@teste.example' AND FakeDelete = 0").Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0))).ToArray)
                EsperaLista(frm)
                Exclui(frm, "Email", "agenda@teste.example")
                Assert.Contains("Excluir Agendamento|Registro excluído com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Assert.Equal(-1, Linha(frm.grdRegistro, "Email", "agenda@teste.example"))
            End Sub)
    End Sub

    ''' <summary>
    ''' A schedule with its end date before its start and no vehicle selected is refused with both
    ''' messages, and nothing is saved.
    ''' </summary>
    <Fact>
    Public Sub AgendamentoRecusaPeriodoInvertidoESemVeiculo()
        Inicia()
        Dim intAntes = CInt(Valor("SELECT COUNT(*) FROM tbAgendamentoRelatorio"))
        AbreMenu(Of frmAgendamentoRelatorio)("Cad_Agendamento_Relatorio",
            Sub(frm)
                EsperaLista(frm)
                PreencheAgendamento(frm)
                ' The end is set two days before the start, and no vehicle is selected. Both
                ' problems are reported by this one save.
                frm.dtInicio.EditValue = Now
                frm.dtFim.EditValue = Now.AddDays(-2)
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
            End Sub)
        ' The messages are checked after the form closes, since both were already recorded during
        ' the save.
        Assert.Contains(Programa.Mensagens, Function(m) m.EndsWith("|A data final não pode ser menor que a data inicial."))
        Assert.Contains("Erro ao Salvar Agendamento de Relatório|É necessário selecionar pelo menos 1 veículo!", Programa.Mensagens)
        Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Salvar Comando|"))
        Assert.Equal(intAntes, CInt(Valor("SELECT COUNT(*) FROM tbAgendamentoRelatorio")))
    End Sub

    ''' <summary>
    ''' A Posição schedule disables the vehicle type and is stored with vehicle type 0.
    ''' </summary>
    <Fact>
    Public Sub AgendamentoDePosicaoSalvaComTipoDeVeiculoZero()
        Inicia()
        Programa.Consulta("UPDATE tbAgendamentoRelatorio SET FakeDelete = 1 WHERE EmailAviso = 'posicao@teste.example'")
        AbreMenu(Of frmAgendamentoRelatorio)("Cad_Agendamento_Relatorio",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                ' Report type 2 disables cmbTipoVeiculo, so no vehicle type is ever chosen for
                ' this save.
                frm.cmbTipoRelatorio.EditValue = 2 ' Posição
                frm.cmbCliente.EditValue = 1L
                Assert.True(Ate(Function() Linha(frm.grdViewVeiculoCadRelatorio, "Placa", "ABC1D23") >= 0), "os veículos não carregaram")
                Assert.False(frm.cmbTipoVeiculo.Enabled)
                frm.grdViewVeiculoCadRelatorio.SelectRow(Linha(frm.grdViewVeiculoCadRelatorio, "Placa", "ABC1D23"))
                frm.txtEmail.Text = "posicao@teste.example"
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Comando|Registro cadastrado com sucesso.", Programa.Mensagens)
            End Sub)
        ' The row is read and then marked deleted before the assertions, so the cleanup runs even
        ' if a check fails.
        Dim dt = Programa.Consulta("SELECT idRelatorio, idTipoVeiculo FROM tbAgendamentoRelatorio WHERE EmailAviso = 'posicao@teste.example' AND FakeDelete = 0")
        Programa.Consulta("UPDATE tbAgendamentoRelatorio SET FakeDelete = 1 WHERE EmailAviso = 'posicao@teste.example'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(2, CInt(dt.Rows(0)("idRelatorio")))
        ' With the vehicle type disabled, the row is saved with idTipoVeiculo 0.
        Assert.Equal(0L, CLng(dt.Rows(0)("idTipoVeiculo")))
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Automatic mirroring and its acceptance
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub EspelhamentoAutomaticoCadastraEEdita()
        ' Saves an automatic mirroring for GR 2 that allows sending commands. On edit it becomes
        ' temporary and allows control.
        Inicia()
        ' All mirroring rows are marked deleted, so GR 2 appears only once in the list.
        Programa.Consulta("UPDATE tbEspelhamentoAutomatico SET FakeDelete = 1")
        AbreMenu(Of frmEspelhamentoAutomatico)("Cad_Esp_Automatico",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                ' GR 2 is shown as "Associação Beta" in the GR_ASsoc column, which is the key used
                ' to find and edit the row.
                frm.cmbGRAssoc.EditValue = 2L
                frm.cmbEnviaComando.EditValue = 1L
                frm.cmbPermiteControle.EditValue = 0L
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Espelhamento Automático|Registro cadastrado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Dim i = Linha(frm.grdRegistro, "GR_ASsoc", "Associação Beta")
                Assert.True(i >= 0)
                Assert.Equal("Sim", frm.grdRegistro.GetRowCellValue(i, "EnviaComando").ToString)
                ' Duracao was left as it was, and the list shows "Permanente". Setting it to 1 on
                ' the edit gives "Temporário".
                Assert.Equal("Permanente", frm.grdRegistro.GetRowCellValue(i, "Duracao").ToString)

                Edita(frm, "GR_ASsoc", "Associação Beta")
                ' CLng is used because the type of EditValue is not fixed by the editor. The GR
                ' chosen at creation comes back as 2.
                Assert.Equal(2L, CLng(frm.cmbGRAssoc.EditValue))
                Assert.Equal("Sim", frm.cmbEnviaComando.Text)
                frm.cmbDuracao.EditValue = 1L
                frm.cmbPermiteControle.EditValue = 1L
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Espelhamento Automático|Registro atualizado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                i = Linha(frm.grdRegistro, "GR_ASsoc", "Associação Beta")
                Assert.Equal("Sim", frm.grdRegistro.GetRowCellValue(i, "PermiteControle").ToString)
                Assert.Equal("Temporário", frm.grdRegistro.GetRowCellValue(i, "Duracao").ToString)
            End Sub)
    End Sub

    ''' <summary>
    ''' Mirroring without a GR or a command permission is refused, with both errors set at once, and
    ''' no row is added.
    ''' </summary>
    <Fact>
    Public Sub EspelhamentoAutomaticoSemGRNaoGrava()
        Inicia()
        Dim intAntes = CInt(Valor("SELECT COUNT(*) FROM tbEspelhamentoAutomatico"))
        AbreMenu(Of frmEspelhamentoAutomatico)("Cad_Esp_Automatico",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                ' Both combos are cleared after the client is chosen, so any value the client sets
                ' in them is removed before the save.
                frm.cmbGRAssoc.EditValue = Nothing
                frm.cmbEnviaComando.EditValue = Nothing
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("O campo GERENCIADORA DE RISCO/ASSOCIAÇÃO não pode estar em branco!", frm.cmbGRAssoc.ErrorText)
                Assert.Equal("O campo PERMITE ENVIAR COMANDO não pode estar em branco!", frm.cmbEnviaComando.ErrorText)
            End Sub)
        Assert.Equal(intAntes, CInt(Valor("SELECT COUNT(*) FROM tbEspelhamentoAutomatico")))
    End Sub

    ''' <summary>
    ''' Saves an acceptance that does not cover all clients, then adds one client through the item
    ''' form. An empty client is refused there first, and the saved client is shown as Aceito.
    ''' </summary>
    <Fact>
    Public Sub AceiteEspelhamentoAutomaticoCadastraComClientes()
        Inicia()
        ' All acceptances are marked deleted, so exactly one active client item is expected at the
        ' end.
        Programa.Consulta("UPDATE tbAceiteEspelhamentoAutomatico SET FakeDelete = 1")
        AbreMenu(Of frmAceiteEspelhamentoAutomatico)("Cad_Ace_Esp_Automatico",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbGRAssoc.EditValue = 1L
                frm.cmbTodosClientes.EditValue = 0L
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Aceite de Espelhamento Automático|Registro cadastrado com sucesso.", Programa.Mensagens)
                ' Without "all clients" the screen stays on the data tab for the client list
                Assert.Equal(frm.tabDadosCadastro, frm.tabCadastro.SelectedTabPage)
                Assert.True(frm.cmdIncluirCliente.Enabled)
                ' The client form refuses an empty client, then takes one
                AoAbrir(Of frmItemClienteAceiteEspelhamentoAutomatico)(Sub() frm.cmdIncluirCliente.PerformClick(),
                    Sub(frmItem)
                        frmItem.cmbCliente.EditValue = Nothing
                        ' OK and No are queued for the dialogs this form shows, the empty-client
                        ' warning among them.
                        Programa.Respostas.Enqueue(DialogResult.OK)
                        Programa.Respostas.Enqueue(DialogResult.No)
                        frmItem.cmdSalvar.PerformClick()
                        Programa.Espera(300)
                        Assert.Contains("Campo em Branco|O Campo CLIENTE não pode estar em branco!", Programa.Mensagens)
                        ' Client 2 and status 1 are shown as the client's name and as "Aceito" in
                        ' grdViewCliente.
                        frmItem.cmbCliente.EditValue = 2L
                        frmItem.cmbStatus.EditValue = 1L
                        frmItem.cmbGrupo.EditValue = 1L
                        frmItem.cmdSalvar.PerformClick()
                        Programa.Espera(300)
                    End Sub)
                Assert.True(Ate(Function() Linha(frm.grdViewCliente, "Cliente", "Logística Modelo") >= 0), "o cliente não entrou na lista")
                Assert.Equal("Aceito", frm.grdViewCliente.GetRowCellValue(Linha(frm.grdViewCliente, "Cliente", "Logística Modelo"), "Status").ToString)
                EsperaLista(frm)
                Dim i = Linha(frm.grdRegistro, "GR_ASsoc", "GR Alfa")
                Assert.True(i >= 0)
                Assert.Equal("Não", frm.grdRegistro.GetRowCellValue(i, "TodosClientes").ToString)
            End Sub)
        ' Exactly one active client item across active acceptances. The item form saved once,
        ' after its refused attempt.
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM tbItemClienteAceiteEspelhamentoAutomatico i JOIN tbAceiteEspelhamentoAutomatico a ON a.idAceiteEspelhamentoAutomatico = i.idAceiteEspelhamentoAutomatico WHERE a.FakeDelete = 0 AND i.FakeDelete = 0")))
    End Sub

    <Fact>
    Public Sub AceiteEspelhamentoAutomaticoEditadoMantemTodosOsClientes()
        Inicia()
        Programa.Consulta("UPDATE tbAceiteEspelhamentoAutomatico SET FakeDelete = 1")
        ' The row is written directly with FlagTodosClientes = 1. The list then reads "Sim" after
        ' a save with no changes.
        Programa.Consulta("INSERT INTO tbAceiteEspelhamentoAutomatico (idOrganizacao, idGerenciadoraRisco, FlagTodosClientes, idStatus, idGrupo, DataInicio, DataFim, idUsuario) " &
                          "VALUES (1, 1, 1, 1, 1, '1900-01-01', '9999-12-31', 1)")
        AbreMenu(Of frmAceiteEspelhamentoAutomatico)("Cad_Ace_Esp_Automatico",
            Sub(frm)
                EsperaLista(frm)
                Edita(frm, "GR_ASsoc", "GR Alfa")
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Salvar Aceite de Espelhamento Automático|Registro atualizado com sucesso.", Programa.Mensagens)
                EsperaLista(frm)
                Assert.Equal("Sim", frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "GR_ASsoc", "GR Alfa"), "TodosClientes").ToString)
            End Sub)
    End Sub

End Class
