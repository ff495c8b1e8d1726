' Vehicle usage history screen: pressing F5 or the Atualizar button runs AtualizaDados, which sets
' ConsultaSQL and lstParamConsulta for the selected vehicle and date range and then calls
' CarregaGrid.
Imports DevExpress.XtraEditors

Public Class frmHistoricoUtilizacao

    Private Sub frmHistoricoUtilizacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PosicionaControlesSemPersonalizado()
    End Sub

    Private Sub frmHistoricoUtilizacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AtualizaDados()
        End If
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub


    Private Sub AtualizaDados()
        ' With no vehicle selected, nothing is queried and the grid keeps its current contents.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub
        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_UtilizacaoVeiculo"
        ' A fresh list on each refresh keeps parameters from earlier refreshes from piling up.
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        '------------------Montagem dos parâmetros------------
        Dim parVeiculo As New Estrutura_Dados.ParametrosConsulta
        parVeiculo.Nome = "@idVeiculo"
        parVeiculo.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(parVeiculo)

        Dim parDtInicio As New Estrutura_Dados.ParametrosConsulta
        parDtInicio.Nome = "@DataInicio"
        ' Dates are sent as text, day first with 24-hour time, so both ends keep hours, minutes
        ' and seconds.
        parDtInicio.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(parDtInicio)

        Dim parDtFim As New Estrutura_Dados.ParametrosConsulta
        parDtFim.Nome = "@DataFim"
        parDtFim.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(parDtFim)


        If ConsultaSQL <> "" Then
            CarregaGrid()
        End If
    End Sub

End Class
