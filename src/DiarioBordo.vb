''' <summary>
''' Shows a vehicle logbook report filtered by a date range, a client, a group and a multi-selection
''' of vehicles. Both F5 and the refresh button run AtualizaDados. It checks the range, rebuilds the
''' inherited query name, parameter list, grouping list and totalizer list, calls CarregaGrid, and
''' then hides internal columns. CalculaTempoParadoRodando walks the loaded grid rows and adds
''' seconds between ignition events to the class fields, which keep their values between calls.
''' </summary>
Public Class DiarioBordo
    Inherits Dalredex.frmMatrizRelatorio

    ''' <summary>
    ''' Totals in seconds that CalculaTempoParadoRodando adds to: stopped time on each accepted
    ''' "Ligado" event and running time on each accepted "Desligado" event.
    ''' </summary>
    Private TempoParado As Long
    Private TempoRodando As Long
    ''' <summary>
    ''' Ignition state: 0 accepts only "Ligado" and 1 accepts only "Desligado", so a repeated event
    ''' of the same kind is ignored.
    ''' </summary>
    Private EstadoIgnicao As Integer = 0
    ''' <summary>
    ''' Time of the last accepted ignition event, kept as text and parsed again with
    ''' Convert.ToDateTime for each difference.
    ''' </summary>
    Private Horario As String = "00:00:00"

    Private Sub DiarioBordo_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        PosicionaControlesSemPersonalizadoComGrupo()
    End Sub

    Private Sub DiarioBordo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = System.Windows.Forms.Keys.F5) Then
            AtualizaDados()
        End If
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As System.EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub

    ''' <summary>
    ''' Only rows whose idVeiculo equals the argument, whose Tipo is "IGNICAO" and whose Data equals
    ''' data are used, in grid order, starting from the dtInicio text.
    ''' </summary>
    Private Sub CalculaTempoParadoRodando(ByVal idVeiculo As String, ByVal data As DateTime)
        If (Me.grdRegistro.RowCount > 0) Then
            Horario = Me.dtInicio.Text

            For Indice As Integer = 0 To Me.grdRegistro.RowCount - 1
                Dim dataRow As DataRowView = Me.grdRegistro.GetRow(Indice)

                If Not IsNothing(dataRow) Then
                    If (dataRow("idVeiculo").ToString() = idVeiculo AndAlso dataRow("Tipo").ToString() = "IGNICAO") Then
                        ' CDate compares the full date and time, so a Data carrying a time part
                        ' differs from a date-only argument.
                        If (CDate(dataRow("Data").ToString()) = data) Then
                            If (EstadoIgnicao = 0 AndAlso dataRow("Violação").ToString() = "Ligado") Then
                                EstadoIgnicao = 1

                                ' DateDiff returns Horario minus Hora in seconds; with Horario
                                ' 08:00:00 and Hora 08:30:00 this adds -1800.
                                TempoParado = TempoParado + DateDiff(DateInterval.Second, Convert.ToDateTime(dataRow("Hora").ToString()), Convert.ToDateTime(Horario))
                                Horario = dataRow("Hora").ToString

                            ElseIf (EstadoIgnicao = 1 AndAlso dataRow("Violação").ToString() = "Desligado") Then
                                EstadoIgnicao = 0

                                TempoRodando = TempoRodando + DateDiff(DateInterval.Second, Convert.ToDateTime(dataRow("Hora").ToString()), Convert.ToDateTime(Horario))
                                Horario = dataRow("Hora").ToString
                            End If
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub AtualizaDados()
        ' An inverted range stops here before any query parameters are built.
        If dtFim.DateTime < dtInicio.DateTime Then
            MessageBox.Show("A Data Final não pode ser menor que a Data Inicial", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' These inherited fields are replaced on every refresh before CarregaGrid runs.
        ConsultaSQL = "Qry_Dalredex_Relatorios_DiarioBordo"
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        Dim param As New Estrutura_Dados.ParametrosConsulta
        param.Nome = "@DataInicio"
        ' Dates are sent as text in day/month/year order with a 24-hour clock.
        param.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(param)

        Dim param2 As New Estrutura_Dados.ParametrosConsulta
        param2.Nome = "@DataFinal"
        param2.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(param2)

        Dim param3 As New Estrutura_Dados.ParametrosConsulta
        param3.Nome = "@idUsuario"
        param3.Valor = Main.idUsuario
        lstParamConsulta.Add(param3)

        Dim param4 As New Estrutura_Dados.ParametrosConsulta
        param4.Nome = "@idOrganizacao"
        param4.Valor = Main.idOrganizacao
        lstParamConsulta.Add(param4)

        Dim param5 As New Estrutura_Dados.ParametrosConsulta
        param5.Nome = "@idCliente"
        param5.Valor = cmbCliente.EditValue.ToString
        lstParamConsulta.Add(param5)

        Dim param6 As New Estrutura_Dados.ParametrosConsulta
        param6.Nome = "@idGrupo"
        param6.Valor = cmbGrupo.EditValue.ToString
        lstParamConsulta.Add(param6)

        Dim param7 As New Estrutura_Dados.ParametrosConsulta
        param7.Nome = "@idVeiculo"
        Dim ret As String = ""
        ' Joins column 1 of each row selected in the vehicle dropdown with commas, so selected
        ' rows holding 12 and 15 give "12,15", and no selection gives an empty string.
        For Each r As Integer In Me.cmbVeiculo.Properties.View.GetSelectedRows
            Dim row As System.Data.DataRow = Me.cmbVeiculo.Properties.View.GetDataRow(r)
            If ret.Length > 0 Then
                ret = ret & "," & row(1).ToString()
            Else
                ret = row(1).ToString()
            End If
        Next
        ret = ret
        param7.Valor = ret
        lstParamConsulta.Add(param7)

        Dim param8 As New Estrutura_Dados.ParametrosConsulta
        param8.Nome = "@Tipo"
        param8.Valor = "VAZIO"
        lstParamConsulta.Add(param8)

        'Coloque os campos que serão usados para agrupameno, lebrando de seguir a mesma ordem dos indices
        'no procedimento de Agrupamento
        lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)

        ' Declared without New and filled field by field, these are structures, so each Add stores
        ' a copy.
        Dim campo, campo1 As Estrutura_Dados.CamposAgrupamento
        campo.Nome = "Data"
        campo.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
        lstCampoAgrupamento.Add(campo)

        campo1.Nome = "Placa"
        campo1.Ordenacao = Estrutura_Dados.TipoOrdenacao.Crescente
        lstCampoAgrupamento.Add(campo1)

        'Coloque os campos que serão usados para totalização, CASO NÃO TENHA A COLUNA, DÊ UM ERRO!!!

        Dim campoT As New Estrutura_Dados.CamposTotalizadores
        lstCampoTotalizador = New List(Of Estrutura_Dados.CamposTotalizadores)
        campoT.Nome = "Hora"
        lstCampoTotalizador.Add(campoT)

        If (ConsultaSQL <> "") Then
            CarregaGrid()
            ' Columns are hidden only when rows came back, and each named column must exist in the
            ' result.
            If (Me.grdRegistro.RowCount > 0) Then
                Me.grdRegistro.Columns("idVeiculo").Visible = False
                Me.grdRegistro.Columns("idDiarioBordo").Visible = False
                Me.grdRegistro.Columns("Tipo").Visible = False
                Me.grdRegistro.Columns("Status").Visible = False
            End If
        End If
    End Sub

End Class
