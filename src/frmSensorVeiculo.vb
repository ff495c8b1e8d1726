' Declares the frmSensorVeiculo class and imports the DevExpress repository editors namespace.
Imports DevExpress.XtraEditors.Repository

Public Class frmSensorVeiculo

End Class
