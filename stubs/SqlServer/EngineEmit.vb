' Stand-in for Microsoft SQL Server: turns the parsed T-SQL into SQLite SQL and infers the result column types.
Imports System.Text

Friend Class ColInfo
    Public Name As String
    Public Type As TypeSpec
    Public Sub New(name As String, type As TypeSpec)
        Me.Name = name : Me.Type = type
    End Sub
End Class

''' <summary>A table source visible in a query: its alias and (when known) its columns.</summary>
Friend Class SrcInfo
    Public Alias_ As String
    Public Cols As List(Of ColInfo)   ' Nothing when unknown
    Public NodesCol As String         ' the column name of an xml .nodes() source (stored as json_each.value)
    Public Expand As Boolean          ' stars are expanded by name (the source has helper columns)
End Class

Friend Class Scope
    Public Parent As Scope
    Public Srcs As New List(Of SrcInfo)
    Public Ctes As New Dictionary(Of String, List(Of ColInfo))(StringComparer.OrdinalIgnoreCase)

    Public Function FindCte(name As String, ByRef cols As List(Of ColInfo)) As Boolean
        Dim s = Me
        While s IsNot Nothing
            If s.Ctes.TryGetValue(name, cols) Then Return True
            s = s.Parent
        End While
        Return False
    End Function
End Class

Friend Class Emitter
    Private ReadOnly Ses As Session
    Public ReadOnly Params As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly Extra As New Dictionary(Of String, Object)
    Private ReadOnly Pending As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)   ' CTEs being defined
    Private Recursive As Boolean
    Private Shared Counter As Integer

    Public Sub New(s As Session)
        Ses = s
    End Sub

    Private Shared Function Q(name As String) As String
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    Friend Shared Function LitText(e As Ex) As String
        If e.K <> EK.Lit OrElse Not e.S.StartsWith("'") Then Throw New SqlServerError(102, "A string literal is expected here.")
        Return e.S.Substring(1, e.S.Length - 2).Replace("''", "'")
    End Function

    Private Shared Function Str(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

#Region "Queries"
    Public Function Query(qx As QueryExpr, outer As Scope, ByRef cols As List(Of ColInfo)) As String
        Dim sc As New Scope With {.Parent = outer}
        Dim sb As New StringBuilder
        If qx.Ctes IsNot Nothing AndAlso qx.Ctes.Count > 0 Then
            Dim parts As New List(Of String)
            Recursive = False
            For Each c In qx.Ctes
                Pending.Add(c.Name)
                sc.Ctes(c.Name) = Nothing
                Dim cc As List(Of ColInfo) = Nothing
                Dim body = Query(c.Q, sc, cc)
                Pending.Remove(c.Name)
                If c.Cols IsNot Nothing Then
                    Dim renamed As New List(Of ColInfo)
                    For i = 0 To c.Cols.Count - 1
                        renamed.Add(New ColInfo(c.Cols(i), If(cc IsNot Nothing AndAlso i < cc.Count, cc(i).Type, Nothing)))
                    Next
                    cc = renamed
                End If
                sc.Ctes(c.Name) = cc
                parts.Add(Q(c.Name) & If(c.Cols IsNot Nothing, "(" & String.Join(", ", c.Cols.Select(AddressOf Q)) & ")", "") & " AS (" & body & ")")
            Next
            sb.Append("WITH ").Append(If(Recursive, "RECURSIVE ", "")).Append(String.Join(", ", parts)).Append(" "c)
        End If

        If qx.ForXml IsNot Nothing Then
            sb.Append(ForXml(qx, sc))
            cols = New List(Of ColInfo) From {New ColInfo("", TypeSpec.Make("nvarchar", -1))}
            Return sb.ToString()
        End If

        If qx.Terms.Count = 1 Then
            Dim spec = TryCast(qx.Terms(0), QuerySpec)
            If spec IsNot Nothing Then
                sb.Append(SpecSql(spec, sc, cols, qx.OrderBy))
            Else
                Dim inner = Query(DirectCast(qx.Terms(0), QueryExpr), sc, cols)
                If qx.OrderBy.Count > 0 Then
                    Dim isc As New Scope With {.Parent = sc}
                    isc.Srcs.Add(New SrcInfo With {.Alias_ = "__q", .Cols = cols})
                    sb.Append("SELECT * FROM (").Append(inner).Append(") AS [__q]").Append(OrderBySql(qx.OrderBy, isc))
                Else
                    sb.Append(inner)
                End If
            End If
            Return sb.ToString()
        End If

        ' compound query: each member with its own TOP/ORDER BY becomes a subquery
        Dim all As List(Of ColInfo) = Nothing
        For i = 0 To qx.Terms.Count - 1
            If i > 0 Then sb.Append(" "c).Append(qx.Ops(i - 1)).Append(" "c)
            Dim tc As List(Of ColInfo) = Nothing
            Dim spec = TryCast(qx.Terms(i), QuerySpec)
            If spec IsNot Nothing AndAlso spec.Top Is Nothing Then
                sb.Append(SpecSql(spec, sc, tc, Nothing))
            Else
                Dim inner = If(spec IsNot Nothing, SpecSql(spec, sc, tc, Nothing), Query(DirectCast(qx.Terms(i), QueryExpr), sc, tc))
                sb.Append("SELECT * FROM (").Append(inner).Append(")")
            End If
            If i = 0 Then
                all = tc
            ElseIf all IsNot Nothing AndAlso tc IsNot Nothing AndAlso tc.Count = all.Count Then
                For k = 0 To all.Count - 1
                    all(k) = New ColInfo(all(k).Name, TypeSpec.Higher(all(k).Type, tc(k).Type))
                Next
            End If
        Next
        cols = all
        If qx.OrderBy.Count > 0 Then
            ' ORDER BY of a compound query names result columns
            sb.Append(" ORDER BY ")
            sb.Append(String.Join(", ", qx.OrderBy.Select(Function(o) If(o.E.K = EK.Col, Q(o.E.Parts.Last()), Expr(o.E, sc, Nothing)) & If(o.Desc, " DESC", ""))))
        End If
        Return sb.ToString()
    End Function

    Private Function OrderBySql(items As List(Of OrderItem), sc As Scope) As String
        If items Is Nothing OrElse items.Count = 0 Then Return ""
        Return " ORDER BY " & String.Join(", ", items.Select(Function(o) Expr(o.E, sc, Nothing) & If(o.Desc, " DESC", "")))
    End Function

    ''' <summary>FOR XML PATH('x'): the rows concatenated into one string (group_concat).</summary>
    Private Function ForXml(qx As QueryExpr, sc As Scope) As String
        Dim spec = TryCast(qx.Terms(0), QuerySpec)
        If spec Is Nothing OrElse qx.Terms.Count > 1 Then Throw New SqlServerError(102, "FOR XML is supported on a single SELECT only.")
        Dim cols As List(Of ColInfo) = Nothing
        Dim inner = SpecSql(spec, sc, cols, qx.OrderBy, True)
        Dim parts As New List(Of String)
        For i = 0 To cols.Count - 1
            ' A NULL column becomes an empty element here, and values are concatenated as they
            ' are. SQL Server's FOR XML PATH leaves out the element for a NULL and entitizes &, <
            ' and > in values.
            Dim v = "ifnull([__x" & i & "], '')"
            Dim n = cols(i).Name
            parts.Add(If(n = "" OrElse n = "*" OrElse n.Equals("text()", StringComparison.OrdinalIgnoreCase), v, Str("<" & n & ">") & " || " & v & " || " & Str("</" & n & ">")))
        Next
        Dim row = String.Join(" || ", parts)
        If qx.ForXml <> "" Then row = Str("<" & qx.ForXml & ">") & " || " & row & " || " & Str("</" & qx.ForXml & ">")
        Return "SELECT group_concat(" & row & ", '') FROM (" & inner & ")"
    End Function

    Friend Function SpecSql(spec As QuerySpec, parent As Scope, ByRef cols As List(Of ColInfo), orderBy As List(Of OrderItem), Optional xmlNames As Boolean = False) As String
        Dim sc As New Scope With {.Parent = parent}
        Dim fromSql = ""
        If spec.From.Count > 0 Then fromSql = " FROM " & String.Join(", ", spec.From.Select(Function(f) Source(f, sc)))
        Dim items As New List(Of String)
        cols = New List(Of ColInfo)
        Dim known = True
        For Each it In spec.Items
            If it.IsStar Then
                Dim srcs = If(it.StarQual Is Nothing, sc.Srcs, sc.Srcs.Where(Function(s) s.Alias_.Equals(it.StarQual, StringComparison.OrdinalIgnoreCase)).ToList())
                If srcs.Count = 0 Then Throw New SqlServerError(107, $"The column prefix '{it.StarQual}' does not match with a table name or alias name used in the query.")
                If srcs.Any(Function(s) s.Cols Is Nothing) Then known = False
                If srcs.Any(Function(s) s.Expand OrElse s.NodesCol IsNot Nothing) Then
                    For Each s In srcs
                        If s.Cols Is Nothing Then Throw New SqlServerError(102, "Cannot expand * here.")
                        For Each c In s.Cols
                            items.Add(Q(s.Alias_) & "." & If(s.NodesCol IsNot Nothing, "[value]", Q(c.Name)) & " AS " & Q(c.Name))
                            cols.Add(c)
                        Next
                    Next
                Else
                    items.Add(If(it.StarQual Is Nothing, "*", Q(it.StarQual) & ".*"))
                    For Each s In srcs
                        If s.Cols IsNot Nothing Then cols.AddRange(s.Cols)
                    Next
                End If
            Else
                Dim t As TypeSpec = Nothing
                Dim x = Expr(it.E, sc, t)
                Dim name = If(it.Alias_, If(it.E.K = EK.Col, it.E.Parts.Last(), ""))
                If xmlNames Then
                    items.Add(x & " AS [__x" & cols.Count & "]")
                ElseIf name <> "" Then
                    items.Add(x & " AS " & Q(name))
                Else
                    items.Add(x)
                End If
                cols.Add(New ColInfo(If(it.AssignVar, name), t))
            End If
        Next
        If Not known Then cols = Nothing
        Dim sb As New StringBuilder("SELECT ")
        If spec.Distinct Then sb.Append("DISTINCT ")
        sb.Append(String.Join(", ", items)).Append(fromSql)
        If spec.Where IsNot Nothing Then sb.Append(" WHERE ").Append(Expr(spec.Where, sc, Nothing))
        If spec.GroupBy.Count > 0 Then sb.Append(" GROUP BY ").Append(String.Join(", ", spec.GroupBy.Select(Function(g) Expr(g, sc, Nothing))))
        If spec.Having IsNot Nothing Then sb.Append(" HAVING ").Append(Expr(spec.Having, sc, Nothing))
        sb.Append(OrderBySql(orderBy, sc))
        If spec.Top IsNot Nothing Then sb.Append(" LIMIT ").Append(Expr(spec.Top, sc, Nothing))
        Return sb.ToString()
    End Function

    ''' <summary>Resolves a table name: CTE, temp table, table variable, or a table of an attached database.</summary>
    Friend Function TableSql(tn As TableName, sc As Scope, ByRef cols As List(Of ColInfo), ByRef schema As String) As String
        If tn.Db Is Nothing AndAlso sc IsNot Nothing AndAlso sc.FindCte(tn.Name, cols) Then
            If Pending.Contains(tn.Name) Then Recursive = True
            schema = Nothing
            Return Q(tn.Name)
        End If
        Dim name = tn.Name
        If name.StartsWith("#") OrElse name.StartsWith("@") Then
            schema = "temp" : name = Ses.TempName(name)
        Else
            schema = Ses.SchemaOf(tn.Db)
        End If
        Dim ti = Ses.Table(schema, name)
        cols = If(ti Is Nothing, Nothing, ti.Cols)
        Return Q(schema) & "." & Q(name)
    End Function

    Private Function Source(s As Src, sc As Scope) As String
        Select Case s.K
            Case SK.Table
                Dim cols As List(Of ColInfo) = Nothing, schema As String = Nothing
                Dim sql = TableSql(s.Tbl, sc, cols, schema)
                If schema IsNot Nothing AndAlso cols Is Nothing Then Throw New SqlServerError(208, $"Invalid object name '{s.Tbl}'.")
                Dim al = If(s.Alias_, s.Tbl.Name)
                sc.Srcs.Add(New SrcInfo With {.Alias_ = al, .Cols = cols})
                Return sql & " AS " & Q(al)
            Case SK.Derived
                Dim cols As List(Of ColInfo) = Nothing
                Dim sql = Query(s.Q, sc, cols)
                If s.ColAliases IsNot Nothing Then
                    If cols Is Nothing OrElse cols.Count <> s.ColAliases.Count Then Throw New SqlServerError(8158, $"'{s.Alias_}' has more columns than were specified in the column list.")
                    Dim sel As New List(Of String), renamed As New List(Of ColInfo)
                    For i = 0 To cols.Count - 1
                        sel.Add("[__d].[" & cols(i).Name & "] AS " & Q(s.ColAliases(i)))
                        renamed.Add(New ColInfo(s.ColAliases(i), cols(i).Type))
                    Next
                    sql = "SELECT " & String.Join(", ", sel) & " FROM (" & sql & ") AS [__d]"
                    cols = renamed
                End If
                If s.Alias_ Is Nothing Then Throw New SqlServerError(102, "Incorrect syntax near ')'. A derived table needs an alias.")
                sc.Srcs.Add(New SrcInfo With {.Alias_ = s.Alias_, .Cols = cols})
                Return "(" & sql & ") AS " & Q(s.Alias_)
            Case SK.Nodes
                ' Only a variable can feed .nodes() here, and it is read once while the SQL is
                ' built. Any other source, such as a column, yields no rows at all, whereas SQL
                ' Server shreds each row's own value.
                Dim xml = If(s.NodesOf.K = EK.Var, Ses.VarValue(s.NodesOf.S), Nothing)
                Dim key = "@__nodes" & Threading.Interlocked.Increment(Counter)
                Extra(key) = XmlNodesJson(If(xml Is DBNull.Value OrElse xml Is Nothing, Nothing, CStr(xml)), s.NodesPath)
                sc.Srcs.Add(New SrcInfo With {.Alias_ = s.Alias_, .NodesCol = s.NodesCol, .Cols = New List(Of ColInfo) From {New ColInfo(s.NodesCol, TypeSpec.Make("xml"))}})
                Return "json_each(" & key & ") AS " & Q(s.Alias_)
            Case Else
                Dim l = Source(s.L, sc)
                If s.JoinType.EndsWith("APPLY") Then Return l & Apply(s, sc)
                Dim r = Source(s.R, sc)
                Return l & " " & s.JoinType & " " & r & If(s.OnX IsNot Nothing, " ON " & Expr(s.OnX, sc, Nothing), "")
        End Select
    End Function

    ''' <summary>
    ''' CROSS/OUTER APPLY (SELECT [TOP n] ... FROM table K WHERE ... ORDER BY ...) A becomes a join to the table on its
    ''' rowid, picked by a correlated subquery: JOIN (SELECT K.rowid __rid, ... FROM table K) A ON A.__rid IN (SELECT K.rowid ...).
    ''' </summary>
    Private Function Apply(s As Src, sc As Scope) As String
        Dim r = s.R
        If r.K <> SK.Derived OrElse r.Q.Terms.Count <> 1 OrElse Not TypeOf r.Q.Terms(0) Is QuerySpec OrElse r.Q.Ctes IsNot Nothing Then
            Throw New SqlServerError(102, "This form of APPLY is not supported by this server.")
        End If
        Dim spec = DirectCast(r.Q.Terms(0), QuerySpec)
        If spec.From.Count <> 1 OrElse spec.From(0).K <> SK.Table OrElse spec.GroupBy.Count > 0 OrElse spec.Distinct Then
            Throw New SqlServerError(102, "This form of APPLY is not supported by this server.")
        End If
        Dim tsrc = spec.From(0)
        Dim tAlias = If(tsrc.Alias_, tsrc.Tbl.Name)
        ' the columns, over the table alone
        Dim dsc As New Scope With {.Parent = sc.Parent}
        Dim tableFrom = Source(tsrc, dsc)
        Dim items As New List(Of String) From {Q(tAlias) & ".rowid AS [__rid]"}
        Dim cols As New List(Of ColInfo)
        For Each it In spec.Items
            If it.IsStar Then
                Dim src = dsc.Srcs(0)
                If src.Cols Is Nothing Then Throw New SqlServerError(208, $"Invalid object name '{tsrc.Tbl}'.")
                For Each c In src.Cols
                    items.Add(Q(tAlias) & "." & Q(c.Name) & " AS " & Q(c.Name))
                    cols.Add(c)
                Next
            Else
                Dim t As TypeSpec = Nothing
                Dim x = Expr(it.E, dsc, t)
                Dim name = If(it.Alias_, If(it.E.K = EK.Col, it.E.Parts.Last(), "__c" & cols.Count))
                items.Add(x & " AS " & Q(name))
                cols.Add(New ColInfo(name, t))
            End If
        Next
        ' the row choice, correlated with the sources on the left
        Dim ksc As New Scope With {.Parent = sc}
        Dim keyFrom = Source(tsrc, ksc)
        Dim key = "SELECT " & Q(tAlias) & ".rowid FROM " & keyFrom
        If spec.Where IsNot Nothing Then key &= " WHERE " & Expr(spec.Where, ksc, Nothing)
        key &= OrderBySql(r.Q.OrderBy, ksc)
        Dim one = spec.Top IsNot Nothing AndAlso spec.Top.K = EK.Lit AndAlso spec.Top.S = "1"
        If spec.Top IsNot Nothing Then key &= " LIMIT " & Expr(spec.Top, ksc, Nothing)
        Dim al = If(r.Alias_, "__apply")
        sc.Srcs.Add(New SrcInfo With {.Alias_ = al, .Cols = cols, .Expand = True})
        Return If(s.JoinType = "OUTER APPLY", " LEFT JOIN ", " JOIN ") & "(SELECT " & String.Join(", ", items) & " FROM " & tableFrom & ") AS " & Q(al) &
            " ON " & Q(al) & ".[__rid] " & If(one, "= (", "IN (") & key & ")"
    End Function

    Private Shared Function XmlNodesJson(xml As String, path As String) As String
        Dim list As New List(Of String)
        If xml IsNot Nothing AndAlso xml.Trim() <> "" Then
            Dim doc = XDocument.Parse(xml)
            For Each el In System.Xml.XPath.Extensions.XPathSelectElements(doc, path)
                list.Add(el.ToString(SaveOptions.DisableFormatting))
            Next
        End If
        Return Text.Json.JsonSerializer.Serialize(list)
    End Function
#End Region

#Region "Expressions"
    Private Shared Function Resolve(sc As Scope, qual As String, col As String, ByRef src As SrcInfo) As ColInfo
        Dim s = sc
        While s IsNot Nothing
            For Each si In s.Srcs
                If qual Is Nothing OrElse si.Alias_.Equals(qual, StringComparison.OrdinalIgnoreCase) Then
                    If si.Cols IsNot Nothing Then
                        Dim c = si.Cols.FirstOrDefault(Function(x) x.Name.Equals(col, StringComparison.OrdinalIgnoreCase))
                        If c IsNot Nothing Then src = si : Return c
                    ElseIf qual IsNot Nothing Then
                        src = si : Return Nothing
                    End If
                End If
            Next
            s = s.Parent
        End While
        Return Nothing
    End Function

    Private Shared ReadOnly IntT As TypeSpec = TypeSpec.Make("int")
    Private Shared ReadOnly BitT As TypeSpec = TypeSpec.Make("bit")
    Private Shared ReadOnly StrT As TypeSpec = TypeSpec.Make("nvarchar", 4000)
    Private Shared ReadOnly DateT As TypeSpec = TypeSpec.Make("datetime")
    Private Shared ReadOnly FloatT As TypeSpec = TypeSpec.Make("float")

    Private Shared Function Arith(a As TypeSpec, b As TypeSpec, op As String) As TypeSpec
        If a Is Nothing OrElse b Is Nothing Then Return If(a, b)
        If a.IsString AndAlso Not b.IsString Then a = b
        If b.IsString AndAlso Not a.IsString Then b = a
        Dim t = TypeSpec.Higher(a, b)
        If t.Name = "bit" OrElse t.Name = "tinyint" OrElse t.Name = "smallint" Then Return IntT
        If t.Name = "decimal" Then
            Dim sa = If(a.Name = "decimal", a.Scale, 0), sb = If(b.Name = "decimal", b.Scale, 0)
            If op = "/" Then Return TypeSpec.Make("decimal", 0, 38, Math.Max(6, Math.Max(sa, sb)))
            ' Here multiplication caps the scale at 18 and division uses max(6, larger input
            ' scale), both with precision 38. SQL Server gives p1+p2+1 and s1+s2 for
            ' multiplication, and scale max(6, s1+p2+1) for division, cutting the scale only when
            ' precision would pass 38.
            If op = "*" Then Return TypeSpec.Make("decimal", 0, 38, Math.Min(18, sa + sb))
            Return TypeSpec.Make("decimal", 0, 38, t.Scale)
        End If
        Return t
    End Function

    ''' <summary>Converts an expression to a column's type where SQLite would not (dates, numbers from text).</summary>
    Friend Shared Function Coerce(sql As String, src As TypeSpec, dst As TypeSpec) As String
        If dst Is Nothing OrElse sql = "NULL" Then Return sql
        If dst.IsDate AndAlso (src Is Nothing OrElse Not src.IsDate) Then Return "tsql_convert(" & sql & ", " & Str(dst.ToSql()) & ", NULL, NULL, 0)"
        If (dst.IsNumber OrElse dst.Name = "uniqueidentifier") AndAlso (src Is Nothing OrElse Not src.IsNumber) Then Return "tsql_convert(" & sql & ", " & Str(dst.ToSql()) & ", NULL, NULL, 0)"
        If dst.IsString AndAlso src IsNot Nothing AndAlso (src.IsExact OrElse src.Name = "float" OrElse src.Name = "real") Then Return "tsql_convert(" & sql & ", " & Str(dst.ToSql()) & ", NULL, " & Str(src.ToSql()) & ", 0)"
        Return sql
    End Function

    Private Shared Function Family(t As TypeSpec) As Integer
        If t Is Nothing Then Return 0
        If t.IsDate Then Return 1
        If t.IsNumber Then Return 2
        If t.IsString Then Return 3
        Return 4
    End Function

    Public Function Expr(e As Ex, sc As Scope, ByRef t As TypeSpec) As String
        t = Nothing
        Dim ta As TypeSpec = Nothing, tb As TypeSpec = Nothing, tc As TypeSpec = Nothing
        Select Case e.K
            Case EK.Lit
                t = e.LitType
                Return e.S
            Case EK.Var
                Return VarSql(e.S, t)
            Case EK.Col
                Dim parts = e.Parts.Where(Function(p) p <> "").ToArray()
                Dim col = parts(parts.Length - 1)
                Dim qual = If(parts.Length >= 2, parts(parts.Length - 2), Nothing)
                Dim src As SrcInfo = Nothing
                Dim ci = Resolve(sc, qual, col, src)
                If ci IsNot Nothing Then t = ci.Type
                If src IsNot Nothing AndAlso src.NodesCol IsNot Nothing AndAlso src.NodesCol.Equals(col, StringComparison.OrdinalIgnoreCase) Then
                    Return Q(src.Alias_) & ".[value]"
                End If
                Return If(qual IsNot Nothing, Q(qual) & ".", "") & Q(col)
            Case EK.Star
                Return "*"
            Case EK.Paren
                Return "(" & Expr(e.A, sc, t) & ")"
            Case EK.Subq
                Dim cols As List(Of ColInfo) = Nothing
                Dim sql = "(" & Query(e.Q, sc, cols) & ")"
                If cols IsNot Nothing AndAlso cols.Count > 0 Then t = cols(0).Type
                Return sql
            Case EK.ExistsX
                t = BitT
                Return "EXISTS (" & Query(e.Q, sc, Nothing) & ")"
            Case EK.InList
                Dim a = Expr(e.A, sc, ta)
                Dim items = e.Args.Select(Function(x)
                                              Dim ti As TypeSpec = Nothing
                                              Dim s = Expr(x, sc, ti)
                                              Return If(ta IsNot Nothing AndAlso ta.IsDate, Coerce(s, ti, ta), s)
                                          End Function).ToList()
                t = BitT
                Return "(" & a & If(e.Neg, " NOT IN (", " IN (") & String.Join(", ", items) & "))"
            Case EK.InSub
                t = BitT
                Return "(" & Expr(e.A, sc, ta) & If(e.Neg, " NOT IN (", " IN (") & Query(e.Q, sc, Nothing) & "))"
            Case EK.Between
                Dim a = Expr(e.A, sc, ta), lo = Expr(e.B, sc, tb), hi = Expr(e.C, sc, tc)
                If ta IsNot Nothing AndAlso ta.IsDate Then lo = Coerce(lo, tb, ta) : hi = Coerce(hi, tc, ta)
                t = BitT
                Return "(" & a & If(e.Neg, " NOT BETWEEN ", " BETWEEN ") & lo & " AND " & hi & ")"
            Case EK.LikeX
                t = BitT
                Return "(" & Expr(e.A, sc, ta) & If(e.Neg, " NOT LIKE ", " LIKE ") & Expr(e.B, sc, tb) & If(e.C IsNot Nothing, " ESCAPE " & Expr(e.C, sc, tc), "") & ")"
            Case EK.IsNullX
                t = BitT
                Return "(" & Expr(e.A, sc, ta) & If(e.Neg, " IS NOT NULL)", " IS NULL)")
            Case EK.Un
                Dim a = Expr(e.A, sc, ta)
                If e.S = "NOT" Then t = BitT : Return "(NOT " & a & ")"
                t = ta
                Return "(" & e.S & a & ")"
            Case EK.Bin
                Return Binary(e, sc, t)
            Case EK.CaseX
                Dim sb As New StringBuilder("CASE")
                If e.A IsNot Nothing Then sb.Append(" "c).Append(Expr(e.A, sc, ta))
                For i = 0 To e.Args.Count - 1 Step 2
                    Dim tw As TypeSpec = Nothing, tt As TypeSpec = Nothing
                    Dim w = Expr(e.Args(i), sc, tw)
                    If ta IsNot Nothing AndAlso ta.IsDate Then w = Coerce(w, tw, ta)
                    sb.Append(" WHEN ").Append(w).Append(" THEN ").Append(Expr(e.Args(i + 1), sc, tt))
                    t = TypeSpec.Higher(t, tt)
                Next
                If e.B IsNot Nothing Then sb.Append(" ELSE ").Append(Expr(e.B, sc, tb)) : t = TypeSpec.Higher(t, tb)
                Return sb.Append(" END").ToString()
            Case EK.CastX
                Dim a = Expr(e.A, sc, ta)
                t = e.T
                Return "tsql_convert(" & a & ", " & Str(e.T.ToSql()) & ", " & If(e.C Is Nothing, "NULL", Expr(e.C, sc, Nothing)) & ", " &
                    If(ta Is Nothing, "NULL", Str(ta.ToSql())) & ", " & If(e.S.StartsWith("TRY"), "1", "0") & ")"
            Case EK.XmlM
                Dim a = Expr(e.A, sc, ta)
                If e.S = "value" Then
                    t = TypeSpec.Parse(LitText(e.Args(1)))
                    If e.A.K = EK.Subq Then Return "tsql_convert(" & a & ", " & Str(t.ToSql()) & ", NULL, NULL, 0)"
                    Return "tsql_convert(tsql_xmlvalue(" & a & ", " & Expr(e.Args(0), sc, Nothing) & "), " & Str(t.ToSql()) & ", NULL, NULL, 0)"
                End If
                If e.S = "exist" Then t = BitT : Return "tsql_xmlexist(" & a & ", " & Expr(e.Args(0), sc, Nothing) & ")"
                Throw New SqlServerError(102, "The xml method " & e.S & "() is not supported by this server.")
            Case EK.Fn
                Return Func(e, sc, t)
        End Select
        Throw New SqlServerError(102, "Unsupported expression.")
    End Function

    Private Function VarSql(name As String, ByRef t As TypeSpec) As String
        Select Case name.ToLowerInvariant()
            Case "@@rowcount" : t = IntT : Params.Add("@__rowcount") : Return "@__rowcount"
            Case "@@identity" : t = TypeSpec.Make("decimal", 0, 38, 0) : Params.Add("@__identity") : Return "@__identity"
            Case "@@trancount" : t = IntT : Params.Add("@__trancount") : Return "@__trancount"
            ' These are fixed at 0 here. SQL Server reports the last statement's error number and
            ' the last cursor fetch status.
            Case "@@error", "@@fetch_status" : t = IntT : Return "0"
            ' The session id is a fixed 51 here, not the connection's own id.
            Case "@@spid" : t = IntT : Return "51"
            ' The value is fixed at 1 here. SQL Server follows SET DATEFIRST and the session
            ' language.
            Case "@@datefirst" : t = IntT : Return "1"
            ' Version, server name and language are fixed strings here. They are not read from the
            ' server or from SET LANGUAGE.
            Case "@@version" : t = StrT : Return "'Microsoft SQL Server (stand-in on SQLite)'"
            Case "@@servername" : t = StrT : Return "'localhost'"
            Case "@@language" : t = StrT : Return "'Türkçe'"
        End Select
        If name.StartsWith("@@") Then Throw New SqlServerError(137, $"Must declare the scalar variable ""{name}"".")
        t = Ses.VarType(name)
        Dim p = "@" & name.Substring(1).ToLowerInvariant()
        Params.Add(p)
        Return p
    End Function

    Private Function Binary(e As Ex, sc As Scope, ByRef t As TypeSpec) As String
        Dim ta As TypeSpec = Nothing, tb As TypeSpec = Nothing
        Dim a = Expr(e.A, sc, ta), b = Expr(e.B, sc, tb)
        Select Case e.S
            Case "AND", "OR"
                t = BitT
                Return "(" & a & " " & e.S & " " & b & ")"
            Case "=", "<>", "<", ">", "<=", ">="
                t = BitT
                Dim da = ta IsNot Nothing AndAlso ta.IsDate, db = tb IsNot Nothing AndAlso tb.IsDate
                If da AndAlso Not db Then b = Coerce(b, tb, ta)
                If db AndAlso Not da Then a = Coerce(a, ta, tb)
                ' a number compared with text: SQL Server converts the text (SQLite does it only next to a column)
                Dim na = ta IsNot Nothing AndAlso ta.IsNumber, nb = tb IsNot Nothing AndAlso tb.IsNumber
                If na AndAlso Not nb AndAlso e.A.K <> EK.Col AndAlso tb IsNot Nothing AndAlso tb.IsString Then b = Coerce(b, tb, ta)
                If nb AndAlso Not na AndAlso e.B.K <> EK.Col AndAlso ta IsNot Nothing AndAlso ta.IsString Then a = Coerce(a, ta, tb)
                If da OrElse db OrElse na OrElse nb Then
                    Return "(" & a & " " & e.S & " " & b & ")"
                End If
                ' text comparison: case-insensitive, trailing spaces ignored (the column collation of SQL Server)
                Return "(" & a & " " & e.S & " (" & b & ") COLLATE TSQL)"
            Case "+"
                If ta IsNot Nothing AndAlso tb IsNot Nothing AndAlso ta.IsString AndAlso tb.IsString Then
                    t = TypeSpec.Make("nvarchar", If(ta.Length < 0 OrElse tb.Length < 0 OrElse ta.Length + tb.Length > 4000, -1, ta.Length + tb.Length))
                    Return "(" & a & " || " & b & ")"
                End If
                If ta IsNot Nothing AndAlso tb IsNot Nothing AndAlso ta.IsNumber AndAlso tb.IsNumber Then
                    t = Arith(ta, tb, "+")
                    Return "(" & a & " + " & b & ")"
                End If
                ' A number added to or subtracted from any date type shifts it by days here. SQL
                ' Server allows this only for datetime and smalldatetime, and raises an operand
                ' type clash for date, time, datetime2 and datetimeoffset.
                If ta IsNot Nothing AndAlso ta.IsDate AndAlso (tb Is Nothing OrElse tb.IsNumber) Then t = ta : Return "tsql_dateadd('day', " & b & ", " & a & ")"
                If (ta IsNot Nothing AndAlso ta.IsString AndAlso tb Is Nothing) OrElse (tb IsNot Nothing AndAlso tb.IsString AndAlso ta Is Nothing) Then
                    t = TypeSpec.Make("nvarchar", -1)
                Else
                    t = Arith(ta, tb, "+")
                End If
                Return "tsql_add(" & a & ", " & b & ")"
            Case "-"
                If ta IsNot Nothing AndAlso ta.IsDate AndAlso (tb Is Nothing OrElse tb.IsNumber) Then t = ta : Return "tsql_dateadd('day', -(" & b & "), " & a & ")"
                t = Arith(ta, tb, "-")
                Return "(" & a & " - " & b & ")"
            Case "*", "%"
                t = Arith(ta, tb, e.S)
                Return "(" & a & " " & e.S & " " & b & ")"
            Case "/"
                t = Arith(ta, tb, "/")
                Dim real = (ta IsNot Nothing AndAlso ta.IsNumber AndAlso Not ta.IsInt) OrElse (tb IsNot Nothing AndAlso tb.IsNumber AndAlso Not tb.IsInt)
                Return "tsql_div(" & a & ", " & b & ", " & If(real, "1", "0") & ")"
            Case "&", "|"
                t = Arith(ta, tb, e.S)
                Return "(" & a & " " & e.S & " " & b & ")"
            Case "^"
                t = Arith(ta, tb, e.S)
                Return "((" & a & " | " & b & ") - (" & a & " & " & b & "))"
        End Select
        Throw New SqlServerError(102, "Incorrect syntax near '" & e.S & "'.")
    End Function

    Private Shared Function DatePart(x As Ex) As String
        Dim p = If(x.K = EK.Col, x.Parts.Last(), If(x.K = EK.Lit, x.S.Trim("'"c), "day"))
        Return Str(p.ToLowerInvariant())
    End Function

    Private Function Func(e As Ex, sc As Scope, ByRef t As TypeSpec) As String
        Dim n = e.S
        Dim types As New List(Of TypeSpec)
        Dim args As New List(Of String)
        Dim firstIsPart = n = "DATEADD" OrElse n = "DATEDIFF" OrElse n = "DATEPART" OrElse n = "DATENAME"
        For i = 0 To e.Args.Count - 1
            If i = 0 AndAlso firstIsPart Then args.Add(DatePart(e.Args(0))) : types.Add(Nothing) : Continue For
            Dim ti As TypeSpec = Nothing
            args.Add(Expr(e.Args(i), sc, ti))
            types.Add(ti)
        Next
        Dim t0 = If(types.Count > 0, types(0), Nothing)
        Dim all = String.Join(", ", args)
        Dim sql As String
        Select Case n
            Case "ISNULL"
                t = If(t0, types(1))
                Dim alt = args(1)
                If t0 IsNot Nothing AndAlso Family(t0) <> Family(types(1)) AndAlso Family(types(1)) <> 0 Then alt = Coerce(alt, types(1), t0)
                Return "ifnull(" & args(0) & ", " & alt & ")"
            Case "COALESCE"
                For Each x In types : t = TypeSpec.Higher(t, x) : Next
                Return "coalesce(" & all & ")"
            Case "NULLIF" : t = t0 : Return "nullif(" & all & ")"
            Case "IIF"
                t = TypeSpec.Higher(types(1), types(2))
                Return "(CASE WHEN " & args(0) & " THEN " & args(1) & " ELSE " & args(2) & " END)"
            Case "LEN" : t = IntT : Return "length(rtrim(" & args(0) & "))"
            ' The byte count comes from SQLite's text encoding. SQL Server counts two bytes per
            ' character for nvarchar.
            Case "DATALENGTH" : t = IntT : Return "length(CAST(" & args(0) & " AS BLOB))"
            Case "SUBSTRING" : t = If(t0 IsNot Nothing AndAlso t0.IsString, t0, StrT) : Return "substr(" & all & ")"
            Case "LEFT" : t = If(t0 IsNot Nothing AndAlso t0.IsString, t0, StrT) : Return "substr(" & args(0) & ", 1, " & args(1) & ")"
            Case "RIGHT" : t = If(t0 IsNot Nothing AndAlso t0.IsString, t0, StrT) : Return "tsql_right(" & all & ")"
            Case "LTRIM", "RTRIM", "TRIM", "REVERSE"
                t = If(t0 IsNot Nothing AndAlso t0.IsString, t0, StrT)
                Return If(n = "REVERSE", "tsql_reverse", n.ToLowerInvariant()) & "(" & all & ")"
            Case "UPPER", "LOWER" : t = If(t0 IsNot Nothing AndAlso t0.IsString, t0, StrT) : Return "tsql_" & n.ToLowerInvariant() & "(" & all & ")"
            Case "REPLACE" : t = TypeSpec.Make("nvarchar", -1) : Return "replace(" & all & ")"
            Case "CHARINDEX" : t = IntT : Return "tsql_charindex(" & all & ")"
            Case "PATINDEX" : t = IntT : Return "tsql_patindex(" & all & ")"
            Case "REPLICATE" : t = TypeSpec.Make("nvarchar", -1) : Return "tsql_replicate(" & all & ")"
            Case "SPACE" : t = TypeSpec.Make("varchar", -1) : Return "tsql_replicate(' ', " & all & ")"
            Case "STUFF" : t = TypeSpec.Make("nvarchar", -1) : Return "tsql_stuff(" & all & ")"
            Case "CONCAT" : t = TypeSpec.Make("nvarchar", -1) : Return "concat(" & all & ")"
            Case "CHAR", "NCHAR" : t = StrT : Return "char(" & all & ")"
            Case "ASCII", "UNICODE" : t = IntT : Return "unicode(" & all & ")"
            Case "ROUND" : t = t0 : Return "tsql_round(" & all & ")"
            Case "ABS", "FLOOR", "CEILING", "SIGN"
                t = t0
                Return "tsql_math('" & n & "', " & all & ")"
            Case "SQRT", "POWER", "EXP", "LOG", "LOG10", "SQUARE", "PI", "RAND"
                t = If(n = "POWER", t0, FloatT)
                Return "tsql_math('" & n & "'" & If(all = "", "", ", " & all) & ")"
            Case "GETDATE", "SYSDATETIME", "GETUTCDATE", "SYSUTCDATETIME"
                ' The result type is datetime for all four functions here. SQL Server types
                ' SYSDATETIME and SYSUTCDATETIME as datetime2(7).
                t = DateT : Return "tsql_now(" & If(n.Contains("UTC"), "1", "0") & ")"
            Case "DATEADD" : t = If(types(2) IsNot Nothing AndAlso types(2).IsDate, types(2), DateT) : Return "tsql_dateadd(" & all & ")"
            Case "DATEDIFF" : t = IntT : Return "tsql_datediff(" & all & ")"
            Case "DATEPART" : t = IntT : Return "tsql_datepart(" & all & ")"
            Case "DATENAME" : t = StrT : Return "tsql_datename(" & all & ")"
            Case "YEAR", "MONTH", "DAY" : t = IntT : Return "tsql_datepart('" & n.ToLowerInvariant() & "', " & all & ")"
            Case "EOMONTH" : t = TypeSpec.Make("date") : Return "tsql_eomonth(" & all & ")"
            Case "DATEFROMPARTS" : t = TypeSpec.Make("date") : Return "tsql_datefromparts(" & all & ")"
            Case "ISDATE" : t = IntT : Return "tsql_isdate(" & all & ")"
            Case "ISNUMERIC" : t = IntT : Return "tsql_isnumeric(" & all & ")"
            Case "OBJECT_ID" : t = IntT : Return "tsql_object_id(" & all & ")"
            Case "COL_LENGTH" : t = TypeSpec.Make("smallint") : Return "tsql_col_length(" & all & ")"
            ' Any argument is ignored and the current database name is returned. SQL Server's
            ' DB_NAME(id) names the database with that id.
            Case "DB_NAME" : t = StrT : Return Str(Ses.Database)
            ' The result is always 'dbo' and any argument is ignored. SQL Server's SCHEMA_NAME(id)
            ' names that schema.
            Case "SCHEMA_NAME" : t = StrT : Return "'dbo'"
            ' Every login and user function returns a fixed 'sa' here, whatever the connection.
            Case "SUSER_SNAME", "SUSER_NAME", "USER_NAME", "CURRENT_USER", "SYSTEM_USER", "ORIGINAL_LOGIN" : t = StrT : Return "'sa'"
            Case "HOST_NAME" : t = StrT : Return "'localhost'"
            Case "APP_NAME" : t = StrT : Return "''"
            Case "NEWID" : t = TypeSpec.Make("uniqueidentifier") : Return "tsql_newid()"
            ' IDENT_CURRENT ignores its table argument and gives the same value as SCOPE_IDENTITY.
            ' SQL Server returns the last identity generated for the named table, in any session.
            Case "SCOPE_IDENTITY", "IDENT_CURRENT"
                t = TypeSpec.Make("decimal", 0, 38, 0)
                Params.Add("@__identity")
                Return "@__identity"
            Case "ERROR_MESSAGE" : t = StrT : Params.Add("@__errmsg") : Return "@__errmsg"
            Case "ERROR_NUMBER" : t = IntT : Params.Add("@__errnum") : Return "@__errnum"
            Case "FORMAT" : t = StrT : Return "tsql_format(" & all & ")"
            Case "STR" : t = StrT : Return "tsql_str(" & all & ")"
            Case "COUNT", "COUNT_BIG"
                t = TypeSpec.Make(If(n = "COUNT", "int", "bigint"))
                sql = "count(" & If(e.Neg, "DISTINCT ", "") & all & ")"
            Case "SUM", "AVG"
                If t0 IsNot Nothing Then
                    If t0.IsInt Then
                        t = If(t0.Name = "bigint", t0, IntT)
                    ElseIf t0.Name = "decimal" Then
                        t = TypeSpec.Make("decimal", 0, 38, If(n = "AVG", Math.Max(6, t0.Scale), t0.Scale))
                    Else
                        t = t0
                    End If
                End If
                sql = n.ToLowerInvariant() & "(" & If(e.Neg, "DISTINCT ", "") & all & ")"
            Case "MIN", "MAX"
                t = t0
                sql = n.ToLowerInvariant() & "(" & all & ")"
            Case "STRING_AGG"
                t = TypeSpec.Make("nvarchar", -1)
                sql = "group_concat(" & all & If(e.Over IsNot Nothing AndAlso e.Over.Frame = "WITHIN", OrderBySql(e.Over.OrderBy, sc), "") & ")"
                Return sql
            Case "ROW_NUMBER", "RANK", "DENSE_RANK", "NTILE"
                t = TypeSpec.Make("bigint")
                sql = n.ToLowerInvariant() & "(" & all & ")"
            Case "LAG", "LEAD", "FIRST_VALUE", "LAST_VALUE"
                t = t0
                sql = n.ToLowerInvariant() & "(" & all & ")"
            Case Else
                Throw New SqlServerError(195, $"'{n}' is not a recognized built-in function name.")
        End Select
        If e.Over IsNot Nothing Then
            Dim parts As New List(Of String)
            If e.Over.PartitionBy.Count > 0 Then parts.Add("PARTITION BY " & String.Join(", ", e.Over.PartitionBy.Select(Function(x) Expr(x, sc, Nothing))))
            If e.Over.OrderBy.Count > 0 Then parts.Add(OrderBySql(e.Over.OrderBy, sc).Trim())
            If e.Over.Frame IsNot Nothing Then parts.Add(e.Over.Frame)
            sql &= " OVER (" & String.Join(" ", parts) & ")"
        End If
        Return sql
    End Function
#End Region

#Region "Data changes"
    Private Function SqlName(tn As TableName) As String
        Return If(tn.Name.StartsWith("#") OrElse tn.Name.StartsWith("@"), Ses.TempName(tn.Name), tn.Name)
    End Function

    Private Function TargetTable(tn As TableName, ByRef schema As String) As TableInfo
        If tn.Name.StartsWith("#") OrElse tn.Name.StartsWith("@") Then schema = "temp" Else schema = Ses.SchemaOf(tn.Db)
        Dim ti = Ses.Table(schema, SqlName(tn))
        If ti Is Nothing Then Throw New SqlServerError(208, $"Invalid object name '{tn}'.")
        Return ti
    End Function

    Private Shared Function FindCol(ti As TableInfo, name As String) As ColInfo
        Dim c = ti.Cols.FirstOrDefault(Function(x) x.Name.Equals(name, StringComparison.OrdinalIgnoreCase))
        If c Is Nothing Then Throw New SqlServerError(207, $"Invalid column name '{name}'.")
        Return c
    End Function

    Private Function Returning(items As List(Of SelItem), ti As TableInfo, ByRef cols As List(Of ColInfo)) As String
        If items Is Nothing Then Return ""
        cols = New List(Of ColInfo)
        Dim l As New List(Of String)
        For Each it In items
            If it.IsStar Then
                l.Add("*") : cols.AddRange(ti.Cols)
            ElseIf it.E.K = EK.Col Then
                Dim c = FindCol(ti, it.E.Parts.Last())
                Dim nm = If(it.Alias_, c.Name)
                l.Add(Q(c.Name) & " AS " & Q(nm))
                cols.Add(New ColInfo(nm, c.Type))
            Else
                Throw New SqlServerError(102, "OUTPUT supports INSERTED/DELETED columns only.")
            End If
        Next
        Return " RETURNING " & String.Join(", ", l)
    End Function

    Public Function Insert(st As Stmt, ByRef cols As List(Of ColInfo), ByRef ti As TableInfo) As String
        Dim schema As String = Nothing
        ti = TargetTable(st.Target, schema)
        Dim t = ti
        Dim targets = If(st.Cols Is Nothing, ti.Cols.Where(Function(c) Not c.Name.Equals(t.Identity, StringComparison.OrdinalIgnoreCase)).ToList(),
                         st.Cols.Select(Function(n) FindCol(t, n)).ToList())
        Dim sb As New StringBuilder("INSERT INTO " & Q(schema) & "." & Q(SqlName(st.Target)))
        Dim sc As New Scope
        If st.Ctes IsNot Nothing Then
            If st.Q Is Nothing Then Throw New SqlServerError(102, "WITH before INSERT ... VALUES is not supported by this server.")
            st.Q.Ctes = st.Ctes
        End If
        If st.Rows IsNot Nothing Then
            If st.Rows.Count = 1 AndAlso st.Rows(0).Count = 0 Then
                sb.Append(" DEFAULT VALUES")
            Else
                sb.Append(" (").Append(String.Join(", ", targets.Select(Function(c) Q(c.Name)))).Append(") VALUES ")
                Dim rows As New List(Of String)
                For Each r In st.Rows
                    If r.Count <> targets.Count Then Throw New SqlServerError(109, "There are more columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.")
                    Dim vals As New List(Of String)
                    For i = 0 To r.Count - 1
                        Dim tv As TypeSpec = Nothing
                        If r(i).K = EK.Col AndAlso r(i).Parts.Length = 1 AndAlso r(i).Parts(0).Equals("DEFAULT", StringComparison.OrdinalIgnoreCase) Then
                            Throw New SqlServerError(102, "DEFAULT in VALUES is not supported by this server.")
                        End If
                        vals.Add(Coerce(Expr(r(i), sc, tv), tv, targets(i).Type))
                    Next
                    rows.Add("(" & String.Join(", ", vals) & ")")
                Next
                sb.Append(String.Join(", ", rows))
            End If
        Else
            Dim qc As List(Of ColInfo) = Nothing
            Dim sql = Query(st.Q, sc, qc)
            If qc IsNot Nothing AndAlso qc.Count <> targets.Count Then Throw New SqlServerError(120, "The select list for the INSERT statement contains fewer items than the insert list. The number of SELECT values must match the number of INSERT columns.")
            Dim names = Enumerable.Range(0, targets.Count).Select(Function(i) "[__v" & i & "]").ToList()
            Dim conv = Enumerable.Range(0, targets.Count).Select(Function(i) Coerce(names(i), If(qc Is Nothing, Nothing, qc(i).Type), targets(i).Type)).ToList()
            Dim colList = " (" & String.Join(", ", targets.Select(Function(c) Q(c.Name))) & ") "
            If conv.SequenceEqual(names) Then
                sb.Append(colList).Append(sql)
            Else
                sb.Insert(0, "WITH [__ins](" & String.Join(", ", names) & ") AS (" & sql & ") ")
                sb.Append(colList).Append("SELECT ").Append(String.Join(", ", conv)).Append(" FROM [__ins] WHERE 1")
            End If
        End If
        sb.Append(Returning(st.Output, ti, cols))
        Return sb.ToString()
    End Function

    ''' <summary>Finds the FROM source that the UPDATE/DELETE target names (by alias or table name).</summary>
    Private Shared Function FindTarget(srcs As IEnumerable(Of Src), name As String) As Src
        For Each s In srcs
            If s.K = SK.Join Then
                Dim r = FindTarget({s.L, s.R}, name)
                If r IsNot Nothing Then Return r
            ElseIf s.K = SK.Table AndAlso (If(s.Alias_, s.Tbl.Name).Equals(name, StringComparison.OrdinalIgnoreCase)) Then
                Return s
            End If
        Next
        Return Nothing
    End Function

    Public Function Update(st As Stmt, ByRef cols As List(Of ColInfo)) As String
        If st.Ctes IsNot Nothing Then Throw New SqlServerError(102, "WITH before UPDATE is not supported by this server.")
        Dim fsrc = If(st.From Is Nothing, Nothing, FindTarget(st.From, st.Target.Name))
        Dim tn = If(fsrc IsNot Nothing, fsrc.Tbl, st.Target)
        Dim schema As String = Nothing
        Dim ti = TargetTable(tn, schema)
        Dim tableSql = Q(schema) & "." & Q(SqlName(tn))
        Dim sc As New Scope
        Dim fromSql As String = Nothing
        Dim al = tn.Name
        If st.From IsNot Nothing Then
            fromSql = String.Join(", ", st.From.Select(Function(f) Source(f, sc)))
            If fsrc Is Nothing Then fromSql &= ", " & Source(New Src With {.K = SK.Table, .Tbl = tn}, sc) Else al = If(fsrc.Alias_, tn.Name)
        Else
            sc.Srcs.Add(New SrcInfo With {.Alias_ = tn.Name, .Cols = ti.Cols})
        End If
        Dim sets As New List(Of String), vals As New List(Of String)
        For Each it In st.Sets
            If it.Var IsNot Nothing Then Throw New SqlServerError(102, "SET @variable inside UPDATE is not supported by this server.")
            Dim c = FindCol(ti, it.Col)
            Dim e = it.E
            If it.Op <> "=" Then e = New Ex With {.K = EK.Bin, .S = it.Op.Substring(0, 1), .A = New Ex With {.K = EK.Col, .Parts = {c.Name}}, .B = it.E}
            Dim tv As TypeSpec = Nothing
            Dim v = Coerce(Expr(e, sc, tv), tv, c.Type)
            If fromSql Is Nothing Then sets.Add(Q(c.Name) & " = " & v) Else vals.Add(v & " AS [__v" & vals.Count & "]") : sets.Add(Q(c.Name) & " = [__u].[__v" & (vals.Count - 1) & "]")
        Next
        Dim where = If(st.Where Is Nothing, Nothing, Expr(st.Where, sc, Nothing))
        Dim sb As New StringBuilder
        If fromSql Is Nothing Then
            sb.Append("UPDATE ").Append(tableSql).Append(" SET ").Append(String.Join(", ", sets))
            If st.Top IsNot Nothing Then
                sb.Append(" WHERE rowid IN (SELECT rowid FROM ").Append(tableSql).Append(If(where Is Nothing, "", " WHERE " & where)).Append(" LIMIT ").Append(Expr(st.Top, sc, Nothing)).Append(")")
            ElseIf where IsNot Nothing Then
                sb.Append(" WHERE ").Append(where)
            End If
        Else
            Dim inner = "SELECT " & Q(al) & ".rowid AS [__rid], " & String.Join(", ", vals) & " FROM " & fromSql & If(where Is Nothing, "", " WHERE " & where) &
                If(st.Top Is Nothing, "", " LIMIT " & Expr(st.Top, sc, Nothing))
            sb.Append("UPDATE ").Append(tableSql).Append(" AS [__t] SET ").Append(String.Join(", ", sets)).Append(" FROM (").Append(inner).Append(") AS [__u] WHERE [__t].rowid = [__u].[__rid]")
        End If
        sb.Append(Returning(st.Output, ti, cols))
        Return sb.ToString()
    End Function

    Public Function Delete(st As Stmt, ByRef cols As List(Of ColInfo)) As String
        If st.Ctes IsNot Nothing Then Throw New SqlServerError(102, "WITH before DELETE is not supported by this server.")
        Dim fsrc = If(st.From Is Nothing, Nothing, FindTarget(st.From, st.Target.Name))
        Dim tn = If(fsrc IsNot Nothing, fsrc.Tbl, st.Target)
        Dim schema As String = Nothing
        Dim ti = TargetTable(tn, schema)
        Dim tableSql = Q(schema) & "." & Q(SqlName(tn))
        Dim sc As New Scope
        Dim sb As New StringBuilder("DELETE FROM " & tableSql)
        If st.From Is Nothing Then
            sc.Srcs.Add(New SrcInfo With {.Alias_ = tn.Name, .Cols = ti.Cols})
            Dim where = If(st.Where Is Nothing, Nothing, Expr(st.Where, sc, Nothing))
            If st.Top IsNot Nothing Then
                sb.Append(" WHERE rowid IN (SELECT rowid FROM ").Append(tableSql).Append(If(where Is Nothing, "", " WHERE " & where)).Append(" LIMIT ").Append(Expr(st.Top, sc, Nothing)).Append(")")
            ElseIf where IsNot Nothing Then
                sb.Append(" WHERE ").Append(where)
            End If
        Else
            Dim fromSql = String.Join(", ", st.From.Select(Function(f) Source(f, sc)))
            Dim al = tn.Name
            If fsrc Is Nothing Then fromSql &= ", " & Source(New Src With {.K = SK.Table, .Tbl = tn}, sc) Else al = If(fsrc.Alias_, tn.Name)
            sb.Append(" WHERE rowid IN (SELECT ").Append(Q(al)).Append(".rowid FROM ").Append(fromSql)
            If st.Where IsNot Nothing Then sb.Append(" WHERE ").Append(Expr(st.Where, sc, Nothing))
            If st.Top IsNot Nothing Then sb.Append(" LIMIT ").Append(Expr(st.Top, sc, Nothing))
            sb.Append(")")
        End If
        sb.Append(Returning(st.Output, ti, cols))
        Return sb.ToString()
    End Function
#End Region

#Region "Schema"
    Private Function ColumnSql(c As ColDef, identityPk As Boolean) As String
        ' An IDENTITY column becomes the SQLite rowid primary key here, and any declared key is
        ' then kept only as UNIQUE. In SQL Server, IDENTITY by itself makes no key.
        If c.Identity AndAlso identityPk Then Return Q(c.Name) & " INTEGER PRIMARY KEY AUTOINCREMENT"
        Dim sb As New StringBuilder(Q(c.Name) & " " & c.Type.ToSql())
        If c.Type.IsString Then sb.Append(" COLLATE TSQL")
        If c.NotNull Then sb.Append(" NOT NULL")
        If c.DefaultX IsNot Nothing Then sb.Append(" DEFAULT (").Append(DefaultSql(c)).Append(")")
        Return sb.ToString()
    End Function

    Private Function DefaultSql(c As ColDef) As String
        Dim x = c.DefaultX
        While x.K = EK.Paren : x = x.A : End While
        If x.K = EK.Fn AndAlso (x.S = "GETDATE" OrElse x.S = "SYSDATETIME") Then Return "strftime('%Y-%m-%d %H:%M:%f', 'now', 'localtime')"
        If x.K = EK.Fn AndAlso x.S = "NEWID" Then Return "upper(hex(randomblob(4)) || '-' || hex(randomblob(2)) || '-' || hex(randomblob(2)) || '-' || hex(randomblob(2)) || '-' || hex(randomblob(6)))"
        If x.K = EK.Lit AndAlso x.S <> "NULL" AndAlso (c.Type.IsDate OrElse c.Type.IsNumber) Then
            Return Str(CStr(Conv.ToStorage(Conv.FromLiteral(x), c.Type, -1, Nothing, False))).Replace("'", If(c.Type.IsNumber, "", "'"))
        End If
        Return Expr(x, New Scope, Nothing)
    End Function

    ''' <summary>CREATE TABLE in SQLite: text columns compare like SQL Server; an IDENTITY column becomes the rowid.</summary>
    Public Function CreateTable(tn As TableName, def As TableDef) As String
        Dim temp = tn.Name.StartsWith("#") OrElse tn.Name.StartsWith("@")
        Dim schema = If(temp, "temp", Ses.SchemaOf(tn.Db))
        Dim ident = def.Cols.FirstOrDefault(Function(c) c.Identity)
        Dim pk = If(def.PkCols.Count > 0, def.PkCols, def.Cols.Where(Function(c) c.Pk).Select(Function(c) c.Name).ToList())
        Dim identityPk = ident IsNot Nothing
        Dim parts As New List(Of String)
        For Each c In def.Cols
            parts.Add(ColumnSql(c, identityPk))
            If c.Unique Then parts.Add("UNIQUE (" & Q(c.Name) & ")")
        Next
        If pk.Count > 0 AndAlso Not (ident IsNot Nothing AndAlso pk.Count = 1 AndAlso pk(0).Equals(ident.Name, StringComparison.OrdinalIgnoreCase)) Then
            parts.Add(If(identityPk, "UNIQUE (", "PRIMARY KEY (") & String.Join(", ", pk.Select(AddressOf Q)) & ")")
        End If
        For Each u In def.Uniques
            parts.Add("UNIQUE (" & String.Join(", ", u.Select(AddressOf Q)) & ")")
        Next
        ' SQL Server does not enforce foreign keys on temp tables; SQLite looks for the parent in the child's database
        For Each f In def.Fks.Where(Function(x) Not temp)
            parts.Add("FOREIGN KEY (" & String.Join(", ", f.Cols.Select(AddressOf Q)) & ") REFERENCES " & Q(f.Ref) & If(f.RefCols Is Nothing, "", " (" & String.Join(", ", f.RefCols.Select(AddressOf Q)) & ")") & " " & f.Actions)
        Next
        Return "CREATE " & If(temp, "TEMP ", "") & "TABLE " & If(temp, "", Q(schema) & ".") & Q(SqlName(tn)) & " (" & String.Join(", ", parts) & ")"
    End Function

    Public Function AlterAdd(tn As TableName, def As TableDef) As List(Of String)
        Dim schema As String = Nothing
        TargetTable(tn, schema)
        ' An added column never gets IDENTITY behaviour here. SQL Server numbers the existing rows
        ' when an IDENTITY column is added.
        Return def.Cols.Select(Function(c) "ALTER TABLE " & Q(schema) & "." & Q(SqlName(tn)) & " ADD COLUMN " & ColumnSql(c, False)).ToList()
    End Function

    Public Function TableRef(tn As TableName) As String
        Dim schema As String = Nothing
        TargetTable(tn, schema)
        Return Q(schema) & "." & Q(SqlName(tn))
    End Function

    Public Function CreateIndex(st As Stmt) As String
        Dim schema As String = Nothing
        TargetTable(st.Target, schema)
        ' Index names are prefixed with the table name because SQLite index names share one
        ' namespace per schema. IF NOT EXISTS silently keeps an existing index of that name, where
        ' SQL Server raises an error.
        Return "CREATE " & If(st.Unique, "UNIQUE ", "") & "INDEX IF NOT EXISTS " & Q(schema) & "." & Q(SqlName(st.Target) & "_" & st.Name) & " ON " & Q(SqlName(st.Target)) &
            " (" & String.Join(", ", st.Cols.Select(AddressOf Q)) & ")"
    End Function
#End Region
End Class
