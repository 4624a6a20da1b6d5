' Turns ListeFiltreDurumu criteria into SQL predicate text and adds the matching parameters to the
' given command. Value lists travel as one XML parameter that the predicate shreds with nodes().
' Only alan and the parameter name are joined into the text. Each function returns an empty string
' and adds no parameter when its list is empty, so the caller must skip empty results. KodKosulu
' uses fixed parameter names, so it can be applied only once per command.
Imports System.Data.SqlClient

Namespace Filtreler
''' <summary>Filtre ölçütlerini SQL koşullarına çevirir.</summary>
Public NotInheritable Class ListeFiltreSql
    ''' <summary>
    ''' The class has only shared members and cannot be instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>Stok kodu listeleme koşuluna XML parametresi ekler.</summary>
    Public Shared Function KodKosulu(komut As SqlCommand, durum As ListeFiltreDurumu, alan As String) As String
        If durum.Kodlar.Count = 0 Then Return ""
        XmlParametresi(komut, "@DF_KODLAR", durum.Kodlar)
        komut.Parameters.Add("@DF_ESLESME", SqlDbType.Int).Value = durum.Eslesme
        Const deger As String = "K.N.value('(text())[1]','nvarchar(80)')"
        ' Escapes ~, %, _ and [ with ~, which the LIKE clauses declare as ESCAPE, so pasted codes
        ' match literally. ~ is doubled first so the escapes added later are not doubled again:
        ' "A_1%" becomes "A~_1~%".
        Const kacisli As String =
            "REPLACE(REPLACE(REPLACE(REPLACE(" & deger & ",N'~',N'~~'),N'%',N'~%'),N'_',N'~_'),N'[',N'~[')"
        ' HaricTut adds NOT, which keeps only the rows that match none of the codes.
        Return (If(durum.HaricTut, "NOT ", "")) &
            "EXISTS(SELECT 1 FROM @DF_KODLAR.nodes('/Liste/Kod') K(N) " &
            "WHERE (@DF_ESLESME=0 AND " & alan & "=" & deger & ") " &
            "OR (@DF_ESLESME=1 AND " & alan & " LIKE " & kacisli & "+N'%' ESCAPE N'~') " &
            "OR (@DF_ESLESME=2 AND " & alan & " LIKE N'%'+" & kacisli & "+N'%' ESCAPE N'~'))"
    End Function

    ''' <summary>Tür/kategori/birim seçim koşuluna XML parametresi ekler.</summary>
    Public Shared Function SecimKosulu(komut As SqlCommand, degerler As List(Of String),
                                       alan As String, parametre As String) As String
        If degerler.Count = 0 Then Return ""
        XmlParametresi(komut, parametre, degerler)
        Return "EXISTS(SELECT 1 FROM " & parametre & ".nodes('/Liste/Kod') V(N) " &
               "WHERE " & alan & "=V.N.value('(text())[1]','nvarchar(80)'))"
    End Function

    Private Shared Sub XmlParametresi(komut As SqlCommand, ad As String, degerler As List(Of String))
        ' DisableFormatting keeps indentation whitespace out of the output. XElement escapes
        ' characters such as & and < in the values.
        komut.Parameters.Add(ad, SqlDbType.Xml).Value =
            New XElement("Liste", degerler.Select(Function(v) New XElement("Kod", v))).ToString(
                SaveOptions.DisableFormatting)
    End Sub
End Class
End Namespace
