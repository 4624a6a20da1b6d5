Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports LannoTra

''' <summary>Warehouse balances: the balance list, its lots, its detailed filter panel, transfer and print.</summary>
Public Class DepoBakiyeTests
    ''' <summary>
    ''' Reads a form's member by name through reflection, ignoring case and access level, so private
    ''' designer controls can be reached. A property wins over a field of the same name. A name that
    ''' matches neither throws, because GetField then returns Nothing.
    ''' </summary>
    Private Shared Function Uye(f As Object, ad As String) As Object
        Dim p = f.GetType().GetProperty(ad, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase)
        If p IsNot Nothing Then Return p.GetValue(f)
        Return f.GetType().GetField(ad, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase).GetValue(f)
    End Function

    ''' <summary>
    ''' Clicks a toolbar item found by name and then calls Ortam.Bekle, so whatever the click loads
    ''' or opens is in place before the caller asserts on it.
    ''' </summary>
    Private Shared Sub Tikla(f As Object, ad As String)
        CType(Uye(f, ad), BarItem).PerformClick()
        Ortam.Bekle()
    End Sub

    ''' <summary>
    ''' Opens the balance list the way a user would, through its menu group and item, and casts the
    ''' returned form.
    ''' </summary>
    Private Shared Function Liste() As FrmListDepoBakiye
        Return CType(Ortam.MenudenAc("Depo Bakiyeleri", "Depo Bakiye Listesi"), FrmListDepoBakiye)
    End Function

    ''' <summary>
    ''' Returns the main balance view unless another view name is passed, as the lot checks do with
    ''' GridViewDepoPartileri.
    ''' </summary>
    Private Shared Function Izgara(f As Object, Optional ad As String = "GridViewListDepoBakiye") As GridView
        Return CType(Uye(f, ad), GridView)
    End Function

    ''' <summary>
    ''' Returns the rows in the view's current order, with search and filters applied, read by
    ''' handle 0 to DataRowCount-1. An index in this list is therefore also the row handle, which
    ''' Odakla and the SelectRow calls rely on.
    ''' </summary>
    Private Shared Function Satirlar(gv As GridView) As List(Of DataRow)
        Return Enumerable.Range(0, gv.DataRowCount).Select(Function(i) gv.GetDataRow(i)).ToList()
    End Function

    ''' <summary>
    ''' Builds one "code/warehouse" string per visible row, both parts trimmed, e.g.
    ''' "B13-S3A/B13-D1" for alan STKKOD. Comparing these arrays checks both which rows show and in
    ''' what order.
    ''' </summary>
    Private Shared Function Kodlar(gv As GridView, alan As String) As List(Of String)
        Return Satirlar(gv).Select(Function(r) r(alan).ToString.Trim & "/" & r("DEPSTKDEPOKOD").ToString.Trim).ToList()
    End Function

    ''' <summary>A stock with balances in warehouses; each balance comes from one incoming movement of that lot.</summary>
    Private Shared Sub Stok(kod As String, Optional grup As String = "", Optional birim As String = "ADET")
        ' The second unit is fixed at KG, and the description is "Ürün " plus the code, which the
        ' pick-mode test reads back as StkCinsi1. birim defaults to ADET; that value is what the
        ' unit filter and the lot list's BIRIM column match.
        Ortam.Sorgu("INSERT INTO STKKART (STKKOD, STKCINSI, STKBIRIM, STKBIRIM2, STKGRUPKOD) VALUES (@p0, @p1, @p2, 'KG', @p3)", kod, "Ürün " & kod, birim, grup)
    End Sub

    ''' <summary>
    ''' Creates the warehouse on first use, named "Depo " plus its code, which the list shows as
    ''' DEPADI. It then writes a balance row and one incoming movement (flag 1) of the given lot
    ''' with the same quantity. The second balance is always twice the first, so 5 gives 10.
    ''' </summary>
    Private Shared Sub Bakiye(stk As String, depo As String, miktar As Decimal, Optional parti As String = "")
        If Ortam.Sorgu("SELECT * FROM DEPO WHERE DEPKOD = @p0", depo).Rows.Count = 0 Then Ortam.Sorgu("INSERT INTO DEPO (DEPKOD, DEPADI) VALUES (@p0, @p1)", depo, "Depo " & depo)
        Ortam.Sorgu("INSERT INTO DEPSTKKART (DEPSTKSTKKOD, DEPSTKDEPOKOD, DEPSTKBAKIYE, DEPSTKBAKIYE2) VALUES (@p0, @p1, @p2, @p3)", stk, depo, miktar, miktar * 2)
        ' The fixed date of this movement is what the list shows as SONHARTAR. The lot list is
        ' built from these movements per lot, as the partial-out case in the lot test shows.
        Ortam.Sorgu("INSERT INTO STKHAR (STKHARTAR, STKHARSTKKOD, STKHARPARTINO, STKHARANADEPO, STKHARGCFLAG, STKHARMIKTAR, STKHARMIKTAR2) VALUES ('20260102', @p0, @p1, @p2, 1, @p3, @p4)", stk, parti, depo, miktar, miktar * 2)
    End Sub

    <Fact>
    Public Sub Liste_DepoBakiyeleriVeArama()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("B13-S1")
                     Bakiye("B13-S1", "B13-D1", 5)
                     Bakiye("B13-S1", "B13-D2", 3)
                     Dim l = Liste()
                     Ortam.Bekle(500)
                     ' One stock in two warehouses gives two list rows. Ordering by warehouse code
                     ' makes r(0) the B13-D1 row with balance 5. An empty join of Ortam.Mesajlar
                     ' means the form showed no message while loading.
                     Dim r = Satirlar(Izgara(l)).Where(Function(x) x("STKKOD").ToString.Trim = "B13-S1").OrderBy(Function(x) x("DEPSTKDEPOKOD").ToString).ToList()
                     Assert.Equal(2, r.Count)
                     Assert.Equal(5D, CDec(r(0)("DEPSTKBAKIYE")))
                     Assert.Equal("Depo B13-D1", r(0)("DEPADI").ToString.Trim)
                     Assert.Equal(New Date(2026, 1, 2), CDate(r(0)("SONHARTAR")))
                     Assert.Equal("", String.Join("|", Ortam.Mesajlar))
                     l.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Sends a key by invoking the protected Control.OnKeyDown through reflection. For a
    ''' GridControl the key goes to its first child DataGridView, the control that draws the rows;
    ''' First throws if there is none.
    ''' </summary>
    Private Shared Sub TusaBas(c As Control, tus As Keys)
        Dim hedef = If(TypeOf c Is DevExpress.XtraGrid.GridControl, c.Controls.OfType(Of DataGridView)().First(), c)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(hedef, {New KeyEventArgs(tus)})
        Ortam.Bekle()
    End Sub

    ''' <summary>
    ''' Focuses the row of one stock in one warehouse; FindIndex gives the row handle because
    ''' Satirlar lists rows by handle. The wait lets the lot list, which follows the focused row,
    ''' catch up before it is read.
    ''' </summary>
    Private Shared Sub Odakla(l As FrmListDepoBakiye, stk As String, depo As String)
        Dim gv As GridView = Izgara(l)
        gv.FocusedRowHandle = Satirlar(gv).FindIndex(Function(r) r("STKKOD").ToString.Trim = stk AndAlso r("DEPSTKDEPOKOD").ToString.Trim = depo)
        Ortam.Bekle(500)
    End Sub

    <Fact>
    Public Sub Partiler_OdaklananSatirinBakiyeliPartileri()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("B13-S2")
                     ' Sets up three lots: P1 (5) and P2 (3) in D1, and P3 (4) in D2.
                     Bakiye("B13-S2", "B13-D1", 5, "B13-P1")
                     Bakiye("B13-S2", "B13-D1", 3, "B13-P2")
                     Bakiye("B13-S2", "B13-D2", 4, "B13-P3")
                     ' An outgoing movement (flag 2) of 3 for P2 in D1 cancels its incoming 3, so
                     ' focusing D1 lists P1 alone.
                     Ortam.Sorgu("INSERT INTO STKHAR (STKHARTAR, STKHARSTKKOD, STKHARPARTINO, STKHARANADEPO, STKHARGCFLAG, STKHARMIKTAR, STKHARMIKTAR2) VALUES ('20260103', 'B13-S2', 'B13-P2', 'B13-D1', 2, 3, 6)")
                     Ortam.Sorgu("INSERT INTO PARTI (PARTIKOD, PARTIACIKLAMA, PARTIKAYPROG, PARTIKAYKOD, PARTIBASTAR, PARTIBITTAR) VALUES ('B13-P1', 'kartlı parti', 1, 'B13-S2', '19000101', '19000101')")
                     Dim l = Liste()
                     Odakla(l, "B13-S2", "B13-D1")
                     Dim partiler = Satirlar(Izgara(l, "GridViewDepoPartileri"))
                     Assert.Equal(New String() {"B13-P1"}, partiler.Select(Function(r) r("PARTIKOD").ToString.Trim).ToArray())
                     ' 5 and twice 5 = 10 come from Bakiye. The description comes from P1's PARTI
                     ' card and the unit from the stock card.
                     Assert.Equal(5D, CDec(partiler(0)("BAKIYE")))
                     Assert.Equal(10D, CDec(partiler(0)("BAKIYE2")))
                     Assert.Equal("kartlı parti", partiler(0)("PARTIACIKLAMA"))
                     Assert.Equal("ADET", partiler(0)("BIRIM"))
                     ' The group box caption reports how many lots are listed.
                     Assert.Contains("1 parti", CType(Uye(l, "GrpDepoPartileri"), Control).Text)
                     ' Moving focus to the D2 row swaps the lot list to that warehouse's only lot.
                     Odakla(l, "B13-S2", "B13-D2")
                     Assert.Equal("B13-P3", Satirlar(Izgara(l, "GridViewDepoPartileri")).Single()("PARTIKOD").ToString.Trim)
                     Assert.Equal("", String.Join("|", Ortam.Mesajlar))
                     l.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Arama_EnterIleListeyiDaraltirYenileYeniSatiriGetirir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("B13-S3A")
                     Stok("B13-S3B")
                     Bakiye("B13-S3A", "B13-D1", 1)
                     Bakiye("B13-S3B", "B13-D1", 2)
                     Dim l = Liste()
                     Dim ara = CType(Uye(l, "txtAra"), Control)
                     ' The lowercase text with a trailing asterisk still finds both codes starting
                     ' with B13-S3, so the search ignores case.
                     ara.Text = "b13-s3*"
                     TusaBas(ara, Keys.Enter)
                     Assert.Equal(New String() {"B13-S3A/B13-D1", "B13-S3B/B13-D1"}, Kodlar(Izgara(l), "STKKOD").ToArray())
                     ara.Text = "B13-S3B"
                     TusaBas(ara, Keys.Enter)
                     Assert.Equal(New String() {"B13-S3B/B13-D1"}, Kodlar(Izgara(l), "STKKOD").ToArray())
                     ' A balance added after the search appears when BarButtonItem1 refreshes the
                     ' list. The B13-S3B search stays applied, since no B13-S3A row comes back.
                     Bakiye("B13-S3B", "B13-D2", 7)
                     Tikla(l, "BarButtonItem1")
                     Ortam.Bekle(500)
                     Assert.Equal(New String() {"B13-S3B/B13-D1", "B13-S3B/B13-D2"}, Kodlar(Izgara(l), "STKKOD").ToArray())
                     l.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Checks the item of a checked combo whose Value text equals deger. First throws if no item
    ''' has that value, so it must be among the combo's loaded items.
    ''' </summary>
    Private Shared Sub Isaretle(f As DetayliListeFiltresi, editor As String, deger As String)
        Dim cmb = CType(Uye(f, editor), DevExpress.XtraEditors.CheckedComboBoxEdit)
        cmb.Properties.Items.Cast(Of DevExpress.XtraEditors.Controls.CheckedListBoxItem)().First(Function(i) i.Value.ToString = deger).CheckState = CheckState.Checked
    End Sub

    ''' <summary>
    ''' Clicks a plain Button on the filter panel and waits, as Tikla does for toolbar items.
    ''' </summary>
    Private Shared Sub Dugme(f As DetayliListeFiltresi, ad As String)
        CType(Uye(f, ad), Button).PerformClick()
        Ortam.Bekle()
    End Sub

    <Fact>
    Public Sub DetayliFiltre_KodlarEslesmeHaricDepoBirimKategoriTur()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO TSTKGRUP (STKGRPKOD, STKGRPADI) VALUES ('B13-G', 'Grup B13')")
                     Ortam.Sorgu("INSERT INTO TSTKTURU (KOD, AD) VALUES ('B13T', 'Tür B13')")
                     Dim tur = Ortam.Sorgu("SELECT ID FROM TSTKTURU WHERE KOD = 'B13T'").Rows(0)(0).ToString
                     ' Each filter dimension gets its own stock: F1 is in group B13-G, F2 has unit
                     ' KOLI13 and sits in both warehouses, and F3 has stock type B13T. With four
                     ' balance rows, the unfiltered list holds four B13-F rows.
                     Stok("B13-F1", "B13-G")
                     Stok("B13-F2", "", "KOLI13")
                     Stok("B13-F3")
                     ' The type combo is keyed by the TSTKTURU identity, so the generated ID read
                     ' above is stored on the card and later used to check the item.
                     Ortam.Sorgu("INSERT INTO TSTKTURUKART (STKKOD, STKTURUID) VALUES ('B13-F3', @p0)", CInt(tur))
                     Bakiye("B13-F1", "B13-FD1", 1)
                     Bakiye("B13-F2", "B13-FD1", 2)
                     Bakiye("B13-F2", "B13-FD2", 3)
                     Bakiye("B13-F3", "B13-FD2", 4)
                     Dim l = Liste()
                     Tikla(l, "btnDetayliFiltre")
                     Dim f = CType(Uye(l, "DetayliFiltre"), DetayliListeFiltresi)
                     Assert.True(f.Visible)
                     Dim txtKod = CType(Uye(f, "txtKodlar"), Control)
                     Dim eslesme = CType(Uye(f, "cmbEslesme"), DevExpress.XtraEditors.ComboBoxEdit)
                     Dim islem = CType(Uye(f, "cmbIslem"), DevExpress.XtraEditors.ComboBoxEdit)
                     ' Keeps only this test's rows, so rows left by other data cannot change the
                     ' expected arrays.
                     Dim gorunen = Function() Kodlar(Izgara(l), "STKKOD").Where(Function(k) k.StartsWith("B13-F")).ToArray()
                     ' typed codes, exact match
                     txtKod.Text = "STOK KODU" & vbCrLf & "b13-f1" & vbCrLf & "B13-F2" & vbCrLf & "B13-F1"
                     ' The header line "STOK KODU" adds no row, the lowercase code still finds
                     ' B13-F1, and the repeated B13-F1 adds no duplicate. The result is F1 once
                     ' and F2 in both warehouses.
                     Dugme(f, "btnUygula")
                     Assert.Equal(New String() {"B13-F1/B13-FD1", "B13-F2/B13-FD1", "B13-F2/B13-FD2"}, gorunen())
                     ' DataRowCount of 3 shows the filter alone decides the grid's rows, beyond
                     ' the B13-F prefix applied in gorunen.
                     Assert.Equal(3, Izgara(l).DataRowCount)
                     ' starts with, then excluded
                     txtKod.Text = "B13-F3"
                     ' With match index 1, the single code B13-F3 yields F3's one row.
                     eslesme.SelectedIndex = 1
                     Dugme(f, "btnUygula")
                     Assert.Equal(New String() {"B13-F3/B13-FD2"}, gorunen())
                     ' Operation index 1 inverts the same code list: every B13-F row except F3's.
                     islem.SelectedIndex = 1
                     Dugme(f, "btnUygula")
                     Assert.Equal(New String() {"B13-F1/B13-FD1", "B13-F2/B13-FD1", "B13-F2/B13-FD2"}, gorunen())
                     ' contains "-F" with one warehouse
                     txtKod.Text = "13-F"
                     ' With match index 2, "13-F" appears inside all four codes. Checking
                     ' warehouse B13-FD2 narrows the result to F2 and F3 there. The operation goes
                     ' back to index 0 so the codes include rather than exclude.
                     eslesme.SelectedIndex = 2
                     islem.SelectedIndex = 0
                     Isaretle(f, "cmbDepolar", "B13-FD2")
                     Dugme(f, "btnUygula")
                     Assert.Equal(New String() {"B13-F2/B13-FD2", "B13-F3/B13-FD2"}, gorunen())
                     ' btnTemizle resets the codes and checked items, bringing back all four rows
                     ' before each single-combo check below.
                     Dugme(f, "btnTemizle")
                     Assert.Equal(4, gorunen().Length)
                     ' Only F2 has unit KOLI13, so both of its warehouse rows show.
                     Isaretle(f, "cmbBirimler", "KOLI13")
                     Dugme(f, "btnUygula")
                     Assert.Equal(New String() {"B13-F2/B13-FD1", "B13-F2/B13-FD2"}, gorunen())
                     Dugme(f, "btnTemizle")
                     ' Category B13-G holds only F1.
                     Isaretle(f, "cmbKategoriler", "B13-G")
                     Dugme(f, "btnUygula")
                     Assert.Equal(New String() {"B13-F1/B13-FD1"}, gorunen())
                     Dugme(f, "btnTemizle")
                     ' Checks the type by the ID read earlier. The check below reads the whole
                     ' grid, so F3's row must be the only row of any stock.
                     Isaretle(f, "cmbTurler", tur)
                     Dugme(f, "btnUygula")
                     Assert.Equal(New String() {"B13-F3/B13-FD2"}, Kodlar(Izgara(l), "STKKOD").ToArray())
                     Assert.Equal("", String.Join("|", Ortam.Mesajlar))
                     ' closing the panel drops the filter
                     Tikla(l, "btnDetayliFiltre")
                     Assert.Equal(4, gorunen().Length)
                     l.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub DetayliFiltre_HataliGirdilerReddedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("B13-H1")
                     Bakiye("B13-H1", "B13-D1", 1)
                     Dim l = Liste()
                     Tikla(l, "btnDetayliFiltre")
                     Dim f = CType(Uye(l, "DetayliFiltre"), DetayliListeFiltresi)
                     ' Row count before the invalid inputs, compared at the end to prove neither
                     ' refused apply changed the list.
                     Dim once = Izgara(l).DataRowCount
                     ' A start date after the end date is refused on apply with the first message.
                     CType(Uye(f, "tarihBaslangic"), DevExpress.XtraEditors.DateEdit).EditValue = New Date(2026, 2, 1)
                     CType(Uye(f, "tarihBitis"), DevExpress.XtraEditors.DateEdit).EditValue = New Date(2026, 1, 1)
                     Dugme(f, "btnUygula")
                     ' A tab in the code text, as when two spreadsheet columns are pasted, is
                     ' refused with the second message. Exactly these two messages arrive, in this
                     ' order.
                     CType(Uye(f, "txtKodlar"), Control).Text = "B13-H1" & vbTab & "Ürün"
                     Dugme(f, "btnUygula")
                     Assert.Equal(New String() {"Başlangıç tarihi bitiş tarihinden büyük olamaz.", "Excel'de yalnız stok kodu sütununu kopyalayınız."}, Ortam.Mesajlar.ToArray())
                     Assert.Equal(once, Izgara(l).DataRowCount)
                     l.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub StokAcilir_KartVeHareketleri()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("B13-K1")
                     Bakiye("B13-K1", "B13-D1", 2)
                     Dim l = Liste()
                     ' Enter on the focused balance row opens both the stock card and the stock
                     ' detail form for that stock; each is checked through its stock code member.
                     Odakla(l, "B13-K1", "B13-D1")
                     TusaBas(CType(Uye(l, "GridControl1"), Control), Keys.Enter)
                     ' Last takes the newest open form of the type, so a form left open elsewhere
                     ' is not picked.
                     Dim kart = Application.OpenForms.OfType(Of FrmStkKart2)().Last()
                     Assert.Equal("B13-K1", CType(Uye(kart, "txtstkkod"), Control).Text.Trim)
                     Dim detay = Application.OpenForms.OfType(Of FrmDetayStk)().Last()
                     Assert.Equal("B13-K1", Uye(detay, "stkkod"))
                     detay.Close()
                     kart.Close()
                     l.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Transfer_SeciliSatirlarYeniFiseAktarilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("B13-T1")
                     Stok("B13-T2")
                     Bakiye("B13-T1", "B13-D1", 6)
                     Bakiye("B13-T2", "B13-D2", 4)
                     Dim l = Liste()
                     Dim gv As GridView = Izgara(l)
                     ' With no rows selected, the transfer is refused with a single message.
                     Tikla(l, "btnTransferEt")
                     Assert.Equal("Lütfen Önce Transfer Edilecek Bir Stok Seçiniz ...", Ortam.Mesajlar.Single())
                     For Each k In {"B13-T1", "B13-T2"}
                         gv.SelectRow(Satirlar(gv).FindIndex(Function(r) r("STKKOD").ToString.Trim = k))
                     Next
                     ' the type picker lists the one transfer type and picks it by itself
                     Tikla(l, "btnTransferEt")
                     Dim fis = Application.OpenForms.OfType(Of FrmStkFis)().Last()
                     Dim kalem = fis.GridViewsStokFisKalem
                     Assert.Equal("B13-T1", kalem.GetRowCellValue(0, "STKHARSTKKOD").ToString.Trim)
                     Assert.Equal(6D, CDec(kalem.GetRowCellValue(0, "STKHARMIKTAR")))
                     Assert.Equal("B13-D1", kalem.GetRowCellValue(0, "STKHARANADEPO").ToString.Trim)
                     Assert.Equal("B13-T2", kalem.GetRowCellValue(1, "STKHARSTKKOD").ToString.Trim)
                     Assert.Equal("B13-D2", kalem.GetRowCellValue(1, "STKHARANADEPO").ToString.Trim)
                     ' the slip computes its lines again once the user edits them
                     kalem.SetRowCellValue(0, "STKHARFIYAT", 2D)
                     Assert.Equal(12D, CDec(kalem.GetRowCellValue(0, "STKHARTUTAR")))
                     ' Two OK answers are queued for the dialogs that closing the edited slip and
                     ' the list may raise.
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     fis.Close()
                     l.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Yazdir_ListeVeSeciliPartilerDisaVer()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("B13-Y1")
                     Bakiye("B13-Y1", "B13-D1", 5, "B13-YP1")
                     Bakiye("B13-Y1", "B13-D1", 2, "B13-YP2")
                     Dim l = Liste()
                     Dim ara = CType(Uye(l, "txtAra"), Control)
                     ara.Text = "B13-Y1"
                     TusaBas(ara, Keys.Enter)
                     ' After the search only B13-Y1's rows remain, so row 0 is that stock, and
                     ' selecting it feeds the list print.
                     Izgara(l).SelectRow(0)
                     Tikla(l, "btnYazdir")
                     ' FrmListDizaynTip holds the rows to be printed; row 0 must be the selected
                     ' stock.
                     Dim yazdir = Application.OpenForms.OfType(Of ObredexForms.FrmListDizaynTip)().Last()
                     Assert.Equal("B13-Y1", yazdir.GridView1.GetDataRow(0)("STKKOD").ToString.Trim)
                     yazdir.Close()
                     ' Focusing the row fills the lot list with YP1 and YP2. Printing lots with
                     ' none selected gives a single message.
                     Odakla(l, "B13-Y1", "B13-D1")
                     Tikla(l, "btnPartiYazdir")
                     Assert.Equal("Alt listeden yazdırılacak partileri seçiniz.", Ortam.Mesajlar.Single())
                     Dim pv = Izgara(l, "GridViewDepoPartileri")
                     ' Selecting YP2 alone prints one row whose PARTINO, DEPOKODU and BAKIYE come
                     ' from that lot: 2 in B13-D1.
                     pv.SelectRow(Satirlar(pv).FindIndex(Function(r) r("PARTIKOD").ToString.Trim = "B13-YP2"))
                     Tikla(l, "btnPartiYazdir")
                     Dim partiler = Application.OpenForms.OfType(Of ObredexForms.FrmListDizaynTip)().Last()
                     Dim r0 = partiler.GridView1.GetDataRow(0)
                     Assert.Equal(1, partiler.GridView1.DataRowCount)
                     Assert.Equal("B13-YP2", r0("PARTINO").ToString.Trim)
                     Assert.Equal("B13-D1", r0("DEPOKODU").ToString.Trim)
                     Assert.Equal(2D, CDec(r0("BAKIYE")))
                     partiler.Close()
                     ' A GUID in the temp file name keeps each run's export file distinct, so
                     ' File.Exists checks this run's output.
                     Dim dosya = IO.Path.Combine(IO.Path.GetTempPath(), "b13-" & Guid.NewGuid().ToString("N") & ".xlsx")
                     Dim x As ObredexForms.FrmExport = Nothing
                     ' The callback stores the export form as it opens, so it can be filled and
                     ' run after BarButtonItem2's click returns.
                     Ortam.Acilinca(Of ObredexForms.FrmExport)(Sub(e) x = e)
                     Tikla(l, "BarButtonItem2")
                     x.txtDosya.Text = dosya
                     x.btnDisaVer.PerformClick()
                     x.Close()
                     Assert.True(IO.File.Exists(dosya))
                     l.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub SecimKipi_StokSatiriDoner()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("B13-SEC")
                     Bakiye("B13-SEC", "B13-D1", 9)
                     ' True puts the list in pick mode, whose Result holds the picked stock once
                     ' the dialog closes.
                     Dim l As New FrmListDepoBakiye(True)
                     ' the pick runs after the timer tick that finds the dialog, so its messages can be answered
                     Ortam.Acilinca(Of FrmListDepoBakiye)(Sub(f) f.BeginInvoke(Sub()
                                                                                   Odakla(f, "B13-SEC", "B13-D1")
                                                                                   TusaBas(CType(Uye(f, "GridControl1"), Control), Keys.Enter)
                                                                               End Sub))
                     ' ShowDialog returns only after Enter on the focused row closes the dialog
                     ' with OK. Result(0) then carries the code, the description written by Stok
                     ' and the unit ADET.
                     Assert.Equal(DialogResult.OK, l.ShowDialog())
                     Assert.Equal("B13-SEC", l.Result(0).StkKod)
                     Assert.Equal("Ürün B13-SEC", l.Result(0).StkCinsi1)
                     Assert.Equal("ADET", l.Result(0).StkBirim)
                     Assert.Equal("", String.Join("|", Ortam.Mesajlar))
                 End Sub)
    End Sub


    <Fact>
    Public Sub DetayliFiltre_PanodanKodlarYapistirilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Stok("B13-Y5")
                     Stok("B13-Y6")
                     Bakiye("B13-Y5", "B13-D1", 1)
                     Bakiye("B13-Y6", "B13-D1", 1)
                     Dim l = Liste()
                     Tikla(l, "btnDetayliFiltre")
                     Dim f = CType(Uye(l, "DetayliFiltre"), DetayliListeFiltresi)
                     ' The header line and the trailing line break of the clipboard text leave no
                     ' trace in the final text.
                     Clipboard.SetText("Stok Kodu" & vbCrLf & "B13-Y5" & vbCrLf)
                     Dugme(f, "btnYapistir")
                     ' btnEkle appends the clipboard code on a new line instead of replacing the
                     ' text, so both codes remain, joined by Environment.NewLine.
                     Clipboard.SetText("B13-Y6")
                     Dugme(f, "btnEkle")
                     Assert.Equal("B13-Y5" & Environment.NewLine & "B13-Y6", CType(Uye(f, "txtKodlar"), Control).Text)
                     Dugme(f, "btnUygula")
                     Assert.Equal(New String() {"B13-Y5/B13-D1", "B13-Y6/B13-D1"}, Kodlar(Izgara(l), "STKKOD").ToArray())
                     Assert.Equal("", String.Join("|", Ortam.Mesajlar))
                     l.Close()
                 End Sub)
    End Sub
End Class
