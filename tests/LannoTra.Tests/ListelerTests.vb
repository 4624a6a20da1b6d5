Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraGrid
Imports LannoTra

''' <summary>Categories, lists and pickers: the screens of the menu group "Kategoriler ve listeler" and the pickers they open.</summary>
Public Class ListelerTests
    Private Const Grup As String = "Kategoriler ve listeler"

    ''' <summary>
    ''' Links Bekleyince to Calistir across threads: a dialog handler stores its error here and
    ''' Calistir rethrows it once the test body has returned. Because it is Shared, Calistir clears
    ''' it at the start of each body.
    ''' </summary>
    Private Shared Hata As Exception

    ' Runs a test's body on the UI thread; fails with the first error of a dialog's handler.
    Private Shared Sub Calistir(islem As Action)
        ' Cleared first, so an error left over from an earlier test cannot fail this one.
        Hata = Nothing
        Ortam.UI(islem)
        ' Wrapping the error instead of rethrowing it keeps the handler's exception as
        ' InnerException, with its stack trace. The throw comes after Ortam.UI has returned, so
        ' the test fails with the dialog's error rather than with whatever the opener saw.
        If Hata IsNot Nothing Then Throw New Exception(Hata.Message, Hata)
    End Sub

    ' When a dialog of type T opens, runs islem on it from its own message loop (so that the message boxes it
    ' shows are answered too); an error is kept for Calistir and closes the dialog.
    Private Shared Sub Bekleyince(Of T As Form)(islem As Action(Of T))
        ' BeginInvoke posts islem to the dialog's message queue, so it runs only after the
        ' dialog's own modal loop starts pumping. Each test therefore registers the handler before
        ' it clicks the button that opens the dialog; registering afterwards would leave that
        ' click blocked.
        Ortam.Acilinca(Of T)(Sub(f) f.BeginInvoke(New Action(Sub()
                                                               Try
                                                                   islem(f)
                                                               Catch ex As Exception
                                                                   ' Only the first error is kept. A later error, such
                                                                   ' as one raised while closing, does not hide the
                                                                   ' real cause.
                                                                   If Hata Is Nothing Then Hata = ex
                                                                   ' Closing the dialog ends its modal loop, so the
                                                                   ' opener's PerformClick returns and the test can
                                                                   ' fail instead of hanging.
                                                                   f.Close()
                                                               End Try
                                                           End Sub)))
    End Sub

    ' A key of its own for each test (tests share one database).
    Private Shared Function Anahtar(bas As String) As String
        ' The prefix is followed by eight upper-case hex digits of a new GUID. For example,
        ' Anahtar("K") gives a nine-character key such as "K" plus eight hex characters, so rows
        ' from different tests or runs do not meet.
        Return bas & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpperInvariant()
    End Function

    ' A double-click on a grid (on its drawn rows) or a tree list.
    Private Shared Sub CiftTikla(c As Control)
        ' For a GridControl, the event goes to its first child DataGridView, because the drawn
        ' rows live there. A tree list receives the event itself. First throws if the grid has no
        ' such child.
        Dim hedef = If(TypeOf c Is GridControl, c.Controls.OfType(Of DataGridView)().First(), c)
        ' OnDoubleClick is protected, so it is raised through reflection without any mouse
        ' position. Handlers therefore act on whatever row or node the test focused beforehand,
        ' which is why every call is preceded by setting the focus.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(hedef, {EventArgs.Empty})
        Ortam.Bekle(50)
    End Sub

    ' A key pressed in a grid.
    Private Shared Sub TusaBas(grid As GridControl, tus As Keys)
        ' Sends the key to the same inner DataGridView that CiftTikla uses. Keys.Enter is how the
        ' tests pick the focused row in pickers that react to the keyboard.
        Dim dgv = grid.Controls.OfType(Of DataGridView)().First()
        ' OnKeyDown is protected and is reached by reflection. The KeyEventArgs carries only the
        ' key code, with no modifier keys.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dgv, {New KeyEventArgs(tus)})
        Ortam.Bekle(50)
    End Sub

    ' The "Dışa Ver" button in a group's header.
    Private Shared Sub DisaVerTikla(grup As Control)
        ' The button is found by its exact caption. First throws if the group header has no button
        ' with that text.
        grup.Controls.OfType(Of Button)().First(Function(b) b.Text = "Dışa Ver").PerformClick()
        Ortam.Bekle(50)
    End Sub

    ' Answers the export dialog with a file of its own and returns that file's path.
    Private Shared Function DisaVerBekle() As String
        ' The file name gets its own key so that repeated or parallel exports never write over
        ' each other's file in the shared temp folder.
        Dim dosya = Path.Combine(Path.GetTempPath(), Anahtar("g9-") & ".xlsx")
        ' Only registers the handler; the export dialog opens later, when the caller clicks an
        ' export button. The call must therefore come before that click.
        Bekleyince(Of ObredexForms.FrmExport)(Sub(f)
                                                     f.txtDosya.Text = dosya
                                                     f.btnDisaVer.PerformClick()
                                                 End Sub)
        ' The path is returned at once, and the file exists only after the dialog has exported.
        ' Callers check File.Exists after clicking; one caller also waits 300 ms first.
        Return dosya
    End Function

    ''' <summary>
    ''' Walks the view's data rows 0 to DataRowCount-1, which are also their row handles, and
    ''' returns the named column as trimmed text. DataRowCount counts only rows that pass the
    ''' current filter, so typing in a search box changes the result. The trim lets values compare
    ''' equal to the keys from Anahtar.
    ''' </summary>
    Private Shared Function Satirlar(view As DevExpress.XtraGrid.Views.Grid.GridView, alan As String) As List(Of String)
        Return Enumerable.Range(0, view.DataRowCount).Select(Function(i) view.GetDataRow(i)(alan).ToString.Trim).ToList()
    End Function

    Private Shared Sub Odakla(view As DevExpress.XtraGrid.Views.Grid.GridView, alan As String, deger As String)
        ' The list position equals the row handle. A value that is not in the view gives -1, which
        ' is not a data row handle, so no data row gets focus and a later pick returns nothing.
        view.FocusedRowHandle = Satirlar(view, alan).IndexOf(deger)
    End Sub

    ' Puts test data in (the start runs first, on the UI thread).
    Private Shared Sub Yaz(sql As String, ParamArray degerler() As Object)
        ' Values bind by position as @p0, @p1 and so on. Running through Calistir keeps database
        ' writes on the UI thread, where the application's queries run.
        Calistir(Sub() Ortam.Sorgu(sql, degerler))
    End Sub

    Private Shared Sub KategoriYaz(kod As String, ust As String, Optional ad As String = "Kategori")
        ' An empty parent code makes a top-level category; the add test expects "" in STKGRPUSTKOD
        ' for a main category. The active flag is set to 1, the value a new category gets.
        Yaz("INSERT INTO TSTKGRUP (STKGRPKOD, STKGRPUSTKOD, STKGRPADI, STKGRPCALFLAG) VALUES (@p0, @p1, @p2, 1)", kod, ust, ad)
    End Sub

    Private Shared Sub StokYaz(kod As String, cins As String)
        ' Only the key and the first description are given; STKCINSI2 is set explicitly to an
        ' empty string.
        Yaz("INSERT INTO STKKART (STKKOD, STKCINSI, STKCINSI2) VALUES (@p0, @p1, '')", kod, cins)
    End Sub

    Private Shared Function Kategori(kod As String) As DataRow
        ' Returns Nothing when the code is absent, which the delete tests use to show that a row
        ' is gone.
        Return Ortam.Sorgu("SELECT * FROM TSTKGRUP WHERE STKGRPKOD=@p0", kod).Rows.Cast(Of DataRow)().FirstOrDefault()
    End Function

    ' ---- FrmListKategori and FrmKategoriEkle ----

    <Fact>
    Public Sub Kategori_AnaKategoriBirimVeMuhasebeGrubuSecilerekEklenir()
        ' Separate keys for the category, the unit and the accounting group, so each picker search
        ' finds only this test's row.
        Dim kod = Anahtar("K"), birim = Anahtar("B"), muh = Anahtar("M")
        Yaz("INSERT INTO STKBIRIM (STKBIRIMKOD, STKBIRIMAD) VALUES (@p0, 'Koli')", birim)
        Yaz("INSERT INTO STKMUHGRUP (SMGGRUPKOD, SMGGRUPADI, SMGITEMNO) VALUES (@p0, 'Ticari Mallar', 0)", muh)
        ' The group id is fixed here. The dialog chooses it by value in the quality-control
        ' lookup, and the test asserts it in STKGRPKALKONT.
        Yaz("INSERT INTO TKALTANKONT (GRPID, GRUPACIK) VALUES (901, 'Giriş kontrolü')")
        Calistir(Sub()
                     ' Called before tests that inspect Ortam.Mesajlar, so the messages checked
                     ' are the ones this test produced.
                     Ortam.Temizle()
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Kategoriler"), FrmListKategori)
                     ' The handlers nest in the same order as the dialogs: the add dialog's
                     ' handler registers the unit picker's handler before pressing the unit
                     ' button, and the accounting picker's handler before pressing the accounting
                     ' button.
                     Bekleyince(Of FrmKategoriEkle)(
                         Sub(e)
                             e.txtGrupKodu.Text = kod
                             e.txtGrupAdi.Text = "Gıda"
                             e.txtOzKod1.Text = "OZ1"
                             e.txtTedarik.Text = "5"
                             e.txtMinAlisMik.Text = "12.5"
                             Ortam.AcilirdanSec(e.lkKaliteKontrol, 901)
                             Bekleyince(Of ObredexForms.FrmListStkBirim)(Sub(b)
                                                                                ' The search text narrows the unit list to this
                                                                                ' test's single unit, so row 0 is that unit when
                                                                                ' btnSec confirms it.
                                                                                b.txtAra.Text = birim
                                                                                b.GridView1.FocusedRowHandle = 0
                                                                                b.btnSec.PerformClick()
                                                                            End Sub)
                             ' Clicking the first button of the ButtonEdit opens the unit picker,
                             ' and the handler registered just above answers it.
                             e.txtbirim1.PerformClick(e.txtbirim1.Properties.Buttons(0))
                             Bekleyince(Of FrmListStkMuhGrup)(Sub(m)
                                                                     ' This picker is answered by a double-click on the
                                                                     ' focused row, not by a select button.
                                                                     Odakla(m.GridViewListStkMuhGrup, "SMGGRUPKOD", muh)
                                                                     CiftTikla(m.GridControl1)
                                                                 End Sub)
                             e.txtMuhKod.PerformClick(e.txtMuhKod.Properties.Buttons(0))
                             e.btnKaydet.PerformClick()
                         End Sub)
                     ' Opens the add dialog; the call returns only after the handler has saved and
                     ' the dialog has closed, so the database can be checked next.
                     frm.btnAnaKategoriEkle.PerformClick()
                     Dim r = Kategori(kod)
                     Assert.NotNull(r)
                     Assert.Equal("Gıda", r!STKGRPADI.ToString.Trim)
                     Assert.Equal("", r!STKGRPUSTKOD.ToString.Trim)
                     Assert.Equal(birim, r!STKGRPBIRIM.ToString.Trim)
                     Assert.Equal(muh, r!STKGRPMUHKOD.ToString.Trim)
                     ' The text entries become typed columns. "5" is stored as 5 and "12.5" as
                     ' 12.5, and the lookup value 901 is stored in STKGRPKALKONT.
                     Assert.Equal(5, CInt(r!STKGRPTEDARIKSURE))
                     Assert.Equal(12.5D, CDec(r!STKGRPMINTEDMIKTAR))
                     Assert.Equal(901, CInt(r!STKGRPKALKONT))
                     Assert.Equal(1, CInt(r!STKGRPCALFLAG))
                     ' The expected text is read from the library's Messages().Saved rather than
                     ' written out, so the test follows that text.
                     Assert.Contains(Ortam.Mesajlar, Function(m) m = New ObredexCommon.Obredex.Editors.Messages().Saved)
                     ' The tree is reloaded after saving, so the new key is found as a node
                     ' without reopening the screen.
                     Assert.NotNull(frm.TreeListKategori.FindNodeByKeyID(kod))
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kategori_SeciliKategoriyeAltKategoriEklenir()
        Dim ust = Anahtar("K"), alt = Anahtar("K")
        KategoriYaz(ust, "", "Giyim")
        Calistir(Sub()
                     Ortam.Temizle()
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Kategoriler"), FrmListKategori)
                     ' The focused node becomes the parent; the add dialog shows that node's name,
                     ' which is checked after the dialog closes.
                     frm.TreeListKategori.FocusedNode = frm.TreeListKategori.FindNodeByKeyID(ust)
                     ' Filled inside the handler and asserted only once the dialog is closed.
                     Dim ustAdi As String = Nothing
                     Bekleyince(Of FrmKategoriEkle)(Sub(e)
                                                           ustAdi = e.txtUstGrupAdi.Text
                                                           e.txtGrupKodu.Text = alt
                                                           e.txtGrupAdi.Text = "Tişört"
                                                           e.btnKaydet.PerformClick()
                                                       End Sub)
                     frm.btnAltKategoriEkle.PerformClick()
                     Assert.Equal("Giyim", ustAdi)
                     Assert.Equal(ust, Kategori(alt)!STKGRPUSTKOD.ToString.Trim)
                     Dim node = frm.TreeListKategori.FindNodeByKeyID(alt)
                     ' Checks the nesting in the tree itself, not only the parent column in the
                     ' database.
                     Assert.Equal(ust, node.ParentNode.GetValue("STKGRPKOD").ToString.Trim)
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kategori_CiftTiklamaIleAcilipDuzenlenir()
        Dim kod = Anahtar("K")
        KategoriYaz(kod, "", "Eski Ad")
        ' A category with an empty (NULL) active flag still opens for editing.
        Yaz("UPDATE TSTKGRUP SET STKGRPCALFLAG=NULL WHERE STKGRPKOD=@p0", kod)
        Calistir(Sub()
                     Ortam.Temizle()
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Kategoriler"), FrmListKategori)
                     frm.TreeListKategori.FocusedNode = frm.TreeListKategori.FindNodeByKeyID(kod)
                     ' Starts as True, so the assertion below also fails if the edit dialog never
                     ' opened and the handler never ran.
                     Dim kodAcik As Boolean = True
                     Bekleyince(Of FrmKategoriEkle)(Sub(e)
                                                           Assert.Equal(kod, e.txtGrupKodu.Text)
                                                           Assert.Equal("Eski Ad", e.txtGrupAdi.Text)
                                                           ' When an existing category is edited, its key field
                                                           ' is disabled.
                                                           kodAcik = e.txtGrupKodu.Enabled
                                                           e.txtGrupAdi.Text = "Yeni Ad"
                                                           e.chkAktif.Checked = False
                                                           e.btnKaydet.PerformClick()
                                                       End Sub)
                     ' A double-click on the focused node opens the edit dialog for that category.
                     CiftTikla(frm.TreeListKategori)
                     Assert.False(kodAcik)
                     Dim r = Kategori(kod)
                     Assert.Equal("Yeni Ad", r!STKGRPADI.ToString.Trim)
                     ' Unchecking the active box stores 0, even though the row started with NULL.
                     Assert.Equal(0, CInt(r!STKGRPCALFLAG))
                     Assert.Equal("Yeni Ad", frm.TreeListKategori.FindNodeByKeyID(kod).GetValue("STKGRPADI").ToString.Trim)
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kategori_AltlariylaBirlikteSilinir()
        Dim ust = Anahtar("K"), alt = Anahtar("K")
        ' The child points to the root, giving a two-level tree for the delete.
        KategoriYaz(ust, "") : KategoriYaz(alt, ust)
        Calistir(Sub()
                     Ortam.Temizle()
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Kategoriler"), FrmListKategori)
                     frm.TreeListKategori.FocusedNode = frm.TreeListKategori.FindNodeByKeyID(ust)
                     ' Deleting the root also removes its child, both from the table and from the
                     ' tree.
                     frm.btnKategoriSil.PerformClick()
                     Assert.Null(Kategori(ust))
                     Assert.Null(Kategori(alt))
                     Assert.Null(frm.TreeListKategori.FindNodeByKeyID(ust))
                     ' The success text is among the recorded messages.
                     Assert.Contains("Kategori başarıyla silindi!", Ortam.Mesajlar)
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kategori_StokKartiKullanirsaSilinmez()
        Dim ust = Anahtar("K"), alt = Anahtar("K"), stk = Anahtar("S")
        KategoriYaz(ust, "") : KategoriYaz(alt, ust)
        StokYaz(stk, "Kazak")
        ' The stock card uses the child, not the root, yet deleting the root is refused. A
        ' category is counted as in use when a stock card uses any category below it.
        Yaz("UPDATE STKKART SET STKGRUPKOD=@p0 WHERE STKKOD=@p1", alt, stk)
        Calistir(Sub()
                     Ortam.Temizle()
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Kategoriler"), FrmListKategori)
                     frm.TreeListKategori.FocusedNode = frm.TreeListKategori.FindNodeByKeyID(ust)
                     frm.btnKategoriSil.PerformClick()
                     ' Exactly one message, the refusal; no success text is recorded.
                     Assert.Equal({"Kullanılan Bir Kategori Silinemez ..."}, Ortam.Mesajlar)
                     Assert.NotNull(Kategori(ust))
                     Assert.NotNull(Kategori(alt))
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kategori_AgacDisaVerilir()
        ' At least one category is present, so the tree has something to export.
        KategoriYaz(Anahtar("K"), "")
        Calistir(Sub()
                     Ortam.Temizle()
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Kategoriler"), FrmListKategori)
                     Dim dosya = DisaVerBekle()
                     frm.btnDisaVer.PerformClick()
                     ' Waits 300 ms before checking that the file was written.
                     Ortam.Bekle(300)
                     Assert.True(File.Exists(dosya))
                     ' Closes any export dialog still open, so it does not outlive the test.
                     For Each f In Application.OpenForms.OfType(Of ObredexForms.FrmExport)().ToList() : f.Close() : Next
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub KategoriEkle_BosKodVeAdReddedilir()
        Dim kod = Anahtar("K")
        Calistir(Sub()
                     Ortam.Temizle()
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Kategoriler"), FrmListKategori)
                     Bekleyince(Of FrmKategoriEkle)(Sub(e)
                                                           e.txtGrupAdi.Text = "Adı var"
                                                           ' The first save has a name but no code, and the
                                                           ' second has a code but no name. Each save records
                                                           ' one validation message, checked in this order
                                                           ' after the dialog closes.
                                                           e.btnKaydet.PerformClick()
                                                           e.txtGrupKodu.Text = kod
                                                           e.txtGrupAdi.Text = ""
                                                           e.btnKaydet.PerformClick()
                                                           ' Closing with unsaved input asks first; Cancel keeps it open.
                                                           Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                                                           e.btnKapat.PerformClick()
                                                           ' Still visible, so the Cancel answer kept the
                                                           ' dialog open.
                                                           Assert.True(e.Visible)
                                                           ' OK lets the second close go through and discard
                                                           ' the input.
                                                           Ortam.Yanitlar.Enqueue(DialogResult.OK)
                                                           e.btnKapat.PerformClick()
                                                       End Sub)
                     frm.btnAnaKategoriEkle.PerformClick()
                     Assert.Equal("Grup Kodu Alanı Boş Bırakılamaz ...", Ortam.Mesajlar(0))
                     Assert.Equal("Grup Adı Alanı Boş Bırakılamaz ...", Ortam.Mesajlar(1))
                     ' Neither rejected save wrote a row.
                     Assert.Null(Kategori(kod))
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub KategoriEkle_VarOlanKodTekrarEklenmez()
        Dim kod = Anahtar("K")
        KategoriYaz(kod, "", "İlk")
        Calistir(Sub()
                     Ortam.Temizle()
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Kategoriler"), FrmListKategori)
                     Bekleyince(Of FrmKategoriEkle)(Sub(e)
                                                           e.txtGrupKodu.Text = kod
                                                           e.txtGrupAdi.Text = "İkinci"
                                                           e.btnKaydet.PerformClick()
                                                           ' A save with a code that already exists leaves the
                                                           ' dialog open.
                                                           Assert.True(e.Visible)
                                                           Ortam.Yanitlar.Enqueue(DialogResult.OK)
                                                           e.btnKapat.PerformClick()
                                                       End Sub)
                     frm.btnAnaKategoriEkle.PerformClick()
                     ' The first row's name is unchanged and no saved message appears, so the
                     ' duplicate was neither written over nor added.
                     Assert.Equal("İlk", Kategori(kod)!STKGRPADI.ToString.Trim)
                     Assert.DoesNotContain(New ObredexCommon.Obredex.Editors.Messages().Saved, Ortam.Mesajlar)
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kategori_SecimModuYalnizEnAltKategoriyiVeVarsayilanlariniDondurur()
        Dim ust = Anahtar("K"), alt = Anahtar("K")
        KategoriYaz(ust, "") : KategoriYaz(alt, ust, "Yaprak")
        ' Empty (NULL) optional columns do not stop the pick.
        Yaz("UPDATE TSTKGRUP SET STKGRPBIRIM='KOLI', STKGRPMUHKOD='153', STKGRPADI2=NULL, STKGRPTEDARIKSURE=NULL WHERE STKGRPKOD=@p0", alt)
        Calistir(Sub()
                     Ortam.Temizle()
                     ' The bulk stock card screen opens the category tree as a picker for its group column.
                     Dim toplu = CType(Ortam.MenudenAc("Stok Kartları", "Toplu Stok Kartı"), FrmTopluStokKarti)
                     Dim v = toplu.GridViewTopluStokKarti
                     ' Focusing row 0 on the group column and showing the editor creates the
                     ' in-place ButtonEdit as a control, so it can be found and clicked.
                     v.FocusedRowHandle = 0
                     v.FocusedColumn = v.Columns("STKGRUPKOD")
                     v.ShowEditor()
                     ' Takes the first ButtonEdit among the grid's direct children, or else among
                     ' their children.
                     Dim ed = toplu.GridControl1.Controls.OfType(Of DevExpress.XtraEditors.ButtonEdit)().Concat(
                         toplu.GridControl1.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of DevExpress.XtraEditors.ButtonEdit)())).First()
                     ' cubukGorunur starts as True so that the assertion that the bar is hidden
                     ' cannot pass if the picker never opened.
                     Dim cubukGorunur = True, secilen As FrmListKategori.IResult = Nothing
                     Bekleyince(Of FrmListKategori)(Sub(k)
                                                       ' The picker hides Bar2, which the stand-alone
                                                       ' screen shows.
                                                       cubukGorunur = k.Bar2.Visible
                                                       k.TreeListKategori.FocusedNode = k.TreeListKategori.FindNodeByKeyID(ust)
                                                       ' A double-click on a category that has children
                                                       ' picks nothing, leaves Result empty, and records
                                                       ' the "Sadece En Alt Kategoriler" message.
                                                       CiftTikla(k.TreeListKategori)
                                                       Assert.Empty(k.Result)
                                                       k.TreeListKategori.FocusedNode = k.TreeListKategori.FindNodeByKeyID(alt)
                                                       CiftTikla(k.TreeListKategori)
                                                       ' Single throws unless the leaf produced exactly one
                                                       ' result.
                                                       secilen = k.Result.Single()
                                                   End Sub)
                     ' Pressing the cell's button opens the category picker answered above.
                     ed.PerformClick(ed.Properties.Buttons(0))
                     Assert.False(cubukGorunur)
                     Assert.Equal({"Sadece En Alt Kategoriler Stoklar İçin Seçilebilir ..."}, Ortam.Mesajlar)
                     Assert.Equal(alt, v.GetRowCellValue(0, "STKGRUPKOD").ToString.Trim)
                     ' The category's defaults fill the row's empty cells.
                     Assert.Equal("KOLI", v.GetRowCellValue(0, "STKBIRIM").ToString.Trim)
                     Assert.Equal("153", v.GetRowCellValue(0, "SMBGRPKOD").ToString.Trim)
                     Assert.Equal("Yaprak", secilen.GrpAdı.Trim)
                     Assert.Equal("KOLI", secilen.GrpBirim.Trim)
                     Assert.Equal("153", secilen.GrpMuhKod.Trim)
                     toplu.Close()
                 End Sub)
    End Sub

    ' ---- FrmListStkGrup, FrmListStkMuhGrup ----

    <Fact>
    Public Sub StkGrup_EnAltGruplarListelenirAranirSecilir()
        ' One root and two leaves. The list should show only the leaves.
        Dim ust = Anahtar("G"), alt1 = Anahtar("G"), alt2 = Anahtar("G")
        KategoriYaz(ust, "", "Ana") : KategoriYaz(alt1, ust, "Elma") : KategoriYaz(alt2, ust, "Armut")
        ' Empty (NULL) optional columns do not stop the pick.
        Yaz("UPDATE TSTKGRUP SET STKGRPADI2=NULL, STKGRPOZKOD1=NULL, STKGRPKALKONT=NULL WHERE STKGRPKOD=@p0", alt2)
        Calistir(Sub()
                     ' No Temizle is needed, because this test checks no messages.
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Stok Grupları"), FrmListStkGrup)
                     Dim kodlar = Satirlar(frm.GridView1, "STKGRPKOD")
                     Assert.Contains(alt1, kodlar)
                     ' Only bottom-level groups are listed, so the root is absent.
                     Assert.DoesNotContain(ust, kodlar)
                     ' With this search text, Armut's row stays in the list and Elma's row drops
                     ' out.
                     frm.txtAra.Text = "Arm*"
                     Assert.Contains(alt2, Satirlar(frm.GridView1, "STKGRPKOD"))
                     Assert.DoesNotContain(alt1, Satirlar(frm.GridView1, "STKGRPKOD"))
                     Odakla(frm.GridView1, "STKGRPKOD", alt2)
                     ' Enter picks the focused row. The result also carries the parent code.
                     TusaBas(frm.GridControl1, Keys.Enter)
                     Assert.Equal(alt2, frm.Result.Single().GrpKod.Trim)
                     Assert.Equal(ust, frm.Result.Single().GrpUstKod.Trim)
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub MuhGrup_AranirVeDisaVerilir()
        Dim muh1 = Anahtar("M"), muh2 = Anahtar("M")
        ' Both accounting groups are inserted in one statement, so the search has a row to
        ' exclude.
        Yaz("INSERT INTO STKMUHGRUP (SMGGRUPKOD, SMGGRUPADI, SMGITEMNO) VALUES (@p0, 'Hammadde', 0), (@p1, 'Mamul', 0)", muh1, muh2)
        Calistir(Sub()
                     Ortam.Temizle()
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Kategoriler"), FrmListKategori)
                     Dim dosya As String = Nothing
                     ' The accounting picker is reached from the add dialog's button, so its
                     ' handler is registered inside the add dialog's handler.
                     Bekleyince(Of FrmKategoriEkle)(
                         Sub(e)
                             Bekleyince(Of FrmListStkMuhGrup)(Sub(m)
                                                                     m.txtAra.Text = muh2
                                                                     ' Searching by one key leaves exactly that group.
                                                                     Assert.Equal({muh2}, Satirlar(m.GridViewListStkMuhGrup, "SMGGRUPKOD"))
                                                                     ' The export handler is registered from inside the
                                                                     ' picker's handler, before the picker's own export
                                                                     ' button is clicked. The file path is kept in dosya
                                                                     ' for the check after the dialog closes.
                                                                     dosya = DisaVerBekle()
                                                                     DisaVerTikla(m.GroupControl2)
                                                                     Assert.True(File.Exists(dosya))
                                                                     m.GridViewListStkMuhGrup.FocusedRowHandle = 0
                                                                     ' Enter picks row 0, closes the picker, and puts the
                                                                     ' code into txtMuhKod.
                                                                     TusaBas(m.GridControl1, Keys.Enter)
                                                                 End Sub)
                             e.txtMuhKod.PerformClick(e.txtMuhKod.Properties.Buttons(0))
                             Assert.Equal(muh2, e.txtMuhKod.Text)
                             ' The picked code counts as unsaved input, so closing asks first and
                             ' OK is queued as the answer.
                             Ortam.Yanitlar.Enqueue(DialogResult.OK)
                             e.btnKapat.PerformClick()
                         End Sub)
                     frm.btnAnaKategoriEkle.PerformClick()
                     ' Not Nothing only if the picker's handler got as far as the export.
                     Assert.NotNull(dosya)
                     frm.Close()
                 End Sub)
    End Sub

    ' ---- FrmListGtip ----

    ' The data file beside the program: under the test runner that is the runner's folder, so the shipped file is
    ' put there for the test (var) or kept away (not var).
    Private Shared Sub GtipDosyasi(var As Boolean, islem As Action)
        ' The screen reads the file from this folder under the running program's start path.
        Dim hedef = Path.Combine(Application.StartupPath, "ObredexXml", "gtip.xml")
        ' Any file already there is moved aside first and put back in the Finally block.
        Dim yedek = hedef & ".g9"
        If File.Exists(hedef) Then File.Move(hedef, yedek)
        Try
            If var Then
                Directory.CreateDirectory(Path.GetDirectoryName(hedef))
                ' The copy comes from the file shipped in the test output folder.
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ObredexXml", "gtip.xml"), hedef)
            End If
            islem()
        Finally
            ' Runs even when the test fails. It removes the test's copy and restores the moved
            ' file, so the folder is as it was.
            If File.Exists(hedef) Then File.Delete(hedef)
            If File.Exists(yedek) Then File.Move(yedek, hedef)
        End Try
    End Sub

    <Fact>
    Public Sub Gtip_DosyadanListelenirVeSecilir()
        ' The file setup and the screen both run inside Calistir, so dialog errors surface through
        ' Hata.
        Calistir(Sub() GtipDosyasi(True, Sub()
                                              Ortam.Temizle()
                                              Dim frm = CType(Ortam.MenudenAc(Grup, "GTİP Listesi"), FrmListGtip)
                                              Assert.Empty(Ortam.Mesajlar)
                                              ' The test expects this code in the shipped file. It
                                              ' then picks the code by double-click and checks the
                                              ' unit and description that come back with it.
                                              Assert.Contains("0901.21.00.00.00", Satirlar(frm.GridViewGtipListesi, "GUMRUKTARIFISTATISTIKNUMARASI"))
                                              Odakla(frm.GridViewGtipListesi, "GUMRUKTARIFISTATISTIKNUMARASI", "0901.21.00.00.00")
                                              CiftTikla(frm.GridControl1)
                                              Dim r = frm.Result.Single()
                                              Assert.Equal("0901.21.00.00.00", r.GTIPKOD)
                                              Assert.Equal("Kg", r.GTIPBIRIM)
                                              Assert.StartsWith("Kahve", r.GTIPTANIM)
                                              frm.Close()
                                          End Sub))
    End Sub

    <Fact>
    Public Sub Gtip_DosyaYoksaBildirilir()
        Calistir(Sub() GtipDosyasi(False, Sub()
                                               Ortam.Temizle()
                                               Dim frm = CType(Ortam.MenudenAc(Grup, "GTİP Listesi"), FrmListGtip)
                                               ' Without the file, opening records one message and
                                               ' sets DialogResult to Cancel.
                                               Assert.Equal({"Dosya Konumunda İlgili XML Dosyası Bulunamadı ..."}, Ortam.Mesajlar)
                                               Assert.Equal(DialogResult.Cancel, frm.DialogResult)
                                               frm.Close()
                                           End Sub))
    End Sub

    ' ---- FrmListStkBarkod, FrmListStkDet, FrmListStkTedarik ----

    ' A new stock slip from the slip list (the screen that opens the barcode and detail-code pickers).
    Private Shared Function YeniFis() As FrmStkFis
        ' The slip is opened through Ortam with this type text. Focusing row 0 gives the pickers a
        ' line to fill.
        Dim fis = Ortam.YeniFis("GIRIS Giriş")
        fis.GridViewsStokFisKalem.FocusedRowHandle = 0
        Return fis
    End Function

    <Fact>
    Public Sub Barkod_FistekiBilinmeyenBarkodTumStoklardanAranipSecilir()
        Dim stk = Anahtar("S"), bar1 = Anahtar("869"), bar2 = Anahtar("869")
        StokYaz(stk, "Defter")
        ' Two barcodes for one stock card, with different price types and factors. A search by the
        ' stock key should return both.
        Yaz("INSERT INTO STKBARKOD (STKBARKOD, STKBARSTKKOD, STKBARFIYTIP, STKBARKATSAYI) VALUES (@p0, @p2, 1, 1), (@p1, @p2, 2, 12)", bar1, bar2, stk)
        Calistir(Sub()
                     Ortam.Temizle()
                     Dim fis = YeniFis()
                     Dim bulunan As List(Of String) = Nothing
                     ' Registered before the cell is set, because setting the barcode cell opens
                     ' the picker.
                     Bekleyince(Of FrmListStkBarkod)(Sub(b)
                                                        b.txtAra.Text = stk
                                                        bulunan = Satirlar(b.GridViewStkBarkod, "STKBARKOD")
                                                        Odakla(b.GridViewStkBarkod, "STKBARKOD", bar2)
                                                        CiftTikla(b.GridControl1)
                                                    End Sub)
                     ' The "YOK" prefix makes a barcode that matches no stored row. The slip then
                     ' opens the barcode picker over all stocks.
                     fis.GridViewsStokFisKalem.SetRowCellValue(0, "STKHARBARKOD", "YOK" & bar1)
                     ' Compared after sorting, because the list order is not fixed.
                     Assert.Equal({bar1, bar2}.OrderBy(Function(k) k), bulunan.OrderBy(Function(k) k))
                     ' The picked barcode replaces the typed one, and the line's stock code is
                     ' filled from it.
                     Assert.Equal(bar2, fis.GridViewsStokFisKalem.GetRowCellValue(0, "STKHARBARKOD").ToString.Trim)
                     Assert.Equal(stk, fis.GridViewsStokFisKalem.GetRowCellValue(0, "STKHARSTKKOD").ToString.Trim)
                     ' OK is queued for the prompt shown when the slip closes.
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     fis.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Barkod_TekStokListelenirStokKartiAcilirDisaVerilir()
        Dim stk = Anahtar("S"), diger = Anahtar("S"), bar = Anahtar("869")
        StokYaz(stk, "Kalem") : StokYaz(diger, "Silgi")
        Yaz("INSERT INTO STKBARKOD (STKBARKOD, STKBARSTKKOD, STKBARFIYTIP, STKBARKATSAYI) VALUES (@p0, @p1, 1, 1), (@p2, @p3, 1, 1)", bar, stk, bar & "X", diger)
        Calistir(Sub()
                     ' Opened for one stock, with False, and shown without a dialog. Ortam.Bekle
                     ' lets the screen load before its rows are read.
                     Dim frm As New FrmListStkBarkod(stk, False)
                     frm.Show() : Ortam.Bekle()
                     ' Only this stock's barcode is listed; the other stock's barcode is left out.
                     Assert.Equal({bar}, Satirlar(frm.GridViewStkBarkod, "STKBARKOD"))
                     ' In this mode the stock code column is hidden.
                     Assert.False(frm.colStkKod.Visible)
                     Dim dosya = DisaVerBekle()
                     DisaVerTikla(frm.GroupControl2)
                     Assert.True(File.Exists(dosya))
                     Dim kart As String = Nothing
                     Bekleyince(Of FrmStkKart2)(Sub(k)
                                                       kart = k.txtstkkod.Text
                                                       k.Close()
                                                   End Sub)
                     frm.GridViewStkBarkod.FocusedRowHandle = 0
                     ' Here a double-click opens the stock card instead of picking, so Result
                     ' stays empty.
                     CiftTikla(frm.GridControl1)
                     Assert.Equal(stk, kart)
                     Assert.Empty(frm.Result)
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub StkDet_FistekiBilinmeyenBenzerKodTumStoklardanAranipSecilir()
        Dim stk = Anahtar("S"), benzer = Anahtar("BZ"), ozdes = Anahtar("OZ")
        StokYaz(stk, "Vida")
        ' The benzer key is inserted with type 2 and the ozdes key with type 1. The list opened
        ' from the benzer cell shows only the type-2 row.
        Yaz("INSERT INTO STKDETAY (STKDETBKOD, STKDETSKOD, STKDETTIP) VALUES (@p0, @p2, 2), (@p1, @p2, 1)", benzer, ozdes, stk)
        Calistir(Sub()
                     Ortam.Temizle()
                     Dim fis = YeniFis()
                     Dim baslik As String = Nothing, bulunan As List(Of String) = Nothing
                     Bekleyince(Of FrmListStkDet)(Sub(d)
                                                     baslik = d.Text
                                                     d.txtAra.Text = stk
                                                     bulunan = Satirlar(d.GridViewListStkDet, "STKDETBKOD")
                                                     ' Row 0 is picked with Enter.
                                                     d.GridViewListStkDet.FocusedRowHandle = 0
                                                     TusaBas(d.GridControl1, Keys.Enter)
                                                 End Sub)
                     ' A prefixed code that matches no stored code opens the picker over all
                     ' stocks.
                     fis.GridViewsStokFisKalem.SetRowCellValue(0, "STKHARBENZERKOD", "YOK" & benzer)
                     Assert.Equal("Benzer Kod Listesi", baslik)
                     Assert.Equal({benzer}, bulunan)
                     Assert.Equal(benzer, fis.GridViewsStokFisKalem.GetRowCellValue(0, "STKHARBENZERKOD").ToString.Trim)
                     Assert.Equal(stk, fis.GridViewsStokFisKalem.GetRowCellValue(0, "STKHARSTKKOD").ToString.Trim)
                     Ortam.Yanitlar.Enqueue(DialogResult.OK)
                     fis.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub StkDet_TekStokOzdesKodlariListelenirKartAcilirDisaVerilir()
        Dim stk = Anahtar("S"), ozdes = Anahtar("S"), diger = Anahtar("S")
        StokYaz(stk, "Somun") : StokYaz(ozdes, "Somun M8")
        ' ozdes is linked to stk with type 1 and diger with type 2. The Ozdes list for stk shows
        ' only the type-1 row.
        Yaz("INSERT INTO STKDETAY (STKDETBKOD, STKDETSKOD, STKDETTIP) VALUES (@p0, @p1, 1), (@p2, @p1, 2)", ozdes, stk, diger)
        Calistir(Sub()
                     Dim frm As New FrmListStkDet(stk, ObredexCommon.Obredex.Enums.Eta.StokDetayTip.Ozdes, False)
                     frm.Show() : Ortam.Bekle()
                     Assert.Equal("Özdeş Kod Listesi", frm.Text)
                     Assert.Equal({ozdes}, Satirlar(frm.GridViewListStkDet, "STKDETBKOD"))
                     Dim dosya = DisaVerBekle()
                     DisaVerTikla(frm.GroupControl2)
                     Assert.True(File.Exists(dosya))
                     Dim kart As String = Nothing
                     Bekleyince(Of FrmStkKart2)(Sub(k)
                                                       kart = k.txtstkkod.Text
                                                       k.Close()
                                                   End Sub)
                     frm.GridViewListStkDet.FocusedRowHandle = 0
                     ' The double-click opens the card of the listed code, not of stk.
                     CiftTikla(frm.GridControl1)
                     ' The card of the identical code opens.
                     Assert.Equal(ozdes, kart)
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Tedarik_TumuListelenirAranirStokKartiAcilirDisaVerilir()
        Dim stk = Anahtar("S"), car = Anahtar("C")
        StokYaz(stk, "Çivi")
        ' Searching by the supplier key finds this stock's row.
        Yaz("INSERT INTO STKTEDARIK (STKTEDSTKKOD, STKTEDBKOD, STKTEDCARKOD, STKTEDGUN) VALUES (@p0, 'TED-1', @p1, 7)", stk, car)
        Calistir(Sub()
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Tedarikçi Stokları"), FrmListStkTedarik)
                     frm.txtAra.Text = car
                     Assert.Equal({stk}, Satirlar(frm.GridViewStkTedarik, "STKTEDSTKKOD"))
                     Dim dosya = DisaVerBekle()
                     DisaVerTikla(frm.GroupControl2)
                     Assert.True(File.Exists(dosya))
                     Dim kart As String = Nothing
                     Bekleyince(Of FrmStkKart2)(Sub(k)
                                                       kart = k.txtstkkod.Text
                                                       k.Close()
                                                   End Sub)
                     frm.GridViewStkTedarik.FocusedRowHandle = 0
                     ' A double-click on the row opens its stock card.
                     CiftTikla(frm.GridControl1)
                     Assert.Equal(stk, kart)
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Tedarik_TekStokListelenirVeSecilir()
        Dim stk = Anahtar("S"), diger = Anahtar("S")
        StokYaz(stk, "Tel") : StokYaz(diger, "Çubuk")
        ' Both rows share the supplier 'C1' but belong to different stocks, so the single-stock
        ' list keeps only T-TEL.
        Yaz("INSERT INTO STKTEDARIK (STKTEDSTKKOD, STKTEDBKOD, STKTEDCARKOD, STKTEDGUN, STKTEDSIPMINMIKTAR) VALUES (@p0, 'T-TEL', 'C1', 3, 10), (@p1, 'T-CBK', 'C1', 4, 0)", stk, diger)
        Calistir(Sub()
                     ' With True, a double-click fills Result. In the barcode test, False left
                     ' Result empty.
                     Dim frm As New FrmListStkTedarik(stk, True)
                     frm.Show() : Ortam.Bekle()
                     Assert.Equal({"T-TEL"}, Satirlar(frm.GridViewStkTedarik, "STKTEDBKOD"))
                     frm.GridViewStkTedarik.FocusedRowHandle = 0
                     CiftTikla(frm.GridControl1)
                     Dim r = frm.Result.Single()
                     Assert.Equal("T-TEL", r.TedarikciStokKod)
                     Assert.Equal(stk, r.StkKod)
                     Assert.Equal("Tel", r.StkCins)
                     ' The supplier days come back as text.
                     Assert.Equal("3", r.TedarikGun)
                     ' Val reads the leading number of the text, so the minimum quantity compares
                     ' as 10 however many decimals it is shown with.
                     Assert.Equal(10D, CDec(Val(r.TedarikMinMiktar)))
                     frm.Close()
                 End Sub)
    End Sub

    ' ---- FrmSonKayit ----

    <Fact>
    Public Sub SonKayit_EnYeniStokKaydiniGosterir()
        Dim eski = Anahtar("S"), yeni = Anahtar("S")
        StokYaz(eski, "Eski kart") : StokYaz(yeni, "Yeni kart")
        ' Fifty years ahead, so these log rows are newer than any other rows in the shared
        ' database.
        Dim zaman = Date.Now.AddYears(50)
        ' eski is logged five minutes before yeni. The third row is five minutes newer, but it has
        ' a different module subject and record type, and the screen passes it over for yeni.
        Yaz("INSERT INTO SIRKETLOG (SIRLOGMODUL, SIRLOGKONU, SIRLOGKYTTIPI, SIRLOGKYTKODU, SIRLOGILKKULKOD, SIRLOGILKTAR) VALUES (1, 1, 1, @p0, 'ADMIN', @p1), (1, 1, 1, @p2, 'ADMIN', @p3), (1, 2, 2, 'FIS', 'ADMIN', @p4)",
                    eski, zaman.AddMinutes(-5), yeni, zaman, zaman.AddMinutes(5))
        Calistir(Sub()
                     Ortam.Temizle()
                     Dim frm = CType(Ortam.MenudenAc(Grup, "Son Kaydedilen Stok"), FrmSonKayit)
                     Assert.Empty(Ortam.Mesajlar)
                     Assert.Equal(yeni, frm.txtKod.Text)
                     Assert.Equal("Yeni kart", frm.txtCins.Text)
                     Assert.Equal("ADMIN", frm.txtKullanici.Text)
                     ' Only the date part is compared.
                     Assert.Equal(zaman.Date, CDate(frm.txtTarih.EditValue).Date)
                     frm.Close()
                 End Sub)
    End Sub
End Class
