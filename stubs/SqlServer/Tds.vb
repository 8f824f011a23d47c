' SQL Server stand-in: one client connection speaking TDS 7.4 (PRELOGIN, LOGIN7, SQL batch, RPC sp_executesql, transaction manager).
Imports System.Net.Sockets

' Tokens of a server response, written little-endian as TDS lays them out.
Friend Class TokenWriter
    Public ReadOnly Buffer As New MemoryStream
    Public ReadOnly W As New BinaryWriter(Buffer)
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' Latin1_General, case-insensitive

    Public Sub BVarChar(s As String)
        W.Write(CByte(s.Length))
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub USVarChar(s As String)
        W.Write(CUShort(s.Length))
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ' A token whose body starts with its USHORT length.
    Private Sub Sized(token As Byte, body As Action(Of TokenWriter))
        Dim t As New TokenWriter
        body(t)
        W.Write(token)
        W.Write(CUShort(t.Buffer.Length))
        W.Write(t.Buffer.ToArray())
    End Sub

    Public Sub EnvString(type As Byte, newValue As String, oldValue As String)
        Sized(&HE3, Sub(t)
                        t.W.Write(type)
                        t.BVarChar(newValue)
                        t.BVarChar(oldValue)
                    End Sub)
    End Sub

    Public Sub EnvBytes(type As Byte, newValue As Byte(), oldValue As Byte())
        Sized(&HE3, Sub(t)
                        t.W.Write(type)
                        t.W.Write(CByte(newValue.Length))
                        t.W.Write(newValue)
                        t.W.Write(CByte(oldValue.Length))
                        t.W.Write(oldValue)
                    End Sub)
    End Sub

    Public Sub CollationChange()
        EnvBytes(7, Collation, {})
    End Sub

    Public Sub LoginAck()
        Sized(&HAD, Sub(t)
                        t.W.Write(CByte(1))
                        t.W.Write(New Byte() {&H74, 0, 0, 4})
                        t.BVarChar("Microsoft SQL Server")
                        t.W.Write(New Byte() {10, 50, 6, &H40})
                    End Sub)
    End Sub

    Public Sub ErrorToken(number As Integer, message As String, severity As Byte)
        Sized(&HAA, Sub(t)
                        t.W.Write(number)
                        t.W.Write(CByte(1))
                        t.W.Write(severity)
                        t.USVarChar(message)
                        t.BVarChar("FOODGRAIN")
                        t.BVarChar("")
                        ' The procedure name is always empty and the line number always 1 here,
                        ' while SQL Server reports the batch line where the error occurred.
                        t.W.Write(1)
                    End Sub)
    End Sub

    Public Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        W.Write(token)
        W.Write(CUShort(status))
        W.Write(CUShort(curCmd))
        W.Write(count)
    End Sub

    Public Sub ColMetadata(rs As ResultSet)
        W.Write(CByte(&H81))
        W.Write(CUShort(rs.Names.Count))
        For c = 0 To rs.Names.Count - 1
            Dim t = rs.Types(c)
            W.Write(0)                 ' user type
            W.Write(CUShort(&H5))      ' nullable, updatable
            Select Case t.Kind
                Case WireKind.Int : W.Write(CByte(&H26)) : W.Write(CByte(t.Size))
                Case WireKind.Bit : W.Write(CByte(&H68)) : W.Write(CByte(1))
                Case WireKind.Float : W.Write(CByte(&H6D)) : W.Write(CByte(t.Size))
                Case WireKind.Dec : W.Write(CByte(&H6A)) : W.Write(CByte(DecLength(t.Precision))) : W.Write(CByte(t.Precision)) : W.Write(CByte(t.Scale))
                Case WireKind.DateTime : W.Write(CByte(&H6F)) : W.Write(CByte(8))
                Case Else
                    W.Write(CByte(&HE7))
                    W.Write(CUShort(If(t.Size < 0 OrElse t.Size > 4000, &HFFFF, t.Size * 2)))
                    W.Write(Collation)
            End Select
            BVarChar(rs.Names(c))
        Next
    End Sub

    Public Shared Function Pow10(n As Integer) As Decimal
        Dim p = 1D
        For k = 1 To n
            p *= 10D
        Next
        Return p
    End Function

    Private Shared Function DecLength(precision As Integer) As Integer
        If precision <= 9 Then Return 5
        If precision <= 19 Then Return 9
        If precision <= 28 Then Return 13
        Return 17
    End Function

    Public Sub Row(rs As ResultSet, row As Object())
        W.Write(CByte(&HD1))
        For c = 0 To row.Length - 1
            Dim t = rs.Types(c)
            Dim v = row(c)
            Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
            Select Case t.Kind
                Case WireKind.Int
                    If isNull Then W.Write(CByte(0)) : Continue For
                    W.Write(CByte(t.Size))
                    Dim l = CLng(v)
                    Select Case t.Size
                        Case 1 : W.Write(CByte(l))
                        Case 2 : W.Write(CShort(l))
                        Case 4 : W.Write(CInt(l))
                        Case Else : W.Write(l)
                    End Select
                Case WireKind.Bit
                    If isNull Then W.Write(CByte(0)) : Continue For
                    W.Write(CByte(1)) : W.Write(CByte(If(CBool(v), 1, 0)))
                Case WireKind.Float
                    If isNull Then W.Write(CByte(0)) : Continue For
                    W.Write(CByte(t.Size))
                    If t.Size = 4 Then W.Write(CSng(v)) Else W.Write(CDbl(v))
                Case WireKind.Dec
                    If isNull Then W.Write(CByte(0)) : Continue For
                    Dim len = DecLength(t.Precision)
                    Dim d = Math.Round(CDec(v), t.Scale)
                    ' The integer d * 10^scale, little-endian, after the sign byte.
                    Dim bits = Decimal.GetBits(Decimal.Truncate(Math.Abs(d) * Pow10(t.Scale)))
                    W.Write(CByte(len))
                    W.Write(CByte(If(d < 0, 0, 1)))
                    For k = 0 To len - 2
                        W.Write(If(k < 12, CByte((bits(k \ 4) >> (8 * (k Mod 4))) And &HFF), CByte(0)))
                    Next
                Case WireKind.DateTime
                    If isNull Then W.Write(CByte(0)) : Continue For
                    Dim dt = CDate(v)
                    W.Write(CByte(8))
                    W.Write(CInt((dt.Date - New Date(1900, 1, 1)).TotalDays))
                    W.Write(CUInt(Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3)))
                Case Else
                    Dim plp = t.Size < 0 OrElse t.Size > 4000
                    If isNull Then
                        If plp Then W.Write(ULong.MaxValue) Else W.Write(UShort.MaxValue)
                        Continue For
                    End If
                    Dim b = Encoding.Unicode.GetBytes(CStr(v))
                    If plp Then
                        W.Write(CULng(b.Length))
                        If b.Length > 0 Then W.Write(b.Length) : W.Write(b)
                        W.Write(0)
                    Else
                        W.Write(CUShort(b.Length)) : W.Write(b)
                    End If
            End Select
        Next
    End Sub
End Class

Friend Class TdsConnection
    Private Shared LastSpid As Integer = 50
    Private ReadOnly Client As TcpClient
    Private ReadOnly Net As NetworkStream
    Private ReadOnly DataFolder As String
    Private ReadOnly SchemaFolder As String
    Private ReadOnly Spid As Integer
    Private PacketSize As Integer = 4096
    Private Sess As Session

    Public Sub New(client As TcpClient, dataFolder As String, schemaFolder As String)
        Me.Client = client
        Net = client.GetStream()
        Me.DataFolder = dataFolder
        Me.SchemaFolder = schemaFolder
        Spid = Threading.Interlocked.Increment(LastSpid)
    End Sub

    Public Sub Serve()
        Try
            Dim type As Byte, status As Byte
            Do
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                ' For a reset-connection request this stub only rolls back an open transaction;
                ' SQL Server also resets the rest of the session state.
                If (status And &H18) <> 0 AndAlso Sess IsNot Nothing AndAlso Sess.InTran Then Sess.RollbackTran()
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : If Not Login(msg) Then Exit Do
                    Case &H1 : Batch(msg)
                    Case &H3 : Rpc(msg)
                    Case &HE : TransactionRequest(msg)
                    Case &H6
                        Dim t As New TokenWriter
                        t.Done(&HFD, &H20, 0, 0)
                        Send(t)
                    Case Else
                        Exit Do
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("SqlServer: connection " & Spid & ": " & ex.ToString())
        Finally
            If Sess IsNot Nothing Then Sess.Close()
            Client.Close()
        End Try
    End Sub

    ' One client message, its packets joined; Nothing when the client has gone.
    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim first = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1)
            first = False
            Dim len = (CInt(h(2)) << 8) Or h(3)
            Dim body = ReadExact(len - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim r = Net.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    Private Sub Send(t As TokenWriter)
        Dim data = t.Buffer.ToArray()
        Dim chunk = PacketSize - 8
        Dim pos = 0
        Dim id As Byte = 1
        Do
            Dim n = Math.Min(chunk, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim h As Byte() = {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), CByte(Spid >> 8), CByte(Spid And &HFF), id, 0}
            Net.Write(h, 0, 8)
            Net.Write(data, pos, n)
            pos += n
            id = CByte((id + 1) And &HFF)
            If last Then Exit Do
        Loop
        Net.Flush()
    End Sub

    Private Sub PreLogin()
        ' VERSION 10.50.1600, ENCRYPTION not supported, INSTOPT ok, THREADID, MARS off.
        Dim opts As New List(Of Byte())
        Dim ids As Byte() = {0, 1, 2, 3, 4}
        opts.Add({10, 50, 6, &H40, 0, 0})
        opts.Add({2})
        opts.Add({0})
        opts.Add(BitConverter.GetBytes(Spid))
        opts.Add({0})
        Dim t As New TokenWriter
        Dim offset = ids.Length * 5 + 1
        For k = 0 To ids.Length - 1
            t.W.Write(ids(k))
            t.W.Write(CByte(offset >> 8)) : t.W.Write(CByte(offset And &HFF))
            t.W.Write(CByte(opts(k).Length >> 8)) : t.W.Write(CByte(opts(k).Length And &HFF))
            offset += opts(k).Length
        Next
        t.W.Write(CByte(&HFF))
        For Each o In opts
            t.W.Write(o)
        Next
        Send(t)
    End Sub

    Private Shared Function LoginString(msg As Byte(), at As Integer) As String
        Dim off = BitConverter.ToUInt16(msg, at)
        Dim len = BitConverter.ToUInt16(msg, at + 2)
        Return Encoding.Unicode.GetString(msg, off, len * 2)
    End Function

    ' LOGIN7: any password is taken; the attached file's name (or else the database) picks the database.
    Private Function Login(msg As Byte()) As Boolean
        ' The user name is not checked either; SQL Server would refuse an unknown login with error
        ' 18456 instead of letting it in.
        Dim requested = BitConverter.ToInt32(msg, 8)
        Dim database = LoginString(msg, 68)
        Dim attach = LoginString(msg, 82)
        Dim name = If(attach <> "", attach.Split("\"c, "/"c).Last(), database)
        If name.Contains(".") Then name = name.Substring(0, name.LastIndexOf("."c))
        If name = "" Then name = "master"
        name = name.ToUpperInvariant()
        Dim t As New TokenWriter
        Try
            Sess = New Session()
            Sess.Open(name, DataFolder, SchemaFolder)
        Catch ex As Exception
            Console.Error.WriteLine("SqlServer: login to " & name & " failed: " & ex.Message)
            Dim num = If(TypeOf ex Is TSqlException, DirectCast(ex, TSqlException).Number, 18456)
            t.ErrorToken(num, ex.Message, 14)
            t.Done(&HFD, 2, 0, 0)
            Send(t)
            Sess = Nothing
            Return False
        End Try
        t.EnvString(1, name, "master")
        t.CollationChange()
        t.LoginAck()
        If requested >= 512 AndAlso requested <= 32767 Then
            t.EnvString(4, requested.ToString(), PacketSize.ToString())
        End If
        t.Done(&HFD, 0, 0, 0)
        Send(t)
        If requested >= 512 AndAlso requested <= 32767 Then PacketSize = requested
        Return True
    End Function

    Private Shared Function SkipHeaders(msg As Byte()) As Integer
        Return BitConverter.ToInt32(msg, 0)
    End Function

    Private Sub Batch(msg As Byte())
        Dim at = SkipHeaders(msg)
        Dim sql = Encoding.Unicode.GetString(msg, at, msg.Length - at)
        Dim t As New TokenWriter
        Execute(t, sql, New Dictionary(Of String, Object), &HFD)
        Send(t)
    End Sub

    ' Runs sql and writes each statement's tokens; doneToken is DONE for a batch, DONEINPROC inside RPC.
    Private Function Execute(t As TokenWriter, sql As String, prms As Dictionary(Of String, Object), doneToken As Byte) As Boolean
        Dim results As New List(Of StatementResult)
        Dim failed As Exception = Nothing
        Try
            Sess.Run(sql, prms, Sub(r) results.Add(r))
        Catch ex As Exception
            failed = ex
        End Try
        For k = 0 To results.Count - 1
            Dim r = results(k)
            Dim more = failed IsNot Nothing OrElse k < results.Count - 1 OrElse doneToken <> &HFD
            If r.TranChange <> 0 Then TranEnv(t, r.TranChange)
            If r.Rows IsNot Nothing Then
                t.ColMetadata(r.Rows)
                For Each row In r.Rows.Rows
                    t.Row(r.Rows, row)
                Next
            End If
            t.Done(doneToken, If(more, 1, 0) Or If(r.Count >= 0, &H10, 0) Or If(Sess.InTran, 4, 0), r.CurCmd, Math.Max(r.Count, 0))
        Next
        If failed IsNot Nothing Then
            WriteError(t, failed, sql)
            t.Done(doneToken, 2 Or If(doneToken <> &HFD, 1, 0), 0, 0)
        ElseIf results.Count = 0 AndAlso doneToken = &HFD Then
            t.Done(doneToken, 0, 0, 0)
        End If
        Return failed Is Nothing
    End Function

    Private Sub WriteError(t As TokenWriter, ex As Exception, sql As String)
        Dim number = 50000
        Dim message = ex.Message
        Dim last = TSqlConvertFunction.LastError
        TSqlConvertFunction.LastError = Nothing
        If TypeOf ex Is TSqlException Then
            number = DirectCast(ex, TSqlException).Number
        ElseIf last IsNot Nothing AndAlso message.Contains(last.Message) Then
            number = last.Number : message = last.Message
        ElseIf TypeOf ex Is SqliteException Then
            message = message.Replace("SQLite error" & vbCrLf, "").Replace("SQLite error" & vbLf, "").Trim()
            If message.Contains("no such table") Then
                number = 208 : message = "Invalid object name '" & message.Substring(message.LastIndexOf(":"c) + 1).Trim() & "'."
            ElseIf message.Contains("no such column") OrElse message.Contains("has no column named") Then
                number = 207 : message = "Invalid column name '" & message.Substring(message.LastIndexOfAny({":"c, " "c}) + 1).Trim() & "'."
            ElseIf message.Contains("UNIQUE constraint failed") Then
                number = 2627 : message = "Violation of PRIMARY KEY or UNIQUE KEY constraint. Cannot insert duplicate key (" & message.Substring(message.LastIndexOf(":"c) + 1).Trim() & ")."
            ElseIf message.Contains("NOT NULL constraint failed") Then
                number = 515 : message = "Cannot insert the value NULL into column '" & message.Substring(message.LastIndexOf(":"c) + 1).Trim() & "'; column does not allow nulls."
            ElseIf message.Contains("syntax error") Then
                number = 102 : message = "Incorrect syntax: " & message
            ElseIf message.Contains("duplicate column name") Then
                number = 2705 : message = "Column names in each table must be unique. Column name '" & message.Substring(message.LastIndexOf(":"c) + 1).Trim() & "' is specified more than once."
            ElseIf message.Contains("already exists") Then
                number = 2714 : message = "There is already an object named that in the database: " & message
            End If
        End If
        Console.Error.WriteLine("SqlServer: error " & number & ": " & message & " -- in: " & sql.Trim())
        t.ErrorToken(number, message, 16)
    End Sub

    Private Sub TranEnv(t As TokenWriter, change As Integer)
        Dim id = BitConverter.GetBytes(Sess.TranId)
        If change = 8 Then t.EnvBytes(8, id, {}) Else t.EnvBytes(CByte(change), {}, id)
    End Sub

    ' RPC: sp_executesql with the statement, its parameter declarations and the parameters.
    Private Sub Rpc(msg As Byte())
        Dim r As New BinaryReader(New MemoryStream(msg))
        r.BaseStream.Position = SkipHeaders(msg)
        Dim nameLen = r.ReadUInt16()
        Dim proc As String
        ' Of the numbered procedure IDs only 10, sp_executesql, is recognized here; any other ID,
        ' such as sp_prepare's or sp_execute's, becomes "#" and gets error 2812, whereas SQL
        ' Server runs those procedures.
        If nameLen = &HFFFF Then
            proc = If(r.ReadUInt16() = 10, "sp_executesql", "#")
        Else
            proc = Encoding.Unicode.GetString(r.ReadBytes(nameLen * 2))
        End If
        r.ReadUInt16()
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While r.BaseStream.Position < msg.Length
            Dim pn = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte()
            values.Add(New KeyValuePair(Of String, Object)(pn.ToUpperInvariant(), ReadValue(r)))
        End While
        Dim t As New TokenWriter
        If Not proc.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then
            t.ErrorToken(2812, "Could not find stored procedure '" & proc & "'.", 16)
            t.Done(&HFE, 2, 0, 0)
            Send(t)
            Return
        End If
        Dim prms As New Dictionary(Of String, Object)
        ' Index 1, the parameter declaration string, is skipped. Declared types are therefore not
        ' applied, and undeclared parameters are not rejected as SQL Server would reject them.
        For k = 2 To values.Count - 1
            prms(values(k).Key) = values(k).Value
        Next
        Dim ok = Execute(t, CStr(values(0).Value), prms, &HFF)
        ' No RETURNVALUE tokens are written, so output parameters of sp_executesql never reach the
        ' client, unlike on SQL Server.
        t.W.Write(CByte(&H79))
        t.W.Write(If(ok, 0, -6))
        t.Done(&HFE, If(ok, 0, 2) Or If(Sess.InTran, 4, 0), &HE0, 0)
        Send(t)
    End Sub

    ' A parameter value: its TYPE_INFO, then the value, read as .NET value (DBNull for NULL).
    Private Shared Function ReadValue(r As BinaryReader) As Object
        Dim type = r.ReadByte()
        Select Case type
            Case &H26, &H68, &H6D, &H6F, &H6E     ' INTN, BITN, FLTN, DATETIMN, MONEYN
                r.ReadByte()
                Dim len = r.ReadByte()
                If len = 0 Then Return DBNull.Value
                Dim b = r.ReadBytes(len)
                Select Case type
                    Case &H26
                        Select Case len
                            Case 1 : Return CLng(b(0))
                            Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                            Case 4 : Return CLng(BitConverter.ToInt32(b, 0))
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(len = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6E
                        If len = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
                        Return ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
                    Case Else
                        If len = 4 Then Return New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
                End Select
            Case &H6A, &H6C                         ' DECIMALN, NUMERICN
                r.ReadByte()
                r.ReadByte()
                Dim scale = r.ReadByte()
                Dim len = r.ReadByte()
                If len = 0 Then Return DBNull.Value
                Dim sign = r.ReadByte()
                Dim mag = r.ReadBytes(len - 1).Concat(New Byte(11) {}).ToArray()
                Dim d = New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), sign = 0, scale)
                Return d
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD  ' NVARCHAR, NCHAR, VARCHAR, CHAR, VARBINARY, BINARY
                Dim max = r.ReadUInt16()
                If type <> &HA5 AndAlso type <> &HAD Then r.ReadBytes(5)
                Dim b As Byte()
                If max = &HFFFF Then
                    Dim total = r.ReadUInt64()
                    If total = ULong.MaxValue Then Return DBNull.Value
                    Dim ms As New MemoryStream
                    Do
                        Dim n = r.ReadInt32()
                        If n = 0 Then Exit Do
                        ms.Write(r.ReadBytes(n), 0, n)
                    Loop
                    b = ms.ToArray()
                Else
                    Dim n = r.ReadUInt16()
                    If n = &HFFFF Then Return DBNull.Value
                    b = r.ReadBytes(n)
                End If
                If type = &HE7 OrElse type = &HEF Then Return Encoding.Unicode.GetString(b)
                If type = &HA7 OrElse type = &HAF Then Return Encoding.GetEncoding(1252).GetString(b)
                Return b
            Case &H63, &H23                          ' NTEXT, TEXT
                r.ReadInt32()
                r.ReadBytes(5)
                Dim n = r.ReadInt32()
                If n = -1 Then Return DBNull.Value
                Dim b = r.ReadBytes(n)
                Return If(type = &H63, Encoding.Unicode.GetString(b), Encoding.GetEncoding(1252).GetString(b))
            Case &H1F
                Return DBNull.Value
            ' Parameter types outside the cases above, such as uniqueidentifier, date, time,
            ' datetime2 or datetimeoffset, are refused here with 8009, though SQL Server accepts
            ' them.
            Case Else
                Throw New TSqlException(8009, "The incoming parameter type 0x" & type.ToString("X2") & " is not supported.")
        End Select
    End Function

    ' Transaction manager: begin, commit, rollback (with an optional new transaction after).
    Private Sub TransactionRequest(msg As Byte())
        Dim r As New BinaryReader(New MemoryStream(msg))
        r.BaseStream.Position = SkipHeaders(msg)
        Dim req = r.ReadUInt16()
        Dim t As New TokenWriter
        Try
            ' The isolation level and transaction name in a begin request are ignored.
            ' Save-transaction and every other request type is refused with 8522, where SQL Server
            ' supports save points.
            Select Case req
                Case 5
                    Sess.BeginTran()
                    TranEnv(t, 8)
                Case 7, 8
                    ' The transaction name of a commit or rollback is read past and never matched
                    ' against save points, so a named rollback here always ends the whole
                    ' transaction.
                    r.ReadBytes(r.ReadByte() * 2)
                    Dim again = r.BaseStream.Position < msg.Length AndAlso (r.ReadByte() And 1) <> 0
                    If req = 7 Then Sess.CommitTran() Else Sess.RollbackTran()
                    TranEnv(t, If(req = 7, 9, 10))
                    If again Then
                        Sess.BeginTran()
                        TranEnv(t, 8)
                    End If
                Case Else
                    Throw New TSqlException(8522, "Transaction manager request " & req & " is not supported.")
            End Select
            t.Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            WriteError(t, ex, "transaction request " & req)
            t.Done(&HFD, 2, 0, 0)
        End Try
        Send(t)
    End Sub
End Class
