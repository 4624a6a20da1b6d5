' Stand-in for Microsoft SQL Server: tokenizer and recursive-descent parser for the T-SQL the program sends.
Imports System.Text

Friend Enum TK
    Word      ' identifier or keyword (also #temp)
    QName     ' [quoted] or "quoted" identifier
    Var       ' @name
    SysVar    ' @@name
    Num
    Str
    Hex
    Op
    EOF
End Enum

Friend Class Tok
    Public Kind As TK
    Public Text As String
    Public Pos As Integer
End Class

Friend Class Parser
    Private ReadOnly T As New List(Of Tok)
    Private P As Integer

    ' Words that end an expression or a table source, so they are never taken as an alias.
    Private Shared ReadOnly Reserved As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "JOIN", "INNER", "LEFT", "RIGHT",
        "FULL", "CROSS", "OUTER", "ON", "AND", "OR", "NOT", "AS", "INTO", "VALUES", "SET", "UPDATE", "INSERT", "DELETE", "DECLARE",
        "IF", "ELSE", "BEGIN", "END", "WHILE", "RETURN", "WITH", "OPTION", "FOR", "USE", "CREATE", "ALTER", "DROP", "EXEC", "EXECUTE",
        "PRINT", "RAISERROR", "THROW", "COMMIT", "ROLLBACK", "TRUNCATE", "BREAK", "CONTINUE", "OUTPUT", "CASE", "WHEN", "THEN", "IS",
        "NULL", "LIKE", "IN", "BETWEEN", "EXISTS", "APPLY", "TOP", "DISTINCT", "ALL", "BY", "ASC", "DESC", "GO", "MERGE", "PIVOT",
        "UNPIVOT", "ESCAPE", "COLLATE", "OVER", "SAVE", "DEFAULT", "GOTO", "WAITFOR"}

    ' Words that can never start an expression.
    Private Shared ReadOnly ClauseWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "JOIN", "ON", "AND", "OR", "SET", "INTO",
        "VALUES", "THEN", "WHEN", "ELSE", "END", "AS", "BY", "INSERT", "UPDATE", "DELETE", "DECLARE", "BEGIN"}

    Public Sub New(sql As String)
        Tokenize(sql)
    End Sub

#Region "Tokenizer"
    Private Shared Function IdentChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c OrElse c = "@"c
    End Function

    Private Sub Tokenize(s As String)
        Dim i = 0, n = s.Length
        While i < n
            Dim c = s(i)
            If Char.IsWhiteSpace(c) Then i += 1 : Continue While
            If c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> vbLf : i += 1 : End While
                Continue While
            End If
            If c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim depth = 0
                Do
                    If i + 1 < n AndAlso s(i) = "/"c AndAlso s(i + 1) = "*"c Then
                        depth += 1 : i += 2
                    ElseIf i + 1 < n AndAlso s(i) = "*"c AndAlso s(i + 1) = "/"c Then
                        depth -= 1 : i += 2
                    Else
                        i += 1
                    End If
                Loop While depth > 0 AndAlso i < n
                Continue While
            End If
            Dim tok As New Tok With {.Pos = i}
            ' The N prefix is skipped and leaves no mark on the token, so N'abc' and 'abc' give
            ' the same Str token and both become varchar literals further on. SQL Server types
            ' N'abc' as nvarchar.
            If c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                i += 1
                Dim sb As New StringBuilder
                Do
                    If i >= n Then Throw New SqlServerError(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                    If s(i) = "'"c Then
                        If i + 1 < n AndAlso s(i + 1) = "'"c Then sb.Append("'"c) : i += 2 : Continue Do
                        i += 1 : Exit Do
                    End If
                    sb.Append(s(i)) : i += 1
                Loop
                tok.Kind = TK.Str : tok.Text = sb.ToString()
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c), sb As New StringBuilder
                i += 1
                Do
                    If i >= n Then Throw New SqlServerError(105, "Unclosed quotation mark.")
                    If s(i) = close Then
                        If i + 1 < n AndAlso s(i + 1) = close Then sb.Append(close) : i += 2 : Continue Do
                        i += 1 : Exit Do
                    End If
                    sb.Append(s(i)) : i += 1
                Loop
                tok.Kind = TK.QName : tok.Text = sb.ToString()
            ElseIf c = "@"c Then
                Dim j = i + 1
                While j < n AndAlso IdentChar(s(j)) : j += 1 : End While
                tok.Kind = If(i + 1 < n AndAlso s(i + 1) = "@"c, TK.SysVar, TK.Var) : tok.Text = s.Substring(i, j - i) : i = j
            ElseIf c = "0"c AndAlso i + 1 < n AndAlso (s(i + 1) = "x"c OrElse s(i + 1) = "X"c) Then
                Dim j = i + 2
                While j < n AndAlso Uri.IsHexDigit(s(j)) : j += 1 : End While
                tok.Kind = TK.Hex : tok.Text = s.Substring(i + 2, j - i - 2) : i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                Dim j = i
                While j < n AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                If j < n AndAlso (s(j) = "e"c OrElse s(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(s(j + 1)) OrElse ((s(j + 1) = "-"c OrElse s(j + 1) = "+"c) AndAlso j + 2 < n AndAlso Char.IsDigit(s(j + 2)))) Then
                    j += 2
                    While j < n AndAlso Char.IsDigit(s(j)) : j += 1 : End While
                End If
                tok.Kind = TK.Num : tok.Text = s.Substring(i, j - i) : i = j
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim j = i
                ' The word stops at an @, so a@b gives two tokens in this stub. SQL Server allows
                ' @ after the first character of a regular identifier, so it reads a@b as one
                ' name.
                While j < n AndAlso IdentChar(s(j)) AndAlso s(j) <> "@"c : j += 1 : End While
                tok.Kind = TK.Word : tok.Text = s.Substring(i, j - i) : i = j
            Else
                Dim two = If(i + 1 < n, s.Substring(i, 2), "")
                If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "!<" OrElse two = "!>" OrElse
                   two = "+=" OrElse two = "-=" OrElse two = "*=" OrElse two = "/=" OrElse two = "::" Then
                    tok.Text = two : i += 2
                Else
                    tok.Text = c : i += 1
                End If
                tok.Kind = TK.Op
            End If
            T.Add(tok)
        End While
        T.Add(New Tok With {.Kind = TK.EOF, .Text = "", .Pos = n})
    End Sub
#End Region

#Region "Helpers"
    Private Function Cur() As Tok
        Return T(P)
    End Function
    Private Function Peek(k As Integer) As Tok
        Return T(Math.Min(P + k, T.Count - 1))
    End Function
    Private Function IsW(ParamArray ws As String()) As Boolean
        Return IsWAt(0, ws)
    End Function
    Private Function IsWAt(k As Integer, ParamArray ws As String()) As Boolean
        Dim t = Peek(k)
        If t.Kind <> TK.Word AndAlso t.Kind <> TK.Op Then Return False
        For Each w In ws
            If String.Equals(t.Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function
    Private Function Accept(ParamArray ws As String()) As Boolean
        If IsW(ws) Then P += 1 : Return True
        Return False
    End Function
    Private Sub Expect(w As String)
        If Not Accept(w) Then Throw Fail()
    End Sub
    Friend Function Fail() As SqlServerError
        Dim t = Cur()
        If t.Kind = TK.EOF Then Return New SqlServerError(102, "Incorrect syntax near the end of the batch.")
        If t.Kind = TK.Word AndAlso Reserved.Contains(t.Text) Then Return New SqlServerError(156, "Incorrect syntax near the keyword '" & t.Text & "'.")
        Return New SqlServerError(102, "Incorrect syntax near '" & t.Text & "'.")
    End Function
    Private Function IsName(t As Tok) As Boolean
        Return t.Kind = TK.QName OrElse (t.Kind = TK.Word AndAlso Not Reserved.Contains(t.Text))
    End Function
    Private Function Name() As String
        Dim t = Cur()
        If t.Kind = TK.QName OrElse t.Kind = TK.Word Then P += 1 : Return t.Text
        Throw Fail()
    End Function
    Private Function AtEnd() As Boolean
        Return Cur().Kind = TK.EOF
    End Function
#End Region

#Region "Statements"
    Public Function ParseBatch() As List(Of Stmt)
        Dim res As New List(Of Stmt)
        While Not AtEnd()
            Dim s = ParseStatement()
            If s IsNot Nothing Then res.Add(s)
        End While
        Return res
    End Function

    Private Function ParseStatement() As Stmt
        While Accept(";") : End While
        If AtEnd() Then Return Nothing
        Dim t = Cur()
        If t.Kind = TK.Op AndAlso t.Text = "(" Then Return New Stmt With {.K = StK.SelectS, .Q = ParseQuery()}
        If t.Kind <> TK.Word Then Throw Fail()
        Select Case t.Text.ToUpperInvariant()
            Case "WITH"
                Dim ctes = ParseCtes()
                If IsW("SELECT") OrElse IsW("(") Then
                    Dim q = ParseQuery() : q.Ctes = ctes
                    Return New Stmt With {.K = StK.SelectS, .Q = q}
                End If
                Dim s = ParseStatement()
                s.Ctes = ctes
                Return s
            Case "SELECT" : Return New Stmt With {.K = StK.SelectS, .Q = ParseQuery()}
            Case "INSERT" : Return ParseInsert()
            Case "UPDATE" : Return ParseUpdate()
            Case "DELETE" : Return ParseDelete()
            Case "DECLARE" : Return ParseDeclare()
            Case "SET" : Return ParseSet()
            Case "IF"
                P += 1
                Dim s As New Stmt With {.K = StK.IfS, .Cond = ParseExpr()}
                s.Body = ParseStatement()
                While Accept(";") : End While
                If Accept("ELSE") Then s.ElseS = ParseStatement()
                Return s
            Case "WHILE"
                P += 1
                Dim s As New Stmt With {.K = StK.WhileS, .Cond = ParseExpr()}
                s.Body = ParseStatement()
                Return s
            Case "BEGIN"
                P += 1
                If Accept("TRAN", "TRANSACTION") Then
                    If IsName(Cur()) OrElse Cur().Kind = TK.Var Then P += 1
                    Return New Stmt With {.K = StK.BeginTran}
                End If
                If Accept("TRY") Then
                    Dim s As New Stmt With {.K = StK.TryCatch, .List = ParseBlockUntil("END")}
                    Expect("END") : Expect("TRY") : Expect("BEGIN") : Expect("CATCH")
                    s.Catch_ = ParseBlockUntil("END")
                    Expect("END") : Expect("CATCH")
                    Return s
                End If
                Dim b As New Stmt With {.K = StK.Block, .List = ParseBlockUntil("END")}
                Expect("END")
                Return b
            Case "COMMIT", "ROLLBACK"
                P += 1
                Accept("TRAN", "TRANSACTION", "WORK")
                If IsName(Cur()) Then P += 1
                Return New Stmt With {.K = If(t.Text.ToUpperInvariant() = "COMMIT", StK.Commit, StK.Rollback)}
            Case "SAVE"
                P += 1 : Accept("TRAN", "TRANSACTION") : Name()
                Return New Stmt With {.K = StK.Noop}
            Case "USE"
                P += 1
                Return New Stmt With {.K = StK.Use, .Name = Name()}
            Case "RAISERROR"
                P += 1 : Expect("(")
                Dim s As New Stmt With {.K = StK.RaiseErr, .Args = ParseExprList()}
                Expect(")")
                If Accept("WITH") Then
                    Do : Name() : Loop While Accept(",")
                End If
                Return s
            Case "THROW"
                P += 1
                Dim s As New Stmt With {.K = StK.ThrowS, .Args = New List(Of Ex)}
                If Cur().Kind = TK.Num OrElse Cur().Kind = TK.Var OrElse Cur().Kind = TK.Op AndAlso Cur().Text = "-" Then s.Args = ParseExprList()
                Return s
            Case "PRINT"
                P += 1 : ParseExpr()
                Return New Stmt With {.K = StK.Noop}
            Case "RETURN"
                P += 1
                If Not AtEnd() AndAlso Not IsW(";") AndAlso Not IsStatementStart() Then ParseExpr()
                Return New Stmt With {.K = StK.ReturnS}
            Case "BREAK" : P += 1 : Return New Stmt With {.K = StK.BreakS}
            Case "CONTINUE" : P += 1 : Return New Stmt With {.K = StK.ContinueS}
            ' GO is taken here as a statement that does nothing. SQL Server does not know GO as a
            ' statement. It is a batch separator that client tools handle, and the server gives a
            ' syntax error when it receives GO.
            Case "GO" : P += 1 : Return New Stmt With {.K = StK.Noop}
            Case "CREATE" : Return ParseCreate()
            Case "ALTER" : Return ParseAlter()
            Case "DROP"
                P += 1
                If Accept("INDEX") Then
                    ' DROP INDEX name ON table / table.name: indexes are dropped by name
                    Dim nm = ParseTableName()
                    If Accept("ON") Then ParseTableName()
                    Return New Stmt With {.K = StK.Noop, .Name = nm.Name}
                End If
                If Accept("VIEW") Then
                    Dim v As New Stmt With {.K = StK.DropTable, .Names = New List(Of TableName), .Name = "VIEW"}
                    If Accept("IF") Then Expect("EXISTS") : v.IfExists = True
                    Do : v.Names.Add(ParseTableName()) : Loop While Accept(",")
                    Return v
                End If
                If Not Accept("TABLE") Then Throw Fail()
                Dim s As New Stmt With {.K = StK.DropTable, .Names = New List(Of TableName)}
                If Accept("IF") Then Expect("EXISTS") : s.IfExists = True
                Do : s.Names.Add(ParseTableName()) : Loop While Accept(",")
                Return s
            Case "TRUNCATE"
                P += 1 : Expect("TABLE")
                Return New Stmt With {.K = StK.Truncate, .Target = ParseTableName()}
        End Select
        Throw Fail()
    End Function

    Private Function IsStatementStart() As Boolean
        Return IsW("SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "IF", "ELSE", "BEGIN", "END", "WHILE", "RETURN", "WITH",
                   "USE", "CREATE", "ALTER", "DROP", "PRINT", "RAISERROR", "THROW", "COMMIT", "ROLLBACK", "TRUNCATE", "EXEC", "EXECUTE")
    End Function

    Private Function ParseBlockUntil(endWord As String) As List(Of Stmt)
        Dim l As New List(Of Stmt)
        Do
            While Accept(";") : End While
            If AtEnd() Then Throw Fail()
            If IsW(endWord) Then Return l
            Dim s = ParseStatement()
            If s IsNot Nothing Then l.Add(s)
        Loop
    End Function

    Private Function ParseCtes() As List(Of Cte)
        Expect("WITH")
        ' An optional RECURSIVE after WITH is skipped. T-SQL has no such keyword, so SQL Server
        ' reads RECURSIVE as the CTE name and then fails on the name that follows it.
        Accept("RECURSIVE")
        Dim l As New List(Of Cte)
        Do
            Dim c As New Cte With {.Name = Name()}
            If Accept("(") Then
                c.Cols = New List(Of String)
                Do : c.Cols.Add(Name()) : Loop While Accept(",")
                Expect(")")
            End If
            Expect("AS") : Expect("(")
            c.Q = ParseQuery()
            Expect(")")
            l.Add(c)
        Loop While Accept(",")
        Return l
    End Function

    Private Function ParseTableName() As TableName
        Dim parts As New List(Of String)
        If Cur().Kind = TK.Var Then P += 1 : Return New TableName With {.Name = T(P - 1).Text}
        parts.Add(Name())
        While IsW(".")
            P += 1
            If IsW(".") Then parts.Add("") : Continue While
            parts.Add(Name())
        End While
        Dim tn As New TableName With {.Name = parts(parts.Count - 1)}
        If parts.Count >= 3 Then tn.Db = parts(parts.Count - 3)
        If tn.Db = "" Then tn.Db = Nothing
        Return tn
    End Function

    Private Sub SkipHints()
        If IsW("WITH") AndAlso IsWAt(1, "(") Then
            P += 2
            Dim depth = 1
            While depth > 0 AndAlso Not AtEnd()
                If IsW("(") Then depth += 1
                If IsW(")") Then depth -= 1
                P += 1
            End While
        End If
    End Sub

    Private Function ParseOutput() As List(Of SelItem)
        If Not Accept("OUTPUT") Then Return Nothing
        Dim l As New List(Of SelItem)
        Do : l.Add(ParseSelItem()) : Loop While Accept(",")
        ' OUTPUT ... INTO is rejected in this stub, while SQL Server accepts it and writes the
        ' output rows into the named table or table variable.
        If Accept("INTO") Then Throw New SqlServerError(102, "OUTPUT INTO is not supported by this server.")
        Return l
    End Function

    Private Function ParseInsert() As Stmt
        Expect("INSERT")
        Accept("INTO")
        Dim s As New Stmt With {.K = StK.Insert, .Target = ParseTableName()}
        SkipHints()
        If IsW("(") Then
            P += 1
            s.Cols = New List(Of String)
            Do : s.Cols.Add(Name()) : Loop While Accept(",")
            Expect(")")
        End If
        s.Output = ParseOutput()
        If Accept("VALUES") Then
            s.Rows = New List(Of List(Of Ex))
            Do
                Expect("(")
                s.Rows.Add(ParseExprList())
                Expect(")")
            Loop While Accept(",")
        ElseIf Accept("DEFAULT") Then
            Expect("VALUES")
            s.Rows = New List(Of List(Of Ex)) From {New List(Of Ex)}
        Else
            If IsW("WITH") Then
                Dim ctes = ParseCtes()
                s.Q = ParseQuery() : s.Q.Ctes = ctes
            Else
                s.Q = ParseQuery()
            End If
        End If
        Return s
    End Function

    Private Function ParseTop() As Ex
        If Not Accept("TOP") Then Return Nothing
        Dim e As Ex
        If Accept("(") Then
            e = ParseExpr() : Expect(")")
        Else
            e = ParsePrimary()
        End If
        ' TOP ... PERCENT is rejected in this stub, while SQL Server accepts it and returns that
        ' percentage of the rows.
        If Accept("PERCENT") Then Throw New SqlServerError(102, "TOP PERCENT is not supported by this server.")
        If IsW("WITH") AndAlso IsWAt(1, "TIES") Then P += 2
        Return e
    End Function

    Private Function ParseUpdate() As Stmt
        Expect("UPDATE")
        Dim s As New Stmt With {.K = StK.Update}
        s.Top = ParseTop()
        s.Target = ParseTableName()
        SkipHints()
        Expect("SET")
        s.Sets = New List(Of SetItem)
        Do
            Dim it As New SetItem
            If Cur().Kind = TK.Var Then
                it.Var = Name_Var()
                If IsW("=") AndAlso (IsName(Peek(1)) AndAlso IsWAt(2, "=")) Then P += 1 : it.Col = ParseColumnName()
            Else
                it.Col = ParseColumnName()
            End If
            Dim op = Cur().Text
            If op = "=" OrElse op = "+=" OrElse op = "-=" OrElse op = "*=" OrElse op = "/=" Then P += 1 Else Throw Fail()
            it.Op = op
            it.E = ParseExpr()
            s.Sets.Add(it)
        Loop While Accept(",")
        s.Output = ParseOutput()
        If Accept("FROM") Then s.From = ParseFromList()
        If Accept("WHERE") Then s.Where = ParseExpr()
        If IsW("OPTION") Then SkipOption()
        Return s
    End Function

    Private Function Name_Var() As String
        Dim t = Cur()
        P += 1
        Return t.Text
    End Function

    Private Function ParseColumnName() As String
        Dim n = Name()
        While Accept(".") : n = Name() : End While
        Return n
    End Function

    Private Function ParseDelete() As Stmt
        Expect("DELETE")
        Dim s As New Stmt With {.K = StK.Delete}
        s.Top = ParseTop()
        Accept("FROM")
        s.Target = ParseTableName()
        SkipHints()
        s.Output = ParseOutput()
        If Accept("FROM") Then s.From = ParseFromList()
        If Accept("WHERE") Then s.Where = ParseExpr()
        If IsW("OPTION") Then SkipOption()
        Return s
    End Function

    Private Function ParseDeclare() As Stmt
        Expect("DECLARE")
        Dim s As New Stmt With {.K = StK.DeclareS, .Vars = New List(Of VarDecl)}
        Do
            If Cur().Kind <> TK.Var Then Throw Fail()
            Dim v As New VarDecl With {.Name = Name_Var()}
            Accept("AS")
            If Accept("TABLE") Then
                v.TableCols = ParseTableDef()
            Else
                v.Type = ParseType()
                If Accept("=") Then v.Init = ParseExpr()
            End If
            s.Vars.Add(v)
        Loop While Accept(",")
        Return s
    End Function

    Private Function ParseSet() As Stmt
        Expect("SET")
        If Cur().Kind = TK.Var Then
            Dim it As New SetItem With {.Var = Name_Var()}
            Dim op = Cur().Text
            If op = "=" OrElse op = "+=" OrElse op = "-=" OrElse op = "*=" OrElse op = "/=" Then P += 1 Else Throw Fail()
            it.Op = op
            it.E = ParseExpr()
            Return New Stmt With {.K = StK.SetVar, .Sets = New List(Of SetItem) From {it}}
        End If
        ' SET NOCOUNT ON, SET TRANSACTION ISOLATION LEVEL ..., SET XACT_ABORT ON, SET DATEFORMAT dmy ...: ignored
        Do
            P += 1
        Loop While Not AtEnd() AndAlso (Cur().Kind = TK.Word OrElse Cur().Kind = TK.Num OrElse Cur().Kind = TK.QName OrElse IsW(",", ".")) AndAlso Not IsStatementStart()
        Return New Stmt With {.K = StK.Noop}
    End Function

    Private Sub SkipOption()
        Expect("OPTION") : Expect("(")
        Dim depth = 1
        While depth > 0 AndAlso Not AtEnd()
            If IsW("(") Then depth += 1
            If IsW(")") Then depth -= 1
            P += 1
        End While
    End Sub

    Public Function ParseType() As TypeSpec
        Dim n = Name()
        If n.Equals("double", StringComparison.OrdinalIgnoreCase) Then Accept("PRECISION")
        If n.Equals("national", StringComparison.OrdinalIgnoreCase) Then n = "n" & Name()
        If IsW("VARYING") Then P += 1 : n = If(n.ToLowerInvariant() = "nchar", "nvarchar", "varchar")
        If Accept("(") Then
            Dim a = If(Accept("MAX"), -1, CInt(Cur().Text))
            If a <> -1 Then P += 1
            Dim b = 0
            If Accept(",") Then b = CInt(Cur().Text) : P += 1
            Expect(")")
            Dim ln = n.ToLowerInvariant()
            If ln = "decimal" OrElse ln = "numeric" Then Return TypeSpec.Make(n, 0, a, b)
            ' Any precision written for float, datetime2, time or datetimeoffset is parsed and
            ' then dropped, so float(24) becomes plain float here. SQL Server keeps these
            ' precisions, and it treats float(1) to float(24) as real.
            If ln = "float" OrElse ln = "datetime2" OrElse ln = "time" OrElse ln = "datetimeoffset" Then Return TypeSpec.Make(n)
            Return TypeSpec.Make(n, a)
        End If
        Dim t = TypeSpec.Make(n)
        ' DECLARE @x VARCHAR means varchar(1); CAST(x AS VARCHAR) means varchar(30)
        Return t
    End Function

    Private Function ParseCreate() As Stmt
        Expect("CREATE")
        If Accept("TABLE") Then
            Dim s As New Stmt With {.K = StK.CreateTable, .Target = ParseTableName()}
            s.Def = ParseTableDef()
            While Accept("ON", "TEXTIMAGE_ON") : Name() : End While
            Return s
        End If
        If Accept("DATABASE") Then
            Dim s As New Stmt With {.K = StK.CreateDb, .Name = Name()}
            While Not AtEnd() AndAlso Not IsStatementStart() AndAlso Not IsW(";") : P += 1 : End While
            Return s
        End If
        If Accept("VIEW") Then
            Dim s As New Stmt With {.K = StK.CreateView, .Target = ParseTableName()}
            If IsW("(") Then s.Cols = ParseIndexCols()
            Expect("AS")
            s.Q = ParseQuery()
            Return s
        End If
        Dim uniq = Accept("UNIQUE")
        Accept("CLUSTERED", "NONCLUSTERED")
        If Accept("INDEX") Then
            Dim s As New Stmt With {.K = StK.CreateIndex, .Unique = uniq, .Name = Name()}
            Expect("ON")
            s.Target = ParseTableName()
            s.Cols = ParseIndexCols()
            If Accept("INCLUDE") Then ParseIndexCols()
            If Accept("WHERE") Then s.Where = ParseExpr()
            SkipHints()
            If Accept("ON") Then Name()
            Return s
        End If
        Throw Fail()
    End Function

    Private Function ParseIndexCols() As List(Of String)
        Dim l As New List(Of String)
        Expect("(")
        Do
            l.Add(Name())
            Accept("ASC", "DESC")
        Loop While Accept(",")
        Expect(")")
        Return l
    End Function

    Private Function ParseAlter() As Stmt
        Expect("ALTER") : Expect("TABLE")
        Dim tn = ParseTableName()
        If Accept("ADD") Then
            Dim def As New TableDef
            Do
                If Not ParseConstraint(def) Then def.Cols.Add(ParseColDef(def))
            Loop While Accept(",")
            Return New Stmt With {.K = StK.AlterAdd, .Target = tn, .Def = def}
        End If
        If Accept("DROP") Then
            Dim s As New Stmt With {.K = StK.AlterDrop, .Target = tn, .Cols = New List(Of String)}
            If Accept("CONSTRAINT") Then
                ' DROP CONSTRAINT only consumes the name and turns the statement into a no-op. SQL
                ' Server removes the named constraint.
                Name()
                s.K = StK.Noop
                Return s
            End If
            Accept("COLUMN")
            Do : s.Cols.Add(Name()) : Loop While Accept(",")
            Return s
        End If
        Throw Fail()
    End Function

    Private Function ParseTableDef() As TableDef
        Dim def As New TableDef
        Expect("(")
        Do
            If IsW(")") Then Exit Do
            If Not ParseConstraint(def) Then def.Cols.Add(ParseColDef(def))
        Loop While Accept(",")
        Expect(")")
        Return def
    End Function

    ''' <summary>Table constraint: [CONSTRAINT n] PRIMARY KEY/UNIQUE (cols) | FOREIGN KEY ... | CHECK (...).</summary>
    Private Function ParseConstraint(def As TableDef) As Boolean
        Dim cname As String = Nothing
        If IsW("CONSTRAINT") Then
            If Not (IsWAt(2, "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "DEFAULT")) Then Return False
            P += 1 : cname = Name()
        End If
        If Accept("PRIMARY") Then
            Expect("KEY") : Accept("CLUSTERED", "NONCLUSTERED")
            def.PkName = cname
            def.PkCols = ParseIndexCols()
            SkipHints() : If Accept("ON") Then Name()
            Return True
        End If
        If IsW("UNIQUE") AndAlso (IsWAt(1, "(") OrElse IsWAt(2, "(")) Then
            P += 1 : Accept("CLUSTERED", "NONCLUSTERED")
            def.Uniques.Add(ParseIndexCols())
            SkipHints() : If Accept("ON") Then Name()
            Return True
        End If
        If Accept("FOREIGN") Then
            Expect("KEY")
            Dim cols = ParseIndexCols()
            Expect("REFERENCES")
            Dim ref = ParseTableName().Name, refCols = If(IsW("("), ParseIndexCols(), Nothing), a = P
            While Accept("ON")
                Accept("DELETE", "UPDATE") : If Not Accept("CASCADE") Then Accept("NO") : Accept("ACTION") : Accept("SET") : Accept("NULL", "DEFAULT")
            End While
            ' ON DELETE/UPDATE actions are written alike in SQLite
            def.Fks.Add((cols, ref, refCols, String.Join(" ", T.Skip(a).Take(P - a).Select(Function(x) x.Text))))
            Return True
        End If
        If Accept("CHECK") Then
            ' A CHECK constraint's expression is parsed and then thrown away, so no check is
            ' recorded in the definition. SQL Server stores the check and enforces it on INSERT
            ' and UPDATE.
            Expect("(") : ParseExpr() : Expect(")")
            Return True
        End If
        If cname IsNot Nothing AndAlso Accept("DEFAULT") Then
            ' ALTER TABLE ADD CONSTRAINT DF DEFAULT (x) FOR col: not needed for the code's tables
            ParseExpr() : Expect("FOR") : Name()
            Return True
        End If
        Return False
    End Function

    Private Function ParseColDef(def As TableDef) As ColDef
        Dim c As New ColDef With {.Name = Name()}
        ' Computed columns (name AS expr) are rejected in this stub, while SQL Server supports
        ' them.
        If Accept("AS") Then Throw New SqlServerError(102, "Computed columns are not supported by this server.")
        c.Type = ParseType()
        Do
            If Accept("IDENTITY") Then
                If Accept("(") Then ParseExprList() : Expect(")")
                c.Identity = True
            ElseIf Accept("NOT") Then
                Expect("NULL") : c.NotNull = True
            ElseIf Accept("NULL") Then
            ElseIf Accept("COLLATE") Then
                Name()
            ElseIf Accept("CONSTRAINT") Then
                Name()
            ElseIf Accept("DEFAULT") Then
                c.DefaultX = ParseUnary()
            ElseIf Accept("PRIMARY") Then
                Expect("KEY") : Accept("CLUSTERED", "NONCLUSTERED") : c.Pk = True
            ElseIf Accept("UNIQUE") Then
                Accept("CLUSTERED", "NONCLUSTERED") : c.Unique = True
            ElseIf Accept("REFERENCES") Then
                ' An inline REFERENCES clause is parsed and then discarded, so no foreign key is
                ' kept for the column. SQL Server creates the foreign key and enforces it. The
                ' CHECK in the next branch is also parsed and dropped.
                ParseTableName()
                If IsW("(") Then ParseIndexCols()
            ElseIf Accept("CHECK") Then
                Expect("(") : ParseExpr() : Expect(")")
            ElseIf Accept("ROWGUIDCOL", "SPARSE", "FILESTREAM") Then
            Else
                Exit Do
            End If
        Loop
        Return c
    End Function
#End Region

#Region "Queries"
    Public Function ParseQuery() As QueryExpr
        Dim q As New QueryExpr
        If IsW("WITH") Then q.Ctes = ParseCtes()
        q.Terms.Add(ParseQueryTerm())
        Do
            If Accept("UNION") Then
                q.Ops.Add(If(Accept("ALL"), "UNION ALL", "UNION"))
            ElseIf Accept("EXCEPT") Then
                q.Ops.Add("EXCEPT")
            ElseIf Accept("INTERSECT") Then
                q.Ops.Add("INTERSECT")
            Else
                Exit Do
            End If
            q.Terms.Add(ParseQueryTerm())
        Loop
        If IsW("ORDER") Then q.OrderBy = ParseOrderBy()
        If IsW("OPTION") Then SkipOption()
        If IsW("FOR") AndAlso IsWAt(1, "XML") Then
            P += 2
            ' FOR XML accepts only PATH in this stub, while SQL Server also accepts RAW, AUTO and
            ' EXPLICIT.
            Expect("PATH")
            q.ForXml = ""
            If Accept("(") Then
                If Cur().Kind = TK.Str Then q.ForXml = Cur().Text : P += 1
                Expect(")")
            End If
            While Accept(",")
                ' After the comma only TYPE is accepted, and ROOT fails outright. SQL Server also
                ' allows ROOT, ELEMENTS and other FOR XML directives.
                If Accept("ROOT") Then Throw Fail()
                Expect("TYPE")
            End While
        End If
        If IsW("OPTION") Then SkipOption()
        Return q
    End Function

    Private Function ParseQueryTerm() As Object
        If Accept("(") Then
            Dim inner = ParseQuery()
            Expect(")")
            Return inner
        End If
        Return ParseSpec()
    End Function

    Private Function ParseOrderBy() As List(Of OrderItem)
        Expect("ORDER") : Expect("BY")
        Dim l As New List(Of OrderItem)
        Do
            Dim it As New OrderItem With {.E = ParseExpr()}
            If Accept("DESC") Then it.Desc = True Else Accept("ASC")
            l.Add(it)
        Loop While Accept(",")
        ' OFFSET after ORDER BY is rejected in this stub, while SQL Server supports OFFSET ...
        ' FETCH paging.
        If Accept("OFFSET") Then Throw New SqlServerError(102, "OFFSET is not supported by this server.")
        Return l
    End Function

    Private Function ParseSpec() As QuerySpec
        Expect("SELECT")
        Dim s As New QuerySpec
        If Accept("DISTINCT") Then s.Distinct = True Else Accept("ALL")
        s.Top = ParseTop()
        Do : s.Items.Add(ParseSelItem()) : Loop While Accept(",")
        If Accept("INTO") Then s.Into = ParseTableName()
        If Accept("FROM") Then s.From = ParseFromList()
        If Accept("WHERE") Then s.Where = ParseExpr()
        If IsW("GROUP") Then
            P += 1 : Expect("BY")
            Do : s.GroupBy.Add(ParseExpr()) : Loop While Accept(",")
        End If
        If Accept("HAVING") Then s.Having = ParseExpr()
        Return s
    End Function

    Private Function ParseSelItem() As SelItem
        Dim it As New SelItem
        If Accept("*") Then it.IsStar = True : Return it
        ' qualifier.* (also INSERTED.* in OUTPUT)
        If IsName(Cur()) OrElse Cur().Kind = TK.Word Then
            Dim k = 0
            While (Peek(k).Kind = TK.Word OrElse Peek(k).Kind = TK.QName) AndAlso IsWAt(k + 1, ".")
                k += 2
            End While
            If k > 0 AndAlso IsWAt(k, "*") Then
                it.IsStar = True : it.StarQual = Peek(k - 2).Text
                P += k + 1
                Return it
            End If
        End If
        ' @v = expr
        If Cur().Kind = TK.Var AndAlso IsWAt(1, "=") Then
            it.AssignVar = Name_Var() : P += 1
            it.E = ParseExpr()
            Return it
        End If
        ' alias = expr
        If (IsName(Cur()) OrElse Cur().Kind = TK.Str) AndAlso IsWAt(1, "=") Then
            it.Alias_ = Cur().Text : P += 2
            it.E = ParseExpr()
            Return it
        End If
        it.E = ParseExpr()
        If Accept("AS") Then
            it.Alias_ = Cur().Text : P += 1
        ElseIf IsName(Cur()) OrElse Cur().Kind = TK.Str Then
            it.Alias_ = Cur().Text : P += 1
        End If
        Return it
    End Function

    Private Function ParseFromList() As List(Of Src)
        Dim l As New List(Of Src)
        Do : l.Add(ParseTableSource()) : Loop While Accept(",")
        Return l
    End Function

    Private Function ParseTableSource() As Src
        Dim left = ParseTablePrimary()
        Do
            Dim jt As String = Nothing
            If Accept("JOIN") Then
                jt = "JOIN"
            ElseIf IsW("INNER") Then
                P += 1 : Expect("JOIN") : jt = "JOIN"
            ElseIf IsW("LEFT", "RIGHT", "FULL") Then
                jt = Cur().Text.ToUpperInvariant() & " JOIN" : P += 1 : Accept("OUTER") : Expect("JOIN")
            ElseIf IsW("CROSS") Then
                P += 1
                If Accept("JOIN") Then jt = "CROSS JOIN" Else Expect("APPLY") : jt = "CROSS APPLY"
            ElseIf IsW("OUTER") AndAlso IsWAt(1, "APPLY") Then
                P += 2 : jt = "OUTER APPLY"
            Else
                Exit Do
            End If
            Accept("LOOP", "HASH", "MERGE")
            Dim j As New Src With {.K = SK.Join, .L = left, .JoinType = jt, .R = ParseTablePrimary()}
            If Not jt.StartsWith("CROSS") AndAlso jt <> "OUTER APPLY" Then Expect("ON") : j.OnX = ParseExpr()
            left = j
        Loop
        Return left
    End Function

    Private Sub ParseAlias(s As Src)
        If Accept("AS") Then
            s.Alias_ = Name()
        ElseIf IsName(Cur()) AndAlso Not IsW("WITH") Then
            s.Alias_ = Name()
        End If
    End Sub

    Private Function ParseTablePrimary() As Src
        If IsW("(") Then
            If IsWAt(1, "SELECT", "WITH") OrElse IsWAt(1, "(") Then
                P += 1
                Dim s As New Src With {.K = SK.Derived, .Q = ParseQuery()}
                Expect(")")
                ParseAlias(s)
                If IsW("(") Then
                    P += 1 : s.ColAliases = New List(Of String)
                    Do : s.ColAliases.Add(Name()) : Loop While Accept(",")
                    Expect(")")
                End If
                Return s
            End If
            P += 1
            Dim inner = ParseTableSource()
            Expect(")")
            Return inner
        End If
        ' @x.nodes('path') T(c) or x.nodes(...)
        If Cur().Kind = TK.Var AndAlso IsWAt(1, ".") AndAlso IsWAt(2, "nodes") Then
            Dim v As New Ex With {.K = EK.Var, .S = Name_Var()}
            Return ParseNodes(v)
        End If
        Dim tn = ParseTableName()
        If IsW("(") AndAlso tn.Name.Equals("nodes", StringComparison.OrdinalIgnoreCase) Then
            ' Calling nodes() on a column is rejected. Only the form on a variable is handled
            ' above. SQL Server supports nodes() on xml columns as well as on variables.
            Throw New SqlServerError(102, "nodes() on a column is not supported by this server.")
        End If
        Dim t As New Src With {.K = SK.Table, .Tbl = tn}
        ParseAlias(t)
        SkipHints()
        Return t
    End Function

    Private Function ParseNodes(target As Ex) As Src
        Expect(".") : Expect("nodes") : Expect("(")
        Dim s As New Src With {.K = SK.Nodes, .NodesOf = target, .NodesPath = Cur().Text}
        P += 1 : Expect(")")
        Accept("AS")
        s.Alias_ = Name()
        Expect("(") : s.NodesCol = Name() : Expect(")")
        Return s
    End Function
#End Region

#Region "Expressions"
    Public Function ParseExprList() As List(Of Ex)
        Dim l As New List(Of Ex)
        Do : l.Add(ParseExpr()) : Loop While Accept(",")
        Return l
    End Function

    Public Function ParseExpr() As Ex
        Dim a = ParseAnd()
        While Accept("OR")
            a = New Ex With {.K = EK.Bin, .S = "OR", .A = a, .B = ParseAnd()}
        End While
        Return a
    End Function

    Private Function ParseAnd() As Ex
        Dim a = ParseNot()
        While Accept("AND")
            a = New Ex With {.K = EK.Bin, .S = "AND", .A = a, .B = ParseNot()}
        End While
        Return a
    End Function

    Private Function ParseNot() As Ex
        If Accept("NOT") Then Return New Ex With {.K = EK.Un, .S = "NOT", .A = ParseNot()}
        Return ParsePredicate()
    End Function

    Private Function ParsePredicate() As Ex
        Dim a = ParseAdd()
        Do
            Dim t = Cur()
            If t.Kind = TK.Op AndAlso (t.Text = "=" OrElse t.Text = "<>" OrElse t.Text = "!=" OrElse t.Text = "<" OrElse t.Text = ">" OrElse
                                       t.Text = "<=" OrElse t.Text = ">=" OrElse t.Text = "!<" OrElse t.Text = "!>") Then
                P += 1
                Dim op = t.Text
                If op = "!=" Then op = "<>"
                If op = "!<" Then op = ">="
                If op = "!>" Then op = "<="
                a = New Ex With {.K = EK.Bin, .S = op, .A = a, .B = ParseAdd()}
                Continue Do
            End If
            Dim neg = False
            If IsW("NOT") AndAlso IsWAt(1, "LIKE", "IN", "BETWEEN") Then P += 1 : neg = True
            If Accept("LIKE") Then
                a = New Ex With {.K = EK.LikeX, .A = a, .B = ParseAdd(), .Neg = neg}
                If Accept("ESCAPE") Then a.C = ParseAdd()
            ElseIf Accept("IN") Then
                Expect("(")
                If IsW("SELECT", "WITH") Then
                    a = New Ex With {.K = EK.InSub, .A = a, .Q = ParseQuery(), .Neg = neg}
                Else
                    a = New Ex With {.K = EK.InList, .A = a, .Args = ParseExprList(), .Neg = neg}
                End If
                Expect(")")
            ElseIf Accept("BETWEEN") Then
                Dim lo = ParseAdd()
                Expect("AND")
                a = New Ex With {.K = EK.Between, .A = a, .B = lo, .C = ParseAdd(), .Neg = neg}
            ElseIf Accept("IS") Then
                Dim n = Accept("NOT")
                Expect("NULL")
                a = New Ex With {.K = EK.IsNullX, .A = a, .Neg = n}
            Else
                Return a
            End If
        Loop
    End Function

    Private Function ParseAdd() As Ex
        Dim a = ParseMul()
        Do
            Dim t = Cur()
            If t.Kind = TK.Op AndAlso (t.Text = "+" OrElse t.Text = "-" OrElse t.Text = "&" OrElse t.Text = "|" OrElse t.Text = "^") Then
                P += 1
                a = New Ex With {.K = EK.Bin, .S = t.Text, .A = a, .B = ParseMul()}
            Else
                Return a
            End If
        Loop
    End Function

    Private Function ParseMul() As Ex
        Dim a = ParseUnary()
        Do
            Dim t = Cur()
            If t.Kind = TK.Op AndAlso (t.Text = "*" OrElse t.Text = "/" OrElse t.Text = "%") Then
                P += 1
                a = New Ex With {.K = EK.Bin, .S = t.Text, .A = a, .B = ParseUnary()}
            Else
                Return a
            End If
        Loop
    End Function

    Private Function ParseUnary() As Ex
        Dim t = Cur()
        If t.Kind = TK.Op AndAlso (t.Text = "-" OrElse t.Text = "+" OrElse t.Text = "~") Then
            P += 1
            Dim x = ParseUnary()
            If t.Text = "+" Then Return x
            If t.Text = "-" AndAlso x.K = EK.Lit AndAlso x.LitType IsNot Nothing AndAlso x.LitType.IsNumber AndAlso Not x.S.StartsWith("-") Then
                x.S = "-" & x.S : Return x
            End If
            Return New Ex With {.K = EK.Un, .S = t.Text, .A = x}
        End If
        Return ParsePostfix()
    End Function

    Private Function ParsePostfix() As Ex
        Dim e = ParsePrimary()
        Do
            If IsW(".") AndAlso IsWAt(1, "value", "query", "exist") AndAlso IsWAt(2, "(") Then
                P += 1
                Dim m = Name().ToLowerInvariant()
                Expect("(")
                e = New Ex With {.K = EK.XmlM, .S = m, .A = e, .Args = ParseExprList()}
                Expect(")")
            ElseIf Accept("COLLATE") Then
                Name()
            Else
                Return e
            End If
        Loop
    End Function

    Private Shared Function Lit(sql As String, t As TypeSpec) As Ex
        Return New Ex With {.K = EK.Lit, .S = sql, .LitType = t}
    End Function

    Private Function ParsePrimary() As Ex
        Dim t = Cur()
        Select Case t.Kind
            Case TK.Num
                P += 1
                If t.Text.Contains("e") OrElse t.Text.Contains("E") Then Return Lit(t.Text, TypeSpec.Make("float"))
                If t.Text.Contains(".") Then
                    Dim dot = t.Text.IndexOf("."c)
                    Dim sc = t.Text.Length - dot - 1
                    Return Lit(If(dot = 0, "0", "") & t.Text, TypeSpec.Make("decimal", 0, Math.Max(t.Text.Length - 1, sc), sc))
                End If
                Dim v As Long
                ' A whole-number literal larger than int, for example 3000000000, is typed bigint
                ' in this stub. SQL Server types such a literal as numeric with scale 0, for
                ' example numeric(10,0).
                If Long.TryParse(t.Text, v) Then Return Lit(t.Text, TypeSpec.Make(If(v > Integer.MaxValue, "bigint", "int")))
                Return Lit(t.Text, TypeSpec.Make("decimal", 0, t.Text.Length, 0))
            Case TK.Str
                P += 1
                ' Every string literal becomes varchar with its length, even when it was written
                ' as N'...'. SQL Server gives N'...' literals the nvarchar type.
                Return Lit("'" & t.Text.Replace("'", "''") & "'", TypeSpec.Make("varchar", Math.Max(1, t.Text.Length)))
            Case TK.Hex
                P += 1
                Return Lit("X'" & If(t.Text.Length Mod 2 = 1, "0", "") & t.Text & "'", TypeSpec.Make("varbinary", Math.Max(1, t.Text.Length \ 2)))
            Case TK.Var, TK.SysVar
                P += 1
                If t.Kind = TK.Var AndAlso IsW(".") AndAlso IsWAt(1, "value", "query", "exist") Then Return New Ex With {.K = EK.Var, .S = t.Text}
                Return New Ex With {.K = EK.Var, .S = t.Text}
            Case TK.Op
                If t.Text = "(" Then
                    P += 1
                    If IsW("SELECT", "WITH") Then
                        Dim q = ParseQuery()
                        Expect(")")
                        Return New Ex With {.K = EK.Subq, .Q = q}
                    End If
                    Dim inner = ParseExpr()
                    Expect(")")
                    Return New Ex With {.K = EK.Paren, .A = inner}
                End If
                If t.Text = "*" Then P += 1 : Return New Ex With {.K = EK.Star}
                Throw Fail()
        End Select
        If t.Kind = TK.EOF Then Throw Fail()
        Dim u = t.Text.ToUpperInvariant()
        If t.Kind = TK.Word Then
            Select Case u
                Case "NULL" : P += 1 : Return Lit("NULL", Nothing)
                Case "CASE" : Return ParseCase()
                Case "CAST", "TRY_CAST"
                    If IsWAt(1, "(") Then
                        P += 2
                        Dim e As New Ex With {.K = EK.CastX, .S = u, .A = ParseExpr()}
                        Expect("AS")
                        e.T = ParseType()
                        Expect(")")
                        Return e
                    End If
                Case "CONVERT", "TRY_CONVERT"
                    If IsWAt(1, "(") Then
                        P += 2
                        Dim e As New Ex With {.K = EK.CastX, .S = u, .T = ParseType()}
                        Expect(",")
                        e.A = ParseExpr()
                        If Accept(",") Then e.C = ParseExpr()
                        Expect(")")
                        Return e
                    End If
                Case "EXISTS"
                    P += 1 : Expect("(")
                    Dim e As New Ex With {.K = EK.ExistsX, .Q = ParseQuery()}
                    Expect(")")
                    Return e
                Case "CURRENT_TIMESTAMP"
                    P += 1 : Return New Ex With {.K = EK.Fn, .S = "GETDATE"}
            End Select
        End If
        ' name, multi-part name, or function call
        If t.Kind = TK.Word AndAlso Not IsWAt(1, "(") AndAlso ClauseWords.Contains(t.Text) Then Throw Fail()
        Dim parts As New List(Of String) From {Name()}
        While IsW(".")
            If IsWAt(1, "value", "query", "exist", "nodes") AndAlso IsWAt(2, "(") Then Exit While
            P += 1
            If IsW(".") Then parts.Add("") : Continue While
            If IsW("*") Then Exit While
            parts.Add(Name())
        End While
        If IsW("(") AndAlso parts.Count <= 2 Then
            P += 1
            Dim f As New Ex With {.K = EK.Fn, .S = parts(parts.Count - 1).ToUpperInvariant()}
            If Not IsW(")") Then
                If Accept("DISTINCT") Then f.Neg = True Else Accept("ALL")
                f.Args = ParseExprList()
            End If
            Expect(")")
            If IsW("WITHIN") Then
                P += 1 : Expect("GROUP") : Expect("(")
                f.Over = New OverSpec With {.OrderBy = ParseOrderBy(), .Frame = "WITHIN"}
                Expect(")")
            End If
            If Accept("OVER") Then
                Expect("(")
                f.Over = New OverSpec
                If IsW("PARTITION") Then
                    P += 1 : Expect("BY")
                    f.Over.PartitionBy = ParseExprList()
                End If
                If IsW("ORDER") Then f.Over.OrderBy = ParseOrderBy()
                If IsW("ROWS", "RANGE") Then
                    Dim sb As New StringBuilder
                    While Not IsW(")") AndAlso Not AtEnd()
                        sb.Append(Cur().Text).Append(" "c) : P += 1
                    End While
                    f.Over.Frame = sb.ToString()
                End If
                Expect(")")
            End If
            Return f
        End If
        If IsWAt(0, "(") Then Throw Fail()
        Return New Ex With {.K = EK.Col, .Parts = parts.ToArray()}
    End Function

    Private Function ParseCase() As Ex
        Expect("CASE")
        Dim e As New Ex With {.K = EK.CaseX}
        If Not IsW("WHEN") Then e.A = ParseExpr()
        While Accept("WHEN")
            e.Args.Add(ParseExpr())
            Expect("THEN")
            e.Args.Add(ParseExpr())
        End While
        If Accept("ELSE") Then e.B = ParseExpr()
        Expect("END")
        Return e
    End Function
#End Region
End Class
