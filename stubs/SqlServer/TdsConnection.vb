' Stand-in for Microsoft SQL Server: one client connection speaking TDS 7.4 (no TLS, no MARS) over its own Session.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading

Friend Class TdsConnection
    Private ReadOnly client As TcpClient, net As NetworkStream, dataFolder As String
    Private packetSize As Integer = 4096
    Private session As Session
    Private loginDatabase As String
    Private tranId As Long
    Private Shared lastTranId As Long

    Sub New(client As TcpClient, dataFolder As String)
        Me.client = client : Me.dataFolder = dataFolder
        client.NoDelay = True
        net = client.GetStream()
    End Sub

    Sub Serve()
        Try
            Do
                Dim type = 0, status = 0
                Dim req = Receive(type, status)
                If req Is Nothing Then Exit Do
                Dim w As New TdsWriter, newSize = 0
                Try
                    If (status And &H18) <> 0 AndAlso session IsNot Nothing Then Reset((status And &H10) <> 0)
                    Select Case type
                        Case &H12 : w.Bytes({0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 4, 4, 0, 38, 0, 1, &HFF,
                                             16, 0, 3, &HE8, 0, 0, 2, 0, 0, 0, 0, 0, 0})   ' PRELOGIN: version, no encryption, MARS off
                        Case &H10 : newSize = Login(req, w)
                        Case 1 : Batch(New TdsReader(req), w)
                        Case 3 : Rpc(New TdsReader(req), w)
                        Case 14 : Tm(New TdsReader(req), w)
                        Case 6 : w.Done(&HFD, &H20, 0, 0)
                        Case Else : Throw New SqlServerError(4002, "Unsupported TDS packet type " & type & ".")
                    End Select
                Catch ex As Exception When Not TypeOf ex Is IOException
                    w = New TdsWriter
                    w.Done(&HFD, Fail(w, ex), 0, 0)
                End Try
                Send(w)
                If type = &H10 Then
                    If newSize = 0 Then Exit Do
                    packetSize = newSize
                End If
            Loop
        Catch ex As Exception
            If Not TypeOf ex Is IOException AndAlso Not TypeOf ex Is SocketException Then Console.Error.WriteLine(ex)
        End Try
        Try
            client.Close()
            If session IsNot Nothing Then session.Close()
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
        End Try
    End Sub

    ' Reads one message (packets up to the one with status EOM); Nothing when the client has gone.
    Private Function Receive(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream, hdr(7) As Byte
        Do
            If Not ReadFull(hdr) Then Return Nothing
            type = hdr(0) : status = status Or hdr(1)
            Dim body((CInt(hdr(2)) << 8 Or hdr(3)) - 9) As Byte
            If Not ReadFull(body) Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (hdr(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Function ReadFull(buf As Byte()) As Boolean
        Dim off = 0
        While off < buf.Length
            Dim n = net.Read(buf, off, buf.Length - off)
            If n <= 0 Then Return False
            off += n
        End While
        Return True
    End Function

    ' Sends the token stream as a tabular result message in packets of the negotiated size.
    Private Sub Send(w As TdsWriter)
        Dim data = w.Buf.ToArray(), off = 0, id = 1, output As New MemoryStream
        Do
            Dim n = Math.Min(packetSize - 8, data.Length - off), last = off + n >= data.Length
            ' Every packet header carries the same fixed SPID whatever the connection, whereas SQL
            ' Server puts each session's own SPID there.
            output.Write({4, If(last, 1, 0), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 51, CByte(id And &HFF), 0}, 0, 8)
            output.Write(data, off, n)
            off += n : id += 1
            If last Then Exit Do
        Loop
        output.WriteTo(net)
    End Sub

    ' ERROR (or INFO) token for an exception; returns the DONE status to send with it.
    Private Shared Function Fail(w As TdsWriter, ex As Exception) As Integer
        Dim se = TryCast(ex, SqlServerError)
        Dim severity = If(se Is Nothing, 16, se.Severity)
        w.Message(If(se Is Nothing, 50000, se.Number), If(se Is Nothing, 1, se.State), severity, ex.Message)
        Return If(severity > 10, 2, 0)
    End Function

    ' LOGIN7: opens the session on the requested database; returns the packet size, 0 when the login failed.
    Private Function Login(d As Byte(), w As TdsWriter) As Integer
        Dim size = BitConverter.ToInt32(d, 8)
        ' Only the database name is read from LOGIN7; the user name and password are never
        ' checked, unlike SQL Server, which authenticates the login before it opens a session.
        Dim db = Text.Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, 68), BitConverter.ToUInt16(d, 70) * 2)
        If db = "" Then db = "master"
        Try
            ' SQL Server itself refuses such a login with error 4060 rather than creating the
            ' database.
            session = New Session(dataFolder, db, True)   ' an unknown database is created empty
        Catch ex As Exception
            w.Message(4060, 1, 14, ex.Message)
            w.Done(&HFD, 2, 0, 0)
            Return 0
        End Try
        loginDatabase = db
        size = If(size <= 0, 4096, Math.Max(512, Math.Min(32767, size)))
        w.EnvChange(1, db, "master")
        w.EnvBytes(7, TdsWriter.Collation, {})
        w.LoginAck()
        w.EnvChange(4, size.ToString(), "4096")
        w.Done(&HFD, 0, 0, 0)
        Return size
    End Function

    ' Connection reset of a pooled connection: a fresh session on the login database (keeping an open transaction if asked).
    Private Sub Reset(keepTran As Boolean)
        If keepTran AndAlso session.InTransaction Then
            session.Database = loginDatabase
            Return
        End If
        session.Close()
        session = Nothing
        session = New Session(dataFolder, loginDatabase)
        tranId = 0
    End Sub

    Private Sub Batch(r As TdsReader, w As TdsWriter)
        r.SkipAllHeaders()
        Run(w, r.Str((r.Data.Length - r.Pos) \ 2), Nothing, False)
    End Sub

    ' Runs a statement text: env changes, then a result or count per statement, each closed by DONE (DONEINPROC inside an RPC).
    ' Returns False on error (the ERROR token is written; inside an RPC the caller writes DONEPROC).
    Private Function Run(w As TdsWriter, sql As String, params As IList(Of SqlParam), inProc As Boolean) As Boolean
        Dim wasTran = session.InTransaction, db = session.Database
        Dim results As List(Of SqlResult) = Nothing, err As Exception = Nothing
        Try
            results = session.Execute(sql, params)
        Catch ex As Exception
            err = ex
        End Try
        If Not String.Equals(session.Database, db, StringComparison.OrdinalIgnoreCase) Then w.EnvChange(1, session.Database, db)
        If session.InTransaction AndAlso Not wasTran Then
            tranId = Interlocked.Increment(lastTranId)
            w.EnvTran(8, tranId)
        ElseIf wasTran AndAlso Not session.InTransaction Then
            w.EnvTran(If(err IsNot Nothing OrElse Regex.IsMatch(sql, "\bROLLBACK\b", RegexOptions.IgnoreCase), 10, 9), tranId)
            tranId = 0
        End If
        If err IsNot Nothing Then
            Dim st = Fail(w, err)
            If Not inProc Then w.Done(&HFD, st, 0, 0)
            Return st = 0
        End If
        Dim token = If(inProc, &HFF, &HFD)
        For i = 0 To results.Count - 1
            Dim res = results(i), more = If(inProc OrElse i < results.Count - 1, 1, 0)
            If res.Columns IsNot Nothing AndAlso res.Columns.Count > 0 Then
                w.Result(res)
                w.Done(token, more Or &H10, &HC1, If(res.Rows Is Nothing, 0, res.Rows.Count))
            ElseIf res.RowsAffected >= 0 Then
                w.Done(token, more Or &H10, &HC3, res.RowsAffected)
            Else
                w.Done(token, more, 0, 0)
            End If
        Next
        If results.Count = 0 AndAlso Not inProc Then w.Done(&HFD, 0, 0, 0)
        Return True
    End Function

    ' RPC: sp_executesql (statement, declaration, typed parameters) or a procedure by name; several may be batched.
    Private Sub Rpc(r As TdsReader, w As TdsWriter)
        r.SkipAllHeaders()
        Do
            Dim nameLen = r.U16()
            Dim proc = If(nameLen = &HFFFF, "#" & r.U16(), r.Str(nameLen))
            r.U16()   ' option flags
            Dim ps As New List(Of SqlParam)
            Do While Not r.AtEnd AndAlso r.Data(r.Pos) <> &H80 AndAlso r.Data(r.Pos) < &HFE
                Dim p As New SqlParam With {.Name = r.BVarChar()}
                r.B()   ' status flags; output parameters are not sent back
                p.Value = r.Value(p.TypeName)
                ps.Add(p)
            Loop
            Dim last = r.AtEnd
            If Not last Then r.Pos += 1
            Dim ok As Boolean
            If proc = "#10" OrElse proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim decl = If(ps.Count > 1, Convert.ToString(ps(1).Value), "")
                Dim types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each m As Match In Regex.Matches(decl, "(@[\w@#$]+)\s+(?:\w+\.)?\[?(\w+)")
                    types(m.Groups(1).Value) = m.Groups(2).Value.ToLowerInvariant()
                Next
                Dim args = ps.Skip(2).ToList()
                For Each a In args
                    If types.ContainsKey(a.Name) Then a.TypeName = types(a.Name)
                Next
                ok = Run(w, Convert.ToString(ps(0).Value), args, True)
            ElseIf proc.StartsWith("#") Then
                ' Every procedure id other than the one for sp_executesql is refused here, while
                ' SQL Server also runs the other well-known ids such as sp_prepare, sp_execute and
                ' sp_prepexec.
                w.Message(2812, 1, 16, "Could not find stored procedure with id " & proc.Substring(1) & ".")
                ok = False
            Else
                ok = Run(w, "EXEC " & proc & " " & String.Join(", ", ps.Select(Function(p) p.Name & " = " & p.Name)), ps, True)
            End If
            ' The return status is fixed at 0 on success and -6 on failure instead of the value
            ' the procedure returns, as SQL Server would send, and no RETURNVALUE tokens follow
            ' for output parameters.
            w.B(&H79) : w.I32(If(ok, 0, -6))   ' RETURNSTATUS
            w.Done(&HFE, If(ok, 0, 2) Or If(last, 0, 1), 0, 0)
            If last Then Exit Do
        Loop
    End Sub

    ' Transaction manager request: begin, commit, rollback; distributed ones are refused.
    Private Sub Tm(r As TdsReader, w As TdsWriter)
        r.SkipAllHeaders()
        Dim kind = r.U16()
        Select Case kind
            ' The requested isolation level is never read, whereas SQL Server applies it to the
            ' new transaction.
            Case 5   ' isolation level, name: SQLite transactions are serializable
                session.BeginTransaction()
                tranId = Interlocked.Increment(lastTranId)
                w.EnvTran(8, tranId)
            Case 7, 8   ' name, flag to begin a new transaction at once
                r.BVarChar()
                Dim again = Not r.AtEnd AndAlso (r.B() And 1) <> 0
                If Not session.InTransaction Then Throw New SqlServerError(If(kind = 7, 3902, 3903),
                    "The " & If(kind = 7, "COMMIT", "ROLLBACK") & " TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                If kind = 7 Then session.Commit() Else session.Rollback()
                w.EnvTran(kind + 2, tranId)
                tranId = 0
                If again Then
                    session.BeginTransaction()
                    tranId = Interlocked.Increment(lastTranId)
                    w.EnvTran(8, tranId)
                End If
            Case Else
                Throw New SqlServerError(8501, "Distributed transactions are not supported by this server.")
        End Select
        w.Done(&HFD, 0, 0, 0)
    End Sub
End Class
