' Holds the criteria shared by the stock and warehouse list filters and checks them before
' ListeFiltreSql turns them into SQL. KodlariAyikla turns text pasted from a single Excel column
' into a list of distinct stock codes. Dogrula checks the date range and the two option numbers.
' ListeFiltreSql later reads Kodlar, Eslesme and HaricTut from this object.
Namespace Filtreler
''' <summary>Stok/depo listelerinde paylaşılan filtre ölçütlerini taşır.</summary>
Public Class ListeFiltreDurumu
    Public Property Kodlar As New List(Of String)
    Public Property Depolar As New List(Of String)
    Public Property Turler As New List(Of String)
    Public Property Kategoriler As New List(Of String)
    Public Property Birimler As New List(Of String)
    ''' <summary>
    ''' Chooses how KodKosulu matches codes: 0 is exact, 1 is starts-with and 2 is contains. Dogrula
    ''' allows only 0 to 2.
    ''' </summary>
    Public Property Eslesme As Integer
    Public Property HaricTut As Boolean
    Public Property BakiyeDurumu As Integer
    Public Property Arama As String = ""
    Public Property Baslangic As Date?
    Public Property Bitis As Date?
    Public Property GelismisKosul As String = ""

    ''' <summary>Excel'den kopyalanan tek sütunlu stok kodu metnini ayıklar.</summary>
    Public Shared Function KodlariAyikla(metin As String) As List(Of String)
        Dim kodlar As New List(Of String)
        Dim gorulen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        ' Makes CRLF, CR and LF endings split the same way. A Nothing text gives a single empty
        ' line, so the result is an empty list.
        Dim satirlar = If(metin, "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ChrW(10S))
        For Each satir In satirlar
            ' A tab means more than one column was copied, so the whole paste is rejected.
            If satir.Contains(vbTab) Then _
                Throw New ArgumentException("Excel'de yalnız stok kodu sütununu kopyalayınız.")
            Dim kod = satir.Trim().Trim(""""c)
            If kod = "" Then Continue For
            ' The header is skipped only before any code is taken, so a later "STOK KODU" line is
            ' kept as a code.
            If kodlar.Count = 0 AndAlso {"STOK KODU", "STOK KOD", "STKKOD"}.Contains(kod.ToUpperInvariant()) _
                Then Continue For
            ' The 80 limit matches the nvarchar(80) that the SQL conditions read from the XML.
            If kod.Length > 80 OrElse kod.Any(Function(karakter) Char.IsControl(karakter)) _
                Then Throw New ArgumentException(
                    "Stok kodu en fazla 80 karakter olmalıdır; kontrol karakteri içeremez.")
            ' Duplicates are found without regard to case and the first spelling wins: "ab" then
            ' "AB" gives ["ab"].
            If gorulen.Add(kod) Then kodlar.Add(kod)
        Next
        ' The limit is checked after duplicates are removed, so 12,000 lines holding 9,000
        ' distinct codes pass.
        If kodlar.Count > 10000 Then _
            Throw New ArgumentException("Bir filtreye en fazla 10.000 farklı kod yapıştırabilirsiniz.")
        Return kodlar
    End Function

    ''' <summary>Filtre ölçütlerinin geçerliliğini denetler.</summary>
    Public Sub Dogrula()
        If Baslangic.HasValue AndAlso Bitis.HasValue AndAlso Baslangic.Value.Date > Bitis.Value.Date _
            Then Throw New ArgumentException("Başlangıç tarihi bitiş tarihinden büyük olamaz.")
        ' An end date on the last representable day is rejected.
        If Bitis.HasValue AndAlso Bitis.Value.Date = Date.MaxValue.Date _
            Then Throw New ArgumentException("Bitiş tarihi desteklenen aralığın dışında.")
        If Eslesme < 0 OrElse Eslesme > 2 OrElse BakiyeDurumu < 0 OrElse BakiyeDurumu > 4 _
            Then Throw New ArgumentException("Filtre seçimi geçersiz.")
    End Sub
End Class
End Namespace
