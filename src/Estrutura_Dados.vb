''' <summary>
''' Groups the value types shared by the rest of the program: name/value query parameters, alert or
''' message records, equipment capabilities, grid grouping, hidden and total columns, and marked
''' grid rows. The class has no members of its own. Dim inside a Structure declares public fields,
''' so every field is open to callers. Being structures, they are copied on assignment, so changing
''' an item read through a List(Of T) indexer changes only the copy.
''' </summary>
Public Class Estrutura_Dados
    Public Structure ParametrosConsulta
        Dim Nome As String
        Dim Valor As String
    End Structure

    Public Structure DadosAlerta_Mensagem
        Dim Data As Date
        Dim Latitude As Double
        Dim Longitude As Double
        Dim Placa As String
        Dim Frota As String
        Dim Descricao As String
        Dim Status As String
        Dim Observacao As String
        Dim Motivo As String
        Dim Endereco As String
        Dim Cidade As String
        Dim UF As String
        Dim Tipo As String
        Dim NomeTabela As String
        Dim idRegistro As Int64
        Dim idSistema As Int64
        Dim idVeiculo As Int64
        Dim idEquipamento As Int64
        Dim idCliente As Int64
        Dim idAlerta_Mensagem As Int64
        Dim FlagAssociacao As Integer
        Dim FlagGerenciadora As Integer
        Dim Associacao As String
        Dim Gerenciadora As String
        Dim FlagFinanceiro As Integer
        Dim QtdeEventosRestante As Integer
    End Structure

    Public Structure DadosEquipamento
        Dim strIdEquipamento As String
        Dim strNumSerie As String
        Dim strModelo As String
        Dim strFabricante As String
        Dim strTipoTransmissaoUltimaPosicao As String
        Dim blnHabilitaSolicitacaoPosicao As Boolean
        Dim blnPossuiTeclado As Boolean
        Dim blnHabilitaContraSenha As Boolean
        Dim blnHabilitaRPM As Boolean
        Dim blnHabilitaTemperatura As Boolean
        Dim blnPossuiAntenaSatelital As Boolean
        Dim blnEquipamentoHibrido As Boolean
        Dim blnPossuiImobilizador As Boolean
        Dim strVersaoFirmwareModuloR As String
        Dim blnPendenciaFinanceira As Boolean
        Dim intQuantidadeGrupoFormulario As Integer
    End Structure

    ''' <summary>
    ''' Without explicit values the members are 0, 1 and 2 in declaration order.
    ''' </summary>
    Public Enum TipoOrdenacao
        Crescente
        Decrescente
        Nenhuma
    End Enum

    ''' <summary>
    ''' The values are explicit, so casting to Integer gives 1 for Expandido and 0 for Fechado, and
    ''' an uninitialised field reads as Fechado.
    ''' </summary>
    Public Enum TipoExpansao
        Expandido = 1
        Fechado = 0
    End Enum

    Public Structure CamposAgrupamento
        Dim Nome As String
        Dim Ordenacao As TipoOrdenacao
        Dim Expandido As TipoExpansao
    End Structure

    Public Structure CamposOcultar
        Dim Nome As String
    End Structure

    Public Structure CamposTotalizadores
        Dim Nome As String
    End Structure


    Public Structure DadosGridMarcado
        Dim idVeiculo As Long
        Dim idRowGrid As Integer
    End Structure
End Class
