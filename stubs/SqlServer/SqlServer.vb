' SqlServer: a stand-in for SQL Server, for machines where none can be had. It listens on
' 127.0.0.1, speaks the part of the TDS protocol that System.Data.SqlClient uses (pre-login
' without encryption, login, SQL batch, RPC for parameterised commands and procedures, result
' sets, row counts and errors) and hands every statement on to MariaDB through MySql.Data, after
' TSql.ToMariaDb has changed what MariaDB reads otherwise.
' Start: mono SqlServer.exe [port] [MariaDB connection string]; without arguments the Port
' setting and the MariaDb connection string of SqlServer.exe.config are used.
Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports MySql.Data.MySqlClient

Public Module Program
    Public Sub Main(args As String())
        Dim port As Integer = CInt(If(args.Length > 0, args(0), If(ConfigurationManager.AppSettings("Port"), "1433")))
        Dim maria As String = If(args.Length > 1, args(1), ConfigurationManager.ConnectionStrings("MariaDb").ConnectionString)
        ' Binds only to the loopback address, so unlike SQL Server it cannot be reached from any
        ' other machine.
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SqlServer stand-in listening on 127.0.0.1:" & port & ", statements go to MariaDB")
        Do
            Dim s As New Session(listener.AcceptTcpClient(), maria)
            Dim t As New Thread(AddressOf s.Run)
            t.IsBackground = True
            t.Start()
        Loop
    End Sub
End Module

''' <summary>
''' One client connection, with its own MariaDB connection. Requests are answered one at a time.
''' </summary>
Public Class Session
    Private Const PacketSize As Integer = 4096
    ' SQL_Latin1_General_CP1_CI_AS
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private ReadOnly _client As TcpClient
    Private ReadOnly _net As NetworkStream
    Private ReadOnly _maria As String
    Private ReadOnly _out As New MemoryStream
    Private ReadOnly _w As BinaryWriter
    Private _db As MySqlConnection

    Public Sub New(client As TcpClient, maria As String)
        _client = client
        _net = client.GetStream
        _maria = maria
        _w = New BinaryWriter(_out)
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim msg As Byte() = ReadMessage(type)
                If msg Is Nothing Then Exit Do
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : Login(msg)
                    Case 1 : Batch(msg)
                    Case 3 : Rpc(msg)
                    Case 6 : Done(&HFD, &H20, 0, 0)
                    Case Else : Fail(New NotSupportedException("TDS message type " & type & " is not supported"), &HFD)
                End Select
                Send()
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Finally
            If _db IsNot Nothing Then _db.Dispose()
            _client.Close()
        End Try
    End Sub

#Region "Packets"
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim body As New MemoryStream
        Dim head(7) As Byte
        Do
            If Not ReadFull(head, 8) Then Return Nothing
            type = head(0)
            Dim len As Integer = head(2) * 256 + head(3) - 8
            Dim part(len - 1) As Byte
            If Not ReadFull(part, len) Then Return Nothing
            body.Write(part, 0, len)
        Loop Until (head(1) And 1) = 1
        Return body.ToArray
    End Function

    Private Function ReadFull(buf As Byte(), count As Integer) As Boolean
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = _net.Read(buf, got, count - got)
            If n = 0 Then Return False
            got += n
        End While
        Return True
    End Function

    ''' <summary>Sends what the request wrote as a tabular result, split into packets.</summary>
    Private Sub Send()
        _w.Flush()
        Dim data As Byte() = _out.ToArray
        _out.SetLength(0)
        Dim pos As Integer = 0
        Dim id As Integer = 1
        Do
            Dim n As Integer = Math.Min(PacketSize - 8, data.Length - pos)
            Dim last As Boolean = pos + n >= data.Length
            Dim head As Byte() = {4, If(last, 1, 0), (n + 8) >> 8, (n + 8) And 255, 0, 0, id And 255, 0}
            _net.Write(head, 0, 8)
            _net.Write(data, pos, n)
            pos += n
            id += 1
        Loop Until pos >= data.Length
    End Sub
#End Region

#Region "Requests"
    Private Sub PreLogin()
        ' VERSION, ENCRYPTION = NOT_SUP, INSTOPT, MARS = off; each offset counts from the start.
        _w.Write(New Byte() {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                             15, 0, 7, &HD0, 0, 0, 2, 0, 0})
    End Sub

    ''' <summary>
    ''' The login's user name and password are never read or checked: any login succeeds as long as
    ''' the MariaDB connection string opens, unlike SQL Server, which authenticates the user.
    ''' </summary>
    Private Sub Login(msg As Byte())
        ' LOGIN7: the database name's offset and length (in characters) stand at bytes 68 and 70.
        Dim dbName As String = Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, 68), BitConverter.ToUInt16(msg, 70) * 2)
        Try
            _db = New MySqlConnection(_maria)
            _db.Open()
            If dbName <> "" Then _db.ChangeDatabase(dbName)
        Catch ex As Exception
            Fail(ex, &HFD, 18456, 14)
            Return
        End Try
        EnvChange(1, _db.Database, "master")
        _w.Write(New Byte() {&HE3, 8, 0, 7, 5})
        _w.Write(Collation)
        _w.Write(CByte(0))
        Dim prog As String = "Microsoft SQL Server"
        _w.Write(CByte(&HAD))
        _w.Write(CUShort(1 + 4 + 1 + prog.Length * 2 + 4))
        _w.Write(New Byte() {1, &H74, 0, 0, 4})
        BVarChar(prog)
        ' The server version sent back is a fixed value, whatever the MariaDB server behind it
        ' runs.
        _w.Write(New Byte() {15, 0, 7, &HD0})
        EnvChange(4, PacketSize.ToString, PacketSize.ToString)
        Done(&HFD, 0, 0, 0)
    End Sub

    Private Sub Batch(msg As Byte())
        Dim skip As Integer = BitConverter.ToInt32(msg, 0)
        Execute(Encoding.Unicode.GetString(msg, skip, msg.Length - skip), Nothing, False, False)
    End Sub

    ''' <summary>
    ''' sp_executesql (statement, declarations, values) as SqlClient sends a parameterised
    ''' command, or a named procedure with its parameters.
    ''' </summary>
    Private Sub Rpc(msg As Byte())
        Dim r As New BinaryReader(New MemoryStream(msg))
        r.BaseStream.Position = BitConverter.ToInt32(msg, 0)
        Dim proc As String
        Dim nameLen As Integer = r.ReadUInt16
        If nameLen = &HFFFF Then
            ' Of the procedures sent by number, only sp_executesql is recognised. Any other gets
            ' an empty name, so Execute runs nothing and answers with success, where SQL Server
            ' would run that procedure.
            proc = If(r.ReadUInt16 = 10, "sp_executesql", "")
        Else
            proc = Encoding.Unicode.GetString(r.ReadBytes(nameLen * 2))
        End If
        r.ReadUInt16()
        Dim pars As New List(Of MySqlParameter)
        Try
            While r.BaseStream.Position < msg.Length
                Dim name As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte * 2))
                ' The parameter's status flags are skipped. No RETURNVALUE token is ever written,
                ' so output parameters never come back, unlike SQL Server, which returns them.
                r.ReadByte()
                pars.Add(New MySqlParameter(name, If(ReadValue(r), DBNull.Value)))
            End While
        Catch ex As Exception
            Fail(ex, &HFE)
            Return
        End Try
        If proc.ToLowerInvariant.EndsWith("sp_executesql") Then
            Execute(CStr(pars(0).Value), pars.Skip(2).ToList, True, False)
        Else
            Execute(proc, pars, True, True)
        End If
    End Sub

    Private Sub Execute(sql As String, pars As List(Of MySqlParameter), inProc As Boolean, isProc As Boolean)
        Dim token As Byte = If(inProc, &HFF, &HFD)
        Try
            Dim affected As Integer = -1
            If Not isProc Then sql = TSql.ToMariaDb(sql)
            If sql.Trim <> "" Then
                Dim cmd As New MySqlCommand(sql, _db)
                If isProc Then cmd.CommandType = CommandType.StoredProcedure
                If pars IsNot Nothing Then cmd.Parameters.AddRange(pars.ToArray)
                Using rd As MySqlDataReader = cmd.ExecuteReader
                    Do
                        ' DONE_MORE and DONE_COUNT, for a SELECT
                        If rd.FieldCount > 0 Then Done(token, &H11, &HC1, ResultSet(rd))
                    Loop While rd.NextResult
                    affected = rd.RecordsAffected
                End Using
            End If
            Done(token, If(affected >= 0, &H10, 0) Or If(inProc, 1, 0), 0, affected)
            If inProc Then
                _w.Write(CByte(&H79))
                ' The RETURNSTATUS is always 0, whatever the procedure did. SQL Server sends the
                ' procedure's own return value here.
                _w.Write(0)
                Done(&HFE, 0, 0, 0)
            End If
        Catch ex As Exception
            Fail(ex, If(inProc, &HFE, &HFD))
        End Try
    End Sub
#End Region

#Region "Parameters"
    Private Function ReadValue(r As BinaryReader) As Object
        Dim type As Byte = r.ReadByte
        Select Case type
            Case &H26 ' INTN
                r.ReadByte()
                Select Case r.ReadByte
                    Case 0 : Return Nothing
                    Case 1 : Return CInt(r.ReadByte)
                    Case 2 : Return CInt(r.ReadInt16)
                    Case 4 : Return r.ReadInt32
                    Case Else : Return r.ReadInt64
                End Select
            Case &H68 ' BITN
                r.ReadByte()
                If r.ReadByte = 0 Then Return Nothing
                Return r.ReadByte <> 0
            Case &H6D ' FLTN
                r.ReadByte()
                Select Case r.ReadByte
                    Case 0 : Return Nothing
                    Case 4 : Return CDbl(r.ReadSingle)
                    Case Else : Return r.ReadDouble
                End Select
            Case &H6E ' MONEYN
                r.ReadByte()
                Select Case r.ReadByte
                    Case 0 : Return Nothing
                    Case 4 : Return r.ReadInt32 / 10000D
                    Case Else
                        Dim hi As Long = r.ReadInt32
                        Return ((hi << 32) Or r.ReadUInt32) / 10000D
                End Select
            Case &H6F ' DATETIMN
                r.ReadByte()
                Select Case r.ReadByte
                    Case 0 : Return Nothing
                    Case 4 : Return New DateTime(1900, 1, 1).AddDays(r.ReadUInt16).AddMinutes(r.ReadUInt16)
                    Case Else : Return New DateTime(1900, 1, 1).AddDays(r.ReadInt32).AddMilliseconds(r.ReadUInt32 * 10 / 3)
                End Select
            Case &H24 ' GUID
                r.ReadByte()
                If r.ReadByte = 0 Then Return Nothing
                Return New Guid(r.ReadBytes(16)).ToString
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                r.ReadByte()
                r.ReadByte()
                Dim scale As Byte = r.ReadByte
                Dim len As Integer = r.ReadByte
                If len = 0 Then Return Nothing
                Dim positive As Boolean = r.ReadByte = 1
                Dim m(15) As Byte
                r.Read(m, 0, len - 1)
                Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), Not positive, scale)
            Case &H28 ' DATE
                If r.ReadByte = 0 Then Return Nothing
                Return New DateTime(ReadUInt24(r) * TimeSpan.TicksPerDay)
            Case &H2A ' DATETIME2
                Dim scale As Integer = r.ReadByte
                Dim len As Integer = r.ReadByte
                If len = 0 Then Return Nothing
                Dim t(7) As Byte
                r.Read(t, 0, len - 3)
                Return New DateTime(ReadUInt24(r) * TimeSpan.TicksPerDay + BitConverter.ToInt64(t, 0) * CLng(10 ^ (7 - scale)))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' NVARCHAR, NCHAR, VARCHAR, CHAR, VARBINARY, BINARY
                Dim max As Integer = r.ReadUInt16
                If type <> &HA5 AndAlso type <> &HAD Then r.ReadBytes(5)
                If max = &HFFFF Then Return Decode(type, ReadPlp(r))
                Dim len As Integer = r.ReadUInt16
                Return Decode(type, If(len = &HFFFF, Nothing, r.ReadBytes(len)))
            Case &H63, &H23, &H22 ' NTEXT, TEXT, IMAGE
                r.ReadInt32()
                If type <> &H22 Then r.ReadBytes(5)
                Dim len As Integer = r.ReadInt32
                Return Decode(type, If(len = -1, Nothing, r.ReadBytes(len)))
        End Select
        Throw New NotSupportedException("TDS parameter type " & type & " is not supported")
    End Function

    Private Shared Function ReadUInt24(r As BinaryReader) As Long
        Dim b As Byte() = r.ReadBytes(3)
        Return b(0) + 256L * b(1) + 65536L * b(2)
    End Function

    Private Shared Function ReadPlp(r As BinaryReader) As Byte()
        If r.ReadUInt64 = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n As Integer = r.ReadInt32
            If n = 0 Then Return ms.ToArray
            ms.Write(r.ReadBytes(n), 0, n)
        Loop
    End Function

    Private Shared Function Decode(type As Byte, b As Byte()) As Object
        If b Is Nothing Then Return Nothing
        Select Case type
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(b)
            Case &HA7, &HAF, &H23 : Return Encoding.GetEncoding(1252).GetString(b)
        End Select
        Return b
    End Function
#End Region

#Region "Tokens"
    ''' <summary>COLMETADATA and one ROW a record. Returns the number of rows.</summary>
    Private Function ResultSet(rd As MySqlDataReader) As Long
        Dim n As Integer = rd.FieldCount
        Dim kinds(n - 1) As Byte
        Dim scales(n - 1) As Integer
        Dim schema As DataTable = Nothing
        _w.Write(CByte(&H81))
        _w.Write(CUShort(n))
        For i As Integer = 0 To n - 1
            _w.Write(0)
            ' Every column is described as nullable with user type 0. Decimals always get
            ' precision 38, and other non-binary types are sent as nvarchar(max), whatever the
            ' MariaDB column declares.
            _w.Write(CUShort(1))
            Dim t As Type = rd.GetFieldType(i)
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Boolean
                    kinds(i) = &H68
                    _w.Write(New Byte() {&H68, 1})
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32
                    kinds(i) = &H26
                    _w.Write(New Byte() {&H26, 4})
                Case TypeCode.UInt32, TypeCode.Int64, TypeCode.UInt64
                    kinds(i) = &H7F
                    _w.Write(New Byte() {&H26, 8})
                Case TypeCode.Single, TypeCode.Double
                    kinds(i) = &H6D
                    _w.Write(New Byte() {&H6D, 8})
                Case TypeCode.Decimal
                    If schema Is Nothing Then schema = rd.GetSchemaTable
                    Dim sc As Object = schema.Rows(i)("NumericScale")
                    scales(i) = If(IsDBNull(sc), 4, Math.Min(CInt(sc), 28))
                    kinds(i) = &H6A
                    _w.Write(New Byte() {&H6A, 17, 38, scales(i)})
                Case TypeCode.DateTime
                    kinds(i) = &H2A
                    _w.Write(New Byte() {&H2A, 7})
                Case Else
                    If t Is GetType(Byte()) Then
                        kinds(i) = &HA5
                        _w.Write(New Byte() {&HA5, &HFF, &HFF})
                    Else
                        kinds(i) = &HE7
                        _w.Write(New Byte() {&HE7, &HFF, &HFF})
                        _w.Write(Collation)
                    End If
            End Select
            BVarChar(Left(rd.GetName(i), 128))
        Next
        Dim rows As Long = 0
        While rd.Read
            _w.Write(CByte(&HD1))
            For i As Integer = 0 To n - 1
                WriteValue(kinds(i), scales(i), If(rd.IsDBNull(i), Nothing, rd.GetValue(i)))
            Next
            rows += 1
        End While
        Return rows
    End Function

    Private Sub WriteValue(kind As Byte, scale As Integer, v As Object)
        If kind = &HE7 OrElse kind = &HA5 Then
            ' PLP: total length, one chunk, terminator
            If v Is Nothing Then
                _w.Write(ULong.MaxValue)
                Return
            End If
            Dim b As Byte() = If(kind = &HA5, DirectCast(v, Byte()), Encoding.Unicode.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture)))
            _w.Write(CULng(b.Length))
            If b.Length > 0 Then
                _w.Write(b.Length)
                _w.Write(b)
            End If
            _w.Write(0)
            Return
        End If
        If v Is Nothing Then
            _w.Write(CByte(0))
            Return
        End If
        Select Case kind
            Case &H68
                _w.Write(New Byte() {1, If(CBool(v), 1, 0)})
            Case &H26
                _w.Write(CByte(4))
                _w.Write(CInt(v))
            Case &H7F
                _w.Write(CByte(8))
                _w.Write(CLng(v))
            Case &H6D
                _w.Write(CByte(8))
                _w.Write(CDbl(v))
            Case &H6A
                Dim d As Decimal = CDec(v)
                _w.Write(New Byte() {17, If(d < 0, 0, 1)})
                d = Math.Abs(Decimal.Round(d, scale))
                For k As Integer = 1 To scale
                    d *= 10D
                Next
                Dim bits As Integer() = Decimal.GetBits(Decimal.Truncate(d))
                _w.Write(bits(0))
                _w.Write(bits(1))
                _w.Write(bits(2))
                _w.Write(0)
            Case &H2A
                Dim t As DateTime = CDate(v)
                _w.Write(CByte(8))
                _w.Write(BitConverter.GetBytes(t.TimeOfDay.Ticks), 0, 5)
                _w.Write(BitConverter.GetBytes(CInt(t.Ticks \ TimeSpan.TicksPerDay)), 0, 3)
        End Select
    End Sub

    Private Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        _w.Write(token)
        _w.Write(CUShort(status))
        _w.Write(CUShort(curCmd))
        _w.Write(Math.Max(count, 0L))
    End Sub

    Private Sub EnvChange(type As Byte, newValue As String, oldValue As String)
        _w.Write(CByte(&HE3))
        _w.Write(CUShort(3 + 2 * (newValue.Length + oldValue.Length)))
        _w.Write(type)
        BVarChar(newValue)
        BVarChar(oldValue)
    End Sub

    Private Sub BVarChar(s As String)
        _w.Write(CByte(s.Length))
        _w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>An ERROR token with the exception's text, then a DONE with its error bit.</summary>
    Private Sub Fail(ex As Exception, doneToken As Byte, Optional number As Integer = 0, Optional severity As Byte = 16)
        Dim my As MySqlException = TryCast(ex, MySqlException)
        ' Error numbers are MariaDB's own, or 50000 for other exceptions, not the numbers SQL
        ' Server gives for the same errors.
        If number = 0 Then number = If(my IsNot Nothing, my.Number, 50000)
        Dim text As String = Left(ex.Message, 2000)
        Dim server As String = "127.0.0.1"
        _w.Write(CByte(&HAA))
        _w.Write(CUShort(4 + 1 + 1 + 2 + text.Length * 2 + 1 + server.Length * 2 + 1 + 4))
        _w.Write(number)
        _w.Write(CByte(1))
        _w.Write(severity)
        _w.Write(CUShort(text.Length))
        _w.Write(Encoding.Unicode.GetBytes(text))
        BVarChar(server)
        BVarChar("")
        ' The line number is always 1 and the server name is fixed, whatever line of the batch
        ' failed.
        _w.Write(1)
        Done(doneToken, 2, 0, 0)
    End Sub
#End Region

End Class
