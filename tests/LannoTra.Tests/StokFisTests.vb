Imports System.Reflection
Imports DevExpress.XtraBars
Imports LannoTra

''' <summary>Stock slips: the slip list, the slip, the type picker, the stock's movements, last prices.</summary>
Public Class StokFisTests
    ''' <summary>A designer member (Friend) of a form, read by name.</summary>
    Private Shared Function Uye(f As Object, ad As String) As Object
        ' Searches instance members of any visibility, so designer controls declared Friend or
        ' Private are found as well as public ones.
        Const B = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p = f.GetType().GetProperty(ad, B)
        ' Tries a property first and falls back to a field of the same name; if neither exists,
        ' GetField returns Nothing and the GetValue call throws NullReferenceException. The result
        ' is Object, so callers such as Uye(fis, "txtstkfisrefno").Text rely on late binding to
        ' reach Text.
        Return If(p IsNot Nothing, p.GetValue(f), f.GetType().GetField(ad, B).GetValue(f))
    End Function

    ''' <summary>
    ''' Clicks a toolbar or menu item by its member name, as if the user pressed it. The member must
    ''' be a BarItem, or the CType throws InvalidCastException.
    ''' </summary>
    Private Shared Sub Tikla(f As Object, oge As String)
        CType(Uye(f, oge), BarItem).PerformClick()
        ' Ortam.Bekle follows every click here, so the caller's next assertion comes after the
        ' click's handler has been given its turn.
        Ortam.Bekle()
    End Sub

    ''' <summary>A double click on the grid of view gv (the grid and the view raise DoubleClick).</summary>
    Private Shared Sub CiftTikla(gv As DevExpress.XtraGrid.Views.Grid.GridView)
        ' GridDoubleClick is looked up on the view's runtime type as a non-public instance method
        ' and called with a Nothing sender. If that type has no such method, GetMethod returns
        ' Nothing and the call throws NullReferenceException.
        gv.GetType().GetMethod("GridDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(gv, {Nothing, EventArgs.Empty})
        Ortam.Bekle()
    End Sub

    ''' <summary>
    ''' Returns the most recently opened form of type T, or Nothing when none is open. Tests use it
    ''' for forms that a click shows without the caller getting a reference back.
    ''' </summary>
    Private Shared Function AcikForm(Of T As Form)() As T
        ' Application.OpenForms lists forms in the order they were opened, so LastOrDefault picks
        ' the newest one when several of the same type are open.
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>A stock card and a warehouse for one test.</summary>
    Private Shared Sub Veri(stk As String, depo As String)
        ' The warehouse code is reused as its name, because @p0 fills both columns.
        Ortam.Sorgu("INSERT INTO DEPO (DEPKOD, DEPADI) VALUES (@p0, @p0)", depo)
        ' The stock name is "Ürün " followed by the code, and the unit is always ADET. The tests
        ' assert those exact texts, for example "Ürün S10-1" and "ADET".
        Ortam.Sorgu("INSERT INTO STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES (@p0, @p1, 'ADET')", stk, "Ürün " & stk)
    End Sub

    ''' <summary>Enters one line (stock code, quantity, price) in row satir.</summary>
    Private Shared Sub Satir(fis As FrmStkFis, satir As Integer, stk As String, miktar As Decimal, fiyat As Decimal)
        ' The row is focused before any cell is set, so the form's cell-change handling works on
        ' the row being edited. The code goes in first, then the quantity, then the price; the
        ' first test shows that this order yields a total of 10 for quantity 5 at price 2.
        Dim gv = fis.GridViewsStokFisKalem
        gv.FocusedRowHandle = satir
        gv.SetRowCellValue(satir, "STKHARSTKKOD", stk)
        gv.SetRowCellValue(satir, "STKHARMIKTAR", miktar)
        gv.SetRowCellValue(satir, "STKHARFIYAT", fiyat)
    End Sub

    ''' <summary>A saved slip of the type found by ara, with one line; returns its reference number.</summary>
    Private Shared Function KayitliFis(ara As String, depo As String, stk As String, miktar As Decimal, fiyat As Decimal) As Integer
        ' Ortam.YeniFis picks the slip type by the text in ara, such as "GIRIS Giriş", "CIKIS
        ' Çıkış" or "OZGIRIS".
        Dim fis = Ortam.YeniFis(ara)
        fis.txtstkfisanadepo.Text = depo
        Satir(fis, 0, stk, miktar, fiyat)
        ' No answer is queued before the click, yet the slip is saved. The tests therefore treat
        ' an empty Ortam.Yanitlar as agreeing to the save question.
        Tikla(fis, "btnKaydet")
        ' The reference number is read only after the save, when the form has filled it in.
        Dim refno = CInt(Uye(fis, "txtstkfisrefno").Text)
        fis.Close()
        Return refno
    End Function

    ''' <summary>
    ''' Returns a slip's lines in line-number order, so row 0 is the first line entered.
    ''' </summary>
    Private Shared Function Satirlar(refno As Integer) As DataTable
        Return Ortam.Sorgu("SELECT * FROM STKHAR WHERE STKHARREFNO = @p0 ORDER BY STKHARSIRANO", refno)
    End Function

    ''' <summary>
    ''' Covers a new incoming slip from start to finish: code lookup, the line total, the currency
    ''' total, the save dialog sequence, the saved header and line, and paging to the first slip of
    ''' the same type.
    ''' </summary>
    <Fact>
    Public Sub YeniFis_KodlaSatirGirilirTutarHesaplanirKaydedilir()
        ' Each test body runs as a delegate passed to Ortam.UI. Every test starts with
        ' Ortam.Temizle and then seeds its own codes, numbered S10-n and D10-n, so the tests do
        ' not share rows.
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-1", "D10-1")
                     Dim fis = Ortam.YeniFis("GIRIS Giriş")
                     ' The title shows the type code of the slip that was chosen.
                     Assert.Contains("GIRIS", fis.Text)
                     fis.txtstkfisanadepo.Text = "D10-1"
                     ' The code is typed in lower case. The next assertion shows that it is stored
                     ' as the card's upper-case code "S10-1".
                     Satir(fis, 0, "s10-1", 5D, 2D)
                     Dim gv = fis.GridViewsStokFisKalem
                     Assert.Equal("S10-1", gv.GetRowCellValue(0, "STKHARSTKKOD"))
                     Assert.Equal("Ürün S10-1", gv.GetRowCellValue(0, "STKHARSTKCINS"))
                     Assert.Equal("ADET", gv.GetRowCellValue(0, "STKHARSTKBRM"))
                     ' The line total is quantity × price: 5 × 2 = 10.
                     Assert.Equal(10D, CDec(gv.GetRowCellValue(0, "STKHARTUTAR")))
                     ' The apostrophe checks that the description is written with parameters and
                     ' survives the save unchanged.
                     gv.SetRowCellValue(0, "STKHARACIKLAMA", "Ali'nin")
                     gv.SetRowCellValue(0, "STKHARDOVTUTAR", 3D)
                     Tikla(fis, "btnKaydet")
                     ' With no queued answers, the save asks for confirmation and then reports
                     ' success. These are the only two messages the save produces.
                     Assert.Equal(New String() {"Kaydetmek istiyor musunuz?", "Kayıt başarıyla kaydedildi."}, Ortam.Mesajlar.ToArray())
                     Dim refno = CInt(Uye(fis, "txtstkfisrefno").Text)
                     Dim baslik = Ortam.Sorgu("SELECT * FROM STKFIS WHERE STKFISREFNO = @p0", refno).Rows(0)
                     ' A GIRIS slip is saved with STKFISTIPI 1 and STKFISGCFLAG 1. The btnilk
                     ' check below relies on this type number.
                     Assert.Equal(1, CInt(baslik!STKFISTIPI))
                     Assert.Equal(1, CInt(baslik!STKFISGCFLAG))
                     ' The header currency total equals the single line's currency amount, 3.
                     Assert.Equal(3D, CDec(baslik!STKFISDOVTOP))
                     Dim har = Satirlar(refno)
                     Assert.Equal(1, har.Rows.Count)
                     Assert.Equal("Ali'nin", har.Rows(0)!STKHARACIKLAMA)
                     ' The header's main warehouse is copied onto each saved line.
                     Assert.Equal("D10-1", har.Rows(0)!STKHARANADEPO)
                     Assert.Equal(5D, CDec(har.Rows(0)!STKHARMIKTAR))
                     Assert.Equal(10D, CDec(har.Rows(0)!STKHARTUTAR))
                     ' the saved slip pages among the slips of its type
                     Tikla(fis, "btnilk")
                     ' Moving to the first slip adds no message, so the count stays at the two
                     ' from the save.
                     Assert.Equal(2, Ortam.Mesajlar.Count)
                     ' btnilk loads the lowest reference number among type 1 slips. That may
                     ' belong to another test's slip rather than this one.
                     Assert.Equal(CInt(Ortam.Sorgu("SELECT MIN(STKFISREFNO) AS R FROM STKFIS WHERE STKFISTIPI = 1").Rows(0)!R).ToString(), Uye(fis, "txtstkfisrefno").Text)
                     fis.Close()
                 End Sub)
    End Sub
    ''' <summary>
    ''' Checks that the slip list shows the saved slip with its type code and its lines, and that
    ''' Duzenle opens that slip in an edit form.
    ''' </summary>
    <Fact>
    Public Sub Liste_FisVeSatirlariniGosterirFisAcilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-2", "D10-2")
                     Dim refno = KayitliFis("GIRIS Giriş", "D10-2", "S10-2", 3D, 4D)
                     ' Clearing again discards the save's messages, so the final Assert.Empty
                     ' covers only the work done in the list.
                     Ortam.Temizle()
                     Dim liste = CType(Ortam.MenudenAc("Stok Fişleri", "Stok Fiş Listesi"), FrmListStkFis)
                     Dim gv = liste.GridViewFisListesi
                     ' First throws if the saved slip is missing from the list, so the test fails
                     ' there rather than on a later cell read.
                     Dim satir = Enumerable.Range(0, gv.DataRowCount).First(Function(i) CInt(gv.GetRowCellValue(i, "STKFISREFNO")) = refno)
                     ' Focusing the slip row is what fills the lower lines grid checked below.
                     gv.FocusedRowHandle = satir
                     Assert.Equal("GIRIS", gv.GetRowCellValue(satir, "STKFTKOD"))
                     Dim kalem = liste.GridViewUrunFisKalemListesi
                     Assert.Equal(1, kalem.DataRowCount)
                     Assert.Equal("S10-2", kalem.GetRowCellValue(0, "STKHARSTKKOD"))
                     Dim acilan As FrmStkFis = Nothing, stok As Object = Nothing, cariSutunu As Boolean
                     ' Ortam.Acilinca takes a callback that the tests use to reach the FrmStkFis
                     ' that btnDuzenle opens. Closing through BeginInvoke queues the Close, so it
                     ' runs after the callback returns.
                     Ortam.Acilinca(Of FrmStkFis)(Sub(f)
                                                      acilan = f : stok = f.GridViewsStokFisKalem.GetRowCellValue(0, "STKHARSTKKOD")
                                                      ' GridCARKOD is read by name because the test checks
                                                      ' the column's visibility, not its value.
                                                      cariSutunu = CType(Uye(f, "GridCARKOD"), DevExpress.XtraGrid.Columns.GridColumn).Visible
                                                      f.BeginInvoke(New Action(AddressOf f.Close))
                                                  End Sub)
                     Tikla(liste, "btnDuzenle")
                     Assert.Equal("S10-2", stok)
                     Assert.True(cariSutunu)
                     Assert.Equal(refno.ToString(), Uye(acilan, "txtstkfisrefno").Text)
                     Assert.Empty(Ortam.Mesajlar)
                     liste.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Walks the save checks in the order the form applies them, one failed save per case, so the
    ''' messages arrive in a fixed order. It then cancels the save question and the close question.
    ''' </summary>
    <Fact>
    Public Sub Kaydet_EksikVeHataliAlanlarReddedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-3", "D10-3")
                     ' The CIKIS type is needed because the balance check only concerns outgoing
                     ' slips.
                     Dim fis = Ortam.YeniFis("CIKIS Çıkış")
                     ' no line
                     fis.txtstkfisanadepo.Text = "D10-3"
                     Tikla(fis, "btnKaydet")
                     ' no main warehouse
                     fis.txtstkfisanadepo.Text = ""
                     Satir(fis, 0, "S10-3", 2D, 5D)
                     Tikla(fis, "btnKaydet")
                     ' unknown warehouse
                     fis.txtstkfisanadepo.Text = "YOK10"
                     Tikla(fis, "btnKaydet")
                     ' more than the balance on an outgoing slip, when the parameter asks for the check
                     fis.txtstkfisanadepo.Text = "D10-3"
                     ' The parameter row is shared by every test that reads it, so the Finally
                     ' block removes it even if the click throws. The value '0' is what this test
                     ' uses to switch the balance check on.
                     Ortam.Sorgu("INSERT INTO TPARAMETRE (PARGRUP, PARADI, PARDEGER) VALUES ('Stok', 'GDepoKartBakiyeKontroluOnayFlagi', '0')")
                     Try
                         Tikla(fis, "btnKaydet")
                     Finally
                         Ortam.Sorgu("DELETE FROM TPARAMETRE WHERE PARGRUP = 'Stok' AND PARADI = 'GDepoKartBakiyeKontroluOnayFlagi'")
                     End Try
                     ' Exactly four messages show that none of the four saves reached the save
                     ' question.
                     Assert.Equal(4, Ortam.Mesajlar.Count)
                     Assert.Equal("Kayıt Edilecek Kalem Bilgisi Bulunamadı ...", Ortam.Mesajlar(0))
                     Assert.Equal("Lütfen Ana Depo Giriniz ...", Ortam.Mesajlar(1))
                     Assert.Equal("Belirtmiş Olduğunuz Ana Depo Kodu Bulunamadı ...", Ortam.Mesajlar(2))
                     ' StartsWith is used because the balance message continues past this text.
                     Assert.StartsWith("Depo Bakiyesi Sıfırın Altına Düşüyor ...", Ortam.Mesajlar(3))
                     ' None of the rejected saves wrote a line.
                     Assert.Equal(0, Ortam.Sorgu("SELECT * FROM STKHAR WHERE STKHARSTKKOD = 'S10-3'").Rows.Count)
                     ' cancelled at the question: nothing saved, the slip stays open with its changes
                     Ortam.Temizle()
                     ' A hand-written incoming movement with reference -10 makes the line count
                     ' for S10-3 exactly one. After the cancelled save below, the count is still
                     ' one, which shows that no line was written.
                     Ortam.Sorgu("INSERT INTO STKHAR (STKHARREFNO, STKHARSTKKOD, STKHARGCFLAG, STKHARMIKTAR, STKHARANADEPO, STKHARTAR) VALUES (-10, 'S10-3', 1, 10, 'D10-3', '20260101')")
                     ' Cancel is the answer to "Kaydetmek istiyor musunuz?", so the save stops at
                     ' the question.
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     Tikla(fis, "btnKaydet")
                     Assert.Equal(New String() {"Kaydetmek istiyor musunuz?"}, Ortam.Mesajlar.ToArray())
                     Assert.Equal(1, Ortam.Sorgu("SELECT * FROM STKHAR WHERE STKHARSTKKOD = 'S10-3'").Rows.Count)
                     ' This Cancel answers the unsaved-changes question raised by Close, so the
                     ' form stays visible.
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     fis.Close()
                     Assert.True(fis.Visible)
                     Assert.Equal("Kaydedilmemiş değişiklikler var. Kaydetmeden kapatmak istiyor musunuz?", Ortam.Mesajlar.Last())
                     ' The queue is now empty, and this second Close does close the form. An empty
                     ' queue is therefore taken as yes here too.
                     fis.Close()
                     Assert.False(fis.Visible)
                 End Sub)
    End Sub
    ''' <summary>Opens a saved slip as its callers do (FrmListStkFis, FrmDetayStk): New, EskiStkFis, Show.</summary>
    Private Shared Function FisAc(refno As Integer) As FrmStkFis
        Dim fis As New FrmStkFis
        ' EskiStkFis loads the saved slip before Show. Ortam.Bekle then gives the shown form its
        ' turn before the caller reads it.
        fis.EskiStkFis(refno)
        fis.Show()
        Ortam.Bekle()
        Return fis
    End Function

    ''' <summary>
    ''' Saves a copy of a slip under a new reference number, then pages through the slips of the
    ''' same type with previous, next and last, including running past the end.
    ''' </summary>
    <Fact>
    Public Sub FarkliKaydetVeGezinme_YeniFisOlusturulurIlkSonOncekiSonraki()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-4", "D10-4")
                     ' OZGIRIS slips are counted under STKFISTIPI 4, as the closing btnilk check
                     ' shows.
                     Dim ilk = KayitliFis("OZGIRIS", "D10-4", "S10-4", 7D, 1D)
                     Dim fis = FisAc(ilk)
                     ' Save As clears the reference number, so the next btnKaydet inserts a new
                     ' slip instead of updating the loaded one.
                     Tikla(fis, "btnFarkliKaydet")
                     Assert.Equal("", Uye(fis, "txtstkfisrefno").Text)
                     Tikla(fis, "btnKaydet")
                     Dim kopya = CInt(Uye(fis, "txtstkfisrefno").Text)
                     ' The copy gets a higher number than the original, and both keep their own
                     ' line with quantity 7.
                     Assert.True(kopya > ilk)
                     Assert.Equal(7D, CDec(Satirlar(kopya).Rows(0)!STKHARMIKTAR))
                     Assert.Equal(7D, CDec(Satirlar(ilk).Rows(0)!STKHARMIKTAR))
                     fis.Close()
                     ' navigation runs over the slips of the same type
                     fis = FisAc(kopya)
                     ' Previous from the copy lands on the original. This relies on no other type
                     ' 4 slip lying between the two numbers.
                     Tikla(fis, "btnonceki")
                     Assert.Equal(ilk.ToString(), Uye(fis, "txtstkfisrefno").Text)
                     Tikla(fis, "btnsonraki")
                     Assert.Equal(kopya.ToString(), Uye(fis, "txtstkfisrefno").Text)
                     ' The copy is the newest type 4 slip, so Last stays on it.
                     Tikla(fis, "btnson")
                     Assert.Equal(kopya.ToString(), Uye(fis, "txtstkfisrefno").Text)
                     Ortam.Temizle()
                     ' Next past the last slip shows "Kayıt Bulunamadı ..." exactly once.
                     Tikla(fis, "btnsonraki")
                     Assert.Equal(New String() {"Kayıt Bulunamadı ..."}, Ortam.Mesajlar.ToArray())
                     Tikla(fis, "btnilk")
                     Assert.Equal(CInt(Ortam.Sorgu("SELECT MIN(STKFISREFNO) AS R FROM STKFIS WHERE STKFISTIPI = 4").Rows(0)!R).ToString(), Uye(fis, "txtstkfisrefno").Text)
                     fis.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Checks that a transferred slip cannot be deleted, and that deletion asks two questions.
    ''' Answering OK to the second question keeps the slip, while Cancel lets the delete go ahead.
    ''' </summary>
    <Fact>
    Public Sub Sil_IkiKezSorulurSilinirAktarilmisFisReddedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-5", "D10-5")
                     Dim refno = KayitliFis("GIRIS Giriş", "D10-5", "S10-5", 1D, 1D)
                     Dim aktarilan = KayitliFis("GIRIS Giriş", "D10-5", "S10-5", 2D, 1D)
                     ' Setting STKFISTRNTIPI to 1 is what marks the second slip as transferred for
                     ' the delete check.
                     Ortam.Sorgu("UPDATE STKFIS SET STKFISTRNTIPI = 1 WHERE STKFISREFNO = @p0", aktarilan)
                     Ortam.Temizle()
                     Dim fis = FisAc(aktarilan)
                     Tikla(fis, "btnsil")
                     ' The refusal is the only message, so no delete question was asked for the
                     ' transferred slip.
                     Assert.Equal(New String() {"Transfer Edilmiş Fiş Üzerinde Silme İşlemi Yapılamaz ..."}, Ortam.Mesajlar.ToArray())
                     fis.Close()
                     ' "abort?" answered yes keeps the slip
                     fis = FisAc(refno)
                     Ortam.Temizle()
                     ' The first OK confirms the delete, and the second OK answers yes to
                     ' interrupting it, so the slip survives.
                     Ortam.Yanitlar.Enqueue(DialogResult.OK) : Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     Tikla(fis, "btnsil")
                     Assert.Equal(1, Ortam.Sorgu("SELECT * FROM STKFIS WHERE STKFISREFNO = @p0", refno).Rows.Count)
                     ' OK to the delete question and Cancel to the interrupt question let the
                     ' delete run.
                     Ortam.Yanitlar.Enqueue(DialogResult.OK) : Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     Tikla(fis, "btnsil")
                     Assert.Equal(New String() {"Kaydı silmek istiyor musunuz?", "Silme İşlemini Kesmek İster Misiniz ...",
                                  "Kaydı silmek istiyor musunuz?", "Silme İşlemini Kesmek İster Misiniz ...", "Kayıt başarıyla silindi."}, Ortam.Mesajlar.ToArray())
                     Assert.Equal(0, Ortam.Sorgu("SELECT * FROM STKFIS WHERE STKFISREFNO = @p0", refno).Rows.Count)
                     ' Both the header and its lines are removed, while the transferred slip's
                     ' line stays.
                     Assert.Equal(0, Satirlar(refno).Rows.Count)
                     Assert.Equal(1, Satirlar(aktarilan).Rows.Count)
                     ' After the delete, the form clears the reference number.
                     Assert.Equal("", Uye(fis, "txtstkfisrefno").Text)
                     fis.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Saves 10 in and 4 out for one stock and checks the movement screen: the incoming, outgoing,
    ''' per-warehouse and monthly grids. It also checks opening the source slip or invoice from a
    ''' movement, and the stock card and export buttons.
    ''' </summary>
    <Fact>
    Public Sub StokHareketleri_GirisCikisVeDepoBakiyesiGosterilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-6", "D10-6")
                     Dim giris = KayitliFis("GIRIS Giriş", "D10-6", "S10-6", 10D, 3D)
                     ' Balance for D10-6: 10 in minus 4 out is 6, which the warehouse and monthly
                     ' grids assert.
                     KayitliFis("CIKIS Çıkış", "D10-6", "S10-6", 4D, 5D)
                     Ortam.Temizle()
                     Dim fis = FisAc(giris)
                     ' The form's bekle member is read as a Boolean and is expected to be False
                     ' once the slip has opened.
                     Assert.False(CBool(Uye(fis, "bekle")))
                     ' btnhareketler shows the movements of the focused line's stock, so row 0 is
                     ' focused first.
                     fis.GridViewsStokFisKalem.FocusedRowHandle = 0
                     Tikla(fis, "btnhareketler")
                     Dim detay = AcikForm(Of FrmDetayStk)()
                     Assert.NotNull(detay)
                     Dim gir = CType(Uye(detay, "GridViewDetayStk"), DevExpress.XtraGrid.Views.Grid.GridView)
                     Assert.Equal(1, gir.DataRowCount)
                     Assert.Equal(10D, CDec(gir.GetRowCellValue(0, "GIREN")))
                     Dim cik = CType(Uye(detay, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                     Assert.Equal(1, cik.DataRowCount)
                     ' The outgoing grid also names its quantity column GIREN. It holds the 4 from
                     ' the CIKIS slip.
                     Assert.Equal(4D, CDec(cik.GetRowCellValue(0, "GIREN")))
                     Dim depolar = CType(Uye(detay, "GridView3"), DevExpress.XtraGrid.Views.Grid.GridView)
                     Assert.Equal("D10-6", depolar.GetRowCellValue(0, "STKDEPO"))
                     Assert.Equal(6D, CDec(depolar.GetRowCellValue(0, "BAKIYE")))
                     ' the slip behind an incoming movement opens
                     fis.Close()
                     Dim acilan As String = Nothing
                     Ortam.Acilinca(Of FrmStkFis)(Sub(f)
                                                      acilan = Uye(f, "txtstkfisrefno").Text
                                                      f.BeginInvoke(New Action(AddressOf f.Close))
                                                  End Sub)
                     gir.FocusedRowHandle = 0
                     ' Double-clicking an incoming movement of a plain slip opens that slip, and
                     ' the callback records its number.
                     CiftTikla(gir)
                     Ortam.Bekle()
                     Assert.Equal(giris.ToString(), acilan)
                     ' monthly balances; the stock card opens from the bar
                     Dim aylik = CType(Uye(detay, "GridView5"), DevExpress.XtraGrid.Views.Grid.GridView)
                     ' The slips were saved without setting a date, and the expected period is the
                     ' current month. In .NET the "/" in this format string is the current
                     ' culture's date separator, so the expected text follows the culture the test
                     ' runs under.
                     Assert.Equal(Date.Today.ToString("yyyy/MM"), aylik.GetRowCellValue(0, "DONEM"))
                     Assert.Equal(6D, CDec(aylik.GetRowCellValue(0, "BAKIYE")))
                     Dim kart As String = Nothing
                     Ortam.Acilinca(Of FrmStkKart2)(Sub(k)
                                                        kart = k.Controls.Find("txtstkkod", True)(0).Text
                                                        k.BeginInvoke(New Action(AddressOf k.Close))
                                                    End Sub)
                     ' btnUrunKarti opens the stock card of the stock shown, and the callback
                     ' records its code.
                     Tikla(detay, "btnUrunKarti")
                     Assert.Equal("S10-6", kart)
                     Dim disa As String = Nothing
                     Ortam.Acilinca(Of ObredexForms.FrmExport)(Sub(f)
                                                                   disa = f.Text
                                                                   f.BeginInvoke(New Action(AddressOf f.Close))
                                                               End Sub)
                     Tikla(detay, "btnDisaVer")
                     Assert.NotNull(disa)
                     Assert.Empty(Ortam.Mesajlar)
                     detay.Close()
                     ' an incoming movement made from an invoice opens that invoice
                     Ortam.Sorgu("UPDATE STKFIS SET STKFISKAYNAK=3 WHERE STKFISREFNO=@p0", giris)
                     Ortam.Sorgu("INSERT INTO FATFIS (FATFISREFNO, FATFISSTKREFNO) VALUES (@p0, @p1)", giris + 900000, giris)
                     ' A new FrmDetayStk is created so the grid is read again after the two
                     ' database changes above.
                     detay = New FrmDetayStk("S10-6")
                     detay.Show()
                     gir = CType(Uye(detay, "GridViewDetayStk"), DevExpress.XtraGrid.Views.Grid.GridView)
                     Dim fatura As String = Nothing
                     Ortam.Acilinca(Of ObredexFaturaForms.FrmFatura)(Sub(f)
                                                                         fatura = f.Controls.Find("txtFATFISREFNO", True)(0).Text
                                                                         f.BeginInvoke(New Action(AddressOf f.Close))
                                                                     End Sub)
                     gir.FocusedRowHandle = 0
                     CiftTikla(gir)
                     Ortam.Bekle()
                     ' The expected number is the FATFISREFNO, giris + 900000, not the slip's own
                     ' number. This shows the invoice form was opened, not the slip.
                     Assert.Equal((giris + 900000).ToString(), fatura)
                     detay.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Checks that the last-price picker lists the single earlier purchase, and that choosing it
    ''' puts that price on the line.
    ''' </summary>
    <Fact>
    Public Sub SonSatinAlinanFiyat_SecilenFiyatSatiraGelir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-7", "D10-7")
                     KayitliFis("GIRIS Giriş", "D10-7", "S10-7", 2D, 8.5D)
                     Ortam.Temizle()
                     Dim fis = Ortam.YeniFis("CIKIS Çıkış")
                     ' A price of 0 is entered so the price asserted later can only have come from
                     ' the picker.
                     Satir(fis, 0, "S10-7", 3D, 0D)
                     Dim satirlar As Integer = -1
                     ' The callback runs inside the click that opens the picker. It counts the
                     ' rows and double-clicks the first one before the click returns.
                     Ortam.Acilinca(Of FrmStkSonFiyat)(Sub(f)
                                                           Dim gv = CType(Uye(f, "GridViewUrunDetayBilgi"), DevExpress.XtraGrid.Views.Grid.GridView)
                                                           satirlar = gv.DataRowCount
                                                           gv.FocusedRowHandle = 0
                                                           CiftTikla(gv)
                                                       End Sub)
                     ' BarButtonItem1 is the member that opens FrmStkSonFiyat.
                     Tikla(fis, "BarButtonItem1")
                     Assert.Equal(1, satirlar)
                     Assert.Equal(8.5D, CDec(fis.GridViewsStokFisKalem.GetRowCellValue(0, "STKHARFIYAT")))
                     ' The total is recomputed from the picked price: 3 × 8.5 = 25.5.
                     Assert.Equal(25.5D, CDec(fis.GridViewsStokFisKalem.GetRowCellValue(0, "STKHARTUTAR")))
                     ' This OK answers the unsaved-changes question that Close asks.
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     fis.Close()
                 End Sub)
    End Sub
    ''' <summary>
    ''' Checks barcode lookup, conversion between the first and second units, a VAT-inclusive price
    ''' type and the footer totals. It also checks that a price number with no price row is refused.
    ''' </summary>
    <Fact>
    Public Sub Satir_BarkodlaBirimCevrimiVeKdvDahilFiyatTipi()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-8", "D10-8")
                     ' KOLI is the second unit, with STKBRM2CAR 1 and STKBRM2BOL 12. The second
                     ' quantity is the first × 1 / 12, and the first is the second × 12 / 1.
                     Ortam.Sorgu("UPDATE STKKART SET STKBIRIM2 = 'KOLI', STKBRM2CAR = 1, STKBRM2BOL = 12 WHERE STKKOD = 'S10-8'")
                     Ortam.Sorgu("INSERT INTO STKBARKOD (STKBARKOD, STKBARSTKKOD) VALUES ('8690108', 'S10-8')")
                     ' Price number 2 is 118 with STKFIYKDVFLAG 1 and rate 18. The line receives
                     ' 118 / 1.18 = 100.
                     Ortam.Sorgu("INSERT INTO STKFIYAT (STKFIYSTKKOD, STKFIYNO, STKFIYTUTAR, STKFIYKDVFLAG, STKFIYKDVNO) VALUES ('S10-8', 2, 118, 1, 18)")
                     Dim fis = Ortam.YeniFis("GIRIS Giriş")
                     Dim gv = fis.GridViewsStokFisKalem
                     gv.FocusedRowHandle = 0
                     ' A barcode typed into the code cell resolves to its stock code, and the
                     ' barcode is kept in STKHARBARKOD.
                     gv.SetRowCellValue(0, "STKHARSTKKOD", "8690108")
                     Assert.Equal("S10-8", gv.GetRowCellValue(0, "STKHARSTKKOD"))
                     Assert.Equal("8690108", gv.GetRowCellValue(0, "STKHARBARKOD"))
                     gv.SetRowCellValue(0, "STKHARMIKTAR", 24D)
                     ' 24 × 1 / 12 = 2 in the second unit.
                     Assert.Equal(2D, CDec(gv.GetRowCellValue(0, "STKHARMIKTAR2")))
                     gv.FocusedRowHandle = 1
                     gv.SetRowCellValue(1, "STKHARSTKKOD", "S10-8")
                     gv.SetRowCellValue(1, "STKHARMIKTAR2", 3D)
                     ' Entering 3 in the second unit gives 3 × 12 = 36 in the first unit.
                     Assert.Equal(36D, CDec(gv.GetRowCellValue(1, "STKHARMIKTAR")))
                     gv.FocusedRowHandle = 0
                     gv.SetRowCellValue(0, "STKHARFIYTIP", "2")
                     ' Choosing price type 2 turns the VAT-inclusive 118 into 100. The total is 24
                     ' × 100 = 2400.
                     Assert.Equal(100D, CDec(gv.GetRowCellValue(0, "STKHARFIYAT")))
                     Assert.Equal(2400D, CDec(gv.GetRowCellValue(0, "STKHARTUTAR")))
                     ' The quantity footer adds both lines, 24 + 36 = 60. The goods footer stays
                     ' 2400 because the second line has no price.
                     Assert.Equal(60D, CDec(CType(Uye(fis, "txttopmik"), DevExpress.XtraEditors.BaseEdit).EditValue))
                     Assert.Equal(2400D, CDec(CType(Uye(fis, "txttopmal"), DevExpress.XtraEditors.BaseEdit).EditValue))
                     ' a price number with no price row is refused
                     gv.SetRowCellValue(0, "STKHARFIYTIP", "5")
                     ' The refused price number raises a single message and leaves the earlier
                     ' price of 100 in place.
                     Assert.Equal(New String() {"5 Nolu Fiyat Bulunamadı ..."}, Ortam.Mesajlar.ToArray())
                     Assert.Equal(100D, CDec(gv.GetRowCellValue(0, "STKHARFIYAT")))
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     fis.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' When the card has STKOTOCIKFIY set, entering only the code on an outgoing slip fills in the
    ''' name, price number 1's amount and a quantity of 1, with no message.
    ''' </summary>
    <Fact>
    Public Sub CikisSatiri_KodOnceGirilinceAdFiyatVeMiktarGelir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-16", "D10-16")
                     Ortam.Sorgu("UPDATE STKKART SET STKOTOCIKFIY = 1 WHERE STKKOD = 'S10-16'")
                     ' Price number 1 is 12.5 with the VAT flag 0, so the line receives 12.5
                     ' unchanged.
                     Ortam.Sorgu("INSERT INTO STKFIYAT (STKFIYSTKKOD, STKFIYNO, STKFIYTUTAR, STKFIYKDVFLAG, STKFIYKDVNO) VALUES ('S10-16', 1, 12.5, 0, 0)")
                     Dim fis = Ortam.YeniFis("CIKIS Çıkış")
                     Dim gv = fis.GridViewsStokFisKalem
                     gv.FocusedRowHandle = 0
                     gv.SetRowCellValue(0, "STKHARSTKKOD", "S10-16")
                     Assert.Empty(Ortam.Mesajlar)
                     Assert.Equal("Ürün S10-16", gv.GetRowCellValue(0, "STKHARSTKCINS"))
                     Assert.Equal(12.5D, CDec(gv.GetRowCellValue(0, "STKHARFIYAT")))
                     Assert.Equal(1D, CDec(gv.GetRowCellValue(0, "STKHARMIKTAR")))
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     fis.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' From a new CIKIS slip, the slip list opened by btnFisListesi loads the double-clicked slip
    ''' into the same form. The form then takes that slip's type.
    ''' </summary>
    <Fact>
    Public Sub FisListesiF7_SecilenFisAcilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-9", "D10-9")
                     Dim refno = KayitliFis("GIRIS Giriş", "D10-9", "S10-9", 6D, 1D)
                     Ortam.Temizle()
                     Dim fis = Ortam.YeniFis("CIKIS Çıkış")
                     Ortam.Acilinca(Of FrmListStkFis)(Sub(l)
                                                          Dim gv = l.GridViewFisListesi
                                                          ' FirstOrDefault yields 0 when the slip is not
                                                          ' listed, so row 0 would be focused instead. The
                                                          ' assertions below would then catch the wrong
                                                          ' number.
                                                          gv.FocusedRowHandle = Enumerable.Range(0, gv.DataRowCount).FirstOrDefault(Function(i) CInt(gv.GetRowCellValue(i, "STKFISREFNO")) = refno)
                                                          CiftTikla(gv)
                                                      End Sub)
                     Tikla(fis, "btnFisListesi")
                     Assert.Equal(refno.ToString(), Uye(fis, "txtstkfisrefno").Text)
                     Assert.Equal("S10-9", fis.GridViewsStokFisKalem.GetRowCellValue(0, "STKHARSTKKOD"))
                     ' The title now shows GIRIS even though the form was opened as CIKIS.
                     Assert.Contains("GIRIS", fis.Text)
                     Assert.Empty(Ortam.Mesajlar)
                     fis.Close()
                 End Sub)
    End Sub
    ''' <summary>
    ''' In the slip list, a right click on a line's first visible cell shows the line menu. Its
    ''' "Stok Hareketleri" item opens the movements of that line's stock.
    ''' </summary>
    <Fact>
    Public Sub Liste_SatirMenusundenStokHareketleriAcilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-10", "D10-10")
                     Dim refno = KayitliFis("GIRIS Giriş", "D10-10", "S10-10", 2D, 1D)
                     Ortam.Temizle()
                     Dim liste = CType(Ortam.MenudenAc("Stok Fişleri", "Stok Fiş Listesi"), FrmListStkFis)
                     Dim gv = liste.GridViewFisListesi
                     gv.FocusedRowHandle = Enumerable.Range(0, gv.DataRowCount).First(Function(i) CInt(gv.GetRowCellValue(i, "STKFISREFNO")) = refno)
                     Dim kalem = liste.GridViewUrunFisKalemListesi
                     kalem.FocusedRowHandle = 0
                     ' right click on the line's first cell
                     Dim dgv = CType(kalem.GetType().GetField("dgv", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(kalem), DataGridView)
                     ' The first column on screen is the visible one with the lowest DisplayIndex,
                     ' not necessarily index 0.
                     Dim ilkSutun = dgv.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).First()
                     Dim hucre = dgv.GetCellDisplayRectangle(ilkSutun.Index, 0, True)
                     ' The point is 2 pixels inside the cell's top-left corner, so it falls within
                     ' row 0 of that column.
                     kalem.GetType().GetMethod("GridMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(kalem,
                         {dgv, New MouseEventArgs(MouseButtons.Right, 1, hucre.X + 2, hucre.Y + 2, 0)})
                     Ortam.Bekle()
                     ' PopupMenu1 keeps its ContextMenuStrip in a non-public field named Strip.
                     ' Visible shows that the right click opened it.
                     Dim menu = CType(Uye(liste, "PopupMenu1").GetType().GetField("Strip", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Uye(liste, "PopupMenu1")), ContextMenuStrip)
                     Assert.True(menu.Visible)
                     Dim kod As String = Nothing
                     Ortam.Acilinca(Of FrmDetayStk)(Sub(d)
                                                        kod = d.Controls.Find("txtstkkod", True)(0).Text
                                                        d.BeginInvoke(New Action(AddressOf d.Close))
                                                    End Sub)
                     menu.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Stok Hareketleri").PerformClick()
                     Ortam.Bekle()
                     ' The code is trimmed before comparing, so padding around the text does not
                     ' affect the match.
                     Assert.Equal("S10-10", kod.Trim())
                     Assert.Empty(Ortam.Mesajlar)
                     ' The menu is closed explicitly because showing the detail form does not hide
                     ' it in this test.
                     menu.Close()
                     liste.Close()
                 End Sub)
    End Sub
    ''' <summary>
    ''' Print, record info and export each open their own form. Print gets a table of the slip's
    ''' lines, and record info gets a table whose first-user column reads ADMIN.
    ''' </summary>
    <Fact>
    Public Sub YazdirKayitBilgisiDisaVer_FisinSatirlariVeKaydiGosterilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-11", "D10-11")
                     Dim refno = KayitliFis("GIRIS Giriş", "D10-11", "S10-11", 9D, 2D)
                     Ortam.Temizle()
                     Dim fis = FisAc(refno)
                     Dim yazdir As DataTable = Nothing, kayit As DataTable = Nothing, disa As String = Nothing
                     Ortam.Acilinca(Of ObredexForms.FrmListDizaynTip)(Sub(f)
                                                                          ' The print form's grid is bound to a DataTable,
                                                                          ' which is read directly.
                                                                          yazdir = CType(f.GridControl1.DataSource, DataTable)
                                                                          f.BeginInvoke(New Action(AddressOf f.Close))
                                                                      End Sub)
                     Tikla(fis, "btnyazdir")
                     Assert.Equal("S10-11", yazdir.Rows(0)!STKHARSTKKOD)
                     Ortam.Acilinca(Of ObredexForms.FrmKayitBilgi)(Sub(f)
                                                                       kayit = CType(f.GridControl1.DataSource, DataTable)
                                                                       f.BeginInvoke(New Action(AddressOf f.Close))
                                                                   End Sub)
                     Tikla(fis, "btnkayitbil")
                     ' SIRLOGILKKULKOD is the first-user column of the record info table, and
                     ' ADMIN is the user the test session saves as.
                     Assert.Equal("ADMIN", kayit.Rows(0)!SIRLOGILKKULKOD)
                     Ortam.Acilinca(Of ObredexForms.FrmExport)(Sub(f)
                                                                   disa = f.Text
                                                                   f.BeginInvoke(New Action(AddressOf f.Close))
                                                               End Sub)
                     Tikla(fis, "btnDisaVer")
                     Assert.NotNull(disa)
                     Assert.Empty(Ortam.Mesajlar)
                     fis.Close()
                 End Sub)
    End Sub
    ''' <summary>
    ''' Pasting tab-separated code and quantity pairs from the clipboard creates one line per pair
    ''' and looks up each line's name and unit.
    ''' </summary>
    <Fact>
    Public Sub Yapistir_PanodakiKodVeMiktarlarSatirOlur()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-12", "D10-12")
                     Ortam.Sorgu("INSERT INTO STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES ('S10-12B', 'İkinci', 'KG')")
                     Dim fis = Ortam.YeniFis("GIRIS Giriş")
                     ' Each clipboard line is code, tab, quantity, ending in CRLF.
                     ' Clipboard.SetText throws ThreadStateException unless it runs on an STA
                     ' thread, so this test depends on the thread Ortam.UI runs the delegate on.
                     Clipboard.SetText("S10-12" & vbTab & "4" & vbCrLf & "S10-12B" & vbTab & "2" & vbCrLf)
                     fis.GridViewsStokFisKalem.FocusedRowHandle = 0
                     Tikla(fis, "btnYapistir")
                     Dim gv = fis.GridViewsStokFisKalem
                     Assert.Equal("S10-12", gv.GetRowCellValue(0, "STKHARSTKKOD"))
                     Assert.Equal(4D, CDec(gv.GetRowCellValue(0, "STKHARMIKTAR")))
                     Assert.Equal("İkinci", gv.GetRowCellValue(1, "STKHARSTKCINS"))
                     Assert.Equal("KG", gv.GetRowCellValue(1, "STKHARSTKBRM"))
                     Assert.Empty(Ortam.Mesajlar)
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     fis.Close()
                 End Sub)
    End Sub
    ''' <summary>
    ''' Checks entering a customer code with Enter: a closed customer is refused, and a blacklisted
    ''' one asks first. A customer can also be found by part of its title, which shows its warning
    ''' text. The test also covers the Detay menu and saving with the chosen customer.
    ''' </summary>
    <Fact>
    Public Sub Cari_EnterIleGelirKapaliReddedilirKaraListeSorulurDetayMenusuAcar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-13", "D10-13")
                     Ortam.Sorgu("INSERT INTO CARKART (CARKOD, CARUNVAN, CARCALFLAG, CARUYARI) VALUES ('C10-1', 'Aktif Cari On', 1, 'Vadesi geçmiş borç var')")
                     Ortam.Sorgu("INSERT INTO CARKART (CARKOD, CARUNVAN, CARCALFLAG) VALUES ('C10-2', 'Kapalı Cari On', 0)")
                     Ortam.Sorgu("INSERT INTO CARKART (CARKOD, CARUNVAN, CARCALFLAG, CARKARALISTEFLAG) VALUES ('C10-3', 'Kara Liste On', 1, 1)")
                     Dim fis = Ortam.YeniFis("CIKIS Çıkış")
                     ' Enter clears the title, types the code and raises the code box's protected
                     ' OnKeyDown with Return through reflection. The title check afterwards shows
                     ' whether the customer was accepted.
                     Dim Enter = Sub(kod As String)
                                     fis.txtstkfiscarunvan.Text = ""
                                     fis.txtstkfiscarkod.Text = kod
                                     GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(fis.txtstkfiscarkod, {New KeyEventArgs(Keys.Return)})
                                     Ortam.Bekle()
                                 End Sub
                     ' C10-2 has CARCALFLAG 0, so it is refused with the first message and the
                     ' title stays empty.
                     Enter("C10-2")
                     Assert.Equal("", fis.txtstkfiscarunvan.Text)
                     ' Cancel answers the blacklist question for C10-3, so that customer is not
                     ' taken.
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     Enter("C10-3")
                     Assert.Equal("", fis.txtstkfiscarunvan.Text)
                     ' "Aktif Cari" is part of C10-1's title, not a code. It still resolves to
                     ' C10-1 and shows that customer's CARUYARI text as a message.
                     Enter("Aktif Cari")
                     Assert.Equal("C10-1", fis.txtstkfiscarkod.Text)
                     Assert.Equal("Aktif Cari On", fis.txtstkfiscarunvan.Text)
                     Assert.Equal(New String() {"Seçmiş Olduğunuz Cari Çalışma Durumu Kapalı Olarak İşaretlenmiş ...",
                                  "Dikkat Cari Kara Liste Olarak İşaretlenmiş." & vbCrLf & "Yinede Devam Etmek İstediğinizden Emin misiniz ...",
                                  "Vadesi geçmiş borç var"}, Ortam.Mesajlar.ToArray())
                     fis.txtstkfisanadepo.Text = "D10-13"
                     Satir(fis, 0, "S10-13", 1D, 3D)
                     ' the Detay menu opens the line's stock card and the customer's card
                     Tikla(fis, "btnSeciliStokKarti")
                     Dim kart = AcikForm(Of FrmStkKart2)()
                     Assert.Equal("S10-13", kart.Controls.Find("txtstkkod", True)(0).Text)
                     kart.Close()
                     Tikla(fis, "btnSeciliMusteriKarti")
                     Dim cari = AcikForm(Of ObredexCariForms.FrmCariKart)()
                     Assert.NotNull(cari)
                     cari.Close()
                     Ortam.Temizle()
                     Tikla(fis, "btnKaydet")
                     Assert.Equal("Kayıt başarıyla kaydedildi.", Ortam.Mesajlar.Last())
                     ' The customer chosen by title is the one saved in the header.
                     Assert.Equal("C10-1", Ortam.Sorgu("SELECT STKFISCARKOD FROM STKFIS WHERE STKFISREFNO = @p0", CInt(Uye(fis, "txtstkfisrefno").Text)).Rows(0)(0))
                     fis.Close()
                 End Sub)
    End Sub
    ''' <summary>
    ''' The first button of the lot box opens the lot list, and double-clicking a lot fills the box.
    ''' A slip inserted as coming from an invoice shows that invoice's number in its second
    ''' reference box, and that box's button opens the invoice.
    ''' </summary>
    <Fact>
    Public Sub BaslikPartiSecilirKaynakFaturaAcilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO PARTI (PARTIKOD, PARTIACIKLAMA, PARTIKAYKOD) VALUES ('P10-1', 'Parti On', 'S10-14')")
                     Dim fis = Ortam.YeniFis("GIRIS Giriş")
                     Ortam.Acilinca(Of FrmListParti)(Sub(l)
                                                         Dim gv = l.GridViewPartiBakiyeListesi
                                                         ' First throws if the lot P10-1 is missing from the
                                                         ' list.
                                                         gv.FocusedRowHandle = Enumerable.Range(0, gv.DataRowCount).First(Function(i) CStr(gv.GetRowCellValue(i, "PARTIKOD")) = "P10-1")
                                                         CiftTikla(gv)
                                                     End Sub)
                     Dim parti = CType(Uye(fis, "txtstkfispartikod"), DevExpress.XtraEditors.ButtonEdit)
                     parti.PerformClick(parti.Properties.Buttons(0))
                     Ortam.Bekle()
                     Assert.Equal("P10-1", parti.Text)
                     fis.Close()
                     ' a slip made by an invoice opens that invoice
                     Ortam.Sorgu("INSERT INTO STKFIS (STKFISREFNO, STKFISTAR, STKFISDOVTAR, STKFISTRNTAR, STKFISTIPI, STKFISGCFLAG, STKFISKAYNAK, STKFISSEVNO, STKFISISYKOD) VALUES (810000, @p0, @p1, @p1, 1, 1, 3, 0, '1')", Date.Today, New Date(1900, 1, 1))
                     Ortam.Sorgu("INSERT INTO FATFIS (FATFISREFNO, FATFISSTKREFNO) VALUES (5001, 810000)")
                     Ortam.Temizle()
                     fis = FisAc(810000)
                     Dim kaynak = CType(Uye(fis, "txtstkfisrefno2"), DevExpress.XtraEditors.ButtonEdit)
                     ' The second reference box shows the FATFISREFNO of the invoice whose
                     ' FATFISSTKREFNO points at this slip.
                     Assert.Equal("5001", kaynak.Text)
                     kaynak.PerformClick(kaynak.Properties.Buttons(0))
                     Ortam.Bekle()
                     Dim fatura = AcikForm(Of ObredexFaturaForms.FrmFatura)()
                     Assert.NotNull(fatura)
                     fatura.Close()
                     fis.Close()
                     Assert.Empty(Ortam.Mesajlar)
                 End Sub)
    End Sub
    ''' <summary>
    ''' A transfer slip needs an opposite warehouse that differs from the main one. With valid
    ''' warehouses it saves, writing at least an outgoing line from the main warehouse.
    ''' </summary>
    <Fact>
    Public Sub Transfer_KarsiDepoZorunluAyniDepoReddedilirKaydedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("S10-15", "D10-15A")
                     Ortam.Sorgu("INSERT INTO DEPO (DEPKOD, DEPADI) VALUES ('D10-15B', 'B')")
                     Dim fis = Ortam.YeniFis("TRANSFER")
                     fis.txtstkfisanadepo.Text = "D10-15A"
                     Satir(fis, 0, "S10-15", 2D, 0D)
                     ' With no opposite warehouse, the first save is refused. The second save,
                     ' with the opposite set equal to the main warehouse, is refused with the next
                     ' message.
                     Tikla(fis, "btnKaydet")
                     fis.txtstkfiskardepo.Text = "D10-15A"
                     Tikla(fis, "btnKaydet")
                     Assert.Equal(New String() {"Lütfen Karşı Depo Giriniz ...", "Ana Depo ile Karşı Depo Aynı Olamaz ..."}, Ortam.Mesajlar.ToArray())
                     ' Neither refused save wrote a line.
                     Assert.Equal(0, Ortam.Sorgu("SELECT * FROM STKHAR WHERE STKHARSTKKOD = 'S10-15'").Rows.Count)
                     Ortam.Temizle()
                     fis.txtstkfiskardepo.Text = "D10-15B"
                     Tikla(fis, "btnKaydet")
                     Assert.Equal("Kayıt başarıyla kaydedildi.", Ortam.Mesajlar.Last())
                     Dim har = Ortam.Sorgu("SELECT STKHARANADEPO, STKHARKARDEPO, STKHARGCFLAG FROM STKHAR WHERE STKHARSTKKOD = 'S10-15' ORDER BY STKHARGCFLAG")
                     ' The test fixes no line count for a transfer. It only requires a line with
                     ' main warehouse D10-15A and STKHARGCFLAG 2.
                     Assert.True(har.Rows.Count >= 1)
                     Assert.Contains(har.Rows.Cast(Of DataRow)(), Function(r) CStr(r!STKHARANADEPO) = "D10-15A" AndAlso CInt(r!STKHARGCFLAG) = 2)
                     fis.Close()
                 End Sub)
    End Sub
End Class
