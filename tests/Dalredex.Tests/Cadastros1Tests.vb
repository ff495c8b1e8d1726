Imports System.IO
Imports System.Reflection

''' <summary>
''' Cadastros, part 1: users, drivers, vehicles, GPS telemetry, sensor/speed/temperature/no-driver
''' alerts, driver lists, groups, risk managers, associations and user preferences, each opened from its
''' menu item of frmPrincipal behind the licence check, against the SQL Server stand-in. Signed in as the administrator cad1adm
''' the tests create (organisation 1, client 1 "Transportadora Exemplo": vehicles 1 to 4, drivers 1 and 2). Rows the tests
''' create are marked "Cad1" (names) or cad1@teste.example (e-mails) and removed before each test.
''' </summary>
Public Class Cadastros1Tests

    ''' <summary>
    ''' Rows the alert tests create carry this e-mail, so each alert test first deletes by it and
    ''' can then find its own new row by it, whatever id the database gave that row.
    ''' </summary>
    Private Const EMAIL As String = "cad1@teste.example"
    ''' <summary>
    ''' Reflection reaches non-public instance members of the forms and editors with these flags:
    ''' RaiseButtonClick on grid button editors, the save dialog's inner fields, OnEditorButtonClick
    ''' of the CEP search editor, and frmPrincipal's CarregaConfiguracaoSistema.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' ---------------------------------------------------------------------------------------------
    ' Helpers
    ' ---------------------------------------------------------------------------------------------

    ' The tests sign in as an administrator of their own (cad1adm, client 1): the main window's periodic
    ' single-session check would otherwise find the seat of a shared login taken by another test process.
    Private Const USUARIO As String = "cad1adm"
    ''' <summary>
    ''' Shared, so it outlives the per-test instance the constructor builds; while it is still 0 the
    ''' user and its preferences have not been seeded in this process, and after that it holds the
    ''' id used to read and restore tbPreferenciaUsuario.
    ''' </summary>
    Private Shared idUsuarioTeste As Long

    ''' <summary>
    ''' Runs before each test: the first run signs in as admin to seed cad1adm and its preferences,
    ''' and every run then opens the main window as cad1adm and empties the recorded messages and
    ''' the queue of dialog answers.
    ''' </summary>
    Sub New()
        If idUsuarioTeste = 0 Then
            Programa.EntraComo("admin", "admin")
            ' INSERT IGNORE lets the seed run against a database where cad1adm already exists. The
            ' login is also its password, since @p0 is used for both columns.
            Programa.Consulta("INSERT IGNORE INTO tbUsuario (idOrganizacao, idCliente, Usuario, Senha, Nome, Email, DataValidade, FlagAdministrador) " &
                              "VALUES (1, 1, @p0, @p0, 'Administrador Cad1', 'cad1adm@teste.example', '2099-12-31', 1)", USUARIO)
            ' Runs even when the insert was ignored, so a cad1adm left inactive, marked deleted or
            ' without the administrator flag by an earlier run can sign in again and see every
            ' menu.
            Programa.Consulta("UPDATE tbUsuario SET FlagAtivo = 1, FakeDelete = 0, FlagAdministrador = 1 WHERE Usuario = @p0", USUARIO)
            ' The id is read back rather than taken from the insert, because the insert may have
            ' been ignored and the row may have come from an earlier run.
            idUsuarioTeste = CLng(Valor("SELECT idUsuario FROM tbUsuario WHERE Usuario = @p0", USUARIO))
            Programa.Consulta("DELETE FROM tbPreferenciaUsuario WHERE idUsuario = @p0", idUsuarioTeste)
            Programa.Consulta("INSERT INTO tbPreferenciaUsuario (idUsuario, idModuloSistema, NomeTela, FlagAtualizacaoAutomatica, FlagLembreteAlerta, " &
                              "FlagLembreteMensagem, FlagTocarSons, RaioPOI, CategoriaPOI, TempoAtualizacaoAutomatica, FlagAtualizaAlerta, FlagAtualizaMensagem) " &
                              "VALUES (@p0, 20150325164100, '', 1, 1, 1, 0, 5000, 'TODOS', 60000, 1, 1)", idUsuarioTeste)
        End If
        ' Opened on every test, after the seed, so each test starts from a main window signed in
        ' as cad1adm.
        Programa.AbrePrincipal(USUARIO, USUARIO)
        ' Cleared after the window opens, so assertions on Mensagens see only what this test
        ' caused. Clearing Respostas means no answer left over from a failed test can be taken by
        ' a dialog of this one.
        Programa.Mensagens.Clear()
        Programa.Respostas.Clear()
    End Sub

    ''' <summary>Waits for the list (grdRegistro) to finish loading.</summary>
    Private Shared Sub EsperaLista(frm As frmMatrizCadastro)
        ' The first pause gives the background load time to start; without it the progress bar
        ' could still be hidden and bgwGrid idle before loading begins, and the check would pass
        ' on the old list. The last pause lets the grid show the rows it received.
        Programa.Espera(200)
        Assert.True(Ate(Function() Not frm.pgpProgresso.Visible AndAlso Not frm.bgwGrid.IsBusy), "a lista não carregou")
        Programa.Espera(100)
    End Sub

    ''' <summary>
    ''' Finds the row whose key column has the value and returns one of its cells as text. A missing
    ''' row fails the test, and Convert.ToString turns Nothing or DBNull into "", so empty cells
    ''' compare as "".
    ''' </summary>
    Private Shared Function Celula(frm As frmMatrizCadastro, strChave As String, strValorChave As String, strCampo As String) As String
        Dim i = Linha(frm.grdRegistro, strChave, strValorChave)
        Assert.True(i >= 0, "linha '" & strValorChave & "' não está na lista")
        Return Convert.ToString(frm.grdRegistro.GetRowCellValue(i, strCampo))
    End Function

    ''' <summary>Presses the button of an in-cell button editor, as a click on it in the grid does.</summary>
    Private Shared Sub PressionaBotao(item As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
        ' btnEditar and btnExcluir are editors inside grid cells, with no control of their own to
        ' click, so the non-public RaiseButtonClick is invoked. The item is passed as sender, with
        ' arguments for its first button, or Nothing when it has no buttons.
        Dim metodo = GetType(DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).GetMethod("RaiseButtonClick", Flags)
        metodo.Invoke(item, New Object() {item, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(If(item.Buttons.Count > 0, item.Buttons(0), Nothing))})
    End Sub

    ''' <summary>Focuses the list row whose field has the value and presses its Editar button.</summary>
    Private Shared Sub Edita(frm As frmMatrizCadastro, strCampo As String, strValor As String)
        ' Linha gives the row handle, or a negative value when no row matches; focusing the row
        ' ties the button press to that row.
        Dim i = Linha(frm.grdRegistro, strCampo, strValor)
        Assert.True(i >= 0, "linha '" & strValor & "' não está na lista")
        frm.grdRegistro.FocusedRowHandle = i
        PressionaBotao(frm.btnEditar)
        Programa.Espera(300)
    End Sub

    ''' <summary>Focuses the list row whose field has the value and presses its Excluir button, answering Yes.</summary>
    Private Shared Sub Exclui(frm As frmMatrizCadastro, strCampo As String, strValor As String)
        Dim i = Linha(frm.grdRegistro, strCampo, strValor)
        Assert.True(i >= 0, "linha '" & strValor & "' não está na lista")
        frm.grdRegistro.FocusedRowHandle = i
        ' The Yes answer has to be queued before the press, because the confirmation is asked
        ' while the press runs and takes its answer from Programa.Respostas.
        Programa.Respostas.Enqueue(DialogResult.Yes)
        PressionaBotao(frm.btnExcluir)
        Programa.Espera(300)
    End Sub

    ''' <summary>
    ''' Saving reloads the list in the background, so after the click and a short pause the helper
    ''' waits for the list as well. Cell checks made right after Salva then read the reloaded rows.
    ''' </summary>
    Private Shared Sub Salva(frm As frmMatrizCadastro)
        frm.cmdSalvar.PerformClick()
        Programa.Espera(300)
        EsperaLista(frm)
    End Sub

    ''' <summary>Clicks an export button and answers the save dialog with the file name (and No to "open it?").</summary>
    Private Shared Sub Exporta(frm As frmMatrizCadastro, botao As Control, strArquivo As String)
        ' An earlier file is removed first, so File.Exists afterwards proves this export wrote the
        ' file.
        If File.Exists(strArquivo) Then File.Delete(strArquivo)
        ' The No is taken by the question asked after the file is written, which must come after
        ' the save dialog is answered.
        Programa.Respostas.Enqueue(DialogResult.No)
        ' The save dialog is modal, so the click below does not return until it closes. The timer
        ' ticks inside the dialog's message loop, finds the visible form whose type is named
        ' DialogForm, stops itself, types the file name into the dialog's private combo box and
        ' presses its private save button.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "DialogForm")
                                 If dlg Is Nothing Then Return
                                 tmr.Stop()
                                 CType(GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(frm.sfdArquivo), ComboBox).Text = strArquivo
                                 CType(GetType(FileDialog).GetField("openSaveButton", Flags).GetValue(frm.sfdArquivo), Button).PerformClick()
                             End Sub
        tmr.Start()
        ' A late-bound call, because Control has no PerformClick; it works for any button type
        ' that defines one.
        CType(botao, Object).PerformClick()
        ' Stopped again here in case no tick found the dialog, then disposed so no tick fires
        ' during later tests.
        tmr.Stop() : tmr.Dispose()
        Programa.Espera(200)
    End Sub

    ''' <summary>Clicks a button as the user does: it must be visible and enabled on the screen.</summary>
    Private Shared Sub Clica(botao As Control)
        ' A button that is hidden or disabled fails the test here instead of being clicked through
        ' code, as PerformClick alone would allow.
        Assert.True(botao.Visible AndAlso botao.Enabled, "o botão " & botao.Name & " não pode ser clicado")
        CType(botao, Object).PerformClick()
    End Sub

    ''' <summary>Ticks the rows of a check-box selection grid whose field has one of the values.</summary>
    Private Shared Sub Marca(view As DevExpress.XtraGrid.Views.Grid.GridView, strCampo As String, ParamArray valores() As String)
        ' Each value must match a row. SelectRow ticks that row's check box in the multi-select
        ' grid, and rows that were already ticked stay ticked.
        For Each v In valores
            Dim i = Linha(view, strCampo, v)
            Assert.True(i >= 0, "linha '" & v & "' não está na lista de itens")
            view.SelectRow(i)
        Next
    End Sub

    ''' <summary>The permission node of frmUsuario's tree for a menu item.</summary>
    Private Shared Function NoPermissao(nos As IEnumerable, idMenu As Integer) As DevExpress.XtraTreeList.Nodes.TreeListNode
        ' Depth-first: a node is checked before its children, and its subtree is searched before
        ' its next sibling. The id is compared as text, so numeric and string cell values both
        ' match, and Nothing comes back only when no node in the tree has it.
        For Each no As DevExpress.XtraTreeList.Nodes.TreeListNode In nos
            If Convert.ToString(no.GetValue("idMenuSistema")) = idMenu.ToString Then Return no
            Dim achado = NoPermissao(no.Nodes, idMenu)
            If achado IsNot Nothing Then Return achado
        Next
        Return Nothing
    End Function

    ''' <summary>The name the Command_Manager stand-in answers for a login, or Nothing when it refuses it.</summary>
    Private Shared Function NomeNoLogin(strUsuario As String, strSenha As String) As String
        ' A reply that does not start with "<" is error text and means the login was refused; any
        ' other reply is parsed as XML.
        Dim strResposta = New command_manager.Command_Manager().ValidaLoginSWDalredex(strUsuario, strSenha)
        If Not strResposta.StartsWith("<") Then Return Nothing ' "Erro: ..."
        Dim xml As New System.Xml.XmlDocument
        xml.LoadXml(strResposta)
        ' The name sits at Usuario/tbUsuario/Nome; if that node is missing the result is Nothing,
        ' the same as a refused login.
        Dim no = xml.SelectSingleNode("Usuario/tbUsuario/Nome")
        Return If(no Is Nothing, Nothing, no.InnerText)
    End Function

    Private Shared Function Mensagem(strTexto As String) As Boolean
        ' Entries have the form "title|text" and must match in full, so a message whose title
        ' differs does not count.
        Return Programa.Mensagens.Contains(strTexto)
    End Function

    ' ---------------------------------------------------------------------------------------------
    ' Users (Cad_Usuario)
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub UsuarioCadastradoEntraNoLoginEEditadoEExcluido()
        ' Full cycle of a user: create it with one menu permission, check the list, the stored
        ' permission and a login with its password, change name and password, save with the
        ' password left blank, and delete it. Every cad1 login except the signed-in administrator
        ' is removed first.
        Programa.Consulta("DELETE FROM tbUsuario WHERE Usuario LIKE 'cad1%' AND Usuario <> @p0", USUARIO)
        ' AbreMenu opens the form through its menu item and runs the block on it.
        AbreMenu(Of frmUsuario)("Cad_Usuario",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                ' The client key is given as Long, the type of the lookup's key values.
                frm.cmbCliente.EditValue = 1L
                frm.cmbTipoUsuario.EditValue = "Comum"
                frm.txtNome.Text = "Cad1 Usuário"
                frm.txtUsuario.Text = "cad1user"
                frm.txtSenha.Text = "senha12"
                frm.txtConfSenha.Text = "senha12"
                frm.txtEmail.Text = EMAIL
                ' Only this permission node is ticked, and the count below shows that saving wrote
                ' a row for exactly this menu in tbUsuarioMenuSistema.
                NoPermissao(frm.trlPermissoes.Nodes, 103).Checked = True
                Salva(frm)
                ' On failure the assertion shows every recorded message, so the text that appeared
                ' instead of the success message can be seen.
                Assert.True(Mensagem("Salvar Usuário|Registro cadastrado com sucesso."), String.Join(" / ", Programa.Mensagens))
                Assert.Equal("Comum", Celula(frm, "Usuário", "cad1user", "Tipo Usuário"))
                Assert.Equal("Transportadora Exemplo", Celula(frm, "Usuário", "cad1user", "Cliente"))
                Dim idNovo = CLng(Valor("SELECT idUsuario FROM tbUsuario WHERE Usuario = 'cad1user'"))
                Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM tbUsuarioMenuSistema WHERE idUsuario = @p0 AND idMenuSistema = 103", idNovo)))
                ' the Command_Manager stand-in checks the login against the row frmUsuario wrote
                Assert.Equal("Cad1 Usuário", NomeNoLogin("cad1user", "senha12"))

                Edita(frm, "Usuário", "cad1user")
                Assert.Equal("Cad1 Usuário", frm.txtNome.Text)
                Assert.Equal(EMAIL, frm.txtEmail.Text)
                ' the password is not shown to whoever edits the user
                Assert.Equal("", frm.txtSenha.Text)
                Assert.Equal("", frm.txtConfSenha.Text)
                ' A new password, which must differ from the current one as the previous-password
                ' test shows. After the save only the new password signs in and the old one is
                ' refused.
                frm.txtNome.Text = "Cad1 Usuário Dois"
                frm.txtSenha.Text = "outra34"
                frm.txtConfSenha.Text = "outra34"
                Salva(frm)
                Assert.True(Mensagem("Salvar Usuário|Registro atualizado com sucesso."))
                Assert.Equal("Cad1 Usuário Dois", Celula(frm, "Usuário", "cad1user", "Nome"))
                Assert.Equal("Cad1 Usuário Dois", NomeNoLogin("cad1user", "outra34"))
                Assert.Null(NomeNoLogin("cad1user", "senha12"))
                ' saved again with the password left empty: the current one stays
                Programa.Mensagens.Clear()
                Edita(frm, "Usuário", "cad1user")
                ' Saved as opened: the password boxes come up empty when editing, so this save
                ' sends no password, and the login check after it shows the stored one was kept.
                Salva(frm)
                Assert.True(Mensagem("Salvar Usuário|Registro atualizado com sucesso."))
                Assert.Equal("Cad1 Usuário Dois", NomeNoLogin("cad1user", "outra34"))

                ' After the deletion the user is neither in the list nor able to sign in.
                Exclui(frm, "Usuário", "cad1user")
                EsperaLista(frm)
                Assert.True(Mensagem("Excluir Usuário|Registro excluído com sucesso."))
                Assert.Equal(-1, Linha(frm.grdRegistro, "Usuário", "cad1user"))
                Assert.Null(NomeNoLogin("cad1user", "outra34"))
            End Sub)
    End Sub

    ''' <summary>
    ''' A new user saved with every field wrong. Each field must show its own error text, no save
    ''' message may appear, and tbUsuario must keep its row count.
    ''' </summary>
    <Fact>
    Public Sub UsuarioComCamposInvalidosMostraOsErrosENaoSalva()
        Programa.Consulta("DELETE FROM tbUsuario WHERE Usuario LIKE 'cad1%' AND Usuario <> @p0", USUARIO)
        ' The table's size before the test; it must be unchanged after the form closes, which
        ' proves that none of the failed saves wrote a row.
        Dim intAntes = CInt(Valor("SELECT COUNT(*) FROM tbUsuario"))
        AbreMenu(Of frmUsuario)("Cad_Usuario",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbTipoUsuario.EditValue = "Comum"
                ' The client is cleared so that the blank-client rule is reached along with the
                ' blank name, login and password.
                frm.cmbCliente.EditValue = Nothing
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("O campo NOME não pode estar em branco!", frm.txtNome.ErrorText)
                Assert.Equal("O campo USUÁRIO não pode estar em branco!", frm.txtUsuario.ErrorText)
                Assert.Equal("O campo SENHA não pode estar em branco!", frm.txtSenha.ErrorText)
                Assert.Equal("O campo CLIENTE não pode estar em branco!", frm.cmbTipoUsuario.ErrorText)

                ' a login already taken, a weak password, a bad e-mail and CPF
                frm.cmbCliente.EditValue = 1L
                frm.txtNome.Text = "Cad1 Inválido"
                ' A login that already exists. The error repeats it in capitals.
                frm.txtUsuario.Text = "admin"
                ' Six letters with no digit: only the start of the password error is compared, as
                ' its text goes on after the first sentence.
                frm.txtSenha.Text = "abcdef"
                frm.txtConfSenha.Text = "abcdef"
                frm.txtEmail.Text = "sem-arroba"
                frm.txtCPF.Text = "123.456.789-00"
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("O usuário 'ADMIN' já existe no banco de dados!", frm.txtUsuario.ErrorText)
                Assert.StartsWith("A senha informada não atende as regras mínimas de segurança!", frm.txtConfSenha.ErrorText)
                Assert.Equal("O campo E-MAIL possui valor inválido!", frm.txtEmail.ErrorText)
                Assert.Equal("O campo CPF possui um valor inválido!", frm.txtCPF.ErrorText)

                frm.txtUsuario.Text = "cad1novo"
                frm.txtSenha.Text = "senha12"
                ' The two password boxes differ by one character, and the other errors were
                ' cleared by fixing the login and emptying e-mail and CPF, so only the mismatch
                ' error is expected.
                frm.txtConfSenha.Text = "senha13"
                frm.txtEmail.Text = ""
                frm.txtCPF.Text = ""
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("Os campos SENHA e CONFERE SENHA devem ser iguais!", frm.txtConfSenha.ErrorText)

                ' a CPF of the right length with a letter is refused, an e-mail in capitals is accepted
                frm.txtCPF.ErrorText = ""
                frm.txtEmail.ErrorText = ""
                ' Same length and punctuation as a formatted CPF, with a letter as the last
                ' character.
                frm.txtCPF.Text = "529.982.247-2A"
                frm.txtEmail.Text = "Cad1.Novo@Teste.Example"
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("O campo CPF possui um valor inválido!", frm.txtCPF.ErrorText)
                Assert.Equal("", frm.txtEmail.ErrorText)
                ' A save message with this title would mean a save got through at least once
                ' during the test.
                Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Salvar Usuário|"))
            End Sub)
        Assert.Equal(intAntes, CInt(Valor("SELECT COUNT(*) FROM tbUsuario")))
    End Sub

    ''' <summary>
    ''' A user stored with a previous password. Typing that password again must be refused on the
    ''' password box, and the stored current password must stay as it was.
    ''' </summary>
    <Fact>
    Public Sub UsuarioNaoPodeVoltarASenhaAnterior()
        Programa.Consulta("DELETE FROM tbUsuario WHERE Usuario LIKE 'cad1%' AND Usuario <> @p0", USUARIO)
        Programa.Consulta("INSERT INTO tbUsuario (idOrganizacao, idCliente, Usuario, Senha, SenhaAnterior, Nome, DataValidade) " &
                          "VALUES (1, 1, 'cad1troca', 'atual12', 'velha12', 'Cad1 Troca', '2099-12-31')")
        AbreMenu(Of frmUsuario)("Cad_Usuario",
            Sub(frm)
                EsperaLista(frm)
                Edita(frm, "Usuário", "cad1troca")
                frm.txtSenha.Text = "velha12"
                frm.txtConfSenha.Text = "velha12"
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("A senha digitada não pode ser igual a senha anterior!", frm.txtSenha.ErrorText)
                Assert.Equal("atual12", Valor("SELECT Senha FROM tbUsuario WHERE Usuario = 'cad1troca'"))
            End Sub)
        ' Removes the user this test inserted, so its previous password plays no part in later
        ' runs.
        Programa.Consulta("DELETE FROM tbUsuario WHERE Usuario LIKE 'cad1%' AND Usuario <> @p0", USUARIO)
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Drivers (Cad_Motorista)
    ' ---------------------------------------------------------------------------------------------

    Private Shared Sub PreencheMotorista(frm As frmMotorista, strSenha As String)
        ' Fills every field the driver form requires; the test for blank fields names them. The
        ' same CPF, registration and licence data are reused by every driver test, and only the
        ' password changes.
        frm.cmbCliente.EditValue = 1L
        frm.txtNome.Text = "Cad1 Motorista"
        frm.txtCPF.Text = "529.982.247-25"
        frm.txtMatricula.Text = "7781"
        frm.cmbTipoMotorista.EditValue = "Manobrista"
        frm.txtSenha.Text = strSenha
        frm.txtConfereSenha.Text = strSenha
        frm.txtRegistro1.Text = "99887766554"
        frm.cmbCategoriaHabilitacao1.EditValue = "D"
        frm.dtValidade1.DateTime = New Date(2031, 5, 20)
    End Sub

    ''' <summary>
    ''' Full cycle of a driver: create it with an address filled from a CEP search, check the list
    ''' columns, edit name and type, then delete it.
    ''' </summary>
    <Fact>
    Public Sub MotoristaCadastradoComCEPEditadoEExcluido()
        Programa.Consulta("DELETE FROM tbMotorista WHERE Nome LIKE 'Cad1%'")
        AbreMenu(Of frmMotorista)("Cad_Motorista",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                PreencheMotorista(frm, "5813")
                ' the CEP button fills the address
                frm.btnPesquisaCEP.Text = "01001-000"
                ' The CEP editor's button is pressed through the non-public OnEditorButtonClick
                ' with its first button, as a click on the button does. The lookup fills street,
                ' city and state at once.
                GetType(DevExpress.XtraEditors.ButtonEdit).GetMethod("OnEditorButtonClick", Flags).Invoke(frm.btnPesquisaCEP, New Object() {frm.btnPesquisaCEP.Properties.Buttons(0)})
                Assert.Equal("Praça da Sé", frm.txtEndereco.Text)
                Assert.Equal("São Paulo", frm.txtCidade.Text)
                Assert.Equal("SP", frm.cmbUF.Text)
                Salva(frm)
                Assert.True(Mensagem("Salvar Motorista|Registro cadastrado com sucesso."), String.Join(" / ", Programa.Mensagens))
                Assert.Equal("Manobrista", Celula(frm, "Nome", "Cad1 Motorista", "Nível"))
                Assert.Equal("7781", Celula(frm, "Nome", "Cad1 Motorista", "Matrícula"))
                ' The licence expiry is shown in the list as day/month/year.
                Assert.Equal("20/05/2031", Celula(frm, "Nome", "Cad1 Motorista", "Validade"))

                Edita(frm, "Nome", "Cad1 Motorista")
                ' The district filled by the CEP search was saved with the driver and comes back
                ' when editing.
                Assert.Equal("Sé", frm.txtBairro.Text)
                Assert.Equal("Manobrista", frm.cmbTipoMotorista.Text)
                frm.txtNome.Text = "Cad1 Motorista Dois"
                ' The driver type is shown in the list's Nível column; the new type must replace
                ' the old one there.
                frm.cmbTipoMotorista.EditValue = "Supervisor"
                Salva(frm)
                Assert.True(Mensagem("Salvar Motorista|Registro atualizado com sucesso."))
                Assert.Equal("Supervisor", Celula(frm, "Nome", "Cad1 Motorista Dois", "Nível"))

                Exclui(frm, "Nome", "Cad1 Motorista Dois")
                EsperaLista(frm)
                Assert.True(Mensagem("Excluir Motorista|Registro excluído com sucesso."))
                Assert.Equal(-1, Linha(frm.grdRegistro, "Nome", "Cad1 Motorista Dois"))
            End Sub)
    End Sub

    ''' <summary>
    ''' A driver saved empty, then with a password next to one another driver has. The error goes on
    ''' the confirmation box and nothing is stored.
    ''' </summary>
    <Fact>
    Public Sub MotoristaComSenhaVizinhaDeOutraOuCamposVaziosNaoSalva()
        Programa.Consulta("DELETE FROM tbMotorista WHERE Nome LIKE 'Cad1%'")
        ' The neighbouring driver is inserted directly, with an empty CPF, only to hold password
        ' 4500 for this client.
        Programa.Consulta("INSERT INTO tbMotorista (idCliente, Nome, CPF, Senha) VALUES (1, 'Cad1 Outro', '', '4500')")
        AbreMenu(Of frmMotorista)("Cad_Motorista",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                ' Saving the empty form shows the five blank-field errors together.
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("O campo NOME não pode estar em branco!", frm.txtNome.ErrorText)
                Assert.Equal("O campo CPF não pode estar em branco!", frm.txtCPF.ErrorText)
                Assert.Equal("O campo MATRÍCULA não pode estar em branco!", frm.txtMatricula.ErrorText)
                Assert.Equal("O campo TIPO DE MOTORISTA não pode estar em branco!", frm.cmbTipoMotorista.ErrorText)
                Assert.Equal("O campo SENHA não pode estar em branco!", frm.txtSenha.ErrorText)

                ' 4501 is next to the other driver's 4500
                PreencheMotorista(frm, "4501")
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                ' No save message may appear; the database count below checks the same thing.
                Assert.Equal("A senha digitada já está em uso ou é inválida!", frm.txtConfereSenha.ErrorText)
                Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Salvar Motorista|"))
            End Sub)
        ' Checked after the form closes; this test's own rows are then removed.
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM tbMotorista WHERE Nome = 'Cad1 Motorista'")))
        Programa.Consulta("DELETE FROM tbMotorista WHERE Nome LIKE 'Cad1%'")
    End Sub

    <Fact>
    Public Sub PrimeiroMotoristaDeClienteSemMotoristasSalva()
        ' a user of a client without drivers: the list is empty and no row has the focus
        Programa.Consulta("DELETE FROM tbUsuario WHERE Usuario = 'cad1vazio'")
        ' A fresh client named Cad1 and an administrator of it are created, so the driver list
        ' opened by that user starts empty.
        Programa.Consulta("DELETE FROM tbCliente WHERE Nome = 'Cad1 Sem Motoristas'")
        Programa.Consulta("INSERT INTO tbCliente (idOrganizacao, Nome) VALUES (1, 'Cad1 Sem Motoristas')")
        Dim idClienteVazio = CLng(Valor("SELECT idCliente FROM tbCliente WHERE Nome = 'Cad1 Sem Motoristas'"))
        Programa.Consulta("INSERT INTO tbUsuario (idOrganizacao, idCliente, Usuario, Senha, Nome, Email, DataValidade, FlagAdministrador) " &
                          "VALUES (1, @p0, 'cad1vazio', 'cad1vazio', 'Administrador Cad1 Vazio', 'cad1vazio@teste.example', '2099-12-31', 1)", idClienteVazio)
        Try
            ' The main window is reopened as the user of the empty client; the drivers menu then
            ' lists only that client's drivers.
            Programa.AbrePrincipal("cad1vazio", "cad1vazio")
            AbreMenu(Of frmMotorista)("Cad_Motorista",
                Sub(frm)
                    EsperaLista(frm)
                    ' Zero rows, so no row has the focus when Novo is pressed; the save must still
                    ' work.
                    Assert.Equal(0, frm.grdRegistro.RowCount)
                    frm.cmdNovoRegistro.PerformClick()
                    Programa.Espera(200)
                    PreencheMotorista(frm, "7302")
                    ' The client is set after the shared fill, which sets client 1, so the driver
                    ' belongs to the empty client; the list's Cliente column checks this.
                    frm.cmbCliente.EditValue = idClienteVazio
                    frm.cmbUF.EditValue = "SP"
                    Salva(frm)
                    Assert.True(Mensagem("Salvar Motorista|Registro cadastrado com sucesso."), String.Join(" / ", Programa.Mensagens))
                    Assert.Equal("Cad1 Sem Motoristas", Celula(frm, "Nome", "Cad1 Motorista", "Cliente"))
                End Sub)
        Finally
            ' Runs even when an assertion fails: cad1adm signs in again for the tests that follow.
            ' The driver is deleted before the user and the client it belongs to.
            Programa.AbrePrincipal(USUARIO, USUARIO)
            Programa.Consulta("DELETE FROM tbMotorista WHERE idCliente = @p0", idClienteVazio)
            Programa.Consulta("DELETE FROM tbUsuario WHERE Usuario = 'cad1vazio'")
            Programa.Consulta("DELETE FROM tbCliente WHERE idCliente = @p0", idClienteVazio)
        End Try
    End Sub

    ''' <summary>
    ''' A new driver saved with no state chosen, right after another driver was opened for editing
    ''' and cancelled.
    ''' </summary>
    <Fact>
    Public Sub MotoristaSemUFEscolhidaESalvo()
        Programa.Consulta("DELETE FROM tbMotorista WHERE Nome LIKE 'Cad1%'")
        AbreMenu(Of frmMotorista)("Cad_Motorista",
            Sub(frm)
                EsperaLista(frm)
                ' Opening a driver and cancelling leaves the form filled from that driver; the new
                ' record that follows must not keep its iButton.
                Edita(frm, "Nome", "João da Silva") ' a driver with an iButton shown first
                frm.cmdCancelar.PerformClick()
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                PreencheMotorista(frm, "6927")
                ' The state box starts empty on a new record, and the save must succeed without
                ' one.
                Assert.Null(frm.cmbUF.EditValue)
                Salva(frm)
                Assert.True(Mensagem("Salvar Motorista|Registro cadastrado com sucesso."), String.Join(" / ", Programa.Mensagens))
            End Sub)
        ' The new row's iButton is empty, so nothing from the driver opened before was carried
        ' into it.
        Assert.Equal("", Valor("SELECT Ibutton FROM tbMotorista WHERE Nome = 'Cad1 Motorista'"))
        Programa.Consulta("DELETE FROM tbMotorista WHERE Nome LIKE 'Cad1%'")
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Vehicles (Cad_Veiculo): only the fleet number is edited
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub VeiculoListaEAlteraAFrota()
        ' The finally block restores the fleet number of vehicle 3, so the list shows the seeded
        ' value again even when an assertion fails midway.
        Try
            AbreMenu(Of frmVeiculo)("Cad_Veiculo",
                Sub(frm)
                    EsperaLista(frm)
                    ' Vehicle 3 is the one shown with this plate; its brand, equipment and serial
                    ' number come from the seed data.
                    Assert.Equal("Randon", Celula(frm, "Placa", "GHI7J89", "Marca"))
                    Assert.Equal(-1, Linha(frm.grdRegistro, "Placa", "MNO3P45")) ' another client's vehicle
                    Edita(frm, "Placa", "GHI7J89")
                    Assert.Equal("GHI7J89", frm.txtPlaca.Text)
                    Assert.Equal("ST340", frm.txtEquipamento.Text)
                    Assert.Equal("100003", frm.txtNumSerie.Text)
                    ' The fleet number is the only field edited; the Frota column must show the
                    ' new value after the save.
                    frm.txtFrota.Text = "103-Cad1"
                    Salva(frm)
                    Assert.True(Mensagem("Salvar Veiculo|Registro atualizado com sucesso."), String.Join(" / ", Programa.Mensagens))
                    Assert.Equal("103-Cad1", Celula(frm, "Placa", "GHI7J89", "Frota"))
                End Sub)
        Finally
            Programa.Consulta("UPDATE tbVeiculo SET Frota = '103' WHERE idVeiculo = 3")
        End Try
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' GPS telemetry (Cad_Telemetria_GPS)
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub TelemetriaGPSCadastradaEditadaEExcluida()
        ' Full cycle of the GPS telemetry setting of vehicle 3; an earlier setting of that vehicle
        ' is removed first, because a second one is refused.
        Programa.Consulta("DELETE FROM tbTelemetriaGPS WHERE idVeiculo = 3")
        AbreMenu(Of frmTelemetriaGPS)("Cad_Telemetria_GPS",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.cmbVeiculo.EditValue = 3L
                ' Decimal values are typed with a comma as the separator: "123456,5" is stored as
                ' 123456.5 and "1,5" as 1.5, as the two cell checks below show.
                frm.txtOdometro.Text = "123456,5"
                frm.txtVelocidadeSeco.Text = "80"
                frm.txtToleranciaSeco.Text = "10"
                frm.txtVelocidadeChuva.Text = "60"
                frm.txtToleranciaChuva.Text = "5"
                frm.txtAceleracaoBrusca.Text = "1,5"
                frm.txtFreadaBrusca.Text = "2,5"
                Salva(frm)
                Assert.True(Mensagem("Salvar Configurações de Telemetria GPS|Registro cadastrado com sucesso."), String.Join(" / ", Programa.Mensagens))
                ' The cell's raw value is read as a number instead of its displayed text, so the
                ' check does not depend on how the grid formats it.
                Assert.Equal(123456.5, CDbl(frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "Placa", "GHI7J89"), "Odômetro")))
                Assert.Equal(1.5, CDbl(frm.grdRegistro.GetRowCellValue(Linha(frm.grdRegistro, "Placa", "GHI7J89"), "AceleracaoBrusca")))

                Edita(frm, "Placa", "GHI7J89")
                Assert.Equal("80", frm.txtVelocidadeSeco.Text)
                frm.txtVelocidadeSeco.Text = "90"
                Salva(frm)
                Assert.True(Mensagem("Salvar Configurações de Telemetria GPS|Registro atualizado com sucesso."))
                ' The column holds the value as text, so 90 is compared as "90".
                Assert.Equal("90", Celula(frm, "Placa", "GHI7J89", "VelocidadeSeco"))

                Exclui(frm, "Placa", "GHI7J89")
                EsperaLista(frm)
                Assert.True(Mensagem("Excluir Configuração de Telemetria GPS|Registro excluído com sucesso."))
                Assert.Equal(-1, Linha(frm.grdRegistro, "Placa", "GHI7J89"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Blank fields are refused on the form. A second setting for vehicle 3, which already has one,
    ''' reaches the database and fails there, and the stored setting stays as it was.
    ''' </summary>
    <Fact>
    Public Sub TelemetriaGPSComCamposVaziosOuVeiculoRepetidoNaoSalva()
        Programa.Consulta("DELETE FROM tbTelemetriaGPS WHERE idVeiculo = 3")
        ' Seeds the setting that the second save collides with; its dry-weather speed of 70 is
        ' checked again at the end.
        Programa.Consulta("INSERT INTO tbTelemetriaGPS (idVeiculo, VelocidadeSeco, VelocidadeChuva, AceleracaoBrusca, FreadaBrusca, Odometro, ToleranciaSeco, ToleranciaChuva) VALUES (3, 70, 50, 1, 1, 10, 5, 5)")
        AbreMenu(Of frmTelemetriaGPS)("Cad_Telemetria_GPS",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("O campo ODÔMETRO não pode estar em branco!", frm.txtOdometro.ErrorText)
                Assert.Equal("O campo FREADA BRUSCA não pode estar em branco!", frm.txtFreadaBrusca.ErrorText)
                ' a second setting for a vehicle that has one is refused by the procedure
                frm.cmbCliente.EditValue = 1L
                frm.cmbVeiculo.EditValue = 3L
                ' Every numeric field gets "1", so the form's blank checks pass and the save
                ' reaches the database.
                For Each txt In {frm.txtOdometro, frm.txtVelocidadeSeco, frm.txtToleranciaSeco, frm.txtVelocidadeChuva, frm.txtToleranciaChuva, frm.txtAceleracaoBrusca, frm.txtFreadaBrusca}
                    txt.Text = "1"
                Next
                frm.cmdSalvar.PerformClick()
                Programa.Espera(300)
                Assert.True(Mensagem("Erro ao Salvar as Configurações de Telemetria|Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente."))
            End Sub)
        ' The seeded 70 is still stored, so the failed save changed nothing.
        Assert.Equal(70.0, CDbl(Valor("SELECT VelocidadeSeco FROM tbTelemetriaGPS WHERE idVeiculo = 3")))
        Programa.Consulta("DELETE FROM tbTelemetriaGPS WHERE idVeiculo = 3")
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Alerts (Cad_Alerta_Sensor, Cad_Alerta_Velocidade, Cad_Alerta_VeiculoSemMotorista, Cad_Alerta_Temperatura)
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub AlertaSensorCadastradoEditadoEExcluido()
        ' Full cycle of a sensor alert: create it for ignition on, edit it to fire on ignition off
        ' as well and to end on a date, then delete it.
        Programa.Consulta("DELETE FROM tbAlertaSensor WHERE Email = @p0", EMAIL)
        AbreMenu(Of frmAlertaSensor)("Cad_Alerta_Sensor",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.cmbSensor.EditValue = 0L ' Porta
                frm.chkLigar.Checked = True
                ' Value 1 shows as "Gerar Alerta"; a new alert left without a choice shows
                ' "Somente Registrar", as the speed test shows.
                frm.cmbGerarAlerta.EditValue = 1
                frm.txtEmail.Text = EMAIL
                Salva(frm)
                Assert.True(Mensagem("Salvar Alerta de Sensor|Registro cadastrado com sucesso."), String.Join(" / ", Programa.Mensagens))
                ' The id is read from the database by the test e-mail, and the list's idSistema
                ' column is searched for it as text.
                Dim id = Valor("SELECT idAlertaSensor FROM tbAlertaSensor WHERE Email = @p0", EMAIL).ToString
                Assert.Equal("Porta", Celula(frm, "idSistema", id, "Sensor"))
                Assert.Equal("Sim", Celula(frm, "idSistema", id, "Ao Ligar"))
                Assert.Equal("Não", Celula(frm, "idSistema", id, "Ao Desligar"))
                Assert.Equal("Gerar Alerta", Celula(frm, "idSistema", id, "Gerar Alerta"))
                Assert.Equal("Indeterminado", Celula(frm, "idSistema", id, "Duração"))
                ' The Alterado Por column shows the name of the signed-in user, the name the
                ' constructor gave cad1adm.
                Assert.Equal("Administrador Cad1", Celula(frm, "idSistema", id, "Alterado Por"))

                Edita(frm, "idSistema", id)
                Assert.True(frm.chkLigar.Checked)
                frm.chkDesligar.Checked = True
                ' Duration 1 makes the alert end at dtFim, shown as "Até a Data de Fim"; a new
                ' alert left alone shows "Indeterminado".
                frm.cmbDuracao.EditValue = 1
                ' The end date is set a year ahead, so it stays after today whenever the test
                ' runs; a past date is refused, as the next test shows.
                frm.dtFim.DateTime = New Date(Now.Year + 1, 3, 10, 8, 0, 0)
                Salva(frm)
                Assert.True(Mensagem("Salvar Alerta de Sensor|Registro atualizado com sucesso."))
                Assert.Equal("Sim", Celula(frm, "idSistema", id, "Ao Desligar"))
                Assert.Equal("Até a Data de Fim", Celula(frm, "idSistema", id, "Duração"))
                ' The end date is shown as day/month/year followed by hours, minutes and seconds.
                Assert.Equal("10/03/" & (Now.Year + 1) & " 08:00:00", Celula(frm, "idSistema", id, "Data de Fim"))

                Exclui(frm, "idSistema", id)
                EsperaLista(frm)
                Assert.True(Mensagem("Excluir Alerta de Sensor|Registro excluído com sucesso."))
                Assert.Equal(-1, Linha(frm.grdRegistro, "idSistema", id))
            End Sub)
    End Sub

    ''' <summary>
    ''' With neither violation ticked and an end date in the past, both errors must appear together
    ''' and no alert may be stored.
    ''' </summary>
    <Fact>
    Public Sub AlertaSensorSemViolacaoOuComDataDeFimPassadaNaoSalva()
        Programa.Consulta("DELETE FROM tbAlertaSensor WHERE Email = @p0", EMAIL)
        AbreMenu(Of frmAlertaSensor)("Cad_Alerta_Sensor",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.txtEmail.Text = EMAIL
                frm.cmbDuracao.EditValue = 1
                ' Yesterday, so the end date fails the rule that it must come after today.
                frm.dtFim.DateTime = Now.AddDays(-1)
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("É necessário marcar ao menos um tipo de violação do sensor!", frm.chkDesligar.ErrorText)
                Assert.Equal("O campo DATA DE FIM deve conter uma data superior ao dia atual!", frm.dtFim.ErrorText)
                Assert.DoesNotContain(Programa.Mensagens, Function(m) m.StartsWith("Salvar Alerta de Sensor|"))
            End Sub)
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM tbAlertaSensor WHERE Email = @p0", EMAIL)))
    End Sub

    <Fact>
    Public Sub AlertaVelocidadeCadastradoEditadoEExcluido()
        ' Full cycle of a speed alert: create one at 95 km/h, change it to 110, then delete it.
        Programa.Consulta("DELETE FROM tbAlertaVelocidade WHERE Email = @p0", EMAIL)
        AbreMenu(Of frmAlertaVelocidade)("Cad_Alerta_Velocidade",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.speVelocidade.Value = 95
                frm.txtEmail.Text = EMAIL
                Salva(frm)
                Assert.True(Mensagem("Salvar Alerta de Velocidade|Registro cadastrado com sucesso."), String.Join(" / ", Programa.Mensagens))
                Dim id = Valor("SELECT idAlertaVelocidade FROM tbAlertaVelocidade WHERE Email = @p0", EMAIL).ToString
                ' The speed is shown with its unit, for example 95 as "95 Km/h".
                Assert.Equal("95 Km/h", Celula(frm, "idSistema", id, "Velocidade"))
                Assert.Equal("Somente Registrar", Celula(frm, "idSistema", id, "Gerar Alerta"))

                Edita(frm, "idSistema", id)
                ' A spin editor's Value is a Decimal, so the expected value is written as 95D for
                ' the comparison.
                Assert.Equal(95D, frm.speVelocidade.Value)
                frm.speVelocidade.Value = 110
                Salva(frm)
                Assert.True(Mensagem("Salvar Alerta de Velocidade|Registro atualizado com sucesso."))
                Assert.Equal("110 Km/h", Celula(frm, "idSistema", id, "Velocidade"))

                Exclui(frm, "idSistema", id)
                EsperaLista(frm)
                Assert.True(Mensagem("Excluir Alerta de Velocidade|Registro excluído com sucesso."), String.Join(" / ", Programa.Mensagens))
                Assert.Equal(-1, Linha(frm.grdRegistro, "idSistema", id))
            End Sub)
    End Sub

    ''' <summary>
    ''' An alert written directly with FlagEvento 1 must open for editing with "Gerar Alerta"
    ''' chosen, the same text the sensor alert shows for value 1.
    ''' </summary>
    <Fact>
    Public Sub AlertaEditadoMostraOGerarAlertaGravado()
        Programa.Consulta("DELETE FROM tbAlertaVelocidade WHERE Email = @p0", EMAIL)
        ' The row covers the widest date range and has no duration chosen by the form; only the
        ' generate flag is under test.
        Programa.Consulta("INSERT INTO tbAlertaVelocidade (idOrganizacao, idCliente, DataInicio, DataFim, Velocidade, Email, FlagEvento) " &
                          "VALUES (1, 1, '1900-01-01', '9999-12-31', 90, @p0, 1)", EMAIL)
        AbreMenu(Of frmAlertaVelocidade)("Cad_Alerta_Velocidade",
            Sub(frm)
                EsperaLista(frm)
                Edita(frm, "idSistema", Valor("SELECT idAlertaVelocidade FROM tbAlertaVelocidade WHERE Email = @p0", EMAIL).ToString)
                Assert.Equal("Gerar Alerta", frm.cmbGerarAlerta.Text)
            End Sub)
        Programa.Consulta("DELETE FROM tbAlertaVelocidade WHERE Email = @p0", EMAIL)
    End Sub

    ''' <summary>
    ''' Full cycle of a no-driver alert with an end date a year ahead; it is edited to generate
    ''' alerts and then deleted.
    ''' </summary>
    <Fact>
    Public Sub AlertaVeiculoSemMotoristaCadastradoEditadoEExcluido()
        Programa.Consulta("DELETE FROM tbAlertaVeiculoSemMotorista WHERE Email = @p0", EMAIL)
        AbreMenu(Of frmAlertasVeiculosSemMotorista)("Cad_Alerta_VeiculoSemMotorista",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.cmbDuracao.EditValue = 1
                frm.dtFim.DateTime = New Date(Now.Year + 1, 1, 31, 18, 30, 0)
                frm.txtEmail.Text = EMAIL
                Salva(frm)
                ' Accepts the exact title or any title ending in the success text, so only the
                ' outcome of the save is checked here.
                Assert.True(Mensagem("Salvar Alerta de Veículo sem Motorista|Registro cadastrado com sucesso.") OrElse
                            Programa.Mensagens.Any(Function(m) m.EndsWith("|Registro cadastrado com sucesso.")), String.Join(" / ", Programa.Mensagens))
                Dim id = Valor("SELECT idAlertaVeiculoSemMotorista FROM tbAlertaVeiculoSemMotorista WHERE Email = @p0", EMAIL).ToString
                Assert.Equal("31/01/" & (Now.Year + 1) & " 18:30:00", Celula(frm, "idSistema", id, "Data de Fim"))

                Edita(frm, "idSistema", id)
                Assert.Equal(EMAIL, frm.txtEmail.Text)
                ' Value 1 shows as "Gerar Alerta" in the list after the save.
                frm.cmbGerarAlerta.EditValue = 1
                Salva(frm)
                Assert.True(Programa.Mensagens.Any(Function(m) m.EndsWith("|Registro atualizado com sucesso.")))
                Assert.Equal("Gerar Alerta", Celula(frm, "idSistema", id, "Gerar Alerta"))

                Exclui(frm, "idSistema", id)
                EsperaLista(frm)
                Assert.True(Mensagem("Excluir Alerta de Veículo sem Motorista|Registro excluído com sucesso."), String.Join(" / ", Programa.Mensagens))
                Assert.Equal(-1, Linha(frm.grdRegistro, "idSistema", id))
            End Sub)
    End Sub

    <Fact>
    Public Sub AlertaTemperaturaCadastradoEditadoEExcluido()
        ' Full cycle of a temperature alert on sensor 2, with a range from -5 to 8 that is widened
        ' to 12.
        Programa.Consulta("DELETE FROM tbAlertaTemperatura WHERE Email = @p0", EMAIL)
        AbreMenu(Of frmAlertaTemperatura)("Cad_Alerta_Temperatura",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.cmbSensor.EditValue = 2L
                ' A negative minimum is kept and shown with its sign and unit: -5 appears as "-5
                ' °C".
                frm.speTempMinima.Value = -5
                frm.speTempMaxima.Value = 8
                frm.txtEmail.Text = EMAIL
                Salva(frm)
                Assert.True(Mensagem("Salvar Alerta de Temperatura|Registro cadastrado com sucesso."), String.Join(" / ", Programa.Mensagens))
                Dim id = Valor("SELECT idAlertaTemperatura FROM tbAlertaTemperatura WHERE Email = @p0", EMAIL).ToString
                Assert.Equal("Sensor de Temperatura 2", Celula(frm, "idSistema", id, "Sensor"))
                Assert.Equal("-5 °C", Celula(frm, "idSistema", id, "Minima"))

                Edita(frm, "idSistema", id)
                Assert.Equal(8D, frm.speTempMaxima.Value)
                frm.speTempMaxima.Value = 12
                Salva(frm)
                Assert.True(Mensagem("Salvar Alerta de Temperatura|Registro atualizado com sucesso."))
                Assert.Equal("12 °C", Celula(frm, "idSistema", id, "Maxima"))

                Exclui(frm, "idSistema", id)
                EsperaLista(frm)
                Assert.True(Mensagem("Excluir Alerta de Temperatura|Registro excluído com sucesso."))
                Assert.Equal(-1, Linha(frm.grdRegistro, "idSistema", id))
            End Sub)
    End Sub

    ''' <summary>
    ''' A new alert saved with equal temperatures, then with a minimum above the maximum; each case
    ''' shows its own error on the maximum editor, and nothing is stored.
    ''' </summary>
    <Fact>
    Public Sub AlertaTemperaturaComMinimaAcimaDaMaximaNaoSalva()
        Programa.Consulta("DELETE FROM tbAlertaTemperatura WHERE Email = @p0", EMAIL)
        AbreMenu(Of frmAlertaTemperatura)("Cad_Alerta_Temperatura",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.txtEmail.Text = EMAIL
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                ' The temperatures are not set before this save, and the test expects them to be
                ' equal, so equal values are refused before any ordering check.
                Assert.Equal("As temperaturas não podem ser iguais!", frm.speTempMaxima.ErrorText)
                frm.speTempMinima.Value = 10
                frm.speTempMaxima.Value = 2
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("A temperatura máxima não pode ser menor que a mínima!", frm.speTempMaxima.ErrorText)
            End Sub)
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM tbAlertaTemperatura WHERE Email = @p0", EMAIL)))
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Driver lists (Cad_ListaMotorista with frmItemListaMotorista) and groups (Cad_Grupo with frmItemGrupo)
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub ListaMotoristaCadastradaRecebeMotoristaEVeiculo()
        ' A driver list is created, given a driver and a vehicle through frmItemListaMotorista,
        ' has the driver removed again, and is then deleted. The list counts are checked on the
        ' way.
        Programa.Consulta("DELETE FROM tbListaMotorista WHERE Nome LIKE 'Cad1%'")
        AbreMenu(Of frmListaMotorista)("Cad_ListaMotorista",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.txtNome.Text = "Cad1 Lista"
                frm.txtDescricao.Text = "Motoristas do turno"
                Salva(frm)
                Assert.True(Mensagem("Salvar Grupo|Registro cadastrado com sucesso."), String.Join(" / ", Programa.Mensagens))
                ' Only the row not marked deleted is taken, so the id is the list just created.
                Dim id = CLng(Valor("SELECT idListaMotorista FROM tbListaMotorista WHERE Nome = 'Cad1 Lista' AND FakeDelete = 0"))

                Edita(frm, "Nome", "Cad1 Lista")
                Assert.Equal("Motoristas do turno", frm.txtDescricao.Text)
                ' Each entry names the tab to open, the button that opens the item picker, and the
                ' column and value of the row to tick. The driver is picked on the driver tab and
                ' the vehicle on the vehicle tab.
                For Each par In {New With {.Aba = frm.tabMotoristaGrupo, .Botao = CType(frm.cmdIncluirMotorista, Control), .Campo = "Nome", .Valor = "Pedro Oliveira"},
                                 New With {.Aba = frm.tabVeiculoGrupo, .Botao = CType(frm.cmdIncluirVeiculo, Control), .Campo = "Placa", .Valor = "JKL0M12"}}
                    ' A copy of the loop variable is captured by the blocks below instead of the
                    ' variable itself.
                    Dim p = par
                    frm.tabItensPGR.SelectedTabPage = p.Aba
                    Programa.Espera(100)
                    ' Queued before the click, for the confirmation asked while the picker adds
                    ' the ticked items.
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    ' AoAbrir clicks the button and runs the block on the picker form it opens;
                    ' the picker's own list must finish loading before rows are ticked.
                    AoAbrir(Of frmItemListaMotorista)(Sub() Clica(p.Botao),
                        Sub(item)
                            Assert.True(Ate(Function() Not item.bgwGrid.IsBusy AndAlso Not item.pgpProgresso.Visible))
                            Marca(item.grdRegistro, p.Campo, p.Valor)
                            item.cmdSalvar.PerformClick()
                            Programa.Espera(200)
                        End Sub)
                Next
                ' Adding items reloads the list's driver and vehicle grids in the background; both
                ' must be idle before their rows and the database are checked.
                Assert.True(Ate(Function() Not frm.bgwGridMotorista.IsBusy AndAlso Not frm.bgwGridVeiculo.IsBusy))
                Programa.Espera(200)
                Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM tbListaMotoristaMotorista WHERE idListaMotorista = @p0 AND idMotorista = 2", id)))
                Assert.True(Linha(frm.grdViewUsuarioGrupo, "idMotorista", "2") >= 0)
                Assert.True(Linha(frm.grdViewVeiculoGrupo, "Placa", "JKL0M12") >= 0)

                ' the driver is taken out again
                frm.tabItensPGR.SelectedTabPage = frm.tabMotoristaGrupo
                Programa.Espera(100)
                ' The driver's row is selected in the grid so the delete button acts on it; the
                ' Yes answers its confirmation.
                frm.grdViewUsuarioGrupo.SelectRow(Linha(frm.grdViewUsuarioGrupo, "idMotorista", "2"))
                Programa.Respostas.Enqueue(DialogResult.Yes)
                Clica(frm.cmdExcluirMotorista)
                Programa.Espera(300)
                Assert.True(Mensagem("Apagar Itens do Grupo|Itens excluídos com sucesso!"))
                ' Counts only rows not marked deleted: none are left once the one driver is taken
                ' out.
                Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM tbListaMotoristaMotorista WHERE idListaMotorista = @p0 AND FakeDelete = 0", id)))

                ' Cancelling leaves the edit, and refreshing reloads the main list, whose counts
                ' must show the vehicle still in and the driver out.
                frm.cmdCancelar.PerformClick()
                frm.cmdAtualizar.PerformClick()
                EsperaLista(frm)
                Assert.Equal("1", Celula(frm, "Nome", "Cad1 Lista", "Veículos"))
                Assert.Equal("0", Celula(frm, "Nome", "Cad1 Lista", "Motorista"))
                Exclui(frm, "Nome", "Cad1 Lista")
                EsperaLista(frm)
                Assert.Equal(-1, Linha(frm.grdRegistro, "Nome", "Cad1 Lista"))
            End Sub)
    End Sub

    <Fact>
    Public Sub GrupoCadastradoRecebeVeiculoEUsuario()
        ' A group is created with automatic extraction on, given a vehicle and a user through
        ' frmItemGrupo, has the vehicle removed, and is then deleted.
        Programa.Consulta("DELETE FROM tbGrupo WHERE Nome LIKE 'Cad1%'")
        AbreMenu(Of frmGrupo)("Cad_Grupo",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmbCliente.EditValue = 1L
                frm.txtNome.Text = "Cad1 Grupo"
                ' The switch shows as "Sim" in the Extração column and is on again when the group
                ' is opened for editing.
                frm.tsExtracaoAutomatica.IsOn = True
                Salva(frm)
                Assert.True(Mensagem("Salvar Grupo|Registro cadastrado com sucesso."), String.Join(" / ", Programa.Mensagens))
                Assert.Equal("Sim", Celula(frm, "Nome", "Cad1 Grupo", "Extração"))
                Dim id = CLng(Valor("SELECT idGrupo FROM tbGrupo WHERE Nome = 'Cad1 Grupo' AND FakeDelete = 0"))

                Edita(frm, "Nome", "Cad1 Grupo")
                Assert.True(frm.tsExtracaoAutomatica.IsOn)
                ' The vehicle is picked on the vehicle tab and the user on the users tab, each
                ' through its own picker opened from that tab's button.
                For Each par In {New With {.Aba = frm.tabVeiculoGrupo, .Botao = CType(frm.cmdIncluirVeiculo, Control), .Campo = "Placa", .Valor = "GHI7J89"},
                                 New With {.Aba = frm.tabUsuarioGrupo, .Botao = CType(frm.cmdIncluirUsuario, Control), .Campo = "Usuario", .Valor = "comum"}}
                    Dim p = par
                    frm.tabItensPGR.SelectedTabPage = p.Aba
                    Programa.Espera(100)
                    Programa.Respostas.Enqueue(DialogResult.Yes)
                    AoAbrir(Of frmItemGrupo)(Sub() Clica(p.Botao),
                        Sub(item)
                            Assert.True(Ate(Function() Not item.bgwGrid.IsBusy AndAlso Not item.pgpProgresso.Visible))
                            Marca(item.grdRegistro, p.Campo, p.Valor)
                            item.cmdSalvar.PerformClick()
                            Programa.Espera(200)
                        End Sub)
                Next
                ' The success message for the user picker must be among the recorded ones; the
                ' wait that follows covers the reload of both item grids.
                Assert.True(Mensagem("Adicionar Usuários ao Grupo|Itens incluídos com sucesso!"))
                Assert.True(Ate(Function() Not frm.bgwGridUsuario.IsBusy AndAlso Not frm.bgwGridVeiculo.IsBusy))
                Programa.Espera(200)
                Assert.True(Linha(frm.grdViewVeiculoGrupo, "Placa", "GHI7J89") >= 0)
                Assert.True(Linha(frm.grdViewUsuarioGrupo, "Usuario", "comum") >= 0)

                frm.tabItensPGR.SelectedTabPage = frm.tabVeiculoGrupo
                Programa.Espera(100)
                ' Only the vehicle row is selected, so the user stays in the group; the counts
                ' checked after the refresh are 0 vehicles and 1 user.
                frm.grdViewVeiculoGrupo.SelectRow(Linha(frm.grdViewVeiculoGrupo, "Placa", "GHI7J89"))
                Programa.Respostas.Enqueue(DialogResult.Yes)
                Clica(frm.cmdExcluirVeiculo)
                Programa.Espera(300)
                ' The vehicle grid reloads after the removal; it must be idle before the vehicle's
                ' absence is checked.
                Assert.True(Ate(Function() Not frm.bgwGridVeiculo.IsBusy))
                Programa.Espera(200)
                Assert.Equal(-1, Linha(frm.grdViewVeiculoGrupo, "Placa", "GHI7J89"))

                frm.cmdCancelar.PerformClick()
                frm.cmdAtualizar.PerformClick()
                EsperaLista(frm)
                Assert.Equal("0", Celula(frm, "Nome", "Cad1 Grupo", "Veículos"))
                Assert.Equal("1", Celula(frm, "Nome", "Cad1 Grupo", "Usuários"))
                Exclui(frm, "Nome", "Cad1 Grupo")
                EsperaLista(frm)
                Assert.True(Mensagem("Excluir Grupo|Registro excluído com sucesso."))
                Assert.Equal(-1, Linha(frm.grdRegistro, "Nome", "Cad1 Grupo"))
            End Sub)
    End Sub

    ''' <summary>
    ''' A group saved without a name is refused. Pressing the vehicle delete button on an existing
    ''' group with no rows selected only warns. No group is added and no vehicle leaves group 1.
    ''' </summary>
    <Fact>
    Public Sub GrupoSemNomeNaoSalvaEApagarSemItensAvisa()
        Programa.Consulta("DELETE FROM tbGrupo WHERE Nome LIKE 'Cad1%'")
        Dim intAntes = CInt(Valor("SELECT COUNT(*) FROM tbGrupo"))
        AbreMenu(Of frmGrupo)("Cad_Grupo",
            Sub(frm)
                EsperaLista(frm)
                frm.cmdNovoRegistro.PerformClick()
                Programa.Espera(200)
                frm.cmdSalvar.PerformClick()
                Programa.Espera(200)
                Assert.Equal("O campo NOME não pode estar em branco!", frm.txtNome.ErrorText)
                frm.cmdCancelar.PerformClick()
                ' An existing group is opened so that its vehicle grid has rows, none of them
                ' selected.
                Edita(frm, "Nome", "Frota São Paulo")
                Assert.True(Ate(Function() Not frm.bgwGridVeiculo.IsBusy))
                Clica(frm.cmdExcluirVeiculo)
                Programa.Espera(200)
                Assert.True(Mensagem("Apagar Itens do Grupo|Não há itens selecionados. Por favor verifique e tente novamente."))
            End Sub)
        Assert.Equal(intAntes, CInt(Valor("SELECT COUNT(*) FROM tbGrupo")))
        ' Group 1 still has its three active vehicles, so the warning came before anything was
        ' removed.
        Assert.Equal(3L, CLng(Valor("SELECT COUNT(*) FROM tbGrupoVeiculo WHERE idGrupo = 1 AND FakeDelete = 0")))
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Risk managers and associations (read-only lists; print/export)
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub GerenciadorasDeRiscoListadasEExportadasEmCSV()
        ' The file goes to the temporary folder under a fixed name and is deleted by Exporta
        ' before it is written.
        Dim strArquivo = Path.Combine(Path.GetTempPath, "cad1_gr.csv")
        AbreMenu(Of frmGerenciadoraRisco)("Cad_Gerenciadora_Risco",
            Sub(frm)
                EsperaLista(frm)
                ' The list shows risk managers only: the association's row must be absent from it.
                Assert.Equal("44.444.444/0001-44", Celula(frm, "Nome Fantasia", "GR Alfa", "CNPJ"))
                Assert.Equal(-1, Linha(frm.grdRegistro, "Nome Fantasia", "Associação Beta"))
                Exporta(frm, frm.cmdExportaCSV, strArquivo)
                Assert.True(File.Exists(strArquivo))
                ' The whole CSV is read as text and must contain the risk manager's full name and
                ' its e-mail.
                Dim strTexto = File.ReadAllText(strArquivo)
                Assert.Contains("Gerenciadora de Risco Alfa Ltda", strTexto)
                Assert.Contains("contato@gralfa.example", strTexto)
            End Sub)
    End Sub

    <Fact>
    Public Sub AssociacoesListadasEExportadasEmExcel()
        ' The export goes to an .xlsx file, which is then opened with ClosedXML to check the cells
        ' written.
        Dim strArquivo = Path.Combine(Path.GetTempPath, "cad1_assoc.xlsx")
        AbreMenu(Of frmAssociacaoVeiculo)("Cad_Associacao_Veiculo",
            Sub(frm)
                EsperaLista(frm)
                Assert.Equal("55.555.555/0001-55", Celula(frm, "Nome Fantasia", "Associação Beta", "CNPJ"))
                ' The associations list must not contain the risk manager shown in the other list.
                Assert.Equal(-1, Linha(frm.grdRegistro, "Nome Fantasia", "GR Alfa"))
                Exporta(frm, frm.cmdExportaExcel, strArquivo)
                Using wb As New ClosedXML.Excel.XLWorkbook(strArquivo)
                    ' The text of every used cell of the first sheet is collected, so the
                    ' association's full name can be found wherever the export placed it.
                    Dim lstCelulas = wb.Worksheets.First.CellsUsed.Select(Function(c) c.GetString).ToList
                    Assert.Contains("Associação Beta de Transportadores", lstCelulas)
                End Using
            End Sub)
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Preferences (Cad_Preferencia_Usuario, then CarregaConfiguracaoSistema)
    ' ---------------------------------------------------------------------------------------------

    <Fact>
    Public Sub PreferenciasSalvasMudamORefreshDaJanelaPrincipal()
        ' The returned main window is kept so its timer can be checked after the preferences are
        ' saved and loaded again.
        Dim principal = Programa.AbrePrincipal(USUARIO, USUARIO)
        Try
            AbreMenu(Of frmPreferenciaUsuario)("Cad_Preferencia_Usuario",
                Sub(frm)
                    Assert.True(frm.tsAtualizacaoAutomatica.IsOn)
                    Assert.Contains("TODOS", frm.cmbCategoriaPOI.Text)
                    frm.tsAtualizacaoAutomatica.IsOn = False
                    frm.tsTocarSons.IsOn = True
                    ' A time of 0:03:00 is stored as milliseconds: 3 × 60 × 1000 = 180000, the
                    ' value checked in the table and on the timer.
                    frm.tedTempoAtualizacaoAutomatica.Time = New Date(1900, 1, 1, 0, 3, 0)
                    frm.cmdSalvar.PerformClick()
                    Programa.Espera(1500) ' the preferences are written by a thread of SalvaLayout
                    Assert.True(Mensagem("Salvar Preferência do Usuário|Registro atualizado com sucesso."), String.Join(" / ", Programa.Mensagens))
                End Sub)
            ' A further pause after the form closes, before the stored row is read.
            Programa.Espera(300)
            ' One row is expected for cad1adm, the one seeded by the constructor; the three
            ' columns must hold the values chosen in the form.
            Dim dt = Programa.Consulta("SELECT FlagAtualizacaoAutomatica, FlagTocarSons, TempoAtualizacaoAutomatica FROM tbPreferenciaUsuario WHERE idUsuario = @p0", idUsuarioTeste)
            Assert.False(CBool(dt.Rows(0)("FlagAtualizacaoAutomatica")))
            Assert.True(CBool(dt.Rows(0)("FlagTocarSons")))
            Assert.Equal(180000, CInt(dt.Rows(0)("TempoAtualizacaoAutomatica")))
            ' CarregaConfiguracaoSistema read them back into the main window
            Assert.Equal(180000, principal.tmrPrincipal.Interval)
            ' The saved flags also reach the application settings: automatic refresh off and
            ' sounds on.
            Assert.False(Dalredex.My.MySettings.Default.AtualizacaoAutomatica)
            Assert.True(Dalredex.My.MySettings.Default.AlertaSonoro)
        Finally
            ' Runs even when an assertion fails: the seeded values are written back, and the
            ' non-public CarregaConfiguracaoSistema is called so the main window's timer and the
            ' settings take them again before later tests.
            Programa.Consulta("UPDATE tbPreferenciaUsuario SET FlagAtualizacaoAutomatica = 1, FlagTocarSons = 0, TempoAtualizacaoAutomatica = 60000 WHERE idUsuario = @p0", idUsuarioTeste)
            GetType(frmPrincipal).GetMethod("CarregaConfiguracaoSistema", Flags).Invoke(principal, Nothing)
        End Try
    End Sub

End Class
