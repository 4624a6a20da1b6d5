Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports LannoTra
Imports ObredexCommon

''' <summary>The reports (Raporlar): stock-keeping, statement, price list and stock movements.</summary>
Public Class RaporTests
    Private Shared ReadOnly Rnd As New Random

    ''' <summary>
    ''' Builds a code from the prefix and the first eight hex digits of a new GUID in upper case, so
    ''' Kod("BUL") gives "BUL" followed by eight characters such as "BUL1A2B3C4D". The tests use it
    ''' for stock, depot, restriction and permission codes, which keeps each test's rows apart from
    ''' the others.
    ''' </summary>
    Private Shared Function Kod(onek As String) As String
        Return onek & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>A card with its balance and levels, and one movement per (depot, in/out, quantity).</summary>
    Private Shared Sub Kart(stk As String, bakiye As Decimal, kritik As Decimal, optimal As Decimal, ParamArray hareketler() As Object)
        ' The card always gets unit ADET and special code 1 OK1, which the special-code range test
        ' filters on. Its name is the code followed by " adı", which the statement and slip tests
        ' read back.
        Ortam.Sorgu("INSERT INTO STKKART (STKKOD, STKCINSI, STKBIRIM, STKBAKIYE, STKKRITIKSEVIYE, STKOPTIMALSEVIYE, STKCALFLAG, STKOZKOD1) VALUES (@p0, @p1, 'ADET', @p2, @p3, @p4, 1, 'OK1')",
                    stk, stk & " adı", bakiye, kritik, optimal)
        ' Movement arguments come in threes: depot, in/out flag and quantity. Their count must be
        ' a multiple of three, or the loop indexes past the array. Kart(stk, 35, 10, 50, d1, 1,
        ' 30D, d2, 1, 5D) writes two movements: 30 into d1 and 5 into d2.
        For i = 0 To hareketler.Length - 1 Step 3
            ' Each movement is written with date 20260101, STKHAROZELFIS 0 and no reference
            ' number.
            Ortam.Sorgu("INSERT INTO STKHAR (STKHARSTKKOD, STKHARANADEPO, STKHARGCFLAG, STKHARMIKTAR, STKHAROZELFIS, STKHARTAR) VALUES (@p0, @p1, @p2, @p3, 0, '20260101')",
                        stk, hareketler(i), hareketler(i + 1), hareketler(i + 2))
        Next
    End Sub

    ''' <summary>A saved stock slip (header, one line, its log row) and its reference number.</summary>
    Private Shared Function Fis(stk As String, tarih As String, tip As Integer, gc As Integer, miktar As Decimal,
                                Optional kaynak As Integer = 1, Optional depo As Integer = 0, Optional anaDepo As String = "") As Integer
        ' The number is the slip's reference, the key of its log row and, as "E" & refNo, its
        ' document number. Tests compare that document number with the slip form's
        ' txtstkfisevrakno1.
        Dim refNo = Rnd.Next(500000, 900000)
        ' Currency and transaction dates are fixed at 19000101. By default a slip has source 1,
        ' depot 0 and an empty main depot, unless the optional arguments say otherwise.
        Ortam.Sorgu("INSERT INTO STKFIS (STKFISREFNO, STKFISTAR, STKFISTIPI, STKFISGCFLAG, STKFISDEPO, STKFISKAYNAK, STKFISEVRAKNO1, STKFISANADEPO, STKFISDOVTAR, STKFISTRNTAR) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, '19000101', '19000101')",
                    refNo, tarih, tip, gc, depo, kaynak, "E" & refNo, anaDepo)
        ' The single line repeats the header's date, type, in/out flag, source and main depot. It
        ' has line number 1 and a fixed price of 2.5.
        Ortam.Sorgu("INSERT INTO STKHAR (STKHARREFNO, STKHARTAR, STKHARTIPI, STKHARGCFLAG, STKHARSTKKOD, STKHARSTKCINS, STKHARSTKBRM, STKHARMIKTAR, STKHARKAYNAK, STKHARSIRANO, STKHARFIYAT, STKHARANADEPO, STKHARVADETAR) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 'ADET', @p6, @p7, 1, 2.5, @p8, '19000101')",
                    refNo, tarih, tip, gc, stk, stk & " adı", miktar, kaynak, anaDepo)
        ' The log row points at the same reference number and the slip date, with user code ADMIN.
        Ortam.Sorgu("INSERT INTO SIRKETLOG (SIRLOGMODUL, SIRLOGKONU, SIRLOGKYTTIPI, SIRLOGKYTREFNO, SIRLOGILKKULKOD, SIRLOGILKTAR) VALUES (1, 2, 3, @p0, 'ADMIN', @p1)", refNo, tarih)
        Return refNo
    End Function

    ''' <summary>
    ''' The grid's DataSource must be a DataTable; CType throws InvalidCastException for anything
    ''' else.
    ''' </summary>
    Private Shared Function Tablo(grid As DevExpress.XtraGrid.GridControl) As DataTable
        Return CType(grid.DataSource, DataTable)
    End Function

    ''' <summary>Double-clicks a grid as the user does (on its focused row).</summary>
    Private Shared Sub CiftTikla(grid As DevExpress.XtraGrid.GridControl)
        ' The grid control hosts a DataGridView child, and First throws if there is none.
        ' Control.OnDoubleClick is protected, so it is reached by reflection. It acts on whatever
        ' row the caller focused beforehand.
        Dim dgv = grid.Controls.OfType(Of DataGridView)().First()
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks a row of a grid as the user does (on its first cell).</summary>
    Private Shared Sub Tikla(grid As DevExpress.XtraGrid.GridControl, satir As Integer)
        Dim dgv = grid.Controls.OfType(Of DataGridView)().First()
        ' GetCellDisplayRectangle returns an empty rectangle when the cell is not on screen, so
        ' the row must be visible. The point two pixels inside the cell's corner keeps the click
        ' off its border.
        Dim r = dgv.GetCellDisplayRectangle(0, satir, True)
        ' Mouse down, then up, in that order, reaches the DataGridView as one click on that cell.
        For Each olay In {"OnMouseDown", "OnMouseUp"}
            GetType(DataGridView).GetMethod(olay, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {New MouseEventArgs(MouseButtons.Left, 1, r.X + 2, r.Y + 2, 0)})
        Next
    End Sub

    ''' <summary>Exports to a new file when the export dialog opens; returns the file.</summary>
    Private Shared Function DisaVerince() As String
        ' The path is chosen before the dialog exists. The callback below must be registered
        ' before the caller presses export, which is why callers call this first and click
        ' afterwards.
        Dim dosya = GeciciDosya()
        ' BeginInvoke queues the filling of the path and the export click on the dialog's thread.
        ' They run after the callback returns rather than inside it.
        Ortam.Acilinca(Of ObredexForms.FrmExport)(Sub(ex) ex.BeginInvoke(Sub()
                                                                            ex.txtDosya.Text = dosya
                                                                            ex.btnDisaVer.PerformClick()
                                                                        End Sub))
        Return dosya
    End Function

    Private Shared Function Acik(Of T As Form)() As T
        ' LastOrDefault picks the most recently opened form of the type, or Nothing when none is
        ' open. The tests use it both to reach a form and to prove that none opened.
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    Private Shared Function GeciciDosya() As String
        ' Only a name is produced and no file is created, so File.Exists on it turns true only
        ' once an export has written it.
        Return Path.Combine(Path.GetTempPath(), Kod("rapor") & ".xlsx")
    End Function

    ' ---------------------------------------------------------------- Stok Bulundurma Raporu

    Private Shared Function Bulundurma(stk As String) As FrmRprStkBulundurma
        ' Both ends of the stock code range get the same code, so listing covers just that card.
        Dim f = CType(Ortam.MenudenAc("Raporlar", "Stok Bulundurma Raporu"), FrmRprStkBulundurma)
        f.txtStkKod.Text = stk : f.txtStkKod2.Text = stk
        Return f
    End Function

    ''' <summary>A key pressed on the form, as the keyboard does: True when a bar item's shortcut ran.</summary>
    Private Shared Function Tus(f As Form, k As Keys) As Boolean
        ' ProcessCmdKey is protected, so it is called by reflection with an empty Message and the
        ' key. Its Boolean result is returned unchanged.
        Return CBool(GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New Message(), k}))
    End Function

    <Fact>
    Public Sub Bulundurma_DepoVeGenelBakiyeyeGoreIhtiyaciHesaplar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' Two fresh depots and one card are set up: 30 entered into the first depot
                     ' and 5 into the second. The card has balance 35, critical level 10 and
                     ' optimal level 50.
                     Dim d1 = Kod("D"), d2 = Kod("D"), stk = Kod("BUL")
                     Ortam.Sorgu("INSERT INTO DEPO (DEPKOD, DEPADI) VALUES (@p0, 'Ana Depo'), (@p1, 'Şube')", d1, d2)
                     Kart(stk, 35, 10, 50, d1, 1, 30D, d2, 1, 5D)
                     Dim f = Bulundurma(stk)
                     ' The depot list shows every row of DEPO, not only the two added here, so the
                     ' expected count is read from the table.
                     Assert.Equal(CInt(Ortam.Sorgu("SELECT COUNT(*) AS N FROM DEPO").Rows(0)!N), f.chkDepoList.ItemCount)
                     CType(f.chkGenelBakiye.Controls(0), CheckBox).Checked = False     ' a click on the box
                     Assert.True(f.chkDepoList.Enabled)                                ' the depots can be ticked now
                     For Each it As CheckedListBoxItem In f.chkDepoList.Items
                         If CStr(it.Value) = d1 Then it.CheckState = CheckState.Checked
                     Next
                     Assert.True(Tus(f, Keys.F2))            ' Listele's shortcut
                     ' Only d1 is ticked, so a single row comes back. Its balance is that depot's
                     ' 30 from its own movement, not the card's 35.
                     Dim r = Tablo(f.GridControl1).Rows.Cast(Of DataRow).Single()
                     Assert.Equal(30D, CDec(r!BAKIYE))
                     Assert.Equal(20D, CDec(r!TALEPMIKTAR))     ' optimal 50 - 30 in this depot
                     ' After listing, the form switches to the result page and fills the pivot
                     ' with the same single row.
                     Assert.Same(f.XtraTabPage2, f.XtraTabControl1.SelectedTabPage)
                     Assert.Equal(1, CType(f.Pivot.DataSource, DataTable).Rows.Count)

                     ' Going back to the criteria page matches what the user does before listing
                     ' again by general balance.
                     f.XtraTabControl1.SelectedTabPage = f.XtraTabPage1
                     f.chkGenelBakiye.Checked = True            ' the card's balance: 35
                     f.btnListe.PerformClick()
                     r = Tablo(f.GridControl1).Rows(0)
                     Assert.Equal(35D, CDec(r!BAKIYE))
                     ' With the card balance the need is the optimal 50 minus 35, which is 15.
                     Assert.Equal(15D, CDec(r!TALEPMIKTAR))
                     ' The pivot gets one field per column of the banded grid view.
                     Assert.Equal(f.BandedGridView1.Columns.Count, f.Pivot.Fields.Count)
                     Assert.Empty(Ortam.Mesajlar)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Bulundurma_StokFazlasiniFazlaMiktardaGosterir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("BUL")
                     ' Balance 80 is above the optimal 50, so nothing is requested and the surplus
                     ' is 80 - 50 = 30.
                     Kart(stk, 80, 10, 50)
                     ' Kart does not write STKACIK1, so the description is added afterwards.
                     ' BandedGridColumn9 must show it.
                     Ortam.Sorgu("UPDATE STKKART SET STKACIK1 = 'Açıklama 1' WHERE STKKOD = @p0", stk)
                     Dim f = Bulundurma(stk)
                     f.chkGenelBakiye.Checked = True
                     f.btnListe.PerformClick()
                     Dim r = Tablo(f.GridControl1).Rows(0)
                     Assert.Equal(0D, CDec(r!TALEPMIKTAR))
                     Assert.Equal(30D, CDec(r!TALEPFAZLA))
                     Assert.Equal("Açıklama 1", f.BandedGridView1.GetRowCellDisplayText(0, f.BandedGridColumn9))
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Bulundurma_OzelKodAraligiDisindakiKartiListelemez()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("BUL")
                     ' Kart always writes OK1 as special code 1, so only the range set below
                     ' decides whether the card is listed.
                     Kart(stk, 1, 0, 5)
                     Dim f = Bulundurma(stk)
                     ' The range OK2 to OK9 leaves out OK1; the narrower range OK1 to OK1 further
                     ' down takes it in.
                     f.txtOzelKod11.Text = "OK2" : f.txtOzelKod21.Text = "OK9"
                     f.btnListe.PerformClick()
                     Assert.Empty(Tablo(f.GridControl1).Rows)
                     f.XtraTabControl1.SelectedTabPage = f.XtraTabPage1
                     f.txtOzelKod11.Text = "OK1" : f.txtOzelKod21.Text = "OK1"
                     f.btnListe.PerformClick()
                     Assert.Single(Tablo(f.GridControl1).Rows)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Bulundurma_SeciliSatirlardanDepoTransferFisiHazirlar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("BUL")
                     ' Balance 8 against optimal 20 gives a need of 12, which must become the
                     ' quantity of the transfer slip's first line.
                     Kart(stk, 8, 0, 20)
                     Dim f = Bulundurma(stk)
                     f.chkGenelBakiye.Checked = True
                     f.btnListe.PerformClick()
                     f.btnTumuSec.PerformClick()
                     f.btnDepoTransfer.PerformClick()
                     Ortam.Bekle()
                     Dim sf = Acik(Of FrmStkFis)()
                     Assert.NotNull(sf)
                     Assert.Equal(stk, sf.GridViewsStokFisKalem.GetRowCellValue(0, "STKHARSTKKOD"))
                     Assert.Equal(12D, CDec(sf.GridViewsStokFisKalem.GetRowCellValue(0, "STKHARMIKTAR")))
                     ' An OK answer is queued before closing the unsaved slip, for the question it
                     ' asks on close.
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     sf.Close()
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Bulundurma_SatirSecilmedenTransferiReddeder()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("BUL")
                     Kart(stk, 1, 0, 20)
                     Dim f = Bulundurma(stk)
                     f.chkGenelBakiye.Checked = True
                     f.btnListe.PerformClick()
                     ' Selecting everything and then clearing it leaves no row selected. The
                     ' transfer button must then only show its message and open no slip.
                     f.btnTumuSec.PerformClick()
                     f.btnTumuKaldir.PerformClick()
                     f.btnDepoTransfer.PerformClick()
                     Ortam.Bekle()
                     Assert.Contains("Lütfen Kayıt Seçimi Yapınız ...", Ortam.Mesajlar)
                     Assert.Null(Acik(Of FrmStkFis)())
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Bulundurma_TemizleKriterleriBosaltir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' Code "X" fills both stock code boxes, so the clearing can be checked on
                     ' fields that start non-empty.
                     Dim f = Bulundurma("X")
                     f.txtOzelKod11.Text = "A"
                     f.btnTemizle.PerformClick()
                     Assert.Equal("", f.txtStkKod.Text)
                     Assert.Equal("", f.txtStkKod2.Text)
                     Assert.Equal("", f.txtOzelKod11.Text)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Bulundurma_ListeyiExceleVerir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("BUL")
                     Kart(stk, 1, 0, 2)
                     Dim f = Bulundurma(stk)
                     f.btnListe.PerformClick()
                     ' The export dialog is still open when this click returns, so it is found and
                     ' driven directly here instead of through DisaVerince.
                     f.btnDisaVer.PerformClick()
                     Dim ex = Acik(Of ObredexForms.FrmExport)()
                     Dim dosya = GeciciDosya()
                     ex.txtDosya.Text = dosya
                     ex.btnDisaVer.PerformClick()
                     Assert.True(File.Exists(dosya))
                     f.Close()
                 End Sub)
    End Sub

    ' ---------------------------------------------------------------- Stok Ekstre

    Private Shared Function Ekstre(stk As String) As FrmRprStkEkstre
        Dim f = CType(Ortam.MenudenAc("Raporlar", "Stok Ekstre"), FrmRprStkEkstre)
        f.txtStkKod.Text = stk : f.txtStkKod2.Text = stk
        ' The statement covers all of 2026, so slips dated before 2026-01-01 count only toward the
        ' carried-forward row.
        f.txtIlkTar.EditValue = #2026-01-01# : f.txtSonTar.EditValue = #2026-12-31#
        Return f
    End Function

    <Fact>
    Public Sub Ekstre_DevirHareketlerVeYuruyenBakiyeyiGosterir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("EKS")
                     ' The card balance of 12 is written directly; the statement's figures come
                     ' from the three slips below.
                     Kart(stk, 12, 0, 0)
                     ' The 20251220 entry of 10 lies before the range and becomes the
                     ' carried-forward balance. The entry of 5 raises it to 15, and the exit of 3
                     ' (type 2, flag 2) lowers it to 12.
                     Fis(stk, "20251220", 1, 1, 10)
                     Fis(stk, "20260105", 1, 1, 5)
                     Fis(stk, "20260110", 2, 2, 3)
                     Dim f = Ekstre(stk)
                     ' Enter in the end code fills the end name.
                     GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.txtStkKod2, {New KeyEventArgs(Keys.Return)})
                     Assert.Equal(stk & " adı", f.txtStkCins2.Text)
                     f.btnListe.PerformClick()
                     Dim dt = Tablo(f.GridControl1)
                     ' In-range rows show dates as dd.MM.yyyy, between the "Nakli Yekun" opening
                     ' row and the "Toplam" closing row.
                     Assert.Equal({"Nakli Yekun", "05.01.2026", "10.01.2026", "Toplam"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r!TARIH)).ToArray())
                     Assert.Equal({10D, 15D, 12D, 12D}, dt.Rows.Cast(Of DataRow).Select(Function(r) CDec(r!BAKIYE)).ToArray())
                     ' The total row's entering quantity of 15 counts the carried-forward 10
                     ' together with the 5 entered in range; its exit is the 3.
                     Assert.Equal(15D, CDec(dt.Rows(3)!GIRENMIKTAR))
                     Assert.Equal(3D, CDec(dt.Rows(3)!CIKANMIKTAR))
                     Assert.Same(f.tabRapor, f.XtraTabControl1.SelectedTabPage)
                     f.Bekle = False
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Ekstre_EkrandanKaydedilenFisiGosterir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("EKS"), depo = Kod("D")
                     Ortam.Sorgu("INSERT INTO DEPO (DEPKOD, DEPADI) VALUES (@p0, @p0)", depo)
                     Kart(stk, 0, 0, 0)
                     ' The slip is entered and saved through the slip screen, not by SQL, so the
                     ' statement must pick up what that screen writes.
                     Dim sf = Ortam.YeniFis("GIRIS Giriş")
                     sf.txtstkfisanadepo.Text = depo
                     sf.GridViewsStokFisKalem.FocusedRowHandle = 0
                     sf.GridViewsStokFisKalem.SetRowCellValue(0, "STKHARSTKKOD", stk)
                     sf.GridViewsStokFisKalem.SetRowCellValue(0, "STKHARMIKTAR", 6D)
                     sf.btnKaydet.PerformClick()
                     Ortam.Bekle()
                     sf.Close()

                     Dim f = Ekstre(stk)
                     ' The screen dates the slip with the working date, so the range runs from the
                     ' day before it to the day after.
                     f.txtIlkTar.EditValue = Islemler.CalismaTarihi.AddDays(-1) : f.txtSonTar.EditValue = Islemler.CalismaTarihi.AddDays(1)
                     f.btnListe.PerformClick()
                     Dim dt = Tablo(f.GridControl1)
                     ' There are three rows: the carried-forward row, the saved slip and the
                     ' total, whose balance is the 6 entered.
                     Assert.Equal(3, dt.Rows.Count)
                     Assert.Equal(Islemler.CalismaTarihi.ToString("dd.MM.yyyy"), dt.Rows(1)!TARIH)
                     Assert.Equal(6D, CDec(dt.Rows(1)!GIRENMIKTAR))
                     Assert.Equal(6D, CDec(dt.Rows(2)!BAKIYE))
                     f.Bekle = False
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Ekstre_SatiraCiftTiklayincaFisiAcar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("EKS")
                     Kart(stk, 4, 0, 0)
                     Dim refNo = Fis(stk, "20260203", 1, 1, 4)
                     Dim f = Ekstre(stk)
                     f.btnListe.PerformClick()
                     ' Row 0 is the carried-forward row, so the slip's line is row 1.
                     f.GridViewDetay.FocusedRowHandle = 1
                     CiftTikla(f.GridControl1)
                     Ortam.Bekle()
                     Dim sf = Acik(Of FrmStkFis)()
                     Assert.NotNull(sf)
                     Assert.Equal("E" & refNo, sf.txtstkfisevrakno1.Text)
                     Assert.Empty(Ortam.Mesajlar)
                     sf.Close()
                     f.Bekle = False
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Ekstre_DisaVerirYazdirirBosListeyiYazdirmaz()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("EKS")
                     Dim f = Ekstre(stk)
                     f.btnListe.PerformClick()       ' no movements: empty statement
                     ' Printing the empty statement must only show a message and open no print
                     ' form.
                     f.btnYazdir.PerformClick()
                     Assert.Contains("Yazdırılacak Veri Bulunamadı ...", Ortam.Mesajlar)

                     ' The card and a slip of 2 are added while the form stays open. Listing again
                     ' yields the carried-forward, slip and total rows that the print check
                     ' counts.
                     Kart(stk, 2, 0, 0)
                     Fis(stk, "20260301", 1, 1, 2)
                     f.btnListe.PerformClick()
                     Dim dosya = DisaVerince()
                     f.btnDisaVer.PerformClick()
                     Assert.True(File.Exists(dosya))

                     f.btnYazdir.PerformClick()
                     Dim yaz = Acik(Of ObredexForms.FrmListDizaynTip)()
                     Assert.Equal("Nakli Yekun", yaz.GridView1.GetRowCellValue(0, "TARIH"))
                     Assert.Equal(3, yaz.GridView1.DataRowCount)
                     yaz.Close()
                     f.Bekle = False
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Ekstre_DegisenKriterlerleKapatirkenSorar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = Ekstre("X")
                     ' Ekstre has filled the criteria, so closing asks one question. The queued
                     ' Cancel answers it, and the form must stay open.
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     f.Close()
                     Ortam.Bekle()
                     Assert.Single(Ortam.Mesajlar)
                     Assert.False(f.IsDisposed)
                     ' Once the criteria are cleared, the second Close must dispose the form with
                     ' no answer queued.
                     f.btnTemizle.PerformClick()
                     Assert.Equal("", f.txtStkKod.Text)
                     f.Close()
                     Assert.True(f.IsDisposed)
                 End Sub)
    End Sub

    ' ---------------------------------------------------------------- Stok Fiyat Listesi

    ''' <summary>A price type with a number that no other test uses; returns the number.</summary>
    Private Shared Function FiyatTipi(alis As Boolean) As Integer
        ' Random.Next excludes 30000, so numbers run from 100 to 29999.
        Dim no = Rnd.Next(100, 30000)
        ' STKFTFIYTIPI is 1 for a purchase type and 2 for a sales type. The name is "Fiyat"
        ' followed by the number, which the column caption check relies on.
        Ortam.Sorgu("INSERT INTO STKFIYTIP (STKFTFIYNO, STKFTFIYADI, STKFTFIYTIPI) VALUES (@p0, @p1, @p2)", no, "Fiyat" & no, If(alis, 1, 2))
        Return no
    End Function

    Private Shared Function Fiyat(stk As String) As FrmRprStkFiyat
        Dim f = CType(Ortam.MenudenAc("Raporlar", "Stok Fiyat Listesi"), FrmRprStkFiyat)
        f.txtStkKod.Text = stk : f.txtStkKod2.Text = stk
        Return f
    End Function

    Private Shared Function Isaretli(f As FrmRprStkFiyat) As List(Of Integer)
        ' Returns the numbers of the ticked price types, read from each item's Value.
        Return f.CheckedListBoxFiyTip.Items.Cast(Of CheckedListBoxItem).Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) CInt(i.Value)).ToList()
    End Function

    <Fact>
    Public Sub Fiyat_IsaretliFiyatTiplerininFiyatlariniListeler()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("FIY"), satis = FiyatTipi(False), alis = FiyatTipi(True)
                     Kart(stk, 0, 0, 0)
                     ' The sales price has an empty currency code and the purchase price has USD;
                     ' the report must show the empty code as TL.
                     Ortam.Sorgu("INSERT INTO STKFIYAT (STKFIYSTKKOD, STKFIYNO, STKFIYTUTAR, STKFIYDOVKOD) VALUES (@p0, @p1, 12.5, ''), (@p0, @p2, 3, 'USD')", stk, satis, alis)
                     Dim f = Fiyat(stk)
                     f.btnListe.PerformClick()
                     Dim r = Tablo(f.GridControl1).Rows.Cast(Of DataRow).Single()
                     ' Each price type yields a column named FIY plus its number, with its
                     ' currency in FIY plus the number plus DOVKOD. The caption joins number and
                     ' name, as in "1234 - Fiyat1234".
                     Assert.Equal(12.5D, CDec(r("FIY" & satis)))
                     Assert.Equal("TL", r("FIY" & satis & "DOVKOD"))
                     Assert.Equal(3D, CDec(r("FIY" & alis)))
                     Assert.Equal("USD", r("FIY" & alis & "DOVKOD"))
                     Assert.Equal(satis & " - Fiyat" & satis, f.GridViewDetay.Columns.ColumnByFieldName("FIY" & satis).Caption)
                     Assert.Same(f.tabRapor, f.XtraTabControl1.SelectedTabPage)
                     f.Bekle = False
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Fiyat_TipIsaretleriVeTipsizListeReddi()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim satis = FiyatTipi(False), alis = FiyatTipi(True)
                     ' The stock code is left empty, since only the price-type buttons and the
                     ' criteria are exercised.
                     Dim f = Fiyat("")
                     f.btnSatisFiyatlariniIsaretle.PerformClick()
                     ' The sales button ticks only sales types and the purchase button only
                     ' purchase types, each unticking the other kind.
                     Assert.Contains(satis, Isaretli(f)) : Assert.DoesNotContain(alis, Isaretli(f))
                     f.btnAlisFiyatlariniIsaretle.PerformClick()
                     Assert.Contains(alis, Isaretli(f)) : Assert.DoesNotContain(satis, Isaretli(f))
                     f.btnFiyatTipiTumunuIsaretle.PerformClick()
                     Assert.Equal(f.CheckedListBoxFiyTip.ItemCount, Isaretli(f).Count)
                     f.btnFiyatTipiTumunuKaldir.PerformClick()
                     Assert.Empty(Isaretli(f))
                     ' With no type ticked, listing must show a message and stay on the criteria
                     ' page.
                     f.btnListe.PerformClick()
                     Assert.Contains("Lütfen Fiyat Tipi Seçiniz ...", Ortam.Mesajlar)
                     Assert.Same(f.tabKriterler, f.XtraTabControl1.SelectedTabPage)
                     f.txtAciklama1.Text = "Eski süzgeç"
                     f.btnTemizle.PerformClick()                ' clears criteria and checks every type again
                     Assert.Equal(f.CheckedListBoxFiyTip.ItemCount, Isaretli(f).Count)
                     Assert.Equal("", f.txtStkKod.Text)
                     Assert.Equal("", f.txtAciklama1.Text)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Fiyat_DisaVerirYazdirirVeKartiAcar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("FIY")
                     ' The price type is added before the form opens, so it appears in the form's
                     ' type list.
                     FiyatTipi(False)
                     Kart(stk, 0, 0, 0)
                     Dim f = Fiyat(stk)
                     f.btnListe.PerformClick()

                     f.btnDisaVer.PerformClick()
                     Dim ex = Acik(Of ObredexForms.FrmExport)()
                     Dim dosya = GeciciDosya()
                     ex.txtDosya.Text = dosya
                     ex.btnDisaVer.PerformClick()
                     Assert.True(File.Exists(dosya))

                     f.btnYazdir.PerformClick()
                     Dim yaz = Acik(Of ObredexForms.FrmListDizaynTip)()
                     Assert.Equal(stk, yaz.GridView1.GetRowCellValue(0, "STKKOD"))
                     yaz.Close()

                     ' Double-clicking the first row must open the stock card form for that row's
                     ' code.
                     f.GridViewDetay.FocusedRowHandle = 0
                     CiftTikla(f.GridControl1)
                     Ortam.Bekle()
                     Dim kf = Acik(Of FrmStkKart2)()
                     Assert.Equal(stk, kf.txtstkkod.Text)
                     kf.Close()
                     f.Bekle = False
                     f.Close()
                 End Sub)
    End Sub

    ' ---------------------------------------------------------------- Stok Hareketleri

    Private Shared Function Hareketler() As FrmListStkHar
        Return CType(Ortam.MenudenAc("Raporlar", "Stok Hareketleri"), FrmListStkHar)
    End Function

    ''' <summary>
    ''' Scans the loaded rows of the line grid for the reference number. It returns that row's
    ''' index, or -1 when the line is not listed.
    ''' </summary>
    Private Shared Function Satir(f As FrmListStkHar, refNo As Integer) As Integer
        Dim v = f.GridViewUrunFisKalemListesi
        For i = 0 To v.DataRowCount - 1
            If CInt(v.GetRowCellValue(i, "STKHARREFNO")) = refNo Then Return i
        Next
        Return -1
    End Function

    <Fact>
    Public Sub Hareketler_FisKalemleriniListelerVeFisiAcar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("HAR")
                     Kart(stk, 0, 0, 0)
                     ' The line gets quantity 7 and document number "E" plus the reference, both
                     ' checked below.
                     Dim refNo = Fis(stk, "20260401", 1, 1, 7)
                     Dim f = Hareketler()
                     Dim i = Satir(f, refNo)
                     Assert.True(i >= 0)
                     Assert.Equal(stk, f.GridViewUrunFisKalemListesi.GetRowCellValue(i, "STKHARSTKKOD"))
                     Assert.Equal(7D, CDec(f.GridViewUrunFisKalemListesi.GetRowCellValue(i, "STKHARMIKTAR")))

                     f.GridViewUrunFisKalemListesi.FocusedRowHandle = i
                     Dim evrak As String = Nothing
                     ' Registered before the edit button is pressed, the callback captures the
                     ' document number when the slip form opens. It closes the form through
                     ' BeginInvoke, after the callback returns.
                     Ortam.Acilinca(Of FrmStkFis)(Sub(sf)
                                                       evrak = sf.txtstkfisevrakno1.Text
                                                       sf.BeginInvoke(Sub() sf.Close())
                                                   End Sub)
                     f.btnDuzenle.PerformClick()                     ' Düzenle > Stok Fişi Düzenle
                     Assert.Equal("E" & refNo, evrak)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Hareketler_YenilemeYeniHareketiGetirir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("HAR")
                     Dim f = Hareketler()
                     ' The slip is written after the form has loaded its list, so it must be
                     ' absent until Yenile reloads.
                     Dim refNo = Fis(stk, "20260402", 1, 1, 1)
                     Assert.Equal(-1, Satir(f, refNo))
                     f.btnYenile.PerformClick()
                     Assert.True(Satir(f, refNo) >= 0)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Hareketler_TransferKalemindenYeniTransferFisiAcar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("HAR")
                     ' Type 3 with flag 2 and depot 1 makes a transfer line. The new slip's
                     ' private _FisTipNo field is read by reflection to show it took type 3.
                     Dim refNo = Fis(stk, "20260403", 3, 2, 1, depo:=1)
                     Dim f = Hareketler()
                     f.GridViewUrunFisKalemListesi.FocusedRowHandle = Satir(f, refNo)
                     f.btnYeniUrunFisi.PerformClick()                ' a transfer line offers only the transfer type, picked at once
                     Ortam.Bekle()
                     Dim sf = Acik(Of FrmStkFis)()
                     Assert.NotNull(sf)
                     Assert.Equal(3, CInt(GetType(FrmStkFis).GetField("_FisTipNo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(sf)))
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     sf.Close()
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Hareketler_FaturaKaynakliKalemdenFaturayiAcar()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("HAR")
                     ' Source 3 makes this an invoice line, shown as "Fatura". The second slip is
                     ' a manual line with the default source 1.
                     Dim refNo = Fis(stk, "20260404", 2, 2, 1, kaynak:=3)
                     Dim elle = Fis(stk, "20260404", 1, 1, 1)
                     Dim f = Hareketler()
                     f.GridViewUrunFisKalemListesi.FocusedRowHandle = Satir(f, elle)  ' on the manual line the user clicks the invoice line
                     ' Focus starts on the manual line, so only this click moves it to the invoice
                     ' line. After it the integrated-slip button must be enabled.
                     Tikla(f.GridControl2, Satir(f, refNo))
                     Assert.Equal("Fatura", f.GridViewUrunFisKalemListesi.GetRowCellDisplayText(Satir(f, refNo), f.colSTKHARKAYNAK))
                     Assert.True(f.btnEntegreFisDuzenle.Enabled)
                     f.btnEntegreFisDuzenle.PerformClick()
                     Ortam.Bekle()
                     Dim fat = Acik(Of ObredexFaturaForms.FrmFatura)()
                     Assert.NotNull(fat)
                     fat.Close()
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Hareketler_KalemiYazdirirVeDisaVerir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("HAR")
                     Dim refNo = Fis(stk, "20260405", 1, 1, 9)
                     Dim f = Hareketler()
                     f.GridViewUrunFisKalemListesi.FocusedRowHandle = Satir(f, refNo)
                     Dim yazilan As Object = Nothing
                     ' The callback reads the stock code from the printed list's first row, then
                     ' closes the print form later through BeginInvoke.
                     Ortam.Acilinca(Of ObredexForms.FrmListDizaynTip)(Sub(y)
                                                                          yazilan = y.GridView1.GetRowCellValue(0, "STKHARSTKKOD")
                                                                          y.BeginInvoke(Sub() y.Close())
                                                                      End Sub)
                     f.btnYazdir.PerformClick()
                     Assert.Equal(stk, yazilan)

                     Dim dosya = DisaVerince()
                     f.btnDisaVer.PerformClick()
                     Assert.True(File.Exists(dosya))
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Hareketler_SecimModundaKalemiDondurur()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("HAR")
                     Dim refNo = Fis(stk, "20260406", 1, 1, 2)
                     ' The True argument opens the list in selection mode; the form is shown
                     ' directly rather than through the menu.
                     Dim f As New FrmListStkHar(True)
                     f.Show() : Ortam.Bekle()
                     f.GridViewUrunFisKalemListesi.FocusedRowHandle = Satir(f, refNo)
                     ' In selection mode, a double-click on the focused line must set DialogResult
                     ' to OK and leave that single line in Result.
                     CiftTikla(f.GridControl2)
                     Assert.Equal(DialogResult.OK, f.DialogResult)
                     Assert.Equal(stk, f.Result.Single().STKHARSTKKOD)
                     Assert.Equal(refNo, f.Result.Single().STKHARREFNO)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Hareketler_KullaniciKisitiVeYetkisiUygulanir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim stk = Kod("HAR"), depo = Kod("D"), kisit = Kod("K")
                     ' One slip lies in the restricted depot and the other has the empty main
                     ' depot, so only the first may pass the restriction.
                     Dim icinde = Fis(stk, "20260407", 1, 1, 1, anaDepo:=depo)
                     Dim disinda = Fis(stk, "20260407", 1, 1, 1)
                     ' The condition is concatenated in SQL, so for a depot code DABC it becomes
                     ' T1.STKHARANADEPO='DABC', stored for module 1, operation 2.
                     Ortam.Sorgu("INSERT INTO ETAMASTER..TKISIT (KISITKOD, KISITMODUL, KISITISLEM, KISITSIRA, KISITSART) VALUES (@p0, 1, 2, 1, 'T1.STKHARANADEPO=''' + @p1 + '''')", kisit, depo)
                     ' The user's restriction and permission codes are saved first and put back in
                     ' Finally, even when an assertion fails, so later tests run with the original
                     ' values.
                     Dim eskiKisit = Islemler.KulInfo.KULKISITKOD, eskiYetki = Islemler.KulInfo.KULYETKIKOD
                     Islemler.KulInfo.KULKISITKOD = kisit
                     Islemler.KulInfo.KULYETKIKOD = Kod("Y")      ' no permissions at all
                     Try
                         Dim f = Hareketler()
                         Assert.True(Satir(f, icinde) >= 0)
                         Assert.Equal(-1, Satir(f, disinda))
                         Assert.False(f.colSTKHARFIYAT.Visible)       ' prices hidden without StokFiyat
                         f.GridViewUrunFisKalemListesi.FocusedRowHandle = Satir(f, icinde)
                         f.btnYazdir.PerformClick()
                         Assert.Single(Ortam.Mesajlar)               ' no print permission
                         Assert.Null(Acik(Of ObredexForms.FrmListDizaynTip)())
                         f.Close()
                     Finally
                         Islemler.KulInfo.KULKISITKOD = eskiKisit
                         Islemler.KulInfo.KULYETKIKOD = eskiYetki
                     End Try
                 End Sub)
    End Sub
End Class
