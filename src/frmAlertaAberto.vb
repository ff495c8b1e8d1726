Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Layout comes from the designer partial and frmMatrizConsulta; this file adds no logic.
''' </summary>
Public Class frmAlertaAberto

    ''' <summary>
    ''' InitializeComponent must run before any control is used.
    ''' </summary>
    Public Sub New()
        ' Essa chamada é exigida pelo designer.
        InitializeComponent()
    End Sub

End Class
