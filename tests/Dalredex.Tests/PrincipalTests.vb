Imports System.Reflection

''' <summary>
''' The main window: frmPrincipal opened as Sub Main opens it, behind the licence check, against the
''' SQL Server stand-in (MariaDB) and the WebView2 stand-in. Logged in as admin (organisation 1, client 1:
''' vehicles 1 to 4; vehicle 2 has a financial pending; vehicles 1 and 2 have open alerts).
''' </summary>
Public Class PrincipalTests

#Region "Helpers"

    ''' <summary>
    ''' DeclaredOnly limits each GetField/GetProperty call to the one type it is made on, so Campo
    ''' climbs BaseType itself to reach members of base forms. IgnoreCase lets a name such as
    ''' "IdVeiculo" match a member spelled idVeiculo.
    ''' </summary>
    Private Const Campos As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase Or BindingFlags.DeclaredOnly

    ''' <summary>
    ''' Opens the main window with the same string as both user and password, then waits for the
    ''' first load. The two queues are emptied only afterwards, so messages raised during startup
    ''' cannot satisfy a test's later Contains or Mensagem checks. Answers queued for dialogs cannot
    ''' leak between tests either.
    ''' </summary>
    Private Shared Function Inicia(Optional strUsuario As String = "admin") As frmPrincipal
        Dim frm = Programa.AbrePrincipal(strUsuario, strUsuario)
        Carregado(frm)
        Programa.Mensagens.Clear()
        Programa.Respostas.Clear()
        Return frm
    End Function

    ''' <summary>Waits until the grid and counters workers have finished and the grid is shown.</summary>
    Private Shared Sub Carregado(frm As frmPrincipal)
        ' The short pause lets the load start its workers before IsBusy is read. Without it the
        ' condition below could hold before any work had begun.
        Programa.Espera(100)
        ' All three must hold at once: the grid worker is idle, the alert and message worker is
        ' idle, and the progress bar is hidden.
        Assert.True(Ate(Function() Not frm.bgwGrid.IsBusy AndAlso Not frm.bgwAlerta_Mensagem.IsBusy AndAlso Not frm.pgpProgresso.Visible), "a grade não terminou de carregar")
        Programa.Espera(200)
    End Sub

    ''' <summary>
    ''' Calls the form's protected OnKeyUp by reflection with a plain KeyEventArgs. Only key-up
    ''' handling is reached this way. GetMethod without DeclaredOnly also finds the method when it
    ''' is declared on a base form.
    ''' </summary>
    Private Shared Sub Tecla(frm As Form, k As Keys)
        frm.GetType.GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {New KeyEventArgs(k)})
    End Sub

    ''' <summary>
    ''' Collects the Placa value of each data row the view holds, from 0 to DataRowCount - 1, in
    ''' view order. Callers sort the list when order does not matter.
    ''' </summary>
    Private Shared Function Placas(frm As frmPrincipal) As List(Of String)
        Dim lst As New List(Of String)
        For i = 0 To frm.grdVeiculo.DataRowCount - 1
            lst.Add(frm.grdVeiculo.GetRowCellValue(i, "Placa").ToString)
        Next
        Return lst
    End Function

    ''' <summary>
    ''' Returns the row handle of the first row whose Placa matches. It returns -1 when no row
    ''' matches.
    ''' </summary>
    Private Shared Function Linha(frm As frmPrincipal, strPlaca As String) As Integer
        For i = 0 To frm.grdVeiculo.DataRowCount - 1
            If frm.grdVeiculo.GetRowCellValue(i, "Placa").ToString = strPlaca Then Return i
        Next
        Return -1
    End Function

    ''' <summary>A field or property of a form (or of its base forms), by name, case-insensitive.</summary>
    Private Shared Function Campo(obj As Object, strNome As String) As Object
        ' Starts at the object's runtime type and climbs to its bases. At each level a field is
        ' tried before a property, so a field shadows a same-named property on that class, and a
        ' subclass member shadows a base one. Nothing comes back both when no member exists and
        ' when the member holds Nothing.
        Dim t = obj.GetType
        Do While t IsNot Nothing
            Dim f = t.GetField(strNome, Campos)
            If f IsNot Nothing Then Return f.GetValue(obj)
            Dim p = t.GetProperty(strNome, Campos)
            If p IsNot Nothing Then Return p.GetValue(obj)
            t = t.BaseType
        Loop
        Return Nothing
    End Function

    ''' <summary>The vehicle a screen was opened for: its IdVeiculo/strIdVeiculo, or the @idVeiculo of a query screen.</summary>
    Private Shared Function VeiculoDaTela(frm As Form) As String
        ' The two names are tried in order and the first non-Nothing value wins. For example, a
        ' form whose strIdVeiculo holds 3 yields "3".
        For Each strNome In {"IdVeiculo", "strIdVeiculo"}
            Dim v = Campo(frm, strNome)
            If v IsNot Nothing Then Return v.ToString
        Next
        ' Query screens keep their parameters in lstParamConsulta. First throws when no
        ' "@idVeiculo" entry exists, and that fails the calling test.
        Dim lst = TryCast(Campo(frm, "lstParamConsulta"), List(Of Estrutura_Dados.ParametrosConsulta))
        If lst IsNot Nothing Then Return lst.First(Function(x) x.Nome = "@idVeiculo").Valor
        Return Nothing
    End Function

    Private Shared Sub Metodo(obj As Object, strNome As String, ParamArray args() As Object)
        ' Finds an instance method by name on the runtime type or its bases, public or not, and
        ' invokes it. An exception thrown inside the method comes out wrapped in a
        ' TargetInvocationException.
        obj.GetType.GetMethod(strNome, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(obj, args)
    End Sub

    ''' <summary>Right-click on a vehicle's row: the grid's PopupMenuShowing handler with the hit on that row.</summary>
    Private Shared Function MenuDoVeiculo(frm As frmPrincipal, strPlaca As String) As DevExpress.XtraGrid.Menu.GridViewMenu
        Dim i = Linha(frm, strPlaca)
        ' The row is focused first, as a real right-click would focus it, before the handler runs.
        frm.grdVeiculo.FocusedRowHandle = i
        ' Builds a hit on a data cell of the plate column of that row. This is what the handler
        ' inspects to decide whether to build the menu.
        Dim hi As New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo With {.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.RowCell, .RowHandle = i, .Column = frm.colPlaca}
        Dim mnu As New DevExpress.XtraGrid.Menu.GridViewMenu(frm.grdVeiculo)
        ' The handler runs directly with an empty GridViewMenu. Whatever items it adds stay in
        ' mnu, which is returned for inspection.
        Metodo(frm, "grdVeiculo_PopupMenuShowing", frm.grdVeiculo, New DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs(mnu, hi, DevExpress.XtraGrid.Views.Grid.GridMenuType.Row))
        Return mnu
    End Function

    Private Shared Function ItemDoMenu(mnu As DevExpress.XtraGrid.Menu.GridViewMenu, strChave As String) As DevExpress.Utils.Menu.DXMenuItem
        ' Menu items are matched by their Tag, the action key such as "Pop_Ope_Copiar_Coordenada",
        ' not by caption. First throws when the key is absent.
        Return mnu.Items.Cast(Of DevExpress.Utils.Menu.DXMenuItem).First(Function(x) CStr(x.Tag) = strChave)
    End Function

    ''' <summary>Presses the button of the in-cell editor the grid uses for a vehicle's cell (as a click on it does).</summary>
    Private Shared Sub BotaoDaCelula(frm As frmPrincipal, strPlaca As String, col As DevExpress.XtraGrid.Columns.GridColumn)
        Dim i = Linha(frm, strPlaca)
        frm.grdVeiculo.FocusedRowHandle = i
        ' GridView's non-public CellEditor returns the repository item the grid uses for that row
        ' and column. The cast requires the column to use a button editor.
        Dim editor = CType(GetType(DevExpress.XtraGrid.Views.Grid.GridView).GetMethod("CellEditor", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.grdVeiculo, New Object() {i, col}), DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
        Dim metodo = GetType(DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).GetMethod("RaiseButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' RaiseButtonClick fires the editor's ButtonClick for its first button, with no in-place
        ' editor opened.
        metodo.Invoke(editor, New Object() {editor, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(editor.Buttons(0))})
    End Sub

    Private Shared Function Grade(frm As frmPrincipal) As DataGridView
        ' Takes the first DataGridView found anywhere under grdPrincipal, in the depth-first order
        ' of Controles.
        Return Controles(frm.grdPrincipal).OfType(Of DataGridView).First
    End Function

    Private Shared Iterator Function Controles(c As Control) As IEnumerable(Of Control)
        ' Walks the tree depth-first, yielding each child before its descendants. Because it is an
        ' iterator, a caller's First stops the walk as soon as it matches.
        For Each filho As Control In c.Controls
            Yield filho
            For Each neto In Controles(filho)
                Yield neto
            Next
        Next
    End Function

    ''' <summary>Types a value into the auto-filter row cell of a column, as the user does.</summary>
    Private Shared Sub Filtra(frm As frmPrincipal, col As DevExpress.XtraGrid.Columns.GridColumn, strValor As String)
        Dim dgv = Grade(frm)
        ' A grid column is matched through its Tag holding the very GridColumn object (reference
        ' equality with Is). Row 0 of the grid is the auto-filter row written to below.
        Dim c = dgv.Columns.Cast(Of DataGridViewColumn).First(Function(x) x.Tag Is col)
        dgv.Rows(0).Cells(c.Index).Value = strValor
        ' The pause lets the typed value take effect before callers read settings or refresh.
        Programa.Espera(100)
    End Sub

    Friend Shared Function ArquivoTeste(strNome As String) As String
        ' Uses a fixed folder under the temp path. A file left from an earlier run is deleted, so
        ' later existence or content checks only pass on what this run writes.
        Dim strPasta = IO.Path.Combine(IO.Path.GetTempPath, "dalredex-principal")
        IO.Directory.CreateDirectory(strPasta)
        Dim strArq = IO.Path.Combine(strPasta, strNome)
        If IO.File.Exists(strArq) Then IO.File.Delete(strArq)
        Return strArq
    End Function

    ''' <summary>
    ''' One tick of the main timer (tmrPrincipal_Tick). Its session check compares the key in tbUsuarioLogado with this
    ''' process's; other test runs logged in as admin at the same time write their own key there, so for the tick the
    ''' row holds this process's key, and the other key is put back afterwards.
    ''' </summary>
    Private Shared Sub TickDoTimer(frm As frmPrincipal)
        ' Reads the key currently in the row before overwriting it. The value is Nothing when no
        ' row exists for this user.
        Dim objChave = Valor("SELECT ChaveAutenticacao FROM Dalredex.tbUsuarioLogado WHERE idUsuario = @p0 AND idModuloSistema = 20150325164100", CLng(idUsuario))
        Programa.Consulta("UPDATE Dalredex.tbUsuarioLogado SET ChaveAutenticacao = @p0, Status = 1 WHERE idUsuario = @p1 AND idModuloSistema = 20150325164100", ChaveAutenticacao, CLng(idUsuario))
        Metodo(frm, "tmrPrincipal_Tick", frm.tmrPrincipal, EventArgs.Empty)
        ' Waits for the session-check worker that the tick starts before the grid wait. Restoring
        ' the other key while that worker runs could let its comparison see the wrong key.
        Assert.True(Ate(Function() Not frm.bgwVerificaUsuarioLogado.IsBusy))
        Carregado(frm)
        ' The old key is written back only when a row existed and its key differed from this
        ' process's key. For example, another run's key K2 is replaced by this run's K1 for the
        ' tick, then K2 is restored.
        If objChave IsNot Nothing AndAlso CStr(objChave) <> ChaveAutenticacao Then
            Programa.Consulta("UPDATE Dalredex.tbUsuarioLogado SET ChaveAutenticacao = @p0 WHERE idUsuario = @p1 AND idModuloSistema = 20150325164100", objChave, CLng(idUsuario))
        End If
    End Sub

    ''' <summary>
    ''' Choosing a map view reads the hidden legacy WebBrowser (wbMapaPrincipal.DocumentTitle); under Mono, whose
    ''' WebBrowser has no engine here, that control then throws on every Enabled change of the window (as when a
    ''' modal screen closes). The tests that show the map therefore close that main window afterwards.
    ''' </summary>
    Private Shared Sub FechaPrincipalDoMapa(frm As frmPrincipal)
        ' Switches back to grid-only before closing, which stores ExibicaoTelaPrincipal as 0, as
        ' the grid-and-map test checks. The window is then closed and disposed.
        Clica(frm.pnlMostraGrid)
        frm.Close() : frm.Dispose()
        Programa.Espera(200)
    End Sub

    ''' <summary>
    ''' GHI7J89's tracker as a portable one charging (column I "11|40", which the map icon shows as on) and the grid
    ''' reloaded (F5); with Nothing, back to the seed data.
    ''' </summary>
    Private Shared Sub PortatilCarregando(frm As frmPrincipal)
        ' Nothing means reset. FlagPortatil becomes 0, Carregando 0 and NivelBateria NULL; with a
        ' window the values are 1, 1 and 40.
        Programa.Consulta("UPDATE Dalredex.tbEquipamento SET FlagPortatil = @p0 WHERE idEquipamento = 3", If(frm Is Nothing, 0, 1))
        ' CObj gives both branches of If a common type, Object, so DBNull.Value and the integer 40
        ' can share one expression.
        Programa.Consulta("UPDATE Dalredex.tbUltimaPosicao SET Carregando = @p0, NivelBateria = @p1 WHERE idVeiculo = 3", If(frm Is Nothing, 0, 1), If(frm Is Nothing, CObj(DBNull.Value), 40))
        ' After a reset there is no window to reload, so the refresh below happens only when a
        ' form was passed.
        If frm Is Nothing Then Return
        Tecla(frm, Keys.F5)
        Carregado(frm)
    End Sub

    ''' <summary>What a command prints.</summary>
    Private Shared Function Saida(strPrograma As String, strArgs As String) As String
        ' Runs the program without the shell and with standard output redirected; standard error
        ' is not captured. The whole output is read before WaitForExit, so a child that fills the
        ' pipe cannot block while the test waits for it to exit.
        Using p = Process.Start(New ProcessStartInfo(strPrograma, strArgs) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim s = p.StandardOutput.ReadToEnd
            p.WaitForExit()
            Return s
        End Using
    End Function

#End Region

#Region "Grid, export, refresh, filters, layout"

    <Fact>
    Public Sub GradeMostraOsVeiculosComUltimasPosicoesEExportaParaXlsxEPdf()
        Dim frm = Inicia()
        ' Sorted before comparing, because the grid's row order is not what is under test.
        Assert.Equal({"ABC1D23", "DEF4G56", "GHI7J89", "JKL0M12"}, Placas(frm).OrderBy(Function(p) p).ToArray)
        Dim i = Linha(frm, "ABC1D23")
        ' Cells are read by the grid's field names ("Endereço", "Km/h") and compared as strings.
        Assert.Equal("Praça da Sé, 100 - Sé", frm.grdVeiculo.GetRowCellValue(i, "Endereço").ToString)
        Assert.Equal("São Paulo", frm.grdVeiculo.GetRowCellValue(i, "Cidade").ToString)
        Assert.Equal("78", frm.grdVeiculo.GetRowCellValue(i, "Km/h").ToString)

        Dim strXlsx = ArquivoTeste("veiculos.xlsx"), strPdf = ArquivoTeste("veiculos.pdf")
        ' One answer is queued before each export, so each export finds its own "No" waiting.
        Programa.Respostas.Enqueue(DialogResult.No)
        GeraImpressao(frm.grdPrincipal, "Veículos", 2, strXlsx)
        Programa.Respostas.Enqueue(DialogResult.No)
        GeraImpressao(frm.grdPrincipal, "Veículos", 3, strPdf)
        Programa.Espera(300)
        ' On failure the assertion text joins every recorded message, so the error shown by the
        ' program appears in the test output.
        Assert.False(Mensagem("Erro ao Gerar Documento|"), String.Join(" / ", Programa.Mensagens))
        ' An .xlsx file is a zip archive. "unzip -p" prints its members to standard output, so the
        ' plates are searched in the extracted XML text.
        Dim strPlanilha = Saida("unzip", "-p """ & strXlsx & """")
        Assert.Contains("ABC1D23", strPlanilha)
        Assert.Contains("JKL0M12", strPlanilha)
        Dim bytPdf = IO.File.ReadAllBytes(strPdf)
        Assert.True(bytPdf.Length > 0)
        ' Code page 28591 (Latin-1) maps each byte to exactly one character. This lets the raw PDF
        ' be searched as a string without decoding errors.
        Dim strPdfTexto = Text.Encoding.GetEncoding(28591).GetString(bytPdf)
        Assert.StartsWith("%PDF", strPdfTexto)
        ' When content streams are Flate-compressed, the plate text is not readable in the raw
        ' bytes. The content check is therefore made only when no /FlateDecode appears.
        If Not strPdfTexto.Contains("/FlateDecode") Then Assert.Contains("ABC1D23", strPdfTexto)
    End Sub

    <Fact>
    Public Sub AtualizarEF5MostramAMudancaFeitaNoBanco()
        Dim frm = Inicia()
        ' The original address is kept for the Finally block. The speed there is put back to 78,
        ' the value the first grid test expects for this vehicle.
        Dim strAntes = CStr(Valor("SELECT Endereco FROM Dalredex.tbUltimaPosicao WHERE idVeiculo = 1"))
        Try
            Programa.Consulta("UPDATE Dalredex.tbUltimaPosicao SET Endereco = 'Rua do Teste F5, 55', Velocidade = 33 WHERE idVeiculo = 1")
            ' F5 and the refresh button are checked one after the other with different addresses.
            ' Each refresh must show its own new value, so stale data from the first would fail
            ' the second.
            Tecla(frm, Keys.F5)
            Carregado(frm)
            Dim i = Linha(frm, "ABC1D23")
            Assert.Equal("Rua do Teste F5, 55", frm.grdVeiculo.GetRowCellValue(i, "Endereço").ToString)
            Assert.Equal("33", frm.grdVeiculo.GetRowCellValue(i, "Km/h").ToString)

            Programa.Consulta("UPDATE Dalredex.tbUltimaPosicao SET Endereco = 'Rua do Botão, 7' WHERE idVeiculo = 1")
            Clica(frm.pnlAtualizar)
            Carregado(frm)
            Assert.Equal("Rua do Botão, 7", frm.grdVeiculo.GetRowCellValue(Linha(frm, "ABC1D23"), "Endereço").ToString)
        Finally
            ' Restores the row and reloads, so the grid shows the original data again for the
            ' tests that follow.
            Programa.Consulta("UPDATE Dalredex.tbUltimaPosicao SET Endereco = @p0, Velocidade = 78 WHERE idVeiculo = 1", strAntes)
            Tecla(frm, Keys.F5)
            Carregado(frm)
        End Try
    End Sub

    <Fact>
    Public Sub F11AlternaMaximizadaENormal()
        Dim frm = Inicia()
        ' Starts maximised so that F11 has a state to switch away from.
        frm.WindowState = FormWindowState.Maximized
        Programa.Espera(300)
        Tecla(frm, Keys.F11)
        Assert.True(Ate(Function() frm.WindowState = FormWindowState.Normal, 3000))
        ' Back to maximised: Xvfb has no window manager to honour it, so only the request can be seen here.
        frm.WindowState = FormWindowState.Normal
        Tecla(frm, Keys.F11)
        Programa.Espera(300)
        ' Leaves the window maximised, as it was when the test began.
        frm.WindowState = FormWindowState.Maximized
    End Sub

    <Fact>
    Public Sub FiltroDaGradeFicaNasConfiguracoesEVaiParaOProcedimento()
        Dim frm = Inicia()
        Try
            ' Typing into the filter row stores the text in the FiltroPlaca setting, which the
            ' next assertion reads.
            Filtra(frm, frm.colPlaca, "ABC")
            Assert.Equal("ABC", Global.Dalredex.My.MySettings.Default.FiltroPlaca)
            Clica(frm.pnlAtualizar)
            Carregado(frm)
            Dim dt = CType(frm.grdPrincipal.DataSource, DataTable)
            ' The DataSource itself holds only the matching vehicle after the refresh. This shows
            ' the filter reached the loading query, not just the view's own filtering.
            Assert.Equal({"ABC1D23"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("Placa").ToString).ToArray)
        Finally
            ' Clearing the filter must also clear the setting. The following refresh then brings
            ' back all four rows, as checked after the Try.
            Filtra(frm, frm.colPlaca, "")
            Assert.Equal("", Global.Dalredex.My.MySettings.Default.FiltroPlaca)
            Clica(frm.pnlAtualizar)
            Carregado(frm)
        End Try
        Assert.Equal(4, CType(frm.grdPrincipal.DataSource, DataTable).Rows.Count)
    End Sub

    <Fact>
    Public Sub LayoutSalvoAoFecharVoltaNoProximoInicio()
        Dim frm = Inicia()
        frm.colCidade.Visible = False
        ' Keeps the latest save time of the main window's preferences (NomeTela empty).
        ' Date.MinValue stands in when no value comes back.
        Dim dtAntes = CDate(If(Valor("SELECT MAX(DataAlteracao) FROM Dalredex.tbPreferenciaUsuario WHERE idUsuario = 1 AND NomeTela = ''"), Date.MinValue))
        ' More than a second passes before closing, so a save on close gets a DataAlteracao later
        ' than dtAntes even if the column keeps whole seconds.
        Programa.Espera(1100)
        frm.Close()
        ' The failure text lists each open form with + for visible or - for hidden, and e for
        ' enabled or d for disabled. This shows what kept the window from closing.
        Assert.True(Ate(Function() frm.IsDisposed, 5000), "enabled=" & frm.Enabled & " visible=" & frm.Visible & " abertas=" & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType.Name & If(f.Visible, "+", "-") & If(f.Enabled, "e", "d"))))
        ' Passes only once a newer save time appears, which proves the layout was written on
        ' close.
        Assert.True(Ate(Function() CDate(Valor("SELECT MAX(DataAlteracao) FROM Dalredex.tbPreferenciaUsuario WHERE idUsuario = 1 AND NomeTela = ''")) > dtAntes), "o layout não foi salvo")
        Dim frm2 = Inicia()
        Try
            Assert.NotSame(frm, frm2)
            ' The hidden column comes back hidden, while colUF, which was never touched, stays
            ' visible.
            Assert.False(frm2.colCidade.Visible)
            Assert.True(frm2.colUF.Visible)
        Finally
            ' Shows the column again for later tests and reloads the grid.
            frm2.colCidade.Visible = True
            Clica(frm2.pnlAtualizar)
            Carregado(frm2)
        End Try
    End Sub

    <Fact>
    Public Sub SoVeiculosEmAlertaParaUsuarioInterno()
        ' The default main window is opened and closed, so the next start is a window logged in as
        ' "interno".
        Dim frmAdmin = Programa.AbrePrincipal()
        frmAdmin.Close()
        Programa.Espera(300)
        Dim frm = Inicia("interno")
        Try
            Assert.True(frm.optVeiculosAlerta.Visible)
            ' This user sees six vehicles, more than the four of the admin login, vehicle 6
            ' (MNO3P45) among them.
            Assert.Equal(6, frm.grdVeiculo.DataRowCount)
            ' Checking the option reloads the grid and saves VeiculosAlerta. Carregado waits for
            ' that reload before the list is read.
            frm.optVeiculosAlerta.Checked = True
            Carregado(frm)
            Assert.True(Global.Dalredex.My.MySettings.Default.VeiculosAlerta)
            ' open alerts: vehicles 1 (ABC1D23, one for the central), 2 (DEF4G56) and 6 (MNO3P45)
            Assert.Equal({"ABC1D23", "DEF4G56", "MNO3P45"}, Placas(frm).OrderBy(Function(p) p).ToArray)
            ' Both options are set explicitly before the reload that goes back to all six
            ' vehicles.
            frm.optTodosVeiculos.Checked = True
            frm.optVeiculosAlerta.Checked = False
            Carregado(frm)
            Assert.False(Global.Dalredex.My.MySettings.Default.VeiculosAlerta)
            Assert.Equal(6, frm.grdVeiculo.DataRowCount)
        Finally
            ' The setting is forced back to False, whatever the test reached, before the window is
            ' closed.
            Global.Dalredex.My.MySettings.Default.VeiculosAlerta = False
            frm.Close()
            Programa.Espera(300)
        End Try
        ' a user who is not internal never gets the choice
        Dim frm2 = Inicia()
        Assert.False(frm2.optVeiculosAlerta.Visible)
        Assert.False(Global.Dalredex.My.MySettings.Default.VeiculosAlerta)
    End Sub

    <Fact>
    Public Sub ProcedimentoInexistenteVoltaComoSqlExceptionQueOProgramaInforma()
        Inicia()
        ' ExecutaSQL does not let the SqlException out directly. The thrown exception carries it
        ' as InnerException, with the procedure's name in its message.
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() DB.ExecutaSQL("EXEC Qry_Dalredex_Procedimento_Inexistente 1", Nothing))
        Dim sqlEx = Assert.IsType(Of SqlClient.SqlException)(ex.InnerException)
        Assert.Contains("Qry_Dalredex_Procedimento_Inexistente", sqlEx.Message)

        ' a query screen given a name that doesn't exist reports it
        AoAbrir(Of frmSensorVeiculo)(
            Sub()
                Dim frm As New frmSensorVeiculo
                ' The screen receives only @idUsuario, and the missing procedure's name as the one
                ' to run.
                Dim lst As New List(Of Estrutura_Dados.ParametrosConsulta) From {New Estrutura_Dados.ParametrosConsulta With {.Nome = "@idUsuario", .Valor = idUsuario}}
                frm.PassaDados("Qry_Dalredex_Procedimento_Inexistente", lst, Nothing, Nothing, False, "")
                frm.Show()
            End Sub,
            Sub(frm) Assert.True(Ate(Function() Mensagem("Erro ao Carregar Dados|"), 5000), String.Join(" / ", Programa.Mensagens)))
    End Sub

#End Region

#Region "Views, map, dashboard"

    <Fact>
    Public Sub GradeMaisMapaCarregaOMapaEMandaOsVeiculosMarcados()
        Dim frm = Inicia()
        Try
            PortatilCarregando(frm)
            ' Grid and map together are stored as view 1. The map page must be MapaPrincipal.html
            ' under the maps folder.
            Clica(frm.pnlMostraGridMapa)
            Assert.True(Ate(Function() frm.wvMapaPrincipal.CoreWebView2 IsNot Nothing AndAlso frm.wvMapaPrincipal.CoreWebView2.Source = RetornaCaminhoMapas() & "MapaPrincipal.html"))
            Assert.Equal(1, Global.Dalredex.My.MySettings.Default.ExibicaoTelaPrincipal)
            Assert.True(frm.pnlGrid.Visible AndAlso frm.pnlMapa.Visible)
            Assert.True(Ate(Function() frm.wvMapaPrincipal.ExecutedScripts.Any(Function(s) s.StartsWith("RecebeItensMenu('"))))
            ' The pop-up menu reaches the page as RecebeItensMenu('caption|key#...'). A separator
            ' is sent as a SEPARADOR|SEPARADOR entry placed before the copy-coordinates item.
            Dim strMenu = frm.wvMapaPrincipal.ExecutedScripts.Last(Function(s) s.StartsWith("RecebeItensMenu('"))
            Assert.Contains("Enviar Comando|Pop_Ope_Enviar_Comando#", strMenu)
            Assert.Contains("SEPARADOR|SEPARADOR#Copiar Coordenadas|Pop_Ope_Copiar_Coordenada#", strMenu)

            ' Selection and recorded scripts are cleared first, so the last AtualizaMarcadores
            ' call reflects only the two rows selected below.
            frm.grdVeiculo.ClearSelection()
            frm.wvMapaPrincipal.ExecutedScripts.Clear()
            frm.grdVeiculo.SelectRow(Linha(frm, "ABC1D23"))
            frm.grdVeiculo.SelectRow(Linha(frm, "GHI7J89"))
            Programa.Espera(300)
            Dim strMarcadores = frm.wvMapaPrincipal.ExecutedScripts.Last(Function(s) s.StartsWith("AtualizaMarcadores('"))
            ' Each marker starts with id|latitude|longitude|plate|. Vehicle 1 gives
            ' "1|-23.55052|-46.633308|ABC1D23|".
            Assert.Contains("1|-23.55052|-46.633308|ABC1D23|", strMarcadores)
            Assert.Contains("|GHI7J89|", strMarcadores)
            ' After the plate come a 0/1 flag, then a field ending in the CarretaOn.png icon, then
            ' balloon HTML containing ">Ligada<". All of these follow from the portable-charging
            ' data set above.
            Assert.Matches("\|GHI7J89\|[01]\|[^|]*CarretaOn\.png\|[^#]*>Ligada<", strMarcadores)
            ' DEF4G56 was not selected, so it has no marker.
            Assert.DoesNotContain("DEF4G56", strMarcadores)
            Assert.Contains(frm.wvMapaPrincipal.ExecutedScripts, Function(s) s.StartsWith("IncluirPOIs('"))
            ' the info balloons: the choice is kept and the markers are sent again with the flag
            Dim blnInfo = frm.chkMostraInfo.Checked
            frm.chkMostraInfo.Checked = Not blnInfo
            Programa.Espera(300)
            Assert.Equal(Not blnInfo, Global.Dalredex.My.MySettings.Default.MostraInfoPosicao)
            ' The flag after the plate follows the new choice. If blnInfo was False, the box is
            ' now checked and the marker reads "|ABC1D23|1|".
            Assert.Contains("|ABC1D23|" & If(blnInfo, "0", "1") & "|", frm.wvMapaPrincipal.ExecutedScripts.Last(Function(s) s.StartsWith("AtualizaMarcadores('")))
            frm.chkMostraInfo.Checked = blnInfo

            ' the map's vehicle menu runs the same action as the grid's pop-up menu
            AoAbrirTela(GetType(frmHistoricoPosicao), Sub() frm.wvMapaPrincipal.CoreWebView2.SimulateWebMessage("ItemMenu|Pop_Rel_Posicao|3"),
                Sub(f)
                    Assert.Equal("3", VeiculoDaTela(f))
                    Assert.Equal("1", CStr(Campo(f, "IdCliente")))
                End Sub)

            ' Map-only hides the grid, docks the map to fill the window and stores view 2.
            ' Grid-only hides the map and stores 0.
            Clica(frm.pnlMostraMapa)
            Assert.False(frm.pnlGrid.Visible)
            Assert.Equal(DockStyle.Fill, frm.pnlMapa.Dock)
            Assert.Equal(2, Global.Dalredex.My.MySettings.Default.ExibicaoTelaPrincipal)
            Clica(frm.pnlMostraGrid)
            Assert.True(frm.pnlGrid.Visible)
            Assert.False(frm.pnlMapa.Visible)
            Assert.Equal(0, Global.Dalredex.My.MySettings.Default.ExibicaoTelaPrincipal)
        Finally
            ' Selection is cleared before the cleanup, which closes the window and resets vehicle
            ' 3's data.
            frm.grdVeiculo.ClearSelection()
            FechaPrincipalDoMapa(frm)
            PortatilCarregando(Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub GoogleEarthDoMapaEDaGradeGravamOKml()
        Dim frm = Inicia()
        Dim strKml = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Vendor Software\Dalredex\GHI7J89.kml"
        ' The file is deleted first, so its existence below can only come from this run.
        If IO.File.Exists(strKml) Then IO.File.Delete(strKml)
        Try
            PortatilCarregando(frm)
            ' the balloon's link on the map (messages come once the map is loaded)
            Clica(frm.pnlMostraMapa)
            ' Messages are handled once the map has loaded, so it is shown and allowed to load
            ' before going back to the grid.
            Assert.True(Ate(Function() frm.wvMapaPrincipal.CoreWebView2 IsNot Nothing AndAlso frm.wvMapaPrincipal.CoreWebView2.Source IsNot Nothing))
            Programa.Espera(300)
            Clica(frm.pnlMostraGrid)
            ' "GoogleEarth|3" asks for the file of vehicle 3, GHI7J89.
            frm.wvMapaPrincipal.SimulateWebMessage("GoogleEarth|3")
            Try
                Programa.Espera(300)
            Catch ex As Exception   ' opening the file with the desktop's viewer may fail on this machine
            End Try
            Assert.True(IO.File.Exists(strKml))
            ' KML writes coordinates as longitude,latitude.
            Assert.Contains("<coordinates>-43.172897,-22.906847</coordinates>", IO.File.ReadAllText(strKml))
            Assert.Contains("CarretaOn.png", IO.File.ReadAllText(strKml))
            Assert.Contains("<B>Ignição:</B> Ligada", IO.File.ReadAllText(strKml))
            ' Deleted between the two routes, so the checks after the cell button prove that this
            ' button wrote the file.
            IO.File.Delete(strKml)
            ' the grid's cell button
            Try
                ' The button's handler runs through reflection, so any exception it throws arrives
                ' as a TargetInvocationException. The file checks run either way.
                BotaoDaCelula(frm, "GHI7J89", frm.grdVeiculo.Columns("colGoogleEarth"))
            Catch ex As TargetInvocationException
            End Try
            Assert.True(IO.File.Exists(strKml))
            Assert.Contains("<name>GHI7J89</name>", IO.File.ReadAllText(strKml))
            Assert.Contains("CarretaOn.png", IO.File.ReadAllText(strKml))
            Assert.Contains("<B>Ignição:</B> Ligada", IO.File.ReadAllText(strKml))
        Finally
            FechaPrincipalDoMapa(frm)
            PortatilCarregando(Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub PainelAbreEDimensionaAsCaixas()
        Dim frm = Inicia()
        Try
            ' The dashboard selects tabPainel and stores view 3.
            Clica(frm.pnlDashboard)
            Assert.Same(frm.tabPainel, frm.tabPrincipal.SelectedTabPage)
            Assert.Equal(3, Global.Dalredex.My.MySettings.Default.ExibicaoTelaPrincipal)
            frm.WindowState = FormWindowState.Normal
            ' A fixed 1000x700 size gives the resize a known size to lay the boxes out in.
            frm.Size = New Size(1000, 700)
            Programa.Espera(200)
            Dim intSoma = frm.pnlConjuntoGridDashboardPrivivioIndoProdutor.Height + frm.pnlConjuntoGridDashboardPrivivioCarregandoProdutor.Height +
                frm.pnlConjuntoGridDashboardPrivivioDescarregandoPrivivio.Height + frm.pnlConjuntoGridDashboardPrivivioIndoPrivivio.Height +
                frm.pnlConjuntoGridDashboardPrivivioInativoIndisponivel.Height
            ' The five status panels share the container's height less 27. A 500-pixel container
            ' gives panels summing to 473.
            Assert.Equal(frm.pnlDashboardTotalStatusPrivivio.Height - 27, intSoma)
        Finally
            ' Restores the maximised grid view. The assertion after the Try then checks that the
            ' vehicles tab is selected again.
            frm.WindowState = FormWindowState.Maximized
            Clica(frm.pnlMostraGrid)
        End Try
        Assert.Same(frm.tabVeiculos, frm.tabPrincipal.SelectedTabPage)
    End Sub

#End Region

#Region "Vehicle pop-up menu and cell buttons"

    <Fact>
    Public Sub MenuDoVeiculoTemOs19ItensECopiaCoordenadasEEndereco()
        Dim frm = Inicia()
        Dim mnu = MenuDoVeiculo(frm, "ABC1D23")
        ' The menu has 19 items with "Enviar Comando" first. The copy-coordinates item begins a
        ' group, matching the separator sent to the map's menu.
        Assert.Equal(19, mnu.Items.Count)
        Assert.Equal("Enviar Comando", mnu.Items(0).Caption)
        Assert.True(ItemDoMenu(mnu, "Pop_Ope_Copiar_Coordenada").BeginGroup)

        ItemDoMenu(mnu, "Pop_Ope_Copiar_Coordenada").PerformClick()
        Programa.Espera(200)
        ' Recorded messages have the form "title|text".
        Assert.Contains("Copiar Coordenadas|Coordenadas copiadas para a área de transferência com sucesso!", Programa.Mensagens)
        ' Coordinates are copied as latitude,longitude with a dot as the decimal separator.
        Assert.Equal("-23.55052,-46.633308", Clipboard.GetText())
        ItemDoMenu(mnu, "Pop_Ope_Copiar_Endereco").PerformClick()
        Programa.Espera(200)
        ' The address line ends with city/UF, then a CRLF, then the coordinates line.
        Assert.Equal("Endereço: Praça da Sé, 100 - Sé - São Paulo/SP" & vbCrLf & "Coordenadas: -23.55052,-46.633308", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub MenuDoVeiculoNoMapaCopiaOVeiculoDoMenu()
        Dim frm = Inicia()
        Try
            Clica(frm.pnlMostraMapa)
            Assert.True(Ate(Function() frm.wvMapaPrincipal.CoreWebView2 IsNot Nothing AndAlso frm.wvMapaPrincipal.CoreWebView2.Source IsNot Nothing))
            Programa.Espera(300)
            ' GHI7J89 is the grid's focused row; the map's menu is opened on ABC1D23 (vehicle 1)
            frm.grdVeiculo.FocusedRowHandle = Linha(frm, "GHI7J89")
            ' The message names vehicle 1 while GHI7J89 is focused. ABC1D23's coordinates on the
            ' clipboard prove the action uses the vehicle from the message.
            frm.wvMapaPrincipal.SimulateWebMessage("ItemMenu|Pop_Ope_Copiar_Coordenada|1")
            Assert.True(Ate(Function() Mensagem("Copiar Coordenadas|")))
            Assert.Equal("-23.55052,-46.633308", Clipboard.GetText())
            frm.wvMapaPrincipal.SimulateWebMessage("ItemMenu|Pop_Ope_Copiar_Endereco|1")
            Assert.True(Ate(Function() Mensagem("Copiar Endereço|")))
            Assert.StartsWith("Endereço: Praça da Sé, 100 - Sé - São Paulo/SP", Clipboard.GetText())
        Finally
            FechaPrincipalDoMapa(frm)
        End Try
    End Sub

    <Fact>
    Public Sub VeiculoComPendenciaFinanceiraNaoTemMenu()
        Dim frm = Inicia()
        Dim mnu = MenuDoVeiculo(frm, "DEF4G56")
        Programa.Espera(200)
        ' The financial-pending row gets the warning message, and the handler adds no items to the
        ' menu.
        Assert.Contains("Pendência Financeira|Este veículo possui pendência financeira e o acesso ao menu foi desabilitado.", Programa.Mensagens)
        Assert.Empty(mnu.Items)
        ' nothing is offered on the filter row
        Dim hi As New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo With {.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.RowCell, .RowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle}
        Dim e As New DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs(New DevExpress.XtraGrid.Menu.GridViewMenu(frm.grdVeiculo), hi, DevExpress.XtraGrid.Views.Grid.GridMenuType.Row)
        Metodo(frm, "grdVeiculo_PopupMenuShowing", frm.grdVeiculo, e)
        ' On the auto-filter row the handler sets Allow to False, so no menu is shown at all.
        Assert.False(e.Allow)
    End Sub

    <Theory>
    <InlineData("Pop_Ope_Enviar_Comando", "frmEnvioComando")>
    <InlineData("Pop_Ope_Enviar_Mensagem", "frmEnvioMensagem")>
    <InlineData("Pop_Ope_Solicitar_Posicao", "frmSolicitacaoPosicao")>
    <InlineData("Pop_Ope_Novo_Alerta", "frmCriarAlerta")>
    <InlineData("Pop_Ope_Inserir_Observacao_Veiculo", "frmInserirObservacao")>
    <InlineData("Pop_Ope_Inserir_Observacao_Veiculo_Grid", "frmInserirObservacao")>
    <InlineData("Pop_Con_Sensor_Veiculo", "frmSensorVeiculo")>
    <InlineData("Pop_Con_Alerta_Aberto", "frmListaAlertasMensagens")>
    <InlineData("Pop_Con_Alerta_Concluido", "frmListaAlertasMensagens")>
    <InlineData("Pop_Con_Mensagem_Nao_Lida", "frmListaAlertasMensagens")>
    <InlineData("Pop_Con_Contato_Veiculo", "frmContatoVeiculo")>
    <InlineData("Pop_Con_TrocaComunic", "frmTrocaComunicacao")>
    <InlineData("Pop_Rel_Posicao", "frmHistoricoPosicao")>
    <InlineData("Pop_Rel_Sensor", "frmHistoricoSensor")>
    <InlineData("Pop_Rel_Comando", "frmHistoricoComando")>
    <InlineData("Pop_Rel_Mensagem", "frmHistoricoMensagem")>
    <InlineData("Pop_Rel_Historico_Obs_Veiculo", "frmHistoricoObservacao")>
    Public Sub ItemDoMenuAbreATelaDoVeiculoFocado(strChave As String, strTela As String)
        Dim frm = Inicia()
        ' The screen's type is looked up by name with throwOnError True, so a wrong name fails
        ' here rather than later.
        Dim tipo = GetType(frmPrincipal).Assembly.GetType("Dalredex." & strTela, True)
        Dim mnu = MenuDoVeiculo(frm, "GHI7J89")
        ' Each item, clicked on GHI7J89's menu, must open its screen for vehicle 3. Both
        ' observation keys open the same form, and the three list keys all open
        ' frmListaAlertasMensagens.
        AoAbrirTela(tipo, Sub() ItemDoMenu(mnu, strChave).PerformClick(), Sub(f) Assert.Equal("3", VeiculoDaTela(f)))
        Programa.Espera(300)
    End Sub

    <Fact>
    Public Sub BotoesDeAlertaEMensagemDaCelulaAbremAListaDoVeiculo()
        Dim frm = Inicia()
        ' The alert column's button opens the list for vehicle 1 with blnMostraMensagem False. The
        ' message column's button opens it with True.
        AoAbrirTela(GetType(frmListaAlertasMensagens), Sub() BotaoDaCelula(frm, "ABC1D23", frm.colAlerta),
            Sub(f)
                Assert.Equal("1", VeiculoDaTela(f))
                Assert.False(CBool(Campo(f, "blnMostraMensagem")))
            End Sub)
        ' The grid is allowed to settle again before the second button is pressed.
        Carregado(frm)
        AoAbrirTela(GetType(frmListaAlertasMensagens), Sub() BotaoDaCelula(frm, "ABC1D23", frm.colMensagem),
            Sub(f)
                Assert.Equal("1", VeiculoDaTela(f))
                Assert.True(CBool(Campo(f, "blnMostraMensagem")))
            End Sub)
        Carregado(frm)
    End Sub

#End Region

#Region "Counters, notifications, timer, new version, requirements, switch user"

    <Fact>
    Public Sub ContadoresENotificacaoDeUmAlertaNovo()
        Dim frm = Inicia()
        ' The timer is stopped so that only TickDoTimer drives ticks during the test; it is
        ' restarted in Finally.
        frm.tmrPrincipal.Stop()
        ' A unique description lets the pop-up be found by its caption and the event row by its
        ' description.
        Dim strAlerta = "Alerta Principal " & Guid.NewGuid.ToString.Substring(0, 6)
        Dim idEvento As Object = Nothing
        Try
            ' Sums Quantidade over every row the counter procedure returns for this user. The
            ' label shows that total as "Alertas: " with five digits, so 12 gives "Alertas:
            ' 00012".
            Dim Qtde = Function() CInt(Programa.Consulta("EXEC Qry_Dalredex_Home_RetornaQtdeAlerta2 @p0, 0", CLng(idUsuario)).Rows.Cast(Of DataRow).Sum(Function(r) CInt(r("Quantidade"))))
            Programa.Consulta("INSERT INTO Dalredex.tbEvento (idVeiculo, Descricao) VALUES (1, @p0)", strAlerta)
            idEvento = Valor("SELECT MAX(idEvento) FROM Dalredex.tbEvento WHERE Descricao = @p0", strAlerta)
            ' the timer's work: counters, notifications and (automatic refresh on) the grid
            TickDoTimer(frm)
            ' (other test runs may open or close alerts meanwhile: the label is compared with the count now)
            Dim intAgora = Qtde()
            ' One extra tick and recount are allowed when the label and the count differ.
            If frm.lblQtdeAlerta.Text <> "Alertas: " & intAgora.ToString("00000") Then TickDoTimer(frm) : intAgora = Qtde()
            Assert.Equal("Alertas: " & intAgora.ToString("00000"), frm.lblQtdeAlerta.Text)
            ' The notification is found by its caption, the alert's description. Its text must
            ' report one open alert.
            Dim pop = frm.altPrincipal.AlertFormList.FirstOrDefault(Function(a) a.AlertInfo.Caption = strAlerta)
            Assert.NotNull(pop)
            Assert.Contains("(1 alerta em aberto)", pop.AlertInfo.Text)
            ' The access button is found by Name anywhere in the pop-up's control tree.
            Dim btn = Controles(pop).OfType(Of Button).First(Function(b) b.Name = "btnAcessoAlerta")
            AoAbrirTela(GetType(frmListaAlertasMensagens), Sub() btn.PerformClick(),
                Sub(f)
                    Assert.Equal(strAlerta, CStr(Campo(f, "Descricao")))
                    Assert.False(CBool(Campo(f, "blnMostraMensagem")))
                End Sub)
            Carregado(frm)
            ' the alert list button of the counter
            AoAbrirTela(GetType(frmListaAlertasMensagens), Sub() Clica(frm.picAlerta), Sub(f) Assert.Equal("0", VeiculoDaTela(f)))
        Finally
            ' The inserted event is marked concluded, so it no longer counts as an open alert
            ' afterwards.
            If idEvento IsNot Nothing Then Programa.Consulta("UPDATE Dalredex.tbEvento SET Status = 'Concluído' WHERE idEvento = @p0", idEvento)
            frm.tmrPrincipal.Start()
        End Try
    End Sub

    <Fact>
    Public Sub NovaVersaoMostraORotuloEAbreAAtualizacaoOpcional()
        Dim frm = Inicia()
        frm.tmrPrincipal.Stop()
        Try
            ' Stored version '0.329' is shown as "Versão 0.3 - Release 29".
            Programa.Consulta("UPDATE Dalredex.tbVersao SET Versao = '0.329' WHERE idModuloSistema = 20150325164100")
            TickDoTimer(frm)
            Assert.True(frm.lblNovaVersao.Visible)
            Assert.Contains("<b>Disponível: </b>Versão 0.3 - Release 29", frm.lblNovaVersao.ToolTip)
            AoAbrir(Of frmUpdate)(Sub() Clica(frm.lblNovaVersao),
                Sub(f)
                    ' The offered update can be applied with cmdAtualizar or dismissed, since
                    ' ControlBox is on.
                    Assert.True(f.cmdAtualizar.Visible)
                    Assert.True(f.ControlBox)
                    Assert.Equal("Versão 0.3 - Release 29", f.lblDadosNovaVersao.Text)
                End Sub)
        Finally
            ' Going back to '0.328' and ticking again must hide the label, as checked after the
            ' Try.
            Programa.Consulta("UPDATE Dalredex.tbVersao SET Versao = '0.328' WHERE idModuloSistema = 20150325164100")
            TickDoTimer(frm)
            frm.tmrPrincipal.Start()
        End Try
        Assert.False(frm.lblNovaVersao.Visible)
    End Sub

    <Fact>
    Public Sub RequisitosMinimosAtendidosNaoAvisam()
        Inicia()
        ' With the check turned on and the requirements met, no message appears and the setting
        ' stays True.
        Global.Dalredex.My.MySettings.Default.VerificaRequisitos = True
        VerificaRequisitos()
        Assert.False(Mensagem("Requisitos Mínimos|"))
        Assert.True(Global.Dalredex.My.MySettings.Default.VerificaRequisitos)
    End Sub

    <Fact>
    Public Sub TrocarUsuarioPerguntaAntes()
        Dim frm = Inicia()
        Assert.Equal("Usuário: Administrador", frm.lblUsuario.Text)
        Programa.Respostas.Enqueue(DialogResult.No)
        ' The double-click handler is called directly; the "No" queued above answers its question.
        Metodo(frm, "lblUsuario_DoubleClick", frm.lblUsuario, EventArgs.Empty)
        Programa.Espera(300)
        Assert.Contains("Trocar Usuário|Deseja efetuar a troca do usuário Administrador?", Programa.Mensagens)
        Assert.False(frm.IsDisposed)
        Assert.True(frm.Visible)
    End Sub

    <Fact>
    Public Sub TrocarUsuarioAbreOLoginNumaNovaCopia()
        Dim frm = Inicia()
        Programa.Respostas.Enqueue(DialogResult.Yes)
        ' "Yes" confirms the logoff item's question, which starts a new copy of the program.
        Programa.ItemMenu(frm.mnuPrincipal.Items, "Ope_Efetuar_Logoff").PerformClick()
        Try
            ' the new copy of the program shows its frmLogin on this display, and this window closes
            Assert.True(Ate(Function() Saida("xwininfo", "-root -tree").Contains("""Login do Sistema"""), 20000), "o login da nova cópia não abriu")
            Assert.True(Ate(Function() frm.IsDisposed, 5000))
        Finally
            ' pgrep -P lists child processes of this test process whose command line matches
            ' Dalredex.exe. One PID per output line, and each is killed so the copy does not
            ' outlive the test.
            For Each strPid In Saida("pgrep", "-P " & Process.GetCurrentProcess.Id & " -f Dalredex.exe").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Process.GetProcessById(CInt(strPid)).Kill()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub ProxyPelasPreferencias()
        Inicia()
        Dim blnAntes = Global.Dalredex.My.MySettings.Default.UtilizarProxy
        ' The preferences screen is opened through the main menu's item.
        AoAbrir(Of frmPreferenciaUsuario)(Sub() Programa.ItemMenu(Programa.AbrePrincipal().mnuPrincipal.Items, "Cad_Preferencia_Usuario").PerformClick(),
            Sub(frmPref)
                AoAbrir(Of frmUserProxy)(Sub() frmPref.cmdProxy.PerformClick(),
                    Sub(f)
                        ' a server with no port: refused with a message, the dialog stays open
                        f.txtServidor.Text = "127.0.0.1" : f.txtPorta.Text = ""
                        ' An empty port is refused with a message, and the dialog stays open.
                        f.cmdConfirmar.PerformClick()
                        Assert.Contains("Proxy|Porta inválida.", Programa.Mensagens)
                        Assert.False(f.IsDisposed)
                        ' nothing listens on 127.0.0.1:9: the check fails and "No" keeps the dialog open, nothing saved
                        f.txtServidor.Text = "127.0.0.1" : f.txtPorta.Text = "9"
                        Programa.Respostas.Enqueue(DialogResult.No)
                        f.cmdConfirmar.PerformClick()
                        Assert.Contains("Proxy|Não foi possível conectar no endereço '127.0.0.1:9', deseja manter esta configuração?", Programa.Mensagens)
                        Assert.False(f.IsDisposed)
                        ' The proxy setting still holds its value from before the test.
                        Assert.Equal(blnAntes, Global.Dalredex.My.MySettings.Default.UtilizarProxy)
                        ' a server given by host name (the Command_Manager stand-in listens on localhost:5080) is
                        ' connected to; the check goes on to the internet test, whose question "No" answers
                        f.txtServidor.Text = "localhost" : f.txtPorta.Text = "5080"
                        Programa.Respostas.Enqueue(DialogResult.No)
                        ' localhost:5080 is reachable, so the connection message must not appear.
                        ' The queued "No" answers the internet check that follows.
                        f.cmdConfirmar.PerformClick()
                        Assert.DoesNotContain("Proxy|Não foi possível conectar no endereço 'localhost:5080', deseja manter esta configuração?", Programa.Mensagens)
                        Assert.False(f.IsDisposed)
                        ' a blank server saves "no proxy" and closes
                        f.txtServidor.Text = "" : f.txtPorta.Text = ""
                        ' Blank server and port save "no proxy" and an empty server name.
                        f.cmdConfirmar.PerformClick()
                        Assert.False(Global.Dalredex.My.MySettings.Default.UtilizarProxy)
                        Assert.Equal("", Global.Dalredex.My.MySettings.Default.Servidor)
                    End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub ErroDeRedePodeAbrirOProxy()
        Inicia()
        Programa.Respostas.Enqueue(DialogResult.Yes)
        ' A WebException given to VerificaAcessoInternet with True asks whether to check the
        ' proxy. "Yes" opens frmUserProxy with its confirm button shown.
        AoAbrir(Of frmUserProxy)(Sub() VerificaAcessoInternet(New Net.WebException("Falha de teste"), True), Sub(f) Assert.True(f.cmdConfirmar.Visible))
        Assert.Contains(Programa.Mensagens, Function(m) m.StartsWith("Erro de Conexão|Ocorreu um erro ao consultar os serviços na Internet.") AndAlso m.EndsWith("Deseja verificar as configurações de proxy?"))
    End Sub

    <Fact>
    Public Sub SomDeAlertaComAlertasAbertos()
        Dim frm = Inicia()
        Dim blnAntes = Global.Dalredex.My.MySettings.Default.AlertaSonoro
        Try
            Global.Dalredex.My.MySettings.Default.AlertaSonoro = True
            ' The counter must not be zero, so open alerts exist while sound is on.
            Assert.NotEqual("Alertas: 00000", frm.lblQtdeAlerta.Text)
            ' the worker of the timer that plays Som_Alerta
            Metodo(frm, "bgwSomSistema_DoWork", frm.bgwSomSistema, New ComponentModel.DoWorkEventArgs(Nothing))
        Finally
            ' Puts the sound setting back to its value before the test.
            Global.Dalredex.My.MySettings.Default.AlertaSonoro = blnAntes
        End Try
    End Sub

#End Region

End Class
