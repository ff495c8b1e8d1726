' Reads the coordinate points stored for the current alert's registro from SQL Server and passes
' them to the page in the wvMapa WebView, one method for a polygon fence and one for a route. Each
' method opens its own connection and reads the "Ponto" column of every row into a '#'-delimited
' string. It then calls a JavaScript function on the map page with that string. Any error is shown
' in a message box.
Imports System.Data.SqlClient

Partial Public Class frmEventoMensagem
    Inherits System.Windows.Forms.Form

    Private Async Sub CarregaDadosPoligono()
        Dim query As String = ""
        Dim colCoordeandas As New ArrayList
        ' Each point gets a trailing '#', so points A, B and C become "A#B#C#". With no rows the
        ' string stays empty and the script is still called with ''.
        Dim sbCoordenadas As New System.Text.StringBuilder
        Try
            Using cn As New SqlConnection(Main.strConexao)
                cn.Open()
                query = "Qry_Dalredex_Cadastro_Cerca_Poligonal_RetornaDados_Coordenadas @idRegistro"
                Using cmd = New SqlCommand(query, cn)
                    ' The id comes from vDadosAlerta_Mensagem, so that field must be filled before
                    ' this method runs.
                    cmd.Parameters.AddWithValue("@idRegistro", vDadosAlerta_Mensagem.idRegistro)
                    Using dr = cmd.ExecuteReader()
                        If dr.HasRows Then
                            While dr.Read()
                                colCoordeandas.Add(CStr(dr("Ponto")))
                                sbCoordenadas.Append(dr("Ponto").ToString + "#")
                            End While
                        End If
                    End Using
                End Using
            End Using

            ' The script runs only after the reader and connection are disposed. The point string
            ' goes between single quotes, so the page must define CarregaPoligono taking one
            ' string.
            Await wvMapa.ExecuteScriptAsync("CarregaPoligono('" & sbCoordenadas.ToString() & "');")

        Catch ex As Exception
            ' Since this is an Async Sub, failures from both the query and the awaited script call
            ' are caught here.
            Dim msgErro = "Erro: " & ex.Message
            System.Windows.Forms.MessageBox.Show(msgErro, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Async Sub CarregaDadosRota()

        Dim query As String = ""
        Dim colCoordeandas As New ArrayList
        Dim sbCoordenadas As New System.Text.StringBuilder
        Try
            Using cn As New SqlConnection(Main.strConexao)
                cn.Open()
                ' Same flow as the polygon load, but with the route query, and the result goes to
                ' CarregaPontosRota.
                query = "Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaDados_Coordenadas @idRegistro"
                Using cmd = New SqlCommand(query, cn)
                    cmd.Parameters.AddWithValue("@idRegistro", vDadosAlerta_Mensagem.idRegistro)
                    Using dr = cmd.ExecuteReader()
                        If dr.HasRows Then
                            While dr.Read()
                                colCoordeandas.Add(CStr(dr("Ponto")))
                                sbCoordenadas.Append(dr("Ponto").ToString + "#")
                            End While
                        End If
                    End Using
                End Using
            End Using

            Await wvMapa.ExecuteScriptAsync("CarregaPontosRota('" & sbCoordenadas.ToString() & "');")

        Catch ex As Exception
            Dim msgErro = "Erro: " & ex.Message
            System.Windows.Forms.MessageBox.Show(msgErro, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

End Class
