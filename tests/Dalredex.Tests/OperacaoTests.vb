Imports System.Reflection

''' <summary>
''' The Operação menu: each screen opened from its menu item of frmPrincipal behind the
''' licence check, against the SQL Server and Command_Manager stand-ins. Signed in as the administrator
''' operadm the tests create (organisation 1, client 1: vehicles 1 to 4; vehicle 1 has a keypad and no
''' financial pending, vehicle 2 has a financial pending), or, for the items only internal users see, as
''' the internal user operint (organisation 1).
''' </summary>
Public Class OperacaoTests

    ' ---------------------------------------------------------------------------------------------
    ' Helpers
    ' ---------------------------------------------------------------------------------------------

    Private Shared Function UltimoComando() As Long
        ' Gives the baseline for the command checks. IFNULL turns an empty outbox into 0, and
        ' If(…, 0) also turns a Nothing from Valor into 0, so ComandosDepois called with this
        ' value returns every row written afterwards. Tests take it before acting and compare
        ' after.
        Return CLng(If(Valor("SELECT IFNULL(MAX(idOutboxStatus), 0) FROM Comunicacao.tbOutboxStatus"), 0))
    End Function

    ''' <summary>The commands the stand-in recorded after idDepois: "NomeComando|NumSerie".</summary>
    Private Shared Function ComandosDepois(idDepois As Long) As List(Of String)
        ' Only rows newer than idDepois, ordered by idOutboxStatus so the list keeps send order. A
        ' row with NomeComando "SolicitaPosicao" and NumSerie "100001" becomes
        ' "SolicitaPosicao|100001", the shape that the StartsWith checks and the exact arrays
        ' compared in the iButton and telemetry tests rely on.
        Dim dt = Programa.Consulta("SELECT NomeComando, NumSerie FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0 ORDER BY idOutboxStatus", idDepois)
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "|" & r(1).ToString).ToList
    End Function

    ''' <summary>The Placa column of the pending-commands list (Consulta 'Comandos Pendentes').</summary>
    Private Shared Function PendentesComPlaca(strCategoria As String, strPlaca As String) As Boolean
        ' Runs the procedure behind the pending-commands query with the signed-in idUsuario and a
        ' category text ("Comando", "Mensagem" or "SolicitacaoPosicao"), so what it finds depends
        ' on which user Inicia signed in.
        Dim dt = Programa.Consulta("EXEC Qry_Dalredex_Consulta_RetornaComunicacaoEnvioVeiculos @p0, @p1", CLng(idUsuario), strCategoria)
        ' The plate must match exactly; an empty result gives False.
        Return dt.Rows.Cast(Of DataRow).Any(Function(r) r("Placa").ToString = strPlaca)
    End Function

    ''' <summary>
    ''' A click on the button of an in-cell button editor: DevExpress raises the item's ButtonClick and, the in-place
    ''' editor being clicked, its Click (some screens handle one, some the other).
    ''' </summary>
    Private Shared Sub PressionaBotao(item As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
        ' Both raisers are non-public, so they are reached by reflection on the repository item
        ' type. If either name is absent, GetMethod returns Nothing and the Invoke call throws.
        Dim tipo = GetType(DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
        ' ButtonClick is raised first, with the item's first button as the pressed one; an item
        ' with no buttons gets event args holding Nothing. Click is raised after it, so a screen
        ' that handles only one of the two still sees the press.
        tipo.GetMethod("RaiseButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, New Object() {item, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(If(item.Buttons.Count > 0, item.Buttons(0), Nothing))})
        tipo.GetMethod("RaiseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, New Object() {item, EventArgs.Empty})
    End Sub

    ''' <summary>A click on a row of a grid whose screen handles RowClick.</summary>
    Private Shared Sub ClicaLinha(view As DevExpress.XtraGrid.Views.Grid.GridView, intLinha As Integer)
        ' Focus is set first so that a handler reading the focused row finds the target row; the
        ' args passed below are Nothing, so the handler cannot take the row from them.
        view.FocusedRowHandle = intLinha
        ' Reads the event's delegate from a non-public instance field and calls it directly, with
        ' the view as sender. If no handler is attached, the field holds Nothing and the call
        ' throws, so this works only on a grid whose screen handles RowClick.
        Dim campo = GetType(DevExpress.XtraGrid.Views.Grid.GridView).GetField("RowClickEvent", BindingFlags.NonPublic Or BindingFlags.Instance)
        CType(campo.GetValue(view), [Delegate]).DynamicInvoke(view, Nothing)
    End Sub

    ' The tests sign in as users of their own: the main window's periodic single-session check would
    ' otherwise find the seat of a shared login (admin) taken by another test process.
    Private Const ADMIN As String = "operadm", INTERNO As String = "operint"
    ''' <summary>
    ''' Read by AbrePrincipal. Inicia sets it at the start of every test, so a test that switched to
    ''' INTERNO does not leave the next test signed in as the internal user.
    ''' </summary>
    Private Shared strUsuarioTeste As String = ADMIN
    ''' <summary>
    ''' Shared, so the users are written once per test process. It is set only after every statement
    ''' of CriaUsuarios has run, so a failure partway through makes the next Inicia try again.
    ''' </summary>
    Private Shared blnUsuariosCriados As Boolean

    Private Shared Sub CriaUsuarios()
        If blnUsuariosCriados Then Return
        ' Assigned before the first query. The connection-failure test later restores the
        ' settings' connection string from this same value in its Finally.
        strConexao = "Data Source=127.0.0.1,1433;Initial Catalog=Dalredex;User ID=dalredex;Password=dalredex"
        ' INSERT IGNORE leaves a user that already exists as it is. The same parameter fills both
        ' Usuario and Senha, so each password equals its user name, which is why AbrePrincipal
        ' passes the name twice. operadm is an administrator of client 1; operint is internal and
        ' has no client.
        Programa.Consulta("INSERT IGNORE INTO tbUsuario (idOrganizacao, idCliente, Usuario, Senha, Nome, Email, DataValidade, FlagAdministrador, FlagUsuarioInterno) " &
                          "VALUES (1, 1, @p0, @p0, 'Administrador Operação', 'operadm@teste.example', '2099-12-31', 1, 0), " &
                          "(1, NULL, @p1, @p1, 'Operador Interno Operação', 'operint@teste.example', '2099-12-31', 0, 1)", ADMIN, INTERNO)
        For Each strUsuario In {ADMIN, INTERNO}
            ' Reactivates a row that an earlier run may have left inactive or soft-deleted. INSERT
            ' IGNORE would not have touched such a row.
            Programa.Consulta("UPDATE tbUsuario SET FlagAtivo = 1, FakeDelete = 0 WHERE Usuario = @p0", strUsuario)
            Dim id = CLng(Valor("SELECT idUsuario FROM tbUsuario WHERE Usuario = @p0", strUsuario))
            ' Deleting before inserting keeps exactly one preference row per user and resets it to
            ' the same values on every run.
            Programa.Consulta("DELETE FROM tbPreferenciaUsuario WHERE idUsuario = @p0", id)
            Programa.Consulta("INSERT INTO tbPreferenciaUsuario (idUsuario, idModuloSistema, NomeTela, FlagAtualizacaoAutomatica, FlagLembreteAlerta, " &
                              "FlagLembreteMensagem, FlagTocarSons, RaioPOI, CategoriaPOI, TempoAtualizacaoAutomatica, FlagAtualizaAlerta, FlagAtualizaMensagem) " &
                              "VALUES (@p0, 20150325164100, '', 1, 1, 1, 0, 5000, 'TODOS', 60000, 1, 1)", id)
        Next
        blnUsuariosCriados = True
    End Sub

    ''' <summary>The main window of the test's user.</summary>
    Private Shared Function AbrePrincipal() As frmPrincipal
        ' User name and password are the same text, which matches how CriaUsuarios stores them.
        Return Programa.AbrePrincipal(strUsuarioTeste, strUsuarioTeste)
    End Function

    ''' <summary>Signs in (operadm, or operint for the items only internal users see) and clears the recorded messages.</summary>
    Private Shared Sub Inicia(Optional strUsuario As String = ADMIN)
        ' The users must exist before AbrePrincipal signs in with one of them.
        CriaUsuarios()
        strUsuarioTeste = strUsuario
        AbrePrincipal()
        ' Clearing after the sign-in keeps its messages out of the assertions and drops any answer
        ' that a previous test queued but never used.
        Programa.Mensagens.Clear()
        Programa.Respostas.Clear()
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' One test per job
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub EfetuarLogoffPerguntaAntesDeTrocarDeUsuario()
        Inicia()
        ' This queued answer is meant for the "Trocar Usuário" question. With No the current user
        ' stays signed in, and the Visible check confirms it.
        Programa.Respostas.Enqueue(DialogResult.No)
        ' Inicia already opened the main window; this call only provides the reference used for
        ' the menu.
        Dim principal = AbrePrincipal()
        ' The item is found by its name and clicked through the same handler the menu uses.
        Programa.ItemMenu(principal.mnuPrincipal.Items, "Ope_Efetuar_Logoff").PerformClick()
        Programa.Espera(300)
        Assert.Contains("Trocar Usuário|Deseja efetuar a troca do usuário Administrador Operação?", Programa.Mensagens)
        Assert.True(principal.Visible)
    End Sub

    <Fact>
    Public Sub EnviarComandoChegaAoCommandManagerEAosPendentes()
        Inicia()
        Dim idAntes = UltimoComando()
        AbreMenu(Of frmEnvioComando)("Ope_Enviar_Comando",
            Sub(frm)
                ' Waits until the screen has loaded its default vehicle, shown by Enviar being
                ' enabled and an output being chosen. The second argument is the failure text.
                Assert.True(Ate(Function() frm.cmdEnviar.Enabled AndAlso frm.cmbSaida.EditValue IsNot Nothing), "o veículo não carregou")
                ' The first vehicle in operadm's list is vehicle 1. It has no financial pending,
                ' so the send is allowed.
                Assert.Equal(1L, CLng(frm.cmbVeiculo.EditValue))
                Assert.True(frm.grdViewAtuador.RowCount > 0)
                ' Desligar selects the off action for the output that is preselected.
                frm.cmdDesligar.Checked = True
                frm.cmdEnviar.PerformClick()
                ' Gives the send and its message box time to finish before the screen closes.
                Programa.Espera(300)
            End Sub)
        Assert.Contains("Comando Enviado|Comando enviado com sucesso!", Programa.Mensagens)
        ' Vehicle 1's equipment serial is 100001 and its plate is ABC1D23. The send must appear
        ' both as an outbox row and in the pending list under category "Comando".
        Assert.Contains(ComandosDepois(idAntes), Function(c) c.StartsWith("EnviaComandoQuanta|100001"))
        Assert.True(PendentesComPlaca("Comando", "ABC1D23"))
    End Sub

    <Fact>
    Public Sub EnviarComandoLigaSoASaidaEscolhidaEBloqueioAcimaDe40KmhPergunta()
        Inicia()
        Dim idAntes = UltimoComando()
        AbreMenu(Of frmEnvioComando)("Ope_Enviar_Comando",
            Sub(frm)
                Assert.True(Ate(Function() frm.cmdEnviar.Enabled AndAlso frm.cmbSaida.EditValue IsNot Nothing), "o veículo não carregou")
                ' The outputs come from the combo's own DataTable. The first row whose Saída is
                ' 'Sirene' gives the id to choose; if no row matches, the (0) index throws.
                Dim saidas = CType(frm.cmbSaida.Properties.DataSource, DataTable)
                frm.cmbSaida.EditValue = saidas.Select("[Saída] = 'Sirene'")(0)("idCategoriaSensor")
                frm.cmdLigar.Checked = True
                frm.cmdEnviar.PerformClick()
                Programa.Espera(300)
                ' With Ligar on Sirene, only Sirene carries 1 while the other outputs carry 2 and
                ' Reset carries 0. StartsWith leaves room for any parameters after Reset.
                Assert.StartsWith("Bloqueio=2 | Seta=2 | Sirene=1 | Generic=2 | TrailerLck=2 | TrailerLck2=2 | TrailerLck3=2 | FifthWheel=2 | Reset=0",
                                  CStr(Valor("SELECT Parametros FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0", idAntes)))
                ' the vehicle runs at 78 km/h: No to the question sends nothing
                idAntes = UltimoComando()
                frm.cmbSaida.EditValue = saidas.Select("[Saída] = 'Bloqueio'")(0)("idCategoriaSensor")
                ' Answers the speed question; No ends the send before anything is written.
                Programa.Respostas.Enqueue(DialogResult.No)
                frm.cmdEnviar.PerformClick()
                Programa.Espera(300)
            End Sub)
        ' The joined list is the failure text, so a failed check shows every message that was
        ' recorded.
        Assert.True(Mensagem("Envio de Comando|A velocidade do veículo é maior que 40Km/h."), String.Join(" / ", Programa.Mensagens))
        Assert.Equal(idAntes, UltimoComando())

        ' The send method chosen for a hybrid unit with a satellite antenna (vehicle 6, at 45 km/h) is the one sent
        Inicia(INTERNO)
        idAntes = UltimoComando()
        AbreMenu(Of frmEnvioComando)("Ope_Enviar_Comando",
            Sub(frm)
                Assert.True(Ate(Function() frm.cmbVeiculo.EditValue IsNot Nothing), "os veículos não carregaram")
                ' The client is set before the vehicle, because the vehicle list follows the
                ' client.
                frm.cmbCliente.EditValue = 2L
                frm.cmbVeiculo.EditValue = 6L
                ' The send-method combo is shown only for vehicle 6's equipment, so the wait also
                ' covers its appearing.
                Assert.True(Ate(Function() frm.pnlComando.Enabled AndAlso frm.cmbFormaEnvio.Visible), "o veículo 6 não carregou")
                frm.cmbFormaEnvio.EditValue = 8L
                frm.cmdLigar.Checked = True
                ' Vehicle 6 runs at 45 km/h, over the 40 km/h limit, so the question is asked; Yes
                ' lets the command go.
                Programa.Respostas.Enqueue(DialogResult.Yes)
                frm.cmdEnviar.PerformClick()
                Programa.Espera(300)
            End Sub)
        ' The chosen send method, 8, must be written as the idPrioridade of vehicle 6's row
        ' (serial 100006).
        Assert.Equal("8", CStr(Valor("SELECT idPrioridade FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0 AND NumSerie = '100006'", idAntes)))
    End Sub

    <Fact>
    Public Sub EnviarMensagemChegaAoCommandManager()
        Inicia()
        Dim idAntes = UltimoComando()
        AbreMenu(Of frmEnvioMensagem)("Ope_Enviar_Mensagem",
            Sub(frm)
                Assert.True(Ate(Function() frm.cmdEnviar.Enabled), "o veículo não carregou")
                ' A non-empty text; an empty one is refused, as the required-fields test shows.
                frm.txtMensagem.Text = "Passar na base"
                frm.cmdEnviar.PerformClick()
                Programa.Espera(300)
            End Sub)
        Assert.Contains("Comando Enviado|Mensagem Enviada com Sucesso!", Programa.Mensagens)
        ' Messages reach the outbox as EnviaDadosFormularios for vehicle 1's serial and appear in
        ' the pending list under category "Mensagem".
        Assert.Contains(ComandosDepois(idAntes), Function(c) c.StartsWith("EnviaDadosFormularios|100001"))
        Assert.True(PendentesComPlaca("Mensagem", "ABC1D23"))

        ' The send method chosen for a hybrid unit with a satellite antenna (vehicle 6) is the one sent
        Inicia(INTERNO)
        idAntes = UltimoComando()
        AbreMenu(Of frmEnvioMensagem)("Ope_Enviar_Mensagem",
            Sub(frm)
                Assert.True(Ate(Function() frm.cmbVeiculo.EditValue IsNot Nothing), "os veículos não carregaram")
                frm.cmbCliente.EditValue = 2L
                frm.cmbVeiculo.EditValue = 6L
                ' Waits until Enviar is enabled and the send-method combo is visible for vehicle
                ' 6.
                Assert.True(Ate(Function() frm.cmdEnviar.Enabled AndAlso frm.cmbFormaEnvio.Visible), "o veículo 6 não carregou")
                frm.cmbFormaEnvio.EditValue = 8L
                frm.txtMensagem.Text = "Passar na base"
                frm.cmdEnviar.PerformClick()
                Programa.Espera(300)
            End Sub)
        ' As with commands, the chosen method 8 ends up as idPrioridade on the row for serial
        ' 100006.
        Assert.Equal("8", CStr(Valor("SELECT idPrioridade FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0 AND NumSerie = '100006'", idAntes)))
    End Sub

    <Fact>
    Public Sub ComandoLoteAgendaBloqueioELista()
        Inicia()
        ' Soft-deletes every batch command, so the list holds only what this test saves.
        Programa.Consulta("UPDATE tbComandoLote SET FakeDelete = 1")
        ' A command of the list that needs no scheduling
        Programa.Consulta("INSERT INTO tbConteudoAuxiliar (NomeLista, ItemLista, ValorLista, Ordem) SELECT 'ComandoLote', 'Desbloqueio', '4', 4 FROM DUAL " &
                          "WHERE NOT EXISTS (SELECT 1 FROM tbConteudoAuxiliar WHERE NomeLista = 'ComandoLote' AND ItemLista = 'Desbloqueio')")
        AbreMenu(Of frmComandoLote)("Ope_Comando_Lote",
            Sub(frm)
                frm.cmdNovoRegistro.PerformClick()
                ' A new record loads the vehicles that have no command yet; the wait lasts until
                ' that grid has rows.
                Assert.True(Ate(Function() frm.grdViewVeiculoCadComandoAgendado.RowCount > 0), "veículos sem comando não carregaram")
                ' The command is chosen by its tbConteudoAuxiliar id, looked up by its list item
                ' name.
                frm.cmbComando.EditValue = CLng(Valor("SELECT idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'ComandoLote' AND ItemLista = 'Bloqueio Agendado'"))
                ' Two hours ahead. A time earlier than now is refused, as
                ' ComandoLoteRecusaDataPassadaESemVeiculo shows.
                frm.dtAgendBloqueio.DateTime = Now.AddHours(2)
                ' Selects only vehicle 3, whose plate GHI7J89 identifies the saved row in the list
                ' below.
                frm.grdViewVeiculoCadComandoAgendado.SelectRow(Linha(frm.grdViewVeiculoCadComandoAgendado, "idVeiculo", 3))
                frm.cmdSalvar.PerformClick()
                Assert.True(Ate(Function() Linha(frm.grdRegistro, "Placa", "GHI7J89") >= 0), "o comando não apareceu na lista")
                ' The Comando column shows the list item name of the chosen command.
                Assert.Equal("Bloqueio Agendado", frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "Placa", "GHI7J89"), "Comando").ToString)

                ' Deleting it takes it off the list
                frm.grdRegistro.FocusedRowHandle = Linha(frm.grdRegistro, "Placa", "GHI7J89")
                ' The Yes is queued for the delete confirmation. ExcluirRegistro is called
                ' directly and acts on the focused row.
                Programa.Respostas.Enqueue(DialogResult.Yes)
                frm.ExcluirRegistro()
                Assert.True(Ate(Function() Linha(frm.grdRegistro, "Placa", "GHI7J89") < 0), "o comando excluído continua na lista")

                ' A command that needs no scheduling leaves both dates disabled and empty, and is saved
                frm.cmdNovoRegistro.PerformClick()
                frm.cmbComando.EditValue = CLng(Valor("SELECT idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'ComandoLote' AND ItemLista = 'Desbloqueio'"))
                ' Clears the earlier selection so that the batch holds only vehicle 3.
                frm.grdViewVeiculoCadComandoAgendado.ClearSelection()
                frm.grdViewVeiculoCadComandoAgendado.SelectRow(Linha(frm.grdViewVeiculoCadComandoAgendado, "idVeiculo", 3))
                frm.cmdSalvar.PerformClick()
                ' A command without scheduling is found by its Comando text, since vehicle 3's
                ' plate may still match other rows.
                Assert.True(Ate(Function() Linha(frm.grdRegistro, "Comando", "Desbloqueio") >= 0), "o comando sem agendamento não foi salvo")
            End Sub)
        ' Exactly two save messages: one for the scheduled block and one for the unscheduled
        ' command.
        Assert.Equal(2, Programa.Mensagens.Where(Function(m) m = "Salvar Comando em Lote|Registro cadastrado com sucesso.").Count)
        Assert.Contains("Excluir Comando em Lote|Registro excluído com sucesso.", Programa.Mensagens)
    End Sub

    <Fact>
    Public Sub AssociarMotoristaListaEDesfazAAssociacao()
        Inicia()
        AbreMenu(Of frmAssociarMotoristaVeiculo)("Ope_Associar_Motorista",
            Sub(frm)
                ' Vehicle 2 (plate DEF4G56) and driver 2, who is listed as Pedro Oliveira.
                frm.cmbVeiculo.EditValue = 2L
                frm.cmbMotoristas.EditValue = 2L
                ' Answers the save confirmation.
                Programa.Respostas.Enqueue(DialogResult.Yes)
                frm.btnSalvar.PerformClick()
                Assert.True(Ate(Function() Linha(frm.grdRegistro, "Motorista", "Pedro Oliveira") >= 0), "a associação não apareceu")
                Dim i = Linha(frm.grdRegistro, "Motorista", "Pedro Oliveira")
                ' StartsWith, because the Veículo column may hold more than the plate.
                Assert.StartsWith("DEF4G56", frm.grdRegistro.GetRowCellValue(i, "Veículo").ToString)

                frm.grdRegistro.FocusedRowHandle = i
                Programa.Respostas.Enqueue(DialogResult.Yes)
                ' btnCancelar is the button editor of a grid cell. It is pressed through
                ' PressionaBotao on the focused row, and the queued Yes answers its confirmation.
                PressionaBotao(frm.btnCancelar)
                Assert.True(Ate(Function() Linha(frm.grdRegistro, "Motorista", "Pedro Oliveira") < 0), "a associação cancelada continua na lista")
            End Sub)
    End Sub

    <Fact>
    Public Sub SolicitarPosicaoChegaAoCommandManagerEAosPendentes()
        Inicia()
        Dim idAntes = UltimoComando()
        AbreMenu(Of frmSolicitacaoPosicao)("Ope_Solicitar_Posicao",
            Sub(frm)
                Assert.True(Ate(Function() frm.cmdEnviar.Enabled), "o veículo não carregou")
                ' Requests the position for the default vehicle 1.
                frm.cmdEnviar.PerformClick()
                Programa.Espera(300)
            End Sub)
        Assert.Contains("Solicitação Enviada|Solicitação enviada com sucesso!", Programa.Mensagens)
        Assert.Contains(ComandosDepois(idAntes), Function(c) c.StartsWith("SolicitaPosicao|100001"))
        ' The request must also appear among the pending entries under category
        ' "SolicitacaoPosicao".
        Assert.True(PendentesComPlaca("SolicitacaoPosicao", "ABC1D23"))
    End Sub

    <Fact>
    Public Sub SolicitarRevisaoMarcaOVeiculo()
        Inicia()
        Try
            AbreMenu(Of frmRevisaoManutencaoVeiculos)("Ope_Solicitar_Revisao",
                Sub(frm)
                    ' The list must contain vehicle 3 before its row can be focused.
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idVeiculo", 3) >= 0), "a lista não carregou")
                    frm.grdRegistro.FocusedRowHandle = Linha(frm.grdRegistro, "idVeiculo", 3)
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    PressionaBotao(frm.btnRevisao)
                    ' The grid's Status column changes to "Revisão Solicitada" once the request is
                    ' saved.
                    Assert.True(Ate(Function() frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "idVeiculo", 3), "Status").ToString = "Revisão Solicitada"))
                End Sub)
            Assert.Contains("Solicitação de Revisão|Solicitação efetuada com sucesso!", Programa.Mensagens)
        Finally
            ' Removes the request, so the next run finds vehicle 3 unmarked.
            Programa.Consulta("DELETE FROM tbRevisaoManutencaoVeiculo WHERE idVeiculo = 3")
        End Try
    End Sub

    <Fact>
    Public Sub InformarManutencaoMudaOStatusDoVeiculo()
        Inicia()
        Try
            ' The same screen class as the revision request, opened from another menu item; the
            ' title assert confirms which of the two modes is open.
            AbreMenu(Of frmRevisaoManutencaoVeiculos)("Ope_Informar_Manutencao",
                Sub(frm)
                    Assert.Equal("Informar Manutenção do Veículo", frm.Text)
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idVeiculo", 3) >= 0), "a lista não carregou")
                    frm.grdRegistro.FocusedRowHandle = Linha(frm.grdRegistro, "idVeiculo", 3)
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    PressionaBotao(frm.btnManutencao)
                    Assert.True(Ate(Function() frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "idVeiculo", 3), "Status").ToString = "Em Manutenção"))
                End Sub)
            Assert.Contains("Informação de Manutenção|Informação registrada com sucesso!", Programa.Mensagens)
            ' The vehicle's stored status is "Manutenção", while the grid shows "Em Manutenção".
            Assert.Equal("Manutenção", Valor("SELECT s.Status FROM tbVeiculo v JOIN tbStatusVeiculo s ON s.idStatusVeiculo = v.idStatusVeiculo WHERE v.idVeiculo = 3").ToString)
        Finally
            Programa.Consulta("DELETE FROM tbRevisaoManutencaoVeiculo WHERE idVeiculo = 3")
            ' Puts vehicle 3 back on status 1 after its maintenance rows are removed, so the other
            ' tests find it as before.
            Programa.Consulta("UPDATE tbVeiculo SET idStatusVeiculo = 1 WHERE idVeiculo = 3")
        End Try
    End Sub

    <Fact>
    Public Sub AtivarDesativarEntradaEnviaParaEquipamentoVirtec()
        Inicia()
        Dim idAntes = UltimoComando()
        Try
            ' CriaVeiculo writes one input (Ignição) for the vehicle, which is what gives
            ' grdViewSensor a row to send.
            CriaVeiculo(1102, "VT-200", "Virtec")
            AbreMenu(Of frmAtivaDesativaEntrada)("Ope_Ativar_Desativar_Alerta_Veiculo",
                Sub(frm)
                    Assert.True(Ate(Function() frm.cmbVeiculo.EditValue IsNot Nothing), "os veículos não carregaram")
                    frm.cmbVeiculo.EditValue = 1102L
                    Assert.True(Ate(Function() frm.cmdEnviar.Enabled AndAlso frm.grdViewSensor.RowCount > 0), "as entradas do veículo não carregaram")
                    frm.cmdEnviar.PerformClick()
                    Programa.Espera(300)
                End Sub)
            Assert.Contains("Comando Enviado|Comando de Ativação/Desativação de Entradas Enviado ao Gateway com Sucesso!", Programa.Mensagens)
            ' The command goes to the serial that CriaVeiculo made, TST1102.
            Assert.Contains(ComandosDepois(idAntes), Function(c) c.StartsWith("EnviaConfiguracaoEntrada|TST1102"))
        Finally
            RemoveVeiculo(1102)
        End Try
    End Sub

    <Fact>
    Public Sub InserirObservacaoGravaNoVeiculo()
        Inicia()
        ' Ticks make the text unique to this run, so the two queries below find this run's row and
        ' not an older one.
        Dim strTexto = "Observação de teste " & Now.Ticks
        AbreMenu(Of frmInserirObservacao)("Ope_Inserir_Observacao_Veiculo_Grid",
            Sub(frm)
                frm.cmbVeiculo.EditValue = 1L
                frm.txtObservacao.Text = strTexto
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
            End Sub)
        Assert.Contains("Inserir Observação|Registro cadastrado com sucesso.", Programa.Mensagens)
        ' The latest observation is kept on the vehicle itself, and a history row records where it
        ' came from.
        Assert.Equal(strTexto, Valor("SELECT Observacao FROM tbVeiculo WHERE idVeiculo = 1").ToString)
        Assert.Equal("VEÍCULO - GRID PRINCIPAL", Valor("SELECT Origem FROM tbObservacaoVeiculo WHERE idVeiculo = 1 AND Observacao = @p0", strTexto).ToString)
    End Sub

    <Fact>
    Public Sub GerarContraSenhaMostraASequenciaDeIgnicao()
        Inicia()
        Dim idAntes = UltimoComando()
        Try
            CriaVeiculo(1101, "LMU 800", "CalAmp")
            AbreMenu(Of frmContraSenha)("Ope_Gerar_Contra_Senha",
                Sub(frm)
                    Assert.True(Ate(Function() frm.cmbVeiculo.EditValue IsNot Nothing), "os veículos não carregaram")
                    frm.cmbVeiculo.EditValue = 1101L
                    ' The equipment row written by CriaVeiculo has HabilitaContraSenha = 1.
                    Assert.True(frm.cmdGerarContraSenha.Enabled)
                    frm.txtSenha.Text = "A7K"
                    frm.cmdGerarContraSenha.PerformClick()
                    Programa.Espera(300)
                    ' Three pairs of digits joined by " - ", for example "12 - 34 - 56".
                    Assert.Matches("^\d\d - \d\d - \d\d$", frm.txtContraSenhaImobilizador.Text)
                    Assert.True(frm.pnlContraSenha.Visible)
                End Sub)
            ' Generating the counter-password also records a GeraContraSenha command for serial
            ' TST1101.
            Assert.Contains(ComandosDepois(idAntes), Function(c) c.StartsWith("GeraContraSenha|TST1101"))
        Finally
            RemoveVeiculo(1101)
        End Try
    End Sub

    ''' <summary>
    ''' An S300 Plus chosen after the list's first vehicle (one without the map): its map loads, and the counter-password
    ''' its tracker answers (written as the trackers' server writes it) is shown with its address.
    ''' </summary>
    <Fact>
    Public Sub GerarContraSenhaDeVeiculoEscolhidoDepoisCarregaOMapa()
        Inicia()
        Try
            CriaVeiculo(1107, "S300 Plus", "Satlink")
            AbreMenu(Of frmContraSenha)("Ope_Gerar_Contra_Senha",
                Sub(frm)
                    Assert.True(Ate(Function() frm.cmbVeiculo.EditValue IsNot Nothing), "os veículos não carregaram")
                    frm.cmbVeiculo.EditValue = 1107L
                    Dim pagina = Mono.WebKit.Pagina.DoControle(frm.wbMapa)
                    ' The map page must be loaded before the address can be asked of it.
                    Assert.True(pagina IsNot Nothing AndAlso pagina.Url.EndsWith("ContraSenha.html"), "o mapa não carregou")
                    ' Presets the page's answer to RetornaEndereco. txtEndereco must show this
                    ' same text at the end.
                    pagina.Respostas("RetornaEndereco") = "Praça da Sé, 100 - Sé"
                    frm.txtSenha.Text = "A7K2M9P4Q1R8S"
                    frm.cmdGerarContraSenha.PerformClick()
                    ' Writes the tracker's reply the way its server would: an inbox row for serial
                    ' TST1107 whose XML carries the password, a validity in the current UTC time,
                    ' and a position.
                    Programa.Consulta("INSERT INTO Comunicacao.tbInboxStatus (NumSerie, idComando, Status, Mensagem, DataCadastro) VALUES ('TST1107', 3, 1, @p0, NOW())",
                                      "<Package><Data Password=""X7Y8Z9"" Validity=""" & Now.ToUniversalTime.ToString("yyyy-MM-dd HH:mm:ss") & """ Lat=""-23.5"" Long=""-46.6""/></Package>")
                    ' The reply fields become enabled only after the screen has read the inbox
                    ' row.
                    Assert.True(Ate(Function() frm.pnlCamposContraSenha.Enabled), "a contra-senha não apareceu")
                    Assert.Equal("X7Y8Z9", frm.txtContraSenha.Text)
                    ' Compares screen rectangles: neither reply field may overlap the
                    ' client/vehicle panel, and both must be visible.
                    Dim caixa = frm.PanelControl1.RectangleToScreen(frm.PanelControl1.ClientRectangle)
                    For Each t In {frm.txtContraSenha, frm.txtValidade}
                        Assert.True(t.Visible AndAlso Not caixa.IntersectsWith(t.RectangleToScreen(t.ClientRectangle)), t.Name & " sob o cliente/veículo")
                    Next
                    Assert.Equal("Praça da Sé, 100 - Sé", frm.txtEndereco.Text)
                End Sub)
        Finally
            ' RemoveVeiculo clears the outbox but not the inbox, so the reply row is removed here
            ' first.
            Programa.Consulta("DELETE FROM Comunicacao.tbInboxStatus WHERE NumSerie = 'TST1107'")
            RemoveVeiculo(1107)
        End Try
    End Sub

    <Fact>
    Public Sub SolicitarEspelhamentoECancelarASolicitacao()
        Inicia()
        Try
            AbreMenu(Of frmSolicitarEspelhamento)("Ope_Solicitar_Espelhamento",
                Sub(frm)
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idVeiculo", 3) >= 0), "os veículos não carregaram")
                    ' Chooses entry 1 and refreshes before selecting vehicle 3, so the request
                    ' goes to that choice.
                    frm.cmbGR_Associacao.EditValue = 1L
                    frm.cmdAtualizar.PerformClick()
                    Programa.Espera(500)
                    frm.grdRegistro.SelectRow(Linha(frm.grdRegistro, "idVeiculo", 3))
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    frm.btnEspelhar.PerformClick()
                    ' After the request, the Status column of vehicle 3 reads "Solicitado".
                    Assert.True(Ate(Function() frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "idVeiculo", 3), "Status").ToString = "Solicitado"), "a solicitação não apareceu")

                    frm.grdRegistro.FocusedRowHandle = Linha(frm.grdRegistro, "idVeiculo", 3)
                    ' No answer is queued for the cancel; the status must come back empty.
                    PressionaBotao(frm.btnCancelar)
                    Assert.True(Ate(Function() frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "idVeiculo", 3), "Status").ToString = ""), "a solicitação cancelada continua")
                End Sub)
        Finally
            ' Removes whatever mirroring row vehicle 3 was left with.
            Programa.Consulta("DELETE FROM tbVeiculoGerenciadoraRiscoSeguradora WHERE idVeiculo = 3")
        End Try
    End Sub

    <Fact>
    Public Sub AceitarEEncerrarEspelhamento()
        Inicia()
        Try
            Programa.Consulta("DELETE FROM tbVeiculoGerenciadoraRiscoSeguradora WHERE idVeiculo = 3")
            ' Starts from a single pending request for vehicle 3, made by user 1 to entry 2.
            Programa.Consulta("INSERT INTO tbVeiculoGerenciadoraRiscoSeguradora (idVeiculo, idGerenciadoraRisco, Status, DataSolicitacao, idUsuarioSolicitacao) VALUES (3, 2, 'Solicitado', NOW(), 1)")
            AbreMenu(Of frmAceitarRecusarEncerrarEspelhamento)("Ope_Aceitar_Espelhamento",
                Sub(frm)
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "Placa", "GHI7J89") >= 0), "a solicitação não apareceu")
                    frm.grdRegistro.SelectRow(Linha(frm.grdRegistro, "Placa", "GHI7J89"))
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    frm.btnAceitar.PerformClick()
                    ' An accepted request leaves the list of pending requests.
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "Placa", "GHI7J89") < 0), "a solicitação aceita continua pendente")
                End Sub)
            AbreMenu(Of frmAceitarRecusarEncerrarEspelhamento)("Ope_Encerrar_Espelhamento",
                Sub(frm)
                    ' The same screen class, opened for ending, lists the accepted mirroring.
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "Placa", "GHI7J89") >= 0), "o espelhamento aceito não apareceu")
                    frm.grdRegistro.SelectRow(Linha(frm.grdRegistro, "Placa", "GHI7J89"))
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    frm.btnEncerrar.PerformClick()
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "Placa", "GHI7J89") < 0), "o espelhamento encerrado continua")
                End Sub)
            ' Ending keeps the row and marks it "Encerrado".
            Assert.Equal("Encerrado", Valor("SELECT Status FROM tbVeiculoGerenciadoraRiscoSeguradora WHERE idVeiculo = 3").ToString)
        Finally
            Programa.Consulta("DELETE FROM tbVeiculoGerenciadoraRiscoSeguradora WHERE idVeiculo = 3")
        End Try
    End Sub

    <Fact>
    Public Sub TrocarGrupoMensagemListaOsFormulariosEEnvia()
        Inicia()
        Dim idAntes = UltimoComando()
        AbreMenu(Of frmTrocaGrupoFormulario)("Ope_Trocar_Grupo_Mensagem",
            Sub(frm)
                Assert.True(Ate(Function() frm.cmdEnviar.Enabled AndAlso frm.grdViewAtuador.RowCount > 0), "os formulários do grupo não carregaram")
                ' The group has five forms.
                Assert.Equal(5, frm.grdViewAtuador.RowCount)
                frm.cmdEnviar.PerformClick()
                Programa.Espera(300)
            End Sub)
        Assert.Contains("Troca de Grupo de Mensagem|Troca de grupo de mensagem enviada com sucesso", Programa.Mensagens)
        Assert.Contains(ComandosDepois(idAntes), Function(c) c.StartsWith("AlteraGrupoFormularios|100001"))
    End Sub

    <Fact>
    Public Sub EmbarcarMacrosEnviaOGrupoEListaAsMacros()
        Inicia()
        Dim idAntes = UltimoComando()
        AbreMenu(Of frmEmbarcarMacros)("Ope_Embarcar_Macros",
            Sub(frm)
                Assert.True(Ate(Function() Linha(frm.grdVeiculos, "idVeiculo", 1) >= 0), "os veículos não carregaram")
                frm.grdVeiculos.SelectRow(Linha(frm.grdVeiculos, "idVeiculo", 1))
                Programa.Respostas.Enqueue(DialogResult.Yes)
                ' The click returns once the upload loop has ended (the screen then reloads its list).
                frm.cmdEmbarcar.PerformClick()
                Assert.True(frm.cmdEmbarcar.Enabled)
            End Sub)
        Assert.Contains("Embarcar Macros|Macros embarcadas com sucesso!", Programa.Mensagens)
        Assert.Contains(ComandosDepois(idAntes), Function(c) c.StartsWith("EnviaFormulariosGrupo|100001"))
        ' Five forms stored for equipment 1 in group 2, one per macro sent.
        Assert.Equal(5L, CLng(Valor("SELECT COUNT(*) FROM tbEquipamentoFormulario WHERE idEquipamento = 1 AND idGrupo = 2")))
        Assert.Equal("Macro Embarcada", Valor("SELECT Mensagem FROM tbLogEmbarqueMacros WHERE idVeiculo = 1 ORDER BY idLogEmbarqueMacros DESC LIMIT 1").ToString)
    End Sub

    ''' <summary>
    ''' S300 upload: the screen waits for the trackers' acknowledgements, which the test writes as the trackers'
    ''' server would: the clear request confirmed (Status 3), one delivery (command 116) per macro of the group, and a
    ''' new row 133 with Status 3 for the group change (the screen's baseline is taken after the request's own row).
    ''' </summary>
    <Fact>
    Public Sub EmbarcarMacrosS300AguardaOsAcksDoRastreador()
        Inicia()
        ' Holds the outbox ids already answered, so each request is answered once.
        Dim tratados As New HashSet(Of Long)
        ' A Windows Forms timer ticks on the UI thread, so these acks are written only while the
        ' screen's wait lets the message loop run during the click.
        Dim tmr As New Timer With {.Interval = 300}
        AddHandler tmr.Tick,
            Sub()
                ' Only rows of this serial that are still at Status 0 are considered.
                For Each r As DataRow In Programa.Consulta("SELECT idOutboxStatus, idComando FROM Comunicacao.tbOutboxStatus WHERE NumSerie = 'TST1106' AND Status = 0").Rows
                    Dim id = CLng(r(0))
                    ' Add returns False for an id handled before. The 113 and 133 requests stay at
                    ' Status 0, because only new rows get 3, so without this check they would be
                    ' answered again on every tick.
                    If Not tratados.Add(id) Then Continue For
                    Select Case CInt(r(1))
                        Case 111
                            ' The 111 request is confirmed in place with Status 3.
                            Programa.Consulta("UPDATE Comunicacao.tbOutboxStatus SET Status = 3, DataStatus = NOW() WHERE idOutboxStatus = @p0", id)
                        Case 113, 133
                            ' A 113 request yields five rows with command 116, one per macro,
                            ' which matches "Macro 05 de 5"; a 133 request yields one new 133 row.
                            Dim intQtd = If(CInt(r(1)) = 113, 5, 1)
                            For i = 1 To intQtd
                                ' Copies serial, equipment, vehicle, command name and category
                                ' from the request row, with the new idComando and Status 3.
                                Programa.Consulta("INSERT INTO Comunicacao.tbOutboxStatus (NumSerie, idComando, Status, idEquipamento, idVeiculo, NomeComando, CategoriaComando, DataCadastro, DataStatus) " &
                                                  "SELECT NumSerie, @p1, 3, idEquipamento, idVeiculo, NomeComando, CategoriaComando, NOW(), NOW() FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus = @p0",
                                                  id, If(CInt(r(1)) = 113, 116, 133))
                            Next
                    End Select
                Next
            End Sub
        Try
            CriaVeiculo(1106, "S300 Plus", "Satlink")
            ' CriaVeiculo writes HabilitaTeclado = 0; only this vehicle is switched to 1.
            Programa.Consulta("UPDATE tbEquipamento SET HabilitaTeclado = 1 WHERE idEquipamento = 1106")
            AbreMenu(Of frmEmbarcarMacros)("Ope_Embarcar_Macros",
                Sub(frm)
                    Assert.True(Ate(Function() Linha(frm.grdVeiculos, "idVeiculo", 1106) >= 0), "os veículos não carregaram")
                    frm.grdVeiculos.SelectRow(Linha(frm.grdVeiculos, "idVeiculo", 1106))
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    ' Started just before the click and stopped right after it, because
                    ' PerformClick returns only when the upload has ended.
                    tmr.Start()
                    Dim inicio = Now
                    frm.cmdEmbarcar.PerformClick()
                    tmr.Stop()
                    ' Fails if the screen waited its full time instead of seeing the acks.
                    Assert.True(Now.Subtract(inicio).TotalSeconds < 60, "a tela não viu os acks")
                    Dim itens = frm.lstMensagens.Items.Cast(Of Object).Select(Function(o) o.ToString).ToList
                    Assert.Contains(itens, Function(m) m.Contains("Macros(s) Apagada(s)"))
                    Assert.Contains(itens, Function(m) m.Contains("Macro 05 de 5 Embarcada"))
                    Assert.Contains(itens, Function(m) m.Contains("Grupo de Macro(s) Ajustado"))
                    ' None of the waits timed out.
                    Assert.DoesNotContain(itens, Function(m) m.Contains("Timeout"))
                End Sub)
            Assert.Contains("Embarcar Macros|Macros embarcadas com sucesso!", Programa.Mensagens)
            Assert.Equal("Macro Embarcada", Valor("SELECT Mensagem FROM tbLogEmbarqueMacros WHERE idVeiculo = 1106 ORDER BY idLogEmbarqueMacros DESC LIMIT 1").ToString)
        Finally
            ' Disposing the timer in Finally stops it even when an assert fails.
            tmr.Dispose()
            RemoveVeiculo(1106)
        End Try
    End Sub

    ''' <summary>Cancelling an upload that waits for the trackers: the waits end and the log says so.</summary>
    <Fact>
    Public Sub EmbarcarMacrosCancelarInterrompeAEspera()
        Inicia()
        ' Set inside the action, so the timer's handler can reach the open screen.
        Dim tela As frmEmbarcarMacros = Nothing
        Dim tmr As New Timer With {.Interval = 300}
        AddHandler tmr.Tick,
            Sub()
                ' Waits until the 111 request has been recorded, which means the upload is already
                ' waiting on the tracker.
                If CLng(Valor("SELECT COUNT(*) FROM Comunicacao.tbOutboxStatus WHERE NumSerie = 'TST1106' AND idComando = 111")) = 0 Then Return
                ' Stops the timer first so that Cancelar is pressed only once.
                tmr.Stop()
                tela.cmbCancelar.PerformClick()
            End Sub
        Try
            CriaVeiculo(1106, "S300 Plus", "Satlink")
            Programa.Consulta("UPDATE tbEquipamento SET HabilitaTeclado = 1 WHERE idEquipamento = 1106")
            AbreMenu(Of frmEmbarcarMacros)("Ope_Embarcar_Macros",
                Sub(frm)
                    tela = frm
                    Assert.True(Ate(Function() Linha(frm.grdVeiculos, "idVeiculo", 1106) >= 0), "os veículos não carregaram")
                    frm.grdVeiculos.SelectRow(Linha(frm.grdVeiculos, "idVeiculo", 1106))
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    tmr.Start()
                    Dim inicio = Now
                    frm.cmdEmbarcar.PerformClick()
                    Assert.True(Now.Subtract(inicio).TotalSeconds < 60, "o cancelamento não interrompeu a espera")
                    Assert.Contains(frm.lstMensagens.Items.Cast(Of Object), Function(o) o.ToString.Contains("Embarque de Macros Cancelado"))
                End Sub)
            ' The cancel asks for confirmation before it stops the upload.
            Assert.True(Mensagem("Cancelamento de Envio|Deseja cancelar o embarque das macros?"))
            ' The log records the cancelled upload for the vehicle.
            Assert.Equal("Embarque Cancelado", Valor("SELECT Mensagem FROM tbLogEmbarqueMacros WHERE idVeiculo = 1106 ORDER BY idLogEmbarqueMacros DESC LIMIT 1").ToString)
        Finally
            tmr.Dispose()
            RemoveVeiculo(1106)
        End Try
    End Sub

    <Fact>
    Public Sub ExibirPontosDeInteresseColocaOsPOIsNoMapa()
        Inicia()
        Dim principal = AbrePrincipal()
        Dim item = Programa.ItemMenu(principal.mnuPrincipal.Items, "Ope_Exibir_Ponto_Interesse")
        ' The POIs go to the map once its page has loaded: the map view is chosen first, as the user does.
        Dim paineis As Control() = {principal.pnlMostraGrid, principal.pnlMostraGridMapa, principal.pnlMostraMapa, principal.pnlDashboard}
        Dim intVisao = Global.Dalredex.My.MySettings.Default.ExibicaoTelaPrincipal
        ' Only scripts run after this count are looked at, via Skip.
        Dim qtdAntes = principal.wvMapaPrincipal.ExecutedScripts.Count
        Try
            Clica(principal.pnlMostraMapa)
            ' RecebeItensMenu being run shows that the map page has loaded.
            Assert.True(Ate(Function() principal.wvMapaPrincipal.ExecutedScripts.Skip(qtdAntes).Any(Function(s) s.StartsWith("RecebeItensMenu("))), "o mapa não carregou")
            qtdAntes = principal.wvMapaPrincipal.ExecutedScripts.Count
            ' Starts unchecked. If the click did not check the item, a second click does, so it
            ' ends checked whether or not the item toggles itself.
            item.Checked = False
            item.PerformClick()
            If Not item.Checked Then item.PerformClick()
            ' The checked item sends the POIs, including "Base Central São Paulo", in an
            ' IncluirPOIs call.
            Assert.True(Ate(Function() principal.wvMapaPrincipal.ExecutedScripts.Skip(qtdAntes).Any(Function(s) s.StartsWith("IncluirPOIs(") AndAlso s.Contains("Base Central São Paulo"))),
                        "os pontos de interesse não foram ao mapa")
            ' Unchecked, the map gets an empty list
            qtdAntes = principal.wvMapaPrincipal.ExecutedScripts.Count
            item.PerformClick()
            ' Unchecking sends exactly IncluirPOIs('');.
            Assert.True(Ate(Function() principal.wvMapaPrincipal.ExecutedScripts.Skip(qtdAntes).Contains("IncluirPOIs('');")), "os pontos de interesse continuam no mapa")
        Finally
            Clica(paineis(intVisao))
        End Try
    End Sub

    <Fact>
    Public Sub LogoffUsuarioEncerraASessaoSelecionada()
        Inicia()
        Try
            Programa.Consulta("DELETE FROM tbUsuarioLogado WHERE idUsuario = 3")
            ' An open session for user 3 with key 'abc'.
            Programa.Consulta("INSERT INTO tbUsuarioLogado (idUsuario, idModuloSistema, DataLogin, DataOperacao, Status, ChaveAutenticacao) VALUES (3, 20150325164100, NOW(), NOW(), 1, 'abc')")
            AbreMenu(Of frmLogoffUsuario)("Ope_Logoff_Usuario",
                Sub(frm)
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idUsuario", 3) >= 0), "a sessão não apareceu")
                    frm.grdRegistro.SelectRow(Linha(frm.grdRegistro, "idUsuario", 3))
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    frm.cmdDerrubar.PerformClick()
                    Programa.Espera(300)
                    ' Refreshes so the grid reads the session's new state.
                    frm.cmdAtualizar.PerformClick()
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idUsuario", 3) >= 0 AndAlso frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "idUsuario", 3), "Status").ToString = "Encerrando"))
                End Sub)
            Assert.Contains("Encerrar Acessos de Usuários Online|Solicitação de encerramento enviada com sucesso!", Programa.Mensagens)
            ' The request to end a session sets its key to 99999, as frmUsuarioLogado expects in
            ' InicioTests.
            Assert.Equal("99999", Valor("SELECT ChaveAutenticacao FROM tbUsuarioLogado WHERE idUsuario = 3").ToString)
        Finally
            Programa.Consulta("DELETE FROM tbUsuarioLogado WHERE idUsuario = 3")
        End Try
    End Sub

    <Fact>
    Public Sub CancelarMonitoramentoDedicadoTiraOVeiculoDaLista()
        ' This item is seen only by internal users.
        Inicia(INTERNO)
        Try
            ' Dedicated monitoring of vehicle 3 by user 1 with ignition monitoring on, shown as
            ' "Sim" in MonitorarIgn.
            Programa.Consulta("INSERT INTO tbVeiculoMonitoramentoDedicado (idVeiculo, idUsuario, FlagMonitorarIgnicao) VALUES (3, 1, 1)")
            Programa.Consulta("UPDATE tbVeiculo SET FlagMonitoramentoDedicado = 1 WHERE idVeiculo = 3")
            AbreMenu(Of frmCancelarMonitoramentoDedicado)("Oper_Cancelr_Monit_Dedic",
                Sub(frm)
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idVeiculo", 3) >= 0), "o monitoramento não apareceu")
                    Assert.Equal("Sim", frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "idVeiculo", 3), "MonitorarIgn").ToString)
                    frm.grdRegistro.SelectRow(Linha(frm.grdRegistro, "idVeiculo", 3))
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    ' On this screen, cmdEmbarcar is the button that cancels monitoring for the
                    ' selected rows.
                    frm.cmdEmbarcar.PerformClick()
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idVeiculo", 3) < 0), "o monitoramento cancelado continua na lista")
                End Sub)
            Assert.Contains("Monitoramento Dedicado|Monitoramento dedicado cancelado para os veículos selecionados.", Programa.Mensagens)
            ' Cancelling clears the vehicle's flag; the Finally below removes only the monitoring
            ' row.
            Assert.Equal(0L, CLng(Valor("SELECT FlagMonitoramentoDedicado FROM tbVeiculo WHERE idVeiculo = 3")))
        Finally
            Programa.Consulta("DELETE FROM tbVeiculoMonitoramentoDedicado WHERE idVeiculo = 3")
        End Try
    End Sub

    <Fact>
    Public Sub EmbarcarItensPGREnviaCercasELista()
        Inicia()
        Try
            CriaVeiculo(1103, "LMU 800", "CalAmp")
            ' A PGR as Cad_PGR_Embarcador_Regiao saves it: a group with FlagPGR = 1 and its vehicles
            Programa.Consulta("DELETE FROM tbGrupo WHERE Nome = 'PGR de Teste'")
            ' A group counts as a PGR through FlagPGR = 1; its vehicle is linked through
            ' tbGrupoVeiculo.
            Programa.Consulta("INSERT INTO tbGrupo (idCliente, Nome, FlagPGR) VALUES (1, 'PGR de Teste', 1)")
            Dim idPGR = CLng(Valor("SELECT idGrupo FROM tbGrupo WHERE Nome = 'PGR de Teste'"))
            Programa.Consulta("INSERT INTO tbGrupoVeiculo (idGrupo, idVeiculo) VALUES (@p0, 1103)", idPGR)
            AbreMenu(Of frmEmbarcarItensPGR)("Ope_Embarcar_Itens_PGR",
                Sub(frm)
                    frm.cmbPGR.EditValue = idPGR
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idVeiculo", 1103) >= 0), "os veículos do PGR não carregaram")
                    ' Only fences are sent.
                    frm.chkCerca.Checked = True
                    frm.grdRegistro.SelectRow(Linha(frm.grdRegistro, "idVeiculo", 1103))
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    frm.cmdEmbarcar.PerformClick()
                    Programa.Espera(300)
                    frm.cmdAtualizar.PerformClick()
                    ' After the send and a refresh, the vehicle's fence column reads "Pendente".
                    Assert.True(Ate(Function() frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "idVeiculo", 1103), "Embarque de Cercas").ToString = "Pendente"))
                End Sub)
            Assert.True(Mensagem("Embarcar Itens PGR|Cercas enviadas para embarque."))
        Finally
            ' Dependent rows are removed before the group and the vehicle.
            Programa.Consulta("DELETE FROM tbEmbarqueCercaAlvoLote WHERE idVeiculo = 1103")
            Programa.Consulta("DELETE FROM tbGrupoVeiculo WHERE idVeiculo = 1103")
            Programa.Consulta("DELETE FROM tbGrupo WHERE Nome = 'PGR de Teste'")
            RemoveVeiculo(1103)
        End Try
    End Sub

    <Fact>
    Public Sub PGRCadastradoEmbarcaSeusLimitesDeTemperatura()
        Inicia()
        Dim idAntes = UltimoComando()
        Try
            CriaVeiculo(1107, "TTU 2830", "CalAmp")
            ' Soft-deletes the PGRs left by earlier runs under this name, so that the lookups
            ' below find only this run's PGR.
            Programa.Consulta("UPDATE tbGrupo SET FakeDelete = 1 WHERE Nome = 'PGR Temperatura'")
            ' An alert with index 1 and limits -18 to -12, with dates wide enough to cover any
            ' run.
            Programa.Consulta("INSERT INTO tbAlertaTemperatura (idOrganizacao, idCliente, IndiceTemp, DataInicio, DataFim, TempMinima, TempMaxima, Email) " &
                              "VALUES (1, 1, 1, '1900-01-01', '9999-12-31', -18, -12, 'pgr@temperatura.example')")
            ' Earlier runs' alerts are only soft-deleted, so MAX picks this run's row.
            Dim idAlerta = CLng(Valor("SELECT MAX(idAlertaTemperatura) FROM tbAlertaTemperatura WHERE Email = 'pgr@temperatura.example'"))
            ' The PGR made in Cad_PGR_Embarcador_Regiao, with the vehicle and the temperature alert added from frmItemPGR
            AbreMenu(Of frmPGR)("Cad_PGR_Embarcador_Regiao",
                Sub(frm)
                    ' Waits until the background load has finished and its progress bar is hidden.
                    Assert.True(Ate(Function() Not frm.bgwGrid.IsBusy AndAlso Not frm.pgpProgresso.Visible), "a lista não carregou")
                    frm.cmdNovoRegistro.PerformClick()
                    frm.cmbCliente.EditValue = 1L
                    frm.txtNome.Text = "PGR Temperatura"
                    frm.cmbComportamentoCerca.EditValue = 0L
                    frm.cmdSalvar.PerformClick()
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "Nome", "PGR Temperatura") >= 0), "o PGR não entrou na lista")
                    frm.grdRegistro.FocusedRowHandle = Linha(frm.grdRegistro, "Nome", "PGR Temperatura")
                    ' Opens the saved PGR for editing, so its item tabs can be used.
                    PressionaBotao(frm.btnEditar)
                    frm.tabItensPGR.SelectedTabPage = frm.tabVeiculoPGR
                    IncluiItensPGR(frm.cmdIncluirVeiculo, "idVeiculo", 1107L)
                    frm.tabItensPGR.SelectedTabPage = frm.tabTemperatura
                    IncluiItensPGR(frm.cmdNovoTemperatura, "idAlertaTemperatura", idAlerta)
                End Sub)
            ' FakeDelete = 0 picks the PGR saved just now.
            Dim idPGR = CLng(Valor("SELECT idGrupo FROM tbGrupo WHERE Nome = 'PGR Temperatura' AND FakeDelete = 0"))
            AbreMenu(Of frmEmbarcarItensPGR)("Ope_Embarcar_Itens_PGR",
                Sub(frm)
                    frm.cmbPGR.EditValue = idPGR
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idVeiculo", 1107) >= 0), "os veículos do PGR não carregaram")
                    frm.chkTemperatura.Checked = True
                    frm.grdRegistro.SelectRow(Linha(frm.grdRegistro, "idVeiculo", 1107))
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    frm.cmdEmbarcar.PerformClick()
                End Sub)
            ' The alert's IndiceTemp 1 is sent as IndiceSensor=0, with its minimum and maximum as
            ' they were stored.
            Assert.Equal("IndiceSensor=0 | LimiteMinimo=-18 | LimiteMaximo=-12",
                         Valor("SELECT Parametros FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0 AND NumSerie = 'TST1107' AND NomeComando = 'EnviaConfiguracaoTemperaturaCalamp'", idAntes))
            ' A PGR is not one of the groups of Cad_Grupo
            AbreMenu(Of frmGrupo)("Cad_Grupo",
                Sub(frm)
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "Nome", "Frota São Paulo") >= 0), "os grupos não carregaram")
                    ' -1 means no row: a PGR is not listed among the groups.
                    Assert.Equal(-1, Linha(frm.grdRegistro, "Nome", "PGR Temperatura"))
                End Sub)
        Finally
            Programa.Consulta("UPDATE tbAlertaTemperatura SET FakeDelete = 1 WHERE Email = 'pgr@temperatura.example'")
            ' Soft-deleted, as in the setup, so the group's id stays unused by later rows.
            Programa.Consulta("UPDATE tbGrupo SET FakeDelete = 1 WHERE Nome = 'PGR Temperatura'")
            Programa.Consulta("DELETE FROM tbGrupoVeiculo WHERE idVeiculo = 1107")
            RemoveVeiculo(1107)
        End Try
    End Sub

    <Fact>
    Public Sub EmbarcarListaMotoristaEnviaOsIButtons()
        Inicia()
        Dim idAntes = UltimoComando()
        Try
            CriaVeiculo(1104, "ST300H", "Suntech")
            Programa.Consulta("DELETE FROM tbListaMotorista WHERE Nome = 'Lista de Teste'")
            Programa.Consulta("INSERT INTO tbListaMotorista (idOrganizacao, idCliente, Nome) VALUES (1, 1, 'Lista de Teste')")
            Dim idLista = CLng(Valor("SELECT idListaMotorista FROM tbListaMotorista WHERE Nome = 'Lista de Teste'"))
            ' Drivers 1 and 2, whose iButton codes are expected joined by ';' in the parameters.
            Programa.Consulta("INSERT INTO tbListaMotoristaMotorista (idListaMotorista, idMotorista) VALUES (@p0, 1), (@p0, 2)", idLista)
            Programa.Consulta("INSERT INTO tbListaMotoristaVeiculo (idListaMotorista, idVeiculo) VALUES (@p0, 1104)", idLista)
            AbreMenu(Of frmEmbarcarListaMotorista)("Ope_Embarcar_ListaMotorista",
                Sub(frm)
                    frm.cmbListaMotorista.EditValue = idLista
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idVeiculo", 1104) >= 0), "os veículos da lista não carregaram")
                    ' iButtons only; RFID cards are left out.
                    frm.chkIbutton.Checked = True
                    frm.chkCartaoRFID.Checked = False
                    frm.grdRegistro.SelectRow(Linha(frm.grdRegistro, "idVeiculo", 1104))
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    frm.cmdEmbarcar.PerformClick()
                    Programa.Espera(300)
                End Sub)
            Assert.Contains("Embarcar Lista de Motorista|Lista de iButtons Enviada ao Gateway com Sucesso!", Programa.Mensagens)
            ' Exactly two commands in this order: clear first, then send.
            Assert.Equal({"LimpaConfiguracaoIButtonSuntech|TST1104", "EnviaConfiguracaoIButtonSuntech|TST1104"}, ComandosDepois(idAntes).ToArray)
            Assert.Contains("01A2B3C4D5000012;01A2B3C4D5000013", Valor("SELECT Parametros FROM Comunicacao.tbOutboxStatus WHERE NomeComando = 'EnviaConfiguracaoIButtonSuntech' ORDER BY idOutboxStatus DESC LIMIT 1").ToString)
            ' A list with no drivers left: the vehicle's iButtons are cleared and an empty list is sent
            Programa.Consulta("DELETE FROM tbListaMotoristaMotorista WHERE idListaMotorista = @p0", idLista)
            idAntes = UltimoComando()
            AbreMenu(Of frmEmbarcarListaMotorista)("Ope_Embarcar_ListaMotorista",
                Sub(frm)
                    frm.cmbListaMotorista.EditValue = idLista
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idVeiculo", 1104) >= 0), "os veículos da lista não carregaram")
                    frm.chkIbutton.Checked = True
                    frm.chkCartaoRFID.Checked = False
                    frm.grdRegistro.SelectRow(Linha(frm.grdRegistro, "idVeiculo", 1104))
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    frm.cmdEmbarcar.PerformClick()
                    Programa.Espera(300)
                End Sub)
            Assert.Equal({"LimpaConfiguracaoIButtonSuntech|TST1104", "EnviaConfiguracaoIButtonSuntech|TST1104"}, ComandosDepois(idAntes).ToArray)
        Finally
            ' The list's driver rows were removed in the test; its vehicle rows are removed here.
            Programa.Consulta("DELETE FROM tbListaMotorista WHERE Nome = 'Lista de Teste'")
            Programa.Consulta("DELETE FROM tbListaMotoristaVeiculo WHERE idVeiculo = 1104")
            RemoveVeiculo(1104)
        End Try
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Rules and error paths the jobs rest on
    ' ---------------------------------------------------------------------------------------------

    ''' <summary>A vehicle with a financial pending blocks a user who isn't internal, before any command.</summary>
    <Fact>
    Public Sub PendenciaFinanceiraBloqueiaUsuarioExterno()
        Inicia()
        Dim idAntes = UltimoComando()
        AbreMenu(Of frmTrocaGrupoFormulario)("Ope_Trocar_Grupo_Mensagem",
            Sub(frm)
                Assert.True(Ate(Function() frm.cmbVeiculo.EditValue IsNot Nothing))
                ' Vehicle 2 has a financial pending, and operadm is not internal.
                frm.cmbVeiculo.EditValue = 2L
                Programa.Espera(300)
                ' The screen disables Enviar, so nothing can be sent.
                Assert.False(frm.cmdEnviar.Enabled)
            End Sub)
        Assert.Contains("Pendência Financeira|Este veículo possui pendência financeira e o acesso a esta função foi desabilitado.", Programa.Mensagens)
        ' No command was recorded for the blocked vehicle.
        Assert.Empty(ComandosDepois(idAntes))
    End Sub

    ''' <summary>Required fields: the code's message, and nothing saved or sent.</summary>
    <Fact>
    Public Sub CamposObrigatoriosNaoGravamNemEnviam()
        Inicia()
        Dim idAntes = UltimoComando()
        AbreMenu(Of frmEnvioMensagem)("Ope_Enviar_Mensagem",
            Sub(frm)
                Assert.True(Ate(Function() frm.cmdEnviar.Enabled))
                frm.txtMensagem.Text = ""
                frm.cmdEnviar.PerformClick()
                ' Validation sets the field's ErrorText and shows no message box.
                Assert.Equal("O campo MENSAGEM não pode estar em branco!", frm.txtMensagem.ErrorText)
            End Sub)
        Dim qtdObs = CLng(Valor("SELECT COUNT(*) FROM tbObservacaoVeiculo"))
        AbreMenu(Of frmInserirObservacao)("Ope_Inserir_Observacao_Veiculo_Grid",
            Sub(frm)
                frm.cmbVeiculo.EditValue = 1L
                frm.txtObservacao.Text = ""
                frm.cmdSalvar.PerformClick()
                Assert.Equal("O campo OBSERVAÇÃO não pode estar em branco!", frm.txtObservacao.ErrorText)
            End Sub)
        AbreMenu(Of frmContraSenha)("Ope_Gerar_Contra_Senha",
            Sub(frm)
                Assert.True(Ate(Function() frm.cmbVeiculo.EditValue IsNot Nothing))
                frm.txtSenha.Text = ""
                frm.cmdGerarContraSenha.PerformClick()
                Assert.Equal("O campo SENHA não pode estar em branco!", frm.txtSenha.ErrorText)
            End Sub)
        ' The count is unchanged, so the empty observation was not saved.
        Assert.Equal(qtdObs, CLng(Valor("SELECT COUNT(*) FROM tbObservacaoVeiculo")))
        Assert.Empty(ComandosDepois(idAntes))
        ' None of the three refusals showed a message box.
        Assert.Empty(Programa.Mensagens)
    End Sub

    ''' <summary>
    ''' Batch commands: a past block time and an empty vehicle selection save nothing; a vehicle list that fails to
    ''' load leaves no vehicle of the previous client listed; a record list that fails to load is reported.
    ''' </summary>
    <Fact>
    Public Sub ComandoLoteRecusaDataPassadaESemVeiculo()
        Inicia()
        Dim qtd = CLng(Valor("SELECT COUNT(*) FROM tbComandoLote"))
        AbreMenu(Of frmComandoLote)("Ope_Comando_Lote",
            Sub(frm)
                frm.cmdNovoRegistro.PerformClick()
                Assert.True(Ate(Function() frm.grdViewVeiculoCadComandoAgendado.RowCount > 0))
                frm.cmbComando.EditValue = CLng(Valor("SELECT idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'ComandoLote' AND ItemLista = 'Bloqueio Agendado'"))
                ' An hour ago, which is refused with the field error below.
                frm.dtAgendBloqueio.DateTime = Now.AddHours(-1)
                frm.grdViewVeiculoCadComandoAgendado.SelectRow(0)
                frm.cmdSalvar.PerformClick()
                Assert.Equal("O campo BLOQUEAR APÓS deve conter uma data superior a data atual!", frm.dtAgendBloqueio.ErrorText)

                ' Nor is a batch saved with no command chosen
                frm.cmbComando.EditValue = Nothing
                ' With no command chosen, saving writes nothing and shows no message.
                frm.cmdSalvar.PerformClick()
                frm.cmbComando.EditValue = CLng(Valor("SELECT idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'ComandoLote' AND ItemLista = 'Bloqueio Agendado'"))

                ' Clearing the client and choosing it again
                frm.cmbCliente.EditValue = Nothing
                ' Clearing the client and choosing it again reloads its vehicles.
                frm.cmbCliente.EditValue = 1L
                Assert.True(frm.grdViewVeiculoCadComandoAgendado.RowCount > 0)

                frm.dtAgendBloqueio.DateTime = Now.AddHours(1)
                ' A future time but no vehicle selected.
                frm.grdViewVeiculoCadComandoAgendado.ClearSelection()
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
            End Sub)
        ' The whole first part raised just this one message, so the past date and the missing
        ' command caused no message box.
        Assert.Equal({"Erro ao Salvar Comando em Lote|É necessário selecionar pelo menos 1 veículo!"}, Programa.Mensagens.ToArray)
        Assert.Equal(qtd, CLng(Valor("SELECT COUNT(*) FROM tbComandoLote")))

        ' With the database out of reach, another client's vehicles and the list fail to load: the previous
        ' client's vehicles are not left to be saved for it, and both failures are shown
        Inicia(INTERNO)
        AbreMenu(Of frmComandoLote)("Ope_Comando_Lote",
            Sub(frm)
                frm.cmdNovoRegistro.PerformClick()
                ' Waits for the vehicles and for the background load to finish.
                Assert.True(Ate(Function() frm.grdViewVeiculoCadComandoAgendado.RowCount > 0 AndAlso Not frm.bgwGrid.IsBusy))
                ' Takes the other client: 2 if the current one is 1, otherwise 1.
                Dim idOutro = If(CLng(frm.cmbCliente.EditValue) = 1L, 2L, 1L)
                ' Points the settings' connection string at a server that cannot be reached, with
                ' a 2-second connect timeout so that the failures come quickly.
                Global.Dalredex.My.MySettings.Default.SetUserOverride("_3SConnectionString", "Data Source=127.0.0.1,1;Initial Catalog=Dalredex;User ID=dalredex;Password=dalredex;Connect Timeout=2")
                Try
                    frm.cmbCliente.EditValue = idOutro
                    ' The failed load leaves the grid empty, so the previous client's vehicles
                    ' cannot be saved for the new client.
                    Assert.Equal(0, frm.grdViewVeiculoCadComandoAgendado.RowCount)
                    frm.Atualizar()
                    Assert.True(Ate(Function() Mensagem("Comando em Lote|Erro ao carregar os registros")), "o erro da lista não foi mostrado")
                Finally
                    ' Restores the connection even when an assert fails, so the later tests can
                    ' reach the database.
                    Global.Dalredex.My.MySettings.Default.SetUserOverride("_3SConnectionString", strConexao)
                End Try
            End Sub)
        Assert.True(Mensagem("Comando em Lote|Erro ao carregar os veículos"), "o erro dos veículos não foi mostrado")
    End Sub

    ''' <summary>Equipment without support: frmAtivaDesativaEntrada answers "not supported" and sends nothing.</summary>
    <Fact>
    Public Sub AtivarDesativarEntradaRecusaEquipamentoSemSuporte()
        Inicia()
        Dim idAntes = UltimoComando()
        AbreMenu(Of frmAtivaDesativaEntrada)("Ope_Ativar_Desativar_Alerta_Veiculo",
            Sub(frm)
                ' Vehicle 1's equipment does not support this feature.
                Assert.True(Ate(Function() frm.cmdEnviar.Enabled AndAlso CLng(frm.cmbVeiculo.EditValue) = 1L), "o veículo 1 não carregou")
                frm.cmdEnviar.PerformClick()
                Programa.Espera(300)
            End Sub)
        Assert.Contains("Recurso Não Suportado|O equipamento instalado no veículo não possui suporte a este recurso.", Programa.Mensagens)
        ' Nothing was sent.
        Assert.Empty(ComandosDepois(idAntes))
    End Sub

    ''' <summary>Screens that act on grid selections say so when nothing is selected.</summary>
    <Fact>
    Public Sub SemSelecaoNaoHaAcao()
        Inicia(INTERNO)
        AbreMenu(Of frmLogoffUsuario)("Ope_Logoff_Usuario",
            Sub(frm)
                ' The selection is cleared before each action, so the screens find nothing
                ' selected.
                frm.grdRegistro.ClearSelection()
                frm.cmdDerrubar.PerformClick()
                Programa.Espera(300)
            End Sub)
        AbreMenu(Of frmSolicitarEspelhamento)("Ope_Solicitar_Espelhamento",
            Sub(frm)
                frm.grdRegistro.ClearSelection()
                frm.btnEspelhar.PerformClick()
                Programa.Espera(300)
            End Sub)
        AbreMenu(Of frmCancelarMonitoramentoDedicado)("Oper_Cancelr_Monit_Dedic",
            Sub(frm)
                frm.grdRegistro.ClearSelection()
                frm.cmdEmbarcar.PerformClick()
                Programa.Espera(300)
            End Sub)
        Assert.Contains("Encerrar Acessos de Usuários Online|Não há usuários selecionados. Por favor verifique e tente novamente.", Programa.Mensagens)
        Assert.Contains("Selecionar Veículos|Por favor, selecione um ou mais veículos para solicitar o espelhamento", Programa.Mensagens)
        Assert.Contains("Cancelar Monitoramento Dedicado|Não há veículos selecionados. Por favor verifique e tente novamente.", Programa.Mensagens)
    End Sub

    ''' <summary>Embarcar Telemetria GPS: the list loads; a row whose equipment isn't an S300 Plus gets the code's warning.</summary>
    <Fact>
    Public Sub EmbarcarTelemetriaRecusaModeloIncompativel()
        Inicia()
        Try
            ' The list shows the vehicles that have a telemetry setting, saved as the Cadastro de Telemetria GPS saves it.
            CriaVeiculo(1105, "MXT-150", "Maxtrack")
            Programa.Consulta("EXEC Ins_Dalredex_Cadastro_TelemetriaGPS @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7", 1105, 80, 60, 12, 14, 1000, 5, 5)
            AbreMenu(Of frmEmbarcarTelemetriaGPS)("Ope_Embarcar_TelemetriaGPS",
                Sub(frm)
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idVeiculo", 1105) >= 0), "a lista não carregou")
                    ' This screen acts on RowClick, hence ClicaLinha.
                    ClicaLinha(frm.grdRegistro, Linha(frm.grdRegistro, "idVeiculo", 1105))
                End Sub)
            ' The equipment model decides the outcome: MXT-150 gets the warning, while S300 Plus
            ' gets the send.
            Assert.Contains("Embarcar Telemetria|O veículo não possui um equipamento compatível com estes recursos!", Programa.Mensagens)
        Finally
            RemoveVeiculo(1105)
        End Try
    End Sub

    ''' <summary>Embarcar Telemetria GPS: a click on an S300 Plus row sends the setting to its tracker and shows the reply.</summary>
    <Fact>
    Public Sub EmbarcarTelemetriaEnviaAoEquipamentoCompativel()
        Inicia()
        Dim idAntes = UltimoComando()
        Try
            CriaVeiculo(1108, "S300 Plus", "Satlink")
            Programa.Consulta("EXEC Ins_Dalredex_Cadastro_TelemetriaGPS @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7", 1108, 80, 60, 12, 14, 1000, 5, 5)
            AbreMenu(Of frmEmbarcarTelemetriaGPS)("Ope_Embarcar_TelemetriaGPS",
                Sub(frm)
                    Assert.True(Ate(Function() Linha(frm.grdRegistro, "idVeiculo", 1108) >= 0), "a lista não carregou")
                    ClicaLinha(frm.grdRegistro, Linha(frm.grdRegistro, "idVeiculo", 1108))
                End Sub)
            Assert.Contains("Embarcar Telemetria|Comando Enviado ao Gateway com Sucesso!", Programa.Mensagens)
            ' Exactly one command for serial TST1108.
            Assert.Equal({"EnviaConfiguracaoTelemetriaGPS|TST1108"}, ComandosDepois(idAntes).ToArray)
            ' Both flags on, with idPrioridade 3.
            Assert.Equal("blnAtivaTelemetria=1 | blnAtivaOdometroGPS=1 | idPrioridade=3", Valor("SELECT Parametros FROM Comunicacao.tbOutboxStatus WHERE NumSerie = 'TST1108'").ToString)
        Finally
            RemoveVeiculo(1108)
        End Try
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Vehicles with the equipment models some screens need (client 1, plates TSTnnnn)
    ' ---------------------------------------------------------------------------------------------

    Private Shared Sub CriaVeiculo(id As Integer, strModelo As String, strFabricante As String)
        ' Removing first lets a run start cleanly after an earlier run was aborted.
        RemoveVeiculo(id)
        ' The id is used for both the equipment and the vehicle; for id 1102, NumSerie, Frota and
        ' Placa are all "TST1102".
        Programa.Consulta("INSERT INTO tbEquipamento (idEquipamento, idOrganizacao, NumSerie, Modelo, Fabricante, SenhaEmbarcada, HabilitaContraSenha, HabilitaTeclado) VALUES (@p0, 1, @p1, @p2, @p3, '999', 1, 0)",
                          id, "TST" & id, strModelo, strFabricante)
        Programa.Consulta("INSERT INTO tbVeiculo (idVeiculo, idCliente, idEquipamento, Frota, Placa, PendenciaFinanceira) VALUES (@p0, 1, @p0, @p1, @p1, 0)", id, "TST" & id)
        ' A last position dated now and sent by GPRS.
        Programa.Consulta("INSERT INTO tbUltimaPosicao (idVeiculo, idEquipamento, Data, DataGPS, Latitude, Longitude, TipoTransmissao) VALUES (@p0, @p0, NOW(), NOW(), -23.5, -46.6, 'GPRS')", id)
        ' One input, Ignição, with category 45.
        Programa.Consulta("INSERT INTO tbSensorVeiculo (idVeiculo, idCategoriaSensor, Nome, Tipo, Valor) VALUES (@p0, 45, 'Ignição', 'Entrada', 1)", id)
    End Sub

    Private Shared Sub RemoveVeiculo(id As Integer)
        ' Outbox rows are matched by serial, which is built the same way as in CriaVeiculo.
        Programa.Consulta("DELETE FROM Comunicacao.tbOutboxStatus WHERE NumSerie = @p0", "TST" & id)
        Programa.Consulta("DELETE FROM tbEquipamentoFormulario WHERE idEquipamento = @p0", id)
        Programa.Consulta("DELETE FROM tbLogEmbarqueMacros WHERE idVeiculo = @p0", id)
        Programa.Consulta("DELETE FROM tbTelemetriaGPS WHERE idVeiculo = @p0", id)
        Programa.Consulta("DELETE FROM tbSensorVeiculo WHERE idVeiculo = @p0", id)
        Programa.Consulta("DELETE FROM tbUltimaPosicao WHERE idVeiculo = @p0", id)
        ' Dependent rows are deleted before the vehicle, and the vehicle before its equipment;
        ' group, list and batch rows are removed by the tests that add them.
        Programa.Consulta("DELETE FROM tbVeiculo WHERE idVeiculo = @p0", id)
        Programa.Consulta("DELETE FROM tbEquipamento WHERE idEquipamento = @p0", id)
    End Sub

End Class
