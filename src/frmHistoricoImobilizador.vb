' Shows a vehicle's immobilizer block history for a date range in a grid. Load positions the
' controls and Shown fills the custom combo. The F5 key and the refresh button both pass the
' current picker dates to AtualizaDados. That method sets the query name, a fresh parameter list
' (vehicle, start, end) and a descending grouping on Data, in that order, before CarregaGrid runs.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils

Public Class frmHistoricoImobilizador

    Private Sub frmHistoricoImobilizador_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        PosicionaControlesSemPersonalizado()

    End Sub

    Private Sub frmHistoricoImobilizador_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Items show the ItemLista text and carry idConteudoAuxiliar as their value.
        Main.PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_Geral_RetornaTipoHistoricoBloqueio", "ItemLista", "idConteudoAuxiliar", True, False)
        lblPersonalizado.Text = "Mostrar Posições"


    End Sub

    Private Sub frmHistoricoImobilizador_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AtualizaDados(dtInicio.DateTime, dtFim.DateTime)
        End If

    End Sub

    Private Sub cmdAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtualizar.Click
        AtualizaDados(dtInicio.DateTime, dtFim.DateTime)

    End Sub

    Public Overloads Sub AtualizaDados(ByVal DataInicio As DateTime, ByVal DataFim As DateTime)
        ' Writing the dates back keeps the pickers in step when callers pass other dates to this
        ' public method.
        dtInicio.DateTime = DataInicio
        dtFim.DateTime = DataFim

        ConsultaSQL = "Qry_Dalredex_HistoricoBloqueioImobilizador"

        ' The list is rebuilt on each call, so parameters from an earlier query never pile up.
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)
        Dim Parametro As New Estrutura_Dados.ParametrosConsulta

        Parametro.Nome = "@idVeiculo"
        ' Needs a vehicle to be selected; with no EditValue the user is warned and nothing is queried.
        If cmbVeiculo.EditValue Is Nothing Then
            MessageBox.Show("Selecione um veículo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Parametro.Valor = cmbVeiculo.EditValue.ToString

        lstParamConsulta.Add(Parametro)
        ' A new instance for each parameter keeps each list entry distinct.
        Parametro = New Estrutura_Dados.ParametrosConsulta

        Parametro.Nome = "@DataInicio"
        ' The day comes before the month and the clock is 24-hour, so 2:07:09 PM is sent as
        ' 14:07:09 after the date.
        Parametro.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(Parametro)
        Parametro = New Estrutura_Dados.ParametrosConsulta

        Parametro.Nome = "@DataFim"
        Parametro.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(Parametro)


        Dim CampoAgrupamento As New Estrutura_Dados.CamposAgrupamento
        CampoAgrupamento.Nome = "Data"
        ' Descending order lists the newest Data group first.
        CampoAgrupamento.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente

        lstCampoAgrupamento = New List(Of Estrutura_Dados.CamposAgrupamento)
        lstCampoAgrupamento.Add(CampoAgrupamento)

        If ConsultaSQL <> "" Then
            CarregaGrid()
        End If

    End Sub

End Class
