' Stand-in for Microsoft SQL Server: one client connection. Runs T-SQL batches on SQLite; every database of the
' data folder is attached under its name, unqualified table names use the current database.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>
''' Runs T-SQL batches for client sessions by turning each parsed statement into SQLite SQL and
''' executing it on one in-memory connection per data folder, with each .db file attached as a
''' schema. Sessions of one folder share that connection, the set of attached names and a cache of
''' table metadata. Every batch, transaction call and close runs under a lock on that shared object.
''' Statements go from Parser through Emitter-produced SQL to Query or NonQuery, MakeResult gives
''' the rows SQL Server types, and MapError turns SQLite failures into SqlServerError numbers.
''' </summary>
Friend Class TableInfo
    Public Cols As New List(Of ColInfo)
    Public Pk As New List(Of String)
    Public Identity As String
End Class

Friend Class VarSlot
    Public Value As Object = DBNull.Value
    Public Type As TypeSpec
End Class

Friend Class SharedDb
    ' All sessions of a data folder share one SQLite connection (one batch at a time), so a transaction of one
    ' session never blocks the writes of another: the program writes through several connections at once.
    ' The connection stays open for the process (a pooled client reconnects often).
    Public ReadOnly Folder As String
    Public ReadOnly Conn As SqliteConnection
    Public ReadOnly Attached As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly Tables As New Dictionary(Of String, TableInfo)(StringComparer.OrdinalIgnoreCase)
    Public Current As Session
    Private Shared ReadOnly Open As New Dictionary(Of String, SharedDb)(StringComparer.Ordinal)

    Private Sub New(folder As String)
        Me.Folder = folder
        Conn = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = ":memory:", .Pooling = False, .DefaultTimeout = 30}.ToString())
        Conn.Open()
        TsqlFunctions.Register(Conn, Me)
        Using c = Conn.CreateCommand()
            c.CommandText = "PRAGMA busy_timeout = 20000; PRAGMA foreign_keys = ON"
            c.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Function Acquire(folder As String) As SharedDb
        Dim key = Path.GetFullPath(folder)
        SyncLock Open
            Dim d As SharedDb = Nothing
            If Not Open.TryGetValue(key, d) Then d = New SharedDb(key) : Open(key) = d
            Return d
        End SyncLock
    End Function
End Class

Public Class Session
    Private Enum Flow
        Normal
        BreakF
        ContinueF
        ReturnF
    End Enum

    Private Class Raw
        Public Names As New List(Of String)
        Public Decl As New List(Of String)
        Public Rows As New List(Of Object())
    End Class

    Private Shared Ids As Integer
    Private ReadOnly _id As Integer = Threading.Interlocked.Increment(Ids)
    Private ReadOnly _shared As SharedDb
    Private ReadOnly _folder As String
    Private ReadOnly _conn As SqliteConnection
    Private ReadOnly _attached As HashSet(Of String)
    Private ReadOnly _tables As Dictionary(Of String, TableInfo)
    Private ReadOnly _vars As New Dictionary(Of String, VarSlot)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly _tableVars As New List(Of String)
    Private _tranCount As Integer
    Private _identity As Object = DBNull.Value
    Private _rowcount As Long
    Private _err As SqlServerError
    Private _db As String

    Friend Sub New(dataFolder As String, database As String, create As Boolean)
        Directory.CreateDirectory(dataFolder)
        _shared = SharedDb.Acquire(dataFolder)
        _folder = _shared.Folder
        _conn = _shared.Conn
        _attached = _shared.Attached
        _tables = _shared.Tables
        SyncLock _shared
            AttachAll()
            If Not _attached.Contains(database) Then
                ' only master (which SQL Server always has) and RunScript create a database here
                If Not create AndAlso Not database.Equals("master", StringComparison.OrdinalIgnoreCase) Then
                    Throw New SqlServerError(4060, $"Cannot open database ""{database}"" requested by the login. The login failed.")
                End If
                Attach(database)
            End If
        End SyncLock
        _db = database
    End Sub

    Public Sub New(dataFolder As String, database As String)
        Me.New(dataFolder, database, False)
    End Sub

    ''' <summary>The SQLite name of a temp table or table variable of this session.</summary>
    Friend Function TempName(name As String) As String
        Return name & "~" & _id
    End Function

    ''' <summary>The current database; USE changes it.</summary>
    Public Property Database As String
        Get
            Return _db
        End Get
        Set(value As String)
            SyncLock _shared
                SchemaOf(value)
            End SyncLock
            _db = value
        End Set
    End Property

    Public ReadOnly Property InTransaction As Boolean
        Get
            Return _tranCount > 0
        End Get
    End Property

    ' A transaction is a savepoint on the shared connection.
    Public Sub BeginTransaction()
        SyncLock _shared
            ' A transaction here is a savepoint on the connection every session shares, so other
            ' sessions see its uncommitted writes, and ROLLBACK TO also undoes writes other
            ' sessions made after the savepoint; SQL Server isolates and undoes only this
            ' session's work.
            If _tranCount = 0 Then Exec("SAVEPOINT [tx" & _id & "]")
            _tranCount += 1
        End SyncLock
    End Sub

    Public Sub Commit()
        SyncLock _shared
            If _tranCount = 0 Then Throw New SqlServerError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
            _tranCount -= 1
            If _tranCount = 0 Then TryExec("RELEASE [tx" & _id & "]")
        End SyncLock
    End Sub

    Public Sub Rollback()
        SyncLock _shared
            If _tranCount = 0 Then Return
            _tranCount = 0
            TryExec("ROLLBACK TO [tx" & _id & "]")
            TryExec("RELEASE [tx" & _id & "]")
        End SyncLock
    End Sub

    Private Sub TryExec(sql As String)
        Try
            Exec(sql)
        Catch ex As SqliteException
            ' the savepoint already ended with an enclosing one of another session
        End Try
    End Sub

    Public Sub Close()
        Rollback()
        SyncLock _shared
            For Each t In _tables.Keys.Where(Function(k) k.EndsWith("~" & _id)).ToList()
                _tables.Remove(t)
            Next
            Dim names As New List(Of String)
            Using c = _conn.CreateCommand()
                c.CommandText = "SELECT name FROM temp.sqlite_master WHERE type = 'table' AND name LIKE '%~" & _id & "'"
                Using rd = c.ExecuteReader()
                    While rd.Read() : names.Add(rd.GetString(0)) : End While
                End Using
            End Using
            For Each n In names : TryExec("DROP TABLE temp.[" & n & "]") : Next
        End SyncLock
    End Sub

#Region "Databases and tables"
    Private Sub AttachAll()
        For Each f In Directory.GetFiles(_folder, "*.db")
            Dim n = Path.GetFileNameWithoutExtension(f)
            If Not _attached.Contains(n) Then Attach(n)
        Next
    End Sub

    Private Function InSqliteTransaction() As Boolean
        Return SQLitePCL.raw.sqlite3_get_autocommit(_conn.Handle) = 0
    End Function

    Private Sub Attach(name As String)
        ' SQLite cannot ATTACH inside a transaction, so while any session has one open, a database
        ' not yet attached fails with 911; SQL Server lets a transaction use any database.
        If InSqliteTransaction() Then Throw New SqlServerError(911, $"Database '{name}' cannot be opened inside a transaction.")
        Dim n = name.ToUpperInvariant()
        Using c = _conn.CreateCommand()
            c.CommandText = "ATTACH DATABASE @f AS [" & n & "]"
            c.Parameters.AddWithValue("@f", FilePath(_folder, n))
            c.ExecuteNonQuery()
        End Using
        Exec("PRAGMA [" & n & "].journal_mode = WAL")
        _attached.Add(n)
    End Sub

    ''' <summary>The SQLite schema name of a database (Nothing = the current one); attaches it when new.</summary>
    Friend Function SchemaOf(db As String) As String
        If db Is Nothing Then db = _db
        If db.Equals("tempdb", StringComparison.OrdinalIgnoreCase) Then Return "temp"
        Dim n = db.ToUpperInvariant()
        If _attached.Contains(n) Then Return n
        If File.Exists(FilePath(_folder, n)) Then Attach(n) : Return n
        Throw New SqlServerError(911, $"Database '{db}' does not exist. Make sure that the name is entered correctly.")
    End Function

    Friend Function Table(schema As String, name As String) As TableInfo
        Dim key = schema & "." & name
        Dim ti As TableInfo = Nothing
        If _tables.TryGetValue(key, ti) Then Return ti
        ti = New TableInfo
        Dim pks As New List(Of (Integer, String))
        Using c = _conn.CreateCommand()
            c.CommandText = "PRAGMA [" & schema & "].table_xinfo('" & name.Replace("'", "''") & "')"
            Using rd = c.ExecuteReader()
                While rd.Read()
                    Dim decl = If(rd.IsDBNull(2), "", rd.GetString(2))
                    Dim cn = rd.GetString(1), pk = rd.GetInt32(5)
                    Dim t As TypeSpec
                    Select Case decl
                        Case "INTEGER", "INT" : t = TypeSpec.Make("int")
                        Case "REAL" : t = TypeSpec.Make("float")
                        Case "TEXT" : t = TypeSpec.Make("nvarchar", -1)
                        Case "NUM" : t = TypeSpec.Make("decimal", 0, 38, 10)
                        Case Else : t = TypeSpec.Parse(decl)
                    End Select
                    ti.Cols.Add(New ColInfo(cn, t))
                    If pk > 0 Then pks.Add((pk, cn))
                    If decl = "INTEGER" AndAlso pk > 0 Then ti.Identity = cn
                End While
            End Using
        End Using
        If ti.Cols.Count = 0 Then Return Nothing
        ti.Pk = pks.OrderBy(Function(p) p.Item1).Select(Function(p) p.Item2).ToList()
        If ti.Pk.Count > 1 Then ti.Identity = Nothing
        _tables(key) = ti
        Return ti
    End Function

    Private Function SplitName(name As String, ByRef schema As String) As String
        Dim parts = name.Split("."c).Select(Function(p) p.Trim().TrimStart("["c).TrimEnd("]"c)).ToArray()
        Dim tbl = parts.Last()
        Dim db = If(parts.Length >= 3, parts(parts.Length - 3), "")
        If tbl.StartsWith("#") OrElse db.Equals("tempdb", StringComparison.OrdinalIgnoreCase) Then
            schema = "temp"
            tbl = TempName(tbl)
        Else
            If db = "" Then db = _db
            schema = If(_attached.Contains(db), db.ToUpperInvariant(), Nothing)
        End If
        Return tbl
    End Function

    ''' <summary>OBJECT_ID('db.dbo.T'): an id when the table exists, else NULL.</summary>
    Friend Function ObjectId(name As String) As Object
        Dim schema As String = Nothing
        Dim tbl = SplitName(name, schema)
        If schema Is Nothing Then Return DBNull.Value
        Using c = _conn.CreateCommand()
            c.CommandText = "SELECT rowid FROM [" & schema & "].sqlite_master WHERE type IN ('table', 'view') AND name = @n COLLATE NOCASE"
            c.Parameters.AddWithValue("@n", tbl)
            Dim r = c.ExecuteScalar()
            Return If(r Is Nothing, DBNull.Value, CObj(CLng(r) + 1000L * (_attached.ToList().IndexOf(schema) + 2)))
        End Using
    End Function

    ''' <summary>COL_LENGTH('db.dbo.T', 'C'): the column's size in bytes, NULL when table or column is missing.</summary>
    Friend Function ColLength(name As String, col As String) As Object
        Dim schema As String = Nothing
        Dim tbl = SplitName(name, schema)
        If schema Is Nothing Then Return DBNull.Value
        Dim ti = Table(schema, tbl)
        Dim c = ti?.Cols.FirstOrDefault(Function(x) x.Name.Equals(col, StringComparison.OrdinalIgnoreCase))
        If c Is Nothing Then Return DBNull.Value
        Dim t = c.Type
        If t Is Nothing Then Return 8L
        Select Case t.Name
            Case "nvarchar", "nchar" : Return If(t.Length < 0, -1L, 2L * t.Length)
            Case "varchar", "char", "varbinary", "binary" : Return If(t.Length < 0, -1L, CLng(t.Length))
            Case "text", "ntext", "image", "xml" : Return 16L
            Case "bigint", "float", "datetime", "money" : Return 8L
            Case "int", "real", "smalldatetime", "smallmoney" : Return 4L
            Case "smallint" : Return 2L
            Case "tinyint", "bit" : Return 1L
            Case "date" : Return 3L
            Case "uniqueidentifier" : Return 16L
            Case "decimal" : Return If(t.Precision <= 9, 5L, If(t.Precision <= 19, 9L, If(t.Precision <= 28, 13L, 17L)))
        End Select
        Return 8L
    End Function

    Friend Function VarType(name As String) As TypeSpec
        Dim v As VarSlot = Nothing
        Return If(_vars.TryGetValue(name, v), v.Type, Nothing)
    End Function

    Friend Function VarValue(name As String) As Object
        Dim v As VarSlot = Nothing
        If Not _vars.TryGetValue(name, v) Then Throw New SqlServerError(137, $"Must declare the scalar variable ""{name}"".")
        Return v.Value
    End Function
#End Region

#Region "Running a batch"
    ''' <summary>Runs a batch; one SqlResult per SELECT/INSERT/UPDATE/DELETE statement that ran.</summary>
    Public Function Execute(sql As String, params As IList(Of SqlParam)) As List(Of SqlResult)
        ' Batches of all sessions on one folder run one at a time under this lock, where SQL
        ' Server runs batches of separate connections at once.
        SyncLock _shared
            _shared.Current = Me
            Return ExecuteLocked(sql, params)
        End SyncLock
    End Function

    Private Function ExecuteLocked(sql As String, params As IList(Of SqlParam)) As List(Of SqlResult)
        Dim results As New List(Of SqlResult)
        _vars.Clear()
        If params IsNot Nothing Then
            For Each p In params
                Dim n = If(p.Name.StartsWith("@"), p.Name, "@" & p.Name)
                Dim t = TypeSpec.Parse(p.TypeName)
                If t IsNot Nothing AndAlso t.IsString AndAlso t.Length > 0 AndAlso Not p.TypeName.Contains("(") Then t.Length = If(t.Name.StartsWith("n"), 4000, 8000)
                _vars(n) = New VarSlot With {.Type = t, .Value = FromNet(p.Value)}
            Next
        End If
        Try
            If Not InSqliteTransaction() Then AttachAll()
            ' Any error ends the whole batch here, while in SQL Server many run-time errors, such
            ' as a constraint violation outside TRY, end only their statement and the batch goes
            ' on.
            RunList(New Parser(sql).ParseBatch(), results)
        Catch ex As SqliteException
            Throw MapError(ex)
        Finally
            For Each t In _tableVars
                Try
                    Exec("DROP TABLE IF EXISTS temp.[" & TempName(t) & "]")
                Catch ex As SqliteException
                End Try
                _tables.Remove("temp." & TempName(t))
            Next
            _tableVars.Clear()
        End Try
        Return results
    End Function

    Private Function RunList(list As List(Of Stmt), results As List(Of SqlResult)) As Flow
        For Each s In list
            Dim f = Run(s, results)
            If f <> Flow.Normal Then Return f
        Next
        Return Flow.Normal
    End Function

    Private Function Run(st As Stmt, results As List(Of SqlResult)) As Flow
        Select Case st.K
            Case StK.SelectS : RunSelect(st, results)
            Case StK.Insert, StK.Update, StK.Delete : RunDml(st, results)
            Case StK.DeclareS
                For Each v In st.Vars
                    If v.TableCols IsNot Nothing Then
                        Dim tn As New TableName With {.Name = v.Name}
                        Exec(New Emitter(Me).CreateTable(tn, v.TableCols))
                        _tableVars.Add(v.Name)
                    Else
                        _vars(v.Name) = New VarSlot With {.Type = v.Type}
                        If v.Init IsNot Nothing Then Assign(v.Name, v.Init)
                    End If
                Next
            Case StK.SetVar
                Dim it = st.Sets(0)
                Dim e = it.E
                If it.Op <> "=" Then e = New Ex With {.K = EK.Bin, .S = it.Op.Substring(0, 1), .A = New Ex With {.K = EK.Var, .S = it.Var}, .B = it.E}
                Assign(it.Var, e)
            Case StK.IfS
                If EvalBool(st.Cond) Then
                    If st.Body IsNot Nothing Then Return Run(st.Body, results)
                ElseIf st.ElseS IsNot Nothing Then
                    Return Run(st.ElseS, results)
                End If
            Case StK.WhileS
                Dim guard = 0
                While EvalBool(st.Cond)
                    Dim f = Run(st.Body, results)
                    If f = Flow.BreakF Then Exit While
                    If f = Flow.ReturnF Then Return f
                    guard += 1
                    ' SQL Server puts no cap on WHILE passes; this stub throws 50000 after a
                    ' million.
                    If guard > 1000000 Then Throw New SqlServerError(50000, "WHILE loop did not end.")
                End While
            Case StK.Block : Return RunList(st.List, results)
            Case StK.TryCatch
                Try
                    Return RunList(st.List, results)
                Catch ex As SqlServerError
                    ' _err is never cleared, so after its CATCH block ends, even in later batches,
                    ' a bare THROW rethrows it where SQL Server raises 10704, and @__errmsg and
                    ' @__errnum keep its values.
                    _err = ex
                Catch ex As SqliteException
                    _err = MapError(ex)
                End Try
                Return RunList(st.Catch_, results)
            Case StK.BeginTran : BeginTransaction()
            Case StK.Commit : Commit()
            Case StK.Rollback
                If _tranCount = 0 Then Throw New SqlServerError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                Rollback()
            Case StK.Use : Database = st.Name
            Case StK.RaiseErr : RaiseError(st.Args)
            Case StK.ThrowS
                If st.Args.Count = 0 Then
                    If _err IsNot Nothing Then Throw _err
                    Throw New SqlServerError(10704, "To rethrow an error, a THROW statement must be used inside a CATCH block.")
                End If
                Throw New SqlServerError(CInt(ToDouble(Eval(st.Args(0)))), NumStr(Eval(st.Args(1))), 16)
            Case StK.ReturnS : Return Flow.ReturnF
            Case StK.BreakS : Return Flow.BreakF
            Case StK.ContinueS : Return Flow.ContinueF
            Case StK.CreateTable
                Exec(New Emitter(Me).CreateTable(st.Target, st.Def))
                _tables.Clear()
            Case StK.AlterAdd
                For Each s In New Emitter(Me).AlterAdd(st.Target, st.Def) : Exec(s) : Next
                _tables.Clear()
            Case StK.AlterDrop
                Dim t = New Emitter(Me).TableRef(st.Target)
                For Each c In st.Cols : Exec("ALTER TABLE " & t & " DROP COLUMN [" & c & "]") : Next
                _tables.Clear()
            Case StK.DropTable
                For Each tn In st.Names
                    Dim temp = tn.Name.StartsWith("#")
                    Dim schema = If(temp, "temp", SchemaOf(tn.Db))
                    Dim nm = If(temp, TempName(tn.Name), tn.Name)
                    If Table(schema, nm) Is Nothing Then
                        If st.IfExists Then Continue For
                        Throw New SqlServerError(3701, $"Cannot drop the table '{tn}', because it does not exist or you do not have permission.")
                    End If
                    Exec("DROP " & If(st.Name = "VIEW", "VIEW", "TABLE") & " [" & schema & "].[" & nm & "]")
                Next
                _tables.Clear()
            Case StK.CreateIndex : Exec(New Emitter(Me).CreateIndex(st))
            Case StK.CreateView
                Dim em As New Emitter(Me)
                Dim sql = em.Query(st.Q, Nothing, Nothing)
                If em.Params.Count > 0 OrElse em.Extra.Count > 0 Then Throw New SqlServerError(4104, "A view cannot use variables.")
                Exec("CREATE VIEW [" & SchemaOf(st.Target.Db) & "].[" & st.Target.Name & "]" & If(st.Cols Is Nothing, "", "(" & String.Join(", ", st.Cols.Select(Function(c) "[" & c & "]")) & ")") & " AS " & sql)
                _tables.Clear()
            Case StK.CreateDb
                If _attached.Contains(st.Name) OrElse File.Exists(FilePath(_folder, st.Name)) Then Throw New SqlServerError(1801, $"Database '{st.Name}' already exists. Choose a different database name.")
                Attach(st.Name)
            Case StK.Truncate
                Dim t = New Emitter(Me).TableRef(st.Target)
                Exec("DELETE FROM " & t)
        End Select
        Return Flow.Normal
    End Function

    Private Sub RaiseError(args As List(Of Ex))
        Dim first = Eval(args(0))
        Dim msg = If(TypeOf first Is String, CStr(first), "Error " & NumStr(first))
        Dim sev = If(args.Count > 1, CInt(ToDouble(Eval(args(1)))), 16)
        Dim k = 3
        ' Unlike RAISERROR in SQL Server, flags, width and precision are matched but not applied,
        ' x, X and o get no hex or octal form, and the state argument is skipped: values come from
        ' the fourth argument on as NumStr renders them.
        msg = Regex.Replace(msg, "%[-+ 0#]*\d*(\.\d+)?(l|h|I64)?[sdiuxXo]", Function(m)
                                                                              If k >= args.Count Then Return "(null)"
                                                                              k += 1
                                                                              Return NumStr(Eval(args(k - 1)))
                                                                          End Function)
        ' Below severity 11 SQL Server still sends the message to the client as information; here
        ' it is dropped.
        If sev >= 11 Then Throw New SqlServerError(If(TypeOf first Is String, 50000, CInt(ToDouble(first))), msg, sev)
    End Sub

    Private Sub Assign(name As String, e As Ex)
        Dim slot As VarSlot = Nothing
        If Not _vars.TryGetValue(name, slot) Then Throw New SqlServerError(137, $"Must declare the scalar variable ""{name}"".")
        Dim t As TypeSpec = Nothing
        Dim v = Eval(e, t)
        slot.Value = If(slot.Type Is Nothing, v, ToStorage(v, slot.Type, -1, t, False))
    End Sub

    Private Function Eval(e As Ex, Optional ByRef t As TypeSpec = Nothing) As Object
        If e.K = EK.Lit Then t = e.LitType : Return FromLiteral(e)
        If e.K = EK.Var AndAlso Not e.S.StartsWith("@@") Then t = VarType(e.S) : Return VarValue(e.S)
        Dim em As New Emitter(Me)
        Dim sql = "SELECT " & em.Expr(e, Nothing, t)
        Dim r = Query(sql, em)
        Return If(r.Rows.Count = 0, DBNull.Value, r.Rows(0)(0))
    End Function

    Private Function EvalBool(e As Ex) As Boolean
        Dim em As New Emitter(Me)
        Dim r = Query("SELECT CASE WHEN " & em.Expr(e, Nothing, Nothing) & " THEN 1 ELSE 0 END", em)
        Return CLng(r.Rows(0)(0)) = 1
    End Function

    Private Sub RunSelect(st As Stmt, results As List(Of SqlResult))
        Dim q = st.Q
        If st.Ctes IsNot Nothing Then q.Ctes = st.Ctes
        Dim first = q.First
        Dim em As New Emitter(Me)
        Dim cols As List(Of ColInfo) = Nothing
        If first.Into IsNot Nothing Then
            Dim target = first.Into
            first.Into = Nothing
            Dim sql = em.Query(q, Nothing, cols)
            Dim temp = target.Name.StartsWith("#")
            Dim name = If(temp, "temp", SchemaOf(target.Db))
            Dim tname = If(temp, TempName(target.Name), target.Name)
            If Table(name, tname) IsNot Nothing Then Throw New SqlServerError(2714, $"There is already an object named '{target.Name}' in the database.")
            Dim n As Integer
            If cols IsNot Nothing AndAlso cols.All(Function(c) c.Type IsNot Nothing AndAlso c.Name <> "") AndAlso
               cols.Select(Function(c) c.Name.ToUpperInvariant()).Distinct().Count() = cols.Count Then
                Dim def As New TableDef
                For Each c In cols : def.Cols.Add(New ColDef With {.Name = c.Name, .Type = c.Type}) : Next
                Exec(em.CreateTable(target, def))
                n = NonQuery("INSERT INTO [" & name & "].[" & tname & "] SELECT * FROM (" & sql & ")", em)
            Else
                n = NonQuery("CREATE " & If(temp, "TEMP TABLE [", "TABLE [" & name & "].[") & tname & "] AS " & sql, em)
            End If
            _tables.Clear()
            _rowcount = n
            results.Add(New SqlResult With {.RowsAffected = n})
            Return
        End If
        Dim text = em.Query(q, Nothing, cols)
        Dim raw = Query(text, em)
        If q.Terms.Count = 1 AndAlso first.Items.Any(Function(i) i.AssignVar IsNot Nothing) Then
            ' SELECT @a = x, @b = y ...: the last row wins
            For Each row In raw.Rows
                For i = 0 To first.Items.Count - 1
                    Dim v = first.Items(i).AssignVar
                    If v Is Nothing Then Continue For
                    Dim slot As VarSlot = Nothing
                    If Not _vars.TryGetValue(v, slot) Then Throw New SqlServerError(137, $"Must declare the scalar variable ""{v}"".")
                    slot.Value = If(slot.Type Is Nothing, row(i), ToStorage(row(i), slot.Type, -1, cols?(i).Type, False))
                Next
            Next
            _rowcount = raw.Rows.Count
            Return
        End If
        _rowcount = raw.Rows.Count
        results.Add(MakeResult(cols, raw))
    End Sub

    Private Sub RunDml(st As Stmt, results As List(Of SqlResult))
        Dim em As New Emitter(Me)
        Dim cols As List(Of ColInfo) = Nothing
        Dim ti As TableInfo = Nothing
        Dim sql As String
        Select Case st.K
            Case StK.Insert : sql = em.Insert(st, cols, ti)
            Case StK.Update : sql = em.Update(st, cols)
            Case Else : sql = em.Delete(st, cols)
        End Select
        Dim res As SqlResult, n As Integer
        If cols IsNot Nothing Then
            Dim raw = Query(sql, em)
            res = MakeResult(cols, raw)
            n = raw.Rows.Count
        Else
            n = NonQuery(sql, em)
            res = New SqlResult
        End If
        res.RowsAffected = n
        If st.K = StK.Insert AndAlso ti.Identity IsNot Nothing AndAlso n > 0 Then
            Using c = _conn.CreateCommand()
                c.CommandText = "SELECT last_insert_rowid()"
                _identity = c.ExecuteScalar()
            End Using
        End If
        _rowcount = n
        results.Add(res)
    End Sub
#End Region

#Region "SQLite access"
    Private Sub Exec(sql As String)
        Using c = _conn.CreateCommand()
            c.CommandText = sql
            c.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Cmd(sql As String, em As Emitter) As SqliteCommand
        Dim c = _conn.CreateCommand()
        c.CommandText = sql
        For Each p In em.Params
            Dim v As Object
            Select Case p.ToLowerInvariant()
                Case "@__rowcount" : v = _rowcount
                Case "@__identity" : v = _identity
                Case "@__trancount" : v = CLng(_tranCount)
                Case "@__errmsg" : v = If(_err Is Nothing, CObj(DBNull.Value), _err.Message)
                Case "@__errnum" : v = If(_err Is Nothing, CObj(DBNull.Value), CLng(_err.Number))
                Case Else : v = VarValue(p)
            End Select
            c.Parameters.AddWithValue(p, v)
        Next
        For Each kv In em.Extra
            c.Parameters.AddWithValue(kv.Key, kv.Value)
        Next
        Return c
    End Function

    Private Function NonQuery(sql As String, em As Emitter) As Integer
        Using c = Cmd(sql, em)
            Return c.ExecuteNonQuery()
        End Using
    End Function

    Private Function Query(sql As String, em As Emitter) As Raw
        Dim r As New Raw
        Using c = Cmd(sql, em), rd = c.ExecuteReader()
            For i = 0 To rd.FieldCount - 1
                r.Names.Add(rd.GetName(i))
                r.Decl.Add(rd.GetDataTypeName(i))
            Next
            While rd.Read()
                Dim row(rd.FieldCount - 1) As Object
                rd.GetValues(row)
                r.Rows.Add(row)
            End While
        End Using
        Return r
    End Function

    ''' <summary>A result set with SQL Server types: inferred by the translation, else declared, else from the values.</summary>
    Private Function MakeResult(cols As List(Of ColInfo), raw As Raw) As SqlResult
        Dim n = raw.Names.Count
        If cols IsNot Nothing AndAlso cols.Count <> n Then cols = Nothing
        Dim res As New SqlResult With {.Columns = New List(Of SqlColumn), .Rows = New List(Of Object())}
        Dim types(n - 1) As TypeSpec
        For i = 0 To n - 1
            Dim t = If(cols IsNot Nothing, cols(i).Type, Nothing)
            Dim d = raw.Decl(i)
            If t Is Nothing AndAlso d <> "" AndAlso d <> "INTEGER" AndAlso d <> "REAL" AndAlso d <> "TEXT" AndAlso d <> "BLOB" Then
                ' the declared type without its size (SQLite strips it): a decimal keeps the scale of its values
                t = TypeSpec.Parse(d)
                Dim k = i
                ' SQL Server reports the declared precision and scale; here an exact type becomes
                ' decimal(38, s), s being the most decimal places among the column's doubles,
                ' capped at 10: values 1.5 and 2.25 give decimal(38, 2).
                If t.IsExact Then t = TypeSpec.Make("decimal", 0, 38, Math.Min(10, raw.Rows.Select(Function(r) If(TypeOf r(k) Is Double, CInt((Decimal.GetBits(CDec(CDbl(r(k))))(3) >> 16) And &HFF), 0)).DefaultIfEmpty(0).Max()))
                ' A string column is reported with length -1 (max) here, not its declared length
                ' as in SQL Server.
                If t.IsString Then t.Length = -1
            End If
            If t Is Nothing Then t = FromValues(raw.Rows, i)
            types(i) = t
            Dim tn = t.Name
            Select Case tn
                Case "binary" : tn = "varbinary"
                Case "smallmoney" : tn = "money"
                ' SQL Server reports binary, smallmoney, time and datetimeoffset under their own
                ' names; here they appear as varbinary, money and datetime2, and datetime2 always
                ' with scale 3 where SQL Server's default is 7.
                Case "time", "datetimeoffset" : tn = "datetime2"
            End Select
            res.Columns.Add(New SqlColumn With {.Name = If(cols IsNot Nothing, cols(i).Name, raw.Names(i)), .TypeName = tn, .Length = t.Length,
                            .Precision = t.Precision, .Scale = If(tn = "datetime2", 3, t.Scale)})
        Next
        Dim conv = types.Select(AddressOf Converter).ToArray()
        For Each row In raw.Rows
            Dim o(n - 1) As Object
            For i = 0 To n - 1
                Dim v = row(i)
                o(i) = If(TypeOf v Is DBNull, v, conv(i)(v))
            Next
            res.Rows.Add(o)
        Next
        res.RowsAffected = raw.Rows.Count
        Return res
    End Function

    ''' <summary>Fast paths of ToNet for the common storage classes.</summary>
    Private Shared Function Converter(t As TypeSpec) As Func(Of Object, Object)
        Select Case t.Name
            Case "int" : Return Function(v) If(TypeOf v Is Long AndAlso CLng(v) <= Integer.MaxValue AndAlso CLng(v) >= Integer.MinValue, CObj(CInt(CLng(v))), ToNet(v, t))
            Case "decimal", "money", "smallmoney"
                Dim sc = Math.Min(28, t.Scale)
                Dim zero = New Decimal(0, 0, 0, False, CByte(sc))
                Return Function(v)
                           If TypeOf v Is Long Then Return New Decimal(CLng(v)) + zero
                           ' A decimal that SQLite holds as a double keeps only double precision,
                           ' so digits past about 15 significant ones come back rounded, while SQL
                           ' Server decimals stay exact up to 38 digits.
                           If TypeOf v Is Double AndAlso Math.Abs(CDbl(v)) < 1.0E+15 Then
                               Dim d = CDbl(v)
                               If d = Math.Truncate(d) Then Return New Decimal(CLng(d)) + zero
                               Return Math.Round(CDec(d), sc, MidpointRounding.AwayFromZero) + zero
                           End If
                           Return ToNet(v, t)
                       End Function
        End Select
        If t.IsString Then Return Function(v) If(TypeOf v Is String, v, ToNet(v, t))
        Return Function(v) ToNet(v, t)
    End Function

    Private Shared Function FromValues(rows As List(Of Object()), i As Integer) As TypeSpec
        Dim hasLong = False, hasDouble = False, hasText = False, hasBlob = False, big = False, maxLen = 0
        For Each r In rows
            Dim v = r(i)
            If TypeOf v Is Long Then
                hasLong = True
                If CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue Then big = True
            ElseIf TypeOf v Is Double Then
                hasDouble = True
            ElseIf TypeOf v Is String Then
                hasText = True : maxLen = Math.Max(maxLen, CStr(v).Length)
            ElseIf TypeOf v Is Byte() Then
                hasBlob = True
            End If
        Next
        If hasBlob Then Return TypeSpec.Make("varbinary", -1)
        If hasText Then Return TypeSpec.Make("nvarchar", If(maxLen > 4000, -1, 4000))
        If hasDouble Then Return TypeSpec.Make("float")
        Return TypeSpec.Make(If(big, "bigint", "int"))
    End Function

    ''' <summary>A SQLite error as the SQL Server error the program expects.</summary>
    Private Function MapError(ex As SqliteException) As SqlServerError
        Dim m = ex.Message
        Dim mm = Regex.Match(m, "^SQLite Error \d+: '(.*)'\.$", RegexOptions.Singleline)
        If mm.Success Then m = mm.Groups(1).Value
        Dim t = Regex.Match(m, "#TSQL#(\d+)#(.*)$", RegexOptions.Singleline)
        If t.Success Then Return New SqlServerError(CInt(t.Groups(1).Value), t.Groups(2).Value)
        Dim g = Regex.Match(m, "^UNIQUE constraint failed: ([^.]+)\.(.*)$")
        If g.Success Then
            Dim tbl = g.Groups(1).Value
            Dim cols = g.Groups(2).Value.Split(","c).Select(Function(c) c.Trim().Split("."c).Last()).ToList()
            Dim isPk = _tables.Where(Function(kv) kv.Key.EndsWith("." & tbl, StringComparison.OrdinalIgnoreCase)).Any(Function(kv) kv.Value.Pk.SequenceEqual(cols, StringComparer.OrdinalIgnoreCase))
            ' SQL Server names the constraint actually defined and lists the duplicate values;
            ' here the name is PK_ or UQ_ plus the table, and the list holds column names.
            Return New SqlServerError(2627, $"Violation of {If(isPk, "PRIMARY KEY constraint 'PK_", "UNIQUE KEY constraint 'UQ_")}{tbl}'. Cannot insert duplicate key in object 'dbo.{tbl}'. The duplicate key value is in ({String.Join(", ", cols)}).")
        End If
        g = Regex.Match(m, "^NOT NULL constraint failed: ([^.]+)\.(.*)$")
        If g.Success Then Return New SqlServerError(515, $"Cannot insert the value NULL into column '{g.Groups(2).Value}', table '{_db}.dbo.{g.Groups(1).Value}'; column does not allow nulls. INSERT fails.")
        If m = "FOREIGN KEY constraint failed" Then Return New SqlServerError(547, "The statement conflicted with a FOREIGN KEY constraint.")
        g = Regex.Match(m, "^no such table: (?:.*\.)?(.+?)(~\d+)?$")
        If g.Success Then Return New SqlServerError(208, $"Invalid object name '{g.Groups(1).Value}'.")
        g = Regex.Match(m, "^no such column: (?:.*\.)?(.+)$")
        If g.Success Then Return New SqlServerError(207, $"Invalid column name '{g.Groups(1).Value}'.")
        g = Regex.Match(m, "has no column named (.+)$")
        If g.Success Then Return New SqlServerError(207, $"Invalid column name '{g.Groups(1).Value}'.")
        g = Regex.Match(m, "^ambiguous column name: (?:.*\.)?(.+)$")
        If g.Success Then Return New SqlServerError(209, $"Ambiguous column name '{g.Groups(1).Value}'.")
        g = Regex.Match(m, "^near ""(.*)"": syntax error$")
        If g.Success Then Return New SqlServerError(102, $"Incorrect syntax near '{g.Groups(1).Value}'.")
        g = Regex.Match(m, "^no such function: (.+)$")
        If g.Success Then Return New SqlServerError(195, $"'{g.Groups(1).Value}' is not a recognized built-in function name.")
        g = Regex.Match(m, "^table (.+) already exists$")
        If g.Success Then Return New SqlServerError(2714, $"There is already an object named '{g.Groups(1).Value}' in the database.")
        If ex.SqliteErrorCode = 5 OrElse ex.SqliteErrorCode = 6 Then Return New SqlServerError(1222, "Lock request time out period exceeded.")
        Return New SqlServerError(8180, m)
    End Function
#End Region
End Class
