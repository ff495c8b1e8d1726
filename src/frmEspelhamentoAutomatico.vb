' Maintains automatic mirroring registrations: a grid of existing records plus a form for
' creating, editing, deleting and saving one record. On Shown, default dates are set and Atualizar
' is called. The grid data is filled by bgwGrid's DoWork into the shared dTable field, and
' RunWorkerCompleted hands that table to CarregaGrid. NovoRegistro and EditarRegistro set
' blnEditar before calling LimpaCampos, because both LimpaCampos and SalvarRegistro read that flag
' to choose new-record or update behaviour. Edit, delete and update all act on the grid's focused
' row, so one must be focused.
Option Explicit On

Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmEspelhamentoAutomatico

    ''' <summary>
    ''' Guarda os registros de espelhamento automático retornados pela query da grid
    ''' </summary>
    ''' <remarks></remarks>
    Dim dTable As dsCadEspelhamentoAutomatico.Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable

    ''' <summary>
    ''' Only ever reset to "0" by LimpaCampos.
    ''' </summary>
    Private idOrganizacaoRegistro As String = "0"

    ''' <summary>
    ''' Flag para identificar se uma ação de NOVO registro (False) ou EDITAR registro (True)
    ''' </summary>
    ''' <remarks></remarks>
    Private blnEditar As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmEspelhamentoAutomatico_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        dtInicio.DateTime = Now.Date
        ' The end date is one month ahead plus 83399 seconds, which is 23:09:59. For example,
        ' today 10/03 gives 10/04 23:09:59.
        dtFim.DateTime = Now.Date.AddMonths(1).AddSeconds(83399)

        Atualizar()
    End Sub

    'Implementa a rotina de busca dos dados em background
    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        Dim idOrganizacaoTemp As Long

        'Verifica se o usuário é do tipo interno (idOrganização pertence à matriz)
        If Main.FlagUsuarioInterno = True Then
            idOrganizacaoTemp = 0 'Seta 0, para trazer todos (o SP retorna todos se receber 0)
        Else
            'Se não for interno, utiliza o  idOrganizacao para filtrar os dados
            idOrganizacaoTemp = Main.idOrganizacao
        End If

        ' A new table is created on each run and replaces the field, so RunWorkerCompleted always
        ' reads the result of the latest fill.
        dTable = New dsCadEspelhamentoAutomatico.Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable
        Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridTableAdapter.Fill(Me.dTable, idOrganizacaoTemp, Main.idUsuario, 0)
    End Sub

    'Após o termino da busca em bakcground de dados no banco de daos...
    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On failure, the progress panel is hidden and CarregaGrid is skipped, so the grid keeps
        ' its previous contents.
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Erro ao carregar os registros: " & e.Error.Message, "Espelhamento Automático", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        CarregaGrid(dTable)
    End Sub

    Public Overrides Sub EditarRegistro()
        ' The flag must be set before LimpaCampos, which resets duration and dates only for new
        ' records.
        blnEditar = True

        LimpaCampos()
        ' Loading comes after LimpaCampos so that the values set by CarregaDados land in combos
        ' whose lists were just refilled.
        CarregaDados(grdRegistro.GetFocusedDataRow.Item("idSistema").ToString)
    End Sub

    Public Overrides Sub ExcluirRegistro()
        ' Casting vbDefaultButton2 makes No the default button, so pressing Enter does not delete.
        If MessageBox.Show("Deseja excluir o espelhamento automático para '" & grdRegistro.GetFocusedDataRow.Item("GR_Assoc").ToString & "'?", "Excluir Espelhamento Automático", MessageBoxButtons.YesNo, MessageBoxIcon.Question, CType(vbDefaultButton2, MessageBoxDefaultButton)) = DialogResult.Yes Then
            Try
                Using objConn As New System.Data.SqlClient.SqlConnection(Main.strConexao)
                    objConn.Open()

                    ' The procedure call is sent as command text, and the named parameters below
                    ' bind to the placeholders in that text.
                    Using objCmd As New System.Data.SqlClient.SqlCommand("Upd_Dalredex_Cadastro_EspelhamentoAutomatico_ApagaRegistro @idSistema, @idUsuario", objConn)
                        objCmd.Parameters.AddWithValue("@idSistema", grdRegistro.GetFocusedDataRow.Item("idSistema").ToString)
                        objCmd.Parameters.AddWithValue("@idUsuario", Main.idusuario)
                        objCmd.ExecuteNonQuery()
                    End Using
                End Using

                MessageBox.Show("Registro excluído com sucesso.", "Excluir Espelhamento Automático", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The grid is refreshed only after a successful delete. Any failure falls through
                ' to the generic message instead.
                Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns False when validation fails or the database call throws. Returns True after showing
    ''' the success message and refreshing.
    ''' </summary>
    Public Overrides Function SalvarRegistro() As Boolean
        Dim sql As String = ""
        Dim retorno As String = ""
        Dim idSistema As String = ""
        Dim dataInicio As String
        Dim dataFim As String

        Try
            If ValidaDados() = False Then
                Return False
            End If

            If blnEditar = False Then
                'Inclusão
                sql = "Ins_Dalredex_Cadastro_EspelhamentoAutomatico "
                retorno = "Registro cadastrado com sucesso."
            Else
                'Edição
                idSistema = grdRegistro.GetFocusedDataRow.Item("idSistema").ToString
                ' The update prefix carries @idSistema and ends with a comma so the shared tail
                ' follows it. An edit produces "..._AtualizaRegistro @idSistema,@idCliente,
                ' @idGerenciadoraRisco, NULL, ...".
                sql = "Upd_Dalredex_Cadastro_EspelhamentoAutomatico_AtualizaRegistro @idSistema,"
                retorno = "Registro atualizado com sucesso."
            End If

            ' The third argument is passed as a literal NULL in both insert and update.
            sql = sql & "@idCliente, @idGerenciadoraRisco, NULL, @EnviaComando, "
            sql = sql & "@PermiteControle, @DataInicio, @DataFim, @idUsuario, @IPOrigem"

            ' ValidaDados has already rejected Nothing in these combos, so ToString here does not
            ' hit a null EditValue.
            Dim idCliente As String = cmbCliente.EditValue.ToString
            Dim idGerenciadoraRisco As String = cmbGRAssoc.EditValue.ToString
            Dim enviaComando As String = cmbEnviaComando.EditValue.ToString
            Dim permiteControle As String = cmbPermiteControle.EditValue.ToString

            ' Duration "0" stores fixed bounds from 01/01/1900 to 31/12/9999. CarregaDados
            ' recognises that end value when mapping the record back to duration 0.
            If cmbDuracao.EditValue.ToString = "0" Then
                dataInicio = "01/01/1900 00:00:00"
                dataFim = "31/12/9999 00:00:00"
            Else
                ' The dates are sent as dd/MM/yyyy text, not DateTime parameters, so the server's
                ' conversion of that text decides the stored value.
                dataInicio = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
                dataFim = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
            End If

            Using objConn As New System.Data.SqlClient.SqlConnection(Main.strConexao)
                objConn.Open()

                Using objCmd As New System.Data.SqlClient.SqlCommand(sql, objConn)
                    ' @idSistema is added only in edit mode, matching the placeholder that appears
                    ' only in the update text.
                    If blnEditar = True Then
                        objCmd.Parameters.AddWithValue("@idSistema", idSistema)
                    End If
                    objCmd.Parameters.AddWithValue("@idCliente", idCliente)
                    objCmd.Parameters.AddWithValue("@idGerenciadoraRisco", idGerenciadoraRisco)
                    objCmd.Parameters.AddWithValue("@EnviaComando", enviaComando)
                    objCmd.Parameters.AddWithValue("@PermiteControle", permiteControle)
                    objCmd.Parameters.AddWithValue("@DataInicio", dataInicio)
                    objCmd.Parameters.AddWithValue("@DataFim", dataFim)
                    objCmd.Parameters.AddWithValue("@idUsuario", Main.idusuario)
                    objCmd.Parameters.AddWithValue("@IPOrigem", Main.RetornaIPExterno(False))
                    objCmd.ExecuteNonQuery()
                End Using
            End Using

            MessageBox.Show(retorno, "Salvar Espelhamento Automático", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The grid is refreshed only on success. The catch path returns before reaching it.
            Atualizar()
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Espelhamento Automático", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Rotina para limpar os campos
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LimpaCampos()
        idOrganizacaoRegistro = "0"

        ' The user id is concatenated into the query text rather than passed as a parameter.
        PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idusuario & ", 0, 1", "Cliente", "idCliente", True, False)

        PreencheComboDevExpress(cmbGRAssoc, "Qry_Dalredex_Operacao_RetornaGR", "Fantasia", "idGerenciadoraRisco", True, False)

        PreencheComboDevExpress(cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)

        PreencheComboDevExpress(cmbEnviaComando, "Qry_Dalredex_Cadastro_Geral_RetornaSimNao", "Opcao", "Valor", True, False)

        PreencheComboDevExpress(cmbPermiteControle, "Qry_Dalredex_Cadastro_Geral_RetornaSimNao", "Opcao", "Valor", True, False)

        ' In edit mode these are left alone because CarregaDados fills them afterwards. Setting
        ' duration to 0 fires cmbDuracao_EditValueChanged, which hides the date fields.
        If blnEditar = False Then
            cmbDuracao.EditValue = 0
            dtInicio.DateTime = Now.Date
            dtFim.DateTime = Now.Date.AddMonths(1).AddSeconds(83399)
        End If

        ' Clears any error mark left on the end date field.
        dtFim.ErrorIcon = Nothing
        dtFim.ErrorText = ""

        cmbCliente.Focus()
    End Sub

    Public Overrides Sub NovoRegistro()
        blnEditar = False

        LimpaCampos()
    End Sub

    ''' <summary>
    ''' Rotina para validar os dados obrigatórios necessários para o cadastro de espelhamento automático
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidaDados() As Boolean
        ' Every combo is checked without stopping early, so all empty fields get their error text
        ' in a single pass. The dates themselves are not validated here.
        Dim retorno As Boolean = True

        If cmbCliente.EditValue Is Nothing Then
            cmbCliente.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            cmbCliente.ErrorText = "O campo CLIENTE não pode estar em branco!"
            retorno = False
        End If

        If cmbGRAssoc.EditValue Is Nothing Then
            cmbGRAssoc.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            cmbGRAssoc.ErrorText = "O campo GERENCIADORA DE RISCO/ASSOCIAÇÃO não pode estar em branco!"
            retorno = False
        End If

        If cmbEnviaComando.EditValue Is Nothing Then
            cmbEnviaComando.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            cmbEnviaComando.ErrorText = "O campo PERMITE ENVIAR COMANDO não pode estar em branco!"
            retorno = False
        End If

        If cmbPermiteControle.EditValue Is Nothing Then
            cmbPermiteControle.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            cmbPermiteControle.ErrorText = "O campo PERMITE SOLICITAR/ENCERRAR ESPELHAMENTO não pode estar em branco!"
            retorno = False
        End If

        If cmbDuracao.EditValue Is Nothing Then
            cmbDuracao.ErrorIconAlignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight
            cmbDuracao.ErrorText = "O campo DURAÇÃO não pode estar em branco!"
            retorno = False
        End If

        Return retorno
    End Function

    ''' <summary>
    ''' Função para carregar os dados do Espelhamento Automático a ser editado
    ''' </summary>
    ''' <param name="idEspelhamentoAutomatico">Id do Espelhamento Automático a ser carregado nos campos do formulário</param>
    ''' <remarks>Não retorna nada</remarks>
    Private Sub CarregaDados(ByVal idEspelhamentoAutomatico As String)
        Try
            'Query utilizada para carregar os dados do Espelhamento Automático
            Dim strQuery As String = "Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaDados @idEspelhamentoAutomatico"

            Using objConn As New System.Data.SqlClient.SqlConnection(Main.strConexao)
                objConn.Open()

                Using objCmd As New System.Data.SqlClient.SqlCommand(strQuery, objConn)
                    objCmd.Parameters.AddWithValue("@idEspelhamentoAutomatico", idEspelhamentoAutomatico)

                    ' CloseConnection ties closing the connection to disposing the reader. If no
                    ' rows come back, the fields stay as LimpaCampos left them.
                    Using objReader As SqlDataReader = objCmd.ExecuteReader(CommandBehavior.CloseConnection)
                        If objReader.HasRows Then
                            objReader.Read()

                            'CLIENTE
                            cmbCliente.EditValue = CLng(objReader("idCliente"))

                            'GR/ASSOCIAÇÃO
                            cmbGRAssoc.EditValue = CLng(objReader("idGerenciadoraRisco"))

                            'Envia Comando
                            cmbEnviaComando.EditValue = objReader("FlagEnviaComando").ToString

                            'Permite Solicitar/Encerrar
                            cmbPermiteControle.EditValue = objReader("FlagControleEspelhamento").ToString

                            'Duração: Manual/Automático
                            If Format(CDate(objReader("DataFim")), "dd/MM/yyyy HH:mm:ss") = "31/12/9999 00:00:00" Then
                                ' Matches the open-ended end date that SalvarRegistro writes for
                                ' duration "0". Any other end date maps to duration 1.
                                cmbDuracao.EditValue = 0
                            Else
                                cmbDuracao.EditValue = 1
                            End If

                            'Inicio e Fim
                            dtInicio.DateTime = CDate(objReader("DataInicio"))
                            ' These assignments must follow the duration assignment. Setting
                            ' duration to 1 fires EditValueChanged, which overwrites both dates
                            ' with today's defaults.
                            dtFim.DateTime = CDate(objReader("DataFim"))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Any failure, including a failed CLng or CDate conversion, is reported here, and the
            ' fields set before the failure keep their values.
            Dim strErro As String = "Erro: " & ex.Message
            MessageBox.Show("Erro ao carregar os dados do registro. " & strErro, "Editar Espelhamento Automático", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbDuracao_EditValueChanged(sender As Object, e As EventArgs) Handles cmbDuracao.EditValueChanged
        ' EditValue is converted to Boolean, so 0 hides the date fields and 1 shows them. Showing
        ' them also resets both dates to today and today plus one month at 23:09:59.
        If cmbDuracao.EditValue Then
            lblDataInicio.Visible = True
            dtInicio.Visible = True
            dtInicio.DateTime = Now.Date

            lblDataFim.Visible = True
            dtFim.Visible = True
            dtFim.DateTime = Now.Date.AddMonths(1).AddSeconds(83399)
        Else
            lblDataInicio.Visible = False
            dtInicio.Visible = False

            lblDataFim.Visible = False
            dtFim.Visible = False
        End If
    End Sub

End Class
