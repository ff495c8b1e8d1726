' Stand-in for Microsoft SQL Server: the MariaDB procedures and their parameters (type and, for
' character types, declared length), read from information_schema (kept in memory, read again when
' a name is not found).
Imports MySqlConnector

Public Class ProcParam
    Public Name As String
    Public Mode As String
    Public DataType As String
    Public MaxLength As Long
End Class

Public Class ProcInfo
    Public Schema As String
    Public Name As String
    Public Params As New List(Of ProcParam)
End Class

Public Class ProcedureCatalog

    Private Shared ReadOnly gate As New Object()
    Private Shared procs As New Dictionary(Of String, ProcInfo)(StringComparer.OrdinalIgnoreCase)

    Public Shared Function Find(ByVal conn As MySqlConnection, ByVal schema As String, ByVal name As String) As ProcInfo
        ' A longer name is cut to 64 characters before the lookup, so two names that share their
        ' first 64 characters find the same procedure; SQL Server accepts names of up to 128
        ' characters and keeps them apart.
        If name.Length > 64 Then name = name.Substring(0, 64) ' MariaDB names stop at 64 characters
        Dim key As String = schema & "." & name
        SyncLock gate
            If procs.ContainsKey(key) Then Return procs(key)
        End SyncLock
        Reload(conn)
        SyncLock gate
            If procs.ContainsKey(key) Then Return procs(key)
        End SyncLock
        Return Nothing
    End Function

    Private Shared Sub Reload(ByVal conn As MySqlConnection)
        Dim found As New Dictionary(Of String, ProcInfo)(StringComparer.OrdinalIgnoreCase)
        Using cmd As New MySqlCommand("SELECT ROUTINE_SCHEMA, ROUTINE_NAME FROM information_schema.ROUTINES WHERE ROUTINE_TYPE = 'PROCEDURE'", conn)
            Using r As MySqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim p As New ProcInfo()
                    p.Schema = r.GetString(0)
                    p.Name = r.GetString(1)
                    found(p.Schema & "." & p.Name) = p
                End While
            End Using
        End Using
        Using cmd As New MySqlCommand("SELECT SPECIFIC_SCHEMA, SPECIFIC_NAME, PARAMETER_MODE, PARAMETER_NAME, DATA_TYPE, CHARACTER_MAXIMUM_LENGTH FROM information_schema.PARAMETERS " &
                                      "WHERE ROUTINE_TYPE = 'PROCEDURE' AND ORDINAL_POSITION > 0 ORDER BY SPECIFIC_SCHEMA, SPECIFIC_NAME, ORDINAL_POSITION", conn)
            Using r As MySqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim key As String = r.GetString(0) & "." & r.GetString(1)
                    If Not found.ContainsKey(key) Then Continue While
                    Dim pp As New ProcParam()
                    pp.Mode = If(r.IsDBNull(2), "IN", r.GetString(2))
                    pp.Name = If(r.IsDBNull(3), "", r.GetString(3))
                    pp.DataType = If(r.IsDBNull(4), "", r.GetString(4)).ToLowerInvariant()
                    pp.MaxLength = If(r.IsDBNull(5), 0, Convert.ToInt64(r.GetValue(5)))
                    found(key).Params.Add(pp)
                End While
            End Using
        End Using
        SyncLock gate
            procs = found
        End SyncLock
    End Sub

End Class
