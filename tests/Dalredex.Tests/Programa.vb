Imports System.Data.SqlClient
Imports System.Reflection

''' <summary>
''' Opens the program's screens the way the program does, behind the licence check: the login answer of the
''' Command_Manager stand-in fills the fields of module Main that frmLogin.EfetuaLogin fills (the stand-in always
''' refuses the licence seat, so the test starts after that refusal), then Sub Main's steps run and frmPrincipal opens.
''' Message boxes the code shows are closed and their texts recorded.
''' </summary>
Public Module Programa

    Public ReadOnly Mensagens As New List(Of String)
    Public Respostas As New Queue(Of DialogResult)
    Private WithEvents tmrCaixas As New Timer With {.Interval = 50}
    Private principal As frmPrincipal

    ' The tests point the program's Command_Manager and geolocation addresses (application settings) at the stand-in on this machine.
    Sub New()
        Global.Dalredex.My.MySettings.Default("UrlCommandManager") = "http://127.0.0.1:5080/command_manager.asmx"
        Global.Dalredex.My.MySettings.Default("UrlGeolocalizacao") = "http://127.0.0.1:5080/geolocation/v1/geolocate?key=YOUR_API_KEY"
    End Sub

    ''' <summary>Sets what a successful login of this user sets (frmLogin.EfetuaLogin).</summary>
    Public Sub EntraComo(strUsuario As String, strSenha As String)
        ' One program runs for one user: another user's main window closes first.
        If principal IsNot Nothing AndAlso Not principal.IsDisposed AndAlso Usuario <> strUsuario Then
            principal.Close() : principal.Dispose()
        End If
        Dim objCommandManager As New command_manager.Command_Manager
        Dim xmlLogin As New System.Xml.XmlDocument
        xmlLogin.LoadXml(objCommandManager.ValidaLoginSWDalredex(strUsuario, strSenha))
        Dim no = Function(campo As String) xmlLogin.SelectSingleNode("Usuario/tbUsuario/" & campo)
        idOrganizacao = no("idOrganizacao").InnerText
        idCliente = If(no("idCliente") Is Nothing, "", no("idCliente").InnerText)
        idGrupoUsuario = If(no("idGrupo") Is Nothing, "", no("idGrupo").InnerText)
        idUsuario = no("idUsuario").InnerText
        Usuario = strUsuario : SenhaUsuario = strSenha
        NomeUsuario = no("Nome").InnerText
        FlagAdm = no("FlagAdministrador").InnerText
        FlagUsuarioInterno = CBool(no("FlagUsuarioInterno").InnerText)
        strConexao = no("DadosConexao").InnerText
        Global.Dalredex.My.MySettings.Default.SetUserOverride("_3SConnectionString", strConexao)
        ' A new run of the program: the user's previous run ended as Sub Main ends it.
        ChaveAutenticacao = Nothing
        EncerraAcessoUsuario()
        CapturaMensagens()
    End Sub

    ''' <summary>From now on, message boxes are answered (Respostas, else OK) and their "caption|text" recorded.</summary>
    Public Sub CapturaMensagens()
        tmrCaixas.Start()
    End Sub

    ''' <summary>Sub Main's steps after the login, then frmPrincipal shown (not modal).</summary>
    Public Function AbrePrincipal(Optional strUsuario As String = "admin", Optional strSenha As String = "admin") As frmPrincipal
        If principal IsNot Nothing AndAlso Not principal.IsDisposed AndAlso Usuario = strUsuario Then Return principal
        EntraComo(strUsuario, strSenha)
        ControleAcesso("Efetuou Login", strIPExterno, idUsuario)
        SetarProxy()
        VerificaAtualizacaoVersaoSistema()
        VerificaUsuarioLogado(idUsuario, Now, 1, True)
        strCaminhoMapas = RetornaCaminhoMapas()
        principal = New frmPrincipal
        principal.Show()
        Espera(500)
        Return principal
    End Function

    ''' <summary>
    ''' Clicks the item named strItem of the main menu of the user signed in (admin when no main window is open), as
    ''' mnuPrincipal_Click receives it; while the screen it opens is shown, runs verificar on it.
    ''' </summary>
    Public Sub AbreMenu(Of T As Form)(strItem As String, verificar As Action(Of T))
        Dim frm = If(principal IsNot Nothing AndAlso Not principal.IsDisposed, principal, AbrePrincipal())
        Dim item = ItemMenu(frm.mnuPrincipal.Items, strItem)
        Assert.True(item IsNot Nothing, "Item de menu " & strItem & " não encontrado.")
        AoAbrir(Of T)(Sub() item.PerformClick(), verificar)
    End Sub

    ''' <summary>A click on a control, as the mouse gives it (its OnClick, so its own Click handlers run).</summary>
    Public Sub Clica(ctl As Control)
        ctl.GetType.GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Clicks botao of frmPGR (a tab's "add" button), ticks the rows of the frmItemPGR it opens whose strCampo holds one
    ''' of ids once they are listed, and saves them (Yes to its question).
    ''' </summary>
    Public Sub IncluiItensPGR(botao As Control, strCampo As String, ParamArray ids() As Object)
        AoAbrir(Of frmItemPGR)(Sub() CType(botao, Object).PerformClick(),
            Sub(frmItem)
                Assert.True(Ate(Function() ids.All(Function(id) Linha(frmItem.grdRegistro, strCampo, id) >= 0)), "os itens não estão na lista")
                For Each id In ids
                    frmItem.grdRegistro.SelectRow(Linha(frmItem.grdRegistro, strCampo, id))
                Next
                Respostas.Enqueue(DialogResult.Yes)
                frmItem.cmdSalvar.PerformClick()
            End Sub)
    End Sub

    ''' <summary>The menu item named strItem at any depth (Mono's Items.Find does not look into drop-downs).</summary>
    Public Function ItemMenu(itens As ToolStripItemCollection, strItem As String) As ToolStripMenuItem
        For Each it In itens.OfType(Of ToolStripMenuItem)()
            If it.Name = strItem Then Return it
            Dim achado = ItemMenu(it.DropDownItems, strItem)
            If achado IsNot Nothing Then Return achado
        Next
        Return Nothing
    End Function

    ''' <summary>Runs acionar; the first form of type T that opens (modal or not) is handed to verificar, then ended.</summary>
    Public Sub AoAbrir(Of T As Form)(acionar As Action, verificar As Action(Of T), Optional resultado As DialogResult = DialogResult.Cancel)
        AoAbrirTela(GetType(T), acionar, Sub(f) verificar(CType(f, T)), resultado)
    End Sub

    ''' <summary>
    ''' Runs acionar; the first visible form of this type is handed to verificar once its own Load and Shown handlers
    ''' have returned (some pump messages there before their lists are asked for), then ended: a modal screen through
    ''' DialogResult, as its caller expects (disposing it inside its ShowDialog leaves, under Mono, the windows ShowDialog
    ''' disabled still disabled); a frmMatrizCadastro screen and a screen that is not modal are disposed (their Close
    ''' hangs Mono in XplatUIX11.UnmapWindow under Xvfb).
    ''' </summary>
    Public Sub AoAbrirTela(tipo As Type, acionar As Action, verificar As Action(Of Form), Optional resultado As DialogResult = DialogResult.Cancel)
        Dim erro As Exception = Nothing, feito As Boolean = False, visto As Date = Date.MaxValue
        ' The program runs its screens under the Windows Forms context (Application.Run), so a BackgroundWorker's
        ' completion comes back to the window's thread; xunit's own context would send it to another thread.
        If Not TypeOf Threading.SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then
            Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        End If
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso tipo.IsInstanceOfType(f))
                                 If frm Is Nothing OrElse feito Then Return
                                 If visto = Date.MaxValue Then visto = Now
                                 If EmExecucao(frm) AndAlso Now < visto.AddSeconds(20) Then Return
                                 feito = True : tmr.Stop()
                                 Espera(300)
                                 Try
                                     verificar(frm)
                                 Catch ex As Exception
                                     erro = ex
                                 End Try
                                 If frm.IsDisposed Then Return
                                 If frm.Modal AndAlso Not TypeOf frm Is frmMatrizCadastro Then
                                     If frm.DialogResult = DialogResult.None Then frm.DialogResult = resultado
                                 Else
                                     frm.Dispose()
                                 End If
                             End Sub
        tmr.Start()
        acionar()
        Dim limite = Now.AddSeconds(60)
        Do While Not feito AndAlso Now < limite
            Espera(50)
        Loop
        tmr.Stop() : tmr.Dispose()
        If erro IsNot Nothing Then Throw New Exception(erro.Message, erro)
        If Not feito Then Throw New TimeoutException("A tela " & tipo.Name & " não abriu.")
    End Sub

    ''' <summary>True while a method of this screen's class (its Load or Shown handler, say) is still on the stack.</summary>
    Private Function EmExecucao(frm As Form) As Boolean
        Dim tipos As New List(Of Type)
        Dim t = frm.GetType
        Do While t IsNot Nothing AndAlso t.Assembly Is GetType(frmPrincipal).Assembly
            tipos.Add(t) : t = t.BaseType
        Loop
        For Each q In New Diagnostics.StackTrace().GetFrames()
            Dim d = q.GetMethod()?.DeclaringType
            Do While d IsNot Nothing
                If tipos.Contains(d) Then Return True
                d = d.DeclaringType
            Loop
        Next
        Return False
    End Function

    ''' <summary>Lets the message loop run until condicao holds; False when ms milliseconds pass first.</summary>
    Public Function Ate(condicao As Func(Of Boolean), Optional ms As Integer = 15000) As Boolean
        Dim limite = Now.AddMilliseconds(ms)
        Do Until condicao()
            If Now > limite Then Return False
            Espera(50)
        Loop
        Return True
    End Function

    ''' <summary>Lets the message loop run for ms milliseconds.</summary>
    Public Sub Espera(ms As Integer)
        Dim limite = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < limite
    End Sub

    ''' <summary>Runs SQL on the stand-in database as the trackers' server or a test would.</summary>
    Public Function Consulta(strSQL As String, ParamArray valores() As Object) As DataTable
        Using conn As New SqlConnection(strConexao), cmd As New SqlCommand(strSQL, conn)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Dim dt As New DataTable
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Using
    End Function

    ''' <summary>The first value of the first row of a query (Nothing when it returns no row).</summary>
    Public Function Valor(strSQL As String, ParamArray valores() As Object) As Object
        Dim dt = Consulta(strSQL, valores)
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)(0)
    End Function

    ''' <summary>The grid row whose strCampo shows objValor (-1 when none does).</summary>
    Public Function Linha(view As DevExpress.XtraGrid.Views.Grid.GridView, strCampo As String, objValor As Object) As Integer
        For i = 0 To view.RowCount - 1
            If view.GetRowCellValue(i, strCampo) IsNot Nothing AndAlso view.GetRowCellValue(i, strCampo).ToString = objValor.ToString Then Return i
        Next
        Return -1
    End Function

    ''' <summary>True when a recorded message box starts with strInicio ("caption|text").</summary>
    Public Function Mensagem(strInicio As String) As Boolean
        Return Mensagens.Any(Function(m) m.StartsWith(strInicio))
    End Function

    Private ReadOnly abertas As New Dictionary(Of Form, Date)
    Private esperaDesde As Date = Date.MaxValue

    ' Mono hides a form by waiting (XplatUIX11.WaitForHwndMessage, which goes on dispatching messages) for the X server's
    ' word that the window is unmapped; under Xvfb that word sometimes never comes for a dialog, and the wait never ends.
    ' A wait of this kind that lasts two seconds is let go, as the word's arrival would.
    Private Sub SoltaEsperaDeOcultar()
        If Not New Diagnostics.StackTrace().ToString.Contains("WaitForHwndMessage") Then
            esperaDesde = Date.MaxValue
        ElseIf esperaDesde = Date.MaxValue Then
            esperaDesde = Now
        ElseIf Now.Subtract(esperaDesde).TotalSeconds > 2 Then
            Dim tabela = CType(GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("messageHold", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Hashtable)
            tabela.Clear()
            esperaDesde = Date.MaxValue
        End If
    End Sub

    ' Mono shows MessageBox as a form of its own: record its text and answer it. A screen left open for
    ' two minutes is recorded and disposed, so that a test that waits on it fails instead of hanging.
    Private Sub tmrCaixas_Tick(sender As Object, e As EventArgs) Handles tmrCaixas.Tick
        SoltaEsperaDeOcultar()
        For Each frm In abertas.Keys.Where(Function(f) f.IsDisposed).ToList
            abertas.Remove(frm)
        Next
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not abertas.ContainsKey(frm) Then abertas(frm) = Now
            If frm IsNot principal AndAlso frm.Visible AndAlso Now.Subtract(abertas(frm)).TotalMinutes > 2 Then
                Mensagens.Add("TELA ESQUECIDA|" & frm.GetType.Name)
                abertas.Remove(frm)
                frm.Dispose()
                Continue For
            End If
            If frm.GetType.Name = "MessageBoxForm" AndAlso frm.Visible Then
                Dim campo = frm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Mensagens.Add(frm.Text & "|" & If(campo Is Nothing, "", CStr(campo.GetValue(frm))))
                frm.DialogResult = If(Respostas.Count > 0, Respostas.Dequeue, DialogResult.OK)
                frm.Close()
            End If
        Next
    End Sub

End Module
