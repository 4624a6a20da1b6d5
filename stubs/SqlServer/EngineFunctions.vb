' Stand-in for Microsoft SQL Server: value conversions and the T-SQL built-ins, registered as SQLite functions.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml.XPath
Imports Microsoft.Data.Sqlite

''' <summary>
''' Values live in SQLite as Long, Double, String (also dates, as 'yyyy-MM-dd HH:mm:ss.fff'), Byte() or DBNull.
''' These helpers convert between that storage, .NET values and T-SQL types.
''' </summary>
Friend Module Conv
    Friend ReadOnly Tr As CultureInfo = CultureInfo.GetCultureInfo("tr-TR")
    Friend ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Friend Const DateFmt As String = "yyyy-MM-dd HH:mm:ss.fff"
    Private ReadOnly BaseDate As New DateTime(1900, 1, 1)

    Friend Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    ''' <summary>A client parameter value as stored in SQLite.</summary>
    Friend Function FromNet(v As Object) As Object
        If IsNull(v) Then Return DBNull.Value
        Select Case True
            Case TypeOf v Is DateTime : Return CDate(v).ToString(DateFmt, Inv)
            Case TypeOf v Is DateTimeOffset : Return DirectCast(v, DateTimeOffset).DateTime.ToString(DateFmt, Inv)
            Case TypeOf v Is TimeSpan : Return DirectCast(v, TimeSpan).ToString()
            Case TypeOf v Is Boolean : Return If(CBool(v), 1L, 0L)
            Case TypeOf v Is Decimal, TypeOf v Is Single, TypeOf v Is Double : Return CDbl(v)
            Case TypeOf v Is Integer, TypeOf v Is Short, TypeOf v Is Byte, TypeOf v Is SByte, TypeOf v Is UShort, TypeOf v Is UInteger, TypeOf v Is Long : Return CLng(v)
            Case TypeOf v Is Guid : Return DirectCast(v, Guid).ToString("D").ToUpperInvariant()
            Case TypeOf v Is Char : Return CStr(v)
        End Select
        Return v
    End Function

    Friend Function FromLiteral(x As Ex) As Object
        If x.S = "NULL" Then Return DBNull.Value
        If x.S.StartsWith("'") Then Return Emitter.LitText(x)
        Dim l As Long
        If Long.TryParse(x.S, l) Then Return l
        Return Double.Parse(x.S, Inv)
    End Function

    Friend Function ToDouble(v As Object) As Double
        If TypeOf v Is Long Then Return CLng(v)
        If TypeOf v Is Double Then Return CDbl(v)
        Dim s = CStr(v).Trim()
        If s = "" Then Return 0
        Dim d As Double
        If Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return d
        Throw New SqlServerError(8114, $"Error converting data type varchar to numeric.")
    End Function

    Friend Function NumStr(v As Object) As String
        If TypeOf v Is Double Then Return CDbl(v).ToString("0.###############", Inv)
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(DirectCast(v, Byte()))
        Return Convert.ToString(v, Inv)
    End Function

    Private ReadOnly DateFormats As String() = {
        "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss",
        "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.fff", "yyyyMMdd HH:mm",
        "dd.MM.yyyy", "d.M.yyyy", "dd.MM.yyyy HH:mm:ss", "d.M.yyyy H:mm:ss", "dd.MM.yyyy HH:mm", "d.M.yyyy HH:mm", "dd.MM.yyyy HH:mm:ss.fff",
        "dd/MM/yyyy", "d/M/yyyy", "dd/MM/yyyy HH:mm:ss", "d/M/yyyy H:mm:ss", "dd-MM-yyyy", "yyyy.MM.dd", "yyyy/MM/dd", "HH:mm:ss", "HH:mm"}

    Friend Function ParseDate(s As String, style As Integer, ByRef d As DateTime) As Boolean
        s = s.Trim()
        If s = "" Then d = BaseDate : Return True
        Dim fmts As String() = Nothing
        Select Case style
            Case 101, 1 : fmts = {"MM/dd/yyyy", "M/d/yyyy", "MM/dd/yy"}
            Case 103, 3 : fmts = {"dd/MM/yyyy", "d/M/yyyy", "dd/MM/yy"}
            Case 104, 4 : fmts = {"dd.MM.yyyy", "d.M.yyyy", "dd.MM.yy"}
            Case 105, 5 : fmts = {"dd-MM-yyyy", "d-M-yyyy", "dd-MM-yy"}
            Case 112, 12 : fmts = {"yyyyMMdd", "yyMMdd"}
        End Select
        If fmts IsNot Nothing AndAlso DateTime.TryParseExact(s, fmts, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return True
        If DateTime.TryParseExact(s, DateFormats, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return True
        Return DateTime.TryParse(s, Tr, DateTimeStyles.AllowWhiteSpaces, d) OrElse DateTime.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, d)
    End Function

    ''' <summary>A stored value read as a date (text, or a number of days since 1900-01-01).</summary>
    Friend Function ToDate(v As Object, Optional style As Integer = -1) As DateTime
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return BaseDate.AddDays(ToDouble(v))
        Dim d As DateTime
        If ParseDate(NumStr(v), style, d) Then Return d
        Throw New SqlServerError(241, "Conversion failed when converting date and/or time from character string.")
    End Function

    Friend Function FormatDate(d As DateTime, style As Integer) As String
        Dim f As String
        Select Case style
            Case 1 : f = "MM/dd/yy"
            Case 101 : f = "MM/dd/yyyy"
            Case 2 : f = "yy.MM.dd"
            Case 102 : f = "yyyy.MM.dd"
            Case 3 : f = "dd/MM/yy"
            Case 103 : f = "dd/MM/yyyy"
            Case 4 : f = "dd.MM.yy"
            Case 104 : f = "dd.MM.yyyy"
            Case 5 : f = "dd-MM-yy"
            Case 105 : f = "dd-MM-yyyy"
            Case 6 : f = "dd MMM yy"
            Case 106 : f = "dd MMM yyyy"
            Case 107 : f = "MMM dd, yyyy"
            Case 8, 108, 24 : f = "HH:mm:ss"
            Case 10 : f = "MM-dd-yy"
            Case 110 : f = "MM-dd-yyyy"
            Case 11 : f = "yy/MM/dd"
            Case 111 : f = "yyyy/MM/dd"
            Case 12 : f = "yyMMdd"
            Case 112 : f = "yyyyMMdd"
            Case 20, 120 : f = "yyyy-MM-dd HH:mm:ss"
            Case 21, 25, 121 : f = "yyyy-MM-dd HH:mm:ss.fff"
            Case 23 : f = "yyyy-MM-dd"
            Case 126, 127 : f = "yyyy-MM-ddTHH:mm:ss.fff"
            ' Any style not listed, 0 and 100 included, ends here. This gives a zero-padded day
            ' such as "Jan 01 2024", where SQL Server pads the day with a space. An unsupported
            ' style number is not rejected here, while SQL Server raises an error for it.
            Case Else : Return d.ToString("MMM dd yyyy h:mmtt", Inv).Replace("  ", " ")
        End Select
        Return d.ToString(f, Inv)
    End Function

    ''' <summary>CAST/CONVERT: a stored value converted to type t (style as in CONVERT; src is the source type when known).</summary>
    Friend Function ToStorage(v As Object, t As TypeSpec, style As Integer, src As TypeSpec, tryOnly As Boolean) As Object
        If IsNull(v) Then Return DBNull.Value
        Try
            If t.IsInt Then
                Dim l As Long
                If TypeOf v Is Long Then
                    l = CLng(v)
                ElseIf TypeOf v Is Double Then
                    l = CLng(Math.Truncate(CDbl(v)))
                ElseIf TypeOf v Is String Then
                    Dim s = CStr(v).Trim()
                    If t.Name = "bit" AndAlso s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1L
                    If t.Name = "bit" AndAlso s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0L
                    If s = "" Then Return 0L
                    Dim d As Double
                    If Not Long.TryParse(s, NumberStyles.AllowLeadingSign Or NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite, Inv, l) Then
                        If t.Name = "bit" AndAlso Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return If(d <> 0, 1L, 0L)
                        Throw New SqlServerError(245, $"Conversion failed when converting the varchar value '{s}' to data type {t.Name}.")
                    End If
                Else
                    Throw New SqlServerError(529, $"Explicit conversion to data type {t.Name} is not allowed.")
                End If
                If t.Name = "bit" Then Return If(l <> 0, 1L, 0L)
                Dim max = If(t.Name = "int", Integer.MaxValue, If(t.Name = "smallint", Short.MaxValue, If(t.Name = "tinyint", 255L, Long.MaxValue)))
                Dim min = If(t.Name = "int", Integer.MinValue, If(t.Name = "smallint", Short.MinValue, If(t.Name = "tinyint", 0L, Long.MinValue)))
                If l > max OrElse l < min Then Throw New SqlServerError(8115, $"Arithmetic overflow error converting expression to data type {t.Name}.")
                Return l
            End If
            If t.IsExact Then
                If TypeOf v Is Long Then Return v
                Dim d = ToDouble(v)
                ' Only the scale is applied and the declared precision is never checked, so a
                ' value too large for it passes, where SQL Server raises arithmetic overflow 8115.
                Return Math.Round(d, Math.Min(15, t.Scale), MidpointRounding.AwayFromZero)
            End If
            If t.Name = "float" OrElse t.Name = "real" Then Return ToDouble(v)
            If t.IsDate Then
                Dim d = ToDate(v, style)
                If t.Name = "date" Then d = d.Date
                If t.Name = "smalldatetime" Then d = New DateTime(d.Year, d.Month, d.Day, d.Hour, d.Minute, 0)
                Return d.ToString(DateFmt, Inv)
            End If
            If t.Name = "uniqueidentifier" Then
                If TypeOf v Is Byte() Then Return New Guid(DirectCast(v, Byte())).ToString("D").ToUpperInvariant()
                Return Guid.Parse(CStr(v)).ToString("D").ToUpperInvariant()
            End If
            If t.IsBinary Then
                If TypeOf v Is Byte() Then Return v
                Return Encoding.UTF8.GetBytes(NumStr(v))
            End If
            ' text
            Dim r As String
            If src IsNot Nothing AndAlso src.IsDate Then
                r = FormatDate(ToDate(v), If(style < 0, 0, style))
            ElseIf style >= 0 AndAlso TypeOf v Is String AndAlso src Is Nothing AndAlso CStr(v).Length >= 10 AndAlso CStr(v)(4) = "-"c Then
                r = FormatDate(ToDate(v), style)
            ElseIf src IsNot Nothing AndAlso src.IsExact AndAlso Not TypeOf v Is String Then
                r = ToDouble(v).ToString("F" & If(src.Name = "decimal", src.Scale, If(style = 1, 2, 2)), Inv)
            ElseIf src IsNot Nothing AndAlso src.Name = "bit" AndAlso TypeOf v Is Long Then
                r = If(CLng(v) <> 0, "1", "0")
            Else
                r = NumStr(v)
            End If
            If t.Length > 0 AndAlso r.Length > t.Length Then
                ' Any non-text source too long for the target becomes "*". SQL Server does this
                ' for an int source, but a decimal or numeric source raises arithmetic overflow
                ' 8115 instead.
                If TypeOf v Is String OrElse src Is Nothing OrElse src.IsString OrElse src.IsDate Then r = r.Substring(0, t.Length) Else r = "*"
            End If
            Return r
        Catch ex As SqlServerError When tryOnly
            Return DBNull.Value
        Catch ex As FormatException
            If tryOnly Then Return DBNull.Value
            Throw New SqlServerError(8169, "Conversion failed when converting from a character string to uniqueidentifier.")
        End Try
    End Function

    ''' <summary>A stored value as the .NET value that SqlClient gives for type t.</summary>
    Friend Function ToNet(v As Object, t As TypeSpec) As Object
        If IsNull(v) Then Return DBNull.Value
        Select Case t.Name
            Case "int" : Return CInt(ToStorage(v, t, -1, Nothing, False))
            Case "bigint" : Return CLng(ToStorage(v, t, -1, Nothing, False))
            Case "smallint" : Return CShort(ToStorage(v, t, -1, Nothing, False))
            Case "tinyint" : Return CByte(ToStorage(v, t, -1, Nothing, False))
            Case "bit" : Return CLng(ToStorage(v, t, -1, Nothing, False)) <> 0
            Case "decimal", "money", "smallmoney"
                Dim d As Decimal
                If TypeOf v Is Long Then
                    d = CLng(v)
                Else
                    Dim x = ToDouble(v)
                    If Double.IsNaN(x) OrElse Double.IsInfinity(x) OrElse Math.Abs(x) > 7.9E+27 Then Throw New SqlServerError(8115, "Arithmetic overflow error converting float to data type numeric.")
                    d = CDec(x)
                End If
                Dim sc = Math.Min(28, t.Scale)
                d = Math.Round(d, sc, MidpointRounding.AwayFromZero)
                ' keep the column's scale (2 with scale 8 is 2.00000000, as SqlClient gives it)
                Return d + New Decimal(0, 0, 0, False, CByte(sc))
            Case "float" : Return ToDouble(v)
            Case "real" : Return CSng(ToDouble(v))
            ' A datetimeoffset comes back here as a DateTime with no offset, while SqlClient
            ' returns a DateTimeOffset for that type.
            Case "datetime", "smalldatetime", "date", "datetime2", "datetimeoffset" : Return ToDate(v)
            Case "time" : Return ToDate(v).TimeOfDay
            Case "uniqueidentifier" : Return Guid.Parse(CStr(ToStorage(v, t, -1, Nothing, False)))
            Case "varbinary", "binary", "image" : Return ToStorage(v, t, -1, Nothing, False)
        End Select
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(DirectCast(v, Byte()))
        Return NumStr(v)
    End Function
End Module

''' <summary>The T-SQL built-ins that SQLite lacks, the TSQL collation and a T-SQL LIKE.</summary>
Friend Module TsqlFunctions
    Private ReadOnly LikeCache As New Concurrent.ConcurrentDictionary(Of String, Regex)

    ''' <summary>
    ''' Turkish, case-insensitive, trailing spaces ignored, as the company databases compare text; the dotted and
    ''' dotless i count as one letter, so a search for "kirmizi" also finds "KIRMIZI".
    ''' </summary>
    Friend Function CompareText(a As String, b As String) As Integer
        Return Tr.CompareInfo.Compare(FoldI(a.TrimEnd(" "c)), FoldI(b.TrimEnd(" "c)), CompareOptions.IgnoreCase)
    End Function

    Friend Function FoldI(s As String) As String
        Return s.Replace("I"c, "i"c).Replace("ı"c, "i"c).Replace("İ"c, "i"c)
    End Function

    ''' <summary>A T-SQL LIKE pattern (%, _, [set], [^set], ESCAPE) as a regex over lower-cased text.</summary>
    Friend Function LikeRegex(pattern As String, esc As String) As Regex
        Return LikeCache.GetOrAdd(pattern & ChrW(0) & esc, Function(k)
                                                             Dim p = FoldI(pattern.ToLower(Tr))
                                                             Dim sb As New StringBuilder("^")
                                                             Dim i = 0
                                                             While i < p.Length
                                                                 Dim c = p(i)
                                                                 If esc <> "" AndAlso c = esc(0) AndAlso i + 1 < p.Length Then
                                                                     sb.Append(Regex.Escape(p(i + 1))) : i += 2 : Continue While
                                                                 End If
                                                                 If c = "%"c Then
                                                                     sb.Append(".*")
                                                                 ElseIf c = "_"c Then
                                                                     sb.Append("."c)
                                                                 ElseIf c = "["c AndAlso p.IndexOf("]"c, i + 1) > i Then
                                                                     Dim j = p.IndexOf("]"c, i + 1)
                                                                     Dim body = p.Substring(i + 1, j - i - 1)
                                                                     Dim neg = body.StartsWith("^")
                                                                     If neg Then body = body.Substring(1)
                                                                     sb.Append("["c).Append(If(neg, "^", "")).Append(body.Replace("\", "\\").Replace("[", "\[")).Append("]"c)
                                                                     i = j
                                                                 Else
                                                                     sb.Append(Regex.Escape(c))
                                                                 End If
                                                                 i += 1
                                                             End While
                                                             Return New Regex(sb.Append("$").ToString(), RegexOptions.Singleline Or RegexOptions.CultureInvariant)
                                                         End Function)
    End Function

    Private Function SqlLike(pattern As Object, value As Object, esc As Object) As Object
        If IsNull(pattern) OrElse IsNull(value) Then Return DBNull.Value
        Dim rx = LikeRegex(NumStr(pattern), If(IsNull(esc), "", NumStr(esc)))
        ' Trailing spaces in the value count here, so 'abc ' does not match the pattern 'abc'. SQL
        ' Server ignores trailing blanks in the value being matched.
        Return If(rx.IsMatch(FoldI(NumStr(value).ToLower(Tr))), 1L, 0L)
    End Function

    Private Function Add(a As Object, b As Object) As Object
        If IsNull(a) OrElse IsNull(b) Then Return DBNull.Value
        Dim sa = TypeOf a Is String, sb = TypeOf b Is String
        If sa AndAlso sb Then Return CStr(a) & CStr(b)
        If sa OrElse sb Then
            Dim d As Double
            Dim txt = CStr(If(sa, a, b)).Trim()
            ' Text that is not a number is concatenated with the other operand here. SQL Server
            ' instead converts the text to the numeric type and raises conversion error 245, as
            ' for 'abc' + 1.
            If Not Double.TryParse(txt, NumberStyles.Float, Inv, d) Then Return NumStr(a) & NumStr(b)
            Dim l As Long
            If Long.TryParse(txt, l) Then
                If sa Then a = l Else b = l
            Else
                If sa Then a = d Else b = d
            End If
        End If
        If TypeOf a Is Long AndAlso TypeOf b Is Long Then
            ' A sum of two integers that overflows falls through to a Double here, instead of
            ' raising arithmetic overflow 8115 as SQL Server does.
            Try
                Return CLng(a) + CLng(b)
            Catch ex As OverflowException
            End Try
        End If
        Return ToDouble(a) + ToDouble(b)
    End Function

    Private Function Div(a As Object, b As Object, real As Object) As Object
        If IsNull(a) OrElse IsNull(b) Then Return DBNull.Value
        If ToDouble(b) = 0 Then Throw New SqlServerError(8134, "Divide by zero error encountered.")
        If CLng(real) = 0 AndAlso TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) \ CLng(b)
        Return ToDouble(a) / ToDouble(b)
    End Function

    Private Function Part(p As Object) As String
        Select Case NumStr(p).ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "year"
            Case "quarter", "qq", "q" : Return "quarter"
            Case "month", "mm", "m" : Return "month"
            Case "dayofyear", "dy", "y" : Return "dayofyear"
            Case "day", "dd", "d" : Return "day"
            Case "week", "wk", "ww" : Return "week"
            Case "weekday", "dw", "w" : Return "weekday"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
            Case "second", "ss", "s" : Return "second"
            Case "millisecond", "ms" : Return "millisecond"
            Case "iso_week", "isowk", "isoww" : Return "iso_week"
        End Select
        Throw New SqlServerError(155, $"'{p}' is not a recognized datepart option.")
    End Function

    Private Function DateAdd(p As Object, n As Object, d As Object) As Object
        If IsNull(n) OrElse IsNull(d) Then Return DBNull.Value
        Dim x = ToDate(d), k = CLng(Math.Truncate(ToDouble(n)))
        Select Case Part(p)
            Case "year" : x = x.AddYears(CInt(k))
            Case "quarter" : x = x.AddMonths(CInt(k * 3))
            Case "month" : x = x.AddMonths(CInt(k))
            Case "week" : x = x.AddDays(k * 7)
            Case "hour" : x = x.AddHours(k)
            Case "minute" : x = x.AddMinutes(k)
            Case "second" : x = x.AddSeconds(k)
            Case "millisecond" : x = x.AddMilliseconds(k)
            Case Else : x = x.AddDays(k)
        End Select
        Return x.ToString(DateFmt, Inv)
    End Function

    Private Function DateDiff(p As Object, a As Object, b As Object) As Object
        If IsNull(a) OrElse IsNull(b) Then Return DBNull.Value
        Dim x = ToDate(a), y = ToDate(b)
        Select Case Part(p)
            Case "year" : Return CLng(y.Year - x.Year)
            Case "quarter" : Return CLng((y.Year * 4 + (y.Month - 1) \ 3) - (x.Year * 4 + (x.Month - 1) \ 3))
            Case "month" : Return CLng((y.Year * 12 + y.Month) - (x.Year * 12 + x.Month))
            Case "week" : Return CLng((y.Date.AddDays(-y.DayOfWeek) - x.Date.AddDays(-x.DayOfWeek)).Days \ 7)
            Case "hour" : Return y.Ticks \ TimeSpan.TicksPerHour - x.Ticks \ TimeSpan.TicksPerHour
            Case "minute" : Return y.Ticks \ TimeSpan.TicksPerMinute - x.Ticks \ TimeSpan.TicksPerMinute
            Case "second" : Return y.Ticks \ TimeSpan.TicksPerSecond - x.Ticks \ TimeSpan.TicksPerSecond
            Case "millisecond" : Return y.Ticks \ TimeSpan.TicksPerMillisecond - x.Ticks \ TimeSpan.TicksPerMillisecond
            Case Else : Return CLng((y.Date - x.Date).Days)
        End Select
    End Function

    Private Function DatePartOf(p As Object, d As Object) As Object
        If IsNull(d) Then Return DBNull.Value
        Dim x = ToDate(d)
        ' Weeks always start on Monday here, and SET DATEFIRST has no effect on weekday or week.
        ' In SQL Server both follow the session's DATEFIRST.
        Dim monday = (CInt(x.DayOfWeek) + 6) Mod 7   ' 0 = Monday (DATEFIRST 1, as for a Turkish login)
        Select Case Part(p)
            Case "year" : Return CLng(x.Year)
            Case "quarter" : Return CLng((x.Month - 1) \ 3 + 1)
            Case "month" : Return CLng(x.Month)
            Case "dayofyear" : Return CLng(x.DayOfYear)
            Case "day" : Return CLng(x.Day)
            Case "weekday" : Return CLng(monday + 1)
            Case "week"
                Dim jan1 = New DateTime(x.Year, 1, 1)
                Return CLng((x.DayOfYear - 1 + (CInt(jan1.DayOfWeek) + 6) Mod 7) \ 7 + 1)
            Case "iso_week" : Return CLng(ISOWeek.GetWeekOfYear(x))
            Case "hour" : Return CLng(x.Hour)
            Case "minute" : Return CLng(x.Minute)
            Case "second" : Return CLng(x.Second)
            Case Else : Return CLng(x.Millisecond)
        End Select
    End Function

    Private Function Round(a As Object()) As Object
        If IsNull(a(0)) OrElse IsNull(a(1)) Then Return DBNull.Value
        Dim n = CInt(ToDouble(a(1)))
        If TypeOf a(0) Is Long AndAlso n >= 0 Then Return a(0)
        Dim x = ToDouble(a(0)), f = Math.Pow(10, n)
        Dim r = If(a.Length > 2 AndAlso Not IsNull(a(2)) AndAlso ToDouble(a(2)) <> 0, Math.Truncate(x * f) / f, Math.Round(x * f, MidpointRounding.AwayFromZero) / f)
        If n >= 0 Then r = Math.Round(r, Math.Min(15, n))
        Return If(TypeOf a(0) Is Long, CObj(CLng(r)), r)
    End Function

    Private Function MathFn(a As Object()) As Object
        Dim n = CStr(a(0))
        If n = "PI" Then Return Math.PI
        ' Each call draws a new number, so every row gets a different value, and any seed is not
        ' read. SQL Server's RAND() gives one value per reference in a query, and RAND(seed)
        ' repeats.
        If n = "RAND" Then Return Random.Shared.NextDouble()
        If IsNull(a(1)) Then Return DBNull.Value
        Dim isLong = TypeOf a(1) Is Long
        Dim x = ToDouble(a(1))
        Select Case n
            Case "ABS" : Return If(isLong, CObj(Math.Abs(CLng(a(1)))), Math.Abs(x))
            Case "FLOOR" : Return If(isLong, a(1), Math.Floor(x))
            Case "CEILING" : Return If(isLong, a(1), Math.Ceiling(x))
            Case "SIGN" : Return If(isLong, CObj(CLng(Math.Sign(x))), CDbl(Math.Sign(x)))
            ' Input outside the domain, such as SQRT(-1) or LOG(0), gives NaN or infinity here,
            ' where SQL Server raises an invalid floating point operation error.
            Case "SQRT" : Return Math.Sqrt(x)
            Case "SQUARE" : Return x * x
            Case "EXP" : Return Math.Exp(x)
            Case "LOG" : Return If(a.Length > 2, Math.Log(x, ToDouble(a(2))), Math.Log(x))
            Case "LOG10" : Return Math.Log10(x)
            Case "POWER"
                Dim r = Math.Pow(x, ToDouble(a(2)))
                Return If(isLong, CObj(CLng(Math.Truncate(r))), r)
        End Select
        Return DBNull.Value
    End Function

    Private Function XmlValue(xml As Object, path As Object) As Object
        If IsNull(xml) Then Return DBNull.Value
        Dim res = XElement.Parse(NumStr(xml)).XPathEvaluate(NumStr(path))
        If TypeOf res Is IEnumerable Then
            For Each o In DirectCast(res, IEnumerable)
                If TypeOf o Is XText Then Return DirectCast(o, XText).Value
                If TypeOf o Is XElement Then Return DirectCast(o, XElement).Value
                If TypeOf o Is XAttribute Then Return DirectCast(o, XAttribute).Value
            Next
            Return DBNull.Value
        End If
        Return If(TypeOf res Is Double, CObj(CDbl(res)), Convert.ToString(res, Inv))
    End Function

    Private Function Fmt(v As Object, f As Object) As Object
        If IsNull(v) OrElse IsNull(f) Then Return DBNull.Value
        If TypeOf v Is String Then
            Dim d As DateTime
            If ParseDate(CStr(v), -1, d) Then Return d.ToString(CStr(f), Tr)
        End If
        ' The culture is always Turkish because no culture argument is passed in. SQL Server uses
        ' its culture argument, or else the session language.
        Return ToDouble(v).ToString(CStr(f), Tr)
    End Function

    Private Function Str(a As Object()) As Object
        If IsNull(a(0)) Then Return DBNull.Value
        Dim len = If(a.Length > 1, CInt(ToDouble(a(1))), 10), dec = If(a.Length > 2, CInt(ToDouble(a(2))), 0)
        Dim s = ToDouble(a(0)).ToString("F" & dec, Inv)
        Return If(s.Length > len, New String("*"c, len), s.PadLeft(len))
    End Function

    Private Sub Fn(c As SqliteConnection, name As String, f As Func(Of Object(), Object), Optional deterministic As Boolean = True)
        c.CreateFunction(Of Object)(name, Function(args As Object())
                                              Try
                                                  Return f(args)
                                              Catch ex As SqlServerError
                                                  Throw New InvalidOperationException("#TSQL#" & ex.Number & "#" & ex.Message)
                                              End Try
                                          End Function, deterministic)
    End Sub

    Friend Sub Register(c As SqliteConnection, owner As SharedDb)
        c.CreateCollation("TSQL", AddressOf CompareText)
        c.CreateFunction(Of Object, Object, Object)("like", Function(p, v) SqlLike(p, v, Nothing), True)
        c.CreateFunction(Of Object, Object, Object, Object)("like", Function(p, v, e) SqlLike(p, v, e), True)
        Fn(c, "tsql_add", Function(a) Add(a(0), a(1)))
        Fn(c, "tsql_div", Function(a) Div(a(0), a(1), a(2)))
        Fn(c, "tsql_convert", Function(a) ToStorage(a(0), TypeSpec.Parse(CStr(a(1))), If(IsNull(a(2)), -1, CInt(ToDouble(a(2)))),
                                                    If(IsNull(a(3)), Nothing, TypeSpec.Parse(CStr(a(3)))), CLng(a(4)) <> 0))
        Fn(c, "tsql_right", Function(a)
                                If IsNull(a(0)) OrElse IsNull(a(1)) Then Return DBNull.Value
                                Dim t = NumStr(a(0)), n = CInt(ToDouble(a(1)))
                                ' A negative length gives the empty string here, while SQL
                                ' Server's RIGHT raises an invalid length parameter error.
                                Return If(n >= t.Length, t, t.Substring(t.Length - Math.Max(0, n)))
                            End Function)
        Fn(c, "tsql_reverse", Function(a) If(IsNull(a(0)), DBNull.Value, CObj(StrReverse(NumStr(a(0))))))
        Fn(c, "tsql_upper", Function(a) If(IsNull(a(0)), DBNull.Value, CObj(NumStr(a(0)).ToUpper(Tr))))
        Fn(c, "tsql_lower", Function(a) If(IsNull(a(0)), DBNull.Value, CObj(NumStr(a(0)).ToLower(Tr))))
        Fn(c, "tsql_charindex", Function(a)
                                    If IsNull(a(0)) OrElse IsNull(a(1)) Then Return DBNull.Value
                                    Dim f = NumStr(a(0)), t = NumStr(a(1))
                                    Dim start = If(a.Length > 2 AndAlso Not IsNull(a(2)), Math.Max(1, CInt(ToDouble(a(2)))), 1)
                                    If f = "" OrElse start > t.Length Then Return 0L
                                    Return CLng(Tr.CompareInfo.IndexOf(FoldI(t), FoldI(f), start - 1, CompareOptions.IgnoreCase) + 1)
                                End Function)
        Fn(c, "tsql_patindex", Function(a)
                                   If IsNull(a(0)) OrElse IsNull(a(1)) Then Return DBNull.Value
                                   Dim t = FoldI(NumStr(a(1)).ToLower(Tr))
                                   ' Stripping the leading % lets the pattern match anywhere, so
                                   ' PATINDEX('abc%', 'xabc') gives 2 here. SQL Server gives 0,
                                   ' since without a leading % the pattern must start at the first
                                   ' character.
                                   Dim rx = LikeRegex(NumStr(a(0)).TrimStart("%"c).TrimEnd("%"c), "")
                                   For i = 0 To t.Length - 1
                                       For j = t.Length To i + 1 Step -1
                                           If rx.IsMatch(t.Substring(i, j - i)) Then Return CLng(i + 1)
                                       Next
                                   Next
                                   Return 0L
                               End Function)
        Fn(c, "tsql_replicate", Function(a) If(IsNull(a(0)) OrElse IsNull(a(1)) OrElse ToDouble(a(1)) < 0, DBNull.Value, CObj(String.Concat(Enumerable.Repeat(NumStr(a(0)), CInt(ToDouble(a(1))))))))
        Fn(c, "tsql_stuff", Function(a)
                                If IsNull(a(0)) OrElse IsNull(a(1)) OrElse IsNull(a(2)) Then Return DBNull.Value
                                Dim t = NumStr(a(0)), st = CInt(ToDouble(a(1))), ln = CInt(ToDouble(a(2)))
                                If st < 1 OrElse st > t.Length OrElse ln < 0 Then Return DBNull.Value
                                Return t.Remove(st - 1, Math.Min(ln, t.Length - st + 1)).Insert(st - 1, If(IsNull(a(3)), "", NumStr(a(3))))
                            End Function)
        Fn(c, "tsql_round", AddressOf Round)
        Fn(c, "tsql_math", AddressOf MathFn, False)
        Fn(c, "tsql_now", Function(a) If(CLng(a(0)) = 1, DateTime.UtcNow, DateTime.Now).ToString(DateFmt, Inv), False)
        Fn(c, "tsql_dateadd", Function(a) DateAdd(a(0), a(1), a(2)))
        Fn(c, "tsql_datediff", Function(a) DateDiff(a(0), a(1), a(2)))
        Fn(c, "tsql_datepart", Function(a) DatePartOf(a(0), a(1)))
        Fn(c, "tsql_datename", Function(a)
                                   If IsNull(a(1)) Then Return DBNull.Value
                                   Select Case Part(a(0))
                                       Case "month" : Return ToDate(a(1)).ToString("MMMM", Tr)
                                       Case "weekday" : Return ToDate(a(1)).ToString("dddd", Tr)
                                   End Select
                                   Return NumStr(DatePartOf(a(0), a(1)))
                               End Function)
        Fn(c, "tsql_eomonth", Function(a)
                                  If IsNull(a(0)) Then Return DBNull.Value
                                  Dim d = ToDate(a(0))
                                  ' The optional month_to_add argument is not read, and the result
                                  ' keeps a midnight time, while SQL Server's EOMONTH returns a
                                  ' date.
                                  Return New DateTime(d.Year, d.Month, DateTime.DaysInMonth(d.Year, d.Month)).ToString(DateFmt, Inv)
                              End Function)
        Fn(c, "tsql_datefromparts", Function(a) If(a.Any(AddressOf IsNull), DBNull.Value, CObj(New DateTime(CInt(ToDouble(a(0))), CInt(ToDouble(a(1))), CInt(ToDouble(a(2)))).ToString(DateFmt, Inv))))
        Fn(c, "tsql_isdate", Function(a)
                                 Dim d As DateTime
                                 Return If(Not IsNull(a(0)) AndAlso TypeOf a(0) Is String AndAlso CStr(a(0)).Trim() <> "" AndAlso ParseDate(CStr(a(0)), -1, d), 1L, 0L)
                             End Function)
        Fn(c, "tsql_isnumeric", Function(a)
                                    Dim d As Double
                                    If IsNull(a(0)) Then Return 0L
                                    ' Only text that parses as a float counts here. SQL Server's
                                    ' ISNUMERIC also returns 1 for text such as '$' or '1,000'.
                                    Return If(TypeOf a(0) Is Long OrElse TypeOf a(0) Is Double OrElse Double.TryParse(NumStr(a(0)).Trim(), NumberStyles.Float, Inv, d), 1L, 0L)
                                End Function)
        Fn(c, "tsql_newid", Function(a) Guid.NewGuid().ToString("D").ToUpperInvariant(), False)
        Fn(c, "tsql_format", Function(a) Fmt(a(0), a(1)))
        Fn(c, "tsql_str", AddressOf Str)
        Fn(c, "tsql_xmlvalue", Function(a) XmlValue(a(0), a(1)))
        Fn(c, "tsql_xmlexist", Function(a) If(IsNull(a(0)), DBNull.Value, CObj(If(XElement.Parse(NumStr(a(0))).XPathSelectElements(NumStr(a(1))).Any(), 1L, 0L))))
        Fn(c, "tsql_object_id", Function(a) If(IsNull(a(0)), DBNull.Value, owner.Current.ObjectId(NumStr(a(0)))), False)
        Fn(c, "tsql_col_length", Function(a) If(IsNull(a(0)) OrElse IsNull(a(1)), DBNull.Value, owner.Current.ColLength(NumStr(a(0)), NumStr(a(1)))), False)
    End Sub
End Module
