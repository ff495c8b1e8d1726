' Declares the frmVeiculoManutencao class and imports the DevExpress repository editors namespace.
Imports DevExpress.XtraEditors.Repository

Public Class frmVeiculoManutencao

End Class
