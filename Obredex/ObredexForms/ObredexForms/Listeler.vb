Imports ObredexCommon.Obredex.Enums

Namespace ObredexForms
    ' The pickers of ObredexForms (see FrmListe): each lists its table and returns the chosen row in Result(0).

    Public Class OzKodSatir
        ''' <summary>
        ''' The row carries only the code; the description column is listed on screen but is not
        ''' returned.
        ''' </summary>
        Public Property OzKod As String
    End Class

    ''' <summary>Special codes (OZELKOD) of one subject (konu) of a module.</summary>
    Public Class FrmListOzkod
        Inherits FrmListe(Of OzKodSatir)
        ''' <summary>
        ''' The arguments after the column spec are name, value pairs. modul goes in as its integer
        ''' value through CInt so it can be compared with OZKODMODUL, and konu goes in as it is.
        ''' </summary>
        Public Sub New(konu As Integer, modul As Moduller)
            ' S prefixes the company database name, so S("OZELKOD") becomes SirketName &
            ' "..OZELKOD". RTRIM strips trailing spaces from the code before it is shown and
            ' returned. In the column spec, each "field:caption" pair is separated by "|".
            MyBase.New("Özel Kod Listesi", "SELECT RTRIM(OZKODKODU) AS OZKODKODU, OZKODACIKLAMA FROM " & S("OZELKOD") & " WITH(NOLOCK) WHERE OZKODMODUL=@MODUL AND OZKODKONU=@KONU ORDER BY OZKODKODU",
                       "OZKODKODU:Kod|OZKODACIKLAMA:Açıklama", "@MODUL", CInt(modul), "@KONU", konu)
        End Sub
        ''' <summary>
        ''' Turns the chosen DataRow into the row type. The rows of this picker all come from the
        ''' query above, so OZKODKODU is always present.
        ''' </summary>
        Protected Overrides Function Satir(r As DataRow) As OzKodSatir
            Return New OzKodSatir With {.OzKod = Yazi(r, "OZKODKODU")}
        End Function
    End Class

    Public Class DepoSatir
        Public Property DepKod As String
    End Class

    ''' <summary>Warehouses (DEPO). The flag the line pickers pass changes nothing.</summary>
    Public Class FrmListDepo
        Inherits FrmListe(Of DepoSatir)
        Public Sub New(Optional satir As Boolean = False)
            MyBase.New("Depo Listesi", "SELECT DEPKOD, DEPADI FROM " & S("DEPO") & " WITH(NOLOCK) ORDER BY DEPKOD", "DEPKOD:Depo Kodu|DEPADI:Depo Adı")
        End Sub
        Protected Overrides Function Satir(r As DataRow) As DepoSatir
            Return New DepoSatir With {.DepKod = Yazi(r, "DEPKOD")}
        End Function
    End Class

    Public Class BirimSatir
        Public Property BrmKod As String
    End Class

    ''' <summary>Stock units (STKBIRIM).</summary>
    Public Class FrmListStkBirim
        Inherits FrmListe(Of BirimSatir)
        Public Sub New()
            MyBase.New("Birim Listesi", "SELECT STKBIRIMKOD, STKBIRIMAD FROM " & S("STKBIRIM") & " WITH(NOLOCK) ORDER BY STKBIRIMKOD", "STKBIRIMKOD:Birim Kodu|STKBIRIMAD:Birim Adı")
        End Sub
        Protected Overrides Function Satir(r As DataRow) As BirimSatir
            Return New BirimSatir With {.BrmKod = Yazi(r, "STKBIRIMKOD")}
        End Function
    End Class

    Public Class DovizSatir
        Public Property DovKod As String
    End Class

    ''' <summary>Currency codes (DOVIZKOD).</summary>
    Public Class FrmListDovizKod
        Inherits FrmListe(Of DovizSatir)
        Public Sub New()
            MyBase.New("Döviz Listesi", "SELECT DOVKOD, DOVADI FROM " & S("DOVIZKOD") & " WITH(NOLOCK) ORDER BY DOVKOD", "DOVKOD:Döviz Kodu|DOVADI:Döviz Adı")
        End Sub
        Protected Overrides Function Satir(r As DataRow) As DovizSatir
            Return New DovizSatir With {.DovKod = Yazi(r, "DOVKOD")}
        End Function
    End Class

    Public Class DovizTurSatir
        Public Property DovTurKod As String
    End Class

    ''' <summary>Currency rate types (DOVIZTUR).</summary>
    Public Class FrmListDovizTur
        Inherits FrmListe(Of DovizTurSatir)
        Public Sub New()
            MyBase.New("Döviz Türü Listesi", "SELECT DOVTURKOD, DOVTURADI FROM " & S("DOVIZTUR") & " WITH(NOLOCK) ORDER BY DOVTURKOD", "DOVTURKOD:Tür Kodu|DOVTURADI:Tür Adı")
        End Sub
        Protected Overrides Function Satir(r As DataRow) As DovizTurSatir
            Return New DovizTurSatir With {.DovTurKod = Yazi(r, "DOVTURKOD")}
        End Function
    End Class

    Public Class DovKurSatir
        Public Property DovTar As Date
        Public Property DovKod As String
        Public Property DovTur As String
        Public Property DovKur As Decimal
    End Class

    ''' <summary>Currency rates (DOVKUR) up to the given date, newest first.</summary>
    Public Class FrmListDovKurGecmis
        Inherits FrmListe(Of DovKurSatir)
        Public Sub New(tarih As Date)
            ' tarih.Date drops the time part, so @TAR is midnight of the given day. Rows are
            ' ordered by date, newest first, then by code and type within one date.
            MyBase.New("Döviz Kuru Geçmişi", "SELECT DOVTAR, DOVKOD, DOVTUR, DOVKUR FROM " & S("DOVKUR") & " WITH(NOLOCK) WHERE DOVTAR<=@TAR ORDER BY DOVTAR DESC, DOVKOD, DOVTUR",
                       "DOVTAR:Tarih|DOVKOD:Döviz Kodu|DOVTUR:Döviz Türü|DOVKUR:Kur", "@TAR", tarih.Date)
        End Sub
        Protected Overrides Function Satir(r As DataRow) As DovKurSatir
            ' CDate and CDec convert the raw column values directly. A DBNull in DOVTAR or DOVKUR
            ' makes them throw InvalidCastException instead of giving a default.
            Return New DovKurSatir With {.DovTar = CDate(r("DOVTAR")), .DovKod = Yazi(r, "DOVKOD"), .DovTur = Yazi(r, "DOVTUR"), .DovKur = CDec(r("DOVKUR"))}
        End Function
    End Class

    Public Class MasMerSatir
        Public Property MasMerKod As String
    End Class

    ''' <summary>Cost centres (MASMER).</summary>
    Public Class FrmListMasMer
        Inherits FrmListe(Of MasMerSatir)
        Public Sub New()
            MyBase.New("Masraf Merkezi Listesi", "SELECT MASMERKOD, MASMERADI FROM " & S("MASMER") & " WITH(NOLOCK) ORDER BY MASMERKOD", "MASMERKOD:Masraf Merkezi Kodu|MASMERADI:Adı")
        End Sub
        Protected Overrides Function Satir(r As DataRow) As MasMerSatir
            Return New MasMerSatir With {.MasMerKod = Yazi(r, "MASMERKOD")}
        End Function
    End Class

    Public Class IsyeriSatir
        ''' <summary>
        ''' The property keeps the upper-case column name ISYKOD, unlike the other row types.
        ''' </summary>
        Public Property ISYKOD As String
    End Class

    ''' <summary>Workplaces (ISYERI). The flag its caller passes changes nothing.</summary>
    Public Class FrmListIsyeri
        Inherits FrmListe(Of IsyeriSatir)
        Public Sub New(Optional secim As Boolean = True)
            MyBase.New("İşyeri Listesi", "SELECT ISYKOD, ISYADI FROM " & S("ISYERI") & " WITH(NOLOCK) ORDER BY ISYKOD", "ISYKOD:İşyeri Kodu|ISYADI:İşyeri Adı")
        End Sub
        Protected Overrides Function Satir(r As DataRow) As IsyeriSatir
            Return New IsyeriSatir With {.ISYKOD = Yazi(r, "ISYKOD")}
        End Function
    End Class

    Public Class StkFiyatSatir
        Public Property StkFiyNo As Integer
    End Class

    ''' <summary>The prices (STKFIYAT) of one stock item with their price type names (STKFIYTIP).</summary>
    Public Class FrmListStkFiyat
        Inherits FrmListe(Of StkFiyatSatir)
        Public Sub New(stkKod As String)
            ' The LEFT JOIN keeps prices whose number has no STKFIYTIP entry; their type name
            ' shows empty. If(stkKod, "") sends an empty string for Nothing, so the parameter is
            ' never null and only rows with an empty STKFIYSTKKOD would match.
            MyBase.New("Stok Fiyat Listesi", "SELECT F.STKFIYNO, T.STKFTFIYADI, F.STKFIYTUTAR, F.STKFIYDOVKOD FROM " & S("STKFIYAT") & " F WITH(NOLOCK) LEFT JOIN " & S("STKFIYTIP") & " T WITH(NOLOCK) ON T.STKFTFIYNO=F.STKFIYNO WHERE F.STKFIYSTKKOD=@STKKOD ORDER BY F.STKFIYNO",
                       "STKFIYNO:Fiyat No|STKFTFIYADI:Fiyat Tipi|STKFIYTUTAR:Fiyat|STKFIYDOVKOD:Döviz", "@STKKOD", If(stkKod, ""))
        End Sub
        Protected Overrides Function Satir(r As DataRow) As StkFiyatSatir
            ' Only the price number is returned, not the amount or currency. CInt throws on a
            ' DBNull STKFIYNO.
            Return New StkFiyatSatir With {.StkFiyNo = CInt(r("STKFIYNO"))}
        End Function
    End Class

    Public Class KulKartSatir
        Public Property KulKod As String
    End Class

    ''' <summary>Users (TKULDETAY in the master database).</summary>
    Public Class FrmListKulKart
        Inherits FrmListe(Of KulKartSatir)
        Public Sub New()
            ' This table is qualified with MasterName and not with S, so users are read from the
            ' master database rather than the company one. The ".." picks the default schema.
            MyBase.New("Kullanıcı Listesi", "SELECT KULKOD, KULADI FROM " & ObredexCommon.Islemler.MasterName & "..TKULDETAY WITH(NOLOCK) ORDER BY KULKOD", "KULKOD:Kullanıcı Kodu|KULADI:Kullanıcı Adı")
        End Sub
        Protected Overrides Function Satir(r As DataRow) As KulKartSatir
            Return New KulKartSatir With {.KulKod = Yazi(r, "KULKOD")}
        End Function
    End Class
End Namespace
