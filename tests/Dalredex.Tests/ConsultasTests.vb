Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' The query screens of the Consulta menu and of the vehicle pop-up menu (frmMatrizConsulta children), opened as
''' frmPrincipal opens them, with frmTrocaStatus (from Chamados em Aberto) and frmContatos (from Contatos do Veículo).
''' The user is comum (a user of client Transportadora Exemplo, as admin, who other classes' runs use: vehicles ABC1D23, DEF4G56, GHI7J89, JKL0M12).
''' </summary>
Public Class ConsultasTests

#Region "Helpers"

    ''' <summary>
    ''' Waits until the grid shows the result of the screen's latest load: Atualizar (from Shown, F5, Atualizar or the end of a
    ''' contact dialog) puts an empty DataSet in dsRegistro and starts bgwGrid; CarregaGrid binds that DataSet's table and
    ''' hides the progress panel. A grid still bound to an earlier load's table, or a load not started yet, is waited for.
    ''' </summary>
    Private Shared Sub EsperaGrade(frm As frmMatrizConsulta)
        ' The field is read by reflection on every poll, so the check always sees the DataSet that
        ' the latest Atualizar put in dsRegistro, not the one present when the wait began.
        Dim campo = GetType(frmMatrizConsulta).GetField("dsRegistro", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The grid counts as loaded only when all four hold. A DataSet exists with at least one
        ' table; the grid is bound to that same table; bgwGrid is idle; the progress panel is
        ' hidden. Example: right after F5 the new DataSet has zero tables, so Tables.Count > 0
        ' fails until the load fills it.
        Dim carregada = Function()
                            Dim ds = TryCast(campo.GetValue(frm), DataSet)
                            ' The check compares DataSource by reference, so a grid still showing
                            ' an earlier load's table fails it even when that table holds the same
                            ' rows.
                            Return ds IsNot Nothing AndAlso ds.Tables.Count > 0 AndAlso frm.grdConsulta.DataSource Is ds.Tables(0) AndAlso
                                   Not frm.bgwGrid.IsBusy AndAlso Not frm.pgpProgresso.Visible
                        End Function
        ' A recorded "Erro ao Carregar Dados|" message also ends the wait, so a failed load does
        ' not use up the 30000 ms. Abre and AbrePopUp then assert that this message is absent,
        ' which turns that case into a failure.
        Assert.True(Programa.Ate(Function() carregada() OrElse Programa.Mensagens.Any(Function(m) m.StartsWith("Erro ao Carregar Dados|")), 30000),
                    "A grade de " & frm.Text & " não carregou.")
    End Sub

    ''' <summary>Waits until frmTrocaStatus has loaded (bgwSubstatus) the sub-statuses of its status into a table other than anterior.</summary>
    Private Shared Sub EsperaSubStatus(ts As frmTrocaStatus, Optional anterior As Object = Nothing)
        ' Passing the previous DataSource makes the wait require a new binding. After cmbStatus
        ' changes, the test therefore never reads the previous status's sub-statuses. With
        ' anterior Nothing, any non-null binding ends the wait once the worker is idle.
        Assert.True(Programa.Ate(Function() Not ts.bgwSubstatus.IsBusy AndAlso ts.grdDadosSubStatus.DataSource IsNot Nothing AndAlso
                                            ts.grdDadosSubStatus.DataSource IsNot anterior), "Os sub-status não carregaram.")
    End Sub

    ''' <summary>Clicks the Consulta menu item; verificar runs once the grid is loaded (without the load error).</summary>
    Private Shared Sub Abre(Of T As frmMatrizConsulta)(strItem As String, verificar As Action(Of T))
        ' Logs in as comum before opening, so each test gets the same user whatever ran before it.
        Programa.AbrePrincipal("comum", "comum")
        ' Clearing first means the load-error check below sees only messages raised while this
        ' screen opens.
        Programa.Mensagens.Clear()
        ' The callback gets the opened form of type T. It waits for the grid, rejects the load
        ' error and only then hands the form to verificar.
        Programa.AbreMenu(Of T)(strItem, Sub(frm)
                                                              EsperaGrade(frm)
                                                              Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Erro ao Carregar Dados|"))
                                                              verificar(frm)
                                                          End Sub)
    End Sub

    ''' <summary>Runs an item of the vehicle grid's pop-up menu for a vehicle, as mnuPopUpClick does.</summary>
    Private Shared Sub AbrePopUp(Of T As frmMatrizConsulta)(strItem As String, idVeiculo As Integer, verificar As Action(Of T))
        ' The main form is kept because ExecutaItemSubMenu is an instance method and must be
        ' invoked on it.
        Dim principal = Programa.AbrePrincipal("comum", "comum")
        ' Reflection reaches the private ExecutaItemSubMenu, so the pop-up path runs without
        ' right-clicking a vehicle on the map or grid.
        Dim metodo = GetType(frmPrincipal).GetMethod("ExecutaItemSubMenu", BindingFlags.NonPublic Or BindingFlags.Instance)
        Programa.Mensagens.Clear()
        ' The three string arguments are the item name, the fixed "1" and the vehicle id as text.
        ' The checks inside the callback are the same as Abre's.
        Programa.AoAbrir(Of T)(Sub() metodo.Invoke(principal, New Object() {strItem, "1", idVeiculo.ToString}),
                               Sub(frm)
                                   EsperaGrade(frm)
                                   Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Erro ao Carregar Dados|"))
                                   verificar(frm)
                               End Sub)
    End Sub

    ''' <summary>The values of a field in the grid's data rows (only those whose field strFiltro is strValor, when given).</summary>
    Private Shared Function Coluna(frm As frmMatrizConsulta, strCampo As String, Optional strFiltro As String = Nothing, Optional strValor As String = Nothing) As List(Of String)
        ' Row handles 0 to DataRowCount - 1 are walked in order. That is why Linha can use a list
        ' index from this method as a row handle.
        Dim lst As New List(Of String)
        For i = 0 To frm.grdRegistro.DataRowCount - 1
            ' Rows whose filter field differs as text are skipped. Convert.ToString turns numbers
            ' into text and DBNull into "". Example: Coluna(frm, "Placa", "Usuário", "comum")
            ' keeps only the plates of rows whose Usuário is comum.
            If strFiltro IsNot Nothing AndAlso Convert.ToString(frm.grdRegistro.GetRowCellValue(i, strFiltro)) <> strValor Then Continue For
            ' Values are stored as text, so callers compare them with string literals such as "42"
            ' or "1500".
            lst.Add(Convert.ToString(frm.grdRegistro.GetRowCellValue(i, strCampo)))
        Next
        Return lst
    End Function

    ''' <summary>The first data row whose field has the value (-1 if none).</summary>
    Private Shared Function Linha(frm As frmMatrizConsulta, strCampo As String, strValor As String) As Integer
        ' IndexOf over the unfiltered column gives the row handle of the first match. Duplicates
        ' after it are ignored.
        Return Coluna(frm, strCampo).IndexOf(strValor)
    End Function

    ''' <summary>
    ''' Logging in first lets tests call Escalar before any screen is open, as several do to take an
    ''' id bound at their start.
    ''' </summary>
    Private Shared Function Escalar(strSQL As String, ParamArray valores() As Object) As Object
        Programa.AbrePrincipal("comum", "comum")
        Return Programa.Valor(strSQL, valores)
    End Function

    ''' <summary>This test's mark, the Parâmetros of the pending commands it records: other classes record theirs meanwhile.</summary>
    Private ReadOnly strMarca As String = "teste12 " & Guid.NewGuid.ToString("N").Substring(0, 8)

    ''' <summary>A command the Command_Manager would hold as pending (Status 0) for the vehicle's equipment, with this test's mark.</summary>
    Private Function Pendente(idVeiculo As Integer, idComando As Integer, strNome As String, strCategoria As String) As Long
        ' Logs in so Main.idUsuario holds the current user's id before it is written into the row.
        Programa.AbrePrincipal("comum", "comum")
        ' INSERT ... SELECT copies NumSerie and idEquipamento from the vehicle's equipment, so a
        ' vehicle without a joined equipment row inserts nothing. Parameters @p0 to @p5 follow the
        ' argument order: vehicle, command id, name, category, user id, mark.
        Programa.Consulta("INSERT INTO Comunicacao.tbOutboxStatus (NumSerie, idComando, Status, idEquipamento, idVeiculo, idUsuario, Usuario, NomeComando, CategoriaComando, Parametros, DataCadastro, DataStatus) " &
                          "SELECT e.NumSerie, @p1, 0, e.idEquipamento, v.idVeiculo, @p4, 'comum', @p2, @p3, @p5, NOW(), NOW() FROM tbVeiculo v JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento WHERE v.idVeiculo = @p0",
                          idVeiculo, idComando, strNome, strCategoria, Main.idUsuario, strMarca)
        ' MAX over rows with this instance's mark returns the highest id among them. Callers use
        ' it to change or locate the row just recorded.
        Return CLng(Escalar("SELECT MAX(idOutboxStatus) FROM Comunicacao.tbOutboxStatus WHERE Parametros = @p0", strMarca))
    End Function

    Private Sub ApagaPendentes()
        ' The delete matches only this instance's mark. xUnit builds a new instance for each test,
        ' so each test has its own mark, and rows recorded by other classes or tests stay.
        Programa.Consulta("DELETE FROM Comunicacao.tbOutboxStatus WHERE Parametros = @p0", strMarca)
    End Sub

    ''' <summary>The values of a field in the pending rows this test recorded.</summary>
    Private Function Marcadas(frm As frmMatrizConsulta, strCampo As String) As List(Of String)
        ' The pending screens show Parametros under the caption "Parâmetros". Filtering on it
        ' keeps only rows this test recorded.
        Return Coluna(frm, strCampo, "Parâmetros", strMarca)
    End Function

    ''' <summary>Clicks an export button and answers the save dialog with the file name (and No to "open it?").</summary>
    Private Shared Sub Exporta(frm As frmMatrizConsulta, botao As Button, strArquivo As String)
        ' Removing an old file first means the reads that follow cannot pass on an earlier
        ' export's output.
        If File.Exists(strArquivo) Then File.Delete(strArquivo)
        ' The answer is queued before the click because PerformClick runs the whole handler,
        ' message box included, before returning.
        Programa.Respostas.Enqueue(DialogResult.No)
        ' The save dialog is modal and blocks PerformClick below. This timer's Tick still runs on
        ' the UI thread's message loop during the modal dialog, and it fills in the dialog.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' The dialog is found by its form class name. Ticks before it
                                 ' appears return and retry 100 ms later.
                                 Dim dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "DialogForm")
                                 If dlg Is Nothing Then Return
                                 ' The timer is stopped before acting, so a later tick cannot
                                 ' touch the dialog while the click below closes it.
                                 tmr.Stop()
                                 Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                                 ' The private fileNameComboBox and openSaveButton fields of
                                 ' FileDialog are set and clicked, the same path as typing the
                                 ' name and pressing Save.
                                 CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(frm.sfdArquivo), ComboBox).Text = strArquivo
                                 CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(frm.sfdArquivo), Button).PerformClick()
                             End Sub
        tmr.Start()
        ' Returns only after the dialog has closed and the button's handler has finished writing
        ' the file.
        botao.PerformClick()
        ' The timer is stopped again in case the dialog never appeared, then disposed.
        tmr.Stop() : tmr.Dispose()
        ' A short wait before the caller reads the written file.
        Programa.Espera(200)
    End Sub

    ''' <summary>Double-clicks the grid row whose field has the value, through the form's own DoubleClick handler.</summary>
    Private Shared Sub DuploClique(frm As frmMatrizConsulta, strCampo As String, strValor As String)
        ' The grid control hosts a DataGridView, and its cell rectangles give a screen point for
        ' each visible row.
        Dim dgv = Controles(frm.grdConsulta).OfType(Of DataGridView).First
        ' The leftmost visible column by DisplayIndex is used, so the point falls inside a data
        ' cell whatever the column order.
        Dim col = dgv.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).First
        For Each r As DataGridViewRow In dgv.Rows
            Dim ret = dgv.GetCellDisplayRectangle(col.Index, r.Index, False)
            ' A zero-height rectangle means the row is not displayed, so it cannot be hit.
            If ret.Height = 0 Then Continue For
            ' The cursor is placed 3 px inside the cell and half its height down. The hit test
            ' below reads this same position back.
            Cursor.Position = dgv.PointToScreen(New Point(ret.X + 3, ret.Y + ret.Height \ 2))
            ' CalcHitInfo maps the point to the grid view's row handle. Rows are then matched by
            ' their bound value, not by DataGridView index.
            Dim hi = frm.grdRegistro.CalcHitInfo(frm.grdConsulta.PointToClient(Cursor.Position))
            ' Only a data cell with a non-negative handle and a matching field value counts. Group
            ' and header rows are passed over.
            If hi.InRowCell AndAlso hi.RowHandle >= 0 AndAlso Convert.ToString(frm.grdRegistro.GetRowCellValue(hi.RowHandle, strCampo)) = strValor Then
                Dim p = frm.grdConsulta.PointToClient(Cursor.Position)
                ' The form's private handler is invoked directly with a left-button event of two
                ' clicks at the grid-client point, as a real double-click would deliver.
                frm.GetType.GetMethod("grdRegistro_DoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm,
                    New Object() {frm.grdRegistro, New DevExpress.Utils.DXMouseEventArgs(MouseButtons.Left, 2, p.X, p.Y, 0)})
                Return
            End If
        Next
        ' No displayed row matched. A matching row that is scrolled out of view also ends here.
        Throw New Exception("Linha " & strValor & " não encontrada na grade.")
    End Sub

    ''' <summary>
    ''' Walks depth-first, yielding each control before its children, so nested controls inside
    ''' panels and dialogs are found.
    ''' </summary>
    Private Shared Iterator Function Controles(c As Control) As IEnumerable(Of Control)
        For Each filho As Control In c.Controls
            Yield filho
            For Each neto In Controles(filho)
                Yield neto
            Next
        Next
    End Function

    ''' <summary>
    ''' Invoking the protected OnKeyDown raises the form's KeyDown event, so the screen's own F5
    ''' handling runs as if the key were pressed.
    ''' </summary>
    Private Shared Sub TeclaF5(frm As Form)
        frm.GetType.GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {New KeyEventArgs(Keys.F5)})
    End Sub

#End Region

#Region "Pending lists (what the Command_Manager recorded)"

    <Fact>
    Public Sub ComandosPendentesListaOsComandosAindaNaoEntregues()
        ' Three marked rows are made. Vehicle 1's stays pending, vehicle 2's is marked delivered,
        ' and vehicle 3's has another category. Only the first should reach this screen.
        Pendente(1, 2, "EnviaComandoQuanta", "Comando")
        Try
            ' The id that Pendente returns targets exactly the row just recorded for vehicle 2.
            Programa.Consulta("UPDATE Comunicacao.tbOutboxStatus SET Status = 3 WHERE idOutboxStatus = @p0", Pendente(2, 2, "EnviaComandoQuanta", "Comando"))
            Pendente(3, 1, "SolicitaPosicao", "SolicitacaoPosicao")
            Abre(Of frmComandoPendente)("Con_Comando_Pendente",
                Sub(frm)
                    Assert.Equal("Envios de Comandos Pendentes", frm.Text)
                    ' DEF4G56's was delivered (Status 3), GHI7J89's is of another category
                    Assert.Equal({"ABC1D23"}, Marcadas(frm, "Placa").ToArray)
                    ' Command 2 named EnviaComandoQuanta appears under its display name in the
                    ' Comando column.
                    Assert.Equal({"Comando de Saídas"}, Marcadas(frm, "Comando").ToArray)
                End Sub)
        Finally
            ' Cleanup runs in Finally, so marked rows are removed even when an assertion fails.
            ApagaPendentes()
        End Try
    End Sub

    <Fact>
    Public Sub MensagensPendentesListaAsMensagensAindaNaoEntregues()
        ' Command 110 in category Mensagem on vehicle 2 is the only marked row, so it must be the
        ' only one listed.
        Pendente(2, 110, "EnviaDadosFormularios", "Mensagem")
        Try
            Abre(Of frmComandoPendente)("Con_Mensagem_Pendente",
                Sub(frm)
                    Assert.Equal("Envios de Mensagens Pendentes", frm.Text)
                    Assert.Equal({"DEF4G56"}, Marcadas(frm, "Placa").ToArray)
                    Assert.Equal({"Envio de Mensagem"}, Marcadas(frm, "Comando").ToArray)
                End Sub)
        Finally
            ApagaPendentes()
        End Try
    End Sub

    <Fact>
    Public Sub SolicitacoesDePosicaoPendentesMostramOQueOCommandManagerGravou()
        ' The id bound limits cleanup to rows created after this point. IFNULL gives 0 when the
        ' table is empty.
        Dim idAntes = CLng(Escalar("SELECT IFNULL(MAX(idOutboxStatus), 0) FROM Comunicacao.tbOutboxStatus"))
        Try
            ' The real Command_Manager records the request for vehicle 3, so the screen is checked
            ' against what that component wrote.
            Dim strRetorno = New command_manager.Command_Manager().SolicitaPosicao("comum", "comum", "3", "0")
            ' A returned text containing "Erro" fails the test before the screen opens.
            Assert.DoesNotContain("Erro", strRetorno)
            Abre(Of frmComandoPendente)("Con_Solicitacao_Posicao_Pendente",
                Sub(frm)
                    Assert.Equal("Envios de Solicitações de Posição Pendentes", frm.Text)
                    ' The row has no mark, so the filter is on the Usuário column instead. The
                    ' expected serial is the one the grid shows for vehicle 3's equipment.
                    Assert.Equal({"GHI7J89"}, Coluna(frm, "Placa", "Usuário", "comum").ToArray)
                    Assert.Equal({"100003"}, Coluna(frm, "Nº Série", "Usuário", "comum").ToArray)
                End Sub)
        Finally
            ' Only rows newer than the bound, from this user and with this command name, are
            ' removed. Other classes' rows stay.
            Programa.Consulta("DELETE FROM Comunicacao.tbOutboxStatus WHERE idOutboxStatus > @p0 AND Usuario = 'comum' AND NomeComando = 'SolicitaPosicao'", idAntes)
        End Try
    End Sub

    <Fact>
    Public Sub TrocasDeGrupoPendentesListamSoAsTrocasDeGrupo()
        ' A group change recorded on vehicle 4.
        Pendente(4, 133, "AlteraGrupoFormularios", "Mensagem")
        ' Also marked, so Marcadas would list it if this screen did not keep group changes apart
        ' from messages.
        Pendente(1, 110, "EnviaDadosFormularios", "Mensagem")     ' a message, not a group change
        Try
            Abre(Of frmComandoPendente)("Con_Troca_Grupo_Mensagem_Pendente",
                Sub(frm)
                    Assert.Equal("Envios de Troca de Grupos de Mensagens Pendentes", frm.Text)
                    Assert.Equal({"JKL0M12"}, Marcadas(frm, "Placa").ToArray)
                    Assert.Equal({"Troca de Grupo de Formulários"}, Marcadas(frm, "Comando").ToArray)
                End Sub)
        Finally
            ApagaPendentes()
        End Try
    End Sub

    ''' <summary>The fence uploads frmEmbarcarItensPGR records (Ins_Dalredex_Operacao_EmbarqueCercaAlvoLote), while not confirmed.</summary>
    <Fact>
    Public Sub EnviosDeCercaPendentesListamOsEmbarquesDeCercasNaoConfirmados()
        Programa.AbrePrincipal("comum", "comum")
        ' Two fence uploads for PGR 1207 on vehicles 1 and 2 are recorded through the same
        ' procedure the summary names.
        Programa.Consulta("Ins_Dalredex_Operacao_EmbarqueCercaAlvoLote 1207, 1, @p0", Main.idUsuario)
        Programa.Consulta("Ins_Dalredex_Operacao_EmbarqueCercaAlvoLote 1207, 2, @p0", Main.idUsuario)
        ' Confirming vehicle 2's upload should drop it from the list, leaving only ABC1D23.
        Programa.Consulta("UPDATE tbEmbarqueCercaAlvoLote SET Status = 'Confirmado' WHERE idPGR = 1207 AND idVeiculo = 2")
        Try
            Abre(Of frmComandoPendente)("Con_Envio_Cerca_Pendente",
                Sub(frm)
                    Assert.Equal("Envios de Cercas Eletrônicas Pendentes", frm.Text)
                    ' The grid shows "idPGR=1207" under Parâmetros for these rows, which separates
                    ' them from other PGRs.
                    Assert.Equal({"ABC1D23"}, Coluna(frm, "Placa", "Parâmetros", "idPGR=1207").ToArray)
                    Assert.Equal({"comum"}, Coluna(frm, "Usuário", "Parâmetros", "idPGR=1207").ToArray)
                End Sub)
        Finally
            ' Both rows are removed, the confirmed one included.
            Programa.Consulta("DELETE FROM tbEmbarqueCercaAlvoLote WHERE idPGR = 1207")
        End Try
    End Sub

    <Fact>
    Public Sub EspelhamentosPendentesListamSolicitadosEEmAnalise()
        Programa.AbrePrincipal("comum", "comum")
        ' Adds requests to risk manager 2 for vehicle 3 (Em Análise) and vehicle 4 (Recusado).
        ' DEF4G56's Solicitado row is not inserted here, so it comes from data already present.
        Programa.Consulta("INSERT INTO tbVeiculoGerenciadoraRiscoSeguradora (idVeiculo, idGerenciadoraRisco, Status, DataSolicitacao, idUsuarioSolicitacao) VALUES (3, 2, 'Em Análise', NOW(), 1), (4, 2, 'Recusado', NOW(), 1)")
        Try
            Abre(Of frmEspelhamentoPendente)("Con_Espelhamento_Pendente",
                Sub(frm)
                    Assert.Equal("Solicitado", frm.grdRegistro.GetRowCellValue(Linha(frm, "Placa", "DEF4G56"), "Status"))
                    Assert.Equal("Em Análise", frm.grdRegistro.GetRowCellValue(Linha(frm, "Placa", "GHI7J89"), "Status"))
                    ' The refused request must not appear, and no row may have status Aceito.
                    Assert.DoesNotContain("JKL0M12", Coluna(frm, "Placa"))
                    Assert.DoesNotContain("Aceito", Coluna(frm, "Status"))
                End Sub)
        Finally
            ' Removes only the two requests inserted above.
            Programa.Consulta("DELETE FROM tbVeiculoGerenciadoraRiscoSeguradora WHERE idVeiculo IN (3, 4) AND idGerenciadoraRisco = 2")
        End Try
    End Sub

    <Fact>
    Public Sub EmbarqueDeIButtonMostraOsEnviosDaListaDeMotoristas()
        ' The id is kept to find this exact row through idSistema, since the same vehicle may have
        ' other rows.
        Dim id = Pendente(2, 151, "EnviaConfiguracaoIButtonSuntech", "Comando")
        Try
            Abre(Of frmEmbarqueIButton)("Con_Embarque_IButton",
                Sub(frm)
                    ' Linha compares text, so the numeric id is converted with ToString.
                    Dim i = Linha(frm, "idSistema", id.ToString)
                    Assert.Equal("DEF4G56", Convert.ToString(frm.grdRegistro.GetRowCellValue(i, "Placa")))
                    Assert.Equal("Lista de iButtons", frm.grdRegistro.GetRowCellValue(i, "Comando"))
                    Assert.Equal("Pendente", frm.grdRegistro.GetRowCellValue(i, "Status"))
                    ' idSistema is present in the data but hidden from the user.
                    Assert.False(frm.grdRegistro.Columns("idSistema").Visible)
                End Sub)
        Finally
            ApagaPendentes()
        End Try
    End Sub

    <Fact>
    Public Sub EmbarqueDeCercasEmLoteMostraOsEnviosDoPGR()
        Programa.AbrePrincipal("comum", "comum")
        ' The row is inserted without a Status. The screen is expected to show it as Pendente.
        Programa.Consulta("INSERT INTO tbEmbarqueCercaAlvoLote (idPGR, idVeiculo, idUsuario) VALUES (7, 1, 1)")
        Try
            Abre(Of frmEmbarqueCercaAlvoLote)("Con_Embarque_Cerca_Lote",
                Sub(frm)
                    Assert.Equal({"ABC1D23"}, Coluna(frm, "Placa", "PGR", "7").ToArray)
                    Assert.Equal({"Pendente"}, Coluna(frm, "Status", "PGR", "7").ToArray)
                End Sub)
        Finally
            Programa.Consulta("DELETE FROM tbEmbarqueCercaAlvoLote WHERE idPGR = 7 AND idVeiculo = 1")
        End Try
    End Sub

#End Region

#Region "Vehicle lists"

    ''' <summary>A driver of client 1 of this class's own (other classes link and unlink the seeded ones meanwhile).</summary>
    Private Shared Function NovoMotorista() As Long
        ' Logs in first, so the insert below can run before any screen is open.
        Programa.AbrePrincipal("comum", "comum")
        Programa.Consulta("INSERT INTO tbMotorista (idCliente, Nome) VALUES (1, 'Consultas Motorista')")
        ' Returns the highest id among drivers with this fixed name.
        Return CLng(Escalar("SELECT MAX(idMotorista) FROM tbMotorista WHERE Nome = 'Consultas Motorista'"))
    End Function

    Private Shared Sub ApagaMotorista(idMotorista As Long)
        ' Links are deleted before the driver, so no link row is left pointing at a removed
        ' driver.
        Programa.Consulta("DELETE FROM tbMotoristaVeiculo WHERE idMotorista = @p0", idMotorista)
        Programa.Consulta("DELETE FROM tbMotorista WHERE idMotorista = @p0", idMotorista)
    End Sub

    <Fact>
    Public Sub VeiculosComMotoristaMostraOMotoristaAssociado()
        Dim idMotorista = NovoMotorista()
        ' linked to GHI7J89 until yesterday, to JKL0M12 now
        Programa.Consulta("INSERT INTO tbMotoristaVeiculo (idMotorista, idVeiculo, DataInicio, DataFim) VALUES (@p0, 3, NOW() - INTERVAL 2 DAY, NOW() - INTERVAL 1 DAY), (@p0, 4, NOW() - INTERVAL 1 HOUR, NULL)", idMotorista)
        Try
            ' Filtering by the new driver's name ignores vehicles linked to seeded drivers.
            Abre(Of frmVeiculoComMotorista)("Con_Veiculo_Com_Motorista",
                Sub(frm) Assert.Equal({"JKL0M12"}, Coluna(frm, "Placa", "Motorista", "Consultas Motorista").ToArray))
        Finally
            ApagaMotorista(idMotorista)
        End Try
    End Sub

    <Fact>
    Public Sub VeiculosSemMotoristaMostraOsDemaisVeiculosDoCliente()
        Dim idMotorista = NovoMotorista()
        ' An open link to vehicle 3 should remove GHI7J89 from the driverless list.
        Programa.Consulta("INSERT INTO tbMotoristaVeiculo (idMotorista, idVeiculo, DataInicio) VALUES (@p0, 3, NOW() - INTERVAL 1 HOUR)", idMotorista)
        Try
            Abre(Of frmVeiculoSemMotorista)("Con_Veiculo_Sem_Motorista",
                Sub(frm)
                    Assert.Contains("JKL0M12", Coluna(frm, "Placa"))
                    Assert.DoesNotContain("GHI7J89", Coluna(frm, "Placa"))    ' linked
                    Assert.DoesNotContain("MNO3P45", Coluna(frm, "Placa"))    ' another client
                End Sub)
        Finally
            ApagaMotorista(idMotorista)
        End Try
    End Sub

    <Fact>
    Public Sub VeiculosEmRevisaoMostraARevisaoSolicitada()
        ' The id bound limits cleanup to review rows created by this test.
        Dim idAntes = CLng(Escalar("SELECT IFNULL(MAX(idRevisaoManutencaoVeiculo), 0) FROM tbRevisaoManutencaoVeiculo"))
        ' Requests a review for vehicle 2 as the current user through the same procedure the
        ' application uses.
        Programa.Consulta("Upd_Dalredex_Operacao_RevisaoManutencaoVeiculos_SolicitaRevisao 2, @p0", Main.idUsuario)
        Try
            ' The Usuário column is expected to show the user's name, "Usuário Comum", not the
            ' login.
            Abre(Of frmVeiculoRevisao)("Con_Veiculo_Revisao",
                Sub(frm) Assert.Equal({"Usuário Comum"}, Coluna(frm, "Usuário", "Placa", "DEF4G56").ToArray))
        Finally
            ' Removes only reviews newer than the bound for vehicle 2 by this user.
            Programa.Consulta("DELETE FROM tbRevisaoManutencaoVeiculo WHERE idRevisaoManutencaoVeiculo > @p0 AND idVeiculo = 2 AND idUsuario = @p1", idAntes, Main.idUsuario)
        End Try
    End Sub

    <Fact>
    Public Sub VeiculosEmManutencaoMostraOsVeiculosNesseStatus()
        ' No data is set up here. JKL0M12 is expected to be in maintenance already, and every
        ' listed Status must match MANUTENÇÃO, ignoring case.
        Abre(Of frmVeiculoManutencao)("Con_Veiculo_Manutencao",
            Sub(frm)
                Assert.Contains("JKL0M12", Coluna(frm, "Placa"))
                Assert.All(Coluna(frm, "Status"), Sub(s) Assert.Equal("MANUTENÇÃO", s, ignoreCase:=True))
            End Sub)
    End Sub

    <Fact>
    Public Sub EquipamentosPortateisMostraBateriaDoPortatil()
        Programa.AbrePrincipal("comum", "comum")
        ' Creates portable equipment T12P01 (FlagPortatil 1) and vehicle TST1201 of client 1 that
        ' uses it.
        Programa.Consulta("INSERT INTO tbEquipamento (idOrganizacao, NumSerie, Modelo, FlagPortatil) VALUES (1, 'T12P01', 'GT300', 1)")
        Dim idEquipamento = Escalar("SELECT idEquipamento FROM tbEquipamento WHERE NumSerie = 'T12P01'")
        Programa.Consulta("INSERT INTO tbVeiculo (idCliente, idEquipamento, Placa, Frota, TipoVeiculo) VALUES (1, @p0, 'TST1201', 'T1', 'Portátil')", idEquipamento)
        Dim idVeiculo = Escalar("SELECT idVeiculo FROM tbVeiculo WHERE Placa = 'TST1201'")
        ' The last position carries battery level 42 and Carregando 1. The grid is expected to
        ' show these as "42" and "Sim".
        Programa.Consulta("INSERT INTO tbUltimaPosicao (idVeiculo, idEquipamento, Data, DataGPS, NivelBateria, Carregando) VALUES (@p0, @p1, NOW(), NOW(), 42, 1)", idVeiculo, idEquipamento)
        Try
            Abre(Of frmStatusPortateis)("Con_Eqpto_Portatil",
                Sub(frm)
                    Assert.Equal({"42"}, Coluna(frm, "Bateria (%)", "Placa", "TST1201").ToArray)
                    Assert.Equal({"Sim"}, Coluna(frm, "Carregando", "Placa", "TST1201").ToArray)
                    Assert.DoesNotContain("ABC1D23", Coluna(frm, "Placa"))    ' not a portable tracker
                End Sub)
        Finally
            ' Deletes in the reverse order of creation: position, then vehicle, then equipment.
            Programa.Consulta("DELETE FROM tbUltimaPosicao WHERE idVeiculo = @p0", idVeiculo)
            Programa.Consulta("DELETE FROM tbVeiculo WHERE idVeiculo = @p0", idVeiculo)
            Programa.Consulta("DELETE FROM tbEquipamento WHERE idEquipamento = @p0", idEquipamento)
        End Try
    End Sub

    <Fact>
    Public Sub VeiculosSemComunicacaoFiltraPorIgnicaoETempo()
        ' The seeded vehicles 1 and 2 last reported minutes ago (the seed's times are relative to the load)
        Programa.AbrePrincipal("comum", "comum")
        ' Moves the last position of vehicle 1 to 2 minutes ago and vehicle 2's to 8 minutes ago.
        ' The matching tbPosicao row, joined on the same Data, moves too, so both tables agree.
        Programa.Consulta("UPDATE tbUltimaPosicao u JOIN tbPosicao p ON p.idVeiculo = u.idVeiculo AND p.Data = u.Data " &
                          "SET u.Data = NOW() - INTERVAL IF(u.idVeiculo = 1, 2, 8) MINUTE, p.Data = NOW() - INTERVAL IF(u.idVeiculo = 1, 2, 8) MINUTE WHERE u.idVeiculo IN (1, 2)")
        Abre(Of frmVeiculoSemComunicacao)("Con_Veiculo_Sem_Comunicacao",
            Sub(frm)
                ' Defaults: the first item of each combo (Todos, 1 Hora)
                Assert.Equal("Ignição", frm.lblPersonalizado1.Text)
                ' With the default one-hour threshold both recent vehicles are excluded. Plates
                ' are sorted because grid order is not part of the check.
                Assert.Equal({"GHI7J89", "JKL0M12"}, Coluna(frm, "Placa").OrderBy(Function(s) s).ToArray)
                frm.cmbPersonalizado1.EditValue = 0     ' Desligada
                ' 1440 minutes is 24 × 60, one day.
                frm.cmbPersonalizado2.EditValue = 1440  ' 1 Dia
                frm.cmdAtualizar.PerformClick()
                ' Atualizar replaces dsRegistro, so this waits for the new load rather than the
                ' previous grid.
                EsperaGrade(frm)
                ' Of the remaining vehicles, only JKL0M12 passes both the ignition-off filter and
                ' the one-day threshold.
                Assert.Equal({"JKL0M12"}, Coluna(frm, "Placa").ToArray)
                frm.cmbPersonalizado1.EditValue = 1     ' Ligada
                frm.cmdAtualizar.PerformClick()
                EsperaGrade(frm)
                ' With ignition on and one day, no vehicle of this client passes.
                Assert.Equal(0, frm.grdRegistro.DataRowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub IntervaloDeComunicacaoMostraOTempoEntreAsDuasUltimasPosicoes()
        Programa.AbrePrincipal("comum", "comum")
        ' Copies vehicle 1's last position 5 minutes earlier, so its two newest positions are 5
        ' minutes apart.
        Programa.Consulta("INSERT INTO tbPosicao (idVeiculo, idEquipamento, Data, DataGPS) SELECT idVeiculo, idEquipamento, Data - INTERVAL 5 MINUTE, DataGPS - INTERVAL 5 MINUTE FROM tbUltimaPosicao WHERE idVeiculo = 1")
        Try
            Abre(Of frmComandoPendente)("Con_Intervalo_Comunicacao_Equipamento",
                Sub(frm)
                    Assert.Equal("Intervalo de Comunicação dos Equipamentos", frm.Text)
                    ' Convert.ToString lets a numeric cell compare with "5".
                    Assert.Equal("5", Convert.ToString(frm.grdRegistro.GetRowCellValue(Linha(frm, "Placa", "ABC1D23"), "Intervalo (min)")))
                End Sub)
        Finally
            ' Deletes only the copy: vehicle 1's row exactly 5 minutes before its last position.
            Programa.Consulta("DELETE p FROM tbPosicao p JOIN tbUltimaPosicao u ON u.idVeiculo = p.idVeiculo WHERE p.idVeiculo = 1 AND p.Data = u.Data - INTERVAL 5 MINUTE")
        End Try
    End Sub

    <Fact>
    Public Sub UltimaPosicaoMostraCadaVeiculoEOcultaOSegmento()
        Abre(Of frmUltimaPosicao)("Con_Ultima_Posicao",
            Sub(frm)
                ' The grid's plates are the superset, so all four of this client's vehicles must
                ' appear. Extra plates are allowed.
                Assert.Subset(Coluna(frm, "Placa").ToHashSet, New HashSet(Of String) From {"ABC1D23", "DEF4G56", "GHI7J89", "JKL0M12"})
                Assert.DoesNotContain("MNO3P45", Coluna(frm, "Placa"))    ' another client
                Assert.Equal("Jundiaí", frm.grdRegistro.GetRowCellValue(Linha(frm, "Placa", "JKL0M12"), "Cidade"))
                Assert.False(frm.grdRegistro.Columns("Segmento").Visible)    ' admin is not an internal user
            End Sub)
    End Sub

    <Fact>
    Public Sub UltimaTelemetriaCANMostraOValorMaisRecenteDeCadaSensor()
        Programa.AbrePrincipal("comum", "comum")
        ' Two RPM readings, 10 and 1 minutes ago. Only the newer value, 1500, should appear, and
        ' only once.
        Programa.Consulta("INSERT INTO tbSensorTelemetriaCAN (idVeiculo, Data, Sensor, Valor, Unidade) VALUES (1, NOW() - INTERVAL 10 MINUTE, 'RPM', '1200', 'rpm'), (1, NOW() - INTERVAL 1 MINUTE, 'RPM', '1500', 'rpm')")
        Try
            Abre(Of frmTelemetriaCAN)("Con_Ultima_TelemetriaCAN",
                Sub(frm)
                    Assert.Equal({"1500"}, Coluna(frm, "Valor", "Placa", "ABC1D23").ToArray)
                    Assert.Equal({"RPM"}, Coluna(frm, "Sensor", "Placa", "ABC1D23").ToArray)
                End Sub)
        Finally
            Programa.Consulta("DELETE FROM tbSensorTelemetriaCAN WHERE idVeiculo = 1 AND Sensor = 'RPM'")
        End Try
    End Sub

    <Fact>
    Public Sub PernoiteSeguroMostraVeiculoParadoDentroDeUmLocal()
        Programa.AbrePrincipal("comum", "comum")
        ' Ordering by ignition then plate puts a vehicle with ignition off first and the one with
        ' the highest ignition value last.
        Dim dt = Programa.Consulta("SELECT v.Placa, u.Latitude, u.Longitude, u.Ignicao FROM tbVeiculo v JOIN tbUltimaPosicao u ON u.idVeiculo = v.idVeiculo WHERE v.idCliente = 1 ORDER BY u.Ignicao, v.Placa")
        Dim parado = dt.Rows(0), andando = dt.Rows(dt.Rows.Count - 1)
        Assert.Equal(0, CInt(parado("Ignicao")))
        ' A 50-radius point with the same description is placed at each vehicle's position, so
        ' both lie inside a location.
        Programa.Consulta("INSERT INTO tbPontoInteresse (idCliente, idCategoriaPontoInteresse, Descricao, Latitude, Longitude, Raio) VALUES (1, 1, 'Patio Teste 12', @p0, @p1, 50), (1, 1, 'Patio Teste 12', @p2, @p3, 50)",
                          parado("Latitude"), parado("Longitude"), andando("Latitude"), andando("Longitude"))
        Try
            Abre(Of frmPernoiteSeguro)("Con_Veic_Pern_Seg",
                Sub(frm)
                    Dim lst = Coluna(frm, "Placa", "Local Seguro", "Patio Teste 12")
                    Assert.Contains(CStr(parado("Placa")), lst)
                    ' The moving vehicle is checked only when its ignition is on. If every vehicle
                    ' is stopped, both rows are stopped vehicles and no exclusion applies.
                    If CInt(andando("Ignicao")) = 1 Then Assert.DoesNotContain(CStr(andando("Placa")), lst)
                End Sub)
        Finally
            Programa.Consulta("DELETE FROM tbPontoInteresse WHERE Descricao = 'Patio Teste 12'")
        End Try
    End Sub

    <Fact>
    Public Sub AlertasEmAbertoNaoMostraOsConcluidos()
        Abre(Of frmAlertaAberto)("Con_Alerta_Aberto",
            Sub(frm)
                Assert.Contains("Botão de Pânico", Coluna(frm, "Alerta"))
                Assert.DoesNotContain("Violação de Cerca", Coluna(frm, "Alerta"))
            End Sub)
    End Sub

    <Fact>
    Public Sub MensagensNaoLidasNaoMostraAsLidas()
        Abre(Of frmMensagemNaoLida)("Con_Mensagem_Nao_Lida",
            Sub(frm)
                Assert.Contains("Posto Graal", Coluna(frm, "Conteúdo"))
                Assert.DoesNotContain("Saída do CD São Paulo", Coluna(frm, "Conteúdo"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SensoresDosVeiculosAbreALista()
        Abre(Of frmSensorVeiculo)("Con_Sensor_Veiculo",
            Sub(frm)
                Assert.True(frm.grdRegistro.DataRowCount > 0)
                Assert.DoesNotContain("MNO3P45", Coluna(frm, "Placa"))
            End Sub)
    End Sub

    <Fact>
    Public Sub UsuariosOnlineMostraOUsuarioLogado()
        Abre(Of frmUsuarioOnline)("Con_Usuario_Online",
            Sub(frm) Assert.True(frm.grdRegistro.DataRowCount > 0))
    End Sub

#End Region

#Region "Service calls and status change"

    <Fact>
    Public Sub ChamadoEmAbertoTrocaOStatusDoVeiculoPeloDuploClique()
        Programa.AbrePrincipal("comum", "comum")
        ' Opens a call for vehicle 2 with status 12 and the two sub-status ids of the
        ' ';'-terminated list. The grid shows their names joined by a comma.
        Programa.Consulta("Ins_Dalredex_Operacao_TrocaStatus_TrocaStatusVeiculo 2, 1, '12', '31/12/2099', '9;11;', 'Freio'")
        Try
            Abre(Of frmChamadoAberto)("Con_Chamado_Aberto",
                Sub(frm)
                    Dim i = Linha(frm, "Placa", "DEF4G56")
                    Assert.Equal("MANUTENÇÃO", frm.grdRegistro.GetRowCellValue(i, "Status"))
                    Assert.Equal("Manutenção mecânica, Funilaria", frm.grdRegistro.GetRowCellValue(i, "Sub-Status"))
                    ' AoAbrir runs the first action and hands the frmTrocaStatus it opens to the
                    ' second.
                    Programa.AoAbrir(Of frmTrocaStatus)(
                        Sub() DuploClique(frm, "Placa", "DEF4G56"),
                        Sub(ts)
                            ' Waits for the sub-statuses first, since the call's selection can
                            ' only be checked once they are loaded.
                            EsperaSubStatus(ts)
                            Assert.Equal(12, CInt(ts.cmbStatus.EditValue))
                            Assert.Equal(2, ts.grdViewSubStatus.GetSelectedRows.Count)    ' the call's sub-statuses
                            ' The binding is captured before the status changes, so the wait below
                            ' can tell the new list from the old one.
                            Dim anterior = ts.grdDadosSubStatus.DataSource
                            ts.cmbStatus.EditValue = 7                                     ' ESTÁVEL
                            EsperaSubStatus(ts, anterior)
                            ts.grdViewSubStatus.ClearSelection()
                            ' Selects the first sub-status of the new status, which the save
                            ' requires.
                            ts.grdViewSubStatus.SelectRow(0)
                            ts.txtObservacao.Text = "Liberado"
                            ts.cmdEnviar.PerformClick()
                            ' A short pause after sending, so the confirmation message is recorded
                            ' before the callback returns.
                            Programa.Espera(300)
                        End Sub)
                    Assert.Contains("Alteração de Status|Status do veículo alterado com sucesso!", Programa.Mensagens)
                    ' After a refresh, the vehicle's call should no longer be listed as open.
                    TeclaF5(frm)
                    EsperaGrade(frm)
                    Assert.DoesNotContain("DEF4G56", Coluna(frm, "Placa"))
                End Sub)
            ' Checked after the screens close: the vehicle now holds status 7.
            Assert.Equal(7, CInt(Escalar("SELECT idStatusVeiculo FROM tbVeiculo WHERE idVeiculo = 2")))
        Finally
            ' Restores status 1. Sub-status rows are deleted before the calls because they are
            ' found through the calls' ids.
            Programa.Consulta("UPDATE tbVeiculo SET idStatusVeiculo = 1 WHERE idVeiculo = 2")
            Programa.Consulta("DELETE FROM tbChamadoSubStatus WHERE idChamado IN (SELECT idChamado FROM tbChamadoVeiculo WHERE idVeiculo = 2)")
            Programa.Consulta("DELETE FROM tbChamadoVeiculo WHERE idVeiculo = 2")
        End Try
    End Sub

    <Fact>
    Public Sub TrocaDeStatusSemSubStatusNemObservacaoNaoSalva()
        Programa.AbrePrincipal("comum", "comum")
        Programa.Mensagens.Clear()
        ' The form is built directly with vehicle 2 and a status name, skipping the grid.
        Dim frm As New frmTrocaStatus
        frm.PassaDados("2", "OCORRÊNCIA")
        Programa.AoAbrir(Of frmTrocaStatus)(Sub() frm.Show(),
            Sub(ts)
                EsperaSubStatus(ts)
                ts.grdViewSubStatus.ClearSelection()
                ' No sub-status and an empty observation. Both messages are expected from one
                ' click, so both checks run before the save stops.
                ts.txtObservacao.Text = ""
                ts.cmdEnviar.PerformClick()
                Programa.Espera(300)
            End Sub)
        Assert.Contains("Sub-Status não Selecionado|É necessário selecionar ao menos um SUB-STATUS!", Programa.Mensagens)
        Assert.Contains("Campo em Branco|O Campo OBSERVAÇÃO não pode estar em branco!", Programa.Mensagens)
        ' No call row may exist for vehicle 2.
        Assert.Equal(0L, CLng(Escalar("SELECT COUNT(*) FROM tbChamadoVeiculo WHERE idVeiculo = 2")))
    End Sub

    <Fact>
    Public Sub ManutencaoComDataPassadaNaoSalvaEOcorrenciaAbreAlerta()
        Programa.AbrePrincipal("comum", "comum")
        ' The event id bound lets the check and the cleanup find only events created by this test.
        Dim idEvento = CLng(Escalar("SELECT MAX(idEvento) FROM tbEvento"))
        Try
            Programa.Mensagens.Clear()
            Dim frm As New frmTrocaStatus
            frm.PassaDados("3", "MANUTENÇÃO")
                Programa.AoAbrir(Of frmTrocaStatus)(Sub() frm.Show(),
                Sub(ts)
                    EsperaSubStatus(ts)
                    ' The end-date picker must be visible for MANUTENÇÃO.
                    Assert.True(ts.dtEncerramento.Visible)
                    ' A date of yesterday should be rejected before anything is saved.
                    ts.dtEncerramento.DateTime = Now.AddDays(-1)
                    ts.grdViewSubStatus.SelectRow(0)
                    ts.txtObservacao.Text = "Oficina"
                    ts.cmdEnviar.PerformClick()
                    Programa.Espera(300)
                    Assert.Contains("Data Inválida|O campo DATA DE ENCERRAMENTO não pode possuir uma data menor que a data atual!", Programa.Mensagens)
                    ' Checked while the form is still open, right after the rejected send.
                    Assert.Equal(0L, CLng(Escalar("SELECT COUNT(*) FROM tbChamadoVeiculo WHERE idVeiculo = 3")))
                    ' The binding is captured before the switch, so the wait can tell the new list
                    ' apart.
                    Dim anterior = ts.grdDadosSubStatus.DataSource
                    ts.cmbStatus.EditValue = 10     ' OCORRÊNCIA: Roubo/Furto opens an alert
                    EsperaSubStatus(ts, anterior)
                    ts.grdViewSubStatus.ClearSelection()
                    ' The Roubo/Furto row is found by its text because its position in the list is
                    ' not fixed. First throws if it is missing.
                    ts.grdViewSubStatus.SelectRow(Enumerable.Range(0, ts.grdViewSubStatus.DataRowCount).First(Function(r) CStr(ts.grdViewSubStatus.GetRowCellValue(r, "SubStatus")) = "Roubo/Furto"))
                    ts.cmdEnviar.PerformClick()
                    Programa.Espera(300)
                End Sub)
            ' Exactly one new event for vehicle 3 is expected, with this description.
            Assert.Equal("OCORRÊNCIA: Roubo/Furto", Escalar("SELECT Descricao FROM tbEvento WHERE idEvento > @p0 AND idVeiculo = 3", idEvento))
        Finally
            ' Removes the new events, restores status 1, then deletes sub-status rows before the
            ' calls they reference.
            Programa.Consulta("DELETE FROM tbEvento WHERE idEvento > @p0 AND idVeiculo = 3", idEvento)
            Programa.Consulta("UPDATE tbVeiculo SET idStatusVeiculo = 1 WHERE idVeiculo = 3")
            Programa.Consulta("DELETE FROM tbChamadoSubStatus WHERE idChamado IN (SELECT idChamado FROM tbChamadoVeiculo WHERE idVeiculo = 3)")
            Programa.Consulta("DELETE FROM tbChamadoVeiculo WHERE idVeiculo = 3")
        End Try
    End Sub

#End Region

#Region "Vehicle pop-up"

    <Fact>
    Public Sub PopUpSensoresMostraOsSensoresDoVeiculo()
        ' The pop-up lists a single vehicle, and its Placa column is expected to be hidden.
        AbrePopUp(Of frmSensorVeiculo)("Pop_Con_Sensor_Veiculo", 1,
            Sub(frm)
                Assert.Equal("Consulta de Sensores do Veículo", frm.Text)
                Assert.False(frm.grdRegistro.Columns("Placa").Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub PopUpTrocaDeComunicacaoMostraAsTrocasDoVeiculo()
        Programa.AbrePrincipal("comum", "comum")
        ' Adds a Satélite position one minute after vehicle 1's latest.
        Programa.Consulta("INSERT INTO tbPosicao (idVeiculo, idEquipamento, Data, DataGPS, TipoTransmissao, Endereco) " &
                          "SELECT 1, 1, MAX(Data) + INTERVAL 1 MINUTE, MAX(Data) + INTERVAL 1 MINUTE, 'Satélite', 'Teste 12' FROM tbPosicao WHERE idVeiculo = 1")
        ' This SELECT already sees the Satélite row, so the GPRS row lands one minute later still.
        ' The newest change is then Satélite to GPRS.
        Programa.Consulta("INSERT INTO tbPosicao (idVeiculo, idEquipamento, Data, DataGPS, TipoTransmissao, Endereco) " &
                          "SELECT 1, 1, MAX(Data) + INTERVAL 1 MINUTE, MAX(Data) + INTERVAL 1 MINUTE, 'GPRS', 'Teste 12' FROM tbPosicao WHERE idVeiculo = 1")
        Try
            AbrePopUp(Of frmTrocaComunicacao)("Pop_Con_TrocaComunic", 1,
                Sub(frm)
                    Dim i = Linha(frm, "Comunicação Atual", "Satélite")
                    Assert.True(i >= 0)
                    ' The GPRS row's previous transmission must be Satélite.
                    Assert.Equal("Satélite", frm.grdRegistro.GetRowCellValue(Linha(frm, "Comunicação Atual", "GPRS"), "Comunicação Anterior"))
                End Sub)
        Finally
            ' Both added rows carry the 'Teste 12' address, which is what this delete selects.
            Programa.Consulta("DELETE FROM tbPosicao WHERE idVeiculo = 1 AND Endereco = 'Teste 12'")
        End Try
    End Sub

    <Fact>
    Public Sub PopUpContatosCadastraEditaEApagaUmContato()
        Programa.AbrePrincipal("comum", "comum")
        ' The flag is saved and restored in Finally, so later tests see the original value.
        Dim blnInterno = Main.FlagUsuarioInterno
        Main.FlagUsuarioInterno = True   ' only internal users may edit contacts
        Try
            AbrePopUp(Of frmContatoVeiculo)("Pop_Con_Contato_Veiculo", 2,
                Sub(frm)
                    ' Vehicle 2 starts with no contacts.
                    Assert.Equal(0, frm.grdRegistro.DataRowCount)
                    Programa.AoAbrir(Of frmContatos)(Sub() frm.cmdNovoRegistro.PerformClick(),
                        Sub(ct)
                            ct.txtNome.Text = "Ana Souza"
                            ct.txtCargo.Text = "Gerente"
                            ' Nine characters, above the 8-character minimum that the RG
                            ' validation message names.
                            ct.txtRG.Text = "123456789"
                            ct.txtTelefone.Text = "1133334444"
                            ct.cmdEnviar.PerformClick()
                        End Sub)
                    ' Closing the contact dialog starts a reload, so the test waits before reading
                    ' the grid.
                    EsperaGrade(frm)
                    Assert.Contains("Salvar Contato|Registro cadastrado com sucesso.", Programa.Mensagens)
                    ' Ten digits are shown as "(11) 33334444": the first two digits in
                    ' parentheses, then the rest after a space.
                    Assert.Equal("(11) 33334444", frm.grdRegistro.GetRowCellValue(Linha(frm, "Nome", "Ana Souza"), "Telefone"))
                    Programa.AoAbrir(Of frmContatos)(Sub() DuploClique(frm, "Nome", "Ana Souza"),
                        Sub(ct)
                            ' The dialog shows the stored digits without the grid's formatting.
                            Assert.Equal("1133334444", ct.txtTelefone.Text)
                            ct.txtCelular.Text = "11987654321"
                            ct.cmdEnviar.PerformClick()
                        End Sub)
                    EsperaGrade(frm)
                    ' The eleven-digit mobile follows the same pattern: "(11) 987654321".
                    Assert.Equal("(11) 987654321", frm.grdRegistro.GetRowCellValue(Linha(frm, "Nome", "Ana Souza"), "Celular"))
                    ' Yes is queued for the delete confirmation, which is asked inside the click.
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    Programa.AoAbrir(Of frmContatos)(Sub() DuploClique(frm, "Nome", "Ana Souza"),
                        Sub(ct) ct.cmdExcluir.PerformClick())
                    EsperaGrade(frm)
                    Assert.Equal(0, frm.grdRegistro.DataRowCount)
                End Sub)
        Finally
            Main.FlagUsuarioInterno = blnInterno
            ' Removes every contact of vehicle 2, whatever step failed.
            Programa.Consulta("DELETE FROM tbContatoVeiculo WHERE idVeiculo = 2")
        End Try
    End Sub

    <Fact>
    Public Sub ContatoSemNomeRGOuTelefoneNaoSalva()
        Programa.AbrePrincipal("comum", "comum")
        Dim frm As New frmContatos
        ' The second argument is vehicle 2, as the count at the end checks.
        frm.PassaDados("0", "2")
        Programa.AoAbrir(Of frmContatos)(Sub() frm.Show(),
            Sub(ct)
                ' "123" has three characters, below the eight the RG message requires. Name and
                ' both phones are left empty.
                ct.txtRG.Text = "123"
                ct.cmdEnviar.PerformClick()
                ' One click sets all three error texts, so every field is validated before the
                ' save stops.
                Assert.Equal("O campo NOME não pode estar em branco!", ct.txtNome.ErrorText)
                Assert.Equal("O campo RG não pode estar em branco e deve conter no mínimo 8 caracteres!", ct.txtRG.ErrorText)
                Assert.Equal("Ao menos um TELEFONE ou CELULAR deve ser cadastrado!", ct.txtTelefone.ErrorText)
            End Sub)
        ' Nothing may have been saved for vehicle 2.
        Assert.Equal(0L, CLng(Escalar("SELECT COUNT(*) FROM tbContatoVeiculo WHERE idVeiculo = 2")))
    End Sub

#End Region

#Region "Refresh, export and print of frmMatrizConsulta"

    <Fact>
    Public Sub F5MostraUmComandoPendenteNovo()
        Try
            Abre(Of frmComandoPendente)("Con_Comando_Pendente",
                Sub(frm)
                    ' No marked row exists before the screen loads.
                    Assert.Empty(Marcadas(frm, "Placa"))
                    ' Recorded after the load, so only a refresh can show it.
                    Pendente(3, 2, "EnviaComandoQuanta", "Comando")
                    TeclaF5(frm)
                    EsperaGrade(frm)
                    Assert.Equal({"GHI7J89"}, Marcadas(frm, "Placa").ToArray)
                End Sub)
        Finally
            ApagaPendentes()
        End Try
    End Sub

    <Fact>
    Public Sub ExportacoesEscrevemAsLinhasDaGrade()
        ' The temp folder is shared with the print test, and CreateDirectory does nothing if it
        ' already exists.
        Dim strPasta = Path.Combine(Path.GetTempPath(), "consultas12")
        Directory.CreateDirectory(strPasta)
        Abre(Of frmAlertaAberto)("Con_Alerta_Aberto",
            Sub(frm)
                Dim strCsv = Path.Combine(strPasta, "alertas.csv")
                Exporta(frm, frm.cmdExportaCSV, strCsv)
                ' The CSV must contain both the alert text and a plate from the grid.
                Dim strTexto = File.ReadAllText(strCsv)
                Assert.Contains("Botão de Pânico", strTexto)
                Assert.Contains("DEF4G56", strTexto)
                Dim strXlsx = Path.Combine(strPasta, "alertas.xlsx")
                Exporta(frm, frm.cmdExportaExcel, strXlsx)
                Using wb As New ClosedXML.Excel.XLWorkbook(strXlsx)
                    ' Every used cell of the first sheet is read as a string, so the check does
                    ' not depend on cell positions.
                    Dim lstCelulas = wb.Worksheets.First.CellsUsed.Select(Function(c) c.GetString).ToList
                    Assert.Contains("ABC1D23", lstCelulas)
                    Assert.Contains("Botão de Pânico", lstCelulas)
                End Using
                Dim strPdf = Path.Combine(strPasta, "alertas.pdf")
                Exporta(frm, frm.cmdExportaPDF, strPdf)
                ' An exported PDF starts with the "%PDF" signature.
                Assert.Equal("%PDF", File.ReadAllText(strPdf).Substring(0, 4))
                Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Erro ao Gerar Documento|"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ImprimirMandaAsPaginasDaGradeParaOArquivo()
        Dim strArquivo = Path.Combine(Path.GetTempPath(), "consultas12", "alertas.ps")
        Directory.CreateDirectory(Path.GetDirectoryName(strArquivo))
        ' Removes an earlier print file so the reads below see only this run's output.
        If File.Exists(strArquivo) Then File.Delete(strArquivo)
        Abre(Of frmAlertaAberto)("Con_Alerta_Aberto",
            Sub(frm)
                ' The user ticks "Print to file" in the print dialog, presses OK and names the file in "Save As".
                Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                ' The print and save dialogs are modal. The timer drives both from the UI message
                ' loop while PerformClick is blocked.
                Dim tmr As New Timer With {.Interval = 100}
                AddHandler tmr.Tick, Sub()
                                         ' The dialogs are recognised by their English titles.
                                         Dim dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso (f.Text = "Print" OrElse f.Text = "Save As"))
                                         If dlg Is Nothing Then Return
                                         If dlg.Text = "Print" Then
                                             Controles(dlg).OfType(Of CheckBox).First(Function(c) c.Text = "Print to fil&e").Checked = True
                                             ' The timer keeps running after OK, so the Save As
                                             ' dialog that follows is handled by a later tick.
                                             Controles(dlg).OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                         Else
                                             tmr.Stop()
                                             ' The private owner field of the Save As form gives
                                             ' the FileDialog whose name box and button are then
                                             ' used, as in Exporta.
                                             Dim sfd = dlg.GetType.GetField("owner", flags).GetValue(dlg)
                                             CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(sfd), ComboBox).Text = strArquivo
                                             CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(sfd), Button).PerformClick()
                                         End If
                                     End Sub
                tmr.Start()
                ' Returns after printing, including the Save As step, has finished.
                frm.cmdImprimir.PerformClick()
                tmr.Stop() : tmr.Dispose()
                Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Erro ao Gerar Documento|"))
                Dim strPs = File.ReadAllText(strArquivo)
                ' The %%Pages comment must give a count starting with a non-zero digit, so at
                ' least one page was written.
                Assert.Matches("%%Pages: [1-9]", strPs)
                ' cairo writes the page's text as (string)s of TJ arrays, with kerning numbers between them.
                Assert.Contains("ABC1D23", String.Concat(Regex.Matches(strPs, "\(((?:\\.|[^)\\])*)\)").Cast(Of Match).Select(Function(m) m.Groups(1).Value)))
            End Sub)
    End Sub

    <Fact>
    Public Sub ExportarListaVaziaAvisaQueNaoHaRegistros()
        AbrePopUp(Of frmContatoVeiculo)("Pop_Con_Contato_Veiculo", 4,     ' JKL0M12 has no contacts
            Sub(frm)
                Assert.Equal(0, frm.grdRegistro.DataRowCount)
                ' On an empty grid each button shows a notice instead of a dialog, so no timer is
                ' needed here.
                frm.cmdExportaCSV.PerformClick()
                frm.cmdImprimir.PerformClick()
                ' A short wait so both notices are recorded before the checks.
                Programa.Espera(300)
                Assert.Contains("Exportação de Registros|Não há registros a serem exportados. Por favor verifique e tente novamente.", Programa.Mensagens)
                Assert.Contains("Impressão de Registros|Não há registros a serem impressos. Por favor verifique e tente novamente.", Programa.Mensagens)
            End Sub)
    End Sub

#End Region

End Class
