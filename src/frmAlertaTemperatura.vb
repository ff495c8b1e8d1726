' Maintains temperature alerts: the grid is loaded on a background worker after the form is shown,
' and the new, edit, delete and save actions work on the grid's focused row. Editing resets the
' fields with LimpaCampos and then reads the stored record with CarregaDados. Saving validates the
' inputs and sends them to an insert or update procedure through ExecutaProcedimento, then calls
' Atualizar. The blnEditar, idOrganizacaoRegistro and dtInicio fields carry state from loading a
' record to saving it.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DialogResult
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Public Class frmAlertaTemperatura

    ''' <summary>
    ''' True between EditarRegistro and the next NovoRegistro; SalvarRegistro uses it to choose
    ''' update over insert, and LimpaCampos uses it to skip the default values.
    ''' </summary>
    Private blnEditar As Boolean
    ''' <summary>
    ''' Filled on the worker thread in DoWork and read back on the UI thread in RunWorkerCompleted.
    ''' </summary>
    Private dTable As dsCadAlertaTemperaturaGridPrincipal.Qry_Dalredex_Cadastro_Alerta_Temperatura_RetornaGridDataTable
    ''' <summary>
    ''' Set to "0" by LimpaCampos and replaced by CarregaDados when an existing record is loaded;
    ''' saved as the organization parameter.
    ''' </summary>
    Private idOrganizacaoRegistro As String
    ''' <summary>
    ''' Not bound to any control: it is Now for a new record or the stored start date, and it is
    ''' saved as the start only when the duration is not 0.
    ''' </summary>
    Private dtInicio As DateTime

#Region " Rotinas Herdadas "

    Private Sub frmAlertaTemperatura_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Atualizar()
    End Sub

    Private Sub bgwGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork

        Dim idOrg As Long

        ' Internal users send organization 0; all other users send their own organization id.
        If Main.FlagUsuarioInterno Then
            idOrg = 0
        Else
            idOrg = CLng(Main.idOrganizacao)
        End If

        ' A fresh table on each run, so the grid gets only the latest result.
        dTable = New dsCadAlertaTemperaturaGridPrincipal.Qry_Dalredex_Cadastro_Alerta_Temperatura_RetornaGridDataTable
        Qry_Dalredex_Cadastro_Alerta_Temperatura_RetornaGridTableAdapter.Fill(dTable, idOrg, CLng(Main.idUsuario), 0)

    End Sub
    Private Sub bgwGrid_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted

        ' On failure the progress indicator is hidden and the grid keeps its previous contents.
        If e.Error IsNot Nothing Then
            System.Windows.Forms.MessageBox.Show("Ocorreu um erro ao carregar os alertas de temperatura.", "Erro ao Carregar Alerta de Temperatura", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.pgpProgresso.Visible = False
            Return
        End If

        CarregaGrid(dTable)

    End Sub
    Public Overrides Sub EditarRegistro()

        ' Set before LimpaCampos so the defaults are skipped; CarregaDados then fills the fields
        ' from the stored record.
        blnEditar = True

        LimpaCampos()

        CarregaDados(grdRegistro.GetFocusedDataRow()("idSistema").ToString())

    End Sub
    Public Overrides Sub ExcluirRegistro()

        If System.Windows.Forms.MessageBox.Show("Deseja excluir o alerta do temperatura?", "Excluir Alerta de Temperatura", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            Try

                ' Sends the focused row's id and the current user; on any exception the grid is
                ' not refreshed.
                ExecutaProcedimento("Upd_Dalredex_Cadastro_Alerta_Temperatura_ApagaRegistro", grdRegistro.GetFocusedDataRow()("idSistema"), Main.idUsuario)
                System.Windows.Forms.MessageBox.Show("Registro excluído com sucesso.", "Excluir Alerta de Temperatura", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Atualizar()

            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Erro ao excluir o registro.")
            End Try

        End If

    End Sub
    Public Overrides Function SalvarRegistro() As Boolean

        Dim strQuery As String = ""
        Dim strMensagem As String = ""
        Dim lstValores As New System.Collections.Generic.List(Of Object)

        Try

            ' Errors appear on the controls themselves, so no message box is shown here.
            If Not ValidaDados() Then Return False

            ' Parameter positions depend on the mode: for an update @p0 is the record id and the
            ' organization moves to @p1, while for an insert the organization is @p0.
            If Not blnEditar Then
                strQuery = "Ins_Dalredex_Cadastro_Alerta_Temperatura"
                strMensagem = "Registro cadastrado com sucesso."
            Else
                strQuery = "Upd_Dalredex_Cadastro_Alerta_Temperatura_AtualizaRegistro"
                lstValores.Add(grdRegistro.GetFocusedDataRow()("idSistema"))
                strMensagem = "Registro atualizado com sucesso."
            End If

            ' Organização
            lstValores.Add(idOrganizacaoRegistro)

            lstValores.Add(cmbCliente.EditValue)

            lstValores.Add(cmbSensor.EditValue.ToString())

            ' Duration 0 stores a fixed range from 01/01/1900 to 31/12/9999, and CarregaDados
            ' matches exactly these strings to restore duration 0.
            If cmbDuracao.EditValue.ToString() = "0" Then
                lstValores.Add("01/01/1900 00:00:00")
                lstValores.Add("31/12/9999 00:00:00")
            Else
                ' Dates are sent as day-first text, not as DateTime values.
                lstValores.Add(Strings.Format(dtInicio, "dd/MM/yyyy HH:mm:ss"))
                lstValores.Add(Strings.Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss"))
            End If

            lstValores.Add(speTempMinima.Value)
            lstValores.Add(speTempMaxima.Value)
            lstValores.Add(txtEmail.Text)
            lstValores.Add(cmbGerarAlerta.EditValue.ToString())
            lstValores.Add(Main.idUsuario)


            ' ToArray hands the list to the ParamArray, so the values become @p0, @p1 and so on in
            ' order.
            ExecutaProcedimento(strQuery, lstValores.ToArray())
            System.Windows.Forms.MessageBox.Show(strMensagem, "Salvar Alerta de Temperatura", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Atualizar()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar Alerta de Temperatura", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Return True

    End Function
    Public Overrides Sub NovoRegistro()

        blnEditar = False
        LimpaCampos()

    End Sub

#End Region

#Region " Rotinas Locais "

    Private Sub LimpaCampos()

        ' Stays "0" for a new record.
        idOrganizacaoRegistro = "0"

        lblCamposObrigatorios.Visible = True

        ' All four combos are refilled on every call, and the client query text embeds the user
        ' id.
        Main.PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idUsuario & ", 0, 1", "Cliente", "idCliente", True, False)
        Main.PreencheComboDevExpress(cmbSensor, "Qry_Dalredex_Cadastro_Geral_RetornaSensorTemperatura", "Sensor", "IndiceSensor", True, False)
        Main.PreencheComboDevExpress(cmbDuracao, "Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta", "Tipo", "idDuracao", True, False)
        Main.PreencheComboDevExpress(cmbGerarAlerta, "Qry_Dalredex_Cadastro_Geral_RetornaTipoGeracaoAlerta", "Tipo", "idGeracao", True, False)

        If Not blnEditar Then
            ' Setting 0 fires cmbDuracao_EditValueChanged, which hides the end date.
            cmbDuracao.EditValue = 0
            dtInicio = DateTime.Now
            dtFim.DateTime = DateTime.Now
            txtEmail.Text = ""
            speTempMaxima.Value = 0
            speTempMinima.Value = 0
            cmbGerarAlerta.EditValue = 0
        End If

        txtEmail.ErrorIcon = Nothing
        txtEmail.ErrorText = ""

        dtFim.ErrorIcon = Nothing
        dtFim.ErrorText = ""

        cmbSensor.ErrorIcon = Nothing
        cmbSensor.ErrorText = ""

        cmbCliente.Focus()

    End Sub
    ''' <summary>
    ''' Every check runs even after a failure, so all errors show at the same time.
    ''' </summary>
    Private Function ValidaDados() As Boolean

        Dim val As Boolean = True

        ' An empty e-mail passes; only a non-empty one must be valid.
        If txtEmail.Text <> "" Then
            If Not Main.ValidaEmail(txtEmail.Text) Then
                txtEmail.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                txtEmail.ErrorText = "O campo E-MAIL possui valor inválido!"
                val = False
            End If
        End If

        ' The end date is checked only while visible, that is when the duration is not 0, and it
        ' must be later than the current time.
        If dtFim.Visible Then
            If dtFim.DateTime.Subtract(DateTime.Now).TotalSeconds < 0 Then
                dtFim.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
                dtFim.ErrorText = "O campo DATA DE FIM deve conter uma data superior ao dia atual!"
                val = False
            End If
        End If

        If cmbSensor.EditValue Is Nothing Then
            cmbSensor.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            cmbSensor.ErrorText = "O campo SENSOR não pode estar em branco!"
            val = False
        End If

        ' Minimum 5 and maximum 5 fails, minimum 8 and maximum 3 fails, and minimum 2 and maximum
        ' 8 passes.
        If speTempMinima.Value = speTempMaxima.Value Then
            speTempMaxima.ErrorText = "As temperaturas não podem ser iguais!"
            val = False
        ElseIf speTempMinima.Value > speTempMaxima.Value Then
            speTempMaxima.ErrorText = "A temperatura máxima não pode ser menor que a mínima!"
            val = False
        End If

        Return val

    End Function
    ''' <summary>
    ''' Reads only the first row; if none comes back, the fields keep what LimpaCampos set.
    ''' </summary>
    Private Sub CarregaDados(idAlertaVelocidade As String)

        Try

            Dim strQuery As String = "EXEC Qry_Dalredex_Cadastro_Alerta_Temperatura_RetornaDados @p0"
            Using c As New SqlConnection(Main.strConexao)
                c.Open()
                Using cmd As New SqlCommand(strQuery, c)
                    cmd.Parameters.AddWithValue("@p0", idAlertaVelocidade)
                    ' CloseConnection closes the connection when the reader is disposed.
                    Using dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        If dr.HasRows Then
                            dr.Read()
                            idOrganizacaoRegistro = dr("idOrganizacao").ToString()
                            If IsDBNull(dr("idCliente")) Then cmbCliente.EditValue = Nothing Else cmbCliente.EditValue = CLng(dr("idCliente"))
                            cmbSensor.EditValue = CLng(dr("IndiceTemp"))
                            speTempMinima.Value = CInt(dr("TempMinima"))
                            speTempMaxima.Value = CInt(dr("TempMaxima"))
                            dtInicio = CDate(dr("DataInicio"))
                            ' Both dates must equal the fixed range exactly to choose duration 0;
                            ' any other pair chooses 1.
                            If (Strings.Format(dtInicio, "dd/MM/yyyy HH:mm:ss") = "01/01/1900 00:00:00") And (Strings.Format(CDate(dr("DataFim")), "dd/MM/yyyy HH:mm:ss") = "31/12/9999 00:00:00") Then
                                cmbDuracao.EditValue = 0
                            Else
                                ' Setting 1 fires the change handler, which resets dtFim to Now,
                                ' so the stored end date has to be assigned after this line.
                                cmbDuracao.EditValue = 1
                            End If
                            dtFim.DateTime = CDate(dr("DataFim"))
                            txtEmail.Text = dr("Email").ToString()
                            cmbGerarAlerta.EditValue = dr("FlagEvento").ToString()
                        End If
                    End Using
                End Using
            End Using

        Catch ex As Exception
            Dim s As String = "Erro: " & ex.Message
            ' Fields may be partly filled at this point, which is why the message warns against
            ' saving.
            System.Windows.Forms.MessageBox.Show("Ocorreu um erro ao carregar os dados do alerta. Não salve este registro.", "Erro ao Carregar Alerta de Temperatura", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub ExecutaProcedimento(strProcedimento As String, ParamArray valores() As Object)

        Using c As New SqlConnection(Main.strConexao)
            c.Open()
            Using cmd As New SqlCommand()
                cmd.Connection = c
                Dim nomes(valores.Length - 1) As String
                For i As Integer = 0 To valores.Length - 1
                    nomes(i) = "@p" & i.ToString()
                    ' A Nothing value is sent as SQL NULL.
                    cmd.Parameters.AddWithValue(nomes(i), If(valores(i), DBNull.Value))
                Next
                cmd.CommandText = "EXEC " & strProcedimento & " " & String.Join(", ", nomes)
                cmd.ExecuteNonQuery()
            End Using
        End Using

    End Sub

#End Region

#Region " Componentes "

    ''' <summary>
    ''' Any nonzero duration shows the end date and resets it to Now; 0 hides it.
    ''' </summary>
    Private Sub cmbDuracao_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbDuracao.EditValueChanged

        If CBool(cmbDuracao.EditValue) Then
            lblDataFim.Visible = True
            dtFim.Visible = True
            dtFim.DateTime = DateTime.Now
        Else
            lblDataFim.Visible = False
            dtFim.Visible = False
        End If

    End Sub

#End Region

End Class
