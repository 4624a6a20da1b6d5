' A quick-definition dialog that either inserts a new stock type or adds a new value under an
' existing stock parameter, depending on whether a parameter row is passed in. The constructor
' picks which measurement, special-code and prefix editors apply, hides unused layout rows by
' zeroing their heights, and then fits the window to the remaining rows. Every edit refreshes a
' preview of the text that would be saved. Saving validates the input, then runs one INSERT ...
' OUTPUT inside a serializable transaction whose HAVING clause inserts nothing for duplicates, and
' exposes the new ID through YeniID.
Imports System.ComponentModel
Imports Convert = System.Convert
Imports System.Globalization
Imports System.Linq.Enumerable
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports ObredexCommon.Islemler.Sorgular
Imports ObredexCommon.Obredex.Enums.Eta
Imports ObredexForms
Friend NotInheritable Class FrmStkHizliTanim
    ' STOK PARAMETRESİ verilirse "stok türüne yeni değer" modu; verilmezse
    ' "yeni stok türü" modu açılır.
    Private ReadOnly Parametre As DataRow
    ''' <summary>
    ''' Besides its existing meaning, this decides whether DegerKomutunuHazirla adds the
    ''' width/length/thickness/special-code columns and parameters.
    ''' </summary>
    Private ReadOnly AktarimKurulu As Boolean      ' OLCUEN/BOY/KALINLIK/ETAOZKOD sütunları mevcut mu
    ''' <summary>
    ''' Decides whether DegerKomutunuHazirla adds the volume and weight columns and parameters.
    ''' </summary>
    Private ReadOnly EkHedeflerKurulu As Boolean   ' OLCUHACIM/OLCUAGIRLIK sütunları mevcut mu
    ''' <summary>
    ''' Designer row heights captured once so hidden rows (height 0) can be restored. While it is
    ''' still Nothing, the event handlers return early, because designer-raised events can fire
    ''' before the constructor finishes.
    ''' </summary>
    Private ReadOnly AlanSatirYukseklikleri As Single()
    ''' <summary>
    ''' Each editor field below is Nothing when that input does not apply in the current mode. A
    ''' non-Nothing value means the input is in use, and later code relies on this.
    ''' </summary>
    Private ReadOnly Onek As TextEdit
    Private ReadOnly En As TextEdit
    Private ReadOnly Boy As TextEdit
    Private ReadOnly Kalinlik As TextEdit
    Private ReadOnly Hacim As TextEdit
    Private ReadOnly Agirlik As TextEdit
    Private ReadOnly OzelDeger As CheckEdit
    Private ReadOnly OzKod As ButtonEdit
    ''' <summary>
    ''' Set only after the transaction commits, so it stays 0 when the dialog is cancelled or saving
    ''' fails.
    ''' </summary>
    Private KaydedilenID As Integer
    ''' <summary>Formu kapatırken oluşturulan veya güncellenen kaydın kimliği.</summary>
    Friend ReadOnly Property YeniID As Integer
        Get
            Return KaydedilenID
        End Get
    End Property
    Public Sub New()
        InitializeComponent()
    End Sub
    Friend Sub New(parametre As DataRow, aktarimKurulu As Boolean, ekHedeflerKurulu As Boolean)
        Me.New()
        Me.Parametre = parametre
        Me.AktarimKurulu = aktarimKurulu
        Me.EkHedeflerKurulu = ekHedeflerKurulu
        ' A missing parameter row selects stock-type mode. Otherwise the parameter's value mode is
        ' used, and without aktarimKurulu it accepts only a plain description.
        Dim stokTuruModu As Boolean = parametre Is Nothing
        Text = If(stokTuruModu, "Hızlı Tanım · Yeni Stok Türü",
                  "Hızlı Tanım · " & Convert.ToString(parametre("AD")))
        If stokTuruModu Then
            Onek = EditOnek
            LblAciklama.Text = "Stok türü adı"
            Aciklama.AccessibleName = LblAciklama.Text
            OnizlemeBasligi.Text = "Stok kodu önizlemesi"
        ElseIf aktarimKurulu Then
            ' OLCUHEDEF selects the measurement editors. EnBoy enables both En and Boy, and every
            ' other target enables at most one editor.
            Dim olcuHedefi As StokOlcuHedefi = CType(CInt(parametre("OLCUHEDEF")), StokOlcuHedefi)
            En = If(olcuHedefi = StokOlcuHedefi.En OrElse olcuHedefi = StokOlcuHedefi.EnBoy, EditEn, Nothing)
            Boy = If(olcuHedefi = StokOlcuHedefi.Boy OrElse olcuHedefi = StokOlcuHedefi.EnBoy, EditBoy, Nothing)
            Kalinlik = If(olcuHedefi = StokOlcuHedefi.Kalinlik, EditKalinlik, Nothing)
            Hacim = If(olcuHedefi = StokOlcuHedefi.Hacim, EditHacim, Nothing)
            Agirlik = If(olcuHedefi = StokOlcuHedefi.Agirlik, EditAgirlik, Nothing)
            ' The "no measurement" checkbox is offered only when at least one measurement applies,
            ' letting the user enter free text instead.
            If {En, Boy, Kalinlik, Hacim, Agirlik}.Any(Function(alan) alan IsNot Nothing) Then OzelDeger = CheckOlcusuz
            Dim ozKodHedefi As Integer = CInt(parametre("OZKODHEDEF"))
            ' Only targets accepted by OzelKodHedefi get the special-code picker, and its label
            ' gets the target number appended.
            If StokParametreAktarimi.OzelKodHedefi(ozKodHedefi) Then
                OzKod = EditOzKod
                LblEditOzKod.Text &= " " & ozKodHedefi
                EditOzKod.AccessibleName = LblEditOzKod.Text
            End If
        End If
        ' Read before any row is hidden, since hiding sets heights to zero.
        AlanSatirYukseklikleri = (From stil As RowStyle In Alanlar.RowStyles Select stil.Height).ToArray
        AlanGorunurlugunuAyarla(Kod, stokTuruModu)
        AlanGorunurlugunuAyarla(EditOnek, stokTuruModu)
        AlanGorunurlugunuAyarla(CheckOlcusuz, OzelDeger IsNot Nothing)
        AlanGorunurlugunuAyarla(EditOzKod, OzKod IsNot Nothing)
        ' Called directly with no sender to apply the initial visibility, window size and preview.
        OlcuGirisiniAyarla(Nothing, EventArgs.Empty)
    End Sub
    Private Sub OnizlemeDegisti(sender As Object, e As EventArgs) Handles Kod.EditValueChanged, EditOnek.EditValueChanged, EditEn.EditValueChanged,
                                                                          EditBoy.EditValueChanged, EditKalinlik.EditValueChanged, EditHacim.EditValueChanged,
                                                                          EditAgirlik.EditValueChanged, Aciklama.EditValueChanged
        If AlanSatirYukseklikleri Is Nothing Then Return
        If Parametre Is Nothing Then
            Dim onekMetni As String = Onek.Text.Trim
            ' Uses the same default prefix as saving: code "KUM" with an empty prefix previews
            ' "KUM-000000".
            If onekMetni = "" AndAlso Kod.Text.Trim <> "" Then onekMetni = Kod.Text.Trim & "-"
            OnizlemeDegeri.Text = If(onekMetni = "", "—", onekMetni & "000000")
        ElseIf OzelDeger Is Nothing OrElse OzelDeger.Checked Then
            OnizlemeDegeri.Text = If(Aciklama.Text.Trim = "", "—", Aciklama.Text.Trim)
        Else
            Dim metin As String = ""
            ' Formatted only when every applicable editor holds a valid value; otherwise the
            ' preview shows a dash.
            If {En, Boy, Kalinlik, Hacim, Agirlik}.All(Function(editor) editor Is Nothing OrElse OnizlemeOlcusu(editor).HasValue) Then
                metin = OlcuMetniOlustur(OnizlemeOlcusu(En), OnizlemeOlcusu(Boy), OnizlemeOlcusu(Kalinlik), OnizlemeOlcusu(Hacim), OnizlemeOlcusu(Agirlik))
            End If
            OnizlemeDegeri.Text = If(metin = "", "—", metin)
        End If
    End Sub
    ''' <summary>
    ''' Enter saves and Escape cancels from any focused editor; other keys keep their default
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                Kaydet()
                Return True
            Case Keys.Escape
                DialogResult = DialogResult.Cancel
                Return True
            Case Else
                Return MyBase.ProcessDialogKey(keyData)
        End Select
    End Function
    Private Sub VazgecTiklandi(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnVazgec.ItemClick
        DialogResult = DialogResult.Cancel
    End Sub
    Private Sub OlcuGirisiniAyarla(sender As Object, e As EventArgs) Handles CheckOlcusuz.CheckedChanged
        If AlanSatirYukseklikleri Is Nothing Then Return
        ' Measurement entry is active only when the checkbox exists and is unchecked. The
        ' description row is shown exactly when it is not.
        Dim olcuGiriliyor As Boolean = OzelDeger IsNot Nothing AndAlso Not OzelDeger.Checked
        AlanGorunurlugunuAyarla(EditEn, olcuGiriliyor AndAlso En IsNot Nothing)
        AlanGorunurlugunuAyarla(EditBoy, olcuGiriliyor AndAlso Boy IsNot Nothing)
        AlanGorunurlugunuAyarla(EditKalinlik, olcuGiriliyor AndAlso Kalinlik IsNot Nothing)
        AlanGorunurlugunuAyarla(EditHacim, olcuGiriliyor AndAlso Hacim IsNot Nothing)
        AlanGorunurlugunuAyarla(EditAgirlik, olcuGiriliyor AndAlso Agirlik IsNot Nothing)
        AlanGorunurlugunuAyarla(Aciklama, Not olcuGiriliyor)
        ' Resizing runs after all visibility changes so the summed row heights are final.
        PencereBoyutunuAyarla()
        OnizlemeDegisti(sender, e)
    End Sub
    Private Sub AlanGorunurlugunuAyarla(editor As BaseEdit, gorunur As Boolean)
        ' Assumes the editor's label sits in column 0 of the same row. The row height is restored
        ' from the saved designer heights or set to 0.
        Dim satir As Integer = Alanlar.GetRow(editor)
        Alanlar.GetControlFromPosition(0, satir).Visible = gorunur
        editor.Visible = gorunur
        Alanlar.RowStyles(satir).Height = If(gorunur, AlanSatirYukseklikleri(satir), 0)
    End Sub
    Private Sub PencereBoyutunuAyarla()
        Dim genislik As Integer = ClientSize.Width
        ' Width is kept. Height is toolbar, preview panel, padding and the sum of row heights, so
        ' hidden rows add nothing.
        Dim yukseklik As Integer = AracCubuguYuvasi.Height + OnizlemePaneli.Height + Alanlar.Padding.Vertical
        yukseklik += CInt((From stil As RowStyle In Alanlar.RowStyles Select stil.Height).Sum)
        ClientSize = New Size(genislik, yukseklik)
    End Sub
    Private Sub OzKodSec(sender As Object, e As ButtonPressedEventArgs) Handles EditOzKod.ButtonClick
        Try
            ' OZKODHEDEF is mapped to a special-code subject. Only the first selected row's code
            ' is copied, and any failure is shown as a warning.
            Using ozkodFormu As New FrmListOzkod(CInt(StokParametreAktarimi.OzKodKonusu(CInt(Parametre("OZKODHEDEF")))), ObredexCommon.Obredex.Enums.Moduller.Stok)
                If ozkodFormu.ShowDialog(Me) = DialogResult.OK Then OzKod.Text = ozkodFormu.Result(0).OzKod
            End Using
        Catch ex As Exception
            XtraMessageBox.Show(Me, ex.Message, "Özel kodlar açılamadı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub KaydetTiklandi(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnKaydet.ItemClick
        Kaydet()
    End Sub
    ''' <summary>
    ''' Validation failures are thrown as InvalidOperationException and caught below, so the message
    ''' is shown and the dialog stays open; DialogResult is set only after a successful commit.
    ''' </summary>
    Private Sub Kaydet()
        Try
            Dim kodMetni As String = Kod.Text.Trim
            Dim acik As String = Aciklama.Text.Trim
            Dim olcuEn As Decimal?
            Dim olcuBoy As Decimal?
            Dim olcuKalinlik As Decimal?
            Dim olcuHacim As Decimal?
            Dim olcuAgirlik As Decimal?
            If OzelDeger IsNot Nothing AndAlso Not OzelDeger.Checked Then
                olcuEn = OlcuyuOku(En, "En")
                olcuBoy = OlcuyuOku(Boy, "Boy")
                olcuKalinlik = OlcuyuOku(Kalinlik, "Kalınlık")
                olcuHacim = OlcuyuOku(Hacim, "Hacim")
                olcuAgirlik = OlcuyuOku(Agirlik, "Ağırlık")
                ' In measurement mode the description is replaced by the formatted size, e.g. En
                ' 1200 and Boy 2500 give "1200x2500".
                acik = OlcuMetniOlustur(olcuEn, olcuBoy, olcuKalinlik, olcuHacim, olcuAgirlik)
            End If
            ' In value mode the code is derived from the description instead of the code editor.
            If Parametre IsNot Nothing Then kodMetni = DegerKoduOlustur(acik)
            If kodMetni = "" OrElse acik = "" Then
                ' Focus goes to Kod only in stock-type mode with an empty code; otherwise it goes
                ' to the description.
                Dim ilkAlan As BaseEdit = If(Parametre Is Nothing AndAlso kodMetni = "", Kod, Aciklama)
                ilkAlan.Focus()
                Throw New InvalidOperationException(If(Parametre Is Nothing, "Kod ve stok türü adını girin.", "Bir değer girin."))
            End If
            ' 100 matches the @Aciklama size used for stock types below.
            If Parametre Is Nothing AndAlso acik.Length > 100 Then
                Aciklama.Focus()
                Throw New InvalidOperationException("Stok türü adı 100 karakteri geçemez.")
            End If
            ' A dedicated connection is opened using the connection string of Command's
            ' connection.
            Using baglanti As New SqlConnection(Command.Connection.ConnectionString)
                baglanti.Open()
                ' Serializable isolation plus UPDLOCK/HOLDLOCK keeps the MAX(SIRA)+1 numbering and
                ' the duplicate check consistent between concurrent saves.
                Using trn As SqlTransaction = baglanti.BeginTransaction(IsolationLevel.Serializable)
                    Using komut As New SqlCommand With {.Connection = baglanti, .Transaction = trn}
                        ' Sizes differ by mode: code 30 and name 100 for stock types, code 100 and
                        ' description 150 for parameter values.
                        komut.Parameters.Add("@Kod", SqlDbType.NVarChar, If(Parametre Is Nothing, 30, 100)).Value = kodMetni
                        komut.Parameters.Add("@Aciklama", SqlDbType.NVarChar, If(Parametre Is Nothing, 100, 150)).Value = acik
                        If Parametre Is Nothing Then
                            StokTuruKomutunuHazirla(komut, kodMetni)
                        Else
                            DegerKomutunuHazirla(komut, olcuEn, olcuBoy, olcuKalinlik, olcuHacim, olcuAgirlik)
                        End If
                        ' Returns Nothing when the HAVING clause filtered out the single row, so
                        ' nothing was inserted. The transaction is then disposed uncommitted.
                        Dim kayitId As Object = komut.ExecuteScalar
                        If kayitId Is Nothing Then Throw New InvalidOperationException("Bu tanım zaten var veya bağlı olduğu parametre artık aktif değil.")
                        Dim yeniKayitId As Integer = CInt(kayitId)
                        trn.Commit()
                        KaydedilenID = yeniKayitId
                    End Using
                End Using
            End Using
            DialogResult = DialogResult.OK
        Catch ex As Exception
            XtraMessageBox.Show(Me, ex.Message, "Tanım kaydedilemedi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub StokTuruKomutunuHazirla(komut As SqlCommand, kodMetni As String)
        Dim onekMetni As String = Onek.Text.Trim
        ' Default prefix is the code plus a dash: "KUM" gives "KUM-". A 30-character code
        ' therefore makes a 31-character prefix and is rejected.
        If onekMetni = "" Then onekMetni = kodMetni & "-"
        If onekMetni.Length > 30 Then Throw New InvalidOperationException("Kod ön eki 30 karakteri geçemez.")
        Dim tur As String = FirmaTablosu("TSTKTURU")
        ' An aggregate SELECT without GROUP BY yields exactly one row, so HAVING NOT EXISTS
        ' decides between inserting one row or none. SIRA becomes 1 on an empty table.
        komut.CommandText = "INSERT INTO " & tur & "(KOD,AD,KODONEKI,SAYACHANE,BASLANGICNO,SIRA,CINSSERBEST,AKTIF)
OUTPUT INSERTED.ID
SELECT @Kod,@Aciklama,@Onek,6,1,ISNULL(MAX(SIRA),0)+1,1,1 FROM " & tur & " WITH (UPDLOCK,HOLDLOCK)
HAVING NOT EXISTS (SELECT 1 FROM " & tur & " WITH (UPDLOCK,HOLDLOCK) WHERE KOD=@Kod OR KODONEKI=@Onek)"
        komut.Parameters.Add("@Onek", SqlDbType.NVarChar, 30).Value = onekMetni
    End Sub
    Private Sub DegerKomutunuHazirla(komut As SqlCommand, enDegeri As Decimal?, boyDegeri As Decimal?,
                                     kalinlikDegeri As Decimal?, hacimDegeri As Decimal?, agirlikDegeri As Decimal?)
        Dim parametreDegerleri As String = FirmaTablosu("TSTKPARAMETREDEGER")
        ' Column and value lists are built from the same flags in the same order and must stay
        ' aligned.
        Dim olcuSutunlari As String = If(AktarimKurulu, ",OLCUEN,OLCUBOY,OLCUKALINLIK,ETAOZKOD", "") &
                                      If(EkHedeflerKurulu, ",OLCUHACIM,OLCUAGIRLIK", "")
        Dim olcuDegerleri As String = If(AktarimKurulu, ",@En,@Boy,@Kalinlik,@OzKod", "") &
                                      If(EkHedeflerKurulu, ",@Hacim,@Agirlik", "")
        Dim parametreTablosu As String = FirmaTablosu("TSTKPARAMETRE")
        ' The WHERE limits MAX(SIRA) to this parameter's values. HAVING requires the parameter to
        ' be active and no existing value with the same code or description.
        komut.CommandText = "INSERT INTO " & parametreDegerleri & "(PARAMETREID,KOD,ACIKLAMA,SIRA,AKTIF" & olcuSutunlari & ")
OUTPUT INSERTED.ID
SELECT @Parametre,@Kod,@Aciklama,ISNULL(MAX(SIRA),0)+1,1" & olcuDegerleri & "
FROM " & parametreDegerleri & " WITH (UPDLOCK,HOLDLOCK) WHERE PARAMETREID=@Parametre
HAVING EXISTS (SELECT 1 FROM " & parametreTablosu & " WHERE ID=@Parametre AND AKTIF=1)
AND NOT EXISTS (SELECT 1 FROM " & parametreDegerleri & " WITH (UPDLOCK,HOLDLOCK)
                WHERE PARAMETREID=@Parametre AND (KOD=@Kod OR ACIKLAMA=@Aciklama))"
        komut.Parameters.Add("@Parametre", SqlDbType.Int).Value = CInt(Parametre("ID"))
        ' Parameters are added only for the columns included in the statement above.
        If EkHedeflerKurulu Then
            OlcuParametresiEkle(komut, "@Hacim", hacimDegeri)
            OlcuParametresiEkle(komut, "@Agirlik", agirlikDegeri)
        End If
        ' Without aktarimKurulu the measurement and special-code columns are absent, so their
        ' parameters are skipped.
        If Not AktarimKurulu Then Return
        OlcuParametresiEkle(komut, "@En", enDegeri)
        OlcuParametresiEkle(komut, "@Boy", boyDegeri)
        OlcuParametresiEkle(komut, "@Kalinlik", kalinlikDegeri)
        Dim ozKodMetni As String = If(OzKod?.Text, "").Trim
        ' The chosen special code is rechecked inside the same transaction before it is written.
        If ozKodMetni <> "" AndAlso Not StokParametreAktarimi.OzKodGecerliMi(komut.Connection, komut.Transaction, CInt(Parametre("OZKODHEDEF")), ozKodMetni) Then
            Throw New InvalidOperationException("Seçilen özel kod artık geçerli değil.")
        End If
        ' An empty special code is stored as NULL.
        komut.Parameters.Add("@OzKod", SqlDbType.VarChar, 40).Value = If(ozKodMetni <> "", CType(ozKodMetni, Object), DBNull.Value)
    End Sub
    Friend Shared Function OlcuMetniOlustur(en As Decimal?, boy As Decimal?, kalinlik As Decimal?,
                                            Optional hacim As Decimal? = Nothing, Optional agirlik As Decimal? = Nothing) As String
        ' tr-TR gives a comma decimal separator. "0.######" drops trailing zeros up to six
        ' decimals, e.g. 12.50 gives "12,5 mm".
        Dim kultur As CultureInfo = CultureInfo.GetCultureInfo("tr-TR")
        ' Priority order is En×Boy when both exist, then a single En, Boy or Kalinlik in mm, then
        ' volume, then weight, otherwise an empty string.
        If en IsNot Nothing AndAlso boy IsNot Nothing Then Return en.Value.ToString("0.######", kultur) & "x" & boy.Value.ToString("0.######", kultur)
        Dim tekOlcu As Decimal? = If(en IsNot Nothing, en, If(boy IsNot Nothing, boy, kalinlik))
        If tekOlcu IsNot Nothing Then Return tekOlcu.Value.ToString("0.######", kultur) & " mm"
        If hacim IsNot Nothing Then Return hacim.Value.ToString("0.######", kultur) & " m³"
        If agirlik IsNot Nothing Then Return agirlik.Value.ToString("0.######", kultur) & " kg"
        Return ""
    End Function
    Friend Shared Function DegerKoduOlustur(metin As String) As String
        ' Text longer than 100 characters (the @Kod size) is replaced by a 32-hex-digit GUID.
        ' Empty text stays empty and fails validation in Kaydet.
        Return If(metin.Length <= 100, metin, Guid.NewGuid().ToString("N"))
    End Function
    ''' <summary>
    ''' A Nothing editor means the measurement does not apply and yields Nothing. Invalid text
    ''' focuses the editor and throws.
    ''' </summary>
    Private Shared Function OlcuyuOku(editor As TextEdit, ad As String) As Decimal?
        If editor Is Nothing Then Return Nothing
        Dim deger As Decimal? = OnizlemeOlcusu(editor)
        If deger Is Nothing Then
            editor.Focus()
            Throw New InvalidOperationException(String.Format("{0} için pozitif bir sayı girin (en fazla 6 ondalık basamak).", ad))
        End If
        Return deger
    End Function
    Private Shared Function OnizlemeOlcusu(editor As TextEdit) As Decimal?
        If editor Is Nothing Then Return Nothing
        Dim ham As Decimal
        ' A comma is accepted as the decimal point. AllowDecimalPoint alone rejects signs,
        ' thousands separators and exponents. The range keeps values positive and within
        ' decimal(16,6).
        Dim gecerli As Boolean = Decimal.TryParse(editor.Text.Trim.Replace(","c, "."c),
                                                  NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, ham) AndAlso
                                 ham >= 0.000001D AndAlso ham <= 9999999999.999999D
        ' More than six decimals is rejected, e.g. "1,0000001" changes when rounded; "2,5" gives
        ' 2.5.
        Return If(gecerli AndAlso Decimal.Round(ham, 6) = ham, CType(ham, Decimal?), Nothing)
    End Function
    Private Shared Sub OlcuParametresiEkle(komut As SqlCommand, ad As String, deger As Decimal?)
        With komut.Parameters.Add(ad, SqlDbType.Decimal)
            ' Precision 16 and scale 6 match the range accepted by OnizlemeOlcusu.
            .Precision = 16
            .Scale = 6
            .Value = If(deger IsNot Nothing, CType(deger.GetValueOrDefault(), Object), DBNull.Value)
        End With
    End Sub
    Private Shared Function FirmaTablosu(tablo As String) As String
        ' The company name is bracket-quoted with "]" doubled, e.g. "AB]C" gives
        ' "[AB]]C].dbo.TSTKTURU".
        Return "[" & SirketName.Replace("]", "]]") & "].dbo." & tablo
    End Function
End Class
