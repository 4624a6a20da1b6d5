' Stand-in for Microsoft SQL Server: the syntax tree of the T-SQL subset the program sends.

Friend Class TypeSpec
    Public Name As String            ' lower-case T-SQL type name
    Public Length As Integer = 0     ' -1 for max
    Public Precision As Integer, Scale As Integer

    Public Shared Function Make(name As String, Optional length As Integer = 0, Optional precision As Integer = 0, Optional scale As Integer = 0) As TypeSpec
        Dim t As New TypeSpec With {.Name = name.ToLowerInvariant(), .Length = length, .Precision = precision, .Scale = scale}
        Select Case t.Name
            Case "integer" : t.Name = "int"
            Case "numeric", "dec" : t.Name = "decimal"
            Case "character" : t.Name = "char"
            Case "double", "double precision" : t.Name = "float"
            Case "sysname" : t.Name = "nvarchar" : t.Length = 128
            Case "rowversion", "timestamp" : t.Name = "varbinary" : t.Length = 8
        End Select
        If t.Name = "decimal" AndAlso t.Precision = 0 Then t.Precision = 18
        ' A string type with no length becomes 30 characters here in every context, and text,
        ' ntext and xml become max. SQL Server uses 30 only in CAST and CONVERT, and 1 in DECLARE
        ' and column definitions.
        If t.IsString AndAlso t.Length = 0 Then t.Length = If(t.Name.Contains("text") OrElse t.Name = "xml", -1, 30)
        If t.Name = "money" Then t.Precision = 19 : t.Scale = 4
        If t.Name = "smallmoney" Then t.Precision = 10 : t.Scale = 4
        Return t
    End Function

    ''' <summary>Parses a declared type such as "nvarchar(40)", "decimal(28,9)" or "INTEGER".</summary>
    Public Shared Function Parse(decl As String) As TypeSpec
        If String.IsNullOrWhiteSpace(decl) Then Return Nothing
        decl = decl.Trim()
        Dim i = decl.IndexOf("("c)
        If i < 0 Then Return Make(decl)
        Dim args = decl.Substring(i + 1).TrimEnd(")"c, " "c).Split(","c)
        Dim a0 = args(0).Trim(), a1 = If(args.Length > 1, args(1).Trim(), "0")
        Dim n = decl.Substring(0, i).Trim().ToLowerInvariant()
        If n = "decimal" OrElse n = "numeric" Then Return Make(n, 0, CInt(a0), CInt(a1))
        ' float(n) stays float whatever n is. In SQL Server, float(1) through float(24) is real.
        Return Make(n, If(a0.Equals("max", StringComparison.OrdinalIgnoreCase), -1, CInt(Val(a0))))
    End Function

    Public ReadOnly Property IsString As Boolean
        Get
            Return Name = "varchar" OrElse Name = "nvarchar" OrElse Name = "char" OrElse Name = "nchar" OrElse Name = "text" OrElse Name = "ntext" OrElse Name = "xml"
        End Get
    End Property
    Public ReadOnly Property IsInt As Boolean
        Get
            Return Name = "int" OrElse Name = "bigint" OrElse Name = "smallint" OrElse Name = "tinyint" OrElse Name = "bit"
        End Get
    End Property
    Public ReadOnly Property IsExact As Boolean   ' decimal-like
        Get
            Return Name = "decimal" OrElse Name = "money" OrElse Name = "smallmoney"
        End Get
    End Property
    Public ReadOnly Property IsNumber As Boolean
        Get
            Return IsInt OrElse IsExact OrElse Name = "float" OrElse Name = "real"
        End Get
    End Property
    Public ReadOnly Property IsDate As Boolean
        Get
            Return Name = "datetime" OrElse Name = "smalldatetime" OrElse Name = "date" OrElse Name = "datetime2" OrElse Name = "datetimeoffset" OrElse Name = "time"
        End Get
    End Property
    Public ReadOnly Property IsBinary As Boolean
        Get
            Return Name = "varbinary" OrElse Name = "binary" OrElse Name = "image"
        End Get
    End Property

    Public Function ToSql() As String
        If IsExact AndAlso Name = "decimal" Then Return $"decimal({Precision},{Scale})"
        If IsString OrElse IsBinary Then
            If Name = "text" OrElse Name = "ntext" OrElse Name = "xml" OrElse Name = "image" Then Return Name
            Return Name & "(" & If(Length < 0, "max", Length.ToString()) & ")"
        End If
        Return Name
    End Function

    ' Data type precedence (higher wins), as SQL Server applies it to CASE, UNION and arithmetic.
    Private Shared ReadOnly Order As String() = {"binary", "varbinary", "char", "varchar", "nchar", "nvarchar", "uniqueidentifier", "image", "text", "ntext", "xml",
        "bit", "tinyint", "smallint", "int", "bigint", "smallmoney", "money", "decimal", "real", "float", "date", "time", "smalldatetime", "datetime", "datetime2", "datetimeoffset"}

    ''' <summary>
    ''' The precedence used here differs from SQL Server's. Here xml ranks below bit and every
    ''' numeric and date type, and time ranks above date. SQL Server puts xml above all of those
    ''' types and ranks date above time. For two decimals the result keeps the larger scale and the
    ''' larger integer part, capped at 38 digits. For example, decimal(10,2) and decimal(5,4) give
    ''' decimal(12,4).
    ''' </summary>
    Public Shared Function Higher(a As TypeSpec, b As TypeSpec) As TypeSpec
        If a Is Nothing Then Return b
        If b Is Nothing Then Return a
        Dim ia = Array.IndexOf(Order, a.Name), ib = Array.IndexOf(Order, b.Name)
        If ia = ib AndAlso a.Name = "decimal" Then
            Dim s = Math.Max(a.Scale, b.Scale)
            Return Make("decimal", 0, Math.Min(38, Math.Max(a.Precision - a.Scale, b.Precision - b.Scale) + s), s)
        End If
        If ia = ib AndAlso a.IsString Then Return If(a.Length < 0 OrElse (b.Length >= 0 AndAlso a.Length >= b.Length), a, b)
        Return If(ib > ia, b, a)
    End Function
End Class

Friend Enum EK
    Lit
    Var
    Col
    Star
    Fn
    Bin
    Un
    CaseX
    CastX
    Subq
    ExistsX
    InList
    InSub
    Between
    LikeX
    IsNullX
    XmlM
    Paren
End Enum

''' <summary>An expression node; which fields are used depends on K.</summary>
Friend Class Ex
    Public K As EK
    Public S As String            ' literal SQL text, variable, function, operator or xml method name
    Public LitType As TypeSpec    ' type of a literal
    Public Parts As String()      ' column name parts / star qualifier
    Public A, B, C As Ex
    Public Args As New List(Of Ex)
    Public Q As QueryExpr
    Public T As TypeSpec          ' CAST/CONVERT target
    Public Neg As Boolean         ' NOT ... / DISTINCT inside an aggregate
    Public Over As OverSpec
End Class

Friend Class OverSpec
    Public PartitionBy As New List(Of Ex)
    Public OrderBy As New List(Of OrderItem)
    Public Frame As String
End Class

Friend Class OrderItem
    Public E As Ex
    Public Desc As Boolean
End Class

Friend Class SelItem
    Public E As Ex
    Public Alias_ As String
    Public AssignVar As String       ' SELECT @v = expr
    Public IsStar As Boolean
    Public StarQual As String
End Class

Friend Class TableName
    Public Db As String              ' Nothing = current database
    Public Name As String            ' #name for temp tables, @name for table variables
    Public Overrides Function ToString() As String
        Return If(Db Is Nothing, "", Db & ".dbo.") & Name
    End Function
End Class

Friend Enum SK
    Table
    Derived
    Nodes
    Join
End Enum

''' <summary>A table source in FROM: a table, a derived table, an xml .nodes() call, or a join of two.</summary>
Friend Class Src
    Public K As SK
    Public Tbl As TableName
    Public Alias_ As String
    Public Q As QueryExpr
    Public ColAliases As List(Of String)
    Public NodesOf As Ex, NodesPath As String, NodesCol As String
    Public L, R As Src
    Public JoinType As String        ' JOIN, LEFT JOIN, RIGHT JOIN, FULL JOIN, CROSS JOIN, CROSS APPLY, OUTER APPLY
    Public OnX As Ex
End Class

Friend Class QuerySpec
    Public Distinct As Boolean
    Public Top As Ex
    Public Items As New List(Of SelItem)
    Public Into As TableName
    Public From As New List(Of Src)
    Public Where As Ex
    Public GroupBy As New List(Of Ex)
    Public Having As Ex
End Class

Friend Class QueryExpr
    Public Ctes As List(Of Cte)
    Public Terms As New List(Of Object)   ' QuerySpec or QueryExpr (parenthesized)
    Public Ops As New List(Of String)     ' UNION ALL, UNION, EXCEPT, INTERSECT
    Public OrderBy As New List(Of OrderItem)
    Public ForXml As String               ' element name of FOR XML PATH('...'), Nothing when absent
    Public ReadOnly Property First As QuerySpec
        Get
            Dim t = Terms(0)
            Return If(TypeOf t Is QuerySpec, DirectCast(t, QuerySpec), DirectCast(t, QueryExpr).First)
        End Get
    End Property
End Class

Friend Class Cte
    Public Name As String
    Public Cols As List(Of String)
    Public Q As QueryExpr
End Class

Friend Class ColDef
    Public Name As String
    Public Type As TypeSpec
    Public Identity As Boolean
    Public NotNull As Boolean
    Public DefaultX As Ex
    Public Pk As Boolean
    Public Unique As Boolean
End Class

Friend Class TableDef
    Public Cols As New List(Of ColDef)
    Public PkName As String
    Public PkCols As New List(Of String)
    Public Uniques As New List(Of List(Of String))
    Public Fks As New List(Of (Cols As List(Of String), Ref As String, RefCols As List(Of String), Actions As String))
End Class

Friend Class SetItem
    Public Col As String          ' column, or Nothing
    Public Var As String          ' @variable, or Nothing
    Public Op As String = "="     ' = or += -= ...
    Public E As Ex
End Class

Friend Class VarDecl
    Public Name As String
    Public Type As TypeSpec
    Public Init As Ex
    Public TableCols As TableDef   ' DECLARE @t TABLE (...)
End Class

Friend Enum StK
    SelectS
    Insert
    Update
    Delete
    DeclareS
    SetVar
    Noop
    IfS
    WhileS
    Block
    BeginTran
    Commit
    Rollback
    Use
    RaiseErr
    ThrowS
    ReturnS
    BreakS
    ContinueS
    CreateTable
    AlterAdd
    AlterDrop
    DropTable
    CreateIndex
    CreateView
    CreateDb
    Truncate
    TryCatch
End Enum

Friend Class Stmt
    Public K As StK
    Public Q As QueryExpr
    Public Ctes As List(Of Cte)
    Public Target As TableName
    Public Cols As List(Of String)
    Public Rows As List(Of List(Of Ex))
    Public Sets As List(Of SetItem)
    Public Output As List(Of SelItem)
    Public From As List(Of Src)
    Public Where As Ex
    Public Top As Ex
    Public Vars As List(Of VarDecl)
    Public Cond As Ex
    Public Body As Stmt
    Public ElseS As Stmt
    Public List As List(Of Stmt)
    Public Catch_ As List(Of Stmt)
    Public Args As List(Of Ex)
    Public Name As String
    Public Names As List(Of TableName)
    Public IfExists As Boolean
    Public Unique As Boolean
    Public Def As TableDef
End Class
