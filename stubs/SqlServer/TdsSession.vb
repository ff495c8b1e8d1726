' Stand-in for Microsoft SQL Server: one client connection. Reads TDS packets (PRELOGIN, LOGIN7,
' SQL batch, RPC, ATTENTION), runs what they ask on a MariaDB connection of its own and answers
' with TDS tokens.
Imports System.Data.SqlTypes
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports MySqlConnector

Public Class RpcParam
    Public Name As String
    Public Value As Object
End Class

Public Class TdsSession

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly spid As Integer
    Private packetSize As Integer = 4096
    Private packetId As Integer
    Private db As MySqlConnection
    Private connString As String
    Private currentDb As String
    Private loginDb As String

    Private Shared ReadOnly DateFormats() As String = {"dd/MM/yyyy HH:mm:ss", "dd/MM/yyyy HH:mm", "dd/MM/yyyy", "d/M/yyyy H:mm:ss",
        "d/M/yyyy H:mm", "d/M/yyyy", "dd/MM/yyyy HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd",
        "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss.fff", "yyyyMMdd", "yyyyMMdd HH:mm:ss"}

    Public Sub New(ByVal c As TcpClient, ByVal id As Integer)
        client = c
        client.NoDelay = True
        stream = c.GetStream()
        spid = id
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type, status As Integer
                Dim payload() As Byte = ReadMessage(type, status)
                If payload Is Nothing Then Exit Do
                ' Status bits 0x08 and 0x10 are the reset-connection flags. This stub only
                ' switches back to the login database, while SQL Server resets the whole session,
                ' including SET options, temporary tables and open transactions.
                If (status And &H18) <> 0 AndAlso db IsNot Nothing Then ResetSession()
                Select Case type
                    Case 18
                        SendPrelogin()
                    Case 16
                        If Not Login(payload) Then Exit Do
                    Case 1
                        HandleBatch(payload)
                    Case 3
                        HandleRpc(payload)
                    Case 6
                        Dim b As New TdsBuffer()
                        ' An ATTENTION message is only answered with a DONE carrying the attention
                        ' bit, and nothing is cancelled, because each earlier request was answered
                        ' before this message was read. SQL Server stops the request that is
                        ' running.
                        b.Byte1(TdsResponse.TokDone) : b.UShort2(TdsResponse.DoneAttn) : b.UShort2(0) : b.Int8(0)
                        Send(b.ToArray())
                    Case 14
                        ' A transaction manager request gets an empty DONE here, and nothing is
                        ' begun, committed or rolled back, unlike SQL Server, which carries out
                        ' the request.
                        Dim resp As New TdsResponse()
                        resp.FinishBatch()
                        Send(resp.Buf.ToArray())
                    Case Else
                        Exit Do
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Console.WriteLine("[" & spid & "] " & ex.ToString())
        Finally
            If db IsNot Nothing Then db.Dispose()
            client.Close()
        End Try
    End Sub

    ' ---- packets ----

    Private Sub ReadExact(ByVal buf() As Byte, ByVal count As Integer)
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = stream.Read(buf, got, count - got)
            If n <= 0 Then Throw New EndOfStreamException()
            got += n
        End While
    End Sub

    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream()
        Dim header(7) As Byte
        Dim flags As Integer = 0
        Do
            Try
                ReadExact(header, 8)
            Catch ex As EndOfStreamException
                Return Nothing
            End Try
            type = header(0)
            status = header(1)
            flags = flags Or header(1)
            Dim length As Integer = (CInt(header(2)) << 8) Or header(3)
            Dim body(Math.Max(0, length - 8) - 1) As Byte
            If body.Length > 0 Then ReadExact(body, body.Length)
            ms.Write(body, 0, body.Length)
        Loop While (status And 1) = 0
        status = flags
        Return ms.ToArray()
    End Function

    Private Sub Send(ByVal payload() As Byte)
        Dim max As Integer = packetSize - 8
        Dim offset As Integer = 0
        Do
            Dim n As Integer = Math.Min(max, payload.Length - offset)
            Dim last As Boolean = offset + n >= payload.Length
            Dim packet(n + 7) As Byte
            packet(0) = 4
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((n + 8) >> 8)
            packet(3) = CByte((n + 8) And &HFF)
            packet(4) = CByte((spid >> 8) And &HFF)
            packet(5) = CByte(spid And &HFF)
            packetId = (packetId + 1) And &HFF
            packet(6) = CByte(packetId)
            packet(7) = 0
            Array.Copy(payload, offset, packet, 8, n)
            stream.Write(packet, 0, packet.Length)
            offset += n
            If last Then Exit Do
        Loop
        stream.Flush()
    End Sub

    ' ---- PRELOGIN and LOGIN7 ----

    Private Sub SendPrelogin()
        ' options (offsets and lengths big-endian): VERSION, ENCRYPTION (2 = not supported), INSTOPT, MARS
        Dim b() As Byte = {
            0, 0, 21, 0, 6,
            1, 0, 27, 0, 1,
            2, 0, 28, 0, 1,
            4, 0, 29, 0, 1,
            &HFF,
            11, 0, &HB, &HB8, 0, 0,
            2,
            0,
            0}
        Send(b)
    End Sub

    Private Function Login(ByVal payload() As Byte) As Boolean
        ' The user name and password in LOGIN7 are never read. Every login connects to MariaDB
        ' with the account in the program's connection string, whereas SQL Server checks the
        ' credentials it is sent.
        Dim requested As Integer = BitConverter.ToInt32(payload, 8)
        If requested >= 512 AndAlso requested <= 32767 Then packetSize = requested
        Dim ibDb As Integer = BitConverter.ToUInt16(payload, 68)
        Dim cchDb As Integer = BitConverter.ToUInt16(payload, 70)
        Dim database As String = ""
        If cchDb > 0 AndAlso ibDb + cchDb * 2 <= payload.Length Then database = Encoding.Unicode.GetString(payload, ibDb, cchDb * 2)

        Dim csb As New MySqlConnectionStringBuilder(Program.MariaDbConnectionString)
        If database.Length > 0 Then csb.Database = database
        csb.AllowUserVariables = True
        csb.ConvertZeroDateTime = True
        csb.GuidFormat = MySqlGuidFormat.None
        csb.DefaultCommandTimeout = 0
        connString = csb.ConnectionString
        currentDb = csb.Database
        loginDb = currentDb

        Dim resp As New TdsResponse()
        Try
            db = New MySqlConnection(connString)
            db.Open()
        Catch ex As Exception
            Console.WriteLine("[" & spid & "] login to " & currentDb & " failed: " & ex.Message)
            resp.Error(4060, "Cannot open database """ & currentDb & """ requested by the login. " & ex.Message, 14)
            resp.FinishBatch()
            Send(resp.Buf.ToArray())
            Return False
        End Try
        resp.EnvChange(1, currentDb, "master")
        resp.EnvChangeCollation()
        resp.EnvChange(2, "us_english", "")
        resp.LoginAck()
        resp.EnvChange(4, packetSize.ToString(CultureInfo.InvariantCulture), packetSize.ToString(CultureInfo.InvariantCulture))
        resp.FinishBatch()
        Send(resp.Buf.ToArray())
        Return True
    End Function

    ' Reopens the MariaDB connection if it was lost (the client's connection lives long).
    Private Sub EnsureDb()
        If db.State = Data.ConnectionState.Open AndAlso db.Ping() Then Return
        db.Dispose()
        db = New MySqlConnection(connString)
        db.Open()
        If currentDb IsNot Nothing Then
            Using cmd As New MySqlCommand("USE `" & currentDb.Replace("`", "``") & "`", db)
                cmd.ExecuteNonQuery()
            End Using
        End If
    End Sub

    ' A pooled connection handed out again (reset flag in the packet header): back to the login database.
    Private Sub ResetSession()
        If String.Equals(currentDb, loginDb, StringComparison.OrdinalIgnoreCase) Then Return
        Try
            EnsureDb()
            Using cmd As New MySqlCommand("USE `" & loginDb.Replace("`", "``") & "`", db)
                cmd.ExecuteNonQuery()
            End Using
            currentDb = loginDb
        Catch ex As Exception
            Console.WriteLine("[" & spid & "] reset: " & ex.Message)
        End Try
    End Sub

    ' ---- SQL batch ----

    Private Sub HandleBatch(ByVal payload() As Byte)
        Dim r As New TdsReader(payload)
        r.SkipAllHeaders()
        Dim text As String = r.Unicode(r.Remaining \ 2)
        Dim resp As New TdsResponse()
        Try
            EnsureDb()
            For Each stmt As String In SqlTranslator.SplitStatements(text)
                RunStatement(stmt, Nothing, resp)
            Next
        Catch ex As Exception
            ReportError(resp, ex, text)
        End Try
        resp.FinishBatch()
        Send(resp.Buf.ToArray())
    End Sub

    ' ---- RPC ----

    Private Sub HandleRpc(ByVal payload() As Byte)
        Dim r As New TdsReader(payload)
        r.SkipAllHeaders()
        Dim resp As New TdsResponse()
        resp.InProc = True
        Dim name As String = ""
        Try
            EnsureDb()
            While r.Remaining > 0
                Dim nameLen As Integer = r.UShort2()
                If nameLen = &HFFFF Then
                    Dim procId As Integer = r.UShort2()
                    name = If(procId = 10, "sp_executesql", "#" & procId)
                Else
                    name = r.Unicode(nameLen)
                End If
                r.UShort2()
                Dim pars As New List(Of RpcParam)
                While r.Remaining > 0
                    Dim b As Integer = r.PeekByte()
                    If b = &H80 OrElse b = &HFF OrElse b = &HFE Then
                        r.Byte1()
                        Exit While
                    End If
                    Dim p As New RpcParam()
                    p.Name = r.Unicode(r.Byte1())
                    r.Byte1()
                    p.Value = ReadTypedValue(r)
                    pars.Add(p)
                End While
                RunRpc(name, pars, resp)
            End While
        Catch ex As Exception
            ReportError(resp, ex, name)
        End Try
        resp.FinishRpc()
        Send(resp.Buf.ToArray())
    End Sub

    Private Sub RunRpc(ByVal name As String, ByVal pars As List(Of RpcParam), ByVal resp As TdsResponse)
        Dim key As String = name.Trim().ToLowerInvariant()
        If key = "sp_executesql" OrElse key.EndsWith(".sp_executesql") Then
            Dim stmt As String = If(pars.Count > 0, Convert.ToString(pars(0).Value), "")
            Dim vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            ' The loop starts at index 2, so the second sp_executesql argument, the parameter
            ' declaration list, is skipped. Values are bound by name only, so the declared types
            ' and OUTPUT markers have no effect, unlike SQL Server.
            For i As Integer = 2 To pars.Count - 1
                vars(pars(i).Name) = pars(i).Value
            Next
            For Each s As String In SqlTranslator.SplitStatements(stmt)
                RunStatement(s, vars, resp)
            Next
        ElseIf key = "sp_reset_connection" Then
            ' sp_reset_connection does nothing here, while SQL Server resets the session state.
            Return
        Else
            Dim pc As ProcCall = SqlTranslator.ParseProcCall(name.Trim())
            If pc Is Nothing Then
                resp.Error(2812, "Could not find stored procedure '" & name & "'.")
                Return
            End If
            Dim args As New List(Of ProcArg)
            For Each p As RpcParam In pars
                Dim a As New ProcArg()
                If p.Name.Length > 0 Then a.Name = p.Name
                a.Value = p.Value
                args.Add(a)
            Next
            Try
                ExecuteProc(pc.NameParts, args, Nothing, resp)
            Catch ex As Exception
                ReportError(resp, ex, name)
            End Try
        End If
    End Sub

    ' Value of an RPC parameter: TYPE_INFO then the value.
    Private Shared Function ReadTypedValue(ByVal r As TdsReader) As Object
        Dim t As Integer = r.Byte1()
        Select Case t
            Case &H26 ' INTN
                r.Byte1()
                Select Case r.Byte1()
                    Case 0 : Return DBNull.Value
                    Case 1 : Return CByte(r.Byte1())
                    Case 2 : Return BitConverter.ToInt16(r.Bytes(2), 0)
                    Case 4 : Return r.Int4()
                    Case Else : Return r.Int8()
                End Select
            Case &H30 : Return CByte(r.Byte1())
            Case &H34 : Return BitConverter.ToInt16(r.Bytes(2), 0)
            Case &H38 : Return r.Int4()
            Case &H7F : Return r.Int8()
            Case &H32 : Return r.Byte1() <> 0
            Case &H3E : Return BitConverter.Int64BitsToDouble(r.Int8())
            Case &H3B : Return CDbl(BitConverter.ToSingle(r.Bytes(4), 0))
            Case &H68 ' BITN
                r.Byte1()
                If r.Byte1() = 0 Then Return DBNull.Value
                Return r.Byte1() <> 0
            Case &H6D ' FLTN
                r.Byte1()
                Select Case r.Byte1()
                    Case 0 : Return DBNull.Value
                    Case 4 : Return CDbl(BitConverter.ToSingle(r.Bytes(4), 0))
                    Case Else : Return BitConverter.Int64BitsToDouble(r.Int8())
                End Select
            Case &H6E, &H3C, &H7A ' MONEYN, MONEY, MONEY4
                Dim n As Integer = If(t = &H3C, 8, If(t = &H7A, 4, -1))
                If n < 0 Then
                    r.Byte1()
                    n = r.Byte1()
                End If
                If n = 0 Then Return DBNull.Value
                If n = 4 Then Return CDec(r.Int4()) / 10000D
                Dim hi As Long = r.Int4()
                Dim lo As Long = CLng(CUInt(r.Int4() And &HFFFFFFFFL))
                Return CDec((hi << 32) Or lo) / 10000D
            Case &H6A, &H6C, &H37, &H3F ' DECIMALN, NUMERICN
                r.Byte1()
                Dim prec As Integer = r.Byte1()
                Dim scale As Integer = r.Byte1()
                Dim n As Integer = r.Byte1()
                If n = 0 Then Return DBNull.Value
                Dim positive As Boolean = r.Byte1() = 1
                Dim parts(3) As Integer
                For i As Integer = 0 To (n - 1) \ 4 - 1
                    parts(i) = r.Int4()
                Next
                Return New SqlDecimal(CByte(Math.Max(prec, 1)), CByte(scale), positive, parts).Value
            Case &H6F, &H3D, &H3A ' DATETIMN, DATETIME, DATETIM4
                Dim n As Integer = If(t = &H3D, 8, If(t = &H3A, 4, -1))
                If n < 0 Then
                    r.Byte1()
                    n = r.Byte1()
                End If
                If n = 0 Then Return DBNull.Value
                If n = 4 Then
                    Dim days As Integer = r.UShort2()
                    Dim mins As Integer = r.UShort2()
                    Return New Date(1900, 1, 1).AddDays(days).AddMinutes(mins)
                End If
                Dim d As Integer = r.Int4()
                Dim ticks As Long = CLng(CUInt(r.Int4() And &HFFFFFFFFL))
                Return New Date(1900, 1, 1).AddDays(d).AddMilliseconds(Math.Round(ticks / 0.3))
            Case &H28 ' DATEN
                If r.Byte1() = 0 Then Return DBNull.Value
                Return New Date(1, 1, 1).AddDays(ReadUInt(r, 3))
            Case &H29, &H2A, &H2B ' TIMEN, DATETIME2N, DATETIMEOFFSETN
                Dim scale As Integer = r.Byte1()
                Dim n As Integer = r.Byte1()
                If n = 0 Then Return DBNull.Value
                Dim timeLen As Integer = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim units As Long = ReadUInt(r, timeLen)
                Dim time As TimeSpan = TimeSpan.FromTicks(units * CLng(Math.Pow(10, 7 - scale)))
                If t = &H29 Then Return time
                Dim d As Date = New Date(1, 1, 1).AddDays(ReadUInt(r, 3)).Add(time)
                ' The value is moved by the offset and returned as a plain Date, so the offset is
                ' lost. SQL Server keeps a datetimeoffset with its offset.
                If t = &H2B Then d = d.AddMinutes(BitConverter.ToInt16(r.Bytes(2), 0))
                Return d
            Case &H24 ' GUID
                r.Byte1()
                Dim n As Integer = r.Byte1()
                If n = 0 Then Return DBNull.Value
                Return New Guid(r.Bytes(16)).ToString()
            Case &HE7, &HEF, &HA7, &HAF ' NVARCHAR, NCHAR, VARCHAR, CHAR
                Dim maxLen As Integer = r.UShort2()
                r.Bytes(5)
                Dim bytes() As Byte
                If maxLen = &HFFFF Then
                    bytes = r.Plp()
                    If bytes Is Nothing Then Return DBNull.Value
                Else
                    Dim n As Integer = r.UShort2()
                    If n = &HFFFF Then Return DBNull.Value
                    bytes = r.Bytes(n)
                End If
                If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(bytes)
                ' The 5 bytes skipped earlier hold the collation. The stub decodes VARCHAR and
                ' CHAR bytes as Latin-1 whatever that collation is, while SQL Server uses the
                ' collation's code page.
                Return Encoding.Latin1.GetString(bytes)
            Case &HA5, &HAD ' VARBINARY, BINARY
                Dim maxLen As Integer = r.UShort2()
                If maxLen = &HFFFF Then
                    Dim bytes() As Byte = r.Plp()
                    If bytes Is Nothing Then Return DBNull.Value
                    Return bytes
                End If
                Dim n As Integer = r.UShort2()
                If n = &HFFFF Then Return DBNull.Value
                Return r.Bytes(n)
            Case &H63, &H23, &H22 ' NTEXT, TEXT, IMAGE
                r.Int4()
                If t <> &H22 Then r.Bytes(5)
                Dim n As Integer = r.Int4()
                If n = -1 Then Return DBNull.Value
                Dim bytes() As Byte = r.Bytes(n)
                If t = &H63 Then Return Encoding.Unicode.GetString(bytes)
                If t = &H23 Then Return Encoding.Latin1.GetString(bytes)
                Return bytes
            Case Else
                ' Types not listed here, such as xml, sql_variant or table-valued parameters, fail
                ' in this stub, although SQL Server accepts them.
                Throw New NotSupportedException("TDS parameter type 0x" & t.ToString("X2") & " is not supported by the stand-in.")
        End Select
    End Function

    Private Shared Function ReadUInt(ByVal r As TdsReader, ByVal n As Integer) As Long
        Dim v As Long = 0
        For i As Integer = 0 To n - 1
            v = v Or (CLng(r.Byte1()) << (8 * i))
        Next
        Return v
    End Function

    ' ---- statements ----

    Private Sub ReportError(ByVal resp As TdsResponse, ByVal ex As Exception, ByVal text As String)
        Dim number As Integer = 50000
        Dim mex As MySqlException = TryCast(ex, MySqlException)
        If mex IsNot Nothing AndAlso mex.Number > 0 Then number = mex.Number
        Console.WriteLine("[" & spid & "] error " & number & ": " & ex.Message & " | " & text.Trim())
        ' The number sent is MariaDB's own error number, or 50000 when there is none, not a SQL
        ' Server error number. Client code that tests for SQL Server numbers will not match these.
        resp.Error(number, ex.Message)
    End Sub

    Private Sub RunStatement(ByVal stmt As String, ByVal vars As Dictionary(Of String, Object), ByVal resp As TdsResponse)
        Try
            Dim w As String = SqlTranslator.FirstWord(stmt)
            ' Every SET statement is answered with a DONE and otherwise ignored. SQL Server
            ' applies it. For example, after SET NOCOUNT ON the stub still sends row counts in its
            ' DONE tokens.
            If w = "SET" Then
                resp.Done(0, 0, False)
                Return
            End If
            If w = "USE" Then
                Dim pc As ProcCall = SqlTranslator.ParseProcCall(stmt.Trim().Substring(3))
                Dim name As String = pc.NameParts(pc.NameParts.Count - 1).Trim()
                Using cmd As New MySqlCommand("USE `" & name.Replace("`", "``") & "`", db)
                    cmd.ExecuteNonQuery()
                End Using
                resp.EnvChange(1, name, currentDb)
                currentDb = name
                resp.Done(0, 0, False)
                Return
            End If
            If Not SqlTranslator.IsRawStatement(stmt) Then
                Dim pc As ProcCall = SqlTranslator.ParseProcCall(stmt)
                If pc IsNot Nothing Then
                    ExecuteProc(pc.NameParts, pc.Args, vars, resp)
                    Return
                End If
            End If
            Dim sql As String = SqlTranslator.TranslateRaw(stmt)
            Using cmd As New MySqlCommand(sql, db)
                If vars IsNot Nothing Then
                    For Each kv As KeyValuePair(Of String, Object) In vars
                        cmd.Parameters.AddWithValue(kv.Key, kv.Value)
                    Next
                End If
                Dim code As Integer = 0
                Select Case w
                    Case "INSERT", "REPLACE" : code = TdsResponse.CmdInsert
                    Case "UPDATE" : code = TdsResponse.CmdUpdate
                    Case "DELETE" : code = TdsResponse.CmdDelete
                End Select
                ExecuteCommand(cmd, resp, False, code)
            End Using
        Catch ex As Exception
            ReportError(resp, ex, stmt)
        End Try
    End Sub

    Private Sub ExecuteProc(ByVal nameParts As List(Of String), ByVal args As List(Of ProcArg), ByVal vars As Dictionary(Of String, Object), ByVal resp As TdsResponse)
        Dim name As String = nameParts(nameParts.Count - 1).Trim()
        Dim schema As String = currentDb
        If nameParts.Count >= 3 AndAlso nameParts(nameParts.Count - 3).Trim().Length > 0 Then schema = nameParts(nameParts.Count - 3).Trim()
        Dim info As ProcInfo = ProcedureCatalog.Find(db, schema, name)
        If info Is Nothing Then
            Dim shown As String = String.Join(".", nameParts).Trim()
            Console.WriteLine("[" & spid & "] missing procedure: " & shown)
            resp.Error(2812, "Could not find stored procedure '" & shown & "'.")
            Return
        End If
        Dim values(info.Params.Count - 1) As Object
        For i As Integer = 0 To values.Length - 1
            values(i) = DBNull.Value
        Next
        Dim pos As Integer = 0
        For Each a As ProcArg In args
            Dim v As Object = a.Value
            If a.VarName IsNot Nothing Then
                v = DBNull.Value
                If vars IsNot Nothing AndAlso vars.ContainsKey(a.VarName) Then v = vars(a.VarName)
            End If
            If a.Name Is Nothing Then
                ' Positional arguments beyond the procedure's parameter count are dropped, and
                ' named arguments that match no parameter are ignored. SQL Server raises an error
                ' in both cases.
                If pos < values.Length Then values(pos) = v
                pos += 1
            Else
                Dim idx As Integer = FindParam(info, a.Name)
                If idx >= 0 Then values(idx) = v
            End If
        Next
        Dim sb As New StringBuilder()
        sb.Append("CALL `").Append(info.Schema.Replace("`", "``")).Append("`.`").Append(info.Name.Replace("`", "``")).Append("`(")
        Using cmd As New MySqlCommand()
            cmd.Connection = db
            For i As Integer = 0 To values.Length - 1
                If i > 0 Then sb.Append(", ")
                If String.Equals(info.Params(i).Mode, "IN", StringComparison.OrdinalIgnoreCase) Then
                    sb.Append("@a").Append(i)
                    cmd.Parameters.AddWithValue("@a" & i, ConvertValue(values(i), info.Params(i).DataType, info.Params(i).MaxLength))
                Else
                    ' Parameters whose mode is not IN are bound to a MariaDB user variable, and
                    ' any value the caller passed for them is discarded. SQL Server passes the
                    ' input value of an OUTPUT parameter into the procedure.
                    sb.Append("@__out").Append(i)
                End If
            Next
            sb.Append(")")
            cmd.CommandText = sb.ToString()
            ExecuteCommand(cmd, resp, True, TdsResponse.CmdUpdate)
        End Using
    End Sub

    Private Shared Function FindParam(ByVal info As ProcInfo, ByVal argName As String) As Integer
        Dim n As String = argName.TrimStart("@"c).Trim()
        For i As Integer = 0 To info.Params.Count - 1
            Dim pn As String = info.Params(i).Name
            If String.Equals(pn, n, StringComparison.OrdinalIgnoreCase) OrElse
               String.Equals(pn, "p_" & n, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ' What SQL Server would convert implicitly: dd/MM/yyyy strings to DATETIME, 'True'/'False' to bits;
    ' a string longer than a CHAR/VARCHAR parameter is cut to the declared length.
    Private Shared Function ConvertValue(ByVal v As Object, ByVal dataType As String, ByVal maxLength As Long) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Select Case dataType
            Case "datetime", "date", "timestamp"
                If TypeOf v Is String Then
                    Dim s As String = CStr(v).Trim()
                    If s.Length = 0 Then Return New Date(1900, 1, 1)
                    Dim d As Date
                    If Date.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
                    Return s
                End If
                Return v
            Case "tinyint", "smallint", "mediumint", "int", "bigint", "bit", "decimal", "float", "double", "year"
                If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
                If TypeOf v Is String Then
                    Dim s As String = CStr(v).Trim()
                    If s.Equals("True", StringComparison.OrdinalIgnoreCase) Then Return 1
                    If s.Equals("False", StringComparison.OrdinalIgnoreCase) Then Return 0
                    If s.Length = 0 Then Return 0
                    If (dataType = "decimal" OrElse dataType = "float" OrElse dataType = "double") AndAlso s.Contains(",") AndAlso Not s.Contains(".") Then s = s.Replace(",", ".")
                    Return s
                End If
                Return v
            Case Else
                If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
                If (dataType = "varchar" OrElse dataType = "char") AndAlso TypeOf v Is String AndAlso maxLength > 0 AndAlso CStr(v).Length > maxLength Then
                    Return CStr(v).Substring(0, CInt(maxLength))
                End If
                Return v
        End Select
    End Function

    ' Runs a MariaDB command and writes every result set it returns, then the rows-affected count.
    Private Sub ExecuteCommand(ByVal cmd As MySqlCommand, ByVal resp As TdsResponse, ByVal isProc As Boolean, ByVal code As Integer)
        cmd.CommandTimeout = 0
        Dim resultSets As Integer = 0
        Dim affected As Integer
        Using r As MySqlDataReader = cmd.ExecuteReader()
            Do
                If r.FieldCount > 0 Then
                    Dim cols As List(Of TdsColumn) = Describe(r)
                    resp.ColMetadata(cols)
                    Dim n As Long = 0
                    Dim vals(r.FieldCount - 1) As Object
                    While r.Read()
                        For i As Integer = 0 To vals.Length - 1
                            Try
                                vals(i) = r.GetValue(i)
                            Catch ex As Exception
                                vals(i) = DBNull.Value
                            End Try
                        Next
                        resp.Row(cols, vals)
                        n += 1
                    End While
                    resp.Done(TdsResponse.CmdSelect, n, True)
                    resultSets += 1
                End If
            Loop While r.NextResult()
            affected = r.RecordsAffected
        End Using
        If affected > 0 OrElse (Not isProc AndAlso resultSets = 0 AndAlso affected >= 0) Then
            resp.Done(code, affected, True)
        ElseIf resultSets = 0 Then
            resp.Done(0, 0, False)
        End If
    End Sub

    Private Shared Function Describe(ByVal r As MySqlDataReader) As List(Of TdsColumn)
        Dim cols As New List(Of TdsColumn)
        Dim schema = r.GetColumnSchema()
        For i As Integer = 0 To r.FieldCount - 1
            Dim c = schema(i)
            Dim col As New TdsColumn()
            col.Name = r.GetName(i)
            Dim t As Type = r.GetFieldType(i)
            Dim size As Integer = If(c.ColumnSize.HasValue, c.ColumnSize.Value, 0)
            Dim mc As MySqlDbColumn = TryCast(c, MySqlDbColumn)
            If mc IsNot Nothing AndAlso mc.ProviderType = MySqlDbType.Bit Then
                col.Kind = If(size <= 1, TdsKind.Bit, TdsKind.BigInt)
            ElseIf t Is GetType(Boolean) Then
                col.Kind = TdsKind.Bit
            ElseIf t Is GetType(Byte) Then
                col.Kind = TdsKind.TinyInt
            ElseIf t Is GetType(SByte) OrElse t Is GetType(Short) Then
                col.Kind = TdsKind.SmallInt
            ElseIf t Is GetType(UShort) OrElse t Is GetType(Integer) Then
                col.Kind = TdsKind.Int
            ElseIf t Is GetType(UInteger) OrElse t Is GetType(Long) Then
                col.Kind = TdsKind.BigInt
            ElseIf t Is GetType(ULong) Then
                col.Kind = TdsKind.Decimal
                col.Scale = 0
            ElseIf t Is GetType(Decimal) Then
                col.Kind = TdsKind.Decimal
                col.Scale = Math.Max(0, Math.Min(30, If(c.NumericScale.HasValue, c.NumericScale.Value, 0)))
            ElseIf t Is GetType(Single) Then
                col.Kind = TdsKind.Real
            ElseIf t Is GetType(Double) Then
                col.Kind = TdsKind.Float
            ElseIf t Is GetType(Date) OrElse t Is GetType(DateTimeOffset) OrElse t Is GetType(DateOnly) Then
                col.Kind = TdsKind.DateTime
            ElseIf t Is GetType(Byte()) Then
                col.Kind = If(size > 0 AndAlso size <= 8000, TdsKind.VarBinary, TdsKind.VarBinaryMax)
            ElseIf t Is GetType(String) Then
                col.Kind = If(size > 0 AndAlso size <= 4000, TdsKind.NVarChar, TdsKind.NVarCharMax)
            Else
                col.Kind = TdsKind.NVarCharMax
            End If
            cols.Add(col)
        Next
        Return cols
    End Function

End Class
