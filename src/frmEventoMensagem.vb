Imports Dalredex.Estrutura_Dados
Imports DevExpress.XtraEditors


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEventoMensagem
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Declarações"

    ''' <summary>
    ''' Variável que armazena o id do sistema
    ''' </summary>
    Private idSistema As String
    ''' <summary>
    ''' Variável temporária que serve de apoio para o id do sistema
    ''' </summary>
    Private idSistemaTemp As String

    ''' <summary>
    ''' Variável que armazena o ID do Veículo
    ''' </summary>
    Private IdVeiculo As String

    ''' <summary>
    ''' Variável que armazena o Id do Cliente
    ''' </summary>
    Private IdCliente As String

    ''' <summary>
    ''' Variável que armazena o Tipo do Evento
    ''' </summary>
    Private TipoEvento As String

    ''' <summary>
    ''' Variável que armazena se deve ou não mostrar a mensagem introdutória
    ''' </summary>
    Private blnMostraMensagem As Boolean

    ''' <summary>
    ''' Variável que armazena se é o primeiro acesso
    ''' </summary>
    Private blnPrimeiroAcesso As Boolean

    ''' <summary>
    ''' Variável que armazena se está exibindo o botão Concluído
    ''' </summary>
    Private MostraConcluido As Boolean

    ''' <summary>
    '''  Variável do tipo Estrutura_Dados.DadosAlerta_Mensagem que armazena retorna do combo selecionado
    ''' </summary>
    Private vDadosAlerta_Mensagem As DadosAlerta_Mensagem

    Private vDadosEquipamento As DadosEquipamento

    ''' <summary>
    ''' These typed tables are not declared WithEvents, unlike the designer datasets above, so no
    ''' Handles clause can attach to their events.
    ''' </summary>
    Private dTablePosicao As dsEventoRetornaUltimaPosicao.Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicaoDataTable
    Private dTableVeiculo As dsEventoRetornaDadosVeiculo.Qry_Dalredex_Evento_RetornaDadosVeiculoDataTable
    Private dTableSensor As dsEventoRetornaEstadoSensor.Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorDataTable
    ''' <summary>
    ''' It reuses the sensor-state DataTable type, so a change to that dataset's columns reaches
    ''' both the sensor and the actuator grids.
    ''' </summary>
    Private dTableAtuador As dsEventoRetornaEstadoSensor.Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensorDataTable
    Private dTableMensagem As dsEvtRetornaCamposMensagem.Qry_Dalredex_Evento_RetornaCamposMensagemDataTable
    Private dTableProcedimento As dsEvtRetornaProcedimentoAlerta.Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable

    'Marca se o controle foi criado
    Private blnControleCriado As Boolean

    ''' <summary>
    ''' Variável que marca se a página foi carregada
    ''' </summary>
    Private blnPaginaCarregada As Boolean

#End Region

End Class
