' Stand-in for Microsoft SQL Server: reads a TDS request (LOGIN7 fields, RPC parameters with their types and values).
Imports System.Text

Friend Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer
    Private Shared ReadOnly Ansi As Encoding = GetAnsi()

    Sub New(data As Byte(), Optional pos As Integer = 0)
        Me.Data = data : Me.Pos = pos
    End Sub

    Private Shared Function GetAnsi() As Encoding
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        ' Every varchar, char and text parameter is decoded with this one code page even though
        ' its TYPE_INFO carries a collation, which the reader skips; SQL Server uses the collation
        ' sent with the value.
        Return Encoding.GetEncoding(1254)   ' code page of the server collation (TdsWriter.Collation)
    End Function

    ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property
    Function B() As Integer
        Pos += 1
        Return Data(Pos - 1)
    End Function
    Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function
    Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(Data, Pos - 4)
    End Function
    Function Take(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(Data, Pos, r, 0, n)
        Pos += n
        Return r
    End Function
    ' Little-endian unsigned integer of n bytes.
    Function UInt(n As Integer) As Long
        Dim v As Long = 0
        For k = n - 1 To 0 Step -1
            v = (v << 8) Or Data(Pos + k)
        Next
        Pos += n
        Return v
    End Function
    Function Str(chars As Integer) As String
        Return Encoding.Unicode.GetString(Take(chars * 2))
    End Function
    Function BVarChar() As String
        Return Str(B())
    End Function
    Function UsVarChar() As String
        Return Str(U16())
    End Function
    ' Skips ALL_HEADERS at the start of a request.
    Sub SkipAllHeaders()
        Pos += BitConverter.ToInt32(Data, Pos)
    End Sub

    ' PLP value: 8-byte total length (all ones = NULL), then chunks ended by a zero length.
    Function Plp() As Byte()
        Dim total = BitConverter.ToInt64(Data, Pos)
        Pos += 8
        If total = -1 Then Return Nothing
        Dim ms As New IO.MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n) : Pos += n
        Loop
        Return ms.ToArray()
    End Function

    ' One parameter value with its TYPE_INFO; typeName gets the T-SQL type the TDS type stands for.
    Function Value(ByRef typeName As String) As Object
        Dim t = B()
        ' fixed-length types read as their nullable kin
        Dim fixedSize = 0
        Select Case t
            Case &H30 : t = &H26 : fixedSize = 1
            Case &H34 : t = &H26 : fixedSize = 2
            Case &H38 : t = &H26 : fixedSize = 4
            Case &H7F : t = &H26 : fixedSize = 8
            Case &H32 : t = &H68 : fixedSize = 1
            Case &H3B : t = &H6D : fixedSize = 4
            Case &H3E : t = &H6D : fixedSize = 8
            Case &H7A : t = &H6E : fixedSize = 4
            Case &H3C : t = &H6E : fixedSize = 8
            Case &H3A : t = &H6F : fixedSize = 4
            Case &H3D : t = &H6F : fixedSize = 8
            Case &H1F : typeName = "sql_variant" : Return DBNull.Value
        End Select
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                Dim size = If(fixedSize > 0, fixedSize, B())
                typeName = If(t = &H26, If(size = 1, "tinyint", If(size = 2, "smallint", If(size = 4, "int", "bigint"))),
                           If(t = &H68, "bit", If(t = &H6D, If(size = 4, "real", "float"), If(t = &H6E, "money",
                           If(t = &H6F, "datetime", "uniqueidentifier")))))
                Dim n = If(fixedSize > 0, fixedSize, B())
                If n = 0 Then Return DBNull.Value
                Dim start = Pos
                Pos += n
                Select Case t
                    Case &H26
                        Return If(n = 1, CObj(Data(start)), If(n = 2, CObj(BitConverter.ToInt16(Data, start)),
                               If(n = 4, CObj(BitConverter.ToInt32(Data, start)), CObj(BitConverter.ToInt64(Data, start)))))
                    Case &H68 : Return Data(start) <> 0
                    Case &H6D : Return If(n = 4, CObj(BitConverter.ToSingle(Data, start)), CObj(BitConverter.ToDouble(Data, start)))
                    Case &H6E
                        Dim m = If(n = 4, CLng(BitConverter.ToInt32(Data, start)),
                                   (CLng(BitConverter.ToInt32(Data, start)) << 32) Or BitConverter.ToUInt32(Data, start + 4))
                        Return CDec(m) / 10000D
                    Case &H6F
                        If n = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(Data, start)).AddMinutes(BitConverter.ToUInt16(Data, start + 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(Data, start)).AddMilliseconds(Math.Round(BitConverter.ToInt32(Data, start + 4) * 10 / 3.0))
                    Case Else
                        Dim g(15) As Byte
                        Array.Copy(Data, start, g, 0, 16)
                        Return New Guid(g)
                End Select
            Case &H6A, &H6C
                B()
                Dim prec = B(), scale = B()
                typeName = If(t = &H6A, "decimal", "numeric")
                Dim n = B()
                If n = 0 Then Return DBNull.Value
                Dim positive = B() = 1
                Dim m(15) As Byte
                Array.Copy(Data, Pos, m, 0, n - 1)
                Pos += n - 1
                Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), Not positive, CByte(scale))
            Case &H28
                typeName = "date"
                If B() = 0 Then Return DBNull.Value
                Return New DateTime(UInt(3) * TimeSpan.TicksPerDay)
            Case &H2A
                typeName = "datetime2"
                Dim scale = B(), n = B()
                If n = 0 Then Return DBNull.Value
                Dim time = UInt(n - 3)
                Return New DateTime(UInt(3) * TimeSpan.TicksPerDay + time * CLng(10 ^ (7 - scale)))
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD, &H63, &H23, &H22, &HF1
                typeName = Names(t)
                Dim bytes As Byte()
                If t = &HF1 Then
                    If B() = 1 Then BVarChar() : BVarChar() : UsVarChar()
                    bytes = Plp()
                ElseIf t = &H63 OrElse t = &H23 OrElse t = &H22 Then
                    I32()
                    If t <> &H22 Then Pos += 5
                    Dim n = I32()
                    bytes = If(n = -1, Nothing, Take(n))
                Else
                    Dim max = U16()
                    If t <> &HA5 AndAlso t <> &HAD Then Pos += 5
                    If max = &HFFFF Then
                        bytes = Plp()
                    Else
                        Dim n = U16()
                        bytes = If(n = &HFFFF, Nothing, Take(n))
                    End If
                End If
                If bytes Is Nothing Then Return DBNull.Value
                Select Case t
                    Case &HA5, &HAD, &H22 : Return bytes
                    Case &HA7, &HAF, &H23 : Return Ansi.GetString(bytes)
                    Case Else : Return Encoding.Unicode.GetString(bytes).TrimStart(ChrW(&HFEFF))
                End Select
            Case Else
                ' Types such as time, datetimeoffset, sql_variant and table-valued parameters end
                ' here with an error, whereas SQL Server accepts them as RPC parameters.
                Throw New SqlServerError(8009, "Unsupported parameter type 0x" & t.ToString("X2") & ".")
        End Select
    End Function

    Private Shared ReadOnly Names As New Dictionary(Of Integer, String) From {
        {&HE7, "nvarchar"}, {&HA7, "varchar"}, {&HEF, "nchar"}, {&HAF, "char"}, {&HA5, "varbinary"}, {&HAD, "binary"},
        {&H63, "ntext"}, {&H23, "text"}, {&H22, "image"}, {&HF1, "xml"}}
End Class
