' Stands in for Microsoft SQL Server: listens on 127.0.0.1:5635 (env SQLSERVER_PORT), speaks TDS 7.4 as
' Mono's System.Data.SqlClient sends it, and hands every statement to MariaDB (unix socket in env
' SQLSERVER_MARIADB_SOCKET) through MySqlConnector. TSql.vb translates the T-SQL forms the program uses.
'
' Procedure convention (db/ is written by it):
'   A T-SQL procedure X with parameters @A, @B is the MariaDB procedure X with parameters A, B (names
'   without '@', compared case-insensitively): IN for input, INOUT for T-SQL OUTPUT parameters, and
'   the return status as an OUT parameter named RETURN_VALUE (INT) when the procedure has one.
'   An RPC binds each sent parameter by name (a parameter not sent gets NULL), runs CALL db.X(...) with
'   user variables for INOUT/OUT parameters, returns every result set, then the OUT values of the
'   parameters sent as OUTPUT (RETURNVALUE tokens) and RETURN_VALUE (or 0) as the return status.
'   "EXEC X 'a','b'" in a batch binds the values by position, RETURN_VALUE left out.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Globalization
Imports System.Numerics
Imports System.Collections.Concurrent
Imports MySqlConnector

Module Program
    Public BaseCs As String
    Public ReadOnly Gbk As Encoding = GetGbk()

    Function GetGbk() As Encoding
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Return Encoding.GetEncoding(936)
    End Function

    Sub Main()
        Dim port = CInt(If(Environment.GetEnvironmentVariable("SQLSERVER_PORT"), "5635"))
        Dim b As New MySqlConnectionStringBuilder With {
            .Server = If(Environment.GetEnvironmentVariable("SQLSERVER_MARIADB_SOCKET"), "/run/mysqld/mysqld.sock"),
            .ConnectionProtocol = MySqlConnectionProtocol.UnixSocket, .UserID = "root",
            .AllowUserVariables = True, .TreatTinyAsBoolean = False, .GuidFormat = MySqlGuidFormat.None,
            .ConvertZeroDateTime = True, .MaximumPoolSize = 1000, .DefaultCommandTimeout = 0,
            .CharacterSet = "utf8mb4"}
        BaseCs = b.ConnectionString
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start(512)
        Console.WriteLine($"{Now:s} listening on 127.0.0.1:{port}")
        Do
            Dim c = l.AcceptTcpClient()
            Dim t As New Thread(AddressOf New Session(c).Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub
End Module

' An error to send to the client as an ERROR token.
Class SqlErr
    Inherits Exception
    Public ReadOnly Number As Integer
    Sub New(n As Integer, m As String)
        MyBase.New(m) : Number = n
    End Sub
End Class

' One RPC parameter (or EXEC argument when Literal is set) with its TDS type.
Class Arg
    Public Name As String = "", Output As Boolean, T As Byte, L As Integer, Prec As Byte, Scale As Byte
    Public Value As Object = DBNull.Value, Literal As String
End Class

' One result column: TDS type T (INTN, BITN, FLTN, DECIMALN, DATETIMN, TIMEN, NVARCHAR, BIGVARBIN),
' length L (&HFFFF = PLP, i.e. nvarchar(max)/varbinary(max)) and decimal scale.
Class Col
    Public Name As String, T As Byte, L As Integer, Scale As Byte
End Class

' A byte reader over one TDS message.
Class Rd
    Public B As Byte(), P As Integer
    Function U8() As Integer
        P += 1 : Return B(P - 1)
    End Function
    Function U16() As Integer
        P += 2 : Return BitConverter.ToUInt16(B, P - 2)
    End Function
    Function I32() As Integer
        P += 4 : Return BitConverter.ToInt32(B, P - 4)
    End Function
    Function Bytes(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(B, P, r, 0, n) : P += n : Return r
    End Function
    Function Str(chars As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(chars * 2))
    End Function
End Class

Class Session
    ' Chinese_PRC_CI_AS: the client encodes varchar parameters with code page 936.
    Shared ReadOnly Coll As Byte() = {4, 8, &HD0, 0, 0}
    ''' <summary>
    ''' Parameter lists are cached per schema and procedure for the life of the process and never
    ''' refreshed, so a procedure redefined in MariaDB with other parameters keeps its old list here
    ''' until restart, while SQL Server always binds against the current definition.
    ''' </summary>
    Shared ReadOnly Procs As New ConcurrentDictionary(Of String, List(Of String()))
    Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly tcp As TcpClient, ns As NetworkStream
    ReadOnly o As New MemoryStream
    ReadOnly w As BinaryWriter
    Dim db As String, pkt As Integer = 4096, lastSql As String

    Sub New(c As TcpClient)
        tcp = c : ns = c.GetStream() : w = New BinaryWriter(o)
    End Sub

    Sub Run()
        Try
            Dim t, s As Byte
            Do
                Dim m = ReadMessage(t, s)
                If m Is Nothing Then Exit Do
                lastSql = Nothing
                Select Case t
                    Case &H12 : PreLogin()
                    Case &H10 : Login(m)
                    Case 1 : Batch(m)
                    Case 3 : Rpc(m)
                    ' An attention is only acknowledged with a DONE carrying the attention bit;
                    ' each request has already run to its end before the next message is read, so
                    ' nothing is cancelled, whereas SQL Server stops the running request.
                    Case 6 : Done(&HFD, &H20, 0, 0)
                    ' Other message types, such as bulk load or transaction manager requests, get
                    ' error 50000 and a DONE with the error bit instead of being carried out as
                    ' SQL Server would.
                    Case Else : Err(50000, "TDS message type " & t & " is not supported") : Done(&HFD, 2, 0, 0)
                End Select
                Flush()
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.WriteLine($"{Now:s} session ended: {ex}")
        Finally
            tcp.Close()
        End Try
    End Sub

    Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream, h(7) As Byte, first = True
        Do
            If Not Fill(h) Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            Dim body((h(2) * 256 + h(3)) - 9) As Byte
            If Not Fill(body) Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Function Fill(buf As Byte()) As Boolean
        Dim got = 0
        While got < buf.Length
            Dim n = ns.Read(buf, got, buf.Length - got)
            If n = 0 Then Return False
            got += n
        End While
        Return True
    End Function

    ' Sends the buffered tokens as tabular-result packets.
    Sub Flush()
        If o.Length = 0 Then Return
        Dim data = o.ToArray(), off = 0, id = 1
        o.SetLength(0)
        Do
            Dim n = Math.Min(pkt - 8, data.Length - off), p(n + 7) As Byte
            p(0) = 4 : p(1) = If(off + n >= data.Length, 1, 0) : p(2) = (n + 8) >> 8 : p(3) = (n + 8) And 255
            ' Every packet carries SPID 51 whatever the session, unlike SQL Server, which sends
            ' each session's own id.
            p(5) = 51 : p(6) = id And 255
            Array.Copy(data, off, p, 8, n)
            ns.Write(p, 0, p.Length)
            off += n : id += 1
        Loop While off < data.Length
    End Sub

    ''' <summary>
    ''' The reply is fixed: it always says encryption is not supported, so no TLS is set up and a
    ''' client that demands encryption cannot connect, while SQL Server can encrypt the connection.
    ''' </summary>
    Sub PreLogin()
        ' VERSION, ENCRYPTION = ENCRYPT_NOT_SUP, INSTOPT, THREADID, MARS, terminator, then their data.
        w.Write(New Byte() {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, &HFF,
                            12, 0, 7, &HD0, 0, 0, 2, 0, 0})
    End Sub

    ''' <summary>
    ''' Only the packet size and database name are read from LOGIN7; user name and password are
    ''' never looked at, so any login is accepted, and an unknown database fails only when a later
    ''' request opens its MariaDB connection, whereas SQL Server checks both at login.
    ''' </summary>
    Sub Login(m As Byte())
        pkt = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(m, 8)))
        Dim name = Encoding.Unicode.GetString(m, BitConverter.ToUInt16(m, 68), BitConverter.ToUInt16(m, 70) * 2)
        db = If(name = "", Nothing, name)
        Env(1, BStr(If(db, "master")), BStr("master"))
        ' The same collation is reported whatever the database, unlike SQL Server, which reports
        ' the database's own.
        Env(7, {5, 4, 8, &HD0, 0, 0}, {0})
        Env(4, BStr(pkt.ToString()), BStr("4096"))
        Tok(&HAD, Sub(b)
                      b.Write(CByte(1)) : b.Write(New Byte() {&H74, 0, 0, 4})
                      b.Write(BStr("SqlServerStandIn")) : b.Write(New Byte() {12, 0, 7, &HD0})
                  End Sub)
        Done(&HFD, 0, 0, 0)
        Dim keep = pkt
        pkt = 4096 : Flush() : pkt = keep
    End Sub

    Sub Batch(m As Byte())
        Dim h = BitConverter.ToInt32(m, 0)
        Dim ok = Guard(Sub(c) RunText(c, Encoding.Unicode.GetString(m, h, m.Length - h), Nothing, &HFD))
        Done(&HFD, If(ok, 0, 2), 0, 0)
    End Sub

    Sub Rpc(m As Byte())
        Dim ok = Guard(Sub(c)
                           Dim r As New Rd With {.B = m, .P = BitConverter.ToInt32(m, 0)}
                           Dim nl = r.U16(), name = If(nl = &HFFFF, "#" & r.U16(), r.Str(nl)), args As New List(Of Arg)
                           r.U16()
                           While r.P < m.Length AndAlso m(r.P) <> &HFF AndAlso m(r.P) <> &H80
                               args.Add(ReadArg(r))
                           End While
                           If name = "#10" OrElse name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                               ' The second argument, the parameter declaration string, is
                               ' skipped, so the types and OUTPUT marks it declares have no
                               ' effect; the statement's parameters are bound only by the names
                               ' and values sent.
                               RunText(c, CStr(args(0).Value), args.Skip(2).ToList(), &HFF)
                               RetStatus(0)
                               For k = 2 To args.Count - 1
                                   ' An OUTPUT parameter comes back with the value it was sent
                                   ' with, since nothing reads it back from MariaDB, and the
                                   ' return status is always 0, while SQL Server returns what the
                                   ' statement assigned.
                                   If args(k).Output Then RetValue(k, args(k), args(k).Value)
                               Next
                           Else
                               CallProc(c, name, args, &HFF, True)
                           End If
                       End Sub)
        Done(&HFE, If(ok, 0, 2), 0, 0)
    End Sub

    ' Runs f on a MariaDB connection for the session's database; a failure becomes an ERROR token.
    Function Guard(f As Action(Of MySqlConnection)) As Boolean
        Try
            Dim b As New MySqlConnectionStringBuilder(BaseCs)
            If db IsNot Nothing Then b.Database = db
            Using c As New MySqlConnection(b.ConnectionString)
                c.Open()
                f(c)
            End Using
            Return True
        Catch ex As MySqlException
            ' MariaDB error numbers and messages reach the client as they are, so code that tests
            ' SQL Server error numbers sees MariaDB's instead.
            Err(ex.Number, ex.Message)
        Catch ex As SqlErr
            Err(ex.Number, ex.Message)
        Catch ex As Exception
            Err(50000, ex.Message)
        End Try
        Return False
    End Function

    ' Runs a T-SQL batch statement by statement; args (sp_executesql) are bound by name.
    Sub RunText(c As MySqlConnection, sql As String, args As List(Of Arg), doneTok As Byte)
        For Each st In TSql.Translate(sql)
            If st.Proc IsNot Nothing Then
                CallProc(c, st.Proc, st.Args, doneTok, False)
                Continue For
            End If
            lastSql = st.Text
            Using cmd As New MySqlCommand(st.Text, c)
                If args IsNot Nothing Then
                    For Each a In args
                        cmd.Parameters.AddWithValue(a.Name, a.Value)
                    Next
                End If
                Using r = cmd.ExecuteReader()
                    If Not Emit(r, doneTok) AndAlso r.RecordsAffected >= 0 Then
                        Done(doneTok, &H11, If(st.Text.StartsWith("insert", StringComparison.OrdinalIgnoreCase), &HC3, &HC5), r.RecordsAffected)
                    End If
                End Using
            End Using
        Next
    End Sub

    ' Calls a procedure by the convention at the top of this file; isRpc adds the return status and values.
    Sub CallProc(c As MySqlConnection, fullName As String, args As List(Of Arg), doneTok As Byte, isRpc As Boolean)
        Dim parts = fullName.Replace("[", "").Replace("]", "").Replace("`", "").Split("."c).
            Where(Function(x) Not x.Equals("dbo", StringComparison.OrdinalIgnoreCase)).ToArray()
        Dim pdb = If(parts.Length > 1, parts(parts.Length - 2), c.Database), proc = parts.Last()
        Dim ps = Procs.GetOrAdd((pdb & "." & proc).ToLowerInvariant(), Function(k) ProcParams(c, pdb, proc))
        Dim plist = ps.Skip(1).ToList(), bound(plist.Count - 1) As Arg, pos = 0, argIx(args.Count - 1) As Integer
        For k = 0 To args.Count - 1
            Dim a = args(k), nm = a.Name.TrimStart("@"c), ix = -1
            If nm = "" Then
                While pos < plist.Count AndAlso plist(pos)(0).Equals("RETURN_VALUE", StringComparison.OrdinalIgnoreCase)
                    pos += 1
                End While
                ix = If(pos < plist.Count, pos, -1) : pos += 1
            Else
                ix = plist.FindIndex(Function(p) p(0).Equals(nm, StringComparison.OrdinalIgnoreCase))
            End If
            If ix < 0 Then Throw New SqlErr(8145, $"{If(a.Name = "", a.Literal, a.Name)} is not a parameter for procedure {proc}.")
            bound(ix) = a : argIx(k) = ix
        Next
        Dim cmd As New MySqlCommand("", c), callArgs As New List(Of String), sets As New List(Of String), outs As New List(Of Integer)
        For i = 0 To plist.Count - 1
            Dim a = bound(i), v = "NULL"
            If a IsNot Nothing Then
                If a.Literal IsNot Nothing Then
                    v = a.Literal
                Else
                    v = "@a" & i : cmd.Parameters.AddWithValue(v, a.Value)
                End If
            End If
            If plist(i)(1) = "IN" Then
                callArgs.Add(v)
            Else
                sets.Add($"@_o{i}={v}") : callArgs.Add("@_o" & i) : outs.Add(i)
            End If
        Next
        If sets.Count > 0 Then cmd.CommandText = "SET " & String.Join(",", sets) : lastSql = cmd.CommandText : cmd.ExecuteNonQuery()
        cmd.CommandText = $"CALL `{ps(0)(0)}`.`{ps(0)(1)}`({String.Join(",", callArgs)})"
        lastSql = cmd.CommandText
        Using r = cmd.ExecuteReader()
            Emit(r, doneTok)
        End Using
        Dim outVal As New Dictionary(Of Integer, Object)
        If outs.Count > 0 Then
            cmd.CommandText = "SELECT " & String.Join(",", outs.Select(Function(i) "@_o" & i))
            Using r = cmd.ExecuteReader()
                r.Read()
                For j = 0 To outs.Count - 1
                    outVal(outs(j)) = r.GetValue(j)
                Next
            End Using
        End If
        If Not isRpc Then Return
        Dim rv = plist.FindIndex(Function(p) p(0).Equals("RETURN_VALUE", StringComparison.OrdinalIgnoreCase))
        RetStatus(If(rv >= 0 AndAlso outVal.ContainsKey(rv) AndAlso outVal(rv) IsNot DBNull.Value, Convert.ToInt32(outVal(rv), Inv), 0))
        For k = 0 To args.Count - 1
            If args(k).Output Then RetValue(k, args(k), If(outVal.ContainsKey(argIx(k)), outVal(argIx(k)), args(k).Value))
        Next
    End Sub

    ' Row 0: exact schema and name; then (name, mode) per parameter. Empty when there is no such procedure.
    Function ProcParams(c As MySqlConnection, pdb As String, proc As String) As List(Of String())
        Dim res As New List(Of String())
        Using cmd As New MySqlCommand("SELECT r.ROUTINE_SCHEMA, r.ROUTINE_NAME, p.PARAMETER_NAME, p.PARAMETER_MODE " &
            "FROM information_schema.ROUTINES r LEFT JOIN information_schema.PARAMETERS p ON p.SPECIFIC_SCHEMA=r.ROUTINE_SCHEMA " &
            "AND p.SPECIFIC_NAME=r.ROUTINE_NAME AND p.ROUTINE_TYPE='PROCEDURE' AND p.ORDINAL_POSITION>0 " &
            "WHERE r.ROUTINE_SCHEMA=@d AND r.ROUTINE_NAME=@n AND r.ROUTINE_TYPE='PROCEDURE' ORDER BY p.ORDINAL_POSITION", c)
            cmd.Parameters.AddWithValue("@d", pdb) : cmd.Parameters.AddWithValue("@n", proc)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    If res.Count = 0 Then res.Add({r.GetString(0), r.GetString(1)})
                    If Not r.IsDBNull(2) Then res.Add({r.GetString(2), r.GetString(3)})
                End While
            End Using
        End Using
        If res.Count = 0 Then Throw New SqlErr(2812, $"Could not find stored procedure '{proc}'.")
        Return res
    End Function

    ' Sends every result set of r; False when there was none.
    Function Emit(r As MySqlDataReader, doneTok As Byte) As Boolean
        Dim any = False
        Do
            If r.FieldCount = 0 Then Continue Do
            any = True
            Dim cols = r.GetColumnSchema().Select(Function(x) Describe(CType(x, MySqlDbColumn))).ToArray()
            w.Write(CByte(&H81)) : w.Write(CUShort(cols.Length))
            For Each k In cols
                ' Each column goes out with user type 0 and flags 1, that is nullable, whatever
                ' the MariaDB column allows, while SQL Server reports each column's own
                ' nullability and flags.
                w.Write(0) : w.Write(CUShort(1)) : TypeInfo(w, k) : w.Write(BStr(k.Name))
            Next
            Dim n = 0L
            While r.Read()
                w.Write(CByte(&HD1))
                For i = 0 To cols.Length - 1
                    Value(w, cols(i), r.GetValue(i))
                Next
                n += 1
            End While
            Done(doneTok, &H11, &HC1, n)
        Loop While r.NextResult()
        Return any
    End Function

    Shared Function Describe(x As MySqlDbColumn) As Col
        Dim k As New Col With {.Name = x.ColumnName, .T = &H26, .L = 4}
        Select Case x.ProviderType
            Case MySqlDbType.Bit : If x.ColumnSize = 1 Then k.T = &H68 : k.L = 1 Else k.L = 8
            Case MySqlDbType.Bool : k.T = &H68 : k.L = 1
            Case MySqlDbType.UByte : k.L = 1
            Case MySqlDbType.Byte, MySqlDbType.Int16 : k.L = 2
            Case MySqlDbType.UInt16, MySqlDbType.Int24, MySqlDbType.UInt24, MySqlDbType.Int32, MySqlDbType.Year, MySqlDbType.Null
            Case MySqlDbType.UInt32, MySqlDbType.Int64 : k.L = 8
            Case MySqlDbType.UInt64 : k.T = &H6A
            Case MySqlDbType.Decimal, MySqlDbType.NewDecimal : k.T = &H6A : k.Scale = Math.Min(28, If(x.NumericScale, 0))
            Case MySqlDbType.Float : k.T = &H6D
            Case MySqlDbType.Double : k.T = &H6D : k.L = 8
            Case MySqlDbType.DateTime, MySqlDbType.Date, MySqlDbType.Timestamp, MySqlDbType.Newdate : k.T = &H6F : k.L = 8
            Case MySqlDbType.Time : k.T = &H29
            Case MySqlDbType.Binary, MySqlDbType.VarBinary, MySqlDbType.TinyBlob, MySqlDbType.Blob,
                 MySqlDbType.MediumBlob, MySqlDbType.LongBlob, MySqlDbType.Geometry
                k.T = &HA5 : k.L = If(If(x.ColumnSize, Integer.MaxValue) > 8000, &HFFFF, 8000)
            Case Else : k.T = &HE7 : k.L = If(If(x.ColumnSize, Integer.MaxValue) > 4000, &HFFFF, 8000)
        End Select
        Return k
    End Function

    Shared Sub TypeInfo(b As BinaryWriter, k As Col)
        b.Write(k.T)
        Select Case k.T
            ' Decimals are always described with precision 38 and the scale Describe caps at 28,
            ' not with the column's declared precision as SQL Server does.
            Case &H6A : b.Write(New Byte() {17, 38, k.Scale})
            Case &H29 : b.Write(CByte(7))
            Case &HE7 : b.Write(CUShort(k.L)) : b.Write(Coll)
            Case &HA5 : b.Write(CUShort(k.L))
            Case Else : b.Write(CByte(k.L))
        End Select
    End Sub

    Shared Function Text(v As Object) As String
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
        Return Convert.ToString(v, Inv)
    End Function

    Shared Sub Value(b As BinaryWriter, k As Col, v As Object)
        If v Is Nothing OrElse v Is DBNull.Value Then
            If k.L = &HFFFF Then
                b.Write(ULong.MaxValue)
            ElseIf k.T = &HE7 OrElse k.T = &HA5 Then
                b.Write(CUShort(&HFFFF))
            Else
                b.Write(CByte(0))
            End If
            Return
        End If
        Select Case k.T
            Case &H26 : b.Write(CByte(k.L)) : b.Write(BitConverter.GetBytes(Convert.ToInt64(v, Inv)), 0, k.L)
            Case &H68 : b.Write(CByte(1)) : b.Write(CByte(If(Convert.ToBoolean(v, Inv), 1, 0)))
            Case &H6D : b.Write(CByte(k.L)) : If k.L = 4 Then b.Write(Convert.ToSingle(v, Inv)) Else b.Write(Convert.ToDouble(v, Inv))
            Case &H6A
                Dim d = Decimal.Round(Convert.ToDecimal(v, Inv), k.Scale), bits = Decimal.GetBits(d)
                Dim m = (New BigInteger(CUInt(bits(2))) << 64) + (New BigInteger(CUInt(bits(1))) << 32) + New BigInteger(CUInt(bits(0)))
                m *= BigInteger.Pow(10, k.Scale - ((bits(3) >> 16) And 255))
                Dim mb = m.ToByteArray(), buf(15) As Byte
                Array.Copy(mb, buf, Math.Min(16, mb.Length))
                b.Write(CByte(17)) : b.Write(CByte(If(d < 0, 0, 1))) : b.Write(buf)
            Case &H6F
                Dim d = If(TypeOf v Is DateTime, CDate(v), DateTime.Parse(Text(v), Inv))
                Dim days = (d.Date - New DateTime(1900, 1, 1)).Days, t3 = CLng(Math.Round(d.TimeOfDay.Ticks * 3 / 100000.0))
                If t3 >= 25920000 Then days += 1 : t3 = 0
                b.Write(CByte(8)) : b.Write(days) : b.Write(CUInt(t3))
            Case &H29
                Dim ts = If(TypeOf v Is TimeSpan, CType(v, TimeSpan), TimeSpan.Parse(Text(v), Inv))
                b.Write(CByte(5)) : b.Write(BitConverter.GetBytes(ts.Ticks), 0, 5)
            Case Else
                Dim bytes = If(k.T = &HA5 AndAlso TypeOf v Is Byte(), CType(v, Byte()), If(k.T = &HA5, Encoding.UTF8.GetBytes(Text(v)), Encoding.Unicode.GetBytes(Text(v))))
                If k.L = &HFFFF Then
                    b.Write(CULng(bytes.Length))
                    If bytes.Length > 0 Then b.Write(bytes.Length) : b.Write(bytes)
                    b.Write(0)
                Else
                    Dim n = Math.Min(8000, bytes.Length)
                    b.Write(CUShort(n)) : b.Write(bytes, 0, n)
                End If
        End Select
    End Sub

    ' Reads one RPC parameter: name, status, TYPE_INFO and value.
    Shared Function ReadArg(r As Rd) As Arg
        Dim a As New Arg With {.Name = r.Str(r.U8())}
        a.Output = (r.U8() And 1) <> 0
        a.T = r.U8()
        Dim n As Integer
        Select Case a.T
            Case &H30, &H32 : a.L = 1
            Case &H34 : a.L = 2
            Case &H38, &H3B, &H3A, &H7A : a.L = 4
            Case &H7F, &H3E, &H3D, &H3C : a.L = 8
            Case &H6A, &H6C : a.L = r.U8() : a.Prec = r.U8() : a.Scale = r.U8()
            Case &H28 : a.L = 3
            Case &H29, &H2A, &H2B : a.Scale = r.U8()
            Case &HE7, &HEF, &HA7, &HAF : a.L = r.U16() : r.Bytes(5)
            Case &HA5, &HAD : a.L = r.U16()
            Case &H63, &H23 : a.L = r.I32() : r.Bytes(5)
            Case &H22 : a.L = r.I32()
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 : a.L = r.U8()
            Case Else : Throw New SqlErr(50000, $"parameter type 0x{a.T:X2} is not supported")
        End Select
        Select Case a.T
            Case &H30, &H32, &H34, &H38, &H3B, &H3A, &H7A, &H7F, &H3E, &H3D, &H3C : n = a.L
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                If a.L = &HFFFF Then
                    Dim total = BitConverter.ToUInt64(r.Bytes(8), 0)
                    If total = ULong.MaxValue Then Return a
                    Dim ms As New MemoryStream
                    Do
                        Dim cl = r.I32()
                        If cl = 0 Then Exit Do
                        Dim ch = r.Bytes(cl) : ms.Write(ch, 0, cl)
                    Loop
                    a.Value = Decode(a, ms.ToArray())
                    Return a
                End If
                n = r.U16() : If n = &HFFFF Then Return a
            Case &H63, &H23, &H22
                n = r.I32() : If n = -1 Then Return a
            Case Else
                n = r.U8() : If n = 0 Then Return a
        End Select
        a.Value = Decode(a, r.Bytes(n))
        Return a
    End Function

    Shared Function Decode(a As Arg, b As Byte()) As Object
        Dim n = b.Length, base1900 As New DateTime(1900, 1, 1)
        Select Case a.T
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(b)
            Case &HA7, &HAF, &H23 : Return Gbk.GetString(b)
            Case &HA5, &HAD, &H22 : Return b
            Case &H68, &H32 : Return b(0) <> 0
            Case &H26, &H30, &H34, &H38, &H7F
                Return If(n = 1, CInt(b(0)), If(n = 2, CInt(BitConverter.ToInt16(b, 0)), If(n = 4, BitConverter.ToInt32(b, 0), CObj(BitConverter.ToInt64(b, 0)))))
            Case &H6D, &H3E, &H3B : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
            Case &H6E, &H3C, &H7A
                Return If(n = 4, BitConverter.ToInt32(b, 0), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
            Case &H6F, &H3D, &H3A
                If n = 4 Then Return base1900.AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return base1900.AddDays(BitConverter.ToInt32(b, 0)).AddTicks(BitConverter.ToUInt32(b, 4) * 100000L \ 3)
            Case &H6A, &H6C
                Dim m(15) As Byte
                Array.Copy(b, 1, m, 0, n - 1)
                Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), b(0) = 0, a.Scale)
            Case &H24 : Return New Guid(b).ToString()
            Case &H28 : Return New DateTime(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
            Case Else ' time, datetime2, datetimeoffset: time part first, then date, then offset
                Dim tl = If(a.Scale <= 2, 3, If(a.Scale <= 4, 4, 5)), t8(7) As Byte
                Array.Copy(b, t8, tl)
                Dim ticks = BitConverter.ToInt64(t8, 0) * CLng(Math.Pow(10, 7 - a.Scale))
                If a.T = &H29 Then Return TimeSpan.FromTicks(ticks)
                Dim d = New DateTime(1, 1, 1).AddDays(b(tl) Or (CInt(b(tl + 1)) << 8) Or (CInt(b(tl + 2)) << 16)).AddTicks(ticks)
                Return If(a.T = &H2B, d.AddMinutes(BitConverter.ToInt16(b, tl + 3)), d)
        End Select
    End Function

    Sub RetStatus(v As Integer)
        w.Write(CByte(&H79)) : w.Write(v)
    End Sub

    ' RETURNVALUE in the parameter's own type (character types as nvarchar); NVARCHAR when the value won't convert.
    Sub RetValue(ordinal As Integer, a As Arg, v As Object)
        Dim k As New Col With {.T = &HE7, .L = If(a.L = &HFFFF, &HFFFF, 8000)}
        Select Case a.T
            Case &H26, &H30, &H34, &H38, &H7F : k.T = &H26 : k.L = a.L
            Case &H68, &H32 : k.T = &H68 : k.L = 1
            Case &H6D, &H3E, &H3B : k.T = &H6D : k.L = a.L
            Case &H6A, &H6C, &H6E, &H3C, &H7A : k.T = &H6A : k.Scale = If(a.T = &H6A OrElse a.T = &H6C, Math.Min(a.Scale, CByte(28)), CByte(4))
            Case &H6F, &H3D, &H3A, &H28, &H2A : k.T = &H6F : k.L = 8
        End Select
        Dim ms As New MemoryStream, b As New BinaryWriter(ms)
        Try
            Value(b, k, v)
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            k = New Col With {.T = &HE7, .L = &HFFFF} : ms.SetLength(0) : Value(b, k, v)
        End Try
        b.Flush()
        w.Write(CByte(&HAC)) : w.Write(CUShort(ordinal)) : w.Write(BStr(a.Name)) : w.Write(CByte(1))
        w.Write(0) : w.Write(CUShort(1)) : TypeInfo(w, k) : w.Write(ms.ToArray())
    End Sub

    Sub Done(tok As Byte, status As Integer, cmd As Integer, count As Long)
        w.Write(tok) : w.Write(CUShort(status)) : w.Write(CUShort(cmd)) : w.Write(count)
    End Sub

    Sub Err(number As Integer, msg As String)
        Console.WriteLine($"{Now:s} error {number}: {msg}{If(lastSql Is Nothing, "", " -- in: " & lastSql)}")
        If msg.Length > 2000 Then msg = msg.Substring(0, 2000)
        Tok(&HAA, Sub(b)
                      b.Write(number) : b.Write(CByte(1)) : b.Write(CByte(16))
                      b.Write(CUShort(msg.Length)) : b.Write(Encoding.Unicode.GetBytes(msg))
                      b.Write(BStr("SqlServerStandIn")) : b.Write(BStr("")) : b.Write(1)
                  End Sub)
    End Sub

    Sub Env(type As Byte, newV As Byte(), oldV As Byte())
        Tok(&HE3, Sub(b)
                      b.Write(type) : b.Write(newV) : b.Write(oldV)
                  End Sub)
    End Sub

    ' Writes a token with a USHORT length in front of its body.
    Sub Tok(t As Byte, f As Action(Of BinaryWriter))
        Dim ms As New MemoryStream, b As New BinaryWriter(ms)
        f(b) : b.Flush()
        w.Write(t) : w.Write(CUShort(ms.Length)) : w.Write(ms.ToArray())
    End Sub

    ' B_VARCHAR: character count byte + UTF-16.
    Shared Function BStr(s As String) As Byte()
        If s.Length > 255 Then s = s.Substring(0, 255)
        Return New Byte() {CByte(s.Length)}.Concat(Encoding.Unicode.GetBytes(s)).ToArray()
    End Function
End Class
