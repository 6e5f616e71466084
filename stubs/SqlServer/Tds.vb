' Stands in for SQL Server for the user editor: the TDS side of one client connection
' (PRELOGIN without TLS, LOGIN7, SQL_BATCH and RPC sp_executesql), over an SqlEngine.
Imports System.Net.Sockets

Public Class TdsSession

    Const PacketSize As Integer = 4096
    ' SQL_Latin1_General_CP1_CI_AS: LCID 1033, case and accent flags, sort id 52 (code page 1252).
    Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(1252)

    Private ReadOnly stream As NetworkStream
    Private ReadOnly engine As SqlEngine
    Private ReadOnly login As String, password As String, database As String

    Public Sub New(client As TcpClient, engine As SqlEngine, login As String, password As String, database As String)
        Me.stream = client.GetStream()
        Me.engine = engine
        Me.login = login
        Me.password = password
        Me.database = database
    End Sub

    ''' <summary>Answers one message at a time until the client goes away.</summary>
    Public Sub Run()
        Try
            Dim type As Byte
            Dim message As Byte() = ReadMessage(type)
            Do While message IsNot Nothing
                Select Case type
                    Case &H12 : Send(Prelogin())
                    Case &H10
                        Dim reply = LoginReply(New BinaryReader(New MemoryStream(message)))
                        Send(reply.Item1)
                        If Not reply.Item2 Then Exit Do
                    Case &H1 : Send(Batch(message))
                    Case &H3 : Send(Rpc(message))
                    Case &H6 : Send(Done(&HFD, &H20, 0, -1))
                    Case Else : Exit Do
                End Select
                message = ReadMessage(type)
            Loop
        Catch ex As IOException
        Finally
            stream.Close()
        End Try
    End Sub

    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim body As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not ReadExactly(header) Then Return Nothing
            type = header(0)
            Dim data(((CInt(header(2)) << 8) Or header(3)) - 9) As Byte
            If Not ReadExactly(data) Then Return Nothing
            body.Write(data, 0, data.Length)
        Loop Until (header(1) And 1) = 1
        Return body.ToArray()
    End Function

    Private Function ReadExactly(buffer As Byte()) As Boolean
        Dim got As Integer = 0
        Do While got < buffer.Length
            Dim n = stream.Read(buffer, got, buffer.Length - got)
            If n = 0 Then Return False
            got += n
        Loop
        Return True
    End Function

    ''' <summary>Sends a reply as tabular-result packets of at most PacketSize bytes.</summary>
    Private Sub Send(payload As Byte())
        Dim offset As Integer = 0, id As Integer = 1
        Do
            Dim size = Math.Min(PacketSize - 8, payload.Length - offset)
            Dim last = offset + size >= payload.Length
            Dim total = size + 8
            stream.Write({&H4, If(last, CByte(1), CByte(0)), CByte(total >> 8), CByte(total And &HFF), 0, 0, CByte(id And &HFF), 0}, 0, 8)
            stream.Write(payload, offset, size)
            offset += size
            id += 1
            If last Then Exit Do
        Loop
    End Sub

    Private Shared Function Prelogin() As Byte()
        ' VERSION 16.0, ENCRYPTION = NOT_SUP, INSTOPT = 0 (instance accepted), THREADID, MARS off.
        Dim options = {(CByte(0), New Byte() {16, 0, 0, 0, 0, 0}), (CByte(1), New Byte() {2}),
                       (CByte(2), New Byte() {0}), (CByte(3), New Byte() {0, 0, 0, 0}), (CByte(4), New Byte() {0})}
        Dim ms As New MemoryStream()
        Dim offset = options.Length * 5 + 1
        For Each opt In options
            ms.Write({opt.Item1, CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(opt.Item2.Length)}, 0, 5)
            offset += opt.Item2.Length
        Next
        ms.WriteByte(&HFF)
        For Each opt In options
            ms.Write(opt.Item2, 0, opt.Item2.Length)
        Next
        Return ms.ToArray()
    End Function

    ''' <summary>Checks LOGIN7's login, password and database; the Boolean says whether the login stands.</summary>
    Private Function LoginReply(r As BinaryReader) As Tuple(Of Byte(), Boolean)
        Dim field = Function(at As Integer, scrambled As Boolean) As String
                        r.BaseStream.Position = at
                        Dim offset = r.ReadUInt16(), length = r.ReadUInt16()
                        r.BaseStream.Position = offset
                        Dim bytes = r.ReadBytes(length * 2)
                        If scrambled Then
                            For i = 0 To bytes.Length - 1
                                Dim b = bytes(i) Xor &HA5
                                bytes(i) = CByte(((b And &HF) << 4) Or (b >> 4))
                            Next
                        End If
                        Return Encoding.Unicode.GetString(bytes)
                    End Function
        Dim user = field(40, False), pass = field(44, True), db = field(68, False)
        If db = "" Then db = database
        Dim w As New TokenWriter()
        If user <> login OrElse pass <> password Then
            w.Error(18456, 14, "Login failed for user '" & user & "'.")
        ElseIf Not String.Equals(db, database, StringComparison.OrdinalIgnoreCase) Then
            w.Error(4060, 11, "Cannot open database """ & db & """ requested by the login. The login failed.")
        Else
            w.EnvChange(1, database, "master")
            w.EnvChangeBytes(7, Collation)
            ' The packet size the client asks for in LOGIN7 is not read, and the reply always
            ' announces 4096; SQL Server normally agrees to the client's requested size.
            w.EnvChange(4, PacketSize.ToString(), PacketSize.ToString())
            Dim ack As New TokenWriter()
            ack.W.Write(CByte(1))
            ack.W.Write(New Byte() {&H74, 0, 0, 4})
            ack.BVarChar("Microsoft SQL Server")
            ack.W.Write(New Byte() {16, 0, 0, 0})
            w.W.Write(CByte(&HAD))
            w.W.Write(CUShort(ack.Length))
            w.W.Write(ack.ToArray())
            w.Done(&HFD, 0, 0, -1)
            Return Tuple.Create(w.ToArray(), True)
        End If
        w.Done(&HFD, 2, 0, -1)
        Return Tuple.Create(w.ToArray(), False)
    End Function

    Private Shared Function Done(token As Byte, status As Integer, command As Integer, count As Long) As Byte()
        Dim w As New TokenWriter()
        w.Done(token, status, command, count)
        Return w.ToArray()
    End Function

    Private Shared Function SkipHeaders(r As BinaryReader) As BinaryReader
        r.BaseStream.Position = r.ReadUInt32()
        Return r
    End Function

    Private Function Batch(message As Byte()) As Byte()
        Dim r = SkipHeaders(New BinaryReader(New MemoryStream(message)))
        Dim text = Encoding.Unicode.GetString(r.ReadBytes(CInt(r.BaseStream.Length - r.BaseStream.Position)))
        Dim w As New TokenWriter()
        Dim failed = w.Results(engine.Execute(text, New List(Of Variable)), False)
        w.Done(&HFD, If(failed, 2, 0), 0, -1)
        Return w.ToArray()
    End Function

    ''' <summary>sp_executesql (procedure id 10): the statement, its declarations, then the named values.</summary>
    Private Function Rpc(message As Byte()) As Byte()
        Dim r = SkipHeaders(New BinaryReader(New MemoryStream(message)))
        Dim w As New TokenWriter()
        ' Only calls by procedure id are served. A stored procedure called by name, as SqlClient
        ' sends for CommandType.StoredProcedure, gets error 2812 here, although SQL Server would
        ' run it.
        If r.ReadUInt16() <> &HFFFF OrElse r.ReadUInt16() <> 10 Then
            w.Error(2812, 16, "Only sp_executesql is served here.")
            w.Done(&HFE, 2, 0, -1)
            Return w.ToArray()
        End If
        r.ReadUInt16()
        Dim params As New List(Of Variable)
        Do While r.BaseStream.Position < r.BaseStream.Length
            params.Add(ReadParameter(r))
        Loop
        ' The declaration string in the second value is skipped, so each value keeps the type the
        ' client sent rather than being converted to the declared type as SQL Server does.
        Dim failed = w.Results(engine.Execute(CStr(params(0).Value), params.GetRange(2, params.Count - 2)), True)
        ' No RETURNVALUE tokens are written, so OUTPUT parameters of sp_executesql are not sent
        ' back, unlike SQL Server.
        w.W.Write(CByte(&H79))
        w.W.Write(If(failed, -6, 0))
        w.Done(&HFE, If(failed, 2, 0), 0, -1)
        Return w.ToArray()
    End Function

    Private Shared Function ReadParameter(r As BinaryReader) As Variable
        Dim name = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
        r.ReadByte()
        Dim type = r.ReadByte()
        Select Case type
            Case &H26, &H68, &H6F
                r.ReadByte()
                Dim length = r.ReadByte()
                Dim data = r.ReadBytes(length)
                If length = 0 Then Return New Variable(name, New SqlType(If(type = &H26, "int", If(type = &H68, "bit", "datetime"))), Nothing)
                Select Case type
                    Case &H26 : Return New Variable(name, New SqlType("int"), If(length = 8, CObj(BitConverter.ToInt64(data, 0)), CObj(BitConverter.ToInt32(data, 0))))
                    Case &H68 : Return New Variable(name, New SqlType("bit"), data(0) <> 0)
                    Case Else : Return New Variable(name, New SqlType("datetime"), FromDateTime(data))
                End Select
            Case &HE7, &HA7, &HA5, &HAD
                Dim maxLength = r.ReadUInt16()
                If type = &HE7 OrElse type = &HA7 Then r.ReadBytes(5)
                Dim data As Byte()
                If maxLength = &HFFFF Then
                    data = ReadPlp(r)
                Else
                    Dim length = r.ReadUInt16()
                    data = If(length = &HFFFF, Nothing, r.ReadBytes(length))
                End If
                Dim typeName = If(type = &HE7, "nvarchar", If(type = &HA7, "varchar", If(type = &HA5, "varbinary", "binary")))
                Dim sqlType = New SqlType(typeName, If(maxLength = &HFFFF, -1, If(type = &HE7, maxLength \ 2, CInt(maxLength))))
                If data Is Nothing OrElse type = &HA5 OrElse type = &HAD Then Return New Variable(name, sqlType, data)
                Return New Variable(name, sqlType, If(type = &HE7, Encoding.Unicode, Latin1).GetString(data))
            Case Else
                ' Any other parameter type, such as decimal, float or uniqueidentifier, ends the
                ' connection here, where SQL Server accepts it.
                Throw New IOException("Parameter type " & type & " is not served here.")
        End Select
    End Function

    Private Shared Function ReadPlp(r As BinaryReader) As Byte()
        If r.ReadUInt64() = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim data As New MemoryStream()
        Dim chunk = r.ReadUInt32()
        Do While chunk > 0
            data.Write(r.ReadBytes(CInt(chunk)), 0, CInt(chunk))
            chunk = r.ReadUInt32()
        Loop
        Return data.ToArray()
    End Function

    Private Shared ReadOnly Epoch As New DateTime(1900, 1, 1)

    Private Shared Function FromDateTime(data As Byte()) As DateTime
        Return Epoch.AddDays(BitConverter.ToInt32(data, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(data, 4) * 10 / 3.0))
    End Function

    ''' <summary>Builds the tokens of one reply.</summary>
    Private Class TokenWriter
        Private ReadOnly ms As New MemoryStream()
        Public ReadOnly W As New BinaryWriter(ms, Encoding.Unicode)

        Public ReadOnly Property Length As Integer
            Get
                Return CInt(ms.Length)
            End Get
        End Property

        Public Function ToArray() As Byte()
            Return ms.ToArray()
        End Function

        Public Sub BVarChar(s As String)
            W.Write(CByte(s.Length))
            W.Write(Encoding.Unicode.GetBytes(s))
        End Sub

        Public Sub EnvChange(type As Byte, newValue As String, oldValue As String)
            W.Write(CByte(&HE3))
            W.Write(CUShort(3 + (newValue.Length + oldValue.Length) * 2))
            W.Write(type)
            BVarChar(newValue)
            BVarChar(oldValue)
        End Sub

        Public Sub EnvChangeBytes(type As Byte, newValue As Byte())
            W.Write(CByte(&HE3))
            W.Write(CUShort(3 + newValue.Length))
            W.Write(type)
            W.Write(CByte(newValue.Length))
            W.Write(newValue)
            W.Write(CByte(0))
        End Sub

        Public Sub [Error](number As Integer, severity As Byte, message As String)
            W.Write(CByte(&HAA))
            W.Write(CUShort(4 + 1 + 1 + 2 + message.Length * 2 + 1 + 1 + 4))
            W.Write(number)
            W.Write(CByte(1))
            W.Write(severity)
            W.Write(CUShort(message.Length))
            W.Write(Encoding.Unicode.GetBytes(message))
            W.Write(CByte(0))
            W.Write(CByte(0))
            ' Server and procedure names are sent empty and the line number is always 1, while SQL
            ' Server names itself and reports the line where the error arose.
            W.Write(1)
        End Sub

        ''' <summary>DONE, DONEPROC or DONEINPROC; a count of -1 leaves the count bit off.</summary>
        Public Sub Done(token As Byte, status As Integer, command As Integer, count As Long)
            W.Write(token)
            W.Write(CUShort(status Or If(count >= 0, &H10, 0)))
            W.Write(CUShort(command))
            W.Write(Math.Max(count, 0L))
        End Sub

        ''' <summary>Writes the engine's results; True when one of them is an error.</summary>
        Public Function Results(items As List(Of Object), inProc As Boolean) As Boolean
            Dim doneToken As Byte = If(inProc, CByte(&HFF), CByte(&HFD))
            For Each item In items
                If TypeOf item Is SqlFailure Then
                    Dim f = CType(item, SqlFailure)
                    [Error](f.Number, 16, f.Message)
                    Done(doneToken, 3, 0, -1)
                    Return True
                ElseIf TypeOf item Is ResultSet Then
                    Dim rs = CType(item, ResultSet)
                    ColumnMetadata(rs.Columns)
                    For Each row In rs.Rows
                        W.Write(CByte(&HD1))
                        For i = 0 To row.Length - 1
                            Value(rs.Columns(i).Type, row(i))
                        Next
                    Next
                    Done(doneToken, 1, &HC1, rs.Rows.Count)
                Else
                    Dim d = CType(item, StatementDone)
                    Done(If(d.ProcedureEnd, CByte(&HFE), doneToken), 1, d.Command, d.Count)
                End If
            Next
            Return False
        End Function

        Private Sub ColumnMetadata(columns As List(Of Column))
            W.Write(CByte(&H81))
            W.Write(CUShort(columns.Count))
            For Each c In columns
                W.Write(0)
                ' Every column is flagged nullable whatever the table declared; SQL Server sets
                ' this bit only for nullable columns.
                W.Write(CUShort(1))
                Dim t = c.Type
                Select Case t.Name
                    Case "int" : W.Write(New Byte() {&H26, 4})
                    Case "bit" : W.Write(New Byte() {&H68, 1})
                    Case "datetime" : W.Write(New Byte() {&H6F, 8})
                    Case Else
                        W.Write(TypeCode(t))
                        W.Write(CUShort(If(t.Length < 0, &HFFFF, If(t.Name = "nvarchar", t.Length * 2, t.Length))))
                        If t.Name.EndsWith("char") Then W.Write(Collation)
                End Select
                BVarChar(c.Name)
            Next
        End Sub

        Private Shared Function TypeCode(t As SqlType) As Byte
            Select Case t.Name
                Case "nvarchar" : Return &HE7
                Case "varchar" : Return &HA7
                Case "binary" : Return &HAD
                Case Else : Return &HA5
            End Select
        End Function

        Private Sub Value(t As SqlType, v As Object)
            Select Case t.Name
                Case "int"
                    If v Is Nothing Then W.Write(CByte(0)) Else W.Write(CByte(4)) : W.Write(CInt(v))
                Case "bit"
                    If v Is Nothing Then W.Write(CByte(0)) Else W.Write(CByte(1)) : W.Write(CByte(If(CBool(v), 1, 0)))
                Case "datetime"
                    If v Is Nothing Then
                        W.Write(CByte(0))
                    Else
                        Dim d = CDate(v)
                        W.Write(CByte(8))
                        W.Write(CInt((d.Date - Epoch).TotalDays))
                        W.Write(CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 3 / 10)))
                    End If
                Case Else
                    Dim bytes As Byte() = Nothing
                    If TypeOf v Is String Then
                        bytes = If(t.Name = "nvarchar", Encoding.Unicode, Latin1).GetBytes(CStr(v))
                    ElseIf v IsNot Nothing Then
                        bytes = CType(v, Byte())
                    End If
                    If t.Length >= 0 Then
                        W.Write(If(bytes Is Nothing, &HFFFFUS, CUShort(bytes.Length)))
                        If bytes IsNot Nothing Then W.Write(bytes)
                    ElseIf bytes Is Nothing Then
                        W.Write(&HFFFFFFFFFFFFFFFFUL)
                    Else
                        W.Write(CULng(bytes.Length))
                        If bytes.Length > 0 Then W.Write(bytes.Length) : W.Write(bytes)
                        W.Write(0)
                    End If
            End Select
        End Sub
    End Class
End Class
