' Shows a grid of system access history for a chosen user and date range. On load the custom label
' is captioned for users. Once the form is shown, the user combo is filled from a query that is
' given the current idUsuario. F5 and the refresh button both call AtualizaDados. AtualizaDados
' sets the shared ConsultaSQL, lstParamConsulta and lstCampoAgrupamento fields and then calls
' CarregaGrid.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmHistoricoAcessoSistema
    Private Sub frmHistoricoAcessoSistema_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PosicionaControlesSoPersonalizado()
        lblPersonalizado.Text = "Usuário"
    End Sub

    Private Sub frmHistoricoAcessoSistema_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The combo's value member is idUsuario, which AtualizaDados later sends as
        ' @idUsuarioBusca.
        Call PreencheComboDevExpress(cmbPersonalizado, "Qry_Dalredex_Relatorio_HistoricoAcessoSistema_RetornaUsuarios " + idUsuario, "Nome", "idUsuario", True, False)
    End Sub

    Private Sub frmHistoricoAcessoSistema_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Call AtualizaDados()
        End If
    End Sub

    Private Sub cmdAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub

    Private Sub AtualizaDados()
        ConsultaSQL = "Qry_Dalredex_Relatorio_HistoricoAcessoSistema_RetornaGrid"
        ' The list is rebuilt on every refresh, so parameters from an earlier query do not carry
        ' over.
        lstParamConsulta = New List(Of ParametrosConsulta)

        Dim Param0 As New ParametrosConsulta
        Param0.Nome = "@idUsuario"
        Param0.Valor = idUsuario
        lstParamConsulta.Add(Param0)

        Dim Param1 As New ParametrosConsulta
        Param1.Nome = "@idUsuarioBusca"
        Param1.Valor = cmbPersonalizado.EditValue.ToString
        lstParamConsulta.Add(Param1)

        Dim Param2 As New ParametrosConsulta
        Param2.Nome = "@DataInicio"
        ' Dates are sent as day-first text with seconds, for example "05/03/2024 14:07:00".
        Param2.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(Param2)

        Dim Param3 As New ParametrosConsulta
        Param3.Nome = "@DataFim"
        Param3.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(Param3)

        lstCampoAgrupamento = New List(Of CamposAgrupamento)
        Dim Agrupamento As CamposAgrupamento

        Agrupamento.Nome = "Data"
        ' Rows are grouped by Data, with the newest group first.
        Agrupamento.Ordenacao = Estrutura_Dados.TipoOrdenacao.Decrescente
        lstCampoAgrupamento.Add(Agrupamento)

        If ConsultaSQL <> "" Then
            Call CarregaGrid()
        End If
    End Sub


End Class
