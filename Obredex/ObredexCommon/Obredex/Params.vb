Imports ObredexCommon.Obredex.Data

Namespace ObredexCommon.Obredex.Params

    ''' <summary>The company's parameters: rows of SirketName..TPARAMETRE (PARGRUP, PARADI, PARDEGER),
    ''' read when asked; a parameter without a row has its default.</summary>
    Public Class ParamList

        Private Shared Function Deger(Grup As String, Ad As String, Varsayilan As String) As String
            Dim dt = Tablo("SELECT PARDEGER FROM " & S("TPARAMETRE") & " WITH(NOLOCK) WHERE PARGRUP=@Grup AND PARADI=@Ad", "@Grup", Grup, "@Ad", Ad)
            Return If(dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)), Varsayilan, dt.Rows(0)(0).ToString.Trim)
        End Function

        Private Shared Function Sayi(Grup As String, Ad As String, Varsayilan As Integer) As Integer
            Dim n As Integer
            Return If(Integer.TryParse(Deger(Grup, Ad, ""), n), n, Varsayilan)
        End Function

        ''' <summary>Stock slip parameters: K… are default texts for new slips, G… are switches (1 on).</summary>
        Public Class Stok
            Public Shared Function KFisAciklamaOnDegerAciklama1() As String
                Return Deger("Stok", "KFisAciklamaOnDegerAciklama1", "")
            End Function
            Public Shared Function KFisAciklamaOnDegerAciklama2() As String
                Return Deger("Stok", "KFisAciklamaOnDegerAciklama2", "")
            End Function
            Public Shared Function KFisAciklamaOnDegerAciklama3() As String
                Return Deger("Stok", "KFisAciklamaOnDegerAciklama3", "")
            End Function
            Public Shared Function KFisOzelOnDegerOzelKod1() As String
                Return Deger("Stok", "KFisOzelOnDegerOzelKod1", "")
            End Function
            Public Shared Function KFisOzelOnDegerOzelKod2() As String
                Return Deger("Stok", "KFisOzelOnDegerOzelKod2", "")
            End Function
            Public Shared Function KFisOzelOnDegerOzelKod3() As String
                Return Deger("Stok", "KFisOzelOnDegerOzelKod3", "")
            End Function
            ''' <summary>1: special code 1 must be filled on a slip.</summary>
            Public Shared Function GFisOzelKodZorunlu1() As Integer
                Return Sayi("Stok", "GFisOzelKodZorunlu1", 0)
            End Function
            Public Shared Function GFisOzelKodZorunlu2() As Integer
                Return Sayi("Stok", "GFisOzelKodZorunlu2", 0)
            End Function
            Public Shared Function GFisOzelKodZorunlu3() As Integer
                Return Sayi("Stok", "GFisOzelKodZorunlu3", 0)
            End Function
            ''' <summary>1: purchase slips may have lines without quantity.</summary>
            Public Shared Function GAlisStokFisiMiktarsizGiriseIzinVer() As Integer
                Return Sayi("Stok", "GAlisStokFisiMiktarsizGiriseIzinVer", 0)
            End Function
            Public Shared Function GSatisStokFisiMiktarsizGiriseIzinVer() As Integer
                Return Sayi("Stok", "GSatisStokFisiMiktarsizGiriseIzinVer", 0)
            End Function
            ''' <summary>1: purchase slips may have lines without price.</summary>
            Public Shared Function GAlisStokFisiBedelsizGiriseIzinVer() As Integer
                Return Sayi("Stok", "GAlisStokFisiBedelsizGiriseIzinVer", 1)
            End Function
            Public Shared Function GSatisStokFisiBedelsizGiriseIzinVer() As Integer
                Return Sayi("Stok", "GSatisStokFisiBedelsizGiriseIzinVer", 1)
            End Function
            ''' <summary>When an exit takes a warehouse balance below zero: 0 refuse, 1 allow, 2 ask.</summary>
            Public Shared Function GDepoKartBakiyeKontroluOnayFlagi() As Integer
                Return Sayi("Stok", "GDepoKartBakiyeKontroluOnayFlagi", 1)
            End Function
        End Class

        ''' <summary>Warehouse parameters.</summary>
        Public Class Depo
            Public Shared Function KAnaDepoKodu() As String
                Return Deger("Depo", "KAnaDepoKodu", "")
            End Function
            Public Shared Function KKarsiDepoKodu() As String
                Return Deger("Depo", "KKarsiDepoKodu", "")
            End Function
            ''' <summary>1: a slip may be saved without a main warehouse.</summary>
            Public Shared Function KAnaDepoKoduBosOlabilir() As Integer
                Return Sayi("Depo", "KAnaDepoKoduBosOlabilir", 0)
            End Function
            Public Shared Function KKarsiDepoKoduBosOlabilir() As Integer
                Return Sayi("Depo", "KKarsiDepoKoduBosOlabilir", 0)
            End Function
            ''' <summary>Numbering (TEVRAKNO.EVRNO) of warehouse request tracking numbers; 0: not set up.</summary>
            Public Shared Function GDepoTalepTakipNo() As Integer
                Return Sayi("Depo", "GDepoTalepTakipNo", 0)
            End Function
        End Class
    End Class

    Public Class Controls
        ''' <summary>Whether the date lies in the company's open period (parameters Genel.DonemBaslangic /
        ''' DonemBitis, yyyy-MM-dd; none set: always). Tells the user when it does not.</summary>
        Shared Function DonemKontrol(Tarih As Object, Modul As Enums.Moduller) As Boolean
            Dim t As Date
            If Tarih Is Nothing OrElse Not Date.TryParse(Tarih.ToString, t) Then
                Call New Editors.Messages().Mesaj("Lütfen Geçerli Bir Tarih Giriniz ...", True)
                Return False
            End If
            Dim dt = Tablo("SELECT PARADI, PARDEGER FROM " & S("TPARAMETRE") & " WITH(NOLOCK) WHERE PARGRUP='Genel' AND PARADI IN ('DonemBaslangic','DonemBitis')")
            For Each r As DataRow In dt.Rows
                Dim Sinir As Date
                If Not Date.TryParseExact(r("PARDEGER").ToString.Trim, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Sinir) Then Continue For
                If (r("PARADI").ToString = "DonemBaslangic" AndAlso t.Date < Sinir) OrElse (r("PARADI").ToString = "DonemBitis" AndAlso t.Date > Sinir) Then
                    Call New Editors.Messages().Mesaj("Tarih Çalışma Dönemi Dışında (" & Modul.ToString & ") ...", True)
                    Return False
                End If
            Next
            Return True
        End Function
    End Class

End Namespace
