Imports System.Globalization

Namespace ObredexCommon.Obredex

    ''' <summary>Conversions between editor texts, .NET values and SQL literal texts.</summary>
    Public Class Convert

        ''' <summary>Number as SQL text with a dot ("1234.5"); empty or non-numeric gives "0".
        ''' Texts are read with the current culture, as the editors show them.</summary>
        Function DecimalToSting(Deger As Object) As String
            Return Ondalik(Deger).ToString(CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Date as SQL text "yyyyMMdd HH:mm:ss"; empty gives 1900-01-01.</summary>
        Function DateToSting(Deger As Object) As String
            Return Tarih(Deger).ToString("yyyyMMdd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>"True"/"1" → 1, anything else → 0.</summary>
        Function BooleanToInteger(Deger As Object) As Integer
            Dim s = If(Deger, "").ToString.Trim
            Return If(s = "1" OrElse String.Equals(s, "True", StringComparison.OrdinalIgnoreCase), 1, 0)
        End Function

        Function StringToInteger(Deger As Object) As Integer
            Return CInt(Math.Round(Ondalik(Deger)))
        End Function

        Function StringToDecimal(Deger As Object) As Decimal
            Return Ondalik(Deger)
        End Function

        Function StringToDate(Deger As Object) As Date
            Return Tarih(Deger)
        End Function

        ''' <summary>The members of an enum as a table with ID (its number) and NAME, one row per number
        ''' (the first name of numbers that have several).</summary>
        Function EnumToDatatable(Tip As Type) As DataTable
            Dim dt As New DataTable
            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add("NAME", GetType(String))
            For Each ad In [Enum].GetNames(Tip)
                Dim id = CInt([Enum].Parse(Tip, ad))
                If dt.Select("ID=" & id).Length = 0 Then dt.Rows.Add(id, ad.Replace("_", " "))
            Next
            Return dt
        End Function

        Private Shared Function Ondalik(Deger As Object) As Decimal
            If Deger Is Nothing OrElse IsDBNull(Deger) Then Return 0
            If TypeOf Deger Is String Then
                Dim d As Decimal
                Return If(Decimal.TryParse(CStr(Deger).Trim, NumberStyles.Any, CultureInfo.CurrentCulture, d), d, 0D)
            End If
            Return System.Convert.ToDecimal(Deger)
        End Function

        Private Shared Function Tarih(Deger As Object) As Date
            If Deger Is Nothing OrElse IsDBNull(Deger) Then Return New Date(1900, 1, 1)
            If TypeOf Deger Is Date Then Return CDate(Deger)
            Dim t As Date
            Return If(Date.TryParse(Deger.ToString.Trim, CultureInfo.CurrentCulture, DateTimeStyles.None, t), t, New Date(1900, 1, 1))
        End Function
    End Class

End Namespace
