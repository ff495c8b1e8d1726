' Holds the form's field state with its starting values, a constructor that builds the designer
' controls, and disposal of the components the designer holds.
Imports System.ComponentModel

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Dim blnMostraPOI As Boolean = False

    Dim intQtdeAlerta As Integer = 0
    Dim intQtdeMensagem As Integer = 0
    Dim strTooltipMensagem As String = "Não há novas mensagens!"
    Dim strTooltipAlerta As String = "Não há novos alertas!"
    Dim blnDeslogaLogado As Boolean = False
    Dim blnAtualizacaoAutomatica As Boolean = False
    Dim blnGeraNotificacao As Boolean = False

    ''' <summary>
    ''' Each list starts empty rather than Nothing, so it can be added to as soon as the form
    ''' exists.
    ''' </summary>
    Dim lstQuantidadeAlerta As List(Of QuantidadeAlerta) = New List(Of QuantidadeAlerta)
    Dim lstQuantidadeMensagem As List(Of QuantidadeMensagem) = New List(Of QuantidadeMensagem)
    Dim lstDadosGridMarcado As List(Of VeiculosMarcadosGrid) = New List(Of VeiculosMarcadosGrid)

    Dim IdVeiculoFoco As String = "0"
    Dim blnFiltroAtivo As Boolean = True
    Dim blnCarregaItemMenu As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when called from a finalizer, so managed components are left
            ' alone then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally, so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
