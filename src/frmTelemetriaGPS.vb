''' <summary>
''' Keeps GPS telemetry limits for each vehicle: speed and tolerance in dry and in wet conditions,
''' harsh acceleration, harsh braking and odometer. On Shown the client combo is filled, and the
''' vehicle combo is refilled each time a client is picked. Grid rows are fetched on the bgwGrid
''' worker into dTable and passed to CarregaGrid once the worker finishes. NovoRegistro and
''' EditarRegistro set blnEditar and clear or fill the inputs, and SalvarRegistro reads that flag to
''' choose the insert or update procedure. A successful save or delete then calls Atualizar.
''' </summary>
Public Class frmTelemetriaGPS
    ''' <summary>
    ''' Filled on the worker thread in bgwGrid_DoWork and read back on the UI thread in
    ''' bgwGrid_RunWorkerCompleted.
    ''' </summary>
    Dim dTable As dsCadTelemetriaGPS.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable
    ''' <summary>
    ''' False after NovoRegistro and True after EditarRegistro; SalvarRegistro sends the Upd
    ''' procedure when True and the Ins procedure when False.
    ''' </summary>
    Dim blnEditar As Boolean

    ''' <summary>
    ''' Passed to both PreencheComboDevExpress calls and never changed in this class.
    ''' </summary>
    Private blnPosicionaPrimeiroRegistro As Boolean = False
    ''' <summary>
    ''' Decimal separator of the current culture, for example "," under pt-BR or "." under en-US;
    ''' the numeric key filters accept only this character as a separator.
    ''' </summary>
    Private Sep As Char
    '-----------------------------------------------------------------------------------------
    ' DATA         : 21/07/2015
    ' OBJETIVO     : CARREGANDO OS CLIENTES
    '-----------------------------------------------------------------------------------------
    Private Sub frmTelemetriaGPS_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The client query takes the user id plus the fixed arguments 0 and 1, shows the "Cliente"
        ' column and keeps "idCliente" as the value.
        Main.PreencheComboDevExpress(cmbCliente, "Qry_Dalredex_Cadastro_Geral_RetornaCliente " & Main.idUsuario & ", 0, 1", "Cliente", "idCliente", Me.blnPosicionaPrimeiroRegistro, False)
        ' CChar keeps only the first character of the culture's separator string; this is set
        ' before Atualizar so the filters work as soon as the form is usable.
        Sep = CChar(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        Atualizar()
    End Sub
    '-----------------------------------------------------------------------------------------
    ' DATA         : 21/07/2015
    ' OBJETIVO     : FILTRAR DADOS DE ACORDO COM ID DE CLIENTE '
    '-----------------------------------------------------------------------------------------
    Private Sub cmbCliente_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCliente.EditValueChanged
        ' Vehicles are listed for the selected client and the current user, with "idVeiculo" as
        ' the value, so changing the client replaces the vehicle choices.
        Main.PreencheComboDevExpress(cmbVeiculo, "Qry_Dalredex_Cadastro_Geral_RetornaVeiculo " & cmbCliente.EditValue.ToString & ", " & Main.idUsuario, "Veículo", "idVeiculo", Me.blnPosicionaPrimeiroRegistro, False)
    End Sub
    '-----------------------------------------------------------------------------------------
    Private Sub bgwGrid_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwGrid.DoWork
        ' A new table is built on each run instead of refilling the previous one.
        dTable = New dsCadTelemetriaGPS.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable

        ' The fill runs off the UI thread with the user id converted to Long.
        Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter.Fill(dTable, CLng(Main.idUsuario))
    End Sub
    '-----------------------------------------------------------------------------------------
    Private Sub bgwGrid_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwGrid.RunWorkerCompleted
        ' On failure the progress bar is hidden, the message is shown and CarregaGrid is skipped.
        If e.Error IsNot Nothing Then
            pgpProgresso.Visible = False
            MessageBox.Show("Ocorreu um erro ao carregar os dados. Por favor verifique e tente novamente.", "Erro ao Carregar as Configurações de Telemetria", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        CarregaGrid(dTable)
    End Sub

    '-----------------------------------------------------------------------------------------'
    ' DATA         : 21/0/2023 '
    ' OBJETIVO     : Verificar o preenchimento dos campos obrigatórios '
    '-----------------------------------------------------------------------------------------'
    Private Function ValidaDados() As Boolean
        ' Every field is checked instead of stopping at the first blank one, so each empty box
        ' gets its own error text; for example, with odometer and braking empty, both show errors
        ' and the result is False.
        Dim blnRetorno As Boolean = True

        If txtOdometro.Text Is Nothing Or txtOdometro.Text = "" Then
            txtOdometro.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtOdometro.ErrorText = "O campo ODÔMETRO não pode estar em branco!"
            blnRetorno = False
        End If

        If txtVelocidadeSeco.Text Is Nothing Or txtVelocidadeSeco.Text = "" Then
            txtVelocidadeSeco.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtVelocidadeSeco.ErrorText = "O campo VELOCIDADE NO SECO não pode estar em branco!"
            blnRetorno = False
        End If


        If txtToleranciaSeco.Text Is Nothing Or txtToleranciaSeco.Text = "" Then
            txtToleranciaSeco.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtToleranciaSeco.ErrorText = "O campo TOLERÂNCIA NO SECO não pode estar em branco!"
            blnRetorno = False
        End If

        If txtVelocidadeChuva.Text Is Nothing Or txtVelocidadeChuva.Text = "" Then
            txtVelocidadeChuva.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtVelocidadeChuva.ErrorText = "O campo VELOCIDADE NA CHUVA não pode estar em branco!"
            blnRetorno = False
        End If


        If txtToleranciaChuva.Text Is Nothing Or txtToleranciaChuva.Text = "" Then
            txtToleranciaChuva.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtToleranciaChuva.ErrorText = "O campo TOLERÂNCIA NA CHUVA não pode estar em branco!"
            blnRetorno = False
        End If

        If txtAceleracaoBrusca.Text Is Nothing Or txtAceleracaoBrusca.Text = "" Then
            txtAceleracaoBrusca.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtAceleracaoBrusca.ErrorText = "O campo ACELERAÇÃO BRUSCA não pode estar em branco!"
            blnRetorno = False
        End If


        If txtFreadaBrusca.Text Is Nothing Or txtFreadaBrusca.Text = "" Then
            txtFreadaBrusca.ErrorIconAlignment = Windows.Forms.ErrorIconAlignment.MiddleRight
            txtFreadaBrusca.ErrorText = "O campo FREADA BRUSCA não pode estar em branco!"
            blnRetorno = False
        End If


        Return blnRetorno
    End Function

    Public Overrides Function SalvarRegistro() As Boolean
        Dim strSql As String = ""
        Dim strMsg As String = ""

        Try
            ' Nothing reaches the database while any required field is blank.
            If Not ValidaDados() Then
                Return False
            End If

            If blnEditar = False Then
                ' The vehicle id is always the first argument, both for insert and for update.
                strSql = "Ins_Dalredex_Cadastro_TelemetriaGPS " & cmbVeiculo.EditValue.ToString & ", "
                strMsg = "Registro cadastrado com sucesso."
            Else
                strSql = "Upd_Dalredex_Cadastro_TelemetriaGPS " & cmbVeiculo.EditValue.ToString & ", "
                strMsg = "Registro atualizado com sucesso."
            End If

            strSql = strSql & (System.Convert.ToDouble(txtVelocidadeSeco.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ",")
            strSql = strSql & (System.Convert.ToDouble(txtVelocidadeChuva.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ",")
            strSql = strSql & (System.Convert.ToDouble(txtAceleracaoBrusca.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ",")
            ' The argument order is dry speed, wet speed, acceleration, braking, odometer, dry
            ' tolerance, wet tolerance, which differs from the order of the checks in ValidaDados.
            ' Only the braking text is trimmed before parsing.
            strSql = strSql & (System.Convert.ToDouble(txtFreadaBrusca.Text.Trim).ToString(System.Globalization.CultureInfo.InvariantCulture) & ",")
            strSql = strSql & System.Convert.ToDouble(txtOdometro.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
            ' Tolerances are parsed as Int32, so a tolerance typed with a decimal separator raises
            ' here and ends in the Catch block.
            strSql = strSql & (System.Convert.ToInt32(txtToleranciaSeco.Text) & ",")
            strSql = strSql & System.Convert.ToInt32(txtToleranciaChuva.Text)

            Call DB.ExecutaSQL(strSql, Nothing)

            MessageBox.Show(strMsg, "Salvar Configurações de Telemetria GPS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The refresh runs only after the procedure and the confirmation message succeed.
            Call Atualizar()
        Catch ex As Exception
            ' Parse errors and database errors alike show this message and return False, so the
            ' caller cannot tell them apart.
            MessageBox.Show("Ocorreu um erro ao salvar os dados. Por favor verifique e tente novamente.", "Erro ao Salvar as Configurações de Telemetria", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

        Return True
    End Function

    Public Overrides Sub EditarRegistro()
        ' The flag is set before the fields are filled so that a later save sends the update
        ' procedure.
        blnEditar = True

        LimpaCampos()

        ' The client is assigned before the vehicle because its EditValueChanged handler reloads
        ' the vehicle list, and idVeiculo must be set against that reloaded list.
        cmbCliente.EditValue = grdRegistro.GetFocusedDataRow.Item("idCliente")
        cmbVeiculo.EditValue = grdRegistro.GetFocusedDataRow.Item("idVeiculo")
        ' Column names must match the grid table exactly, accented "Odômetro" included.
        txtOdometro.Text = grdRegistro.GetFocusedDataRow.Item("Odômetro").ToString()
        txtVelocidadeSeco.Text = grdRegistro.GetFocusedDataRow.Item("VelocidadeSeco").ToString()
        txtVelocidadeChuva.Text = grdRegistro.GetFocusedDataRow.Item("VelocidadeChuva").ToString()
        txtAceleracaoBrusca.Text = grdRegistro.GetFocusedDataRow.Item("AceleracaoBrusca").ToString()
        txtFreadaBrusca.Text = grdRegistro.GetFocusedDataRow.Item("FreadaBrusca").ToString()
        txtToleranciaSeco.Text = grdRegistro.GetFocusedDataRow.Item("ToleranciaSeco").ToString()
        txtToleranciaChuva.Text = grdRegistro.GetFocusedDataRow.Item("ToleranciaChuva").ToString()


        cmbCliente.Focus()
    End Sub

    Private Sub LimpaCampos()
        ' Resets all seven inputs and the error text ValidaDados may have left, so a new or edited
        ' record starts without stale errors.
        lblCamposObrigatorios.Visible = True

        txtOdometro.Text = ""
        txtVelocidadeSeco.Text = ""

        txtVelocidadeChuva.Text = ""
        txtAceleracaoBrusca.Text = ""
        txtFreadaBrusca.Text = ""

        txtToleranciaSeco.Text = ""
        txtToleranciaChuva.Text = ""


        txtOdometro.ErrorIcon = Nothing
        txtOdometro.ErrorText = ""

        txtVelocidadeSeco.ErrorIcon = Nothing
        txtVelocidadeSeco.ErrorText = ""

        txtToleranciaSeco.ErrorIcon = Nothing
        txtToleranciaSeco.ErrorText = ""

        txtVelocidadeChuva.ErrorIcon = Nothing
        txtVelocidadeChuva.ErrorText = ""

        txtToleranciaChuva.ErrorIcon = Nothing
        txtToleranciaChuva.ErrorText = ""

        txtAceleracaoBrusca.ErrorIcon = Nothing
        txtAceleracaoBrusca.ErrorText = ""

        txtFreadaBrusca.ErrorIcon = Nothing
        txtFreadaBrusca.ErrorText = ""
    End Sub

    Public Overrides Sub NovoRegistro()
        ' With the flag False, the next save inserts a new record.
        blnEditar = False
        Call LimpaCampos()
    End Sub

    Public Overrides Sub ExcluirRegistro()
        Dim strSql As String = ""

        ' No (Button2) is the default button, so pressing Enter does not delete; the plate shown
        ' comes from the focused grid row.
        If MessageBox.Show("Deseja excluir a Configuração de Telemetria Gps da placa: '" & grdRegistro.GetFocusedDataRow.Item("Placa").ToString & "'?", "Excluir Usuário", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The delete procedure receives only the vehicle id, matching the first argument
                ' used by insert and update.
                strSql = "Delete_Dalredex_Cadastro_TelemetriaGPS " & grdRegistro.GetFocusedDataRow.Item("idVeiculo").ToString

                Call DB.ExecutaSQL(strSql, Nothing)

                MessageBox.Show("Registro excluído com sucesso.", "Excluir Configuração de Telemetria GPS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call Atualizar()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o registro.")
            End Try
        End If
    End Sub

    Private Sub txtOdometro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOdometro.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as the odometer box.
    ''' </summary>
    Private Sub txtVelocidadeSeco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVelocidadeSeco.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as the odometer box.
    ''' </summary>
    Private Sub txtVelocidadeChuva_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVelocidadeChuva.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as the odometer box.
    ''' </summary>
    Private Sub txtAceleracaoBrusca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAceleracaoBrusca.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as the odometer box.
    ''' </summary>
    Private Sub txtFreadaBrusca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFreadaBrusca.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
End Class
