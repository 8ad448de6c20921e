' A plain stand-in for SQL Server for this program (not SQL Server): it listens on 127.0.0.1 and speaks the part of
' TDS 7.4 that Mono's System.Data.SqlClient sends (pre-login without encryption, login7, SQL batches, RPC of
' sp_executesql and of stored procedures, transaction manager requests, attention, SqlBulkCopy's bulk load), and hands every statement to an
' in-memory SQLite database loaded at start from the program's database script. A stored procedure (CREATE PROCEDURE
' in the script or from a client) is kept by name and runs its body's statements with its parameters bound; a batch's
' DECLAREd variables are bound the same way in its later statements.
' Usage: mono SqlServer.exe [port (1433)] [database script folder]
Public Module Program
    ''' <summary>
    ''' Every session runs its statements on this one in-memory connection under DbLock, so one
    ''' session sees another's uncommitted changes at once and never waits on row locks, unlike SQL
    ''' Server, whose default read committed isolation hides uncommitted rows from other sessions.
    ''' </summary>
    Public Db As SqliteConnection
    Public ReadOnly DbLock As New Object

    Public Function Main(args As String()) As Integer
        Dim port = If(args.Length > 0, CInt(args(0)), 1433)
        Dim folder = If(args.Length > 1, args(1), "Database")
        SqlFunctions.RegisterAll()
        Db = New SqliteConnection("Data Source=:memory:")
        Db.Open()
        ScriptLoader.Load(folder)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
        Dim sessionId = 50
        Do
            Dim client = listener.AcceptTcpClient()
            sessionId += 1
            Dim session As New TdsSession(client, sessionId)
            Dim worker As New Threading.Thread(AddressOf session.Run) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function
End Module

''' <summary>One client connection: reads TDS messages and answers them with token streams.</summary>
Public Class TdsSession
    Private Const ServerName As String = "SqlServerStandIn"
    ' Thai_CI_AS (LCID 0x041E, case/kana/width insensitive): the code page the client uses for varchar parameters.
    Private Shared ReadOnly Collation As Byte() = {&H1E, &H4, &HD0, &H0, &H0}
    Private ReadOnly Client As TcpClient
    Private ReadOnly Net As NetworkStream
    Private ReadOnly Id As Integer
    Private PacketSize As Integer = 4096
    Private TranCount As Integer
    Private Captured As List(Of Object()) ' the rows a procedure run by INSERT ... EXEC selects
    Private FmtOnly As Boolean ' SET FMTONLY ON: a SELECT gives its columns and no rows
    Private BulkTable As String ' the table of the last "insert bulk", which the bulk load message fills
    Private ReadOnly Out As New MemoryStream
    Private ReadOnly W As New BinaryWriter(Out)

    Public Sub New(client As TcpClient, id As Integer)
        Me.Client = client
        client.NoDelay = True
        Net = client.GetStream()
        Me.Id = id
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte, status As Byte
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                SyncLock DbLock
                    If (status And &H8) <> 0 Then RollbackAll()
                    Select Case type
                        Case &H12 : PreLogin()
                        Case &H10 : Login(msg)
                        Case &H1 : ExecuteBatch(Encoding.Unicode.GetString(msg, HeadersLength(msg), msg.Length - HeadersLength(msg)), Nothing, False)
                        Case &H3 : Rpc(msg)
                        Case &HE : TransactionRequest(msg)
                        Case &H6 : Done(&HFD, &H20, 0, 0)
                        Case &H7 : BulkLoad(msg)
                        Case Else
                            ErrorToken(50000, "Unsupported TDS message type " & type)
                            Done(&HFD, 2, 0, 0)
                    End Select
                End SyncLock
                Send(&H4)
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Finally
            SyncLock DbLock
                RollbackAll()
            End SyncLock
            Client.Close()
        End Try
    End Sub

    ' ---- packets ----

    Private Function ReadExact(n As Integer) As Byte()
        Dim buf(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim k = Net.Read(buf, got, n - got)
            If k <= 0 Then Return Nothing
            got += k
        End While
        Return buf
    End Function

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim body As New MemoryStream
        Dim first = True
        Do
            Dim head = ReadExact(8)
            If head Is Nothing Then Return Nothing
            ' an attention in the middle of a message drops the part sent (the client stopped writing it, e.g. on a value
            ' out of range) and is answered as an attention
            If first OrElse head(0) = &H6 Then type = head(0) : status = head(1) : first = False : body.SetLength(0)
            Dim length = head(2) * 256 + head(3)
            If length > 8 Then
                Dim data = ReadExact(length - 8)
                If data Is Nothing Then Return Nothing
                body.Write(data, 0, data.Length)
            End If
            If (head(1) And 1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Private Sub Send(type As Byte)
        W.Flush()
        Dim data = Out.ToArray()
        Out.SetLength(0)
        Dim chunk = Math.Min(PacketSize, 4096) - 8
        Dim pos = 0, packetId = 1
        Do
            Dim n = Math.Min(chunk, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim head As Byte() = {type, CByte(If(last, 1, 0)), CByte((n + 8) \ 256), CByte((n + 8) Mod 256), 0, CByte(Id), CByte(packetId Mod 256), 0}
            Dim packet(n + 7) As Byte
            head.CopyTo(packet, 0)
            Array.Copy(data, pos, packet, 8, n)
            Net.Write(packet, 0, packet.Length)
            pos += n
            packetId += 1
            If last Then Exit Do
        Loop
    End Sub

    Private Shared Function HeadersLength(msg As Byte()) As Integer
        Dim total = If(msg.Length >= 4, BitConverter.ToInt32(msg, 0), 0)
        Return If(total >= 4 AndAlso total <= msg.Length AndAlso total < 1024, total, 0)
    End Function

    ' ---- tokens ----

    Private Sub BVarChar(s As String)
        W.Write(CByte(s.Length))
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub EnvChange(kind As Byte, newValue As String, oldValue As String)
        W.Write(CByte(&HE3))
        W.Write(CUShort(3 + 2 * (newValue.Length + oldValue.Length)))
        W.Write(kind)
        BVarChar(newValue)
        BVarChar(oldValue)
    End Sub

    Private Sub EnvChangeBytes(kind As Byte, newValue As Byte(), oldValue As Byte())
        W.Write(CByte(&HE3))
        W.Write(CUShort(3 + newValue.Length + oldValue.Length))
        W.Write(kind)
        W.Write(CByte(newValue.Length)) : W.Write(newValue)
        W.Write(CByte(oldValue.Length)) : W.Write(oldValue)
    End Sub

    Private Sub ErrorToken(number As Integer, message As String, Optional severity As Byte = 16)
        If message.Length > 2000 Then message = message.Substring(0, 2000)
        W.Write(CByte(&HAA))
        W.Write(CUShort(4 + 1 + 1 + 2 + 2 * message.Length + 1 + 2 * ServerName.Length + 1 + 4))
        W.Write(number)
        W.Write(CByte(1))
        W.Write(severity)
        W.Write(CUShort(message.Length))
        W.Write(Encoding.Unicode.GetBytes(message))
        BVarChar(ServerName)
        BVarChar("")
        ' Every error carries state 1 and line number 1, unlike SQL Server, which reports the line
        ' of the batch or procedure where the error arose.
        W.Write(1)
    End Sub

    ''' <summary>DONE (0xFD), DONEPROC (0xFE) or DONEINPROC (0xFF); status 1 more, 2 error, 0x10 count valid, 0x20 attention.</summary>
    Private Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        W.Write(token)
        W.Write(CUShort(status))
        W.Write(CUShort(curCmd))
        W.Write(count)
    End Sub

    ' ---- pre-login and login ----

    Private Sub PreLogin()
        ' VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID, MARS, terminator.
        Dim data As Byte()() = {New Byte() {11, 0, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim offset = data.Length * 5 + 1
        For i = 0 To data.Length - 1
            W.Write(CByte(i))
            W.Write(CByte(offset \ 256)) : W.Write(CByte(offset Mod 256))
            W.Write(CByte(0)) : W.Write(CByte(data(i).Length))
            offset += data(i).Length
        Next
        W.Write(CByte(&HFF))
        For Each d In data
            W.Write(d)
        Next
    End Sub

    Private Shared Function LoginString(msg As Byte(), at As Integer) As String
        Dim offset = BitConverter.ToUInt16(msg, at), length = BitConverter.ToUInt16(msg, at + 2)
        Return Encoding.Unicode.GetString(msg, offset, length * 2)
    End Function

    ''' <summary>
    ''' No user name or password is read or checked, and the requested database is never looked up,
    ''' so any login succeeds, unlike SQL Server, which refuses a wrong login or a database that
    ''' does not exist.
    ''' </summary>
    Private Sub Login(msg As Byte())
        Dim requested = BitConverter.ToInt32(msg, 8)
        Dim database = LoginString(msg, 68)
        If database = "" Then database = "master"
        EnvChange(1, database, "master")
        EnvChangeBytes(7, Collation, New Byte() {})
        EnvChange(2, "us_english", "")
        Dim progName = "Microsoft SQL Server"
        W.Write(CByte(&HAD))
        W.Write(CUShort(1 + 4 + 1 + 2 * progName.Length + 4))
        W.Write(CByte(1))
        W.Write(New Byte() {&H74, 0, 0, 4})
        BVarChar(progName)
        W.Write(New Byte() {11, 0, 0, 0})
        If requested >= 512 AndAlso requested <= 32767 Then PacketSize = requested
        EnvChange(4, PacketSize.ToString(), "4096")
        Done(&HFD, 0, 0, 0)
    End Sub

    ' ---- transactions: each open transaction of a session is a SQLite savepoint on the shared connection ----

    Private Function Descriptor() As Byte()
        Return BitConverter.GetBytes(CLng(Id))
    End Function

    Private Sub BeginTran()
        TranCount += 1
        If TranCount > 1 Then Return
        SqlFunctions.Exec("SAVEPOINT tx" & Id)
        EnvChangeBytes(8, Descriptor(), New Byte() {})
    End Sub

    Private Function CommitTran() As Boolean
        If TranCount = 0 Then
            ErrorToken(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
            Return False
        End If
        TranCount -= 1
        If TranCount = 0 Then
            Try
                SqlFunctions.Exec("RELEASE tx" & Id)
            Catch ex As SqliteException
            End Try
            EnvChangeBytes(9, New Byte() {}, Descriptor())
        End If
        Return True
    End Function

    Private Function RollbackTran() As Boolean
        If TranCount = 0 Then
            ErrorToken(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
            Return False
        End If
        RollbackAll()
        EnvChangeBytes(10, New Byte() {}, Descriptor())
        Return True
    End Function

    Private Sub RollbackAll()
        If TranCount = 0 Then Return
        TranCount = 0
        Try
            SqlFunctions.Exec("ROLLBACK TO tx" & Id)
            SqlFunctions.Exec("RELEASE tx" & Id)
        Catch ex As SqliteException
        End Try
    End Sub

    Private Sub TransactionRequest(msg As Byte())
        Dim request = BitConverter.ToUInt16(msg, HeadersLength(msg))
        Dim ok = True
        Select Case request
            Case 5 : BeginTran()
            Case 7 : ok = CommitTran()
            Case 8 : ok = RollbackTran()
            ' A save point request only answers DONE, and a later rollback request always undoes
            ' the whole transaction, unlike SQL Server, where a rollback naming a save point
            ' undoes only the work after it.
            Case 9 ' save point: nothing to keep
            Case Else
                ErrorToken(50000, "Unsupported transaction manager request " & request)
                ok = False
        End Select
        Done(&HFD, If(ok, 0, 2), 0, 0)
    End Sub

    ' ---- SqlBulkCopy's bulk load: COLMETADATA, then a ROW per row, into the table of the last "insert bulk" ----

    Private Sub BulkLoad(msg As Byte())
        Dim r As New BinaryReader(New MemoryStream(msg))
        Dim names As New List(Of String), infos As New List(Of Byte())
        Dim count = 0
        Try
            While r.BaseStream.Position < msg.Length
                Dim token = r.ReadByte()
                If token = &H81 Then
                    For i = 1 To r.ReadUInt16()
                        r.ReadBytes(6) ' user type, flags
                        Dim start = CInt(r.BaseStream.Position)
                        r.ReadBytes(1 + TdsValues.InfoLength(msg(start)))
                        infos.Add(msg.Skip(start).Take(CInt(r.BaseStream.Position) - start).ToArray())
                        names.Add(Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2)))
                    Next
                ElseIf token = &HD1 Then
                    Dim values = infos.Select(Function(info, i) New KeyValuePair(Of String, Object)("@p" & i, TdsValues.ReadParameter(r, New BinaryReader(New MemoryStream(info))))).ToList()
                    Using cmd = Command(TSql.Translate("INSERT INTO " & BulkTable & " (" & String.Join(", ", names.Select(Function(n) "[" & n & "]")) & ") VALUES (" & String.Join(", ", values.Select(Function(v) v.Key)) & ")"), values)
                        cmd.ExecuteNonQuery()
                    End Using
                    count += 1
                Else
                    Exit While ' DONE
                End If
            End While
            Done(&HFD, &H10, 0, count)
        Catch ex As Exception
            ErrorToken(If(ex.Message.Contains("UNIQUE"), 2627, If(ex.Message.Contains("NOT NULL"), 515, 50000)), Regex.Replace(ex.Message, "^SQLite error\s*|\s*[\r\n]+\s*", " ").Trim())
            Done(&HFD, 2, 0, 0)
        End Try
    End Sub

    ' ---- SQL batches and RPC ----

    Private Sub Rpc(msg As Byte())
        Dim r As New BinaryReader(New MemoryStream(msg))
        r.BaseStream.Position = HeadersLength(msg)
        Dim nameLength = r.ReadUInt16()
        Dim name As String
        If nameLength = &HFFFF Then
            Dim procId = r.ReadUInt16()
            name = If(procId = 10, "sp_executesql", "procid " & procId)
        Else
            name = Encoding.Unicode.GetString(r.ReadBytes(nameLength * 2))
        End If
        r.ReadUInt16() ' option flags
        Dim values As New List(Of KeyValuePair(Of String, Object))
        Try
            While r.BaseStream.Position < msg.Length
                Dim b = r.ReadByte()
                If b = &H80 OrElse b = &HFF Then Exit While ' a second RPC in the same message is not supported
                Dim pname = Encoding.Unicode.GetString(r.ReadBytes(b * 2)).TrimEnd() ' SQL Server reads "@X " as @X
                r.ReadByte() ' status flags
                values.Add(New KeyValuePair(Of String, Object)(pname, TdsValues.ReadParameter(r)))
            End While
        Catch ex As Exception
            ErrorToken(50000, "Could not read the RPC parameters: " & ex.Message)
            Done(&HFE, 2, 0, 0)
            Return
        End Try
        Dim shortName = name.Substring(name.LastIndexOf("."c) + 1).Trim("["c, "]"c)
        Dim ok = False
        Try
            If shortName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) AndAlso values.Count > 0 Then
                ok = ExecuteBatch(CStr(values(0).Value), values.Skip(2).ToList(), True)
            Else
                ok = RunProcedure(shortName, values)
            End If
        Catch ex As Exception
            ErrorToken(50000, ex.Message)
        End Try
        ' The return status is 0 after success and -6 after failure, whatever the procedure body
        ' does. No RETURNVALUE tokens follow for output parameters. SQL Server instead sends the
        ' value of the procedure's RETURN and each output parameter's final value.
        W.Write(CByte(&H79))
        W.Write(If(ok, 0, -6))
        Done(&HFE, If(ok, 0, 2), 0, 0)
    End Sub

    ''' <summary>Runs each statement of the text; inside an RPC its results end with DONEINPROC.</summary>
    Private Function ExecuteBatch(text As String, parameters As List(Of KeyValuePair(Of String, Object)), inProc As Boolean) As Boolean
        Dim statements = TSql.Split(text)
        ' the batch's variables (DECLARE, SET @v =) go with its parameters to each later statement
        Dim scope As New List(Of KeyValuePair(Of String, Object))(If(parameters, New List(Of KeyValuePair(Of String, Object))))
        Dim declared As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim token As Byte = If(inProc, CByte(&HFF), CByte(&HFD))
        If statements.Count = 0 AndAlso Not inProc Then Done(token, 0, 0, 0)
        For i = 0 To statements.Count - 1
            Dim more = If(inProc OrElse i < statements.Count - 1, 1, 0)
            Dim stmt = statements(i)
            Try
                Dim keyword = Regex.Match(stmt, "^\s*(\w+)(\s+(\w+))?").Groups
                Dim first = keyword(1).Value.ToUpperInvariant(), second = keyword(3).Value.ToUpperInvariant()
                If first = "BEGIN" AndAlso second.StartsWith("TRAN") Then
                    BeginTran()
                    Done(token, more, 0, 0)
                ElseIf first = "COMMIT" OrElse first = "ROLLBACK" Then
                    If Not If(first = "COMMIT", CommitTran(), RollbackTran()) Then
                        Done(token, more Or 2, 0, 0)
                        Return False
                    End If
                    Done(token, more, 0, 0)
                ElseIf first = "CREATE" AndAlso second.StartsWith("PROC") Then
                    Dim proc = TSql.ParseProcedure(stmt)
                    If TSql.Procedures.ContainsKey(proc.Name) Then
                        ErrorToken(2714, "There is already an object named '" & proc.Name & "' in the database.")
                        Done(token, If(inProc, 3, 2), 0, 0)
                        Return False
                    End If
                    TSql.Procedures(proc.Name) = proc
                    Done(token, more, 0, 0)
                ElseIf first = "EXEC" OrElse first = "EXECUTE" OrElse (i = 0 AndAlso (Regex.IsMatch(stmt, "^\s*[\w.\[\]""]+\s*$") OrElse TSql.Procedures.ContainsKey(first))) OrElse
                        (first = "INSERT" AndAlso InsertExec.IsMatch(stmt)) Then
                    ' EXEC name ..., a batch that starts with a procedure's name, or INSERT [INTO] table [(columns)] EXEC name ...
                    Dim insert = InsertExec.Match(stmt)
                    Dim args As New List(Of KeyValuePair(Of String, String))
                    Dim name = TSql.ParseExec(If(insert.Success, insert.Groups("e").Value, stmt), args)
                    Dim outer = Captured, rows = If(insert.Success, New List(Of Object()), outer)
                    Captured = rows
                    Dim ok As Boolean
                    Try
                        ok = RunProcedure(name, args.Select(Function(a) New KeyValuePair(Of String, Object)(a.Key, Evaluate(a.Value, scope))).ToList())
                    Finally
                        Captured = outer
                    End Try
                    If Not ok Then
                        Done(token, If(inProc, 3, 2), 0, 0)
                        Return False
                    End If
                    If insert.Success Then
                        For Each row In rows
                            Dim values = row.Select(Function(v, n) New KeyValuePair(Of String, Object)("@p" & n, v)).ToList()
                            Using cmd = Command(TSql.Translate("INSERT INTO " & insert.Groups("t").Value & " " & insert.Groups("c").Value & " VALUES (" & String.Join(", ", values.Select(Function(v) v.Key)) & ")"), values)
                                cmd.ExecuteNonQuery()
                            End Using
                        Next
                    End If
                    Done(token, more Or If(insert.Success, &H10, 0), If(insert.Success, &HC3, 0), If(insert.Success, rows.Count, 0))
                ElseIf first = "SET" AndAlso Not stmt.Contains("@") Then
                    If second = "FMTONLY" Then FmtOnly = Regex.IsMatch(stmt, "\bON\b", RegexOptions.IgnoreCase)
                    Done(token, more, 0, 0) ' other session options (NOCOUNT, DATEFORMAT ...) have no meaning here
                ElseIf first = "INSERT" AndAlso second = "BULK" Then
                    ' SqlBulkCopy: insert bulk table (columns), then the rows in a bulk load message
                    BulkTable = Regex.Match(stmt, "^\s*insert\s+bulk\s+([^\s(]+)", RegexOptions.IgnoreCase).Groups(1).Value
                    Done(token, more, 0, 0)
                ElseIf first = "DECLARE" Then
                    For Each v In TSql.ParseDeclare(stmt)
                        declared(v(0)) = v(1)
                        Assign(scope, declared, v(0), If(v(2) Is Nothing, DBNull.Value, Evaluate(v(2), scope)))
                    Next
                    Done(token, more, 0, 0)
                ElseIf first = "SET" AndAlso Regex.IsMatch(stmt, "^\s*SET\s+@\w+\s*=", RegexOptions.IgnoreCase) Then
                    Dim m = Regex.Match(stmt, "^\s*SET\s+(@\w+)\s*=(.*)$", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
                    Assign(scope, declared, m.Groups(1).Value, Evaluate(m.Groups(2).Value, scope))
                    Done(token, more, 0, 0)
                Else
                    RunStatement(stmt, scope, token, more)
                End If
            Catch ex As Exception
                Dim message = Regex.Replace(ex.Message, "^SQLite error\s*|\s*[\r\n]+\s*", " ").Trim()
                Console.Error.WriteLine("Error: " & message & " in: " & stmt.Trim())
                ' Only messages containing UNIQUE or NOT NULL get SQL Server's numbers 2627 and
                ' 515. Every other failure, such as a foreign key or check violation, is 50000,
                ' where SQL Server gives 547 for those.
                ErrorToken(If(message.Contains("UNIQUE"), 2627, If(message.Contains("NOT NULL"), 515, 50000)), message)
                Done(token, If(inProc, 3, 2), 0, 0)
                Return False
            End Try
        Next
        Return True
    End Function

    Private Shared ReadOnly InsertExec As New Regex("^\s*INSERT\s+(?:INTO\s+)?(?<t>[^\s(]+)\s*(?<c>\([^()]*\))?\s*(?<e>EXEC(?:UTE)?\b.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)

    ''' <summary>Gives a batch variable its value, converted to its declared type.</summary>
    Private Shared Sub Assign(scope As List(Of KeyValuePair(Of String, Object)), declared As Dictionary(Of String, String), name As String, value As Object)
        Dim typeText As String = Nothing
        If Not declared.TryGetValue(name, typeText) AndAlso Not scope.Any(Function(p) p.Key.Equals(name, StringComparison.OrdinalIgnoreCase)) Then
            Throw New InvalidOperationException("Must declare the scalar variable """ & name & """.")
        End If
        scope.RemoveAll(Function(p) p.Key.Equals(name, StringComparison.OrdinalIgnoreCase))
        scope.Add(New KeyValuePair(Of String, Object)(name, If(typeText Is Nothing, value, SqlFunctions.ConvertTo({typeText, value}))))
    End Sub

    ''' <summary>Runs a stored procedure's body with its parameters bound by name or by position, or their defaults.</summary>
    Private Function RunProcedure(name As String, values As List(Of KeyValuePair(Of String, Object))) As Boolean
        Dim proc As StoredProcedure = Nothing
        If Regex.IsMatch(name, "^sp_tablecollations_\d+$", RegexOptions.IgnoreCase) AndAlso values.Count = 1 Then
            ' SqlBulkCopy asks the collation of each column of its table (N'schema.[table]')
            Dim table = New KeyValuePair(Of String, Object)("@table", Regex.Match(CStr(values(0).Value), "\[?([^.\[\]]+)\]?$").Groups(1).Value)
            Return ExecuteBatch("SELECT cid + 1 AS colid, name, NULL AS tds_collation, CASE WHEN type LIKE '%char%' OR type LIKE '%text%' THEN 'Thai_CI_AS' END AS collation_name FROM pragma_table_info(@table)",
                                New List(Of KeyValuePair(Of String, Object)) From {table}, True)
        End If
        If Not TSql.Procedures.TryGetValue(name, proc) Then
            ErrorToken(2812, "Could not find stored procedure '" & name & "'.")
            Return False
        End If
        Dim bound As New List(Of KeyValuePair(Of String, Object))
        For i = 0 To proc.Parameters.Count - 1
            Dim p = proc.Parameters(i)
            Dim given = values.FindIndex(Function(v) v.Key.TrimStart("@"c).Equals(p.Key.TrimStart("@"c), StringComparison.OrdinalIgnoreCase))
            If given < 0 AndAlso i < values.Count AndAlso values(i).Key = "" Then given = i
            If given < 0 AndAlso p.Value Is Nothing Then
                ErrorToken(201, "Procedure or function '" & proc.Name & "' expects parameter '" & p.Key & "', which was not supplied.")
                Return False
            End If
            bound.Add(New KeyValuePair(Of String, Object)(p.Key, If(given < 0, Evaluate(p.Value, Nothing), values(given).Value)))
        Next
        Return ExecuteBatch(proc.Body, bound, True)
    End Function

    ''' <summary>The value of an EXEC argument or a parameter's default.</summary>
    Private Function Evaluate(expression As String, parameters As List(Of KeyValuePair(Of String, Object))) As Object
        Using cmd = Command("SELECT " & TSql.Translate(expression), parameters)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Function Command(sql As String, parameters As List(Of KeyValuePair(Of String, Object))) As SqliteCommand
        Dim cmd As New SqliteCommand(sql, Db)
        If parameters IsNot Nothing Then
            For Each p In parameters
                cmd.Parameters.Add(New SqliteParameter(p.Key, SqlFunctions.ToSqlite(p.Value)))
            Next
        End If
        Return cmd
    End Function

    ''' <summary>Adds the type hints of the views a query reads (their aliases' CAST, COUNT ...), where it has none of its own.</summary>
    Private Sub ViewHints(stmt As String, hints As Dictionary(Of String, String))
        Dim views As New List(Of String)
        Using cmd = Command("SELECT name, sql FROM main.sqlite_master WHERE type = 'view'", Nothing)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    If Regex.IsMatch(stmt, "\b(from|join)\s+(\[?dbo\]?\.)?\[?" & Regex.Escape(r.GetString(0)) & "\b", RegexOptions.IgnoreCase) Then views.Add(r.GetString(1))
                End While
            End Using
        End Using
        For Each v In views
            For Each h In TSql.TypeHints(v)
                If Not hints.ContainsKey(h.Key) Then hints(h.Key) = h.Value
            Next
        Next
    End Sub

    Private Sub RunStatement(stmt As String, parameters As List(Of KeyValuePair(Of String, Object)), token As Byte, more As Integer)
        stmt = Regex.Replace(stmt, "@@trancount\b", TranCount.ToString(), RegexOptions.IgnoreCase)
        ' A SELECT leaves this value unchanged, unlike SQL Server, where @@ROWCOUNT after a SELECT
        ' gives the number of rows it returned.
        stmt = Regex.Replace(stmt, "@@rowcount\b", "changes()", RegexOptions.IgnoreCase) ' the rows the batch's last INSERT/UPDATE/DELETE changed
        Using cmd = Command(TSql.Translate(stmt), parameters)
            Using reader = cmd.ExecuteReader()
                If reader.FieldCount = 0 Then
                    Dim verb = Regex.Match(stmt, "^\s*(\w+)").Groups(1).Value.ToUpperInvariant()
                    Dim curCmd = If(verb = "INSERT", &HC3, If(verb = "DELETE", &HC4, If(verb = "UPDATE", &HC5, 0)))
                    Done(token, more Or If(curCmd = 0, 0, &H10), curCmd, Math.Max(reader.RecordsAffected, 0))
                    Return
                End If
                Dim columns = New ResultColumn(reader.FieldCount - 1) {}
                Dim hints = TSql.TypeHints(stmt)
                ViewHints(stmt, hints)
                For i = 0 To reader.FieldCount - 1
                    columns(i) = New ResultColumn With {.Name = reader.GetName(i), .Declared = reader.GetDataTypeName(i)}
                Next
                Dim rows As New List(Of Object())
                While Not FmtOnly AndAlso reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    For i = 0 To reader.FieldCount - 1
                        values(i) = reader.GetValue(i)
                    Next
                    rows.Add(values)
                End While
                If Captured IsNot Nothing Then
                    Captured.AddRange(rows)
                    Done(token, more Or &H10, &HC1, rows.Count)
                    Return
                End If
                For i = 0 To columns.Length - 1
                    TdsValues.DecideType(columns(i), rows, i, hints)
                Next
                TdsValues.WriteColumns(W, columns, Collation)
                For Each values In rows
                    W.Write(CByte(&HD1))
                    For i = 0 To columns.Length - 1
                        TdsValues.WriteValue(W, columns(i), values(i))
                    Next
                Next
                Done(token, more Or &H10, &HC1, rows.Count)
            End Using
        End Using
    End Sub
End Class
