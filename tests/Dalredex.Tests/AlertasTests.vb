Imports System.IO
Imports System.Reflection

''' <summary>
''' Alerts and keypad messages: the open/completed alert and unread message lists (frmListaAlertasMensagens), reached
''' from the main window's counters and the vehicle pop-up menu, and the alert-handling window (frmEventoMensagem)
''' with its actions and side-bar links. Alerts and messages are inserted as the trackers' server writes them
''' (tbEvento, tbMensagemTeclado). The user is admin (client Transportadora Exemplo: vehicles 1 ABC1D23, 2 DEF4G56, 4 JKL0M12)
''' unless a test signs in as the internal user (interno), whose screens show the central's links.
''' </summary>
Public Class AlertasTests

#Region "Helpers"

    ' The forms' BackgroundWorkers report back through the current SynchronizationContext: the message loop's, as in the program.
    ' Alerts a failed run of these tests left open are concluded, so the lists stay short.
    Sub New()
        ' A new context is installed only when the current one is not already a Windows Forms
        ' context, so an instance built on a thread that has one keeps it.
        If Not TypeOf Threading.SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then
            Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        End If
        ' An empty strConexao is taken to mean nothing has signed in yet, so the main window is
        ' opened once to give the sweep below a database. Later instances find it set and skip
        ' this.
        If String.IsNullOrEmpty(Global.Dalredex.Main.strConexao) Then Programa.AbrePrincipal()
        ' The sweep leaves ids 1 to 5 untouched, so the seed alerts checked by id (3 open at the
        ' central, 4 concluded) keep their state. The description filter matches every
        ' Unico("Alerta ...") alert, "Alerta Criado - ..." and the procedure alerts. A test whose
        ' assertion threw before its own cleanup is therefore swept here.
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento > 5 AND Status <> 'Concluído' AND (Descricao LIKE 'Alerta %' OR Descricao = 'Desengate de Carreta')")
    End Sub

    ''' <summary>
    ''' Instance members that are not public, for the forms' private handlers (ExecutaItemSubMenu,
    ''' the click and tick handlers), NavBarItem.OnLinkClicked and FileDialog's inner fields. Shared
    ''' members are not found with these flags.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Shared Function Escalar(strSQL As String, ParamArray valores() As Object) As Object
        If String.IsNullOrEmpty(Global.Dalredex.Main.strConexao) Then Programa.AbrePrincipal()
        Dim dt = Programa.Consulta(strSQL, valores)
        ' Nothing only when the query returns no rows. An aggregate such as MAX over an empty
        ' table still returns one row holding DBNull, and CLng of that throws. That is why the
        ' outbox queries below wrap MAX in COALESCE.
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    ''' <summary>An alert written by the trackers' server; returns its id.</summary>
    Private Shared Function NovoAlerta(idVeiculo As Integer, strDescricao As String, Optional intCentral As Integer = 0) As Long
        If String.IsNullOrEmpty(Global.Dalredex.Main.strConexao) Then Programa.AbrePrincipal()
        ' The alert copies its coordinates and address from the vehicle's tbUltimaPosicao row, so
        ' a vehicle with no last position inserts nothing. @p0, @p1 and @p2 take idVeiculo,
        ' strDescricao and intCentral in that order. A central flag of 1 marks alerts that only
        ' the internal user's screens list.
        Programa.Consulta("INSERT INTO tbEvento (idVeiculo, Descricao, Status, Observacao, Prioridade, FlagCentral, Latitude, Longitude, Endereco, Cidade, UF, DataCriacao) " &
                          "SELECT idVeiculo, @p1, 'Aberto', '', 'NORMAL', @p2, Latitude, Longitude, Endereco, Cidade, UF, NOW() FROM tbUltimaPosicao WHERE idVeiculo = @p0",
                          idVeiculo, strDescricao, intCentral)
        ' The id is read back as the highest idEvento once the insert has run. When the SELECT
        ' above matched no row, this is the id of the latest existing alert.
        Return CLng(Escalar("SELECT MAX(idEvento) FROM tbEvento"))
    End Function

    ''' <summary>A keypad message received from the vehicle's tracker; returns its id.</summary>
    Private Shared Function NovaMensagem(idVeiculo As Integer, strMensagem As String, strConteudo As String) As Long
        If String.IsNullOrEmpty(Global.Dalredex.Main.strConexao) Then Programa.AbrePrincipal()
        ' The equipment id is copied from tbVeiculo, so the message belongs to the vehicle's
        ' current tracker. FlagLida 0 makes it count as unread in the counter and in the unread
        ' lists.
        Programa.Consulta("INSERT INTO tbMensagemTeclado (idVeiculo, idEquipamento, Mensagem, Conteudo, Data, FlagLida) " &
                          "SELECT idVeiculo, idEquipamento, @p1, @p2, NOW(), 0 FROM tbVeiculo WHERE idVeiculo = @p0", idVeiculo, strMensagem, strConteudo)
        ' The id is read back the same way as in NovoAlerta, as the highest idMensagemTeclado
        ' after the insert.
        Return CLng(Escalar("SELECT MAX(idMensagemTeclado) FROM tbMensagemTeclado"))
    End Function

    ''' <summary>A description no other row has, so a test sees only its own alerts.</summary>
    Private Shared Function Unico(strPrefixo As String) As String
        ' Adds the first 6 hex digits of a new GUID, giving for example "Alerta Lista 3f9a0c".
        ' That leaves 16^6, about 16.7 million, suffixes, and the tests match rows by these
        ' descriptions.
        Return strPrefixo & " " & Guid.NewGuid.ToString("N").Substring(0, 6)
    End Function

    ''' <summary>The user the test runs as (admin, or interno for the central's screens); the password is the same word.</summary>
    Private Shared strUsuarioTeste As String = "admin"

    Private Shared Function Principal() As frmPrincipal
        ' The user name and the password are both strUsuarioTeste. Messages raised while the main
        ' window opens are cleared, so later assertions on Programa.Mensagens see only what the
        ' test's own actions produced.
        Dim frm = Programa.AbrePrincipal(strUsuarioTeste, strUsuarioTeste)
        Programa.Mensagens.Clear()
        Return frm
    End Function

    ''' <summary>Runs an item of the vehicle grid's pop-up menu, as mnuPopUpClick does.</summary>
    Private Shared Sub PopUp(Of T As Form)(strItem As String, idVeiculo As Integer, verificar As Action(Of T))
        Dim frm = Principal()
        ' The vehicle's client id is looked up in tbVeiculo and passed as text with the vehicle
        ' id, the arguments mnuPopUpClick hands on. For an unknown vehicle, Convert.ToString turns
        ' the missing value into an empty string.
        Dim metodo = GetType(frmPrincipal).GetMethod("ExecutaItemSubMenu", Flags)
        Programa.AoAbrir(Of T)(Sub() metodo.Invoke(frm, New Object() {strItem, Convert.ToString(Escalar("SELECT idCliente FROM tbVeiculo WHERE idVeiculo = @p0", idVeiculo)), idVeiculo.ToString}), verificar)
    End Sub

    ''' <summary>Clicks the alert (or message) counter of the main window after the counters were read again.</summary>
    Private Shared Sub Contador(blnMensagem As Boolean, verificar As Action(Of frmListaAlertasMensagens))
        Dim frm = Principal()
        ' The counters are read again before the click, so alerts or messages a test inserted just
        ' before are part of what the main window holds when its handler runs.
        AtualizaContadores(frm)
        Dim metodo = GetType(frmPrincipal).GetMethod(If(blnMensagem, "picMensagem_Click", "picAlerta_Click"), Flags)
        ' The handler gets the form itself as sender and EventArgs.Empty, as a click on the
        ' picture would reach it.
        Programa.AoAbrir(Of frmListaAlertasMensagens)(Sub() metodo.Invoke(frm, New Object() {frm, EventArgs.Empty}), verificar)
    End Sub

    ''' <summary>The counters' refresh of the main window (bgwAlerta_Mensagem), waited for.</summary>
    Private Shared Sub AtualizaContadores(frm As frmPrincipal)
        ' Any refresh already running is waited out first, because RunWorkerAsync on a busy
        ' BackgroundWorker throws InvalidOperationException.
        Do While frm.bgwAlerta_Mensagem.IsBusy : Programa.Espera(50) : Loop
        frm.bgwAlerta_Mensagem.RunWorkerAsync()
        ' The pause gives the worker time to start before IsBusy is polled. The final 200 ms leave
        ' room for the completion handler to write the new totals into the labels that QtdeAlertas
        ' and QtdeMensagens parse.
        Programa.Espera(100)
        Do While frm.bgwAlerta_Mensagem.IsBusy : Programa.Espera(50) : Loop
        Programa.Espera(200)
    End Sub

    Private Shared Function QtdeAlertas(frm As frmPrincipal) As Integer
        ' Strips the label's prefix and converts the rest, so "Alertas: 12" gives 12. Any other
        ' label format makes CInt throw.
        Return CInt(frm.lblQtdeAlerta.Text.Replace("Alertas: ", ""))
    End Function

    Private Shared Function QtdeMensagens(frm As frmPrincipal) As Integer
        Return CInt(frm.lblQtdeMensagem.Text.Replace("Mensagens: ", ""))
    End Function

    Private Shared Sub EsperaLista(frm As frmListaAlertasMensagens)
        Dim limite = Now.AddSeconds(20)
        Programa.Espera(100)
        ' Waits until both workers are idle, the progress panel is hidden and the grid is bound,
        ' or until 20 seconds have passed. A timeout does not fail here; Coluna then throws with
        ' the collected messages if the grid never got a DataSource.
        Do While (frm.bgwGrid.IsBusy OrElse frm.bgwCombos.IsBusy OrElse frm.pgpProgresso.Visible OrElse frm.grdAlertasMensagens.DataSource Is Nothing) AndAlso Now < limite
            Programa.Espera(50)
        Loop
        Programa.Espera(150)
        ' Messages are kept as "title|text", so this fails the test when the list reported a load
        ' error, even though the grid may still be bound.
        Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Erro ao Carregar Dados|"))
    End Sub

    ''' <summary>The values of a field in the list's data rows.</summary>
    Private Shared Function Coluna(frm As frmListaAlertasMensagens, strCampo As String) As List(Of String)
        ' Reads the bound DataTable, not the grid's rows, so grouping and collapsed groups do not
        ' hide values. Convert.ToString turns DBNull fields into empty strings.
        Dim dt = CType(frm.grdAlertasMensagens.DataSource, DataTable)
        If dt Is Nothing Then Throw New Exception("A lista não carregou: " & String.Join(" / ", Programa.Mensagens))
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r(strCampo))).ToList
    End Function

    ''' <summary>Double-clicks the list row of the alert/message id, through the form's own DoubleClick handler.</summary>
    Private Shared Sub DuploClique(frm As frmListaAlertasMensagens, idSistema As Long)
        ' The list is grouped; expanding every group gives each data row a cell that can be hit.
        frm.grdRegistro.ExpandAllGroups()
        Programa.Espera(100)
        ' The first DataGridView among the grid control's descendants is the one whose cells are
        ' measured and pointed at.
        Dim dgv = Controles(frm.grdAlertasMensagens).OfType(Of DataGridView).First
        ' The first visible column is used only as a place to click.
        Dim col = dgv.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
        If col Is Nothing Then Throw New Exception("A lista não mostra colunas.")
        Dim dbg As String = ""
        For Each r As DataGridViewRow In dgv.Rows
            ' Each row is scrolled into view first, because GetCellDisplayRectangle returns an
            ' empty rectangle for rows that are not displayed. Rows still not shown are skipped by
            ' the height check.
            dgv.FirstDisplayedScrollingRowIndex = r.Index
            Programa.Espera(20)
            Dim ret = dgv.GetCellDisplayRectangle(col.Index, r.Index, False)
            If ret.Height = 0 Then Continue For
            ' Moves the real cursor 3 px inside the cell's left edge, at half its height. For a
            ' cell at (0, 40) with height 20 the point is (3, 50) in the grid's coordinates, then
            ' turned into screen coordinates.
            Cursor.Position = dgv.PointToScreen(New Point(ret.X + 3, ret.Y + ret.Height \ 2))
            ' The view grdRegistro is asked which row lies under the cursor, which is how the
            ' form's own DoubleClick handler can tell which item was clicked.
            Dim hi = frm.grdRegistro.CalcHitInfo(frm.grdAlertasMensagens.PointToClient(Cursor.Position))
            ' Records each tried row as index, hit type and idSistema. The text goes into the
            ' failure message, to show what the view reported under each row.
            dbg &= " [" & r.Index & ":" & hi.HitTest.ToString & "/" & Convert.ToString(frm.grdRegistro.GetRowCellValue(hi.RowHandle, "idSistema")) & "]"
            ' Only a hit in a data row's cell counts. Group rows have negative handles in
            ' DevExpress grids, so they are excluded even when the cursor lies on them.
            If hi.InRowCell AndAlso hi.RowHandle >= 0 AndAlso Convert.ToString(frm.grdRegistro.GetRowCellValue(hi.RowHandle, "idSistema")) = idSistema.ToString Then
                Dim p = frm.grdAlertasMensagens.PointToClient(Cursor.Position)
                ' Calls the form's private DoubleClick handler with two left clicks at the same
                ' point the cursor was moved to. The cursor position and the event's coordinates
                ' therefore lead to the same row.
                frm.GetType.GetMethod("grdRegistro_DoubleClick", Flags).Invoke(frm,
                    New Object() {frm.grdRegistro, New DevExpress.Utils.DXMouseEventArgs(MouseButtons.Left, 2, p.X, p.Y, 0)})
                Return
            End If
        Next
        ' Reached when no displayed data row carries the id, for example when the list's filters
        ' exclude it.
        Throw New Exception("Linha " & idSistema & " não encontrada na lista." & dbg)
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, yielding each control before its children. DuploClique
    ''' uses it to find the inner DataGridView and Textos to gather every text.
    ''' </summary>
    Private Shared Iterator Function Controles(c As Control) As IEnumerable(Of Control)
        For Each filho As Control In c.Controls
            Yield filho
            For Each neto In Controles(filho)
                Yield neto
            Next
        Next
    End Function

    ''' <summary>Waits until frmEventoMensagem has loaded the item and its grids.</summary>
    Private Shared Sub EsperaEvento(frm As frmEventoMensagem)
        Dim limite = Now.AddSeconds(20)
        Programa.Espera(100)
        ' Waits on all six workers of the handling window and its progress panel, for at most 20
        ' seconds. Unlike EsperaLista it checks no grid and fails nothing on timeout, so a slow
        ' load shows up only in the assertions that follow.
        Do While (frm.bgwDadosEvento.IsBusy OrElse frm.bgwPosicao.IsBusy OrElse frm.bgwVeiculo.IsBusy OrElse frm.bgwSensores.IsBusy OrElse
                  frm.bgwAtuadores.IsBusy OrElse frm.bgwMensagem_Procedimento.IsBusy OrElse frm.pgpProgresso.Visible) AndAlso Now < limite
            Programa.Espera(50)
        Loop
        Programa.Espera(200)
    End Sub

    ''' <summary>
    ''' Opens the vehicle's list strItem (open alerts unless told) from the pop-up menu, double-clicks the alert or message
    ''' and hands over its window.
    ''' </summary>
    Private Shared Sub AbreAlerta(idVeiculo As Integer, idEvento As Long, verificar As Action(Of frmEventoMensagem), Optional strItem As String = "Pop_Con_Alerta_Aberto")
        ' Two nested AoAbrir calls: the list opened from the vehicle menu, then the handling
        ' window opened by the double-click. verificar runs while both are open, after
        ' EsperaEvento has let the item load.
        PopUp(Of frmListaAlertasMensagens)(strItem, idVeiculo,
            Sub(lista)
                EsperaLista(lista)
                Programa.AoAbrir(Of frmEventoMensagem)(Sub() DuploClique(lista, idEvento),
                                                       Sub(frm)
                                                           EsperaEvento(frm)
                                                           verificar(frm)
                                                       End Sub)
            End Sub)
    End Sub

    ''' <summary>As AbreAlerta, signed in as the internal user (the central's operator); admin again afterwards.</summary>
    Private Shared Sub AbreAlertaInterno(idVeiculo As Integer, idEvento As Long, verificar As Action(Of frmEventoMensagem))
        ' strUsuarioTeste is shared and read by Principal, so every sign-in inside AbreAlerta uses
        ' the internal user. Finally puts admin back even when an assertion throws, so the next
        ' test does not run as interno.
        strUsuarioTeste = "interno"
        Try
            AbreAlerta(idVeiculo, idEvento, verificar)
        Finally
            strUsuarioTeste = "admin"
        End Try
    End Sub

    ''' <summary>Clicks a link of the side bar, as the nav bar does.</summary>
    Private Shared Sub Link(frm As frmEventoMensagem, item As DevExpress.XtraNavBar.NavBarItem)
        ' Raises the link's click as the nav bar would, so the handlers attached to the item run.
        ' The link argument is Nothing.
        GetType(DevExpress.XtraNavBar.NavBarItem).GetMethod("OnLinkClicked", Flags).Invoke(item, New Object() {Nothing})
    End Sub

    Private Shared Function Status(idEvento As Long) As String
        ' CStr of Nothing gives Nothing when the alert id does not exist.
        Return CStr(Escalar("SELECT Status FROM tbEvento WHERE idEvento = @p0", idEvento))
    End Function

#End Region

#Region "frmListaAlertasMensagens"

    <Fact>
    Public Sub ContadorDeAlertas_AbreAlertasEmAberto()
        Dim strAlerta = Unico("Alerta Lista")
        ' Vehicle 2 is one of admin's client vehicles, so its open alert appears in admin's list.
        Dim idEvento = NovoAlerta(2, strAlerta)
        Contador(False, Sub(frm)
                            EsperaLista(frm)
                            Assert.Equal("Alertas em Aberto", frm.Text)
                            Assert.Contains(idEvento.ToString, Coluna(frm, "idSistema"))
                            Assert.Contains(strAlerta, Coluna(frm, "Alerta"))
                            Assert.DoesNotContain("4", Coluna(frm, "idSistema"))   ' concluded seed alert
                            Assert.DoesNotContain("3", Coluna(frm, "idSistema"))   ' central alert: internal users only
                        End Sub)
        ' This cleanup does not run when an assertion above throws. In that case the constructor's
        ' sweep of the next instance concludes the alert, since its description starts with
        ' "Alerta ".
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

    <Fact>
    Public Sub ContadorDeMensagens_AbreMensagensNaoLidas()
        Dim strMensagem = Unico("Mensagem Lista")
        ' Message descriptions start with "Mensagem", so the constructor's sweep, which only
        ' touches tbEvento, never covers them. Each message test must therefore mark its own rows
        ' read.
        Dim idMensagem = NovaMensagem(1, strMensagem, "Carga entregue")
        Contador(True, Sub(frm)
                           EsperaLista(frm)
                           Assert.Contains(idMensagem.ToString, Coluna(frm, "idSistema"))
                           Assert.Contains("Carga entregue", Coluna(frm, "Conteúdo"))
                           Assert.DoesNotContain("1", Coluna(frm, "idSistema"))   ' seed message already read
                       End Sub)
        ' Marks the message read, so the unread counter and lists of later tests are back to their
        ' earlier size.
        Programa.Consulta("UPDATE tbMensagemTeclado SET FlagLida = 1 WHERE idMensagemTeclado = @p0", idMensagem)
    End Sub

    <Fact>
    Public Sub MenuDoVeiculo_AlertasConcluidosDoVeiculo()
        ' Vehicle 4 holds the concluded seed alert 4. Every row must be concluded and belong to
        ' vehicle 4, and the vehicle box is locked, because the list was opened for this one
        ' vehicle.
        PopUp(Of frmListaAlertasMensagens)("Pop_Con_Alerta_Concluido", 4,
            Sub(frm)
                EsperaLista(frm)
                Assert.Equal("Alertas Concluídos", frm.Text)
                Assert.Contains("4", Coluna(frm, "idSistema"))
                Assert.All(Coluna(frm, "Status"), Sub(s) Assert.Equal("Concluído", s))
                Assert.All(Coluna(frm, "idVeiculo"), Sub(s) Assert.Equal("4", s))
                Assert.False(frm.cmbVeiculo.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub MenuDoVeiculo_MensagensNaoLidasDoVeiculo()
        ' A message for vehicle 2 is inserted so the vehicle 1 list can be shown to leave it out.
        ' The seed message 2 is the one expected for vehicle 1.
        Dim idOutro = NovaMensagem(2, Unico("Mensagem Outro"), "outro veículo")
        PopUp(Of frmListaAlertasMensagens)("Pop_Con_Mensagem_Nao_Lida", 1,
            Sub(frm)
                EsperaLista(frm)
                Assert.Contains("Mensagem", frm.Text)
                Assert.Contains("2", Coluna(frm, "idSistema"))
                Assert.DoesNotContain(idOutro.ToString, Coluna(frm, "idSistema"))
            End Sub)
        Programa.Consulta("UPDATE tbMensagemTeclado SET FlagLida = 1 WHERE idMensagemTeclado = @p0", idOutro)
    End Sub

    <Fact>
    Public Sub Lista_FiltraPorVeiculoEAtualiza()
        ' Set inside the callback and read by the cleanup after Contador returns, which is why it
        ' is declared outside the lambda.
        Dim idNovo As Long = 0
        Contador(False, Sub(frm)
                            EsperaLista(frm)
                            ' Seed alert 2 of vehicle 2 is listed before any filter is set, so the
                            ' later check that every row is vehicle 1's proves the filter took
                            ' effect.
                            Assert.Contains("2", Coluna(frm, "idSistema"))
                            ' The client is chosen first and given 200 ms, so the vehicle box can
                            ' reload with client 1's vehicles before vehicle 1 is picked from it.
                            frm.cmbCliente.EditValue = 1L
                            Programa.Espera(200)
                            frm.cmbVeiculo.EditValue = 1L
                            ' The alert is inserted after the list loaded, so it can only appear
                            ' through the reload that Atualizar triggers.
                            idNovo = NovoAlerta(1, Unico("Alerta Filtro"))
                            frm.cmdAtualizar.PerformClick()
                            EsperaLista(frm)
                            Assert.Contains(idNovo.ToString, Coluna(frm, "idSistema"))
                            Assert.All(Coluna(frm, "idVeiculo"), Sub(s) Assert.Equal("1", s))
                        End Sub)
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idNovo)
    End Sub

    <Fact>
    Public Sub Lista_ExportaCSV()
        ' A fixed path in the temp folder, deleted before the export so the File.Exists check
        ' proves this run wrote it.
        Dim strArquivo = Path.Combine(Path.GetTempPath, "alertas_teste.csv")
        PopUp(Of frmListaAlertasMensagens)("Pop_Con_Alerta_Concluido", 4,
            Sub(frm)
                EsperaLista(frm)
                If File.Exists(strArquivo) Then File.Delete(strArquivo)
                ' Queues a No as the answer to the next question the program asks through
                ' Programa, so the export does not stop on that prompt.
                Programa.Respostas.Enqueue(DialogResult.No)
                ' The save dialog is modal, so PerformClick below does not return until it closes.
                ' A timer on the same UI thread polls every 100 ms for a visible form whose type
                ' is named DialogForm, then fills in the path through FileDialog's inner combo box
                ' and presses its save button.
                Dim tmr As New Timer With {.Interval = 100}
                AddHandler tmr.Tick, Sub()
                                         Dim dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "DialogForm")
                                         If dlg Is Nothing Then Return
                                         ' Stopped before the dialog is filled in, so the next
                                         ' tick cannot act a second time while the save runs.
                                         tmr.Stop()
                                         CType(GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(frm.sfdArquivo), ComboBox).Text = strArquivo
                                         CType(GetType(FileDialog).GetField("openSaveButton", Flags).GetValue(frm.sfdArquivo), Button).PerformClick()
                                     End Sub
                tmr.Start()
                frm.cmdExportaCSV.PerformClick()
                ' Stopped again in case the dialog never appeared and the tick never stopped the
                ' timer.
                tmr.Stop() : tmr.Dispose()
                Programa.Espera(300)
                Assert.True(File.Exists(strArquivo))
                ' "Violação de Cerca" is expected as the type of vehicle 4's concluded seed alert,
                ' so the file must hold the list's rows and not only its header.
                Assert.Contains("Violação de Cerca", File.ReadAllText(strArquivo))
            End Sub)
    End Sub

    <Fact>
    Public Sub Lista_SemRegistros_NaoImprimeNemExporta()
        Principal()
        ' Concludes every open alert of vehicle 4 so the open list below is empty. Nothing is
        ' reopened afterwards, so later tests find vehicle 4 with no open alerts.
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idVeiculo = 4 AND Status <> 'Concluído'")
        PopUp(Of frmListaAlertasMensagens)("Pop_Con_Alerta_Aberto", 4,
            Sub(frm)
                EsperaLista(frm)
                Assert.Empty(Coluna(frm, "idSistema"))
                ' Cleared after the list loaded, so only the replies to the two button clicks are
                ' checked.
                Programa.Mensagens.Clear()
                frm.cmdImprimir.PerformClick()
                frm.cmdExportaPDF.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Impressão de Registros|Não há registros a serem impressos. Por favor verifique e tente novamente.", Programa.Mensagens)
                Assert.Contains("Exportação de Registros|Não há registros a serem exportados. Por favor verifique e tente novamente.", Programa.Mensagens)
            End Sub)
    End Sub

    <Fact>
    Public Sub Lista_AtualizacaoAutomatica_UsuarioInterno()
        ' Set before Contador because Principal signs in with it. The Finally below restores admin
        ' even when the callback fails.
        strUsuarioTeste = "interno"
        Dim idNovo As Long = 0
        Try
            Contador(False, Sub(frm)
                                EsperaLista(frm)
                                ' The automatic refresh box shows only for the internal user, and
                                ' seed alert 3, a central one, is listed for this user but not for
                                ' admin.
                                Assert.True(frm.chkAtualizacaoAutomatica.Visible)
                                Assert.Contains("3", Coluna(frm, "idSistema"))   ' central alert
                                frm.chkAtualizacaoAutomatica.Checked = True
                                Assert.True(frm.tmrUpdate.Enabled)
                                ' An alert for vehicle 6 with the central flag set. The tick
                                ' handler is then invoked directly instead of waiting for the
                                ' timer's interval.
                                idNovo = NovoAlerta(6, Unico("Alerta Automático"), 1)
                                frm.GetType.GetMethod("tmrUpdate_Tick", Flags).Invoke(frm, New Object() {frm.tmrUpdate, EventArgs.Empty})
                                EsperaLista(frm)
                                Assert.Contains(idNovo.ToString, Coluna(frm, "idSistema"))
                                ' Unchecked so the timer is off before the list closes.
                                frm.chkAtualizacaoAutomatica.Checked = False
                            End Sub)
        Finally
            strUsuarioTeste = "admin"
        End Try
        ' Runs after the Finally, so the alert stays open if the callback threw; the constructor's
        ' sweep then concludes it.
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idNovo)
    End Sub

    <Fact>
    Public Sub NotificacaoDeAlerta_AbreListaFiltradaPeloTipo()
        Dim strAlerta = Unico("Alerta Aviso")
        Dim idEvento = NovoAlerta(1, strAlerta)
        ' A second open alert of the same vehicle with another description. The exact list
        ' compared below must leave it out, proving the notification filters by type and not only
        ' by vehicle.
        Dim idOutro = NovoAlerta(1, Unico("Alerta Outro"))
        Dim frm = Principal()
        ' The caption carries the alert type, and the text imitates the count line of the main
        ' window's notifications.
        Dim info As New DevExpress.XtraBars.Alerter.AlertInfo(strAlerta, "(1 alerta em aberto)")
        frm.altPrincipal.Show(frm, info)
        ' The form just shown is the last one in AlertFormList; it goes into the button event's
        ' arguments together with the first button.
        Dim aviso = frm.altPrincipal.AlertFormList.Last
        Dim args As New DevExpress.XtraBars.Alerter.AlertButtonClickEventArgs(frm.altPrincipal.Buttons(0), info, aviso)
        Programa.AoAbrir(Of frmListaAlertasMensagens)(
            Sub() GetType(frmPrincipal).GetMethod("altPrincipal_ButtonClick", Flags).Invoke(frm, New Object() {frm.altPrincipal, args}),
            Sub(lista)
                EsperaLista(lista)
                ' An exact list: only this alert, so neither idOutro nor any other open alert may
                ' appear.
                Assert.Equal(New List(Of String) From {idEvento.ToString}, Coluna(lista, "idSistema"))
            End Sub)
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento IN (@p0, @p1)", idEvento, idOutro)
    End Sub

#End Region

#Region "frmEventoMensagem: handling"

    <Fact>
    Public Sub ConcluirAlerta_SaiDaListaEDosContadoresEApareceNosConcluidos()
        Dim strAlerta = Unico("Alerta Conclusão")
        Dim idEvento = NovoAlerta(1, strAlerta)
        Dim frm = Principal()
        AtualizaContadores(frm)
        ' Read after a refresh and before handling, so the later check expects exactly one alert
        ' fewer once this one is concluded.
        Dim intAntes = QtdeAlertas(frm)
        AbreAlerta(1, idEvento, Sub(ev)
                                    ' Vehicle 1's plate is ABC1D23; the title begins with the
                                    ' alert number and the plate.
                                    Assert.StartsWith("Tratamento de Alerta N° " & idEvento & " - Placa: ABC1D23", ev.Text)
                                    Assert.Equal("Tipo: " & strAlerta, ev.lblAlerta.Text)
                                    Assert.True(ev.grdViewPosicao.RowCount > 0)
                                    Assert.Equal("ABC1D23", ev.grdVeiculo.GetRowCellValue(0, "Total"))
                                    Assert.True(ev.grdViewSensor.RowCount > 0)
                                    Assert.True(ev.grdViewAtuador.RowCount > 0)
                                    ev.txtObservacao.Text = "Motorista confirmou que está tudo bem"
                                    ' The observation is stored upper-cased, which is why it is
                                    ' checked below as "MOTORISTA CONFIRMOU QUE ESTÁ TUDO BEM".
                                    ev.cmdConcluir.PerformClick()
                                    EsperaEvento(ev)
                                End Sub)
        Assert.Equal("Concluído", Status(idEvento))
        Assert.Contains("MOTORISTA CONFIRMOU QUE ESTÁ TUDO BEM", CStr(Escalar("SELECT Observacao FROM tbEvento WHERE idEvento = @p0", idEvento)))
        ' Counters are read again before the comparison, since the main window's labels do not
        ' follow the change on their own within the test.
        AtualizaContadores(frm)
        Assert.Equal(intAntes - 1, QtdeAlertas(frm))
        ' The concluded alert must have left vehicle 1's open list and must appear among its
        ' concluded alerts.
        PopUp(Of frmListaAlertasMensagens)("Pop_Con_Alerta_Aberto", 1, Sub(lista)
                                                                             EsperaLista(lista)
                                                                             Assert.DoesNotContain(idEvento.ToString, Coluna(lista, "idSistema"))
                                                                         End Sub)
        PopUp(Of frmListaAlertasMensagens)("Pop_Con_Alerta_Concluido", 1, Sub(lista)
                                                                                EsperaLista(lista)
                                                                                Assert.Contains(idEvento.ToString, Coluna(lista, "idSistema"))
                                                                            End Sub)
    End Sub

    <Fact>
    Public Sub ConcluirAlerta_ComProcedimentoObrigatorioSemResposta_EhBloqueado()
        ' "Desengate de Carreta" is an alert type with procedures set up in the seed, two of them
        ' as the check below expects. This fixed description is also matched by the constructor's
        ' sweep.
        Dim idEvento = NovoAlerta(1, "Desengate de Carreta")
        AbreAlerta(1, idEvento, Sub(ev)
                                    Assert.Equal(2, ev.grdViewProcedimento.RowCount)
                                    Programa.Mensagens.Clear()
                                    ev.cmdConcluir.PerformClick()
                                    ' Gives the warning time to be recorded before
                                    ' Programa.Mensagens is checked.
                                    Programa.Espera(300)
                                    Assert.Contains("Procedimentos de Análise Obrigatórios|Não é possível concluir o alerta pois existem procedimentos de análise obrigatórios não preenchidos.", Programa.Mensagens)
                                End Sub)
        ' The alert must still be open, since the conclusion was refused.
        Assert.Equal("Aberto", Status(idEvento))
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

    <Fact>
    Public Sub ResponderProcedimento_LiberaAConclusao()
        Dim idEvento = NovoAlerta(1, "Desengate de Carreta")
        AbreAlerta(1, idEvento, Sub(ev)
                                    ' Row 0, a mandatory procedure, is focused before the answer
                                    ' handler runs. The handler is invoked with Nothing as sender
                                    ' and as arguments.
                                    ev.grdViewProcedimento.FocusedRowHandle = 0
                                    Assert.Equal("Sim", ev.grdViewProcedimento.GetRowCellValue(0, "Obrigatório"))
                                    Programa.AoAbrir(Of frmRespostaProcedimento)(
                                        Sub() ev.GetType.GetMethod("btnResponder_ButtonClick", Flags).Invoke(ev, New Object() {Nothing, Nothing}),
                                        Sub(resp)
                                            Assert.Equal("Confirmar com o motorista se o desengate foi programado", resp.lblPergunta.Text)
                                            ' spaces alone are a blank answer: nothing saved, the dialog stays open
                                            resp.txtResposta.Text = "   "
                                            resp.cmdSalvar.PerformClick()
                                            ' The dialog must still exist after the blank save,
                                            ' with the error shown on the answer box.
                                            Assert.False(resp.IsDisposed)
                                            Assert.Equal("O campo RESPOSTA não pode estar em branco!", resp.txtResposta.ErrorText)
                                            resp.txtResposta.Text = "Desengate programado no cliente"
                                            resp.cmdSalvar.PerformClick()
                                        End Sub)
                                    EsperaEvento(ev)
                                    ' After saving, the procedure's Resposta column holds "1" and
                                    ' the answer text appears in the observation history. Only
                                    ' then is the conclusion allowed.
                                    Assert.Equal("1", Convert.ToString(ev.grdViewProcedimento.GetRowCellValue(0, "Resposta")))
                                    Assert.Contains("DESENGATE PROGRAMADO NO CLIENTE", ev.txtHistoricoObservacao.Text.ToUpper)
                                    ev.cmdConcluir.PerformClick()
                                    EsperaEvento(ev)
                                End Sub)
        Assert.Equal("Concluído", Status(idEvento))
    End Sub

    <Fact>
    Public Sub SalvarObservacao_PoeOAlertaEmAndamento()
        Dim idEvento = NovoAlerta(1, Unico("Alerta Observação"))
        AbreAlerta(1, idEvento, Sub(ev)
                                    ev.txtObservacao.Text = "Tentando contato com o motorista"
                                    ev.cmdSalvarObs.PerformClick()
                                    EsperaEvento(ev)
                                    Assert.Equal("Status: Em Andamento", ev.lblStatus.Text)
                                    Assert.Contains("TENTANDO CONTATO COM O MOTORISTA", ev.txtHistoricoObservacao.Text)
                                End Sub)
        Assert.Equal("Em Andamento", Status(idEvento))
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

    <Fact>
    Public Sub ProximoAlerta_CarregaOOutroAlertaDoMesmoTipo()
        Dim strAlerta = Unico("Alerta Próximo")
        Dim idPrimeiro = NovoAlerta(1, strAlerta)
        ' Two open alerts with the same description on vehicles 1 and 2. Opening the first leaves
        ' one remaining of that type, which the next button loads.
        Dim idSegundo = NovoAlerta(2, strAlerta)
        AbreAlerta(1, idPrimeiro, Sub(ev)
                                      Assert.Equal("Alertas Restantes: 1", ev.lblQtdeRestante.Text)
                                      Assert.True(ev.cmdProximoAlerta.Enabled)
                                      ev.cmdProximoAlerta.PerformClick()
                                      EsperaEvento(ev)
                                      ' The second alert is vehicle 2's, plate DEF4G56.
                                      Assert.StartsWith("Tratamento de Alerta N° " & idSegundo & " - Placa: DEF4G56", ev.Text)
                                  End Sub)
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento IN (@p0, @p1)", idPrimeiro, idSegundo)
        ' From a vehicle with a risk manager to one without: the manager's name goes
        Programa.Consulta("INSERT INTO tbVeiculoGerenciadoraRiscoSeguradora (idVeiculo, idGerenciadoraRisco, Status, FlagEnviaComando, Seguradora, DataSolicitacao, DataInicio, idUsuarioSolicitacao) " &
                          "VALUES (1, 1, 'Aceito', 1, 'Seguradora Exemplo', NOW(), NOW(), 1)")
        strAlerta = Unico("Alerta Próximo GR")
        Dim idComGR = NovoAlerta(1, strAlerta)
        Dim idSemGR = NovoAlerta(2, strAlerta)
        ' The Finally removes the association even when an assertion fails, so no other test finds
        ' vehicle 1 linked to a risk manager.
        Try
            AbreAlerta(1, idComGR, Sub(ev)
                                       Assert.Equal("GR: GR Alfa", ev.lblAssociacaoGR.Text)
                                       ev.cmdProximoAlerta.PerformClick()
                                       EsperaEvento(ev)
                                       Assert.StartsWith("Tratamento de Alerta N° " & idSemGR & " ", ev.Text)
                                       ' After moving to vehicle 2, which has no risk manager, the
                                       ' label must be hidden and not keep vehicle 1's name.
                                       Assert.False(ev.lblAssociacaoGR.Visible)
                                   End Sub)
        Finally
            Programa.Consulta("DELETE FROM tbVeiculoGerenciadoraRiscoSeguradora WHERE idVeiculo = 1")
            Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento IN (@p0, @p1)", idComGR, idSemGR)
        End Try
    End Sub

    <Fact>
    Public Sub ConcluirUltimoAlerta_AvisaQueNaoHaMaisEFecha()
        ' A unique description leaves no other open alert of the same type, so the next button
        ' starts disabled.
        Dim idEvento = NovoAlerta(1, Unico("Alerta Único"))
        ' Cleared before opening, because the message checked below is raised as the window closes
        ' after the conclusion.
        Programa.Mensagens.Clear()
        AbreAlerta(1, idEvento, Sub(ev)
                                    Assert.False(ev.cmdProximoAlerta.Enabled)
                                    ev.cmdConcluir.PerformClick()
                                    EsperaEvento(ev)
                                    ' The window may be disposed or only hidden once it has
                                    ' closed, so either state is accepted.
                                    Assert.True(ev.IsDisposed OrElse Not ev.Visible)
                                End Sub)
        ' Only the end of the message is matched, and the text ends with a line break.
        Assert.Contains(Programa.Mensagens, Function(m) m.EndsWith("|Não há mais alertas para serem concluídos!" & vbCrLf))
        Assert.Equal("Concluído", Status(idEvento))
    End Sub

    <Fact>
    Public Sub MensagemLida_SaiDoContadorDeMensagens()
        Dim strMensagem = Unico("Mensagem Leitura")
        Dim idMensagem = NovaMensagem(1, strMensagem, "Saída do cliente")
        Dim frm = Principal()
        AtualizaContadores(frm)
        Dim intAntes = QtdeMensagens(frm)
        ' AbreAlerta also serves messages: the id goes to DuploClique, which matches idSistema,
        ' the key the list shows for both alerts and messages, and the item name picks the unread
        ' messages list.
        AbreAlerta(1, idMensagem,
            Sub(ev)
                Assert.StartsWith("Mensagem de Teclado N° " & idMensagem, ev.Text)
                ' For a keypad message the conclude button reads "Mensagem Lida" and marks the
                ' message read instead of concluding an alert.
                Assert.Equal("Mensagem Lida", ev.cmdConcluir.Text)
                Dim dt = CType(ev.grdMensagem.DataSource, DataTable)
                Assert.Contains(dt.Rows.Cast(Of DataRow), Function(r) CStr(r("Valor")) = "Saída do cliente")
                ev.cmdConcluir.PerformClick()
                EsperaEvento(ev)
            End Sub, "Pop_Con_Mensagem_Nao_Lida")
        ' FlagLida is read back as a Boolean; it must be set after the button was pressed.
        Assert.True(CBool(Escalar("SELECT FlagLida FROM tbMensagemTeclado WHERE idMensagemTeclado = @p0", idMensagem)))
        AtualizaContadores(frm)
        Assert.Equal(intAntes - 1, QtdeMensagens(frm))
    End Sub

    <Fact>
    Public Sub ResponderAoMotorista_EnviaAMensagemPeloCommandManager()
        Dim idMensagem = NovaMensagem(1, Unico("Mensagem Resposta"), "Preciso de ajuda")
        ' COALESCE turns an empty outbox into 0. Without it MAX gives DBNull, which CLng cannot
        ' convert.
        Dim idAntes = CLng(Escalar("SELECT COALESCE(MAX(idOutboxStatus), 0) FROM Comunicacao.tbOutboxStatus"))
        AbreAlerta(1, idMensagem,
            Sub(ev)
                Programa.Mensagens.Clear()
                ev.cmdEnviarMensagem2.PerformClick()   ' empty text: not sent
                Assert.Equal("O campo MENSAGEM não pode estar em branco!", ev.txtMensagem.ErrorText)
                ev.txtMensagem.Text = "Equipe a caminho"
                ev.cmdEnviarMensagem2.PerformClick()
                ' Gives the send time to finish before the success message is checked.
                Programa.Espera(500)
                Assert.Contains("Comando Enviado|Mensagem Enviada com Sucesso!", Programa.Mensagens)
            End Sub, "Pop_Con_Mensagem_Nao_Lida")
        Dim dt = Programa.Consulta("SELECT Parametros FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0 AND idVeiculo = 1", idAntes)
        ' Exactly one new outbox row for vehicle 1: the blank send added none, and the second
        ' added one holding the typed text in its Parametros.
        Assert.Equal(1, dt.Rows.Count)
        Assert.Contains("Equipe a caminho", CStr(dt.Rows(0)(0)))
        Programa.Consulta("UPDATE tbMensagemTeclado SET FlagLida = 1 WHERE idMensagemTeclado = @p0", idMensagem)
    End Sub

    <Fact>
    Public Sub ResponderAposProximaMensagem_VaiAoRastreadorDaMensagemMostrada()
        Dim strMensagem = Unico("Mensagem Próxima")
        Dim idPrimeira = NovaMensagem(1, strMensagem, "Parada para almoço")
        Dim idSegunda = NovaMensagem(2, strMensagem, "Pneu furado")
        Dim idAntes = CLng(Escalar("SELECT COALESCE(MAX(idOutboxStatus), 0) FROM Comunicacao.tbOutboxStatus"))
        Try
            AbreAlerta(1, idPrimeira,
                Sub(ev)
                    ev.cmdProximoAlerta.PerformClick()
                    EsperaEvento(ev)
                    ' After Próximo the window shows vehicle 2's message, plate DEF4G56.
                    Assert.StartsWith("Mensagem de Teclado N° " & idSegunda & " - Placa: DEF4G56", ev.Text)
                    ev.txtMensagem.Text = "Socorro a caminho"
                    ev.cmdEnviarMensagem2.PerformClick()
                    Programa.Espera(500)
                End Sub, "Pop_Con_Mensagem_Nao_Lida")
            ' Every outbox row since idAntes must carry vehicle 2's tracker serial, and only one
            ' such row may exist. This shows the reply followed the message shown, not the one the
            ' window was opened with.
            Dim dt = Programa.Consulta("SELECT NumSerie FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0", idAntes)
            Assert.Equal({"100002"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray)
        Finally
            ' Both messages are marked read even when an assertion failed, since the constructor's
            ' sweep does not touch tbMensagemTeclado.
            Programa.Consulta("UPDATE tbMensagemTeclado SET FlagLida = 1 WHERE idMensagemTeclado IN (@p0, @p1)", idPrimeira, idSegunda)
        End Try
    End Sub

#End Region

#Region "frmEventoMensagem: side bar"

    ''' <summary>Clicks the link; the dialog of type T it opens is handed to verificar.</summary>
    Private Shared Sub LinkAbre(Of T As Form)(ev As frmEventoMensagem, item As DevExpress.XtraNavBar.NavBarItem, verificar As Action(Of T))
        Programa.AoAbrir(Of T)(Sub() Link(ev, item), verificar)
    End Sub

    ''' <summary>The texts shown by a form's controls (to find the vehicle it was opened for).</summary>
    Private Shared Function Textos(f As Form) As String
        ' Joins the Text of every control with "|", so a check for a plate matches wherever the
        ' form shows it, in a label, a box or a title.
        Return String.Join("|", Controles(f).Select(Function(c) c.Text))
    End Function

    <Fact>
    Public Sub BarraLateral_SolicitarPosicaoComandosEMensagemAbremParaOVeiculo()
        Dim idEvento = NovoAlerta(1, Unico("Alerta Barra"))
        AbreAlerta(1, idEvento, Sub(ev)
                                    Assert.True(ev.navSolicitarPosicao.Visible)
                                    Assert.True(ev.navEnviarMensagem.Visible)   ' the tracker has a keypad
                                    Assert.True(ev.navEnviarComando.Enabled)    ' the vehicle has outputs
                                    ' Each dialog must show vehicle 1's plate, proving it was
                                    ' opened for the alert's vehicle.
                                    LinkAbre(Of frmSolicitacaoPosicao)(ev, ev.navSolicitarPosicao, Sub(f) Assert.Contains("ABC1D23", Textos(f)))
                                    LinkAbre(Of frmEnvioComando)(ev, ev.navEnviarComando, Sub(f) Assert.Contains("ABC1D23", Textos(f)))
                                    LinkAbre(Of frmEnvioMensagem)(ev, ev.navEnviarMensagem, Sub(f) Assert.Contains("ABC1D23", Textos(f)))
                                End Sub)
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

    <Fact>
    Public Sub BarraLateral_ContatosAuditoriaEHistoricoDeSensores()
        Dim idEvento = NovoAlerta(1, Unico("Alerta Consultas"))
        AbreAlerta(1, idEvento, Sub(ev)
                                    ' An observation is saved first, so the audit opened below has
                                    ' an "OBSERVAÇÃO INSERIDA" entry by the admin user to find.
                                    ev.txtObservacao.Text = "Primeiro contato"
                                    ev.cmdSalvarObs.PerformClick()
                                    EsperaEvento(ev)
                                    Programa.AoAbrir(Of frmContatoVeiculo)(Sub() Link(ev, ev.navContato), Sub(f) Assert.IsType(Of frmContatoVeiculo)(f))
                                    Programa.AoAbrir(Of frmAuditoriaAlerta)(Sub() Link(ev, ev.navAuditoria),
                                        Sub(f)
                                            ' The audit grid loads after the form opens, so a
                                            ' fixed pause comes before its DataTable is read;
                                            ' "Administrador" is the name shown for admin.
                                            Programa.Espera(1500)
                                            Dim dt = CType(f.grdConsulta.DataSource, DataTable)
                                            Assert.Contains(dt.Rows.Cast(Of DataRow), Function(r) CStr(r("Ação")) = "OBSERVAÇÃO INSERIDA" AndAlso CStr(r("Usuário")) = "Administrador")
                                        End Sub)
                                    Programa.AoAbrir(Of frmHistoricoSensor)(Sub() Link(ev, ev.navHistorico), Sub(f) Assert.IsType(Of frmHistoricoSensor)(f))
                                End Sub)
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

    <Fact>
    Public Sub BarraLateral_MapaGoogleEarthECopias()
        Dim idEvento = NovoAlerta(1, Unico("Alerta Mapa"))
        ' The KML is written under My Documents, named after the plate; it is deleted first so its
        ' presence below proves this run wrote it.
        Dim strKml = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Vendor Software", "Dalredex", "ABC1D23_Posicao_Alerta.kml")
        If File.Exists(strKml) Then File.Delete(strKml)
        AbreAlerta(1, idEvento, Sub(ev)
                                    Link(ev, ev.navPosicaoMapa)
                                    Programa.Espera(500)
                                    Assert.Same(ev.tpMapa, ev.tabAlertaMapa.SelectedTabPage)
                                    ' The map link switches to the map tab and sends the WebView2
                                    ' to the page MapaEvento.html.
                                    Assert.Contains("MapaEvento.html", ev.wvMapa.Source.ToString)
                                    ev.cmdVoltar.PerformClick()
                                    Assert.Same(ev.tpAlerta, ev.tabAlertaMapa.SelectedTabPage)
                                    ' GeraKML writes the file, then asks the system to open it (Process.Start); where no program opens
                                    ' .kml files that call throws, and the link's handler lets it out, as the code has no Catch there.
                                    Dim ex = Record.Exception(Sub() Link(ev, ev.navAlertaGoogleEarth))
                                    ' MethodInfo.Invoke wraps an exception thrown by the handler
                                    ' in a TargetInvocationException, so the Win32Exception is
                                    ' expected as its inner exception.
                                    If ex IsNot Nothing Then Assert.IsType(Of ComponentModel.Win32Exception)(ex.InnerException)
                                    Assert.True(File.Exists(strKml))
                                    ' Commas become points, so the latitude matches whichever
                                    ' decimal separator the file was written with.
                                    Assert.Contains("-23.55052", File.ReadAllText(strKml).Replace(",", "."))
                                    Programa.Mensagens.Clear()
                                    Link(ev, ev.navCopiaPosicao)
                                    Programa.Espera(300)
                                    Assert.Contains("Copiar Coordenadas|Coordenadas copiadas para a área de transferência com sucesso!", Programa.Mensagens)
                                    ' The coordinates are copied as latitude and longitude
                                    ' separated by a comma, with no space.
                                    Assert.Equal("-23.55052,-46.633308", Clipboard.GetText)
                                    Link(ev, ev.navCopiarEndereco)
                                    Programa.Espera(300)
                                    Assert.StartsWith("Endereço: Praça da Sé, 100 - Sé - São Paulo/SP", Clipboard.GetText)
                                End Sub)
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

    <Fact>
    Public Sub BarraLateral_InformarSinistro_UsuarioInterno()
        ' A central alert of vehicle 2 whose type has a mandatory "Tipo do Sinistro" procedure,
        ' the only one left unanswered at first.
        Dim idEvento = NovoAlerta(2, "Alerta Criado - Sinistro", 1)
        ' Closes any open claim of vehicle 2, so the inclusion below starts from no claim.
        Programa.Consulta("UPDATE tbSinistroVeiculo SET FlagAberto = 0 WHERE idVeiculo = 2")
        AbreAlertaInterno(2, idEvento, Sub(ev)
                                           Assert.True(ev.navVeiculoSinistro.Visible)
                                           Programa.Mensagens.Clear()
                                           Link(ev, ev.navVeiculoSinistro)   ' "Tipo do Sinistro" is mandatory and unanswered
                                           Programa.Espera(300)
                                           Assert.Contains("Procedimentos de Análise|Não é possível incluir o sinistro pois existem procedimentos de análise obrigatórios não preenchidos.", Programa.Mensagens)
                                           ' Answers procedure question 6 straight in the
                                           ' database. The refresh link then reloads the
                                           ' procedures, so the second attempt sees it answered.
                                           Programa.Consulta("INSERT INTO tbScriptEvento (idEvento, idScriptPergunta, Resposta, RespTexto) VALUES (@p0, 6, 1, 'Roubo')", idEvento)
                                           Link(ev, ev.navRefresh)
                                           EsperaEvento(ev)
                                           Link(ev, ev.navVeiculoSinistro)
                                           Programa.Espera(300)
                                           Assert.Contains("Sinistro Incluído|Sinistro incluído com sucesso!", Programa.Mensagens)
                                       End Sub)
        ' Including the claim sets the vehicle's status to "Sinistro".
        Assert.Equal("Sinistro", CStr(Escalar("SELECT s.Status FROM tbVeiculo v JOIN tbStatusVeiculo s ON s.idStatusVeiculo = v.idStatusVeiculo WHERE v.idVeiculo = 2")))
        ' The vehicle status goes back to 1 and the claim is closed, so later tests find vehicle 2
        ' as before.
        Programa.Consulta("UPDATE tbVeiculo SET idStatusVeiculo = 1 WHERE idVeiculo = 2")
        Programa.Consulta("UPDATE tbSinistroVeiculo SET FlagAberto = 0 WHERE idVeiculo = 2")
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

    <Fact>
    Public Sub BarraLateral_MonitoramentoDedicado_UsuarioInterno()
        Dim idEvento = NovoAlerta(6, Unico("Alerta Dedicado"), 1)
        ' Soft-deletes vehicle 6's dedicated monitoring, so the first save creates a record
        ' ("cadastrado") and the second finds it and updates it.
        Programa.Consulta("UPDATE tbVeiculoMonitoramentoDedicado SET FakeDelete = 1 WHERE idVeiculo = 6")
        AbreAlertaInterno(6, idEvento, Sub(ev)
                                           LinkAbre(Of frmMonitoramentoDedicadoEvento)(ev, ev.navMonitoramentoDedicado,
                                               Sub(f)
                                                   Programa.Mensagens.Clear()
                                                   f.cmdEnviar.PerformClick()   ' observation is required
                                                   Programa.Espera(300)
                                                   Assert.Contains("Campo em Branco|O campo OBSERVAÇÃO não pode estar em branco!", Programa.Mensagens)
                                                   ' Turns on ignition monitoring, read back below as
                                                   ' FlagMonitorarIgnicao.
                                                   f.tsStatusIgnicao.IsOn = True
                                                   f.txtObservacao.Text = "Acompanhar até a chegada"
                                                   f.cmdEnviar.PerformClick()
                                                   Programa.Espera(300)
                                                   Assert.Contains("Salvar Monitoramento Dedicado|Registro cadastrado com sucesso.", Programa.Mensagens)
                                               End Sub)
                                           ' a saved block time comes back and is saved again unchanged
                                           Programa.Consulta("UPDATE tbVeiculoMonitoramentoDedicado SET FlagBloquearVeiculo = 1, HorarioBloquearVeiculo = '1900-01-01 08:30:00' WHERE idVeiculo = 6 AND FakeDelete = 0")
                                           ' Reopened after the block time was set in the
                                           ' database, so the window must load it and save it back
                                           ' unchanged.
                                           LinkAbre(Of frmMonitoramentoDedicadoEvento)(ev, ev.navMonitoramentoDedicado,
                                               Sub(f)
                                                   Programa.Mensagens.Clear()
                                                   f.cmdEnviar.PerformClick()
                                                   Programa.Espera(300)
                                                   Assert.Contains("Salvar Monitoramento Dedicado|Registro atualizado com sucesso.", Programa.Mensagens)
                                               End Sub)
                                       End Sub)
        Dim dt = Programa.Consulta("SELECT FlagMonitorarIgnicao, ObservacaoMonitoramento, HorarioBloquearVeiculo FROM tbVeiculoMonitoramentoDedicado WHERE idVeiculo = 6 AND FakeDelete = 0")
        Assert.Equal(1, dt.Rows.Count)
        Assert.True(CBool(dt.Rows(0)(0)))
        Assert.Equal("Acompanhar até a chegada", CStr(dt.Rows(0)(1)))
        ' The block time is stored as a time on 1900-01-01, so 08:30 must come back as 1900-01-01
        ' 08:30:00 after the second save.
        Assert.Equal(New Date(1900, 1, 1, 8, 30, 0), CDate(dt.Rows(0)(2)))
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

    <Fact>
    Public Sub BarraLateral_EspelharProntaResposta_UsuarioInterno()
        Dim idEvento = NovoAlerta(6, Unico("Alerta PR"), 1)
        ' Counted before, so the check below expects exactly one more mirror row for company 2.
        Dim intAntes = CInt(Escalar("SELECT COUNT(*) FROM tbVeiculoProntaResposta WHERE idVeiculo = 6 AND idEmpresaProntaResposta = 2"))
        AbreAlertaInterno(6, idEvento, Sub(ev)
                                           LinkAbre(Of frmEspelhaPR)(ev, ev.navEspelhaGrupoPR,
                                               Sub(f)
                                                   f.cmbEmpresaPR.EditValue = 2L
                                                   Programa.Mensagens.Clear()
                                                   f.cmdEnviar.PerformClick()
                                                   Programa.Espera(300)
                                                   ' The success message names the chosen company;
                                                   ' "Escolta Sul" is company 2 in the seed.
                                                   Assert.Contains(Programa.Mensagens, Function(m) m.StartsWith("Espelhar para Empresa de Pronta Resposta|") AndAlso m.Contains("Escolta Sul"))
                                               End Sub)
                                       End Sub)
        ' One more row for vehicle 6 and company 2 proves the mirror was saved.
        Assert.Equal(intAntes + 1, CInt(Escalar("SELECT COUNT(*) FROM tbVeiculoProntaResposta WHERE idVeiculo = 6 AND idEmpresaProntaResposta = 2")))
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

    <Fact>
    Public Sub BarraLateral_PosicaoLBS_UsuarioInterno()
        Dim idEvento = NovoAlerta(6, Unico("Alerta LBS"), 1)
        AbreAlertaInterno(6, idEvento, Sub(ev)
                                           Assert.True(ev.navPosicaoLBS.Visible)   ' the last position has the cell (MCC)
                                           LinkAbre(Of frmPosicaoLBS)(ev, ev.navPosicaoLBS,
                                               Sub(f) Assert.Equal("Latitude: -19.916681  Longitude: -43.934493  Raio Estimado: 1,2 km", f.txtCoordenada.Text))
                                       End Sub)
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

    <Fact>
    Public Sub BarraLateral_ContraSenhaOrdensDeServicoEImobilizador_UsuarioInterno()
        Dim idEvento = NovoAlerta(1, Unico("Alerta OS"), 1)
        AbreAlertaInterno(1, idEvento, Sub(ev)
                                           Assert.True(ev.navOSVeiculo.Visible)
                                           Assert.True(ev.navImobilizador.Visible)
                                           Assert.True(ev.navContraSenha.Visible)   ' immobiliser with module firmware 5.x
                                           LinkAbre(Of frmContraSenha)(ev, ev.navContraSenha, Sub(f) Assert.Contains("ABC1D23", Textos(f)))
                                           Programa.AoAbrir(Of frmOrdemServico)(Sub() Link(ev, ev.navOSVeiculo),
                                               Sub(f)
                                                   Programa.Espera(1500)
                                                   Dim dt = CType(f.grdConsulta.DataSource, DataTable)
                                                   ' Vehicle 1 has two service orders in the seed; the
                                                   ' grid loads after the form opens, hence the pause.
                                                   Assert.Equal(2, dt.Rows.Count)
                                               End Sub)
                                           Programa.AoAbrir(Of frmHistoricoImobilizador)(Sub() Link(ev, ev.navImobilizador),
                                               Sub(f)
                                                   Programa.Espera(1500)
                                                   Dim dt = CType(f.grdCadastro.DataSource, DataTable)
                                                   ' The immobiliser history must list exactly these
                                                   ' two events, in this order.
                                                   Assert.Equal(New List(Of String) From {"Desbloqueio", "Bloqueio"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Evento"))).ToList)
                                               End Sub)
                                       End Sub)
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

    <Fact>
    Public Sub BarraLateral_TrocarStatusComunicacaoEObservacoes_UsuarioInterno()
        Dim idEvento = NovoAlerta(1, Unico("Alerta Status"), 1)
        AbreAlertaInterno(1, idEvento, Sub(ev)
                                           LinkAbre(Of frmTrocaStatus)(ev, ev.navTrocaStatus, Sub(f) Assert.IsType(Of frmTrocaStatus)(f))
                                           ' Waits for the handling window's workers before the
                                           ' next link, so it does not run while the window is
                                           ' still reloading.
                                           EsperaEvento(ev)
                                           Programa.AoAbrir(Of frmTrocaComunicacao)(Sub() Link(ev, ev.navTrocaComunicacao), Sub(f) Assert.IsType(Of frmTrocaComunicacao)(f))
                                           Programa.AoAbrir(Of frmHistoricoObservacao)(Sub() Link(ev, ev.navObservacao), Sub(f) Assert.IsType(Of frmHistoricoObservacao)(f))
                                       End Sub)
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
    End Sub

#End Region

#Region "frmCriarAlerta"

    <Fact>
    Public Sub MenuDoVeiculo_CriarAlerta_ApareceNaLista()
        Principal()
        ' The highest id before the test, so the created alert is the only row of vehicle 2 above
        ' it.
        Dim idAntes = CLng(Escalar("SELECT MAX(idEvento) FROM tbEvento"))
        PopUp(Of frmCriarAlerta)("Pop_Ope_Novo_Alerta", 2,
            Sub(f)
                ' The type's id is looked up by list name and item, so the test does not depend on
                ' the seed's numbering.
                f.cmbTipoAlerta.EditValue = CLng(Escalar("SELECT idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'TipoAlertaCriado' AND ItemLista = 'Suspeita de Roubo'"))
                f.txtObservacao.Text = "Motorista não atende"
                f.cmdEnviar.PerformClick()
                Programa.Espera(300)
                Assert.Contains("Criação de Alerta|Alerta criado com sucesso!", Programa.Mensagens)
            End Sub)
        Dim dt = Programa.Consulta("SELECT idEvento, Descricao, Prioridade, Observacao FROM tbEvento WHERE idEvento > @p0 AND idVeiculo = 2", idAntes)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("Alerta Criado - Suspeita de Roubo", CStr(dt.Rows(0)("Descricao")))
        ' An alert of this type is created as URGENTE, and its description is "Alerta Criado - "
        ' followed by the type.
        Assert.Equal("URGENTE", CStr(dt.Rows(0)("Prioridade")))
        ' The observation is stored upper-cased after the user's name and ends with a line break.
        Assert.EndsWith("Administrador: MOTORISTA NÃO ATENDE" & vbCrLf, CStr(dt.Rows(0)("Observacao")))
        PopUp(Of frmListaAlertasMensagens)("Pop_Con_Alerta_Aberto", 2, Sub(lista)
                                                                             EsperaLista(lista)
                                                                             Assert.Contains(CStr(dt.Rows(0)("idEvento")), Coluna(lista, "idSistema"))
                                                                         End Sub)
        Programa.Consulta("UPDATE tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", dt.Rows(0)("idEvento"))
    End Sub

    <Fact>
    Public Sub CriarAlerta_SemTipoNemObservacao_NaoSalva()
        Principal()
        Dim idAntes = CLng(Escalar("SELECT MAX(idEvento) FROM tbEvento"))
        PopUp(Of frmCriarAlerta)("Pop_Ope_Novo_Alerta", 2,
            Sub(f)
                Programa.Mensagens.Clear()
                ' The type is cleared and the observation left empty, so both required-field
                ' messages are expected.
                f.cmbTipoAlerta.EditValue = Nothing
                f.cmdEnviar.PerformClick()
                Programa.Espera(400)
                Assert.Contains("Campo em Branco|O Campo TIPO DO ALERTA não pode estar em branco!", Programa.Mensagens)
                Assert.Contains("Campo em Branco|O Campo OBSERVAÇÃO não pode estar em branco!", Programa.Mensagens)
            End Sub)
        ' The highest id is unchanged, proving the refused form inserted no alert.
        Assert.Equal(idAntes, CLng(Escalar("SELECT MAX(idEvento) FROM tbEvento")))
    End Sub

#End Region

End Class
