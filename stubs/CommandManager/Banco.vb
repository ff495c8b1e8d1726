' Stand-in for the Command_Manager service (a sign-in, licence and vehicle-command server): its
' database side, on MariaDB (MySqlConnector). It reads the users and equipment the SQL Server
' stand-in's tables hold (stubs/SqlServer/db/01_tables.sql) and writes the commands it accepts to
' Comunicacao.tbOutboxStatus (stubs/SqlServer/db/20_comunicacao.sql).
Imports MySqlConnector

Public Module Banco

    Private Const ConexaoPadrao As String = "Server=127.0.0.1;Port=3306;User ID=dalredex;Password=dalredex;Database=Dalredex"

    ' idComando of each operation (Comunicacao.tbComando lists them). 113 and 133 are the numbers
    ' frmEmbarcarMacros reads back for a form upload and a form-group change.
    Public Const Cmd_SolicitaPosicao As Integer = 1
    Public Const Cmd_EnviaComando As Integer = 2
    Public Const Cmd_GeraContraSenha As Integer = 3
    Public Const Cmd_EnviaDadosFormularios As Integer = 110
    Public Const Cmd_ApagaFormularios As Integer = 111
    Public Const Cmd_EnviaFormulariosGrupo As Integer = 113
    Public Const Cmd_AlteraGrupoFormularios As Integer = 133
    Public Const Cmd_ConfiguracaoTemperatura As Integer = 140
    Public Const Cmd_LimpaIButton As Integer = 150
    Public Const Cmd_EnviaIButton As Integer = 151
    Public Const Cmd_LimpaCartaoRFID As Integer = 152
    Public Const Cmd_EnviaCartaoRFID As Integer = 153
    Public Const Cmd_ConfiguracaoEntrada As Integer = 160
    Public Const Cmd_ConfiguracaoTelemetriaGPS As Integer = 170

    Public Function Conexao() As String
        Dim strConexao As String = Environment.GetEnvironmentVariable("DALREDEX_MARIADB")
        If String.IsNullOrEmpty(strConexao) Then strConexao = ConexaoPadrao
        Return strConexao
    End Function

    Public Function ConexaoSemSenha() As String
        Dim objBuilder As New MySqlConnectionStringBuilder(Conexao())
        objBuilder.Password = "***"
        Return objBuilder.ConnectionString
    End Function

    ''' <summary>The first row of the query as column name -> value, or Nothing when there is none.</summary>
    Private Function Linha(strSql As String, ParamArray arrParametros As Object()) As Dictionary(Of String, Object)
        Using objConexao As New MySqlConnection(Conexao())
            objConexao.Open()
            Using objComando As New MySqlCommand(strSql, objConexao)
                For i As Integer = 0 To arrParametros.Length - 1 Step 2
                    objComando.Parameters.AddWithValue(CStr(arrParametros(i)), arrParametros(i + 1))
                Next
                Using objLeitor As MySqlDataReader = objComando.ExecuteReader()
                    If Not objLeitor.Read() Then Return Nothing
                    Dim objLinha As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For i As Integer = 0 To objLeitor.FieldCount - 1
                        objLinha(objLeitor.GetName(i)) = objLeitor.GetValue(i)
                    Next
                    Return objLinha
                End Using
            End Using
        End Using
    End Function

    ''' <summary>The user with this login and password (password compared exactly), or Nothing.</summary>
    Public Function Usuario(strLogin As String, strSenha As String) As Dictionary(Of String, Object)
        If strLogin = "" Then Return Nothing
        Dim objUsuario As Dictionary(Of String, Object) = Linha(SqlUsuario, "@Login", strLogin)
        If objUsuario Is Nothing Then Return Nothing
        If Not String.Equals(If(objUsuario("Senha"), "").ToString(), strSenha, StringComparison.Ordinal) Then Return Nothing
        Return objUsuario
    End Function

    ''' <summary>The equipment with this id (NumSerie, Modelo, idVeiculo), or Nothing.</summary>
    Public Function Equipamento(strIdEquipamento As String) As Dictionary(Of String, Object)
        Dim lngId As Long
        If Not Long.TryParse(strIdEquipamento, lngId) Then Return Nothing
        Return Linha(SqlEquipamento, "@idEquipamento", lngId)
    End Function

    ''' <summary>Records an accepted command as pending (Status 0) for the equipment's serial number.</summary>
    Public Sub GravaComando(objEquipamento As Dictionary(Of String, Object), strUsuario As String, intIdComando As Integer, strNomeComando As String, strCategoria As String, strParametros As String, strIdPrioridade As String)

        Dim objIdUsuario As Object = DBNull.Value
        If strUsuario <> "" Then
            Dim objLinha As Dictionary(Of String, Object) = Linha(SqlIdUsuario, "@Login", strUsuario)
            If objLinha IsNot Nothing Then objIdUsuario = objLinha("idUsuario")
        End If

        Using objConexao As New MySqlConnection(Conexao())
            objConexao.Open()
            Using objComando As New MySqlCommand(
                "INSERT INTO Comunicacao.tbOutboxStatus (NumSerie, idComando, Status, idEquipamento, idVeiculo, idUsuario, Usuario, NomeComando, CategoriaComando, Parametros, idPrioridade, DataCadastro, DataStatus) " &
                "VALUES (@NumSerie, @idComando, 0, @idEquipamento, @idVeiculo, @idUsuario, @Usuario, @NomeComando, @CategoriaComando, @Parametros, @idPrioridade, NOW(), NOW())", objConexao)
                With objComando.Parameters
                    .AddWithValue("@NumSerie", objEquipamento("NumSerie"))
                    .AddWithValue("@idComando", intIdComando)
                    .AddWithValue("@idEquipamento", objEquipamento("idEquipamento"))
                    .AddWithValue("@idVeiculo", If(objEquipamento.ContainsKey("idVeiculo"), objEquipamento("idVeiculo"), DBNull.Value))
                    .AddWithValue("@idUsuario", objIdUsuario)
                    .AddWithValue("@Usuario", strUsuario)
                    .AddWithValue("@NomeComando", strNomeComando)
                    .AddWithValue("@CategoriaComando", strCategoria)
                    .AddWithValue("@Parametros", strParametros)
                    .AddWithValue("@idPrioridade", If(CObj(strIdPrioridade), DBNull.Value))
                End With
                objComando.ExecuteNonQuery()
            End Using
        End Using

    End Sub

    ' Queries on the tables of stubs/SqlServer/db/01_tables.sql.
    ' tbUsuario: login name in column Usuario, password (plain text) in Senha.
    Private Const SqlUsuario As String = "SELECT * FROM Dalredex.tbUsuario WHERE Usuario = @Login AND FlagAtivo = 1 AND FakeDelete = 0"
    Private Const SqlIdUsuario As String = "SELECT idUsuario FROM Dalredex.tbUsuario WHERE Usuario = @Login"
    ' tbEquipamento (NumSerie, Modelo) and the vehicle it is installed in (tbVeiculo.idEquipamento).
    Private Const SqlEquipamento As String = "SELECT e.idEquipamento, e.NumSerie, e.Modelo, v.idVeiculo FROM Dalredex.tbEquipamento e " &
        "LEFT JOIN Dalredex.tbVeiculo v ON v.idEquipamento = e.idEquipamento AND v.FakeDelete = 0 WHERE e.idEquipamento = @idEquipamento"

End Module
