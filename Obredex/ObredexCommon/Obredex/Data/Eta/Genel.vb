Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Enums.Eta

Namespace ObredexCommon.Obredex.Data.Eta

    ''' <summary>Company-wide bookkeeping on the given command's connection and transaction: table locks,
    ''' reference and document numbers, the record log (SIRKETLOG) and VAT rates.</summary>
    Public Class Genel
        Private ReadOnly Cmd As SqlCommand

        Sub New(_Command As SqlCommand)
            Cmd = _Command
        End Sub

        ''' <summary>Takes the module's lock (TKILIT) for this user; another user's lock refuses.
        ''' Inside a transaction the row stays locked for others until commit.</summary>
        Sub GetLockTable(Modul As Moduller)
            Dim n = Komut(Cmd, "UPDATE " & S("TKILIT") & " SET KILITDURUM=1, KILITKULKOD=@Kul, KILITTAR=@Tar WHERE KILITMODUL=@Modul AND (KILITDURUM=0 OR KILITKULKOD=@Kul)",
                          "@Kul", Islemler.KulKod, "@Tar", Now, "@Modul", CInt(Modul)).ExecuteNonQuery()
            If n > 0 Then Return
            Dim kul = Komut(Cmd, "SELECT KILITKULKOD FROM " & S("TKILIT") & " WHERE KILITMODUL=@Modul", "@Modul", CInt(Modul)).ExecuteScalar()
            If kul IsNot Nothing Then Throw New Exception("Kayıt tablosu şu an " & kul.ToString.Trim & " kullanıcısı tarafından kullanılıyor, lütfen biraz sonra tekrar deneyiniz ...")
            Komut(Cmd, "INSERT INTO " & S("TKILIT") & "(KILITMODUL,KILITDURUM,KILITKULKOD,KILITTAR) VALUES(@Modul,1,@Kul,@Tar)",
                  "@Modul", CInt(Modul), "@Kul", Islemler.KulKod, "@Tar", Now).ExecuteNonQuery()
        End Sub

        ''' <summary>Releases the module's lock.</summary>
        Sub SetLockTable(Modul As Moduller)
            Komut(Cmd, "UPDATE " & S("TKILIT") & " SET KILITDURUM=0 WHERE KILITMODUL=@Modul", "@Modul", CInt(Modul)).ExecuteNonQuery()
        End Sub

        ''' <summary>Next free reference number of the module (TREFNO; for stock never below the highest slip + 1).</summary>
        Function GetEtaRefNo(Modul As Moduller) As Integer
            Dim Sayac = Komut(Cmd, "SELECT REFNO FROM " & S("TREFNO") & " WHERE REFMODUL=@Modul", "@Modul", CInt(Modul)).ExecuteScalar()
            Dim No As Integer = If(Sayac Is Nothing OrElse IsDBNull(Sayac), 1, CInt(Sayac))
            If Modul = Moduller.Stok Then
                No = Math.Max(No, CInt(Komut(Cmd, "SELECT ISNULL(MAX(STKFISREFNO),0)+1 FROM " & S("STKFIS")).ExecuteScalar()))
            End If
            Return Math.Max(No, 1)
        End Function

        ''' <summary>Stores the module's next reference number.</summary>
        Sub SetEtaRefNo(Modul As Moduller, RefNo As Integer)
            If Komut(Cmd, "UPDATE " & S("TREFNO") & " SET REFNO=@No WHERE REFMODUL=@Modul", "@No", RefNo, "@Modul", CInt(Modul)).ExecuteNonQuery() = 0 Then
                Komut(Cmd, "INSERT INTO " & S("TREFNO") & "(REFMODUL,REFNO) VALUES(@Modul,@No)", "@Modul", CInt(Modul), "@No", RefNo).ExecuteNonQuery()
            End If
        End Sub

        ''' <summary>Hands out the next document number of a series and stores it as the series' last number
        ''' (EVRAKNO: EVRNOMODUL, EVRNOTIP = the series, EVRNO): the number after "GR000041" is "GR000042",
        ''' the first one "000001". Series 0 means none: "".</summary>
        Shared Function GetEtaEvrakNo(Modul As Moduller, ParamNo As Integer, _Command As SqlCommand) As String
            If ParamNo = 0 Then Return ""
            Dim Son = Komut(_Command, "SELECT TOP 1 EVRNO FROM " & S("EVRAKNO") & " WHERE EVRNOMODUL=@Modul AND EVRNOTIP=@Tip", "@Modul", CInt(Modul), "@Tip", ParamNo).ExecuteScalar()
            Dim Yeni = Sonraki(If(Son Is Nothing OrElse IsDBNull(Son), "", Son.ToString.Trim))
            Dim prm() As Object = {"@Modul", CInt(Modul), "@Tip", ParamNo, "@No", Yeni}
            If Komut(_Command, "UPDATE " & S("EVRAKNO") & " SET EVRNO=@No WHERE EVRNOMODUL=@Modul AND EVRNOTIP=@Tip", prm).ExecuteNonQuery() = 0 Then
                Komut(_Command, "INSERT INTO " & S("EVRAKNO") & "(EVRNOMODUL,EVRNOTIP,EVRNO) VALUES(@Modul,@Tip,@No)", prm).ExecuteNonQuery()
            End If
            Return Yeni
        End Function

        ''' <summary>Adds one to the digits at the end of a number, keeping its prefix and width.</summary>
        Private Shared Function Sonraki(Son As String) As String
            If Son = "" Then Return "000001"
            Dim i = Son.Length
            While i > 0 AndAlso Char.IsDigit(Son(i - 1)) : i -= 1 : End While
            Dim Rakam = Son.Substring(i)
            Dim Sayi As Long = If(Rakam = "", 0, Long.Parse(Rakam)) + 1
            Return Son.Substring(0, i) & Sayi.ToString.PadLeft(Rakam.Length, "0"c)
        End Function

        ''' <summary>Logs that the user created or changed a record: the first save inserts a SIRKETLOG row
        ''' (creator and date), later saves update its last-changed user and date.</summary>
        Sub SetSirketLog(Modul As Moduller, KulKod As String, RefNo As Integer, Kod As String, KytTipi As SirlogKytTipi, Konu As SirlogKonu)
            Dim Anahtar = " WHERE SIRLOGMODUL=@Modul AND SIRLOGKONU=@Konu AND SIRLOGKYTTIPI=@Tip AND SIRLOGKYTREFNO=@Ref AND SIRLOGKYTKODU=@Kod"
            Dim prm() As Object = {"@Modul", CInt(Modul), "@Konu", CInt(Konu), "@Tip", CInt(KytTipi), "@Ref", RefNo, "@Kod", If(Kod, "").Trim, "@Kul", KulKod, "@Tar", Now}
            If Komut(Cmd, "UPDATE " & S("SIRKETLOG") & " SET SIRLOGSONKULKOD=@Kul, SIRLOGSONTAR=@Tar" & Anahtar, prm).ExecuteNonQuery() = 0 Then
                Komut(Cmd, "INSERT INTO " & S("SIRKETLOG") & "(SIRLOGMODUL,SIRLOGKONU,SIRLOGKYTTIPI,SIRLOGKYTREFNO,SIRLOGKYTKODU,SIRLOGILKKULKOD,SIRLOGILKTAR,SIRLOGSONKULKOD,SIRLOGSONTAR) " &
                      "VALUES(@Modul,@Konu,@Tip,@Ref,@Kod,@Kul,@Tar,@Kul,@Tar)", prm).ExecuteNonQuery()
            End If
        End Sub

        ''' <summary>VAT rate of a KDVKISIM row (0 when there is none).</summary>
        Function GetKdvOran(KdvNo As Integer, MasterName As String) As Decimal
            Dim Oran = Komut(Cmd, "SELECT KDVKISORAN FROM " & MasterName & "..KDVKISIM WHERE KDVKISNO=@No", "@No", KdvNo).ExecuteScalar()
            Return If(Oran Is Nothing OrElse IsDBNull(Oran), 0D, CDec(Oran))
        End Function
    End Class

    ''' <summary>Keeps the stock balances that the screens read in step with the movements (STKHAR) of a stock:
    ''' STKKART.STKBAKIYE 1-3 (special slips, STKHAROZELFIS&lt;&gt;0, in STKOZELBAKIYE 1-3), one DEPSTKKART row per
    ''' warehouse, and STKMIZDEGER (STKRAKTIP 1) with the entries (BORC) and exits (ALACAK) per warehouse and month.</summary>
    Public Class Mizan
        Private ReadOnly Cmd As SqlCommand

        Sub New(_Command As SqlCommand)
            Cmd = _Command
        End Sub

        Sub Stok(StkKod As String)
            Dim Genel(2), Ozel(2) As Decimal
            Dim Depolar As New Dictionary(Of String, Decimal())
            Dim Aylar As New Dictionary(Of Tuple(Of String, Integer, Integer), Decimal())
            Using dr = Komut(Cmd, "SELECT STKHARANADEPO, STKHARTAR, STKHARGCFLAG, STKHAROZELFIS, STKHARMIKTAR, STKHARMIKTAR2, STKHARMIKTAR3 FROM " & S("STKHAR") &
                             " WHERE STKHARSTKKOD=@Kod", "@Kod", StkKod).ExecuteReader()
                While dr.Read()
                    Dim Isaret = If(Sayi(dr("STKHARGCFLAG")) = 1, 1D, -1D)
                    Dim Mik = {Sayi(dr("STKHARMIKTAR")), Sayi(dr("STKHARMIKTAR2")), Sayi(dr("STKHARMIKTAR3"))}
                    Dim Hedef = If(Sayi(dr("STKHAROZELFIS")) = 0, Genel, Ozel)
                    For i = 0 To 2 : Hedef(i) += Isaret * Mik(i) : Next
                    If Hedef Is Ozel Then Continue While
                    Dim Depo = dr("STKHARANADEPO").ToString.Trim
                    If Not Depolar.ContainsKey(Depo) Then Depolar(Depo) = New Decimal(2) {}
                    For i = 0 To 2 : Depolar(Depo)(i) += Isaret * Mik(i) : Next
                    Dim Tar = If(IsDBNull(dr("STKHARTAR")), New Date(1900, 1, 1), CDate(dr("STKHARTAR")))
                    Dim Ay = Tuple.Create(Depo, Tar.Year, Tar.Month)
                    If Not Aylar.ContainsKey(Ay) Then Aylar(Ay) = New Decimal(1) {}
                    Aylar(Ay)(If(Isaret > 0, 0, 1)) += Mik(0)
                End While
            End Using
            Komut(Cmd, "UPDATE " & S("STKKART") & " SET STKBAKIYE=@B1, STKBAKIYE2=@B2, STKBAKIYE3=@B3, STKOZELBAKIYE=@O1, STKOZELBAKIYE2=@O2, STKOZELBAKIYE3=@O3 WHERE STKKOD=@Kod",
                  "@B1", Genel(0), "@B2", Genel(1), "@B3", Genel(2), "@O1", Ozel(0), "@O2", Ozel(1), "@O3", Ozel(2), "@Kod", StkKod).ExecuteNonQuery()
            ' Warehouses that no longer have movements go back to 0.
            Using dr = Komut(Cmd, "SELECT DEPSTKDEPOKOD FROM " & S("DEPSTKKART") & " WHERE DEPSTKSTKKOD=@Kod", "@Kod", StkKod).ExecuteReader()
                While dr.Read()
                    If Not Depolar.ContainsKey(dr(0).ToString.Trim) Then Depolar(dr(0).ToString.Trim) = New Decimal(2) {}
                End While
            End Using
            For Each d In Depolar
                Dim prm() As Object = {"@Kod", StkKod, "@Depo", d.Key, "@B1", d.Value(0), "@B2", d.Value(1), "@B3", d.Value(2)}
                If Komut(Cmd, "UPDATE " & S("DEPSTKKART") & " SET DEPSTKBAKIYE=@B1, DEPSTKBAKIYE2=@B2, DEPSTKBAKIYE3=@B3 WHERE DEPSTKSTKKOD=@Kod AND DEPSTKDEPOKOD=@Depo", prm).ExecuteNonQuery() = 0 Then
                    Komut(Cmd, "INSERT INTO " & S("DEPSTKKART") & "(DEPSTKSTKKOD,DEPSTKDEPOKOD,DEPSTKBAKIYE,DEPSTKBAKIYE2,DEPSTKBAKIYE3) VALUES(@Kod,@Depo,@B1,@B2,@B3)", prm).ExecuteNonQuery()
                End If
            Next
            Komut(Cmd, "DELETE FROM " & S("STKMIZDEGER") & " WHERE STKKOD=@Kod AND STKRAKTIP=1", "@Kod", StkKod).ExecuteNonQuery()
            For Each a In Aylar
                Komut(Cmd, "INSERT INTO " & S("STKMIZDEGER") & "(STKKOD,STKDEPO,STKRAKTIP,STKYIL,STKAY,STKBORC,STKALACAK) VALUES(@Kod,@Depo,1,@Yil,@Ay,@Borc,@Alacak)",
                      "@Kod", StkKod, "@Depo", a.Key.Item1, "@Yil", a.Key.Item2, "@Ay", a.Key.Item3, "@Borc", a.Value(0), "@Alacak", a.Value(1)).ExecuteNonQuery()
            Next
        End Sub

        Private Shared Function Sayi(o As Object) As Decimal
            Return If(IsDBNull(o), 0D, System.Convert.ToDecimal(o))
        End Function
    End Class

End Namespace
