Namespace ObredexCommon.Obredex.Enums

    ''' <summary>Module numbers as the ETA tables store them (STKFISKAYNAK, SIRLOGMODUL, OZKODMODUL …).
    ''' Several names the screens use share one number.</summary>
    Public Enum Moduller
        Stok = 1
        Stk = 1
        StokFis = 1
        Stoklar = 1
        ETA_STOK = 1
        Stok_Kartı = 1
        ModulStokKart = 1
        frmStokKart = 1
        Urun = 1
        Cari = 2
        Cariler = 2
        MODUL_CARI = 2
        Fatura = 3
        FaturaFis = 3
        Siparis = 4
        MODUL_SIPARIS = 4
        Irsaliye = 6
        IrsaliyeFis = 6
        Uretim = 7
        MODUL_URETIM = 7
        Servis = 8
        MODUL_SERVIS = 8
        Proje = 9
        Karavan = 10
        SiparisGrup = 11
        MODUL_SIPARISGRUP = 11
        DepoTalep = 12
        DepoTalepleri = 12
        StokTalepleri = 12
        DepoTalepTakip = 13
        DepoPartiListesi = 14
        PartiKarti = 15
        PartiKart = 15
        Parti = 15
        Parti_Kartı = 15
        ModulParti = 15
    End Enum

    ''' <summary>Which query a user restriction is asked for (Kisit.Controls.ModulKontrol).</summary>
    Public Enum Sorgu
        CariKartSorgu = 1
    End Enum

    ''' <summary>Price list numbers (STKFIYNO).</summary>
    Public Enum FiyatNo
        Alis = 1
        Satis = 2
    End Enum

    Public Enum StkBarFiyTip
        Aciklama = 1
    End Enum

    ''' <summary>STKDETTIP when a code is looked up: identical (özdeş) or similar (benzer).</summary>
    Public Enum StkDetaySorguType
        Stok = 1
        Benzer = 2
    End Enum

End Namespace

Namespace ObredexCommon.Obredex.Enums.Design
    ''' <summary>Print design groups (FrmListDizaynTip).</summary>
    Public Enum Moduller
        Stoklar = 1
        StokFis = 2
        stk_list_fis_kalem = 3
        Fatura = 4
        Irsaliye = 5
        DepoTalep = 6
        Rapor_Stok_Fiyat = 7
        Rapor_Stok_Ekstre = 8
    End Enum
End Namespace

Namespace ObredexCommon.Obredex.Enums.Eta

    ''' <summary>Direction of a movement (…GCFLAG).</summary>
    Public Enum Gcflag
        Giris = 1
        Cikis = 2
    End Enum

    ''' <summary>Warehouse request lines: still open, or fulfilled.</summary>
    Public Enum AkFlag
        AcikFormlar = 1
        KapaliFormlar = 2
    End Enum

    ''' <summary>What a lot does when its balance would go below zero (PARTICALFLAG).</summary>
    Public Enum IzinVerKullaniciSor
        IzinVer = 0
        KullaniciyaSor = 1
        IzinVerme = 2
    End Enum

    ''' <summary>Source of a stock movement (STKHARKAYNAK / STKFISKAYNAK).</summary>
    Public Enum Kaynak
        Elle = 1
        Fatura = 3
        Irsaliye = 6
        Uretim = 7
        Satis = 8
    End Enum

    ''' <summary>Who entered a lot (PARTIKAYPROG).</summary>
    Public Enum PartiKayTipProg
        PlasiyerHareket = 1
    End Enum

    ''' <summary>SIRKETLOG.SIRLOGKONU</summary>
    Public Enum SirlogKonu
        Kartlar = 1
        Kaydet = 1
        KartBilgileri = 1
        Fisler = 2
        Parti = 2
    End Enum

    ''' <summary>SIRKETLOG.SIRLOGKYTTIPI</summary>
    Public Enum SirlogKytTipi
        Kart = 1
        StokKartı = 1
        Add = 1
        PartiKayit = 1
        StokFisi = 3    ' the slip list and the statement read SIRLOGKYTTIPI 3
    End Enum

    ''' <summary>STKDETAY.STKDETTIP: identical, similar or alternative codes of a stock.</summary>
    Public Enum StokDetayTip
        Oz = 1
        Ozdes = 1
        Ozdeskod = 1
        Benzer = 2
        Benzerkod = 2
        Alterantif = 3
    End Enum

End Namespace

Namespace ObredexCommon.Obredex.Enums.Eta.OzKodKonu
    ''' <summary>OZELKOD.OZKODKONU of the five stock-card special codes.</summary>
    Public Enum Stok
        Ozellik1 = 1
        Ozellik2 = 2
        Ozellik3 = 3
        Ozellik4 = 4
        Ozellik5 = 5
    End Enum
End Namespace
