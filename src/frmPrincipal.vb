' Declares this form's fields in a designer-marked partial class: Boolean flags, a typed data
' table and an untyped list, which start as False or Nothing.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Threading
Imports Microsoft.Win32
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public blnGeraEvento As Boolean
    Private dTableGrid As dsHomeGridPrincipal.Qry_Dalredex_Home_GridPrincipalDataTable
    ''' <summary>
    ''' Dim at class level makes this field Private, and because ArrayList stores Object, entries
    ''' need a cast when read.
    ''' </summary>
    Dim arrItensMenu As ArrayList
    Private blnControleCriado As Boolean
    Private blnPaginaCarregada As Boolean
End Class
