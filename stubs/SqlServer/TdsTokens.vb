' Stand-in for Microsoft SQL Server: the TDS tokens a response is made of (COLMETADATA, ROW, DONE,
' ERROR, ENVCHANGE, LOGINACK, RETURNSTATUS), with the MariaDB value types mapped to TDS types.
Imports System.Data.SqlTypes
Imports System.Globalization
Imports System.Text

Public Enum TdsKind
    Bit
    TinyInt
    SmallInt
    Int
    BigInt
    [Decimal]
    Float
    Real
    DateTime
    NVarChar
    NVarCharMax
    VarBinary
    VarBinaryMax
End Enum

Public Class TdsColumn
    Public Name As String
    Public Kind As TdsKind
    Public Scale As Integer
End Class

Public Class TdsResponse

    Public Const TokDone As Integer = &HFD
    Public Const TokDoneProc As Integer = &HFE
    Public Const TokDoneInProc As Integer = &HFF

    Public Const DoneMore As Integer = &H1
    Public Const DoneError As Integer = &H2
    Public Const DoneCount As Integer = &H10
    Public Const DoneAttn As Integer = &H20

    Public Const CmdSelect As Integer = &HC1
    Public Const CmdInsert As Integer = &HC3
    Public Const CmdDelete As Integer = &HC4
    Public Const CmdUpdate As Integer = &HC5

    ' SQL_Latin1_General_CP1_CI_AS
    Public Shared ReadOnly Collation() As Byte = {&H9, &H4, &HD0, &H0, &H34}

    Public ReadOnly Buf As New TdsBuffer()

    ' DONE tokens end result sets; the MORE bit is only known when something follows, so the
    ' last one waits here.
    Private pending As Boolean
    Private pendingToken, pendingStatus, pendingCmd As Integer
    Private pendingCount As Long
    Public HadError As Boolean

    ' DONEINPROC inside an RPC, DONE in a SQL batch.
    Public InProc As Boolean

    Private Sub FlushPending(ByVal more As Boolean)
        If Not pending Then Return
        pending = False
        WriteDone(pendingToken, pendingStatus Or If(more, DoneMore, 0), pendingCmd, pendingCount)
    End Sub

    Private Sub WriteDone(ByVal token As Integer, ByVal status As Integer, ByVal cmd As Integer, ByVal count As Long)
        Buf.Byte1(token)
        Buf.UShort2(status)
        Buf.UShort2(cmd)
        Buf.Int8(count)
    End Sub

    Public Sub Done(ByVal cmd As Integer, ByVal count As Long, ByVal withCount As Boolean)
        FlushPending(True)
        pending = True
        pendingToken = If(InProc, TokDoneInProc, TokDone)
        pendingStatus = If(withCount, DoneCount, 0)
        pendingCmd = cmd
        pendingCount = If(withCount, count, 0)
    End Sub

    Public Sub [Error](ByVal number As Integer, ByVal message As String, Optional ByVal cls As Integer = 16, Optional ByVal procName As String = "")
        FlushPending(True)
        Dim b As New TdsBuffer()
        b.Int4(number)
        b.Byte1(1)
        b.Byte1(cls)
        b.UsVarChar(message)
        ' In this stub the server name in every ERROR token is this fixed word, whereas SQL Server
        ' sends the name of the instance that raised the error.
        b.BVarChar("SQLSTANDIN")
        b.BVarChar(procName)
        ' The line number is always 1 here, whereas SQL Server reports the line of the batch or
        ' procedure where the error was raised.
        b.Int4(1)
        Buf.Byte1(&HAA)
        Buf.UShort2(b.Length)
        Buf.Bytes(b.ToArray())
        HadError = True
        pending = True
        pendingToken = If(InProc, TokDoneInProc, TokDone)
        pendingStatus = DoneError
        pendingCmd = 0
        pendingCount = 0
    End Sub

    ' Ends a SQL batch: the last DONE goes out without MORE.
    Public Sub FinishBatch()
        If pending Then
            pendingToken = TokDone
            FlushPending(False)
        Else
            WriteDone(TokDone, If(HadError, DoneError, 0), 0, 0)
        End If
    End Sub

    ' Ends an RPC: DONEINPROC(MORE) ..., RETURNSTATUS, DONEPROC.
    Public Sub FinishRpc()
        Dim status As Integer = If(HadError, DoneError, 0)
        FlushPending(True)
        If Not HadError Then
            Buf.Byte1(&H79)
            Buf.Int4(0)
        End If
        WriteDone(TokDoneProc, status, &HE0, 0)
    End Sub

    Public Sub EnvChange(ByVal type As Integer, ByVal newValue As String, ByVal oldValue As String)
        FlushPending(True)
        Dim b As New TdsBuffer()
        b.Byte1(type)
        b.BVarChar(newValue)
        b.BVarChar(oldValue)
        Buf.Byte1(&HE3)
        Buf.UShort2(b.Length)
        Buf.Bytes(b.ToArray())
    End Sub

    Public Sub EnvChangeCollation()
        Dim b As New TdsBuffer()
        b.Byte1(7)
        b.Byte1(Collation.Length)
        b.Bytes(Collation)
        b.Byte1(0)
        Buf.Byte1(&HE3)
        Buf.UShort2(b.Length)
        Buf.Bytes(b.ToArray())
    End Sub

    Public Sub LoginAck()
        Dim b As New TdsBuffer()
        b.Byte1(1)
        b.Bytes(New Byte() {&H74, &H0, &H0, &H4})
        b.BVarChar("Microsoft SQL Server")
        ' The server version in LOGINACK is a fixed value in this stub, whereas SQL Server reports
        ' the version it actually runs.
        b.Bytes(New Byte() {11, 0, &HB, &HB8})
        Buf.Byte1(&HAD)
        Buf.UShort2(b.Length)
        Buf.Bytes(b.ToArray())
    End Sub

    Public Sub ColMetadata(ByVal cols As List(Of TdsColumn))
        FlushPending(True)
        Buf.Byte1(&H81)
        Buf.UShort2(cols.Count)
        For Each c As TdsColumn In cols
            Buf.Int4(0)
            Buf.UShort2(&H1)
            Select Case c.Kind
                Case TdsKind.Bit
                    Buf.Byte1(&H68) : Buf.Byte1(1)
                Case TdsKind.TinyInt
                    Buf.Byte1(&H26) : Buf.Byte1(1)
                Case TdsKind.SmallInt
                    Buf.Byte1(&H26) : Buf.Byte1(2)
                Case TdsKind.Int
                    Buf.Byte1(&H26) : Buf.Byte1(4)
                Case TdsKind.BigInt
                    Buf.Byte1(&H26) : Buf.Byte1(8)
                Case TdsKind.Decimal
                    Buf.Byte1(&H6A) : Buf.Byte1(17) : Buf.Byte1(38) : Buf.Byte1(c.Scale)
                Case TdsKind.Float
                    Buf.Byte1(&H6D) : Buf.Byte1(8)
                Case TdsKind.Real
                    Buf.Byte1(&H6D) : Buf.Byte1(4)
                Case TdsKind.DateTime
                    Buf.Byte1(&H6F) : Buf.Byte1(8)
                Case TdsKind.NVarChar
                    Buf.Byte1(&HE7) : Buf.UShort2(8000) : Buf.Bytes(Collation)
                Case TdsKind.NVarCharMax
                    Buf.Byte1(&HE7) : Buf.UShort2(&HFFFF) : Buf.Bytes(Collation)
                Case TdsKind.VarBinary
                    Buf.Byte1(&HA5) : Buf.UShort2(8000)
                Case TdsKind.VarBinaryMax
                    Buf.Byte1(&HA5) : Buf.UShort2(&HFFFF)
            End Select
            Dim name As String = If(c.Name, "")
            If name.Length > 128 Then name = name.Substring(0, 128)
            Buf.BVarChar(name)
        Next
    End Sub

    Public Sub Row(ByVal cols As List(Of TdsColumn), ByVal values() As Object)
        Buf.Byte1(&HD1)
        For i As Integer = 0 To cols.Count - 1
            WriteValue(cols(i), values(i))
        Next
    End Sub

    Private Shared ReadOnly Base1900 As New Date(1900, 1, 1)

    Private Sub WriteValue(ByVal c As TdsColumn, ByVal v As Object)
        Dim isNull As Boolean = v Is Nothing OrElse TypeOf v Is DBNull
        If Not isNull AndAlso c.Kind = TdsKind.DateTime Then
            Dim d As Date = ToDate(v)
            ' A date before 1753 goes out as NULL here. SQL Server's datetime type cannot hold
            ' such a date, so SQL Server raises an out-of-range conversion error instead of
            ' returning NULL.
            If d.Year < 1753 Then isNull = True Else v = d
        End If
        If isNull Then
            Select Case c.Kind
                Case TdsKind.NVarChar, TdsKind.VarBinary
                    Buf.UShort2(&HFFFF)
                Case TdsKind.NVarCharMax, TdsKind.VarBinaryMax
                    Buf.Int8(-1)
                Case Else
                    Buf.Byte1(0)
            End Select
            Return
        End If
        Dim inv As CultureInfo = CultureInfo.InvariantCulture
        Select Case c.Kind
            Case TdsKind.Bit
                Buf.Byte1(1)
                Dim b As Boolean
                If TypeOf v Is Boolean Then b = CBool(v) Else b = Convert.ToDecimal(v, inv) <> 0
                Buf.Byte1(If(b, 1, 0))
            Case TdsKind.TinyInt
                Buf.Byte1(1) : Buf.Byte1(CInt(Convert.ToInt64(v, inv) And &HFF))
            Case TdsKind.SmallInt
                Buf.Byte1(2) : Buf.UShort2(CInt(Convert.ToInt64(v, inv) And &HFFFF))
            Case TdsKind.Int
                Buf.Byte1(4) : Buf.Int4(Convert.ToInt32(v, inv))
            Case TdsKind.BigInt
                Buf.Byte1(8) : Buf.Int8(Convert.ToInt64(v, inv))
            Case TdsKind.Decimal
                Dim sd As SqlDecimal = SqlDecimal.ConvertToPrecScale(New SqlDecimal(Convert.ToDecimal(v, inv)), 38, c.Scale)
                Dim data() As Integer = sd.Data
                Buf.Byte1(17)
                Buf.Byte1(If(sd.IsPositive, 1, 0))
                For Each part As Integer In data
                    Buf.Int4(part)
                Next
            Case TdsKind.Float
                Buf.Byte1(8) : Buf.Int8(BitConverter.DoubleToInt64Bits(Convert.ToDouble(v, inv)))
            Case TdsKind.Real
                Buf.Byte1(4) : Buf.Bytes(BitConverter.GetBytes(Convert.ToSingle(v, inv)))
            Case TdsKind.DateTime
                Dim d As Date = CDate(v)
                Dim days As Integer = CInt((d.Date - Base1900).TotalDays)
                Dim ticks As Long = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 300L * 86400L Then
                    days += 1
                    ticks = 0
                End If
                Buf.Byte1(8) : Buf.Int4(days) : Buf.Int4(CInt(ticks))
            Case TdsKind.NVarChar
                Dim s As String = ToText(v)
                If s.Length > 4000 Then s = s.Substring(0, 4000)
                Dim bytes() As Byte = Encoding.Unicode.GetBytes(s)
                Buf.UShort2(bytes.Length) : Buf.Bytes(bytes)
            Case TdsKind.NVarCharMax
                WritePlp(Encoding.Unicode.GetBytes(ToText(v)))
            Case TdsKind.VarBinary
                Dim bytes() As Byte = CType(v, Byte())
                Buf.UShort2(bytes.Length) : Buf.Bytes(bytes)
            Case TdsKind.VarBinaryMax
                WritePlp(CType(v, Byte()))
        End Select
    End Sub

    Private Sub WritePlp(ByVal bytes() As Byte)
        Buf.Int8(bytes.Length)
        If bytes.Length > 0 Then
            Buf.Int4(bytes.Length)
            Buf.Bytes(bytes)
        End If
        Buf.Int4(0)
    End Sub

    Private Shared Function ToDate(ByVal v As Object) As Date
        If TypeOf v Is Date Then Return CDate(v)
        If TypeOf v Is DateTimeOffset Then Return CType(v, DateTimeOffset).DateTime
        If TypeOf v Is DateOnly Then Return CType(v, DateOnly).ToDateTime(TimeOnly.MinValue)
        Return Convert.ToDateTime(v, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToText(ByVal v As Object) As String
        If TypeOf v Is String Then Return CStr(v)
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
        Return v.ToString()
    End Function

End Class
