' Stand-in for the cell-tower geolocation service frmPosicaoLBS asks (POST .../geolocation/v1/geolocate,
' JSON {"cellTowers":[{"cellId","locationAreaCode","mobileCountryCode","mobileNetworkCode"}]}), served by
' the Command_Manager stand-in's listener on the same port. The answer is the last position a tracker
' reported through that cell (Dalredex.tbUltimaPosicao), {"location":{"lat","lng"},"accuracy"}, or 404.
Imports System.Globalization
Imports System.Text.Json
Imports MySqlConnector

Public Module Geolocalizacao

    Public Const Caminho As String = "/geolocation/v1/geolocate"

    ''' <summary>The JSON answer for the request body; intStatus is set to 200, 400 or 404.</summary>
    Public Function Responde(strCorpo As String, ByRef intStatus As Integer) As String

        Dim objTorre As JsonElement
        Try
            objTorre = JsonDocument.Parse(strCorpo).RootElement.GetProperty("cellTowers")(0)
        Catch ex As Exception
            intStatus = 400
            Return Erro(400, "Parse Error")
        End Try

        Using objConexao As New MySqlConnection(Banco.Conexao())
            objConexao.Open()
            Using objComando As New MySqlCommand(
                "SELECT Latitude, Longitude FROM Dalredex.tbUltimaPosicao WHERE MCC = @MCC AND MNC = @MNC AND LAC = @LAC AND CellId = @CellId ORDER BY Data DESC LIMIT 1", objConexao)
                objComando.Parameters.AddWithValue("@MCC", objTorre.GetProperty("mobileCountryCode").GetInt32())
                objComando.Parameters.AddWithValue("@MNC", objTorre.GetProperty("mobileNetworkCode").GetInt32())
                objComando.Parameters.AddWithValue("@LAC", objTorre.GetProperty("locationAreaCode").GetInt32())
                objComando.Parameters.AddWithValue("@CellId", objTorre.GetProperty("cellId").GetInt32())
                Using objLeitor As MySqlDataReader = objComando.ExecuteReader()
                    If Not objLeitor.Read() Then
                        intStatus = 404
                        Return Erro(404, "Not Found")
                    End If
                    intStatus = 200
                    Return "{""location"":{""lat"":" & objLeitor.GetDouble(0).ToString(CultureInfo.InvariantCulture) &
                           ",""lng"":" & objLeitor.GetDouble(1).ToString(CultureInfo.InvariantCulture) & "},""accuracy"":1200.0}"
                End Using
            End Using
        End Using

    End Function

    Private Function Erro(intCodigo As Integer, strMensagem As String) As String
        Return "{""error"":{""code"":" & intCodigo & ",""message"":""" & strMensagem & """}}"
    End Function

End Module
