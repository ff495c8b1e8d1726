' Designer-generated half of a Partial form class that inherits frmMatrizCadastro, declaring
' DevExpress editor controls plus private state fields: two flags, a Long identifier and one typed
' DataTable per query result set.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPGR
    Inherits Dalredex.frmMatrizCadastro

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents lblAlertaPerdaGPS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tsPerdaGPS As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents colClienteVeiculo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbComportamentoCerca As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents lblComportamentoCerca As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Dim at class level makes these fields Private; both flags start False and idGrupoPGR starts
    ''' at 0.
    ''' </summary>
    Dim blnEditar As Boolean
    Dim blnMoveuRegistroGrid As Boolean
    Dim idGrupoPGR As Long

    ''' <summary>
    ''' Each typed DataTable field starts as Nothing, so it must be assigned before its rows or
    ''' columns are read.
    ''' </summary>
    Dim dTable As dsCadPGRGridPrincipal.Qry_Dalredex_Cadastro_PGR_RetornaGridDataTable
    Dim dTableVeiculo As dsCadPGRRetornaVeiculos.Qry_Dalredex_Cadastro_PGR_RetornaVeiculosDataTable
    Dim dTableMotorista As dsCadPGRRetornaMotoristas.Qry_Dalredex_Cadastro_PGR_RetornaMotoristasDataTable
    Dim dTableMensagem As dsCadPGRRetornaMensagens.Qry_Dalredex_Cadastro_PGR_RetornaMensagensDataTable
    Dim dTableCerca As dsCadPGRRetornaCercas.Qry_Dalredex_Cadastro_PGR_RetornaCercasDataTable
    Dim dTableSensores As dsCadPGRRetornaSensor.Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable
    Dim dTableVelocidade As dsCadPGRRetornaVelocidades.Qry_Dalredex_Cadastro_PGR_RetornaVelocidadesDataTable
    Dim dTableTemperatura As DsCadPGRRetornaTemperaturas.Qry_Dalredex_Cadastro_PGR_RetornaTemperaturasDataTable

End Class
