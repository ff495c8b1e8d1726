Imports System.Data
Imports System.Data.SqlClient
Public Class DB

    ''' <summary>
    ''' Runs a statement that returns no rows. When dbConn is omitted it opens its own connection
    ''' from Main.strConexao and closes and disposes it in Finally. A connection passed in is opened
    ''' if needed but left open, so the caller owns its lifetime and can run several calls on it.
    ''' </summary>
    Public Shared Sub ExecutaSQL(ByVal paramSQL As String, Optional ByVal dbConn As SqlConnection = Nothing)

        Dim conn As SqlConnection

        Dim cmd As SqlCommand = Nothing

        If dbConn Is Nothing Then
            conn = New SqlConnection(Main.strConexao)
        Else
            conn = dbConn
        End If

        ' Any state other than Open, such as Closed or Broken, is closed first so that Open can be
        ' called on the connection again.
        If conn.State <> ConnectionState.Open Then
            conn.Close()
            conn.Open()
        End If

        Try
            cmd = New SqlCommand(paramSQL, conn)
            cmd.CommandTimeout = 300
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' Rethrows with the message trimmed and keeps the original exception as
            ' InnerException, so callers still get the provider's details.
            Throw New Exception(ex.Message.Trim, ex)
        Finally
            cmd.Dispose()

            If dbConn Is Nothing Then : conn.Close() : conn.Dispose() : End If
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same connection rules as ExecutaSQL and returns the first column of the first row
    ''' as a string. When the query returns no rows, ExecuteScalar gives Nothing and the function
    ''' returns Nothing. A database NULL comes back as DBNull, whose ToString is an empty string.
    ''' </summary>
    Public Shared Function ExecutaSQLScalar(ByVal paramSQL As String, Optional ByVal dbConn As SqlConnection = Nothing) As String

        Dim conn As SqlConnection

        Dim cmd As SqlCommand = Nothing

        Dim strAux As String = Nothing

        If dbConn Is Nothing Then
            conn = New SqlConnection(Main.strConexao)
        Else
            conn = dbConn
        End If

        If conn.State <> ConnectionState.Open Then
            conn.Close()
            conn.Open()
        End If

        Try
            cmd = New SqlCommand(paramSQL, conn)
            cmd.CommandTimeout = 300
            Dim objAux As Object = cmd.ExecuteScalar
            If objAux IsNot Nothing Then strAux = objAux.ToString
        Catch ex As Exception
            Throw New Exception(ex.Message.Trim, ex)
        Finally
            If cmd IsNot Nothing Then : cmd.Dispose() : End If
            If dbConn Is Nothing Then : conn.Close() : conn.Dispose() : End If
        End Try

        Return strAux

    End Function

    ''' <summary>
    ''' Reads the SQL text from the current thread's Name, so the thread running this must be
    ''' created with its Name set to the statement. It always opens and disposes its own connection,
    ''' and any error is dropped without being reported.
    ''' </summary>
    Public Shared Sub ExecutaSQLThread()

        Dim conn As SqlConnection = New SqlConnection(Main.strConexao)

        Dim cmd As SqlCommand = Nothing

        Dim strAux As String = Threading.Thread.CurrentThread.Name

        Try
            conn.Open()

            cmd = New SqlCommand(strAux, conn)
            cmd.CommandTimeout = 300
            cmd.ExecuteNonQuery()

        Catch
        Finally
            If cmd IsNot Nothing Then : cmd.Dispose() : End If
            conn.Close()
            conn.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns a new DataSet whose single table is named "tbRegistro". The Using block closes the
    ''' connection even when Fill throws.
    ''' </summary>
    Public Shared Function CarregaDataset(ByVal strSQL As String) As DataSet

        Dim conn2 As New SqlConnection(Main.strConexao)
        Dim dsRetorno As DataSet = New DataSet

        Using conn As New SqlConnection(Main.strConexao)
            conn.Open()

            Using da As New SqlDataAdapter(strSQL, conn)
                da.SelectCommand.CommandTimeout = 300
                da.Fill(dsRetorno, "tbRegistro")
            End Using

        End Using

        Return dsRetorno

    End Function

End Class
