' Stand-in for Microsoft SQL Server: builds the TDS token stream that the server sends (tokens, result sets).
Imports System.Globalization
Imports System.IO
Imports System.Numerics
Imports System.Text

Friend Class TdsWriter
    Public ReadOnly Buf As New MemoryStream
    Public Shared ReadOnly Collation As Byte() = {&H1F, &H4, &HD0, 0, 0}   ' Turkish_CI_AS (LCID 0x041F, code page 1254)
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Sub Bytes(v As Byte())
        Buf.Write(v, 0, v.Length)
    End Sub
    Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Sub BVarChar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub UsVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ' A token with a 2-byte length: Open writes the token and a placeholder, Close patches the length.
    Private Function Open(token As Integer) As Long
        B(token) : U16(0)
        Return Buf.Position
    End Function
    Private Sub Close(start As Long)
        Dim len = CInt(Buf.Position - start), endPos = Buf.Position
        Buf.Position = start - 2 : U16(len) : Buf.Position = endPos
    End Sub

    Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        Dim p = Open(&HE3) : B(type) : BVarChar(newValue) : BVarChar(oldValue) : Close(p)
    End Sub
    Sub EnvBytes(type As Integer, newValue As Byte(), oldValue As Byte())
        Dim p = Open(&HE3) : B(type) : B(newValue.Length) : Bytes(newValue) : B(oldValue.Length) : Bytes(oldValue) : Close(p)
    End Sub
    ' Transaction began (8), committed (9) or rolled back (10); the descriptor is 8 bytes.
    Sub EnvTran(type As Integer, id As Long)
        Dim d = BitConverter.GetBytes(id)
        If type = 8 Then EnvBytes(type, d, {}) Else EnvBytes(type, {}, d)
    End Sub
    Sub LoginAck()
        ' The server name and versions are fixed, and the TDS version is always the same, whereas
        ' SQL Server answers with the lower of the TDS version the client asked for and its own.
        Dim p = Open(&HAD) : B(1) : Bytes({&H74, 0, 0, 4}) : BVarChar("SQL Server") : Bytes({16, 0, 3, &HE8}) : Close(p)
    End Sub
    ' ERROR token, or INFO for severity 10 and below.
    Sub Message(number As Integer, state As Integer, severity As Integer, text As String)
        If text.Length > 4000 Then text = text.Substring(0, 4000)
        Dim p = Open(If(severity <= 10, &HAB, &HAA))
        ' The server name, procedure name and line number are fixed here; SQL Server fills them
        ' with its instance name and the place where the message arose.
        I32(number) : B(state) : B(severity) : UsVarChar(text) : BVarChar("SqlServer") : BVarChar("") : I32(1)
        Close(p)
    End Sub
    Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        B(token) : U16(status) : U16(curCmd) : I64(count)
    End Sub

    ' The TDS type chosen for one result column.
    Private Class Col
        Public Kind As String     ' int bit decimal money float datetime date datetime2 guid nvarchar binary
        Public Size As Integer    ' INTN/FLTN bytes, or max bytes of a string/binary column (-1 = PLP max)
        Public Prec As Integer, Scale As Integer
    End Class

    ' COLMETADATA and one ROW per row.
    Sub Result(r As SqlResult)
        Dim cols As New List(Of Col)
        B(&H81) : U16(r.Columns.Count)
        For i = 0 To r.Columns.Count - 1
            Dim c = Describe(r.Columns(i), r.Rows, i)
            cols.Add(c)
            I32(0) : U16(&H9)   ' user type; flags nullable, updatable "unknown" as SQL Server sends for table columns (0 would make DataTable.Load columns read-only)
            TypeInfo(c)
            BVarChar(If(r.Columns(i).Name, ""))
        Next
        If r.Rows Is Nothing Then Return
        For Each row In r.Rows
            B(&HD1)
            For i = 0 To cols.Count - 1
                Value(cols(i), row(i))
            Next
        Next
    End Sub

    Private Shared Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Private Shared ReadOnly ByType As New Dictionary(Of Type, String) From {
        {GetType(Integer), "int"}, {GetType(Long), "bigint"}, {GetType(Short), "smallint"}, {GetType(Byte), "tinyint"},
        {GetType(Boolean), "bit"}, {GetType(Decimal), "decimal"}, {GetType(Double), "float"}, {GetType(Single), "real"},
        {GetType(DateTime), "datetime"}, {GetType(Byte()), "varbinary"}, {GetType(Guid), "uniqueidentifier"}}

    Private Shared Function Describe(sc As SqlColumn, rows As List(Of Object()), i As Integer) As Col
        Dim vals = If(rows, New List(Of Object())).Select(Function(x) x(i)).Where(Function(v) Not IsNull(v)).ToList()
        Dim t = If(sc.TypeName, "").ToLowerInvariant()
        Dim c As New Col With {.Kind = t, .Size = sc.Length}
        Select Case t
            Case "int", "bigint", "smallint", "tinyint", "bit", "decimal", "numeric", "money", "smallmoney", "float", "real",
                 "datetime", "smalldatetime", "date", "datetime2", "varbinary", "binary", "image", "timestamp", "rowversion",
                 "uniqueidentifier", "nvarchar", "varchar", "nchar", "char", "ntext", "text", "xml", "sysname"
            Case Else   ' unknown type: take it from the values
                Dim v = vals.FirstOrDefault()
                t = If(v IsNot Nothing AndAlso ByType.ContainsKey(v.GetType()), ByType(v.GetType()), "nvarchar")
                c.Size = -1
        End Select
        Select Case t
            Case "int", "bigint", "smallint", "tinyint"
                c.Kind = "int" : c.Size = If(t = "int", 4, If(t = "bigint", 8, If(t = "smallint", 2, 1)))
            Case "bit", "date", "datetime2" : c.Kind = t
            Case "decimal", "numeric"
                c.Kind = "decimal" : c.Prec = sc.Precision : c.Scale = sc.Scale
                If c.Prec <= 0 AndAlso c.Scale <= 0 Then c.Scale = vals.Select(Function(v) (Decimal.GetBits(Convert.ToDecimal(v, Inv))(3) >> 16) And &HFF).DefaultIfEmpty(0).Max()
                c.Scale = Math.Max(0, Math.Min(28, c.Scale))
                ' too small a precision for the values (or none): the widest
                If c.Prec < c.Scale + 1 OrElse c.Prec > 38 OrElse (c.Prec - c.Scale <= 28 AndAlso
                    vals.Any(Function(v) Math.Abs(Convert.ToDecimal(v, Inv)) >= CDec(10 ^ (c.Prec - c.Scale)))) Then c.Prec = 38
            ' smallmoney is widened to the 8-byte money form, and smalldatetime is widened the
            ' same way below, while SQL Server sends both as 4-byte values.
            Case "money", "smallmoney" : c.Kind = "money"
            Case "float", "real" : c.Kind = "float" : c.Size = If(t = "real", 4, 8)
            Case "datetime", "smalldatetime" : c.Kind = "datetime"
            Case "uniqueidentifier" : c.Kind = "guid"
            Case "varbinary", "binary", "image", "timestamp", "rowversion"
                c.Kind = "binary"
                If c.Size <= 0 OrElse c.Size > 8000 OrElse t = "image" OrElse vals.Any(Function(v) CType(v, Byte()).Length > c.Size) Then c.Size = -1
            Case Else
                ' varchar, char and text columns go out as nvarchar with this server's one
                ' collation, whereas SQL Server sends each with its own TDS type, collation and
                ' length.
                c.Kind = "nvarchar" : c.Size = If(t = "sysname", 128, c.Size) * 2
                If c.Size <= 0 OrElse c.Size > 8000 OrElse t = "ntext" OrElse t = "text" OrElse t = "xml" OrElse
                    vals.Any(Function(v) Str(v).Length * 2 > c.Size) Then c.Size = -1
        End Select
        Return c
    End Function

    Private Shared Function Str(v As Object) As String
        Return Convert.ToString(v, Inv)
    End Function

    Private Sub TypeInfo(c As Col)
        Select Case c.Kind
            Case "int" : B(&H26) : B(c.Size)
            Case "bit" : B(&H68) : B(1)
            Case "decimal" : B(&H6A) : B(17) : B(c.Prec) : B(c.Scale)
            Case "money" : B(&H6E) : B(8)
            Case "float" : B(&H6D) : B(c.Size)
            Case "datetime" : B(&H6F) : B(8)
            Case "date" : B(&H28)
            ' datetime2 columns always carry scale 7 here whatever their declared scale, while SQL
            ' Server sends the column's own scale.
            Case "datetime2" : B(&H2A) : B(7)
            Case "guid" : B(&H24) : B(16)
            Case "binary" : B(&HA5) : U16(If(c.Size < 0, &HFFFF, c.Size))
            Case Else : B(&HE7) : U16(If(c.Size < 0, &HFFFF, c.Size)) : Bytes(Collation)
        End Select
    End Sub

    Private Sub Value(c As Col, v As Object)
        If IsNull(v) Then
            Select Case c.Kind
                Case "nvarchar", "binary" : VarData(c.Size, Nothing)
                Case Else : B(0)
            End Select
            Return
        End If
        Select Case c.Kind
            Case "int"
                B(c.Size)
                Select Case c.Size
                    Case 1 : B(Convert.ToByte(v, Inv))
                    Case 2 : U16(Convert.ToInt16(v, Inv))
                    Case 4 : I32(Convert.ToInt32(v, Inv))
                    Case Else : I64(Convert.ToInt64(v, Inv))
                End Select
            Case "bit" : B(1) : B(If(Convert.ToBoolean(v, Inv), 1, 0))
            Case "decimal"
                Dim d = Decimal.Round(Convert.ToDecimal(v, Inv), c.Scale, MidpointRounding.AwayFromZero)
                Dim bits = Decimal.GetBits(d)
                Dim m = (New BigInteger(bits(2) And &HFFFFFFFFL) << 64) + (New BigInteger(bits(1) And &HFFFFFFFFL) << 32) + New BigInteger(bits(0) And &HFFFFFFFFL)
                m *= BigInteger.Pow(10, c.Scale - ((bits(3) >> 16) And &HFF))
                Dim mb = m.ToByteArray()
                ' Decimal values always take the 17-byte form, and TypeInfo declares that length
                ' too, whereas SQL Server uses 5, 9, 13 or 17 bytes depending on the precision.
                B(17) : B(If(d < 0, 0, 1))
                For k = 0 To 15
                    B(If(k < mb.Length, mb(k), 0))
                Next
            Case "money"
                Dim m = CLng(Decimal.Round(Convert.ToDecimal(v, Inv) * 10000D))
                B(8) : I32(CInt(m >> 32)) : Bytes(BitConverter.GetBytes(CUInt(m And &HFFFFFFFFL)))
            Case "float"
                B(c.Size)
                If c.Size = 4 Then Bytes(BitConverter.GetBytes(Convert.ToSingle(v, Inv))) Else Bytes(BitConverter.GetBytes(Convert.ToDouble(v, Inv)))
            Case "datetime"
                Dim d = Convert.ToDateTime(v, Inv)
                Dim days = (d.Date - New DateTime(1900, 1, 1)).Days, t300 = CInt(Math.Round(d.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                If t300 >= 25920000 Then days += 1 : t300 = 0
                B(8) : I32(days) : I32(t300)
            Case "date"
                B(3) : Bytes(BitConverter.GetBytes(Convert.ToDateTime(v, Inv).Date.Ticks \ TimeSpan.TicksPerDay).Take(3).ToArray())
            Case "datetime2"
                Dim d = Convert.ToDateTime(v, Inv)
                B(8) : Bytes(BitConverter.GetBytes(d.TimeOfDay.Ticks).Take(5).ToArray())
                Bytes(BitConverter.GetBytes(d.Ticks \ TimeSpan.TicksPerDay).Take(3).ToArray())
            Case "guid" : B(16) : Bytes(If(TypeOf v Is Guid, CType(v, Guid), Guid.Parse(Str(v))).ToByteArray())
            Case "binary" : VarData(c.Size, CType(v, Byte()))
            Case Else : VarData(c.Size, Encoding.Unicode.GetBytes(Str(v)))
        End Select
    End Sub

    ' A string/binary value: 2-byte length, or PLP (8-byte total, one chunk, terminator) for max.
    Private Sub VarData(size As Integer, data As Byte())
        If size >= 0 Then
            If data Is Nothing Then U16(&HFFFF) Else U16(data.Length) : Bytes(data)
        ElseIf data Is Nothing Then
            I64(-1)
        Else
            I64(data.Length)
            If data.Length > 0 Then I32(data.Length) : Bytes(data)
            I32(0)
        End If
    End Sub
End Class
