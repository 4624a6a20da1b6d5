Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports LannoTra

''' <summary>Warehouse requests: the request list, the request, its open and fulfilled lines, fulfilling them.</summary>
Public Class DepoTalepTests
    ''' <summary>
    ''' Menu group under which every list this class opens is found.
    ''' </summary>
    Private Const Grup As String = "Depo Talepleri"

    ''' <summary>
    ''' Returns the newest open form of type T, or Nothing when none is open. The tests use it to
    ''' reach forms that buttons open.
    ''' </summary>
    Private Shared Function AcikForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>
    ''' Returns the last message shown, or an empty string when none was, so the check never fails
    ''' on an empty list.
    ''' </summary>
    Private Shared Function SonMesaj() As String
        Return If(Ortam.Mesajlar.Count = 0, "", Ortam.Mesajlar.Last())
    End Function

    ' A double-click on a grid's drawn rows.
    Private Shared Sub CiftTikla(c As GridControl)
        ' Invokes the protected OnDoubleClick on the grid's first DataGridView child through
        ' reflection. Ortam.Bekle(50) follows, so whatever the double-click opens is there when
        ' the caller looks for it.
        Dim hedef = c.Controls.OfType(Of DataGridView)().First()
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(hedef, {EventArgs.Empty})
        Ortam.Bekle(50)
    End Sub

    ' A key pressed in an editor.
    Private Shared Sub TusaBas(c As Control, tus As Keys)
        ' Calls the protected OnKeyDown directly on the control, with no wait afterwards, unlike
        ' the grid double-click.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(tus)})
    End Sub

    ' The first button of a button editor.
    Private Shared Sub Dugme(b As ButtonEdit)
        ' Buttons(0) is the editor's first button. The wait lets a picker it opens be handled by
        ' an Ortam.Acilinca callback registered beforehand.
        b.PerformClick(b.Properties.Buttons(0))
        Ortam.Bekle(50)
    End Sub

    ' The button of the focused cell's editor (the editor opens over the cell).
    Private Shared Sub HucreDugmesi(g As GridControl)
        ' ShowEditor opens the in-place editor of the focused cell, which then exists as a
        ' ButtonEdit inside the grid's DataGridView. The caller sets FocusedRowHandle and
        ' FocusedColumn first and calls HideEditor afterwards.
        CType(g.MainView, DevExpress.XtraGrid.Views.Grid.GridView).ShowEditor()
        Dugme(g.Controls.OfType(Of DataGridView)().First().Controls.OfType(Of ButtonEdit)().First())
    End Sub

    ' When picker T opens, narrows it to ara and picks the first row.
    Private Shared Sub Sec(Of T As Form)(ara As String)
        ' The callback is only registered here, so Sec must run before the button or cell change
        ' that opens T. The form is used late-bound through Object, so T must have txtAra and
        ' btnSec at run time.
        Ortam.Acilinca(Of T)(Sub(p)
                                 Dim f As Object = p
                                 f.txtAra.Text = ara
                                 f.btnSec.PerformClick()
                             End Sub)
    End Sub

    ''' <summary>Two warehouses and a stock card (with a balance in the first warehouse).</summary>
    Private Shared Sub Veri(stk As String, cikis As String, giris As String, Optional bakiye As Decimal = 0)
        ' Both warehouses take their code as name. The stock card has unit ADET and description
        ' "Ürün " plus the code, which the line lookup fills in.
        Ortam.Sorgu("INSERT INTO DEPO (DEPKOD, DEPADI) VALUES (@p0, @p0)", cikis)
        Ortam.Sorgu("INSERT INTO DEPO (DEPKOD, DEPADI) VALUES (@p0, @p0)", giris)
        Ortam.Sorgu("INSERT INTO STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES (@p0, @p1, 'ADET')", stk, "Ürün " & stk)
        ' A nonzero bakiye adds one incoming movement (flag 1) into the exit warehouse, e.g. 20 in
        ' D12M1 for the fulfil test. With the default 0, the stock has no movement at all.
        If bakiye <> 0 Then Ortam.Sorgu("INSERT INTO STKHAR (STKHARSTKKOD, STKHARANADEPO, STKHARGCFLAG, STKHARMIKTAR, STKHAROZELFIS) VALUES (@p0, @p1, 1, @p2, 0)", stk, cikis, bakiye)
    End Sub

    ''' <summary>A saved request with one line per stock (quantity miktar, from cikis to giris); returns its id.</summary>
    Private Shared Function Talep(evrNo As String, cikis As String, giris As String, miktar As Decimal, ParamArray stklar() As String) As Integer
        ' The header insert and SELECT SCOPE_IDENTITY() run as one batch, so the returned row
        ' holds the new header id. The current user's KulSevNo is stored with it.
        Dim id = CInt(Ortam.Sorgu("INSERT INTO TDEPTALFIS (TALFISTAR, TALFISEVRNO, TALFISCARKOD, TALFISSONKULKOD, TALFISSEVNO) VALUES (@p0, @p1, '', 'ADMIN', @p2) SELECT SCOPE_IDENTITY()", Date.Today, evrNo, ObredexCommon.Islemler.KulSevNo).Rows(0)(0))
        ' Line i gets tracking number evrNo-i, e.g. EV12B-0 for the first line; the tests'
        ' TDEPTALCIKIS rows refer to lines by this number. No stock or warehouse rows are
        ' required, and the list test calls this without Veri.
        For i = 0 To stklar.Length - 1
            Ortam.Sorgu("INSERT INTO TDEPTALHAR (TALHARFISID, TALHARSTKKOD, TALHARSTKCINS, TALHARSTKBRM, TALHARSTKMIKTAR, TALHARDEPO, TALHARONDEPO, TALHARTAKIPNO, TALHARTALTAR) VALUES (@p0, @p1, @p2, 'ADET', @p3, @p4, @p5, @p6, @p7)",
                        id, stklar(i), "Ürün " & stklar(i), miktar, cikis, giris, evrNo & "-" & i, Date.Today)
        Next
        Return id
    End Function

    Private Shared Function YeniTalep() As FrmDepoTalep
        ' BarButtonItem1 on the list opens a new request. The list is then closed while the
        ' request stays open and is found as the newest FrmDepoTalep.
        Dim liste = CType(Ortam.MenudenAc(Grup, "Depo Talep Listesi"), FrmDepoTalList)
        liste.BarButtonItem1.PerformClick()
        Ortam.Bekle()
        liste.Close()
        Return AcikForm(Of FrmDepoTalep)()
    End Function

    ''' <summary>Opens the list from the menu and focuses the request with document number evrNo.</summary>
    Private Shared Function ListedeBul(evrNo As String) As FrmDepoTalList
        Dim liste = CType(Ortam.MenudenAc(Grup, "Depo Talep Listesi"), FrmDepoTalList)
        Dim gv = liste.GridViewTalepListesi
        ' First throws if no row has the number, failing the test early. The wait lets the lines
        ' grid follow the newly focused request.
        gv.FocusedRowHandle = Enumerable.Range(0, gv.DataRowCount).First(Function(i) gv.GetRowCellValue(i, "TALFISEVRNO").ToString() = evrNo)
        Ortam.Bekle(50)
        Return liste
    End Function

    ''' <summary>Types a line into the request grid: stock code (looked up), quantity, warehouses.</summary>
    Private Shared Sub Satir(f As FrmDepoTalep, i As Integer, stk As String, miktar As Decimal, cikis As String, giris As String)
        ' The row is focused before its cells are set, and the stock code goes first. The form
        ' looks the code up as it is set and fills the description, as the first test's
        ' TALHARSTKCINS check shows.
        Dim gv = f.GridViewDepoTalep
        gv.FocusedRowHandle = i
        gv.SetRowCellValue(i, "TALHARSTKKOD", stk)
        gv.SetRowCellValue(i, "TALHARSTKMIKTAR", miktar)
        gv.SetRowCellValue(i, "TALHARDEPO", cikis)
        gv.SetRowCellValue(i, "TALHARONDEPO", giris)
    End Sub

    Private Shared Function Satirlar(evrNo As String) As DataTable
        ' Returns the lines of the request with that document number, ordered by TALHARID so that
        ' Rows(0) is always the same line.
        Return Ortam.Sorgu("SELECT H.* FROM TDEPTALHAR H JOIN TDEPTALFIS F ON F.TALFISID = H.TALHARFISID WHERE F.TALFISEVRNO = @p0 ORDER BY H.TALHARID", evrNo)
    End Function

    ' ---- FrmDepoTalep ----

    <Fact>
    Public Sub YeniTalep_BaslikVeSatirlarIleKaydedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("T12A", "D12A1", "D12A2")
                     Dim f = YeniTalep()
                     f.txtEvrNo.Text = "EV12A"
                     ' A header warehouse code missing from DEPO is refused when saving.
                     f.txtDepo.Text = "YOK12A"
                     f.btnKaydet.PerformClick()
                     Assert.Equal("Belirtmiş Olduğunuz Depo Kodu Tabloda Bulunamadı ...", SonMesaj())
                     ' The picker callback is registered before the header warehouse button opens
                     ' FrmListDepo; picking D12A2 replaces the unknown code.
                     Sec(Of ObredexForms.FrmListDepo)("D12A2")
                     Dugme(f.txtDepo)
                     Assert.Equal("D12A2", f.txtDepo.Text)
                     Dim gv = f.GridViewDepoTalep
                     ' The refused save left no line focused: a click on line 1, in the column it was in, focuses it again.
                     Dim g = gv.GridControl.Controls.OfType(Of DataGridView)().First()
                     ' Each DataGridView column's Tag holds its GridColumn, so the column matching
                     ' gv.FocusedColumn is found by reference, and its cell on row 0 becomes
                     ' current.
                     g.CurrentCell = g(g.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Tag Is gv.FocusedColumn).Index, 0)
                     gv.SetRowCellValue(0, "TALHARSTKKOD", "T12A")
                     gv.SetRowCellValue(0, "TALHARSTKMIKTAR", 5D)
                     gv.SetRowCellValue(0, "TALHARDEPO", "D12A1")
                     Assert.Equal("Ürün T12A", gv.GetRowCellValue(0, "TALHARSTKCINS").ToString())
                     ' TALHARONDEPO was never set on the line; it takes the header warehouse
                     ' D12A2.
                     Assert.Equal("D12A2", gv.GetRowCellValue(0, "TALHARONDEPO").ToString())
                     ' Saving a request leaves the stock slips' number counters alone.
                     Ortam.Sorgu("DELETE FROM EVRAKNO WHERE EVRNOMODUL=1 AND EVRNOTIP=912")
                     Ortam.Sorgu("INSERT INTO EVRAKNO (EVRNOMODUL, EVRNOTIP, EVRNO) VALUES (1, 912, '000007')")
                     f.btnKaydet.PerformClick()
                     ' Messages().Saved is the editor library's own save text, compared instead of
                     ' a literal.
                     Assert.Equal(New ObredexCommon.Obredex.Editors.Messages().Saved, SonMesaj())
                     Assert.Equal("000007", Ortam.Sorgu("SELECT EVRNO FROM EVRAKNO WHERE EVRNOMODUL=1 AND EVRNOTIP=912").Rows(0)(0).ToString())
                     Dim har = Satirlar("EV12A")
                     Assert.Equal(1, har.Rows.Count)
                     Assert.Equal(5D, CDec(har.Rows(0)!TALHARSTKMIKTAR))
                     Assert.Equal("D12A1", har.Rows(0)!TALHARDEPO.ToString())
                     Assert.Equal("D12A2", har.Rows(0)!TALHARONDEPO.ToString())
                     ' The save gives the line a tracking number, which it lacked when typed.
                     Assert.NotEqual("", har.Rows(0)!TALHARTAKIPNO.ToString())
                     f.btnKaydet.PerformClick()                      ' a second save keeps the line's tracking number
                     Assert.Equal(har.Rows(0)!TALHARTAKIPNO.ToString(), Satirlar("EV12A").Rows(0)!TALHARTAKIPNO.ToString())
                     ' The header carries the picked warehouse and exists once after two saves, so
                     ' the second save updated it rather than inserting another.
                     Assert.Equal(1, Ortam.Sorgu("SELECT * FROM TDEPTALFIS WHERE TALFISEVRNO = 'EV12A' AND TALFISDEPO = 'D12A2'").Rows.Count)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub KayitliTalep_ListedenAcilirDegistirilirKaydedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("T12B", "D12B1", "D12B2")
                     Talep("EV12B", "D12B1", "D12B2", 10D, "T12B")
                     ' A fulfilment of 4 tied to the line only by its tracking number EV12B-0,
                     ' with no request id, is enough for the form to show 4 fulfilled and 10 - 4 =
                     ' 6 remaining.
                     Ortam.Sorgu("INSERT INTO TDEPTALCIKIS (TALCIKISSTKKOD, TALCIKISMIKTAR, TALCIKISTAKIPNO) VALUES ('T12B', 4, 'EV12B-0')")
                     ' The note is set in the database only, so the save below must keep it.
                     Ortam.Sorgu("UPDATE TDEPTALFIS SET TALFISNOT = 'Not 12B' WHERE TALFISEVRNO = 'EV12B'")
                     Dim liste = ListedeBul("EV12B")
                     Assert.Equal("T12B", liste.GridViewTalepKalemListesi.GetRowCellValue(0, "TALHARSTKKOD").ToString())
                     ' BarButtonItem5 opens the focused request in FrmDepoTalep.
                     liste.BarButtonItem5.PerformClick()
                     Ortam.Bekle()
                     Dim f = AcikForm(Of FrmDepoTalep)()
                     Assert.Equal("EV12B", f.txtEvrNo.Text)
                     Dim gv = f.GridViewDepoTalep
                     Assert.Equal(4D, CDec(gv.GetRowCellValue(0, "KARSILANANMIKTAR")))
                     Assert.Equal(6D, CDec(gv.GetRowCellValue(0, "KALANMIKTAR")))
                     ' Raising 10 to 12 stays above the fulfilled 4, so the save goes through and
                     ' keeps the tracking number and the note.
                     gv.SetRowCellValue(0, "TALHARSTKMIKTAR", 12D)
                     f.btnKaydet.PerformClick()
                     Dim har = Satirlar("EV12B")
                     Assert.Equal(1, har.Rows.Count)
                     Assert.Equal(12D, CDec(har.Rows(0)!TALHARSTKMIKTAR))
                     Assert.Equal("EV12B-0", har.Rows(0)!TALHARTAKIPNO.ToString())
                     Assert.Equal("Not 12B", Ortam.Sorgu("SELECT TALFISNOT FROM TDEPTALFIS WHERE TALFISEVRNO = 'EV12B'").Rows(0)(0).ToString())
                     ' A new request after an opened one starts with an empty, editable number and note.
                     f.btnYeni.PerformClick()
                     ' Both flags are checked, as either a disabled or a read-only box would block
                     ' typing a number.
                     Assert.True(f.txtEvrNo.Enabled AndAlso Not f.txtEvrNo.Properties.ReadOnly)
                     Assert.Equal("", f.txtNot.Text)
                     f.Close()
                     liste.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kaydet_HataliSatirReddedilirVeDuzeltilinceTekBaslikYazilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("T12C", "D12C1", "D12C2")
                     Dim f = YeniTalep()
                     f.txtEvrNo.Text = "EV12C"
                     ' The line's exit warehouse YOKDEPO does not exist, so the save is refused
                     ' with the unknown-warehouse message, and the next check shows no header was
                     ' written.
                     Satir(f, 0, "T12C", 3D, "YOKDEPO", "D12C2")
                     f.btnKaydet.PerformClick()
                     Assert.Equal("Belirtmiş Olduğunuz Depo Kodu Tabloda Bulunamadı ...", SonMesaj())
                     Assert.Equal(0, Ortam.Sorgu("SELECT * FROM TDEPTALFIS WHERE TALFISEVRNO = 'EV12C'").Rows.Count)
                     ' Fixing that one cell and saving again writes exactly one header and one
                     ' line. The query for lines whose TALHARFISID has no header shows the refused
                     ' save left no line behind.
                     f.GridViewDepoTalep.SetRowCellValue(0, "TALHARDEPO", "D12C1")
                     f.btnKaydet.PerformClick()
                     Assert.Equal(New ObredexCommon.Obredex.Editors.Messages().Saved, SonMesaj())
                     Assert.Equal(1, Ortam.Sorgu("SELECT * FROM TDEPTALFIS WHERE TALFISEVRNO = 'EV12C'").Rows.Count)
                     Assert.Equal(1, Satirlar("EV12C").Rows.Count)
                     Assert.Equal(0, Ortam.Sorgu("SELECT * FROM TDEPTALHAR WHERE TALHARFISID NOT IN (SELECT TALFISID FROM TDEPTALFIS)").Rows.Count)
                     ' An unknown stock code and a request below the fulfilled quantity are refused too.
                     Ortam.Acilinca(Of FrmListStk)(Sub(p) p.Close())
                     Satir(f, 1, "YOKSTOK12C", 1D, "D12C1", "D12C2")
                     f.btnKaydet.PerformClick()
                     Assert.Equal("Stok Tabloda Bulunamadı ...", SonMesaj())
                     ' The refused save keeps the earlier line count of 1.
                     Assert.Equal(1, Satirlar("EV12C").Rows.Count)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kaydet_KarsilanandanAzTalepReddedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("T12D", "D12D1", "D12D2")
                     Talep("EV12D", "D12D1", "D12D2", 10D, "T12D")
                     Ortam.Sorgu("INSERT INTO TDEPTALCIKIS (TALCIKISSTKKOD, TALCIKISMIKTAR, TALCIKISTAKIPNO) VALUES ('T12D', 8, 'EV12D-0')")
                     Dim liste = ListedeBul("EV12D")
                     ' A double-click on the list grid opens the focused request.
                     CiftTikla(liste.GridControl1)
                     Dim f = AcikForm(Of FrmDepoTalep)()
                     ' With 8 of 10 fulfilled, lowering the request to 5 is refused and the stored
                     ' quantity stays 10.
                     f.GridViewDepoTalep.SetRowCellValue(0, "TALHARSTKMIKTAR", 5D)
                     f.btnKaydet.PerformClick()
                     Assert.Equal("Talep Edilen Miktar Karşılanan Miktardan Büyük Olamaz!", SonMesaj())
                     Assert.Equal(10D, CDec(Satirlar("EV12D").Rows(0)!TALHARSTKMIKTAR))
                     ' A fulfilled line cannot be deleted either.
                     f.GridViewDepoTalep.FocusedRowHandle = 0
                     ' Row 0 is focused, so btnSatirSil targets the partly fulfilled line.
                     f.btnSatirSil.PerformClick()
                     Assert.Equal("Karşılanmış Bir Talep Silinemez!", SonMesaj())
                     f.Close()
                     liste.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Sil_TalepSatirlariVeKarsilamalariylaSilinir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("T12E", "D12E1", "D12E2")
                     Dim id = Talep("EV12E", "D12E1", "D12E2", 10D, "T12E")
                     ' This fulfilment carries the request id in TALCIKISTALID, the column the
                     ' delete is checked by below.
                     Ortam.Sorgu("INSERT INTO TDEPTALCIKIS (TALCIKISTALID, TALCIKISSTKKOD, TALCIKISMIKTAR, TALCIKISTAKIPNO) VALUES (@p0, 'T12E', 2, 'EV12E-0')", id)
                     Dim liste = ListedeBul("EV12E")
                     CiftTikla(liste.GridControl1)
                     Dim f = AcikForm(Of FrmDepoTalep)()
                     ' btnSil is enabled for a saved request that already has a fulfilment.
                     Assert.True(f.btnSil.Enabled)
                     ' The queued Cancel answers the delete confirmation, so the first click
                     ' deletes nothing. The second click has no queued answer, and the delete goes
                     ' ahead.
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     f.btnSil.PerformClick()
                     Assert.Equal(1, Satirlar("EV12E").Rows.Count)
                     f.btnSil.PerformClick()
                     Assert.Equal(New ObredexCommon.Obredex.Editors.Messages().Deleted, SonMesaj())
                     Assert.Equal(0, Ortam.Sorgu("SELECT * FROM TDEPTALFIS WHERE TALFISID = @p0", id).Rows.Count)
                     Assert.Equal(0, Ortam.Sorgu("SELECT * FROM TDEPTALHAR WHERE TALHARFISID = @p0", id).Rows.Count)
                     Assert.Equal(0, Ortam.Sorgu("SELECT * FROM TDEPTALCIKIS WHERE TALCIKISTALID = @p0", id).Rows.Count)
                     ' The id box is cleared, so the form no longer refers to the deleted request.
                     Assert.Equal("", f.txtId.Text)
                     f.Close()
                     liste.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Musteri_EnterIleVeListedenSecilir_KapaliMusteriReddedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' C12F1 is open (CARCALFLAG 1) and has an address row keyed by its code;
                     ' C12F2 is closed (0).
                     Ortam.Sorgu("INSERT INTO CARKART (CARKOD, CARUNVAN, CARYETKILI, CARCALFLAG, CARYAZADRNO) VALUES ('C12F1', 'Müşteri Tek 12F', 'Ali', 1, 1)")
                     Ortam.Sorgu("INSERT INTO CARKART (CARKOD, CARUNVAN, CARCALFLAG) VALUES ('C12F2', 'Müşteri Kapalı 12F', 0)")
                     Ortam.Sorgu("INSERT INTO ADRESLER (ADRMODUL, ADRKONU, ADRTIP, ADRITEMNO, ADRKOD1, ADRADRES1, ADRIL) VALUES (2, 1, 1, 1, 'C12F1', 'Cadde 1', 'İzmir')")
                     Dim f = YeniTalep()
                     ' Enter on part of a title resolves to the one matching customer. Its title,
                     ' first address line and city then come from CARKART and ADRESLER.
                     f.txtCarKod.Text = "Tek 12F"
                     TusaBas(f.txtCarKod, Keys.Enter)
                     Assert.Equal("C12F1", f.txtCarKod.Text)
                     Assert.Equal("Müşteri Tek 12F", f.txtCarUnvan.Text)
                     Assert.Equal("Cadde 1", f.txtAdr1.Text)
                     Assert.Equal("İzmir", f.txtIl.Text)
                     ' Picking the closed customer from the list is refused, and the earlier code
                     ' stays.
                     Sec(Of ObredexCariForms.FrmListCarKart)("C12F2")
                     Dugme(f.txtCarKod)
                     Assert.Equal("Seçmiş Olduğunuz Müşteri Çalışma Durumu Kapalı Olarak İşaretlenmiş ...", SonMesaj())
                     Assert.Equal("C12F1", f.txtCarKod.Text)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub OzelKodlar_ListedenSecilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' The picker of the second special code lists this OZELKOD row, and the
                     ' callback picks it by code.
                     Ortam.Sorgu("INSERT INTO OZELKOD (OZKODMODUL, OZKODKONU, OZKODKODU, OZKODACIKLAMA) VALUES (8, 2, 'OK12G', 'Kod 12G')")
                     Dim f = YeniTalep()
                     Sec(Of ObredexForms.FrmListOzkod)("OK12G")
                     Dugme(f.txtOzkod2)
                     Assert.Equal("OK12G", f.txtOzkod2.Text)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Satir_StokListedenVeDepolarSatirdanSecilir_BakiyeGorunur()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("T12H1", "D12H1", "D12H2")
                     ' T12H2 has unit KG and a DEPSTKKART balance of 7 in D12H1. T12H1 from Veri
                     ' has neither a movement nor a balance row.
                     Ortam.Sorgu("INSERT INTO STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES ('T12H2', 'Ürün T12H2', 'KG')")
                     Ortam.Sorgu("INSERT INTO DEPSTKKART (DEPSTKSTKKOD, DEPSTKDEPOKOD, DEPSTKBAKIYE) VALUES ('T12H2', 'D12H1', 7)")
                     Dim f = YeniTalep()
                     Dim gv = f.GridViewDepoTalep
                     gv.FocusedRowHandle = 0
                     ' Two stocks match "T12H": the stock list opens with the typed text.
                     Ortam.Acilinca(Of FrmListStk)(Sub(p)
                                                       Assert.Equal("T12H", p.txtAra.Text)
                                                       p.GridViewStokListesi.FocusedRowHandle = Enumerable.Range(0, p.GridViewStokListesi.DataRowCount).First(Function(i) p.GridViewStokListesi.GetRowCellValue(i, "STKKOD").ToString() = "T12H2")
                                                       CiftTikla(p.GridControl1)
                                                   End Sub)
                     gv.SetRowCellValue(0, "TALHARSTKKOD", "T12H")
                     Assert.Equal("T12H2", gv.GetRowCellValue(0, "TALHARSTKKOD").ToString())
                     ' The picked stock's card supplies the unit KG.
                     Assert.Equal("KG", gv.GetRowCellValue(0, "TALHARSTKBRM").ToString())
                     ' The stock picker of the code cell.
                     gv.FocusedRowHandle = 1
                     Ortam.Acilinca(Of FrmListStk)(Sub(p)
                                                       p.txtAra.Text = "T12H1"
                                                       ' Enter in the search box narrows the list to T12H1,
                                                       ' so row 0 is that stock.
                                                       TusaBas(p.txtAra, Keys.Enter)
                                                       p.GridViewStokListesi.FocusedRowHandle = 0
                                                       CiftTikla(p.GridControl1)
                                                   End Sub)
                     ' The focused column decides which cell's button HucreDugmesi presses;
                     ' HideEditor then closes the in-place editor again.
                     gv.FocusedColumn = gv.Columns("TALHARSTKKOD")
                     HucreDugmesi(f.GridControl1)
                     gv.HideEditor()
                     Assert.Equal("T12H1", gv.GetRowCellValue(1, "TALHARSTKKOD").ToString())
                     Assert.Equal("Ürün T12H1", gv.GetRowCellValue(1, "TALHARSTKCINS").ToString())
                     ' The warehouse picker of the line's requested-warehouse cell.
                     Sec(Of ObredexForms.FrmListDepo)("D12H2")
                     gv.FocusedColumn = gv.Columns("TALHARONDEPO")
                     HucreDugmesi(f.GridControl1)
                     gv.HideEditor()
                     Assert.Equal("D12H2", gv.GetRowCellValue(1, "TALHARONDEPO").ToString())
                     ' The balance panel follows the focused line.
                     gv.FocusedRowHandle = 0
                     Ortam.Bekle(50)
                     Dim bakiye = f.UserStokBakiye1.GridView1
                     Assert.Equal(1, bakiye.DataRowCount)
                     Assert.Equal(7D, CDec(bakiye.GetRowCellValue(0, "DEPSTKBAKIYE")))
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub SatirAraclari_EkleSilTasiKopyalaYapistir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("T12I1", "D12I1", "D12I2")
                     Ortam.Sorgu("INSERT INTO STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES ('T12I2', 'Ürün T12I2', 'ADET')")
                     Dim f = YeniTalep()
                     Dim gv = f.GridViewDepoTalep
                     ' Sets up two lines, T12I1 then T12I2; kod reads a line's stock code.
                     Satir(f, 0, "T12I1", 1D, "D12I1", "D12I2")
                     Satir(f, 1, "T12I2", 2D, "D12I1", "D12I2")
                     Dim kod = Function(i As Integer) gv.GetRowCellValue(i, "TALHARSTKKOD").ToString()
                     gv.FocusedRowHandle = 1
                     f.btnYukari.PerformClick()
                     Assert.Equal("T12I2", kod(0))
                     Assert.Equal("T12I1", kod(1))
                     f.btnAsagi.PerformClick()
                     Assert.Equal("T12I1", kod(0))
                     gv.FocusedRowHandle = 0
                     ' The inserted blank line may land above or below the focused one, so the
                     ' check accepts either, and bos finds it for deletion.
                     f.btnSatirEkle.PerformClick()
                     Assert.True(kod(0) = "" OrElse kod(1) = "")
                     Dim bos = If(kod(0) = "", 0, 1)
                     gv.FocusedRowHandle = bos
                     f.btnSatirSil.PerformClick()
                     Assert.Equal("T12I1", kod(0))
                     Assert.Equal("T12I2", kod(1))
                     gv.FocusedRowHandle = 0
                     f.btnCopy.PerformClick()
                     Assert.Equal(2, Enumerable.Range(0, gv.DataRowCount).Count(Function(i) kod(i) = "T12I1"))
                     ' Code and quantity pasted from the clipboard fill lines from the focused one on.
                     gv.FocusedRowHandle = 5
                     Clipboard.SetText("T12I2" & vbTab & "9" & vbCrLf)
                     f.btnYapistir.PerformClick()
                     Assert.Equal("T12I2", kod(5))
                     Assert.Equal(9D, CDec(gv.GetRowCellValue(5, "TALHARSTKMIKTAR")))
                     Assert.Equal("Ürün T12I2", gv.GetRowCellValue(5, "TALHARSTKCINS").ToString())
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Araclar_DisaVerIceAlSutunDetayYazdirKayitBilgisi()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("T12J", "D12J1", "D12J2")
                     Talep("EV12J", "D12J1", "D12J2", 3D, "T12J")
                     Dim liste = ListedeBul("EV12J")
                     CiftTikla(liste.GridControl1)
                     Dim f = AcikForm(Of FrmDepoTalep)()
                     Dim dosya = Path.Combine(Path.GetTempPath(), "g12-" & Guid.NewGuid().ToString("N") & ".xlsx")
                     ' FrmExport stays open without blocking, so it is found as the newest open
                     ' form, then filled and run.
                     f.btnDisaVer.PerformClick()
                     Dim ex = AcikForm(Of ObredexForms.FrmExport)()
                     ex.txtDosya.Text = dosya
                     ex.btnDisaVer.PerformClick()
                     Assert.True(File.Exists(dosya))
                     f.btnDisardanAl.PerformClick()
                     Assert.NotNull(AcikForm(Of FrmImports)())
                     AcikForm(Of FrmImports)().Close()
                     f.btnSutunSecimi.PerformClick()
                     f.GridViewDepoTalep.FocusedRowHandle = 0
                     ' Saves the message count for the check after btnDetay.
                     Dim mesaj = Ortam.Mesajlar.Count
                     f.btnDetay.PerformClick()
                     Assert.NotNull(AcikForm(Of FrmDetayStk)())
                     Assert.Equal(mesaj, Ortam.Mesajlar.Count)      ' T12J has no movements: no error from its empty warehouse grid
                     AcikForm(Of FrmDetayStk)().Close()
                     f.btnYazdir.PerformClick()
                     Assert.NotNull(AcikForm(Of ObredexForms.FrmListDizaynTip)())
                     AcikForm(Of ObredexForms.FrmListDizaynTip)().Close()
                     Dim bilgi As ObredexForms.FrmKayitBilgi = Nothing
                     ' The record-info form is captured and closed as it opens, so btnKayitBilgisi
                     ' returns and bilgi proves it was opened.
                     Ortam.Acilinca(Of ObredexForms.FrmKayitBilgi)(Sub(k)
                                                                      bilgi = k
                                                                      k.Close()
                                                                  End Sub)
                     f.btnKayitBilgisi.PerformClick()
                     Assert.NotNull(bilgi)
                     f.Close()
                     liste.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kapat_DegisiklikVarsaSorar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = YeniTalep()
                     ' Typing a number leaves the new request with unsaved input. Closing
                     ' therefore asks; Cancel keeps it visible, and a second close with no queued
                     ' answer hides it.
                     f.txtEvrNo.Text = "EV12K"
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     f.btnCikis.PerformClick()
                     Assert.Equal(New ObredexCommon.Obredex.Editors.Messages().AskCloseSave, SonMesaj())
                     Assert.True(f.Visible)
                     f.btnCikis.PerformClick()
                     Assert.False(f.Visible)
                 End Sub)
    End Sub

    ' ---- FrmDepoTalList ----

    <Fact>
    Public Sub TalepListesi_SatirlarYenileDisaVerVeSecim()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' No Veri call: the list shows requests whose stocks and warehouses have no
                     ' rows of their own.
                     Talep("EV12L1", "D12L1", "D12L2", 1D, "T12L1", "T12L2")
                     Dim liste = ListedeBul("EV12L1")
                     ' Focusing EV12L1 shows its two lines in the lower grid.
                     Assert.Equal(2, liste.GridViewTalepKalemListesi.DataRowCount)
                     ' A request added after the list opened appears once BarButtonItem2 refreshes
                     ' it.
                     Talep("EV12L2", "D12L1", "D12L2", 1D, "T12L3")
                     liste.BarButtonItem2.PerformClick()
                     Ortam.Bekle(300)
                     Dim gv = liste.GridViewTalepListesi
                     Assert.Contains("EV12L2", Enumerable.Range(0, gv.DataRowCount).Select(Function(i) gv.GetRowCellValue(i, "TALFISEVRNO").ToString()))
                     Dim dosya = Path.Combine(Path.GetTempPath(), "g12-" & Guid.NewGuid().ToString("N") & ".xlsx")
                     ' BarButtonItem3 opens the export form for the list.
                     liste.BarButtonItem3.PerformClick()
                     Dim ex = AcikForm(Of ObredexForms.FrmExport)()
                     ex.txtDosya.Text = dosya
                     ex.btnDisaVer.PerformClick()
                     Assert.True(File.Exists(dosya))
                     liste.BarButtonItem4.PerformClick()
                     ' The request's "Liste" button opens the list as a picker; a double-click returns the request.
                     Dim f = YeniTalep()
                     ' btnListe opens the list in pick mode. After Ortam.Bekle(50) the callback
                     ' double-clicks EV12L2, and the request form loads that header with its T12L3
                     ' line.
                     Ortam.Acilinca(Of FrmDepoTalList)(Sub(p)
                                                           Ortam.Bekle(50)
                                                           Dim v = p.GridViewTalepListesi
                                                           v.FocusedRowHandle = Enumerable.Range(0, v.DataRowCount).First(Function(i) v.GetRowCellValue(i, "TALFISEVRNO").ToString() = "EV12L2")
                                                           CiftTikla(p.GridControl1)
                                                       End Sub)
                     f.btnListe.PerformClick()
                     Assert.Equal("EV12L2", f.txtEvrNo.Text)
                     Assert.Equal("T12L3", f.GridViewDepoTalep.GetRowCellValue(0, "TALHARSTKKOD").ToString())
                     f.Close()
                 End Sub)
    End Sub

    ' ---- FrmListDepoTalKalem and FrmDepoTalKarsila ----

    Private Shared Function Kalemler(baslik As String) As FrmListDepoTalKalem
        ' Opens a request-line list by its menu title; the pending and fulfilled lists share the
        ' form type FrmListDepoTalKalem.
        Return CType(Ortam.MenudenAc(Grup, baslik), FrmListDepoTalKalem)
    End Function

    ''' <summary>
    ''' Returns the first data row whose cell text equals deger, or -1, which lets a test assert
    ''' that a line is absent.
    ''' </summary>
    Private Shared Function Bul(gv As DevExpress.XtraGrid.Views.Grid.GridView, alan As String, deger As String) As Integer
        For i = 0 To gv.DataRowCount - 1
            If gv.GetRowCellValue(i, alan).ToString() = deger Then Return i
        Next
        Return -1
    End Function

    <Fact>
    Public Sub BekleyenKalemler_SecilenKalemKarsilanirStokFisiYazilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' Puts a balance of 20 in D12M1 against a request of 10. Before anything is
                     ' fulfilled, the pending list shows 10 remaining for EV12M-0.
                     Veri("T12M", "D12M1", "D12M2", 20D)
                     Dim id = Talep("EV12M", "D12M1", "D12M2", 10D, "T12M")
                     Dim k = Kalemler("Bekleyen Talep Kalemleri")
                     Dim gv = k.GridViewTalepKalemListesi
                     Dim r = Bul(gv, "TALHARTAKIPNO", "EV12M-0")
                     Assert.Equal(10D, CDec(gv.GetRowCellValue(r, "KALANMIKTAR")))
                     ' btnKarsila works on the selected rows, as the selection-rules test shows.
                     gv.SelectRow(r)
                     ' The dialog is driven from its own message loop (its message boxes need the loop).
                     Dim hata As Exception = Nothing
                     ' btnKarsila shows the dialog modally, so its steps are posted with
                     ' BeginInvoke. A failed assertion inside is caught, and the dialog is closed
                     ' so the click returns. The exception is then rethrown after the click.
                     Ortam.Acilinca(Of FrmDepoTalKarsila)(Sub(kf) kf.BeginInvoke(New MethodInvoker(
                         Sub()
                             Try
                                 Dim bek = kf.DepoBekleyenKalemGridView1
                                 ' Double-clicking the pending line loads its code and remaining
                                 ' 10 into the entry fields. Adding 4 leaves 10 - 4 = 6 pending in
                                 ' the dialog.
                                 bek.FocusedRowHandle = 0
                                 CiftTikla(kf.GridControl1)
                                 Assert.Equal("T12M", kf.txtStkKod.Text)
                                 Assert.Equal(10D, CDec(kf.txtMiktar.EditValue))
                                 kf.txtMiktar.EditValue = 4D
                                 kf.txtEkle.PerformClick()
                                 Assert.Equal(1, kf.DepoKarsiTalepGridView1.DataRowCount)
                                 Assert.Equal(4D, CDec(bek.GetRowCellValue(0, "KARSIMIKTAR")))
                                 Assert.Equal(6D, CDec(bek.GetRowCellValue(0, "KALANMIKTAR")))
                                 ' Saving writes the fulfilment and the transfer slip, and the
                                 ' dialog ends so btnKarsila returns.
                                 kf.btnKaydet.PerformClick()
                             Catch ex As Exception
                                 hata = ex
                                 kf.Close()
                             End Try
                         End Sub)))
                     k.btnKarsila.PerformClick()
                     If hata IsNot Nothing Then Throw hata
                     ' The fulfilment row records 4, the request id, and the requested warehouse
                     ' D12M2 as TALCIKISDEPO.
                     Dim cikis = Ortam.Sorgu("SELECT * FROM TDEPTALCIKIS WHERE TALCIKISTAKIPNO = 'EV12M-0'")
                     Assert.Equal(1, cikis.Rows.Count)
                     Assert.Equal(4D, CDec(cikis.Rows(0)!TALCIKISMIKTAR))
                     Assert.Equal(id, CInt(cikis.Rows(0)!TALCIKISTALID))
                     Assert.Equal("D12M2", cikis.Rows(0)!TALCIKISDEPO.ToString())
                     ' The transfer slip takes 4 out of the exit warehouse (its type comes from the type picker).
                     Dim har = Ortam.Sorgu("SELECT * FROM STKHAR H JOIN STKFIS F ON F.STKFISREFNO = H.STKHARREFNO WHERE H.STKHARSTKKOD = 'T12M' AND H.STKHARGCFLAG = 2")
                     Assert.Equal(1, har.Rows.Count)
                     Assert.Equal(4D, CDec(har.Rows(0)!STKHARMIKTAR))
                     Assert.Equal("D12M1", har.Rows(0)!STKHARANADEPO.ToString())
                     Assert.Equal(3, CInt(har.Rows(0)!STKFISTIPI))
                     ' The pending list shows the fulfilment without a manual refresh: 6
                     ' remaining.
                     r = Bul(gv, "TALHARTAKIPNO", "EV12M-0")
                     Assert.Equal(6D, CDec(gv.GetRowCellValue(r, "KALANMIKTAR")))
                     k.Close()
                     ' The fulfilled lines list shows the exit.
                     Dim kk = Kalemler("Karşılanan Talep Kalemleri")
                     ' In the fulfilled list, the same line shows 4 fulfilled and 6 remaining, and
                     ' btnKarsila is not set to always visible there.
                     Dim gk = kk.GridViewTalepKalemListesi
                     r = Bul(gk, "TALHARTAKIPNO", "EV12M-0")
                     Assert.Equal(4D, CDec(gk.GetRowCellValue(r, "KARSILANANMIKTAR")))
                     Assert.Equal(6D, CDec(gk.GetRowCellValue(r, "KALANMIKTAR")))
                     Assert.False(kk.btnKarsila.Visibility = DevExpress.XtraBars.BarItemVisibility.Always)
                     gk.FocusedRowHandle = r
                     CiftTikla(kk.GridControl2)
                     Dim f = AcikForm(Of FrmDepoTalep)()
                     Assert.Equal("EV12M", f.txtEvrNo.Text)
                     f.Close()
                     kk.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub BekleyenKalemler_SecimKurallari_YenileDisaVer()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' Two one-line requests for the same stock. No Veri is needed, since nothing
                     ' is saved through the dialog here.
                     Talep("EV12N1", "D12N1", "D12N2", 1D, "T12N")
                     Talep("EV12N2", "D12N1", "D12N2", 1D, "T12N")
                     Dim k = Kalemler("Bekleyen Talep Kalemleri")
                     Dim gv = k.GridViewTalepKalemListesi
                     ' With the selection cleared, btnKarsila refuses with the select-a-line
                     ' message.
                     gv.ClearSelection()
                     k.btnKarsila.PerformClick()
                     Assert.Equal("Lütfen Kalem Seçiniz ...", SonMesaj())
                     gv.SelectRow(Bul(gv, "TALHARTAKIPNO", "EV12N1-0"))
                     ' Lines from two different requests are refused together: one fulfilment
                     ' covers a single request.
                     gv.SelectRow(Bul(gv, "TALHARTAKIPNO", "EV12N2-0"))
                     k.btnKarsila.PerformClick()
                     Assert.Equal("Birden Fazla Farklı Depo Talep Fişi Karşılanamaz ...", SonMesaj())
                     ' A fulfilment of 1 covers EV12N1-0's whole quantity of 1, so after btnYenile
                     ' that line leaves the pending list while EV12N2-0 stays.
                     Ortam.Sorgu("INSERT INTO TDEPTALCIKIS (TALCIKISSTKKOD, TALCIKISMIKTAR, TALCIKISTAKIPNO) VALUES ('T12N', 1, 'EV12N1-0')")
                     k.btnYenile.PerformClick()
                     Ortam.Bekle(300)
                     Assert.Equal(-1, Bul(gv, "TALHARTAKIPNO", "EV12N1-0"))
                     Assert.NotEqual(-1, Bul(gv, "TALHARTAKIPNO", "EV12N2-0"))
                     Dim dosya = Path.Combine(Path.GetTempPath(), "g12-" & Guid.NewGuid().ToString("N") & ".xlsx")
                     k.btnDisaVer.PerformClick()
                     Dim ex = AcikForm(Of ObredexForms.FrmExport)()
                     ex.txtDosya.Text = dosya
                     ex.btnDisaVer.PerformClick()
                     Assert.True(File.Exists(dosya))
                     k.btnKapat.PerformClick()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Karsila_KontrollerBarkodTopluEkleKaldirVeKapat()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Veri("T12P1", "D12P1", "D12P2", 5D)
                     Ortam.Sorgu("INSERT INTO STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES ('T12P2', 'Ürün T12P2', 'ADET')")
                     ' T12P1 has 5 in D12P1 from Veri against a request of 10; T12P2 has 50 and a
                     ' barcode of its own.
                     Ortam.Sorgu("INSERT INTO STKHAR (STKHARSTKKOD, STKHARANADEPO, STKHARGCFLAG, STKHARMIKTAR, STKHAROZELFIS) VALUES ('T12P2', 'D12P1', 1, 50, 0)")
                     Ortam.Sorgu("INSERT INTO STKBARKOD (STKBARKOD, STKBARSTKKOD) VALUES ('869012P2', 'T12P2')")
                     Dim id = Talep("EV12P", "D12P1", "D12P2", 10D, "T12P1", "T12P2")
                     Dim ids = Ortam.Sorgu("SELECT TALHARID FROM TDEPTALHAR WHERE TALHARFISID = @p0 ORDER BY TALHARID", id).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList()
                     ' Builds the dialog directly from the request's line ids, in TALHARID order,
                     ' and its id as text; Yeni runs before Show. Shown without blocking, the
                     ' dialog can be driven straight from the test.
                     Dim kf As New FrmDepoTalKarsila(ids, id.ToString())
                     kf.Yeni()
                     kf.Show()
                     ' Adding with no stock loaded is refused.
                     kf.txtEkle.PerformClick()
                     Assert.Equal("Lütfen Önce Stok Seçiniz ...", SonMesaj())
                     ' T12P1: 10 requested, 5 in the exit warehouse.
                     kf.DepoBekleyenKalemGridView1.FocusedRowHandle = 0
                     ' Double-clicking pending row 0 loads T12P1 with its remaining 10 as
                     ' quantity. Adding 10 with only 5 in the exit warehouse gives the
                     ' insufficient-balance message, which starts with the stock code.
                     CiftTikla(kf.GridControl1)
                     kf.txtEkle.PerformClick()
                     Assert.StartsWith("T12P1 Kodlu Stok İçin Yetersiz Depo Bakiyesi ...", SonMesaj())
                     ' 11 exceeds the requested 10 and 0 is no quantity; each gets its own
                     ' message, and after all three refusals no line is prepared.
                     kf.txtMiktar.EditValue = 11D
                     kf.txtEkle.PerformClick()
                     Assert.Equal("Dikkat Karşılanan Miktar Talep Miktarından Fazladır ...", SonMesaj())
                     kf.txtMiktar.EditValue = 0D
                     kf.txtEkle.PerformClick()
                     Assert.Equal("Lütfen Karşılanacak Miktar Giriniz ...", SonMesaj())
                     Assert.Equal(0, kf.DepoKarsiTalepGridView1.DataRowCount)
                     ' T12P2 by barcode; a barcode of another stock is refused.
                     kf.txtbarkod.Text = "869012P2"
                     TusaBas(kf.txtbarkod, Keys.Enter)
                     Assert.Equal("T12P2", kf.txtStkKod.Text)
                     Assert.Equal("869012P2", kf.txtStkBarkod.Text)
                     kf.txtMiktar.EditValue = 3D
                     ' At add time the barcode box must match the loaded stock. T12P1 typed there
                     ' is refused, and the real barcode is accepted.
                     kf.txtbarkod.Text = "T12P1"
                     kf.txtEkle.PerformClick()
                     Assert.Equal("Belirttiğiniz Barkod ile Stok Kodu Eşleşmiyor ...", SonMesaj())
                     kf.txtbarkod.Text = "869012P2"
                     kf.txtEkle.PerformClick()
                     Assert.Equal(1, kf.DepoKarsiTalepGridView1.DataRowCount)
                     Dim bek = kf.DepoBekleyenKalemGridView1
                     ' Pending row 1 is T12P2, with 10 - 3 = 7 remaining.
                     Assert.Equal(7D, CDec(bek.GetRowCellValue(1, "KALANMIKTAR")))
                     ' Removing the prepared line gives the quantity back.
                     kf.XtraTabControl1.SelectedTabPage = kf.tabKarsilananDepoTalepleri
                     kf.DepoKarsiTalepGridView1.FocusedRowHandle = 0
                     kf.DepoKarsiTalepGridView1.FocusedColumn = kf.DepoKarsiTalepGridView1.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).First(Function(c) c.ColumnEdit Is kf.btnKaldir)
                     HucreDugmesi(kf.GridControl2)
                     Assert.Equal(0, kf.DepoKarsiTalepGridView1.DataRowCount)
                     Assert.Equal(10D, CDec(bek.GetRowCellValue(1, "KALANMIKTAR")))
                     ' Bulk add of the checked lines: T12P2 passes, T12P1 lacks balance.
                     bek.SelectRow(0)
                     bek.SelectRow(1)
                     kf.btnTopluEkle.PerformClick()
                     Assert.StartsWith("T12P1 Kodlu Stok İçin Yetersiz Depo Bakiyesi ...", Ortam.Mesajlar.First(Function(m) m.StartsWith("T12P1")))
                     Assert.Equal(1, kf.DepoKarsiTalepGridView1.DataRowCount)
                     Assert.Equal("T12P2", kf.DepoKarsiTalepGridView1.GetRowCellValue(0, "TALCIKISSTKKOD").ToString())
                     Assert.Equal(0D, CDec(bek.GetRowCellValue(1, "KALANMIKTAR")))
                     ' Closing with unsaved input asks first; nothing was written.
                     kf.txtaciklama.Text = "not"
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     kf.btnClose.PerformClick()
                     Assert.True(kf.Visible)
                     kf.btnClose.PerformClick()
                     Assert.False(kf.Visible)
                     ' Closing without btnKaydet wrote no fulfilment for the request.
                     Assert.Equal(0, Ortam.Sorgu("SELECT * FROM TDEPTALCIKIS WHERE TALCIKISTALID = @p0", id).Rows.Count)
                 End Sub)
    End Sub
End Class
