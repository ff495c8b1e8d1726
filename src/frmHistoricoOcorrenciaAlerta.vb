' Loads a grid from a named query filtered by the current user, the selected client and vehicle,
' and a start and end time. The F5 key and the refresh button both run AtualizaDados, which
' replaces the shared query name and parameter list before calling CarregaGrid.
Imports DevExpress.Utils

Public Class frmHistoricoOcorrenciaAlerta

    Private Sub frmHistoricoOcorrenciaAlerta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PosicionaControlesSemPersonalizado()
    End Sub

    Private Sub frmHistoricoOcorrenciaAlerta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AtualizaDados()
        End If
    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        AtualizaDados()
    End Sub

    Private Sub AtualizaDados()
        ' With no vehicle selected, the refresh does nothing and the grid keeps its earlier rows.
        If cmbVeiculo.EditValue Is Nothing Then Exit Sub
        ConsultaSQL = "Qry_Dalredex_Relatorio_Historico_OcorrenciaAlertaVeiculo"

        ' A new list on each refresh, so parameters from an earlier run are not carried over.
        lstParamConsulta = New List(Of Estrutura_Dados.ParametrosConsulta)

        Dim p As Estrutura_Dados.ParametrosConsulta = Nothing
        p.Nome = "@idUsuario"
        p.Valor = Main.idUsuario
        lstParamConsulta.Add(p)

        Dim p1 As Estrutura_Dados.ParametrosConsulta = Nothing
        p1.Nome = "@idCliente"
        ' A client must be selected: with none, EditValue is Nothing and ToString throws. With
        ' no vehicle, the refresh stops at the top.
        p1.Valor = cmbCliente.EditValue.ToString
        lstParamConsulta.Add(p1)

        Dim p2 As Estrutura_Dados.ParametrosConsulta = Nothing
        p2.Nome = "@idVeiculo"
        p2.Valor = cmbVeiculo.EditValue.ToString
        lstParamConsulta.Add(p2)

        Dim p3 As Estrutura_Dados.ParametrosConsulta = Nothing
        p3.Nome = "@DataInicio"
        ' Both dates are sent as text, day before month, on a 24-hour clock, down to seconds.
        p3.Valor = Format(dtInicio.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(p3)

        Dim p4 As Estrutura_Dados.ParametrosConsulta = Nothing
        p4.Nome = "@DataFim"
        p4.Valor = Format(dtFim.DateTime, "dd/MM/yyyy HH:mm:ss")
        lstParamConsulta.Add(p4)

        If ConsultaSQL <> "" Then
            CarregaGrid()
        End If
    End Sub

End Class
