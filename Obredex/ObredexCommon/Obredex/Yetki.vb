Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Yetki

    ''' <summary>Permissions of the stock module (TYETKIDETAY.YETKINO with YETKIGRUP 'Stok').</summary>
    Public Enum Stok
        ''' <summary>
        ''' These numbers are the YETKINO values stored in TYETKIDETAY. Renumbering a member would
        ''' change which stored grant it checks.
        ''' </summary>
        Goruntuleme = 1
        Ekleme_Degistirme = 2
        Log = 3
        StokDetay = 4
        StokFiyat = 5
        AlisRaporu = 6
        Kategori_Tanimlar = 7
        StokFisListesi = 8
        FisEkle = 9
        FisDegistir = 10
        FisKaydet = 11
        FisGuncelle = 12
        FisSil = 13
        Yazdir = 14
        FisYazdirma = 15
        IlgiliStokFisİlkOlustuguGibi = 16
        YongelerListelesnleSayfasi = 17
        YongelerListelesnleSayfasifiyat = 18
    End Enum

    ''' <summary>Permissions on lots (YETKIGRUP 'Parti').</summary>
    Public Enum Parti
        ''' <summary>
        ''' Each member has its own number, so each needs its own TYETKIDETAY row to be granted.
        ''' </summary>
        Listeleme = 1
        Gorebilir = 2
        GoruntulemeYetkisi = 3
        DetayGor = 4
        Ekleme = 5
        Yeni_Kayit = 6
        KayitGirebilir = 7
        Kayit = 8
        Degistirme = 9
        Silme = 10
    End Enum

    ''' <summary>Permissions on customers (YETKIGRUP 'Cari').</summary>
    Public Enum Cari
        Musteri_Ekstreleri_Gorebilir = 1
    End Enum

    ''' <summary>Checks the permissions of a permission group (the user's KULYETKIKOD) in the master
    ''' database: a group with YETKITAM=1 may do everything, otherwise each granted permission is a
    ''' TYETKIDETAY row. A refused check tells the user when UyariMesaji is set and returns False.</summary>
    Public Class Controls
        Private ReadOnly YetkiKod As String
        Private ReadOnly Baglanti As String
        ''' <summary>
        ''' Caches both granted and refused answers under "group.number" for this instance's
        ''' lifetime. Grants changed in the database later are not seen by this instance.
        ''' </summary>
        Private ReadOnly Sonuclar As New Dictionary(Of String, Boolean)

        Sub New(_YetkiKod As String, _Command As SqlCommand)
            ' A Nothing code is stored as an empty string, so the query never gets a null
            ' parameter.
            YetkiKod = If(_YetkiKod, "")
            ' Only the connection string is kept, and every uncached check opens its own
            ' connection.
            Baglanti = _Command.Connection.ConnectionString
        End Sub

        Function Stok(Islem As Yetki.Stok, Optional UyariMesaji As Boolean = True) As Boolean
            ' The enum's value is the YETKINO to look up. Its name is used only in the refusal
            ' message.
            Return Kontrol("Stok", Islem, Islem.ToString, UyariMesaji)
        End Function

        Function Parti(Islem As Yetki.Parti, Optional UyariMesaji As Boolean = True) As Boolean
            Return Kontrol("Parti", Islem, Islem.ToString, UyariMesaji)
        End Function

        Function Cari(Islem As Yetki.Cari, Optional UyariMesaji As Boolean = True) As Boolean
            Return Kontrol("Cari", Islem, Islem.ToString, UyariMesaji)
        End Function

        Private Function Kontrol(Grup As String, No As Integer, Ad As String, Uyari As Boolean) As Boolean
            ' For example, Stok.FisKaydet gives the key "Stok.11".
            Dim Anahtar = Grup & "." & No
            Dim Var As Boolean
            If Not Sonuclar.TryGetValue(Anahtar, Var) Then
                Using con As New SqlConnection(Baglanti), cmd As New SqlCommand(
                    "SELECT COUNT(*) FROM " & Islemler.MasterName & "..TYETKI Y WITH(NOLOCK) WHERE Y.YETKIKOD=@Kod AND (Y.YETKITAM=1 OR EXISTS(" &
                    "SELECT 1 FROM " & Islemler.MasterName & "..TYETKIDETAY D WITH(NOLOCK) WHERE D.YETKIKOD=Y.YETKIKOD AND D.YETKIGRUP=@Grup AND D.YETKINO=@No))", con)
                    cmd.Parameters.AddWithValue("@Kod", YetkiKod)
                    cmd.Parameters.AddWithValue("@Grup", Grup)
                    cmd.Parameters.AddWithValue("@No", No)
                    con.Open()
                    Var = CInt(cmd.ExecuteScalar()) > 0
                End Using
                ' The result is stored only after the query succeeds. An exception leaves nothing
                ' cached, so the next call queries again.
                Sonuclar(Anahtar) = Var
            End If
            ' The warning is shown on every refused call, cached or not.
            If Not Var AndAlso Uyari Then
                ' Underscores become spaces, so Ekleme_Degistirme is shown as "Ekleme Degistirme".
                Call New Editors.Messages().Mesaj("Bu işlem için yetkiniz yok (" & Grup & ": " & Ad.Replace("_", " ") & ").", True)
            End If
            Return Var
        End Function
    End Class

End Namespace
