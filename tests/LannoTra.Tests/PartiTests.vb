Imports System.Reflection
Imports DevExpress.XtraBars
Imports LannoTra

''' <summary>Lots: the lot card, the lot list (and its pick mode) and the lot balance list.</summary>
Public Class PartiTests
    ''' <summary>A designer field (Friend) of a form, read by name.</summary>
    Private Shared Function Uye(f As Object, ad As String) As Object
        ' Properties are tried before fields so that a control reached through a property (as
        ' WithEvents controls are in VB) is found by the same name. IgnoreCase lets callers write
        ' names such as "txtmodul" or "GridControl1" in any casing. If the name matches neither a
        ' property nor a field, GetField returns Nothing and the GetValue call throws a
        ' NullReferenceException, so a misspelt name fails the test at once.
        Dim p = f.GetType().GetProperty(ad, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase)
        If p IsNot Nothing Then Return p.GetValue(f)
        Return f.GetType().GetField(ad, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase).GetValue(f)
    End Function

    Private Shared Function Ed(f As Object, ad As String) As DevExpress.XtraEditors.BaseEdit
        ' The member must be a DevExpress editor; any other control type throws an
        ' InvalidCastException here. Tests use the result for Text, EditValue and
        ' Properties.ReadOnly.
        Return CType(Uye(f, ad), DevExpress.XtraEditors.BaseEdit)
    End Function

    Private Shared Sub Tikla(f As Object, ad As String)
        ' The named member must be a bar item such as a toolbar button. Message boxes raised
        ' inside the click are answered by Ortam's timer while the box is modal. The wait
        ' afterwards, 200 ms by default, lets posted work finish before the test asserts.
        CType(Uye(f, ad), BarItem).PerformClick()
        Ortam.Bekle()
    End Sub

    Private Shared Function Kart() As FrmPartiKarti
        ' The card is opened from the main menu as a user would open it. The cast fails if the
        ' newest form that appears is not a lot card.
        Return CType(Ortam.MenudenAc("Partiler", "Parti Kartı"), FrmPartiKarti)
    End Function

    Private Shared Sub Stok(kod As String)
        ' The description is "Ürün " followed by the code, which is why list tests later expect
        ' PARTIKAYCINS to read "Ürün P11-S10". The data folder is shared by every test in a run,
        ' so each test uses its own P11-… codes to avoid duplicate keys.
        Ortam.Sorgu("INSERT INTO STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES (@p0, @p1, 'ADET')", kod, "Ürün " & kod)
    End Sub

    ''' <summary>Fills a new card with code, description and a stock as its source.</summary>
    Private Shared Sub Doldur(k As FrmPartiKarti, kod As String, stk As String)
        ' The source first: the pick takes the focus, and a code left behind is looked up (and offered to open).
        Ortam.AcilirdanSec(CType(Ed(k, "txtmodul"), DevExpress.XtraEditors.LookUpEdit), 1)
        Ed(k, "txtPartiKod").Text = kod
        Ed(k, "txtpartiaciklama").Text = "Parti " & kod
        ' With source 1, the card code is a stock code. Secimler_OzelKodVeKaynakKart shows that
        ' the card-code button then opens FrmListStk, while source 2 opens FrmListCarKart.
        Ed(k, "txtkartkodu").Text = stk
    End Sub

    <Fact>
    Public Sub YeniKart_Kaydedilir()
        ' Ortam.Temizle comes first in every test because Mesajlar, Yanitlar and the awaited
        ' dialogs are shared across tests. Without it, boxes from an earlier test would appear in
        ' this test's asserts.
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("P11-S1")
                     Dim k = Kart()
                     Doldur(k, "P11-1", "P11-S1")
                     Ed(k, "txtaciklama2").Text = "not"
                     Ed(k, "txten").EditValue = 12.5D
                     ' Yanitlar is empty, so the save's confirmation question is answered OK and
                     ' the save goes ahead.
                     Tikla(k, "btnKaydet")
                     Dim dt = Ortam.Sorgu("SELECT * FROM PARTI WHERE PARTIKOD = 'P11-1'")
                     Assert.Equal(1, dt.Rows.Count)
                     Assert.Equal("Parti P11-1", dt.Rows(0)("PARTIACIKLAMA"))
                     Assert.Equal("P11-S1", dt.Rows(0)("PARTIKAYKOD"))
                     ' PARTIKAYPROG holds the source picked in txtmodul, and PARTIKAYKOD holds the
                     ' card code.
                     Assert.Equal(1, CInt(dt.Rows(0)("PARTIKAYPROG")))
                     Assert.Equal("not", dt.Rows(0)("PARTIACIKLAMA2"))
                     Assert.Equal(12.5D, CDec(dt.Rows(0)("PARTIEBTEN")))
                     ' A save writes exactly one SIRKETLOG row under module 15 for the lot code.
                     Assert.Equal(1, Ortam.Sorgu("SELECT * FROM SIRKETLOG WHERE SIRLOGMODUL = 15 AND SIRLOGKYTKODU = 'P11-1'").Rows.Count)
                     Assert.Equal("Eski Kart", Ed(k, "txtdurum").Text)
                     ' The array is in the order the boxes appeared: the confirmation question
                     ' first, then the success notice.
                     Assert.Equal(New String() {"Kaydetmek istiyor musunuz?", "Kayıt başarıyla kaydedildi."}, Ortam.Mesajlar.ToArray())
                     k.Close()
                 End Sub)
    End Sub

    Private Shared Sub Parti(kod As String, Optional stk As String = "", Optional aciklama As String = "")
        ' PARTIKAYPROG is always 1 and PARTICALFLAG is always 1. Both date columns get the same
        ' fixed value. The arguments fill @p0, @p1 and @p2 in the order kod, aciklama, stk, not in
        ' parameter order.
        Ortam.Sorgu("INSERT INTO PARTI (PARTIKOD, PARTIACIKLAMA, PARTIKAYPROG, PARTIKAYKOD, PARTICALFLAG, PARTIBASTAR, PARTIBITTAR) VALUES (@p0, @p1, 1, @p2, 1, '19000101', '19000101')", kod, aciklama, stk)
    End Sub

    Private Shared Sub Hareket(parti As String, stk As String, depo As String, gc As Integer, miktar As Decimal, Optional miktar2 As Decimal = 0)
        ' A GC flag of 1 adds to the balance and 2 subtracts from it. For example, 10 in, 4 out
        ' and 2 in give 8 in PartiListesi_BakiyeDepolarAramaVeDisaVer. miktar2 feeds the
        ' second-unit balance (BAKIYE2). The movement date is fixed.
        Ortam.Sorgu("INSERT INTO STKHAR (STKHARTAR, STKHARSTKKOD, STKHARPARTINO, STKHARANADEPO, STKHARGCFLAG, STKHARMIKTAR, STKHARMIKTAR2, STKHARSTKBRM) VALUES ('20260101', @p0, @p1, @p2, @p3, @p4, @p5, 'ADET')", stk, parti, depo, gc, miktar, miktar2)
    End Sub

    Private Shared Function CiftTikla(c As Control) As Boolean
        ' The grid control here hosts a DataGridView. Its protected OnDoubleClick is invoked
        ' through reflection, so the grid's own double-click handling runs as if a user had
        ' double-clicked. First throws if no DataGridView child exists. The method returns True in
        ' every case.
        Dim hedef = c.Controls.OfType(Of DataGridView)().First()
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(hedef, {EventArgs.Empty})
        Ortam.Bekle(50)
        Return True
    End Function

    Private Shared Sub Odakla(view As DevExpress.XtraGrid.Views.Grid.GridView, kod As String)
        ' Codes are trimmed because they can come back padded from the database. First throws if
        ' the code is not in the view, which also fails the test when a lot is missing from the
        ' list.
        view.FocusedRowHandle = Enumerable.Range(0, view.DataRowCount).First(Function(i) view.GetDataRow(i)("PARTIKOD").ToString.Trim = kod)
    End Sub

    <Fact>
    Public Sub KaydetYeni_KartiKaydederYeniKartAcar()
        ' Save-and-new must store the card and then reset the form to an editable, empty new card.
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("P11-S2")
                     Dim k = Kart()
                     Doldur(k, "P11-2", "P11-S2")
                     Tikla(k, "btnKaydetYeni")
                     Assert.Equal(1, Ortam.Sorgu("SELECT * FROM PARTI WHERE PARTIKOD = 'P11-2'").Rows.Count)
                     Assert.Equal("", Ed(k, "txtPartiKod").Text)
                     Assert.Equal("Yeni Kart", Ed(k, "txtdurum").Text)
                     Assert.False(Ed(k, "txtPartiKod").Properties.ReadOnly)
                     ' the same code again on the new card is refused
                     Doldur(k, "P11-2", "P11-S2")
                     Ed(k, "txtpartiaciklama").Text = "ikinci"
                     Ortam.Temizle()
                     Tikla(k, "btnKaydet")
                     Assert.Contains("Parti Kodu Daha Önce Tanımlanmış ...", Ortam.Mesajlar)
                     Assert.Equal("Parti P11-2", Ortam.Sorgu("SELECT PARTIACIKLAMA FROM PARTI WHERE PARTIKOD = 'P11-2'").Rows(0)(0))
                     ' The card still holds unsaved changes, so closing may ask a question. The
                     ' queued OK answers it. An answer left unused stays queued until the next
                     ' test's Temizle.
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     k.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kaydet_EksikAlanlarReddedilir()
        ' Each save attempt fills one more field, so the message list traces the order of the
        ' checks. Code comes first, then source, then card code. After that the confirmation
        ' question (answered OK) is followed by the lookup of the card code: it is checked against
        ' stock cards with source 1 and against accounts with source 2. No attempt may create a
        ' row.
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim k = Kart()
                     Tikla(k, "btnKaydet")
                     Ed(k, "txtPartiKod").Text = "P11-3"
                     Tikla(k, "btnKaydet")
                     Ed(k, "txtmodul").EditValue = 1
                     Tikla(k, "btnKaydet")
                     Ed(k, "txtkartkodu").Text = "P11-YOK"
                     Tikla(k, "btnKaydet")
                     Ed(k, "txtmodul").EditValue = 2
                     Tikla(k, "btnKaydet")
                     Assert.Equal(New String() {"Lütfen Parti Kodunu Giriniz ...", "Lütfen Kaynak Seçimi Yapınız ...", "Lütfen Kart Kodu Seçimi Yapınız ...",
                                                "Kaydetmek istiyor musunuz?", "Stok Kartı Tabloda Bulunamadı ...", "Kaydetmek istiyor musunuz?", "Cari Kartı Tabloda Bulunamadı ..."}, Ortam.Mesajlar.ToArray())
                     Assert.Equal(0, Ortam.Sorgu("SELECT * FROM PARTI WHERE PARTIKOD = 'P11-3'").Rows.Count)
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     k.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub EskiKart_KoddanAcilirDegistirilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("P11-S4")
                     Parti("P11-4", "P11-S4", "eski")
                     Dim k = Kart()
                     ' The code box is focused before typing, and focus then moves away. The
                     ' lookup of an existing code runs when focus leaves the box. Its offer to
                     ' open the card is answered OK because the queue is empty, which loads the
                     ' stored description and stock code.
                     Ed(k, "txtPartiKod").Focus()
                     Ed(k, "txtPartiKod").Text = "P11-4"
                     Ed(k, "txtpartiaciklama").Focus()
                     Ortam.Bekle()
                     Assert.Equal("Parti Kartı Bulundu Açmak İster Misiniz ...", Ortam.Mesajlar.Single())
                     Assert.Equal("Eski Kart", Ed(k, "txtdurum").Text)
                     Assert.Equal("eski", Ed(k, "txtpartiaciklama").Text)
                     Assert.Equal("P11-S4", Ed(k, "txtkartkodu").Text)
                     Ed(k, "txtpartiaciklama").Text = "yeni açıklama"
                     ' The start date set here must reach PARTIBASTAR, replacing the fixed value
                     ' written by Parti.
                     CType(Ed(k, "txtpartibaslama"), DevExpress.XtraEditors.DateEdit).EditValue = New Date(2026, 3, 4)
                     Tikla(k, "btnKaydet")
                     Dim r = Ortam.Sorgu("SELECT * FROM PARTI WHERE PARTIKOD = 'P11-4'").Rows(0)
                     Assert.Equal("yeni açıklama", r("PARTIACIKLAMA"))
                     Assert.Equal(New Date(2026, 3, 4), CDate(r("PARTIBASTAR")))
                     k.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Listeden_F6_Secilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("P11-S5")
                     Parti("P11-5", "P11-S5", "listeden")
                     Dim k = Kart()
                     ' The handler is registered before the button is clicked. It runs once the
                     ' lot list becomes visible: it focuses P11-5 and double-clicks, which carries
                     ' the lot back into the card.
                     Ortam.Acilinca(Of FrmListParti)(Sub(l)
                                                          Dim gv = CType(Uye(l, "GridViewPartiBakiyeListesi"), DevExpress.XtraGrid.Views.Grid.GridView)
                                                          Odakla(gv, "P11-5")
                                                          CiftTikla(CType(Uye(l, "GridControl1"), Control))
                                                      End Sub)
                     Tikla(k, "btnPartiListesi")
                     Assert.Equal("P11-5", Ed(k, "txtPartiKod").Text)
                     Assert.Equal("listeden", Ed(k, "txtpartiaciklama").Text)
                     Assert.Equal("Eski Kart", Ed(k, "txtdurum").Text)
                     k.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Sil_KartSilinirHareketliKartReddedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("P11-S6")
                     Parti("P11-6A", "P11-S6")
                     Parti("P11-6B", "P11-S6")
                     Hareket("P11-6B", "P11-S6", "D11", 1, 3)
                     Dim k = Kart()
                     ' eski loads an existing card straight into the form, without the code-leave
                     ' lookup.
                     k.eski("P11-6A")
                     ' Answers are taken in the order the boxes appear: OK for the first box,
                     ' Cancel for the second. Boxes beyond those get OK.
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     Tikla(k, "btnSil")
                     Assert.Equal(0, Ortam.Sorgu("SELECT * FROM PARTI WHERE PARTIKOD = 'P11-6A'").Rows.Count)
                     Assert.Equal("Kayıt Başarıyla Silindi ...", Ortam.Mesajlar.Last())
                     ' A successful delete leaves the form as a new card.
                     Assert.Equal("Yeni Kart", Ed(k, "txtdurum").Text)
                     k.eski("P11-6B")
                     Ortam.Temizle()
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     Tikla(k, "btnSil")
                     ' A lot with a stock movement (P11-6B has 3 units in) is refused and its row
                     ' stays in the table.
                     Assert.Equal("Parti Kartı Daha Önce Hareket Görmüş ...", Ortam.Mesajlar.Last())
                     Assert.Equal(1, Ortam.Sorgu("SELECT * FROM PARTI WHERE PARTIKOD = 'P11-6B'").Rows.Count)
                     k.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Gezinme_IlkOncekiSonrakiSon()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' The "0000-" and "ZZZZ-" prefixes place these codes near the ends of the
                     ' code order. Other tests' lots share the table, so first and last are
                     ' compared with a query rather than with these literals. Next from P11-7B
                     ' must land on P11-7C, because no other code sorts between them.
                     For Each kod In {"0000-P11-7A", "P11-7B", "P11-7C", "ZZZZ-P11-7D"}
                         Parti(kod)
                     Next
                     Dim k = Kart()
                     k.eski("P11-7B")
                     Tikla(k, "btnSonraki")
                     Assert.Equal("P11-7C", Ed(k, "txtPartiKod").Text)
                     Tikla(k, "btnOnceki")
                     Assert.Equal("P11-7B", Ed(k, "txtPartiKod").Text)
                     Tikla(k, "btnIlk")
                     Assert.Equal(Ortam.Sorgu("SELECT TOP 1 PARTIKOD FROM PARTI ORDER BY PARTIKOD ASC").Rows(0)(0).ToString.Trim, Ed(k, "txtPartiKod").Text)
                     Tikla(k, "btnOnceki")
                     ' Moving back from the first card finds nothing and reports it, and the form
                     ' keeps the first card.
                     Assert.Equal("Kayıt Bulunamadı ...", Ortam.Mesajlar.Last())
                     Tikla(k, "btnSon")
                     Assert.Equal(Ortam.Sorgu("SELECT TOP 1 PARTIKOD FROM PARTI ORDER BY PARTIKOD DESC").Rows(0)(0).ToString.Trim, Ed(k, "txtPartiKod").Text)
                     k.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Secimler_OzelKodVeKaynakKart()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' Module 15 is the module number under which the lot card's saves are logged;
                     ' konu 8 is the subject used for this special-code row.
                     Ortam.Sorgu("INSERT INTO OZELKOD (OZKODMODUL, OZKODKONU, OZKODKODU, OZKODACIKLAMA) VALUES (15, 8, 'P11-OZ3', 'özel')")
                     Ortam.Sorgu("INSERT INTO CARKART (CARKOD, CARUNVAN) VALUES ('P11-C8', 'Cari P11')")
                     Stok("P11-S8")
                     Dim k = Kart()
                     Ortam.Acilinca(Of ObredexForms.FrmListOzkod)(Sub(l)
                                                                     l.txtAra.Text = "P11-OZ3"
                                                                     l.btnSec.PerformClick()
                                                                 End Sub)
                     ' The first button of each button editor opens its pick list. The awaited
                     ' handler types the code into the search box and presses the pick button.
                     CType(Ed(k, "txtozkod3"), DevExpress.XtraEditors.ButtonEdit).PerformClick(CType(Ed(k, "txtozkod3"), DevExpress.XtraEditors.ButtonEdit).Properties.Buttons(0))
                     Assert.Equal("P11-OZ3", Ed(k, "txtozkod3").Text)
                     ' Changing the source switches the card-code button from the stock list to
                     ' the account list.
                     Ed(k, "txtmodul").EditValue = 2
                     Ortam.Acilinca(Of ObredexCariForms.FrmListCarKart)(Sub(l)
                                                                           l.txtAra.Text = "P11-C8"
                                                                           l.btnSec.PerformClick()
                                                                       End Sub)
                     CType(Ed(k, "txtkartkodu"), DevExpress.XtraEditors.ButtonEdit).PerformClick(CType(Ed(k, "txtkartkodu"), DevExpress.XtraEditors.ButtonEdit).Properties.Buttons(0))
                     Assert.Equal("P11-C8", Ed(k, "txtkartkodu").Text)
                     Ed(k, "txtmodul").EditValue = 1
                     ' This handler waits before reading the grid so that the stock list has
                     ' finished loading its rows. Without the wait, DataRowCount can still be zero
                     ' and First throws.
                     Ortam.Acilinca(Of FrmListStk)(Sub(l)
                                                      Ortam.Bekle()
                                                      Dim gv = CType(Uye(l, "GridViewStokListesi"), DevExpress.XtraGrid.Views.Grid.GridView)
                                                      gv.FocusedRowHandle = Enumerable.Range(0, gv.DataRowCount).First(Function(i) gv.GetDataRow(i)("STKKOD").ToString.Trim = "P11-S8")
                                                      CiftTikla(CType(Uye(l, "GridControl1"), Control))
                                                  End Sub)
                     CType(Ed(k, "txtkartkodu"), DevExpress.XtraEditors.ButtonEdit).PerformClick(CType(Ed(k, "txtkartkodu"), DevExpress.XtraEditors.ButtonEdit).Properties.Buttons(0))
                     Assert.Equal("P11-S8", Ed(k, "txtkartkodu").Text)
                     ' Joining the messages means a failure shows every unexpected box text at
                     ' once.
                     Assert.Equal("", String.Join("|", Ortam.Mesajlar))
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     k.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub KayitBilgisiVeBelgeler()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("P11-S9")
                     ' The lot's document folder is PartiPath followed directly by the lot code.
                     ' The folder and a file are created before the card opens, so the document
                     ' list finds belge.txt once the card is saved.
                     Dim klasor = ObredexCommon.Islemler.Path.PartiPath & "P11-9"
                     IO.Directory.CreateDirectory(klasor)
                     IO.File.WriteAllText(IO.Path.Combine(klasor, "belge.txt"), "x")
                     Dim k = Kart()
                     Doldur(k, "P11-9", "P11-S9")
                     Tikla(k, "btnKaydet")
                     Dim belgeler = CType(Uye(k, "UserDocument1"), ObredexComponents.userDocument)
                     Assert.Equal("belge.txt", belgeler.GridView1.GetDataRow(0)("DOSYA"))
                     Tikla(k, "btnKayitBilgi")
                     Dim bilgi = Application.OpenForms.OfType(Of ObredexForms.FrmKayitBilgi)().Last()
                     Assert.Equal("P11-9", bilgi.GridView1.GetDataRow(0)("SIRLOGKYTKODU").ToString.Trim)
                     ' The log row records the saving user, which is ADMIN in this environment.
                     Assert.Equal("ADMIN", bilgi.GridView1.GetDataRow(0)("SIRLOGILKKULKOD").ToString.Trim)
                     bilgi.Close()
                     k.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kapat_DegisiklikVarsaSorar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim k = Kart()
                     Ed(k, "txtpartiaciklama").Text = "değişti"
                     ' The changed description makes close ask first. Cancel keeps the form open.
                     ' The second close asks again, gets OK from the empty queue, and closes. That
                     ' gives two messages, the first being the AskCloseSave text.
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     Tikla(k, "btnKapat")
                     Assert.True(k.Visible)
                     Tikla(k, "btnKapat")
                     Assert.False(k.Visible)
                     Assert.Equal(2, Ortam.Mesajlar.Count)
                     Assert.Equal(New ObredexCommon.Obredex.Editors.Messages().AskCloseSave, Ortam.Mesajlar(0))
                     Ortam.Temizle()
                     Dim k2 = Kart()
                     ' An unchanged new card must close without any question.
                     Tikla(k2, "btnKapat")
                     Assert.False(k2.Visible)
                     Assert.Empty(Ortam.Mesajlar)
                 End Sub)
    End Sub

    ' ---- FrmListParti ----

    Private Shared Function Grid(f As Form) As DevExpress.XtraGrid.Views.Grid.GridView
        ' The lot list and the lot balance list both name their view GridViewPartiBakiyeListesi,
        ' so this helper serves both forms.
        Return CType(Uye(f, "GridViewPartiBakiyeListesi"), DevExpress.XtraGrid.Views.Grid.GridView)
    End Function

    Private Shared Function Satir(f As Form, kod As String) As DataRow
        Dim gv = Grid(f)
        ' The result is Nothing when the code is not listed. Callers index into the row directly,
        ' so a missing lot throws there.
        Return Enumerable.Range(0, gv.DataRowCount).Select(Function(i) gv.GetDataRow(i)).FirstOrDefault(Function(r) r("PARTIKOD").ToString.Trim = kod)
    End Function

    ''' <summary>Exports the list through the export window it opens, to a file of its own; returns the file.</summary>
    Private Shared Function DisaVer(f As Form) As String
        ' Each export goes to a new temporary file name, so repeated runs never find a file left
        ' by an earlier export.
        Dim dosya = IO.Path.Combine(IO.Path.GetTempPath(), "p11-" & Guid.NewGuid().ToString("N") & ".xlsx")
        Dim x As ObredexForms.FrmExport = Nothing
        ' The handler only stores the export window. x stays Nothing until Ortam's timer sees the
        ' window visible, which the wait in Tikla gives it time to do. Otherwise the next line
        ' after the click throws a NullReferenceException.
        Ortam.Acilinca(Of ObredexForms.FrmExport)(Sub(e) x = e)
        Tikla(f, "btnDisaVer")
        x.txtDosya.Text = dosya
        x.btnDisaVer.PerformClick()
        x.Close()
        Return dosya
    End Function

    <Fact>
    Public Sub PartiListesi_BakiyeDepolarAramaVeDisaVer()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("P11-S10")
                     Parti("P11-L10A", "P11-S10", "birinci")
                     Parti("P11-L10B", "P11-S10", "ikinci")
                     Hareket("P11-L10A", "P11-S10", "D11-A", 1, 10)
                     Hareket("P11-L10A", "P11-S10", "D11-A", 2, 4)
                     Hareket("P11-L10A", "P11-S10", "D11-B", 1, 2)
                     Dim l = Ortam.MenudenAc("Partiler", "Parti Listesi")
                     Dim r = Satir(l, "P11-L10A")
                     ' The balance for P11-L10A is 10 in, 4 out and 2 in, which gives 8. The
                     ' depots holding the lot are listed as "D11-A, D11-B". P11-L10B has no
                     ' movements, so its balance is 0.
                     Assert.Equal(8D, CDec(r("BAKIYE")))
                     Assert.Equal("D11-A, D11-B", r("BULUNDUGUDEPOLAR"))
                     Assert.Equal("Ürün P11-S10", r("PARTIKAYCINS"))
                     Assert.Equal(0D, CDec(Satir(l, "P11-L10B")("BAKIYE")))
                     ' The asterisk acts as a wildcard across the row. Only P11-L10B, described as
                     ' "ikinci", matches, so one row remains.
                     Ed(l, "txtAra").Text = "P11-L10*kinci"
                     Ortam.Bekle()
                     Assert.Equal(1, Grid(l).DataRowCount)
                     Assert.Equal("P11-L10B", Grid(l).GetDataRow(0)("PARTIKOD").ToString.Trim)
                     Dim dosya = DisaVer(l)
                     Assert.True(IO.File.Exists(dosya))
                     ' The export reports one message with the file path, and the file must exist
                     ' afterwards.
                     Assert.Equal("Dışa verildi: " & dosya, Ortam.Mesajlar.Single())
                     l.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub PartiListesi_KartAcarVeYeniKart()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Parti("P11-L11", "", "açılacak")
                     Dim l = Ortam.MenudenAc("Partiler", "Parti Listesi")
                     Odakla(Grid(l), "P11-L11")
                     ' Double-clicking a list row opens that lot's card as an existing card.
                     ' btnYeni must then open a separate, empty card.
                     CiftTikla(CType(Uye(l, "GridControl1"), Control))
                     Dim k = Application.OpenForms.OfType(Of FrmPartiKarti)().Last()
                     Assert.Equal("P11-L11", Ed(k, "txtPartiKod").Text)
                     Assert.Equal("açılacak", Ed(k, "txtpartiaciklama").Text)
                     Assert.Equal("Eski Kart", Ed(k, "txtdurum").Text)
                     k.Close()
                     Tikla(l, "btnYeni")
                     Dim y = Application.OpenForms.OfType(Of FrmPartiKarti)().Last()
                     Assert.NotSame(k, y)
                     Assert.Equal("Yeni Kart", Ed(y, "txtdurum").Text)
                     Assert.Equal("", Ed(y, "txtPartiKod").Text)
                     y.Close()
                     l.Close()
                     Assert.Empty(Ortam.Mesajlar)
                 End Sub)
    End Sub

    <Fact>
    Public Sub PartiListesi_FisSatirindanStokunBakiyeliPartileriSecilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("P11-S12")
                     Stok("P11-S12X")
                     Parti("P11-L12A", "P11-S12")
                     Parti("P11-L12B", "P11-S12")
                     Parti("P11-L12C", "P11-S12X")
                     Hareket("P11-L12A", "P11-S12", "D11-A", 1, 5)
                     Hareket("P11-L12C", "P11-S12X", "D11-A", 1, 5)
                     ' The slip line's lot button must list only lots of the line's stock that
                     ' hold a balance. P11-L12A qualifies with 5 in. P11-L12B has no movement.
                     ' P11-L12C belongs to P11-S12X.
                     Dim fis = Ortam.YeniFis("GIRIS Giriş")
                     Dim gv = fis.GridViewsStokFisKalem
                     gv.FocusedRowHandle = 0
                     gv.SetRowCellValue(0, "STKHARSTKKOD", "P11-S12")
                     Dim gorulen As List(Of String) = Nothing
                     ' The handler records the codes the list shows, then double-clicks the
                     ' focused first row to pick it into the line.
                     Ortam.Acilinca(Of FrmListParti)(Sub(l)
                                                          gorulen = Enumerable.Range(0, Grid(l).DataRowCount).Select(Function(i) Grid(l).GetDataRow(i)("PARTIKOD").ToString.Trim).ToList()
                                                          CiftTikla(CType(Uye(l, "GridControl1"), Control))
                                                      End Sub)
                     gv.FocusedColumn = gv.Columns.ColumnByFieldName("STKHARPARTINO")
                     ' The cell editor exists only while it is shown. Its button editor is then
                     ' found among the hosted DataGridView's child controls.
                     gv.ShowEditor()
                     Dim dgv = fis.GridViewsStokFisKalem.GridControl.Controls.OfType(Of DataGridView)().First()
                     Dim ed = dgv.Controls.OfType(Of DevExpress.XtraEditors.ButtonEdit)().First()
                     ed.PerformClick(ed.Properties.Buttons(0))
                     Ortam.Bekle()
                     Assert.Equal(New String() {"P11-L12A"}, gorulen.ToArray())
                     Assert.Equal("P11-L12A", gv.GetRowCellValue(0, "STKHARPARTINO").ToString.Trim)
                     ' Two OK answers are queued for the questions that closing the changed slip
                     ' can raise.
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     fis.Close()
                 End Sub)
    End Sub

    ' ---- FrmListPartiBakiye ----

    <Fact>
    Public Sub PartiBakiye_BesBirimdeBakiyeAramaKartVeDisaVer()
        ' Movements are kept per depot. For D11-A, 10 in and 3 out give 7, and the second unit
        ' gives 20 − 6 = 14. D11-B has 1 in. The search on P11-B13 drops P11-X13, leaving two
        ' rows. These rows are sorted by depot so the asserts do not depend on the grid's order.
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("P11-S13")
                     Parti("P11-B13", "P11-S13", "bakiye")
                     Parti("P11-X13", "P11-S13")
                     Hareket("P11-B13", "P11-S13", "D11-A", 1, 10, 20)
                     Hareket("P11-B13", "P11-S13", "D11-A", 2, 3, 6)
                     Hareket("P11-B13", "P11-S13", "D11-B", 1, 1, 2)
                     Hareket("P11-X13", "P11-S13", "D11-A", 1, 7)
                     Dim l = Ortam.MenudenAc("Partiler", "Parti Bakiye Listesi")
                     Ed(l, "txtAra").Text = "P11-B13"
                     Ortam.Bekle()
                     Dim gv = Grid(l)
                     Dim satirlar = Enumerable.Range(0, gv.DataRowCount).Select(Function(i) gv.GetDataRow(i)).OrderBy(Function(r) r("STKHARANADEPO").ToString).ToList()
                     Assert.Equal(2, satirlar.Count)
                     Dim a = satirlar(0)
                     Assert.Equal("D11-A", a("STKHARANADEPO").ToString.Trim)
                     Assert.Equal(10D, CDec(a("GIRISMIK")))
                     Assert.Equal(3D, CDec(a("CIKIS")))
                     Assert.Equal(7D, CDec(a("PARTIBAKIYE")))
                     Assert.Equal(14D, CDec(a("BAKIYE2")))
                     Assert.Equal("ADET", a("PARTIBIRIM").ToString.Trim)
                     Assert.Equal("Ürün P11-S13", a("PARTIKAYCINS").ToString.Trim)
                     Assert.Equal(1D, CDec(satirlar(1)("PARTIBAKIYE")))
                     gv.FocusedRowHandle = 0
                     ' A double-click on a balance row opens the lot card, and btnYeni opens a new
                     ' card, as in the lot list.
                     CiftTikla(CType(Uye(l, "GridControl1"), Control))
                     Dim k = Application.OpenForms.OfType(Of FrmPartiKarti)().Last()
                     Assert.Equal("P11-B13", Ed(k, "txtPartiKod").Text)
                     Assert.Equal("bakiye", Ed(k, "txtpartiaciklama").Text)
                     k.Close()
                     Tikla(l, "btnYeni")
                     Dim y = Application.OpenForms.OfType(Of FrmPartiKarti)().Last()
                     Assert.Equal("Yeni Kart", Ed(y, "txtdurum").Text)
                     y.Close()
                     Dim dosya = DisaVer(l)
                     Assert.True(IO.File.Exists(dosya))
                     Assert.Equal("Dışa verildi: " & dosya, Ortam.Mesajlar.Single())
                     l.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kaydet_HataGeriAlinirEskiKartKalir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("P11-S14")
                     Parti("P11-14", "P11-S14", "önceki")
                     Dim k = Kart()
                     k.eski("P11-14")
                     Ed(k, "txtpartiaciklama").Text = "sonraki"
                     ' Text that is not a number makes the save fail after the confirmation
                     ' question, giving two messages. The stored row must keep its earlier
                     ' description, and the form stays on the existing card.
                     Ed(k, "txten").Text = "on iki"
                     Tikla(k, "btnKaydet")
                     Assert.Equal(2, Ortam.Mesajlar.Count)
                     Dim r = Ortam.Sorgu("SELECT * FROM PARTI WHERE PARTIKOD = 'P11-14'")
                     Assert.Equal(1, r.Rows.Count)
                     Assert.Equal("önceki", r.Rows(0)("PARTIACIKLAMA"))
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     k.Close()
                 End Sub)
    End Sub
End Class
