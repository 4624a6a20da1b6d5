Imports System.Reflection
Imports LannoTra

''' <summary>Stock cards: the list, the card, bulk entry, the code generator and the spreadsheet import.</summary>
Public Class StokKartiTests
    ''' <summary>
    ''' Menu group caption passed to Ortam.MenudenAc each time a form is opened from the menu in
    ''' these tests.
    ''' </summary>
    Private Const Grup As String = "Stok Kartları"

    ''' <summary>
    ''' Builds the prefix plus the first eight hex digits of a new GUID in upper case. The default
    ''' "SK" therefore gives ten characters, so each test works with codes that rows left by earlier
    ''' runs are unlikely to share.
    ''' </summary>
    Private Shared Function YeniKod(Optional onEk As String = "SK") As String
        Return onEk & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpperInvariant()
    End Function

    ''' <summary>Presses a key on a control (its KeyDown handlers run).</summary>
    Private Shared Sub Tus(c As Control, k As Keys)
        ' OnKeyDown is protected, so it is found and invoked by reflection. This raises the
        ' control's KeyDown event as a real key press would, with no keyboard input.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    ''' <summary>Runs SQL once the start has run (the tests' connection comes from it).</summary>
    Private Shared Function Sql(komut As String, ParamArray degerler() As Object) As DataTable
        ' When the command object is not set yet, an empty action is run through Ortam.UI only so
        ' that the start happens first. That lets SQL run even before any test has opened a form.
        If ObredexCommon.Islemler.Command Is Nothing Then Ortam.UI(Sub()
                                                                   End Sub)
        ' Values bind by position to @p0, @p1 and so on, as every query in this class names them.
        Return Ortam.Sorgu(komut, degerler)
    End Function

    Private Shared Sub BirimEkle()
        ' The insert runs only when no 'ADET' row exists, so calling it from several tests keeps a
        ' single unit row. The cards added by KartEkle use that unit.
        Sql("INSERT INTO STKBIRIM(STKBIRIMKOD) SELECT 'ADET' WHERE NOT EXISTS(SELECT 1 FROM STKBIRIM WHERE STKBIRIMKOD='ADET')")
    End Sub

    Private Shared Function KartAc(Optional kod As String = Nothing) As FrmStkKart2
        ' The cast throws if the menu item opens a form of another type, which fails the calling
        ' test at once.
        Dim f = CType(Ortam.MenudenAc(Grup, "Stok Kartı"), FrmStkKart2)
        If kod IsNot Nothing Then
            ' Typing a code and pressing Enter loads that card into the form, as
            ' Kart_KodlaYuklenirVeKaydetYeniFormuSifirlar checks field by field.
            f.txtstkkod.Text = kod
            Tus(f.txtstkkod, Keys.Enter)
        End If
        Return f
    End Function

    Private Shared Sub KartEkle(kod As String, cinsi As String, Optional grup As String = "")
        ' Writes the card straight to the table, skipping the form. The unit is always ADET,
        ' STKGENKDVNO is 1 and STKCINSI2 is blank. An empty grup leaves the card with no category.
        ' The card form shows VAT number 1 as rate 20, as the load test asserts.
        Sql("INSERT INTO STKKART(STKKOD, STKCINSI, STKCINSI2, STKBIRIM, STKGENKDVNO, STKGRUPKOD) VALUES(@p0, @p1, '', 'ADET', 1, @p2)", kod, cinsi, grup)
    End Sub

    ' ---- FrmListStk ----

    <Fact>
    Public Sub Liste_KartlariKategorileriyleListelerVeArar()
        ' Two group codes with a "G" prefix: one is used as the parent category and one as its
        ' child.
        Dim ust = YeniKod("G"), alt = YeniKod("G"), kod = YeniKod()
        ' The parent row has an empty parent code and the child row points to the parent. The
        ' names are built in SQL as "Ana " or "Alt " plus the code, so the assertions can predict
        ' them.
        Sql("INSERT INTO TSTKGRUP(STKGRPKOD, STKGRPUSTKOD, STKGRPADI) VALUES(@p0, '', 'Ana ' + @p0), (@p1, @p0, 'Alt ' + @p1)", ust, alt)
        ' The card hangs on the child group. The list must resolve both levels into KATEGORI1 (the
        ' parent name) and KATEGORI2 (the child name).
        KartEkle(kod, "Listelenen Vida", alt)
        Ortam.UI(Sub()
                     ' Clears Ortam.Mesajlar, so the final Assert.Empty sees only messages raised
                     ' while the list is in use.
                     Ortam.Temizle()
                     Dim f = CType(Ortam.MenudenAc(Grup, "Stok Listesi"), FrmListStk)
                     Dim v = f.GridViewStokListesi
                     ' Scans every grid row for the card's code. First throws if the card is not
                     ' listed, which fails the test.
                     Dim satir = Enumerable.Range(0, v.DataRowCount).Select(Function(i) v.GetDataRow(i)).First(Function(r) CStr(r!STKKOD) = kod)
                     Assert.Equal("Ana " & ust, satir!KATEGORI1)
                     Assert.Equal("Alt " & alt, satir!KATEGORI2)
                     ' The code is upper case and the search text is lower case, so finding
                     ' exactly one row shows that the search ignores case.
                     f.txtAra.Text = kod.ToLowerInvariant()
                     Tus(f.txtAra, Keys.Enter)
                     Assert.Equal(1, v.DataRowCount)
                     Assert.Equal(kod, v.GetDataRow(0)!STKKOD)
                     Assert.Empty(Ortam.Mesajlar)
                     f.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Checks that Yenile reloads from the database instead of keeping the rows it loaded when it
    ''' opened.
    ''' </summary>
    <Fact>
    Public Sub Liste_YenileYeniKartiGosterir()
        Dim kod = YeniKod()
        Ortam.UI(Sub()
                     Dim f = CType(Ortam.MenudenAc(Grup, "Stok Listesi"), FrmListStk)
                     f.txtAra.Text = kod
                     Tus(f.txtAra, Keys.Enter)
                     ' The code is not in the database yet, so the search shows no rows.
                     Assert.Equal(0, f.GridViewStokListesi.DataRowCount)
                     ' The card is inserted while the form is open. The grid cannot show it until
                     ' it reloads.
                     KartEkle(kod, "Sonradan Eklenen")
                     f.btnYenile.PerformClick()
                     ' The wait gives the refresh time to finish before the rows are counted.
                     Ortam.Bekle(300)
                     ' One row and not the whole table: the reload keeps the search text that is
                     ' still in txtAra.
                     Assert.Equal(1, f.GridViewStokListesi.DataRowCount)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Liste_DuzenleKartiAcar()
        Dim kod = YeniKod()
        KartEkle(kod, "Açılan Kart")
        Ortam.UI(Sub()
                     Dim f = CType(Ortam.MenudenAc(Grup, "Stok Listesi"), FrmListStk)
                     f.txtAra.Text = kod
                     Tus(f.txtAra, Keys.Enter)
                     ' Focuses the only matching row, because Duzenle opens the focused row's
                     ' card.
                     f.GridViewStokListesi.FocusedRowHandle = 0
                     Dim acilan As String = Nothing
                     ' Registers a handler for the card form that Duzenle opens. The handler
                     ' records the code, description and status as the form shows them, then
                     ' closes the form.
                     Ortam.Acilinca(Of FrmStkKart2)(Sub(k)
                                                        acilan = k.txtstkkod.Text & "|" & k.txtstkcinsi.Text & "|" & k.txtDurum.Text
                                                        k.Close()
                                                    End Sub)
                     f.btnDuzenle.PerformClick()
                     ' The status "Eski" marks a card loaded from the database, as opposed to
                     ' "Yeni" for a blank form.
                     Assert.Equal(kod & "|Açılan Kart|Eski", acilan)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Liste_YeniKartFormunuAcarVeDisaVerir()
        Ortam.UI(Sub()
                     Dim f = CType(Ortam.MenudenAc(Grup, "Stok Listesi"), FrmListStk)
                     f.btnYeni.PerformClick()
                     ' Gives the new card form time to open. Single then fails if no card form is
                     ' open, or if a form left open by another test is still there.
                     Ortam.Bekle()
                     Dim kart = Application.OpenForms.OfType(Of FrmStkKart2)().Single()
                     Assert.Equal("Yeni", kart.txtDurum.Text)
                     kart.Close()
                     ' A unique temp path, so repeated runs never find an old file and pass by
                     ' accident.
                     Dim dosya = IO.Path.Combine(IO.Path.GetTempPath(), YeniKod("liste") & ".xlsx")
                     ' The handler fills in the path, then posts the export click through
                     ' BeginInvoke. The click therefore runs from the message loop after the
                     ' export form is up, not inside the handler.
                     Ortam.Acilinca(Of ObredexForms.FrmExport)(Sub(x)
                                                                  x.txtDosya.Text = dosya
                                                                  x.BeginInvoke(New Action(Sub() x.btnDisaVer.PerformClick()))
                                                              End Sub)
                     f.btnDisaVer.PerformClick()
                     Assert.True(IO.File.Exists(dosya))
                     ' Kapat must close and dispose the list form, which IsDisposed confirms.
                     f.btnKapat.PerformClick()
                     Assert.True(f.IsDisposed)
                 End Sub)
    End Sub

    ' ---- FrmStkKart2 ----

    <Fact>
    Public Sub Kart_YeniKartKaydedilir()
        Dim kod = YeniKod()
        ' The unit row must exist, or "ADET" could not be picked in txtbirim1.
        BirimEkle()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = KartAc()
                     f.txtstkkod.Text = kod
                     f.txtstkcinsi.Text = "Somun M8"
                     f.txtbirim1.SelectedItem = "ADET"
                     ' Rate 20 is chosen on the form; the row must store STKGENKDVNO 1, the same
                     ' mapping the load test reads back.
                     f.stkkdvno.EditValue = 20D
                     f.txtSatis.EditValue = 12.5D
                     f.txtBarkod.Text = "B" & kod
                     f.btnKaydet.PerformClick()
                     ' Saving raises exactly one message. Closing then adds none, so the save left
                     ' no unsaved changes for the close prompt that
                     ' Kart_KaydedilmemisDegisiklikteKapatmaSorar shows.
                     Assert.Equal(1, Ortam.Mesajlar.Count)
                     f.Close()
                     Assert.Equal(1, Ortam.Mesajlar.Count)
                 End Sub)
        Dim kart = Sql("SELECT STKCINSI, STKBIRIM, STKGENKDVNO FROM STKKART WHERE STKKOD=@p0", kod).Rows(0)
        Assert.Equal("Somun M8", kart!STKCINSI)
        Assert.Equal("ADET", kart!STKBIRIM)
        Assert.Equal(1, CInt(kart!STKGENKDVNO))
        ' The sale price lands in STKFIYAT as price number 2, the same row the load test seeds to
        ' fill txtSatis.
        Assert.Equal(12.5D, CDec(Sql("SELECT STKFIYTUTAR FROM STKFIYAT WHERE STKFIYSTKKOD=@p0 AND STKFIYNO=2", kod).Rows(0)(0)))
        ' Saving writes one log row whose record code is the card code.
        Assert.Equal(1, Sql("SELECT * FROM SIRKETLOG WHERE SIRLOGKYTKODU=@p0", kod).Rows.Count)
        ' The barcode is stored with multiplier 1, its price type, and item number 0.
        Dim barkod = Sql("SELECT STKBARKATSAYI, STKBARFIYTIP, STKBARITEMNO FROM STKBARKOD WHERE STKBARSTKKOD=@p0", kod).Rows(0)
        Assert.Equal({1D, 1D, 0D}, {CDec(barkod(0)), CDec(barkod(1)), CDec(barkod(2))})
    End Sub

    ''' <summary>
    ''' Loads a seeded card, then checks that saving updates it instead of adding rows.
    ''' </summary>
    <Fact>
    Public Sub Kart_KodlaYuklenirVeKaydetYeniFormuSifirlar()
        Dim kod = YeniKod()
        BirimEkle()
        KartEkle(kod, "Eski Kart")
        ' Seeds price number 2, item 0, 7.25, which must appear in txtSatis. Together with the
        ' barcode row this gives one row per child table, so the counts after saving show whether
        ' rows were duplicated.
        Sql("INSERT INTO STKFIYAT(STKFIYSTKKOD, STKFIYNO, STKFIYITEMNO, STKFIYTUTAR) VALUES(@p0, 2, 0, 7.25)", kod)
        Sql("INSERT INTO STKBARKOD(STKBARKOD, STKBARSTKKOD) VALUES(@p0, @p1)", "B" & kod, kod)
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = KartAc(kod)
                     Assert.Equal("Eski Kart", f.txtstkcinsi.Text)
                     Assert.Equal("ADET", f.txtbirim1.Text)
                     ' STKGENKDVNO 1 from KartEkle is shown as rate 20.
                     Assert.Equal(20D, CDec(f.stkkdvno.EditValue))
                     Assert.Equal(7.25D, CDec(f.txtSatis.EditValue))
                     Assert.Equal("B" & kod, f.txtBarkod.Text)
                     ' Once a card is loaded its code field is read-only, so the key of an
                     ' existing card cannot be changed from the form.
                     Assert.True(f.txtstkkod.Properties.ReadOnly)
                     f.txtstkcinsi.Text = "Yeni Ad"
                     ' KaydetYeni saves the card and then resets the form to a blank new card, as
                     ' the empty code and "Yeni" status show.
                     f.btnKaydetYeni.PerformClick()
                     Assert.Equal("", f.txtstkkod.Text)
                     Assert.Equal("Yeni", f.txtDurum.Text)
                     Assert.Empty(Ortam.Mesajlar)
                     f.Close()
                 End Sub)
        ' The new description was written to the existing row.
        Assert.Equal("Yeni Ad", Sql("SELECT STKCINSI FROM STKKART WHERE STKKOD=@p0", kod).Rows(0)(0))
        ' Still exactly one price row and one barcode row after saving, so saving an existing card
        ' does not add a second copy of either.
        Assert.Equal(1, Sql("SELECT * FROM STKFIYAT WHERE STKFIYSTKKOD=@p0", kod).Rows.Count)
        Assert.Equal(1, Sql("SELECT * FROM STKBARKOD WHERE STKBARSTKKOD=@p0", kod).Rows.Count)
    End Sub

    <Fact>
    Public Sub Kart_KodGetirEnBuyukKoduVerir()
        Dim kok = YeniKod("KG")
        ' Two codes under the same root, ending in 001 and 007.
        KartEkle(kok & "001", "a") : KartEkle(kok & "007", "b")
        Ortam.UI(Sub()
                     Dim f = KartAc()
                     f.txtstkkod.Text = kok
                     ' With the root typed in, the code editor's second button fills in the
                     ' largest existing code that starts with it. Here that gives ...007, not the
                     ' next free ...008.
                     f.txtstkkod.PerformClick(f.txtstkkod.Properties.Buttons(1))
                     Assert.Equal(kok & "007", f.txtstkkod.Text)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kart_BarkodUretir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = KartAc()
                     f.txtstkkod.Text = "42"
                     ' The barcode editor's first button generates a barcode for the code typed
                     ' in.
                     f.txtBarkod.PerformClick(f.txtBarkod.Properties.Buttons(0))
                     Dim b = f.txtBarkod.Text
                     ' The barcode must be 13 digits and start with the fixed digits asserted
                     ' next.
                     Assert.Equal(13, b.Length)
                     Assert.StartsWith("86917342", b)
                     ' Sums the first 12 digits, weighting even positions by 1 and odd positions
                     ' by 3.
                     Dim toplam = Enumerable.Range(0, 12).Sum(Function(i) CInt(CStr(b(i))) * If(i Mod 2 = 0, 1, 3))
                     ' The check digit is (10 - sum Mod 10) Mod 10. A sum of 87 gives 3. A sum of
                     ' 90 gives 10 Mod 10 = 0, which is why the outer Mod is needed.
                     Assert.Equal((10 - toplam Mod 10) Mod 10, CInt(CStr(b(12))))
                     Assert.Empty(Ortam.Mesajlar)
                     ' Resets the form before closing, so the generated barcode does not count as
                     ' an unsaved change and the close prompt does not show.
                     f.Yeni()
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kart_HareketsizKartSilinirHareketliKartReddedilir()
        ' bos will have price and barcode rows but no movements; hareketli will have a stock
        ' movement.
        Dim bos = YeniKod(), hareketli = YeniKod()
        KartEkle(bos, "Silinecek") : KartEkle(hareketli, "Hareketli")
        Sql("INSERT INTO STKFIYAT(STKFIYSTKKOD, STKFIYNO, STKFIYITEMNO, STKFIYTUTAR) VALUES(@p0, 2, 0, 1)", bos)
        Sql("INSERT INTO STKBARKOD(STKBARKOD, STKBARSTKKOD) VALUES(@p0, @p1)", "B" & bos, bos)
        ' A single movement row is enough to block deleting the card.
        Sql("INSERT INTO STKHAR(STKHARSTKKOD, STKHARGCFLAG, STKHARMIKTAR) VALUES(@p0, 1, 5)", hareketli)
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = KartAc(bos)
                     ' A Cancel answer is queued for the delete confirmation, so the first Sil
                     ' click leaves the card loaded with status "Eski".
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     f.btnSil.PerformClick()
                     Assert.Equal("Eski", f.txtDurum.Text)
                     ' The queue is now empty and the confirmation goes ahead: the card is deleted
                     ' and the form returns to "Yeni".
                     f.btnSil.PerformClick()
                     Assert.Equal("Yeni", f.txtDurum.Text)
                     f.txtstkkod.Text = hareketli
                     Tus(f.txtstkkod, Keys.Enter)
                     ' Clears messages so Contains only sees what the second delete attempt
                     ' raises.
                     Ortam.Temizle()
                     f.btnSil.PerformClick()
                     Assert.Contains("Hareket Görmüş Stok Kartında Silme İşlemi Gerçekleştirilemez...", Ortam.Mesajlar)
                     f.Close()
                 End Sub)
        ' Deleting removes the card together with its price and barcode rows.
        Assert.Equal(0, Sql("SELECT * FROM STKKART WHERE STKKOD=@p0", bos).Rows.Count)
        Assert.Equal(0, Sql("SELECT * FROM STKFIYAT WHERE STKFIYSTKKOD=@p0", bos).Rows.Count)
        Assert.Equal(0, Sql("SELECT * FROM STKBARKOD WHERE STKBARSTKKOD=@p0", bos).Rows.Count)
        ' The card with a movement stays in the table.
        Assert.Equal(1, Sql("SELECT * FROM STKKART WHERE STKKOD=@p0", hareketli).Rows.Count)
    End Sub

    <Fact>
    Public Sub Kart_KodsuzVeAyniKodluKayitReddedilir()
        Dim kod = YeniKod(), yeni = YeniKod()
        KartEkle(kod, "Var Olan")
        Sql("INSERT INTO STKBARKOD(STKBARKOD, STKBARSTKKOD) VALUES(@p0, @p1)", "B" & kod, kod)
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = KartAc()
                     ' Yeni clears the form to a new blank card with no code before the checks
                     ' start.
                     f.Yeni()
                     f.txtstkcinsi.Text = "Kodsuz"
                     ' Saving with an empty code is rejected with a message.
                     f.btnKaydet.PerformClick()
                     Assert.Contains("Lütfen Stok Kodu Girişi Yapınız ...", Ortam.Mesajlar)
                     f.txtstkkod.Text = kod
                     ' An existing card's code on a new card is rejected.
                     f.btnKaydet.PerformClick()
                     Assert.Contains("Belirtmiş Olduğunuz Stok Kodu Sistemde Daha Önce Tanımlanmıştır ...", Ortam.Mesajlar)
                     ' A new card may not take another card's barcode.
                     f.txtstkkod.Text = yeni
                     f.txtBarkod.Text = "B" & kod
                     f.btnKaydet.PerformClick()
                     Assert.Contains("Belirtmiş Olduğunuz Barkod Daha Önce Tanımlanmış ...", Ortam.Mesajlar)
                     ' Checked before the form closes: the barcode clash stopped the save before
                     ' any card row was written.
                     Assert.Equal(0, Sql("SELECT * FROM STKKART WHERE STKKOD=@p0", yeni).Rows.Count)
                     f.Yeni()
                     f.Close()
                 End Sub)
        ' None of the rejected saves touched the existing card.
        Assert.Equal("Var Olan", Sql("SELECT STKCINSI FROM STKKART WHERE STKKOD=@p0", kod).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Kart_KaydedilmemisDegisiklikteKapatmaSorar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = KartAc()
                     f.txtstkcinsi.Text = "Yarım"
                     ' The unsaved description makes Kapat ask first. The queued Cancel keeps the
                     ' form open, and the prompt is the only message.
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     f.btnKapat.PerformClick()
                     Assert.Single(Ortam.Mesajlar)
                     Assert.False(f.IsDisposed)
                     ' With no answer queued the prompt goes ahead and the form closes and is
                     ' disposed.
                     f.btnKapat.PerformClick()
                     Assert.True(f.IsDisposed)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kart_ListedenSecilirVeEtiketYazdirilir()
        Dim kod = YeniKod()
        KartEkle(kod, "Listeden")
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = KartAc()
                     ' Handler for the picker that Liste opens: search for the code, focus the
                     ' row, and press Enter on the grid to choose it.
                     Ortam.Acilinca(Of FrmListStk)(Sub(l)
                                                       l.txtAra.Text = kod
                                                       Tus(l.txtAra, Keys.Enter)
                                                       l.GridViewStokListesi.FocusedRowHandle = 0
                                                       Tus(l.GridControl1, Keys.Enter)
                                                   End Sub)
                     ' The card chosen in the picker is loaded into the card form.
                     f.btnListe.PerformClick()
                     Assert.Equal("Listeden", f.txtstkcinsi.Text)
                     ' The label count, which must reach the label data as ETIKETMIK.
                     f.txtSayi.EditValue = 3
                     Dim etiket As DataRow = Nothing
                     ' Captures the first row of the label design form's table, then closes that
                     ' form.
                     Ortam.Acilinca(Of ObredexEtiketForms.FrmDizaynList)(Sub(d)
                                                                            etiket = d.dt.Rows(0)
                                                                            d.Close()
                                                                        End Sub)
                     f.btnYazdir.PerformClick()
                     ' KOD1 carries the card code, and ETIKETMIK the count typed into txtSayi.
                     Assert.Equal(kod, etiket!KOD1)
                     Assert.Equal(3, CInt(etiket!ETIKETMIK))
                     Assert.Empty(Ortam.Mesajlar)
                     f.Close()
                 End Sub)
    End Sub

    ' ---- FrmTopluStokKarti ----

    Private Shared Function TopluAc() As FrmTopluStokKarti
        ' Opens the bulk card form from the menu, as the Toplu and Aktarim tests need it.
        Return CType(Ortam.MenudenAc(Grup, "Toplu Stok Kartı"), FrmTopluStokKarti)
    End Function

    <Fact>
    Public Sub Toplu_KartlarTekIslemdeKaydedilir()
        Dim k1 = YeniKod(), k2 = YeniKod()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = TopluAc()
                     Dim v = f.GridViewTopluStokKarti
                     ' The bulk grid opens with 101 blank filler rows.
                     Assert.Equal(101, v.DataRowCount)
                     ' Row 0 fills every field checked later; row 1 gives only code, description
                     ' and unit KG.
                     v.SetRowCellValue(0, "STKKOD", k1) : v.SetRowCellValue(0, "STKCINSI", "Levha 1") : v.SetRowCellValue(0, "STKBIRIM", "ADET")
                     ' The two size amounts must end up in EBATLAR under the card code.
                     v.SetRowCellValue(0, "STKEBTMIK1", 1200) : v.SetRowCellValue(0, "STKEBTMIK2", 2500)
                     v.SetRowCellValue(0, "STKGENKDVNO", 2) : v.SetRowCellValue(0, "DEPOKODU", "D-TOPLU") : v.SetRowCellValue(0, "STKREZGIRSIPMINMIK", 40) : v.SetRowCellValue(0, "STKREZGIRSIPTEMGUN", 6)
                     v.SetRowCellValue(1, "STKKOD", k2) : v.SetRowCellValue(1, "STKCINSI", "Levha 2") : v.SetRowCellValue(1, "STKBIRIM", "KG")
                     ' Typing a code that is not in the database marks the row "Yeni Stok" at
                     ' once, with no Kontrol Et click.
                     Assert.Equal("Yeni Stok", v.GetRowCellValue(0, "STKSTATE"))
                     f.btnKaydet.PerformClick()
                     Assert.Contains("Kartlar Başarıyla Oluşturuldu ...", Ortam.Mesajlar)
                     ' TumUrunleriGetir reloads every card, so the warehouse, minimum amount and
                     ' day count can be read back from the saved card.
                     f.btnTumUrunleriGetir.PerformClick()
                     Dim r = Enumerable.Range(0, v.DataRowCount).First(Function(i) k1.Equals(v.GetRowCellValue(i, "STKKOD")))
                     Assert.Equal("D-TOPLU", v.GetRowCellValue(r, "DEPOKODU"))
                     Assert.Equal(40D, CDec(v.GetRowCellValue(r, "STKREZGIRSIPMINMIK")))
                     Assert.Equal(6, CInt(v.GetRowCellValue(r, "STKREZGIRSIPTEMGUN")))
                     f.Close()
                 End Sub)
        ' Sorting by description puts "Levha 1" (k1) first and "Levha 2" (k2) second. So Rows(1)
        ' is k2, with unit KG.
        Dim kartlar = Sql("SELECT STKKOD, STKCINSI, STKBIRIM, STKGENKDVNO FROM STKKART WHERE STKKOD IN (@p0, @p1) ORDER BY STKCINSI", k1, k2)
        Assert.Equal(2, kartlar.Rows.Count)
        Assert.Equal("KG", kartlar.Rows(1)!STKBIRIM)
        ' The chosen VAT number is kept; a blank one is saved as 1.
        Assert.Equal({2, 1}, kartlar.Rows.Cast(Of DataRow).Select(Function(r) CInt(r!STKGENKDVNO)).ToArray())
        ' The size amounts are stored in EBATLAR keyed by the card code.
        Dim ebat = Sql("SELECT EBATMIK1, EBATMIK2 FROM EBATLAR WHERE EBATKOD=@p0", k1).Rows(0)
        Assert.Equal(1200D, CDec(ebat!EBATMIK1))
        Assert.Equal(2500D, CDec(ebat!EBATMIK2))
    End Sub

    <Fact>
    Public Sub Toplu_HareketliKartVeCinsiBosSatirKaydiDurdurur()
        Dim hareketli = YeniKod(), yeni = YeniKod()
        KartEkle(hareketli, "Hareketli Toplu")
        Sql("INSERT INTO STKHAR(STKHARSTKKOD, STKHARGCFLAG, STKHARMIKTAR) VALUES(@p0, 1, 1)", hareketli)
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = TopluAc()
                     Dim v = f.GridViewTopluStokKarti
                     v.SetRowCellValue(0, "STKKOD", yeni) : v.SetRowCellValue(0, "STKCINSI", "Yeni Toplu")
                     ' Focuses row 1 before its code is set, because the code check acts on the
                     ' focused row.
                     v.FocusedRowHandle = 1
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     ' A code with movements asks a question. The queued Cancel clears the cell
                     ' back to "".
                     v.SetRowCellValue(1, "STKKOD", hareketli)
                     Assert.Equal("", v.GetRowCellValue(1, "STKKOD"))
                     ' With no answer queued the code is accepted. The row loads the existing
                     ' card's description and the state "Mevcut Stok".
                     v.SetRowCellValue(1, "STKKOD", hareketli)
                     Assert.Equal("Hareketli Toplu", v.GetRowCellValue(1, "STKCINSI"))
                     Assert.Equal("Mevcut Stok", v.GetRowCellValue(1, "STKSTATE"))
                     Ortam.Temizle()
                     f.btnKaydet.PerformClick()
                     ' Saving stops on the card with movements and leaves the focus on row 1.
                     Assert.Contains("Hareket Görmüş Stok Kartı Silme İşlemi Yapılamaz ...", Ortam.Mesajlar)
                     Assert.Equal(1, v.FocusedRowHandle)
                     v.DeleteRow(1)
                     ' Once row 1 is gone, a blank description on row 0 stops the save again.
                     v.SetRowCellValue(0, "STKCINSI", "")
                     Ortam.Temizle()
                     f.btnKaydet.PerformClick()
                     Assert.Contains("Lütfen Stok Kodu Belirtiniz ...", Ortam.Mesajlar)
                     f.Close()
                 End Sub)
        ' Neither failed save wrote any row, including row 0, which was complete at the first
        ' attempt.
        Assert.Equal(0, Sql("SELECT * FROM STKKART WHERE STKKOD=@p0", yeni).Rows.Count)
    End Sub

    <Fact>
    Public Sub Toplu_KontrolEtVeTumKartlariGetir()
        Dim var = YeniKod(), yok = YeniKod()
        KartEkle(var, "Kontrol Edilen")
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = TopluAc()
                     Dim v = f.GridViewTopluStokKarti
                     v.SetRowCellValue(0, "STKKOD", yok) : v.SetRowCellValue(0, "STKCINSI", "Yok") : v.SetRowCellValue(0, "STKBIRIM", "ADET")
                     ' Writing through the DataRow skips the view's cell-change handling. These
                     ' rows get a state only from Kontrol Et.
                     v.GetDataRow(1)!STKKOD = var : v.GetDataRow(1)!STKCINSI = "Kontrol Edilen" : v.GetDataRow(1)!STKBIRIM = "ADET"
                     ' Row 2 has a code and description but no unit.
                     v.GetDataRow(2)!STKKOD = YeniKod() : v.GetDataRow(2)!STKCINSI = "Birimsiz"
                     f.btnKontrolEt.PerformClick()
                     Assert.Equal("Yeni Stok", v.GetRowCellValue(0, "STKSTATE"))
                     Assert.Equal("Mevcut Stok", v.GetRowCellValue(1, "STKSTATE"))
                     ' The only message is the missing-unit one, and the focus moves to the row at
                     ' fault, row 2.
                     Assert.Equal({"Lütfen Birim Belirtiniz ..."}, Ortam.Mesajlar.ToArray())
                     Assert.Equal(2, v.FocusedRowHandle)
                     ' Once every filled row is complete, the blank filler rows raise nothing.
                     v.GetDataRow(2)!STKBIRIM = "ADET"
                     Ortam.Temizle()
                     f.btnKontrolEt.PerformClick()
                     Assert.Empty(Ortam.Mesajlar)
                     Assert.Equal("Yeni Stok", v.GetRowCellValue(2, "STKSTATE"))
                     f.btnTumUrunleriGetir.PerformClick()
                     ' After TumUrunleriGetir the grid holds exactly one row per card in STKKART,
                     ' so the filler rows are gone.
                     Assert.Equal(CInt(Sql("SELECT COUNT(*) FROM STKKART").Rows(0)(0)), v.DataRowCount)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Toplu_SatirAraclariVeTemizle()
        Ortam.UI(Sub()
                     Dim f = TopluAc()
                     Dim v = f.GridViewTopluStokKarti
                     v.SetRowCellValue(0, "STKKOD", "A1") : v.SetRowCellValue(1, "STKKOD", "B1")
                     v.FocusedRowHandle = 1
                     ' Yukari moves the focused row up, so B1 ends up in row 0.
                     f.btnYukari.PerformClick()
                     Assert.Equal("B1", v.GetRowCellValue(0, "STKKOD"))
                     ' Kopyala adds a copy of the focused row, giving 102 rows.
                     f.btnKopyala.PerformClick()
                     Assert.Equal(102, v.DataRowCount)
                     f.btnSatirEkle.PerformClick()
                     Assert.Equal(103, v.DataRowCount)
                     v.FocusedRowHandle = 0
                     ' SatirSil removes the focused row.
                     f.btnSatirSil.PerformClick()
                     Assert.Equal(102, v.DataRowCount)
                     ' Temizle restores the starting state: 101 rows, every code blank.
                     f.btnTemizle.PerformClick()
                     Assert.Equal(101, v.DataRowCount)
                     Assert.True(Enumerable.Range(0, 101).All(Function(i) v.GetRowCellValue(i, "STKKOD").ToString() = ""))
                     ' The column chooser is only opened, with nothing checked on it.
                     f.btnKolonSecimi.PerformClick()
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Toplu_StokSeciciKartiSatiraYukler()
        Dim kod = YeniKod()
        KartEkle(kod, "Seçilen Kart")
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = TopluAc()
                     Dim v = f.GridViewTopluStokKarti
                     v.FocusedRowHandle = 0
                     ' Focuses the STKKOD cell of row 0 and opens its in-place editor, which only
                     ' then exists as a child control of the grid.
                     v.FocusedColumn = v.Columns("STKKOD")
                     v.ShowEditor()
                     ' Finds that in-place ButtonEdit so its button can be pressed.
                     Dim ed = Alt(Of DevExpress.XtraEditors.ButtonEdit)(f.GridControl1)
                     Ortam.Acilinca(Of FrmListStk)(Sub(l)
                                                       l.txtAra.Text = kod
                                                       Tus(l.txtAra, Keys.Enter)
                                                       l.GridViewStokListesi.FocusedRowHandle = 0
                                                       Tus(l.GridControl1, Keys.Enter)
                                                   End Sub)
                     ' The first button opens the FrmListStk picker. The chosen card fills the
                     ' row's code and description and marks it "Mevcut Stok".
                     ed.PerformClick(ed.Properties.Buttons(0))
                     Assert.Equal(kod, v.GetRowCellValue(0, "STKKOD"))
                     Assert.Equal("Seçilen Kart", v.GetRowCellValue(0, "STKCINSI"))
                     Assert.Equal("Mevcut Stok", v.GetRowCellValue(0, "STKSTATE"))
                     f.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Depth-first search of c's descendants, checking each child before that child's own children.
    ''' It returns the first T found in Controls order and never tests c itself. It returns Nothing
    ''' when there is no match.
    ''' </summary>
    Private Shared Function Alt(Of T As Control)(c As Control) As T
        For Each x As Control In c.Controls
            If TypeOf x Is T Then Return CType(x, T)
            Dim y = Alt(Of T)(x)
            If y IsNot Nothing Then Return y
        Next
        Return Nothing
    End Function

    ' ---- FrmStkKodOlustur / FrmStkHizliTanim ----

    Private Shared Function TurEkle(onEk As String) As Integer
        ' Adds an active stock type whose code, name and code prefix are all onEk, and returns its
        ' ID from OUTPUT INSERTED.ID. With SAYACHANE 4 the KodOlustur assertions see four-digit
        ' counters: the prefix plus 0000 in the preview and 0001 when the code is transferred.
        Return CInt(Sql("INSERT INTO TSTKTURU(KOD, AD, KODONEKI, SAYACHANE, BASLANGICNO, SIRA, CINSSERBEST, AKTIF) OUTPUT INSERTED.ID VALUES(@p0, @p0, @p0, 4, 1, 1, 0, 1)", onEk).Rows(0)(0))
    End Function

    <Fact>
    Public Sub KodOlustur_SecimdenKodVeCinsUretir()
        ' "T" plus five hex digits: six characters that serve as both the type code and the code
        ' prefix.
        Dim onEk = YeniKod("T").Substring(0, 6)
        Dim tur = TurEkle(onEk)
        ' One required parameter, "Renk", for the type. Its value's description ends up in the
        ' generated description.
        Dim par = CInt(Sql("INSERT INTO TSTKPARAMETRE(STKTURUID, AD, SIRA, CINSONCELIK, CINSEEKLE, ZORUNLU, AKTIF) OUTPUT INSERTED.ID VALUES(@p0, 'Renk', 1, 1, 1, 1, 1)", tur).Rows(0)(0))
        Dim deger = CInt(Sql("INSERT INTO TSTKPARAMETREDEGER(PARAMETREID, KOD, ACIKLAMA, SIRA, AKTIF) OUTPUT INSERTED.ID VALUES(@p0, 'K', @p1, 1, 1)", par, onEk & " Kırmızı").Rows(0)(0))
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = CType(Ortam.MenudenAc(Grup, "Stok Kodu Oluştur"), FrmStkKodOlustur)
                     ' Picking the type shows the second selector for its parameter.
                     Ortam.AcilirdanSec(f.SecParametre1, tur)
                     Assert.True(f.SecParametre2.Visible)
                     f.BtnAktar.PerformClick()
                     ' Transferring without a value for the required parameter names it in the
                     ' message.
                     Assert.Contains("Renk seçilmelidir.", Ortam.Mesajlar)
                     Ortam.AcilirdanSec(f.SecParametre2, deger)
                     ' The preview shows counter 0000, so it does not use up a number from the
                     ' counter.
                     Assert.Equal(onEk & "0000", f.TxtKodOnizleme.Text)
                     Assert.Equal(onEk & " Kırmızı", f.TxtCinsOnizleme.Text)
                     f.BtnAktar.PerformClick()
                     ' Transferring takes number 0001, exposes the code and description, and
                     ' closes the form.
                     Assert.Equal(onEk & "0001", f.StokKodu)
                     Assert.Equal(onEk & " Kırmızı", f.StokCinsi)
                     Assert.True(f.IsDisposed)
                 End Sub)
        ' The counter row for the type now stores 1, the number just used.
        Assert.Equal(1L, CLng(Sql("SELECT SONNUMARA FROM TSTKKODSAYAC WHERE STKTURUID=@p0", tur).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub KodOlustur_HizliTanimlaTurEkler()
        Dim onEk = YeniKod("H").Substring(0, 6)
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = CType(Ortam.MenudenAc(Grup, "Stok Kodu Oluştur"), FrmStkKodOlustur)
                     ' Fills the quick form and posts its save click, so the save runs after the
                     ' form is shown.
                     Ortam.Acilinca(Of FrmStkHizliTanim)(Sub(h)
                                                            h.Kod.Text = onEk
                                                            h.Aciklama.Text = "Hızlı " & onEk
                                                            h.EditOnek.Text = onEk
                                                            h.BeginInvoke(New Action(Sub() h.BtnKaydet.PerformClick()))
                                                        End Sub)
                     ' The Plus-kind button on the type selector opens FrmStkHizliTanim.
                     Dim arti = f.SecParametre1.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)
                     f.SecParametre1.PerformClick(arti)
                     Dim id = CInt(Sql("SELECT ID FROM TSTKTURU WHERE KOD=@p0", onEk).Rows(0)(0))
                     ' The type saved in the quick form is selected in SecParametre1 at once.
                     Assert.Equal(id, CInt(f.SecParametre1.EditValue))
                     Assert.Empty(Ortam.Mesajlar)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub KodOlustur_HizliTanimBosDegeriReddederVeDegerEkler()
        Dim onEk = YeniKod("V").Substring(0, 6)
        Dim tur = TurEkle(onEk)
        Dim par = CInt(Sql("INSERT INTO TSTKPARAMETRE(STKTURUID, AD, SIRA, CINSONCELIK, CINSEEKLE, ZORUNLU, AKTIF) OUTPUT INSERTED.ID VALUES(@p0, 'Ölçü', 1, 1, 1, 1, 1)", tur).Rows(0)(0))
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = CType(Ortam.MenudenAc(Grup, "Stok Kodu Oluştur"), FrmStkKodOlustur)
                     ' Sets the type directly, which is enough for SecParametre2 to offer the
                     ' type's parameter.
                     f.SecParametre1.EditValue = tur
                     Ortam.Acilinca(Of FrmStkHizliTanim)(Sub(h) h.BeginInvoke(New Action(
                         Sub()
                             ' The first save, with an empty description, is rejected with "Bir
                             ' değer girin." The second save runs after the description is filled
                             ' in.
                             h.BtnKaydet.PerformClick()
                             h.Aciklama.Text = onEk & " Mavi"
                             h.BtnKaydet.PerformClick()
                         End Sub)))
                     Dim arti = f.SecParametre2.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)
                     ' The Plus button on the value selector opens the quick form for a new
                     ' parameter value.
                     f.SecParametre2.PerformClick(arti)
                     Assert.Contains("Bir değer girin.", Ortam.Mesajlar)
                     Dim id = CInt(Sql("SELECT ID FROM TSTKPARAMETREDEGER WHERE PARAMETREID=@p0 AND ACIKLAMA=@p1", par, onEk & " Mavi").Rows(0)(0))
                     ' The new value is selected, and the description preview already uses it.
                     Assert.Equal(id, CInt(f.SecParametre2.EditValue))
                     Assert.Equal(onEk & " Mavi", f.TxtCinsOnizleme.Text)
                     f.Close()
                 End Sub)
    End Sub

    ' ---- FrmImports ----

    <Fact>
    Public Sub Aktarim_TablodanSatirlariEslestirirVeKaydeder()
        Dim k1 = YeniKod(), k2 = YeniKod()
        ' Unique temp path for the spreadsheet that is built next.
        Dim dosya = IO.Path.Combine(IO.Path.GetTempPath(), YeniKod("ice") & ".xlsx")
        ' The spreadsheet a user would pick: a header row, then one card per row.
        Dim wb As Object = Activator.CreateInstance(Reflection.Assembly.Load("ClosedXML").GetType("ClosedXML.Excel.XLWorkbook"))
        ' Late-bound calls on Object into the workbook created by reflection.
        Dim ws As Object = wb.Worksheets.Add("Kartlar")
        ' Header names are in row 1. The importer maps by column index, so "0", "1" and "2" below
        ' mean Kod, Ad and En.
        ws.Cell(1, 1).Value = "Kod" : ws.Cell(1, 2).Value = "Ad" : ws.Cell(1, 3).Value = "En"
        ws.Cell(2, 1).Value = k1 : ws.Cell(2, 2).Value = "Aktarılan 1" : ws.Cell(2, 3).Value = 40.0
        ws.Cell(3, 1).Value = k2 : ws.Cell(3, 2).Value = "Aktarılan 2" : ws.Cell(3, 3).Value = 55.5
        wb.SaveAs(dosya)
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = TopluAc()
                     ' The wizard steps are posted so they run once the import form is shown.
                     Ortam.Acilinca(Of FrmImports)(Sub(i) i.BeginInvoke(New Action(
                         Sub()
                             ' The file the open-file dialog returns.
                             i.txtFile.Text = dosya
                             ' The file dialog is skipped, so the document and its sheet names are
                             ' loaded here the way picking a file would load them.
                             i.SpreadsheetControl1.LoadDocument(dosya)
                             For n = 0 To i.SpreadsheetControl1.Document.Sheets.Count - 1
                                 i.txtSheets.Properties.Items.Add(i.SpreadsheetControl1.Document.Sheets(n).Name)
                             Next
                             i.txtSheets.SelectedIndex = 0
                             ' Jumps straight to the field-mapping page.
                             i.WizardControl1.SelectedPage = i.tabAlan
                             Ortam.Bekle()
                             ' Each field's look-up cell: its editor, a pick from its drop-down list, then the cell is left.
                             Dim eslestir = Sub(alan As String, sutun As String)
                                                ' Focuses the mapping row for the field. First
                                                ' throws if the importer has no such field.
                                                i.GridView1.FocusedRowHandle = Enumerable.Range(0, i.GridView1.DataRowCount).First(Function(x) CStr(i.GridView1.GetRowCellValue(x, "ColumnName")) = alan)
                                                i.GridView1.FocusedColumn = i.GridView1.Columns.ColumnByFieldName("Field")
                                                i.GridView1.ShowEditor()
                                                ' Finds the open look-up editor inside the grid and
                                                ' picks the spreadsheet column by its index text.
                                                Ortam.AcilirdanSec(i.GridControl1.Controls.OfType(Of DataGridView)().First().Controls.OfType(Of DevExpress.XtraEditors.LookUpEdit)().First(), sutun)
                                                ' Closing the editor commits the picked column to
                                                ' the mapping row.
                                                i.GridView1.CloseEditor()
                                            End Sub
                             ' Code comes from column 0, description from 1, and STKEBTMIK1 from 2
                             ' (En).
                             eslestir("STKKOD", "0") : eslestir("STKCINSI", "1") : eslestir("STKEBTMIK1", "2")
                             ' The wizard's Next button is a non-public field of WizardControl,
                             ' read by reflection and clicked.
                             Dim ileri = CType(GetType(DevExpress.XtraWizard.WizardControl).GetField("btnNext", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(i.WizardControl1), Button)
                             ileri.PerformClick()
                         End Sub)))
                     ' DisaridanAl opens FrmImports. Afterwards the bulk grid holds exactly the
                     ' two imported rows in sheet order, in place of the 101 filler rows.
                     f.btnDisardanAl.PerformClick()
                     Dim v = f.GridViewTopluStokKarti
                     Assert.Equal(2, v.DataRowCount)
                     Assert.Equal(k1, v.GetRowCellValue(0, "STKKOD"))
                     Assert.Equal("Aktarılan 2", v.GetRowCellValue(1, "STKCINSI"))
                     ' 55.5 comes from the En cell of the second data row.
                     Assert.Equal(55.5D, CDec(v.GetRowCellValue(1, "STKEBTMIK1")))
                     f.btnKaydet.PerformClick()
                     Assert.Contains("Kartlar Başarıyla Oluşturuldu ...", Ortam.Mesajlar)
                     f.Close()
                 End Sub)
        ' Both imported cards were saved to STKKART.
        Assert.Equal(2, Sql("SELECT * FROM STKKART WHERE STKKOD IN (@p0, @p1)", k1, k2).Rows.Count)
    End Sub
End Class
