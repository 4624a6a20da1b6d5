' Collects the chosen parameter and value row pairs for one stock card, derives measurement,
' special-code and text targets from them, and writes the pairs to the card parameter table.
' Callers add each pair through SecimEkle, which fills En, Boy, Kalinlik, Hacim, Agirlik and the
' two dictionaries as it goes. Kaydet then inserts the stored pairs using the caller's connection
' and transaction. Shared helpers check the company database for the table and optional columns,
' validate special codes against OZELKOD and compute plate weight. Targets 1 to 5 are special
' codes and 6 to 12 are text targets.
Imports Convert = System.Convert
Imports ObredexCommon

''' <summary>
''' Seçilen stok parametre/değer satırlarını ve bunlardan çıkan ölçü, özel kod ve
''' metin hedeflerini toplayıp stok kartına aktarır.
''' </summary>
Friend Class StokParametreAktarimi
    ''' <summary>Yoğunluk değeri.</summary>
    Friend Property Yogunluk As Decimal
    ''' <summary>Ağırlık birimi kodu (varsa).</summary>
    Friend Property AgirlikBirimi As String
    ''' <summary>Adet birimi kodu (varsa).</summary>
    Friend Property AdetBirimi As String
    ''' <summary>Kart türünün varsayılan KDV numarası.</summary>
    Friend Property VarsayilanKdvNo As Integer?
    Friend Property En As Decimal?
    Friend Property Boy As Decimal?
    Friend Property Kalinlik As Decimal?
    Friend Property Hacim As Decimal?
    Friend Property Agirlik As Decimal?
    ''' <summary>
    ''' Keyed by special-code target 1 to 5. Dictionary.Add throws on a second value for the same
    ''' target, so two selections cannot feed one special code.
    ''' </summary>
    Friend ReadOnly OzKodlar As New Dictionary(Of Integer, String)()
    ''' <summary>
    ''' Keyed by text target 6 to 12, where key 6 corresponds to MetinHedefleri(0).
    ''' </summary>
    Friend ReadOnly KartMetinleri As New Dictionary(Of Integer, String)()
    ''' <summary>
    ''' Kept in the order they were added, which is the order Kaydet inserts them.
    ''' </summary>
    Private ReadOnly Secimler As New List(Of KeyValuePair(Of DataRow, DataRow))()

    ''' <summary>
    ''' Position plus 6 gives the text target number, so "Açıklama 1" is target 8.
    ''' </summary>
    Friend Shared ReadOnly MetinHedefleri As String() =
        {"Stok Cinsi 2", "Stok Cinsi 3",
         "Açıklama 1", "Açıklama 2", "Açıklama 3",
         "Açıklama 4", "Açıklama 5"}
    ''' <summary>Kart parametre tablosunun kurulu olup olmadığını kontrol eder.</summary>
    Friend Shared Function KuruluMu() As Boolean
        ' Opens its own connection from the shared command's connection string, so the check runs
        ' outside any transaction the caller holds.
        Using baglanti As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
            Using komut As New SqlClient.SqlCommand(
                "SELECT OBJECT_ID(@Tablo, 'U')", baglanti)
                komut.Parameters.Add("@Tablo", SqlDbType.NVarChar, 256).Value =
                    Islemler.SirketName + ".dbo.TSTKKARTPARAMETRE"
                baglanti.Open()
                ' OBJECT_ID gives NULL when no user table of that name exists, and ExecuteScalar
                ' returns that as DBNull.
                Return Not komut.ExecuteScalar() Is DBNull.Value
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns true only when TSTKPARAMETREDEGER has the OLCUHACIM column.
    ''' </summary>
    Friend Shared Function EkHedeflerKuruluMu() As Boolean
        Return SutunKuruluMu("TSTKPARAMETREDEGER", "OLCUHACIM")
    End Function

    Friend Shared Function KdvAyariKuruluMu() As Boolean
        Return SutunKuruluMu("TSTKTURU", "VARSAYILANKDVNO")
    End Function

    Private Shared Function SutunKuruluMu(ByVal tablo As String, ByVal sutun As String) As Boolean
        Using baglanti As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
            Using komut As New SqlClient.SqlCommand(
                "SELECT COL_LENGTH(@Tablo, @Sutun)", baglanti)
                komut.Parameters.Add("@Tablo", SqlDbType.NVarChar, 256).Value =
                    Islemler.SirketName + ".dbo." + tablo
                komut.Parameters.Add("@Sutun", SqlDbType.NVarChar, 128).Value = sutun
                baglanti.Open()
                ' COL_LENGTH gives NULL when either the table or the column is missing.
                Return Not komut.ExecuteScalar() Is DBNull.Value
            End Using
        End Using
    End Function

    Friend Shared Function OzelKodHedefi(ByVal hedef As Integer) As Boolean
        Return hedef >= 1 AndAlso hedef <= 5
    End Function

    Friend Sub SecimEkle(ByVal parametre As DataRow, ByVal deger As DataRow)
        Secimler.Add(New KeyValuePair(Of DataRow, DataRow)(parametre, deger))
        ' Kalinlik, Hacim and Agirlik are simply overwritten by a later selection. En and Boy go
        ' through TekOlcu, which rejects a second value.
        Select Case CType(parametre("OLCUHEDEF"), StokOlcuHedefi)
            Case StokOlcuHedefi.Kalinlik
                ' Field(Of Decimal?) returns Nothing for a DBNull cell, so a null value here
                ' resets Kalinlik to Nothing.
                Kalinlik = deger.Field(Of Decimal?)("OLCUKALINLIK")
            Case StokOlcuHedefi.EnBoy
                En = TekOlcu(En, deger.Field(Of Decimal?)("OLCUEN"), "En")
                Boy = TekOlcu(Boy, deger.Field(Of Decimal?)("OLCUBOY"), "Boy")
            Case StokOlcuHedefi.En
                En = TekOlcu(En, deger.Field(Of Decimal?)("OLCUEN"), "En")
            Case StokOlcuHedefi.Boy
                Boy = TekOlcu(Boy, deger.Field(Of Decimal?)("OLCUBOY"), "Boy")
            Case StokOlcuHedefi.Hacim
                Hacim = deger.Field(Of Decimal?)("OLCUHACIM")
            Case StokOlcuHedefi.Agirlik
                Agirlik = deger.Field(Of Decimal?)("OLCUAGIRLIK")
        End Select
        ' Targets 0 or above 12 add nothing to either dictionary.
        Dim kod As Integer = CInt(parametre("OZKODHEDEF"))
        Dim ozel As String = Convert.ToString(deger("ETAOZKOD")).Trim()
        ' A special-code target with a blank code is skipped entirely, while text targets below
        ' store the description even when it is blank.
        If OzelKodHedefi(kod) AndAlso ozel <> "" Then
            OzKodlar.Add(kod, ozel)
        ElseIf kod >= 6 AndAlso kod < 6 + MetinHedefleri.Length Then
            KartMetinleri.Add(kod, Convert.ToString(deger("ACIKLAMA")).Trim())
        End If
    End Sub

    ''' <summary>
    ''' With En already 1000, a second En of 1250 throws, but a second En of Nothing keeps 1000.
    ''' </summary>
    Private Shared Function TekOlcu(ByVal mevcut As Decimal?, ByVal yeni As Decimal?,
                                    ByVal alan As String) As Decimal?
        If mevcut.HasValue AndAlso yeni.HasValue Then
            Throw New InvalidOperationException(alan + " alanına birden fazla parametre ölçü gönderiyor.")
        End If
        Return If(mevcut.HasValue, mevcut, yeni)
    End Function

    Friend Shared Function OzKodKonusu(ByVal hedef As Integer) As Integer
        Dim konular As Obredex.Enums.Eta.OzKodKonu.Stok() = {
            Obredex.Enums.Eta.OzKodKonu.Stok.Ozellik1,
            Obredex.Enums.Eta.OzKodKonu.Stok.Ozellik2,
            Obredex.Enums.Eta.OzKodKonu.Stok.Ozellik3,
            Obredex.Enums.Eta.OzKodKonu.Stok.Ozellik4,
            Obredex.Enums.Eta.OzKodKonu.Stok.Ozellik5
        }
        ' Target 1 maps to Ozellik1. Values outside 1 to 5 throw IndexOutOfRangeException, so
        ' callers should test with OzelKodHedefi first.
        Return CInt(konular(hedef - 1))
    End Function

    Friend Shared Function OzKodGecerliMi(ByVal baglanti As SqlClient.SqlConnection,
                                          ByVal islem As SqlClient.SqlTransaction,
                                          ByVal hedef As Integer, ByVal kod As String) As Boolean
        ' Runs inside the caller's transaction with the module fixed at 1. ExecuteScalar returns
        ' Nothing when no row matches.
        Using komut As New SqlClient.SqlCommand(
            "SELECT TOP (1) 1 FROM " + Islemler.SirketName + "..OZELKOD " &
            "WHERE OZKODMODUL=@Modul AND OZKODKONU=@Konu AND OZKODKODU=@Kod",
            baglanti, islem)
            komut.Parameters.Add("@Modul", SqlDbType.Int).Value = 1
            komut.Parameters.Add("@Konu", SqlDbType.Int).Value = OzKodKonusu(hedef)
            komut.Parameters.Add("@Kod", SqlDbType.VarChar, 40).Value = kod
            Return Not komut.ExecuteScalar() Is Nothing
        End Using
    End Function

    Friend Sub Kaydet(ByVal baglanti As SqlClient.SqlConnection,
                      ByVal islem As SqlClient.SqlTransaction, ByVal stokKodu As String)
        ' One command is reused, with its parameters created once and only their values reset for
        ' each selection.
        Using komut As New SqlClient.SqlCommand(
            "INSERT INTO " + Islemler.SirketName +
            "..TSTKKARTPARAMETRE(STKKOD,PARAMETREID,DEGERID,PARAMETREAD,DEGERKOD,DEGERACIKLAMA)" & vbLf &
            "VALUES(@Stok,@Parametre,@Deger,@Ad,@Kod,@Aciklama)", baglanti, islem)
            komut.Parameters.Add("@Stok", SqlDbType.VarChar, 40).Value = stokKodu
            komut.Parameters.Add("@Parametre", SqlDbType.Int)
            komut.Parameters.Add("@Deger", SqlDbType.Int)
            komut.Parameters.Add("@Ad", SqlDbType.NVarChar, 100)
            komut.Parameters.Add("@Kod", SqlDbType.NVarChar, 100)
            komut.Parameters.Add("@Aciklama", SqlDbType.NVarChar, 150)
            ' Nothing is inserted when no selections were added.
            For Each secim In Secimler
                komut.Parameters("@Parametre").Value = secim.Key("ID")
                komut.Parameters("@Deger").Value = secim.Value("ID")
                komut.Parameters("@Ad").Value = secim.Key("AD")
                komut.Parameters("@Kod").Value = secim.Value("KOD")
                komut.Parameters("@Aciklama").Value = secim.Value("ACIKLAMA")
                komut.ExecuteNonQuery()
            Next
        End Using
    End Sub

    Friend Shared Function PlakaAgirligi(ByVal en As Decimal, ByVal boy As Decimal,
                                         ByVal kalinlik As Decimal, ByVal yogunluk As Decimal) As Decimal
        ' For example, 1000 × 2000 × 2 × 7.85 / 1,000,000 gives 31.4, which is then rounded to six
        ' decimals with midpoints away from zero.
        Return Decimal.Round(en * boy * kalinlik * yogunluk / 1000000D, 6, MidpointRounding.AwayFromZero)
    End Function
End Class
