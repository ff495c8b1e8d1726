' Extends the inherited query form by hiding the grid's Segmento column from non-internal users.
Imports DevExpress.XtraEditors.Repository

Public Class frmUltimaPosicao
    Inherits frmMatrizConsulta

    Public Overrides Sub AjustaCampos()
        If Not Main.FlagUsuarioInterno Then
            grdRegistro.Columns("Segmento").Visible = False
        End If
    End Sub

End Class
