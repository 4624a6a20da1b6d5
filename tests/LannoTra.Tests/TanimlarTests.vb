Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports LannoTra

''' <summary>Stock definitions: stock types and parameters, price types, groups, units, features, scale barcodes.</summary>
Public Class TanimlarTests
    ''' <summary>A designer field (Friend) of a form, read by name.</summary>
    Private Shared Function Uye(f As Object, ad As String) As Object
        ' In VB a WithEvents designer member is exposed as a property, so the property lookup
        ' comes first; non-public flags are needed because designer members are usually Friend or
        ' Private.
        Dim p = f.GetType().GetProperty(ad, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        If p IsNot Nothing Then Return p.GetValue(f)
        ' A plain field is read only when no property matched. If the name is neither a property
        ' nor a field, GetField returns Nothing and this call throws, so a mistyped member name
        ' fails the test here.
        Return f.GetType().GetField(ad, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(f)
    End Function

    Private Shared Function Gorunum(f As Object, ad As String) As GridView
        ' The CType throws InvalidCastException when the named member is not a GridView, so a
        ' wrong name surfaces as a cast error rather than as a Nothing view.
        Return CType(Uye(f, ad), GridView)
    End Function

    Private Shared Sub Tikla(f As Object, ad As String)
        ' BarItem.PerformClick raises the item's click handlers as a user click does, so the
        ' form's own button code runs before the next line of the test.
        CType(Uye(f, ad), BarItem).PerformClick()
        Ortam.Bekle(50)
    End Sub

    ''' <summary>Adds a row through the grid's new-item row (its tab shown, its first cell edited, as clicking and
    ''' typing into it do) and fills its cells.</summary>
    Private Shared Function SatirEkle(v As GridView, ParamArray alanDeger() As Object) As Integer
        ' The tab page is found two parents up from the grid control. When the grid is not on a
        ' tab page, TryCast gives Nothing and the tab step is skipped.
        Dim sayfa = TryCast(v.GridControl.Parent.Parent, TabPage)
        ' In a single-line If the colon joins both statements to the condition, so Ortam.Bekle(50)
        ' runs only when a tab was actually switched.
        If sayfa IsNot Nothing Then CType(sayfa.Parent, TabControl).SelectedTab = sayfa : Ortam.Bekle(50)
        ' The first DataGridView among the grid control's child controls receives the new row;
        ' First throws if there is none.
        Dim g = v.GridControl.Controls.OfType(Of DataGridView)().First()
        ' NewRowIndex is the DataGridView's placeholder row for new entries. Only a visible cell
        ' can become current, so the first visible one is chosen rather than cell 0.
        g.CurrentCell = g.Rows(g.NewRowIndex).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        ' BeginEdit(False) opens the editor on the placeholder's cell without selecting its text.
        ' The focused handle is read only after this, so that it refers to the row the edit
        ' produced.
        g.BeginEdit(False)
        Dim h = v.FocusedRowHandle
        ' The values come in name/value pairs, hence Step 2. For example, ("KOD", "T8A", "AD",
        ' "Profil") runs i = 0 and i = 2, setting KOD and then AD. An odd count makes alanDeger(i
        ' + 1) index past the end and throw.
        For i = 0 To alanDeger.Length - 1 Step 2
            v.SetRowCellValue(h, CStr(alanDeger(i)), alanDeger(i + 1))
        Next
        ' The handle is returned for callers that need the row. Most tests ignore it and read the
        ' saved rows back from the database instead.
        Return h
    End Function

    ''' <summary>
    ''' The message texts the screens show (AskSave, Saved, AskCloseSave, AskDelete, Deleted) are
    ''' read from this one shared instance, so the asserts match whatever those properties hold
    ''' instead of copying the strings.
    ''' </summary>
    Private Shared ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages()

    ''' <summary>The first control of type T inside kok.</summary>
    Private Shared Function Bul(Of T As Control)(kok As Control) As T
        ' The search is depth-first in Controls order: each child is tested, then its own subtree
        ' is searched, before the next sibling is tried. A nested match therefore wins over a
        ' later sibling.
        For Each c As Control In kok.Controls
            If TypeOf c Is T Then Return CType(c, T)
            Dim x = Bul(Of T)(c)
            If x IsNot Nothing Then Return x
        Next
        ' Nothing means no control of type T exists anywhere under kok; HucreDugmesi turns that
        ' into a failed assert.
        Return Nothing
    End Function

    ''' <summary>Opens the cell's editor and clicks its first button, as a user does.</summary>
    Private Shared Sub HucreDugmesi(f As Form, grid As String, v As GridView, h As Integer, alan As String)
        ' Focusing both the row and the column picks the cell whose in-place editor ShowEditor
        ' opens.
        v.FocusedRowHandle = h
        v.FocusedColumn = v.Columns.ColumnByFieldName(alan)
        v.ShowEditor()
        ' The active in-place editor sits inside the grid control, so it is searched from the
        ' named grid. Any other ButtonEdit earlier in the control tree would be picked instead.
        Dim be = Bul(Of DevExpress.XtraEditors.ButtonEdit)(CType(Uye(f, grid), Control))
        Assert.NotNull(be)
        ' Buttons(0) is the editor's first button. In the price-type test it opens a pick list,
        ' and the handler given to Ortam.Acilinca just before this call focuses the wanted row and
        ' clicks btnSec.
        be.PerformClick(be.Properties.Buttons(0))
        Ortam.Bekle(50)
    End Sub

    ''' <summary>Raises a key on a control as the keyboard does.</summary>
    Private Shared Sub Tus(c As Control, k As Keys)
        ' OnKeyDown is protected on Control, so it is invoked through reflection; this raises the
        ' control's KeyDown with the given key. Modifiers are combined into the value, as in
        ' Keys.Control Or Keys.Insert.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    ''' <summary>The handle of the first row whose field is empty (the blank rows the screens add).</summary>
    Private Shared Function BosSatir(v As GridView, alan As String) As Integer
        ' DataRowCount covers the data rows only, so handles 0 to DataRowCount - 1 are visited in
        ' view order and the new-item row is not searched.
        For h = 0 To v.DataRowCount - 1
            ' A DBNull cell gives "" from ToString, and Trim makes whitespace-only text count as
            ' well, so both null and "  " are treated as blank.
            If v.GetRowCellValue(h, alan).ToString.Trim = "" Then Return h
        Next
        ' -1 is returned when no blank row exists. Callers pass the result straight into
        ' SetRowCellValue or FocusedRowHandle without checking it.
        Return -1
    End Function

    Private Shared Function Tek(sql As String, ParamArray d() As Object) As Object
        ' The extra arguments are the query's @p0, @p1 … values, in order.
        Dim t = Ortam.Sorgu(sql, d)
        ' The first column of the first row is returned, or Nothing when there are no rows. This
        ' also serves INSERT … OUTPUT INSERTED.ID statements, whose single row carries the new ID.
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    Private Shared Sub Kapat(f As Form)
        ' Queued answers are cleared before closing, so a Cancel left over from this test cannot
        ' answer a prompt raised by this close or by a later test.
        Ortam.Yanitlar.Clear()
        f.Close()
        f.Dispose()
    End Sub

    ' ---- FrmTanimStkParametre: stock types, sub-headings, values, brands, counters ----

    Private Shared Function Parametre() As Form
        ' The stock-parameter screen is opened through its menu entry (Tanımlar, then Stok Kodu
        ' Tanımları) rather than by constructing the form.
        Return Ortam.MenudenAc("Tanımlar", "Stok Kodu Tanımları")
    End Function

    ''' <summary>Focuses the stock type with the code in the type grid.</summary>
    Private Shared Sub TurSec(f As Form, kod As String)
        Dim v = Gorunum(f, "ViewStokTuru")
        ' LocateByValue returns a negative handle when no row has the code. The assert below then
        ' fails, because the focused row cannot hold that code.
        v.FocusedRowHandle = v.LocateByValue("KOD", kod)
        Assert.Equal(kod, v.GetFocusedRowCellValue("KOD"))
    End Sub

    <Fact>
    Public Sub StokTuru_EklenirKaydedilir()
        ' Each test uses its own codes (T8A, T8B, …) and filters every query on them, so rows left
        ' by other tests do not change its counts.
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = Parametre()
                     ' BASLANGICNO and AKTIF are not filled here; the asserts below expect 1 and
                     ' True for them, so those values come from the save or the table's defaults.
                     SatirEkle(Gorunum(f, "ViewStokTuru"), "KOD", "T8A", "AD", "Profil", "KODONEKI", "PRF", "SAYACHANE", 5, "VARSAYILANKDVNO", 2)
                     Tikla(f, "BtnStokTuruKaydet")
                     Assert.Equal("Stok türleri kaydedildi.", Ortam.Mesajlar.Last())
                     Dim t = Ortam.Sorgu("SELECT AD, KODONEKI, SAYACHANE, BASLANGICNO, AKTIF, VARSAYILANKDVNO FROM TSTKTURU WHERE KOD='T8A'")
                     Assert.Equal(1, t.Rows.Count)
                     Assert.Equal("Profil", t.Rows(0)!AD)
                     Assert.Equal("PRF", t.Rows(0)!KODONEKI)
                     Assert.Equal(5, CInt(t.Rows(0)!SAYACHANE))
                     ' BASLANGICNO is compared as a Long (1L) after CLng, so the column's integer
                     ' width does not matter to the assert.
                     Assert.Equal(1L, CLng(t.Rows(0)!BASLANGICNO))
                     Assert.True(CBool(t.Rows(0)!AKTIF))
                     Assert.Equal(2, CInt(t.Rows(0)!VARSAYILANKDVNO))
                     ' The reload gives the row its ID, so editing it updates the same row.
                     TurSec(f, "T8A")
                     Dim v = Gorunum(f, "ViewStokTuru")
                     v.SetFocusedRowCellValue("AD", "Profil Boru")
                     Tikla(f, "BtnStokTuruKaydet")
                     ' The new name together with a count of exactly one shows that the second
                     ' save updated the row instead of inserting a second T8A.
                     Assert.Equal("Profil Boru", Tek("SELECT AD FROM TSTKTURU WHERE KOD='T8A'"))
                     Assert.Equal(1, CInt(Tek("SELECT COUNT(*) FROM TSTKTURU WHERE KOD='T8A'")))
                     Kapat(f)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Each case feeds one invalid row. The cases are an empty code, an empty name, a counter width
    ''' of 19 (outside 1 to 18), a prefix of 30 characters plus an 11-digit counter (30 + 11 = 41,
    ''' over 40), and a weight density of 7.85 with the units left unset.
    ''' </summary>
    <Theory>
    <InlineData("", "Ad", "", 6, 0, "Stok türü kodu ve adı boş bırakılamaz.")>
    <InlineData("T8X", "", "", 6, 0, "Stok türü kodu ve adı boş bırakılamaz.")>
    <InlineData("T8Y", "Ad", "", 19, 0, "Sayaç hane değeri 1 ile 18 arasında olmalıdır.")>
    <InlineData("T8Z", "Ad", "ABCDEFGHIJKLMNOPQRSTUVWXYZ1234", 11, 0, "Kod ön eki ve sayaç hane toplamı 40 karakteri geçemez.")>
    <InlineData("T8W", "Ad", "", 6, 7.85, "Ağırlık hesabı için Birim 1 ve Birim 2 farklı olmalıdır. Birim 1 kilogramı, Birim 2 bir plakayı temsil eder.")>
    Public Sub StokTuru_HataliSatirReddedilirHicbiriKaydedilmez(kod As String, ad As String, onek As String, hane As Integer, yogunluk As Decimal, mesaj As String)
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = Parametre()
                     Dim v = Gorunum(f, "ViewStokTuru")
                     ' The valid row's code embeds the case's width and code, for example "T8OK6"
                     ' for the empty-code case or "T8OK6T8X" for the next one, so each case counts
                     ' only its own row at the end.
                     SatirEkle(v, "KOD", "T8OK" & hane & kod, "AD", "Geçerli")
                     SatirEkle(v, "KOD", kod, "AD", ad, "KODONEKI", onek, "SAYACHANE", hane, "AGIRLIKYOGUNLUK", yogunluk)
                     Tikla(f, "BtnStokTuruKaydet")
                     ' A refused save shows a fixed header line, a newline, and then the rule's
                     ' own message, which is compared whole.
                     Assert.Equal("Stok türleri kaydedilemedi." & Environment.NewLine & mesaj, Ortam.Mesajlar.Last())
                     ' One transaction: the valid row before the refused one is rolled back too.
                     Assert.Equal(0, CInt(Tek("SELECT COUNT(*) FROM TSTKTURU WHERE KOD=@p0", "T8OK" & hane & kod)))
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AltBaslikVeIcerik_SeciliTureKaydedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' The type is inserted directly before the form opens, so the form loads it
                     ' with its ID already set and sub-headings can be saved under it.
                     Ortam.Sorgu("INSERT INTO TSTKTURU (KOD, AD, SIRA) VALUES ('T8B', 'Sac', 0)")
                     Dim turId = CInt(Tek("SELECT ID FROM TSTKTURU WHERE KOD='T8B'"))
                     Dim f = Parametre()
                     TurSec(f, "T8B")
                     SatirEkle(Gorunum(f, "ViewAltBaslik"), "AD", "Kalınlık", "OLCUHEDEF", 1)
                     Tikla(f, "BtnAltBaslikKaydet")
                     Assert.Equal("Seçili stok türünün alt başlıkları kaydedildi.", Ortam.Mesajlar.Last())
                     ' CINSONCELIK and ZORUNLU are selected but not checked. Only the row count
                     ' and OLCUHEDEF are asserted.
                     Dim p = Ortam.Sorgu("SELECT ID, CINSONCELIK, ZORUNLU, OLCUHEDEF FROM TSTKPARAMETRE WHERE STKTURUID=@p0 AND AD='Kalınlık'", turId)
                     Assert.Equal(1, p.Rows.Count)
                     Assert.Equal(1, CInt(p.Rows(0)!OLCUHEDEF))
                     ' The saved sub-heading stays focused: its values go under it.
                     Assert.Equal(CInt(p.Rows(0)!ID), CInt(Gorunum(f, "ViewAltBaslik").GetFocusedRowCellValue("ID")))
                     ' The value row goes into ViewIcerik while the saved sub-heading is focused,
                     ' and the query below finds it by that sub-heading's ID.
                     SatirEkle(Gorunum(f, "ViewIcerik"), "KOD", "2", "ACIKLAMA", "2 mm", "OLCUKALINLIK", 2D)
                     Tikla(f, "BtnIcerikKaydet")
                     Assert.Equal("Alt başlık içerikleri kaydedildi.", Ortam.Mesajlar.Last())
                     Dim d = Ortam.Sorgu("SELECT KOD, ACIKLAMA, OLCUKALINLIK FROM TSTKPARAMETREDEGER WHERE PARAMETREID=@p0", p.Rows(0)!ID)
                     Assert.Equal(1, d.Rows.Count)
                     Assert.Equal("2 mm", d.Rows(0)!ACIKLAMA)
                     Assert.Equal(2D, CDec(d.Rows(0)!OLCUKALINLIK))
                     ' After the save the value grid holds just the one saved row and no extra
                     ' blank row.
                     Assert.Equal(1, Gorunum(f, "ViewIcerik").DataRowCount)
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Icerik_OlculerdenAdiVeKoduUretilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO TSTKTURU (KOD, AD, SIRA) VALUES ('T8I', 'Levha', 0)")
                     Dim turId = CInt(Tek("SELECT ID FROM TSTKTURU WHERE KOD='T8I'"))
                     ' A sub-heading with OLCUHEDEF 2 is seeded for the type, and the next assert
                     ' checks that ColIcerikEn is visible once that type is focused.
                     Ortam.Sorgu("INSERT INTO TSTKPARAMETRE (STKTURUID, AD, OLCUHEDEF) VALUES (@p0, 'Ebat', 2)", turId)
                     Dim f = Parametre()
                     TurSec(f, "T8I")
                     Assert.True(CType(Uye(f, "ColIcerikEn"), DevExpress.XtraGrid.Columns.GridColumn).Visible)
                     Dim v = Gorunum(f, "ViewIcerik")
                     ' Only OLCUEN and OLCUBOY are given. The save derives both ACIKLAMA and KOD
                     ' from them: 1200.5 and 2500 become "1200,5x2500", written with a comma
                     ' decimal separator and joined by "x".
                     SatirEkle(v, "OLCUEN", 1200.5D, "OLCUBOY", 2500D)
                     Tikla(f, "BtnIcerikKaydet")
                     ' The value is found through its sub-heading's type, and Rows(0) relies on
                     ' this type having just one value.
                     Dim d = Ortam.Sorgu("SELECT KOD, ACIKLAMA FROM TSTKPARAMETREDEGER D JOIN TSTKPARAMETRE P ON P.ID=D.PARAMETREID WHERE P.STKTURUID=@p0", turId)
                     Assert.Equal("1200,5x2500", d.Rows(0)!ACIKLAMA)
                     Assert.Equal("1200,5x2500", d.Rows(0)!KOD)
                     ' Neither a value nor measures: refused.
                     SatirEkle(v, "SIRA", 2)
                     Tikla(f, "BtnIcerikKaydet")
                     Assert.Equal("Alt başlık içerikleri kaydedilemedi." & Environment.NewLine & "Bir değer veya tam ölçü girin.", Ortam.Mesajlar.Last())
                     Kapat(f)
                 End Sub)
    End Sub

    ''' <summary>
    ''' The first case has an empty name. The second pairs OLCUHEDEF 3 with the OLCUHEDEF 2 of the
    ''' "Ebat" row added first, a combination the save refuses with the message shown.
    ''' </summary>
    <Theory>
    <InlineData("", 0, "Alt başlık adı boş bırakılamaz.")>
    <InlineData("En", 3, "En ve boy hedefi ile ayrı En veya Boy hedefi aynı stok türünde birlikte kullanılamaz.")>
    Public Sub AltBaslik_HataliSatirReddedilir(ad As String, hedef As Integer, mesaj As String)
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' The type code includes the target, T8J0 or T8J3, so the two cases seed and
                     ' count separate types.
                     Dim kod = "T8J" & hedef
                     Ortam.Sorgu("INSERT INTO TSTKTURU (KOD, AD, SIRA) VALUES (@p0, 'Hedefli', 0)", kod)
                     Dim turId = CInt(Tek("SELECT ID FROM TSTKTURU WHERE KOD=@p0", kod))
                     Dim f = Parametre()
                     TurSec(f, kod)
                     Dim v = Gorunum(f, "ViewAltBaslik")
                     SatirEkle(v, "AD", "Ebat", "OLCUHEDEF", 2)
                     SatirEkle(v, "AD", ad, "OLCUHEDEF", hedef)
                     Tikla(f, "BtnAltBaslikKaydet")
                     Assert.Equal("Alt başlıklar kaydedilemedi." & Environment.NewLine & mesaj, Ortam.Mesajlar.Last())
                     ' A count of zero covers the valid "Ebat" row as well, so nothing from the
                     ' refused batch is stored.
                     Assert.Equal(0, CInt(Tek("SELECT COUNT(*) FROM TSTKPARAMETRE WHERE STKTURUID=@p0", turId)))
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AltBaslik_KaydedilmemisTurdeReddedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = Parametre()
                     ' The new type row is never saved, so it has no ID. Both the sub-heading save
                     ' and the brand save must refuse with the same message.
                     SatirEkle(Gorunum(f, "ViewStokTuru"), "KOD", "T8C", "AD", "Yeni")
                     Tikla(f, "BtnAltBaslikKaydet")
                     Assert.Equal("Önce stok türünü kaydedip seçin.", Ortam.Mesajlar.Last())
                     Tikla(f, "BtnStokTuruMarkaKaydet")
                     Assert.Equal("Önce stok türünü kaydedip seçin.", Ortam.Mesajlar.Last())
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub StokTuru_SorulupSilinir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO TSTKTURU (KOD, AD, SIRA) VALUES ('T8D', 'Silinecek', 0)")
                     Dim f = Parametre()
                     TurSec(f, "T8D")
                     ' The queued Cancel answers the delete prompt, and the count of 1 below shows
                     ' nothing was deleted.
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     Tikla(f, "BtnStokTuruSil")
                     Assert.Equal(1, CInt(Tek("SELECT COUNT(*) FROM TSTKTURU WHERE KOD='T8D'")))
                     ' The second click has no queued answer. The row is deleted, and the last
                     ' recorded message is the prompt containing "silinsin mi?".
                     Tikla(f, "BtnStokTuruSil")
                     Assert.Contains("silinsin mi?", Ortam.Mesajlar.Last())
                     Assert.Equal(0, CInt(Tek("SELECT COUNT(*) FROM TSTKTURU WHERE KOD='T8D'")))
                     ' The deleted type is also gone from the grid, so LocateByValue finds no row.
                     Assert.True(Gorunum(f, "ViewStokTuru").LocateByValue("KOD", "T8D") < 0)
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AltBaslikVeStokTuru_BagliKayitlariylaSilinir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' OUTPUT INSERTED.ID returns the new identity in the insert's result, and Tek
                     ' reads it as a single value.
                     Dim turId = CInt(Tek("INSERT INTO TSTKTURU (KOD, AD, SIRA) OUTPUT INSERTED.ID VALUES ('T8K', 'Bağlı', 0)"))
                     Dim kalite = CInt(Tek("INSERT INTO TSTKPARAMETRE (STKTURUID, AD, SIRA) OUTPUT INSERTED.ID VALUES (@p0, 'Kalite', 1)", turId))
                     Dim boy = CInt(Tek("INSERT INTO TSTKPARAMETRE (STKTURUID, AD, SIRA) OUTPUT INSERTED.ID VALUES (@p0, 'Boy', 2)", turId))
                     ' One value is inserted for each sub-heading in a single statement: @p0 is
                     ' Kalite and @p1 is Boy.
                     Ortam.Sorgu("INSERT INTO TSTKPARAMETREDEGER (PARAMETREID, KOD, ACIKLAMA) VALUES (@p0, 'S235', 'S235'), (@p1, '6M', '6 m')", kalite, boy)
                     Ortam.Sorgu("INSERT INTO TSTKKODSAYAC (STKTURUID, SONNUMARA) VALUES (@p0, 7)", turId)
                     Ortam.Sorgu("INSERT INTO TSTKTURUMARKA (STKTURUID, AD) VALUES (@p0, 'Alfa')", turId)
                     Dim f = Parametre()
                     TurSec(f, "T8K")
                     Dim v = Gorunum(f, "ViewAltBaslik")
                     ' Only the Kalite sub-heading is focused, so its delete must remove its own
                     ' value and leave Boy's, as the two counts check.
                     v.FocusedRowHandle = v.LocateByValue("AD", "Kalite")
                     Tikla(f, "BtnAltBaslikSil")
                     Assert.Equal(0, CInt(Tek("SELECT COUNT(*) FROM TSTKPARAMETREDEGER WHERE PARAMETREID=@p0", kalite)))
                     Assert.Equal(1, CInt(Tek("SELECT COUNT(*) FROM TSTKPARAMETREDEGER WHERE PARAMETREID=@p0", boy)))
                     ' The type is focused again before the delete, and TurSec asserts that it
                     ' actually is.
                     TurSec(f, "T8K")
                     Tikla(f, "BtnStokTuruSil")
                     ' The remaining sub-heading, its value, the counter and the brand go with the type.
                     Assert.Equal(0, CInt(Tek("SELECT (SELECT COUNT(*) FROM TSTKPARAMETRE WHERE STKTURUID=@p0) + (SELECT COUNT(*) FROM TSTKPARAMETREDEGER WHERE PARAMETREID=@p1) + (SELECT COUNT(*) FROM TSTKKODSAYAC WHERE STKTURUID=@p0) + (SELECT COUNT(*) FROM TSTKTURUMARKA WHERE STKTURUID=@p0)", turId, boy)))
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Markalar_EklenirDegisirSilinirKaydedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO TSTKTURU (KOD, AD, SIRA) VALUES ('T8E', 'Markalı', 0)")
                     Dim turId = CInt(Tek("SELECT ID FROM TSTKTURU WHERE KOD='T8E'"))
                     Dim f = Parametre()
                     TurSec(f, "T8E")
                     Dim v = Gorunum(f, "ViewStokTuruMarka")
                     ' Two brands are added in order. The ORDER BY SIRA query expects "Alfa|Beta",
                     ' so the save numbers SIRA by grid order.
                     SatirEkle(v, "AD", "Alfa")
                     SatirEkle(v, "AD", "Beta")
                     Tikla(f, "BtnStokTuruMarkaKaydet")
                     Assert.Equal("Seçili stok türünün markaları kaydedildi.", Ortam.Mesajlar.Last())
                     Assert.Equal("Alfa|Beta", String.Join("|", Ortam.Sorgu("SELECT AD FROM TSTKTURUMARKA WHERE STKTURUID=@p0 ORDER BY SIRA", turId).Rows.Cast(Of DataRow)().Select(Function(r) r!AD)))
                     ' Edit one, remove the other (removal waits for the save), save again.
                     v.FocusedRowHandle = v.LocateByValue("AD", "Alfa")
                     v.SetFocusedRowCellValue("AD", "Alfa Pro")
                     v.FocusedRowHandle = v.LocateByValue("AD", "Beta")
                     ' The delete removes Beta from the grid only; the count of 2 right after
                     ' shows the database still has both rows until the next save.
                     Tikla(f, "BtnStokTuruMarkaSil")
                     Assert.Equal(2, CInt(Tek("SELECT COUNT(*) FROM TSTKTURUMARKA WHERE STKTURUID=@p0", turId)))
                     Tikla(f, "BtnStokTuruMarkaKaydet")
                     ' After the second save only the renamed brand remains, both in the table and
                     ' in the grid.
                     Assert.Equal("Alfa Pro", String.Join("|", Ortam.Sorgu("SELECT AD FROM TSTKTURUMARKA WHERE STKTURUID=@p0", turId).Rows.Cast(Of DataRow)().Select(Function(r) r!AD)))
                     Assert.Equal(1, v.DataRowCount)
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Markalar_BosAdReddedilirHicbiriKaydedilmez()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO TSTKTURU (KOD, AD, SIRA) VALUES ('T8F', 'Markalı 2', 0)")
                     Dim turId = CInt(Tek("SELECT ID FROM TSTKTURU WHERE KOD='T8F'"))
                     Dim f = Parametre()
                     TurSec(f, "T8F")
                     Dim v = Gorunum(f, "ViewStokTuruMarka")
                     SatirEkle(v, "AD", "Gama")
                     ' A name of two spaces is refused as empty, and the count of 0 below shows
                     ' the valid "Gama" row is not stored either.
                     SatirEkle(v, "AD", "  ")
                     Tikla(f, "BtnStokTuruMarkaKaydet")
                     Assert.Equal("Markalar kaydedilemedi." & Environment.NewLine & "Marka adı boş bırakılamaz.", Ortam.Mesajlar.Last())
                     Assert.Equal(0, CInt(Tek("SELECT COUNT(*) FROM TSTKTURUMARKA WHERE STKTURUID=@p0", turId)))
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Sayaclar_YenileIleListelenir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO TSTKTURU (KOD, AD, KODONEKI, SIRA) VALUES ('T8G', 'Sayaçlı', 'SY', 0)")
                     Dim f = Parametre()
                     ' The counter row is inserted after the form has opened, so ViewSayac shows
                     ' it only after BtnYenile reloads.
                     Ortam.Sorgu("INSERT INTO TSTKKODSAYAC (STKTURUID, SONNUMARA) SELECT ID, 41 FROM TSTKTURU WHERE KOD='T8G'")
                     Tikla(f, "BtnYenile")
                     Dim v = Gorunum(f, "ViewSayac")
                     Dim h = v.LocateByValue("KOD", "T8G")
                     Assert.True(h >= 0)
                     Assert.Equal(41L, CLng(v.GetRowCellValue(h, "SONNUMARA")))
                     Assert.Equal("SY", v.GetRowCellValue(h, "KODONEKI"))
                     ' The counter grid must not be editable: its numbers are only listed here.
                     Assert.False(v.OptionsBehavior.Editable)
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub StokTuruKodIkizi_MarkalariKaydeder()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO TSTKTURU (KOD, AD, SIRA) VALUES ('T8H', 'İkiz', 0)")
                     Dim turId = CInt(Tek("SELECT ID FROM TSTKTURU WHERE KOD='T8H'"))
                     ' FrmTanimStkKod is constructed and shown directly rather than through the
                     ' menu. It uses the same member names (ViewStokTuru, ViewStokTuruMarka,
                     ' BtnStokTuruMarkaKaydet), so TurSec and the helpers work on it unchanged.
                     Dim f As New FrmTanimStkKod()
                     f.Show()
                     Ortam.Bekle()
                     TurSec(f, "T8H")
                     SatirEkle(Gorunum(f, "ViewStokTuruMarka"), "AD", "Delta")
                     Tikla(f, "BtnStokTuruMarkaKaydet")
                     Assert.Equal("Seçili stok türünün markaları kaydedildi.", Ortam.Mesajlar.Last())
                     ' On this screen the saved brand is read back through the STOKTURUID column.
                     Assert.Equal("Delta", Tek("SELECT AD FROM TSTKTURUMARKA WHERE STOKTURUID=@p0", turId))
                     Assert.Equal(1, Gorunum(f, "ViewStokTuruMarka").DataRowCount)
                     Kapat(f)
                 End Sub)
    End Sub

    ' ---- FrmTanimStkFiyTip: price types ----

    <Fact>
    Public Sub FiyatTipi_DovizSecilipKaydedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' A currency code and a currency type are seeded so the two pick lists opened
                     ' from the grid have rows to choose.
                     Ortam.Sorgu("INSERT INTO DOVIZKOD (DOVKOD, DOVADI) VALUES ('U8D', 'Dolar 8')")
                     Ortam.Sorgu("INSERT INTO DOVIZTUR (DOVTURKOD, DOVTURADI) VALUES ('S8T', 'Satış 8')")
                     Dim f = Ortam.MenudenAc("Tanımlar", "Fiyat Tipleri")
                     Dim v = Gorunum(f, "GridViewFiyatTipTanim")
                     ' The screen itself supplies blank rows for new entries, and the first one
                     ' whose number is empty receives the new price type.
                     Dim h = BosSatir(v, "STKFTFIYNO")
                     v.SetRowCellValue(h, "STKFTFIYNO", "81")
                     v.SetRowCellValue(h, "STKFTFIYADI", "Toptan 8")
                     v.SetRowCellValue(h, "STKFTFIYISKYUZ1", "5")
                     ' The grid field STKFTFIYKDVFLAG2 is set to True, and the save stores it as
                     ' STKFTFIYKDVFLAG = 1, as checked below.
                     v.SetRowCellValue(h, "STKFTFIYKDVFLAG2", True)
                     ' The handler is registered before the cell button is clicked, so when the
                     ' currency list opens it focuses U8D and confirms with btnSec.
                     Ortam.Acilinca(Of ObredexForms.FrmListDovizKod)(Sub(l)
                                                                         l.GridView1.FocusedRowHandle = l.GridView1.LocateByValue("DOVKOD", "U8D")
                                                                         l.btnSec.PerformClick()
                                                                     End Sub)
                     HucreDugmesi(f, "GridControl1", v, h, "STKFTFIYDOVKOD")
                     Ortam.Acilinca(Of ObredexForms.FrmListDovizTur)(Sub(l)
                                                                         l.GridView1.FocusedRowHandle = l.GridView1.LocateByValue("DOVTURKOD", "S8T")
                                                                         l.btnSec.PerformClick()
                                                                     End Sub)
                     HucreDugmesi(f, "GridControl1", v, h, "STKFTFIYDOVTUR")
                     ' Only the currency code is checked in the grid. The currency type picked
                     ' through the second list is checked in the saved row below.
                     Assert.Equal("U8D", v.GetRowCellValue(h, "STKFTFIYDOVKOD").ToString.Trim)
                     Tikla(f, "BarButtonItem1")
                     ' The whole message list must be exactly the save prompt followed by the
                     ' saved notice, so the save raises no other message.
                     Assert.Equal(Msg.AskSave & "|" & Msg.Saved, String.Join("|", Ortam.Mesajlar))
                     Dim t = Ortam.Sorgu("SELECT * FROM STKFIYTIP WHERE STKFTFIYNO=81")
                     Assert.Equal(1, t.Rows.Count)
                     Assert.Equal("Toptan 8", t.Rows(0)!STKFTFIYADI)
                     Assert.Equal("U8D", t.Rows(0)!STKFTFIYDOVKOD)
                     Assert.Equal("S8T", t.Rows(0)!STKFTFIYDOVTUR)
                     Assert.Equal(5D, CDec(t.Rows(0)!STKFTFIYISKYUZ1))
                     Assert.Equal(1, CInt(t.Rows(0)!STKFTFIYKDVFLAG))
                     ' Saved: closing asks nothing.
                     Ortam.Temizle()
                     f.Close()
                     ' IsDisposed being True shows the close was not held back by a prompt, and
                     ' the empty message list shows nothing was asked.
                     Assert.True(f.IsDisposed)
                     Assert.Empty(Ortam.Mesajlar)
                 End Sub)
    End Sub

    <Fact>
    Public Sub FiyatTipi_AyniNumaraYazilirkenSilinir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO STKFIYTIP (STKFTFIYNO, STKFTFIYADI) VALUES (82, 'Perakende 8')")
                     Dim f = Ortam.MenudenAc("Tanımlar", "Fiyat Tipleri")
                     Dim v = Gorunum(f, "GridViewFiyatTipTanim")
                     Dim h = BosSatir(v, "STKFTFIYNO")
                     v.FocusedRowHandle = h
                     ' The duplicate number is caught as soon as the cell value changes, before
                     ' any save: a message is shown and the cell is emptied.
                     v.SetRowCellValue(h, "STKFTFIYNO", "82")
                     Assert.Equal("Fiyat No Daha Önce Belirtilmiş ...", Ortam.Mesajlar.Last())
                     Assert.Equal("", v.GetRowCellValue(h, "STKFTFIYNO").ToString)
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub FiyatTipi_AdsizReddedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = Ortam.MenudenAc("Tanımlar", "Fiyat Tipleri")
                     Dim v = Gorunum(f, "GridViewFiyatTipTanim")
                     ' Only a number is set, with no name. The save is refused and no row with
                     ' number 83 reaches the table.
                     v.SetRowCellValue(BosSatir(v, "STKFTFIYNO"), "STKFTFIYNO", "83")
                     Tikla(f, "BarButtonItem1")
                     Assert.Equal("Lütfen Fiyat Tip Adını Giriniz ", Ortam.Mesajlar.Last())
                     Assert.Equal(0, CInt(Tek("SELECT COUNT(*) FROM STKFIYTIP WHERE STKFTFIYNO=83")))
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub FiyatTipi_DisaVerilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO STKFIYTIP (STKFTFIYNO, STKFTFIYADI) VALUES (84, 'Bayi 8')")
                     ' A GUID in "N" format (32 hex digits, no hyphens) makes the file name
                     ' unique, so the existence check cannot see a file from another run.
                     Dim dosya = IO.Path.Combine(IO.Path.GetTempPath(), "fiytip-" & Guid.NewGuid().ToString("N") & ".xlsx")
                     Dim f = Ortam.MenudenAc("Tanımlar", "Fiyat Tipleri")
                     Ortam.Acilinca(Of ObredexForms.FrmExport)(Sub(x)
                                                                   x.txtDosya.Text = dosya
                                                                   ' Clicked after this check returns, so its message box gets answered.
                                                                   x.BeginInvoke(New Action(AddressOf x.btnDisaVer.PerformClick))
                                                               End Sub)
                     ' btnDisaVer opens the export dialog, which the handler registered above
                     ' fills and confirms; the file's existence then shows that the export ran.
                     Tikla(f, "btnDisaVer")
                     Assert.True(IO.File.Exists(dosya))
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub FiyatTipi_DegisiklikVarkenKapatmaSorulur()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' A row with no dates (stored as 1900) is shown blank; that alone is no change.
                     Ortam.Sorgu("INSERT INTO STKFIYTIP (STKFTFIYNO, STKFTFIYADI, STKFTFIYBASTAR, STKFTFIYBITTAR) VALUES (85, 'Eski 8', '19000101', '19000101')")
                     Dim f = Ortam.MenudenAc("Tanımlar", "Fiyat Tipleri")
                     Dim v = Gorunum(f, "GridViewFiyatTipTanim")
                     ' The 1900 start date is shown as an empty cell, which is what lets an
                     ' unedited row compare as unchanged.
                     Assert.Equal("", v.GetRowCellValue(v.LocateByValue("STKFTFIYNO", 85), "STKFTFIYBASTAR").ToString)
                     v.SetRowCellValue(v.LocateByValue("STKFTFIYNO", 85), "STKFTFIYADI", "Eski 8 değişti")
                     ' The Cancel answers the close prompt raised by the edited name, so the form
                     ' must stay open.
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     Tikla(f, "BarButtonItem2")
                     Assert.Equal(Msg.AskCloseSave, Ortam.Mesajlar.Last())
                     Assert.False(f.IsDisposed)
                     ' The second close has no queued answer. The form closes, and the unchanged
                     ' name in the table shows the edit was not saved.
                     Tikla(f, "BarButtonItem2")
                     Assert.True(f.IsDisposed)
                     Assert.Equal("Eski 8", Tek("SELECT STKFTFIYADI FROM STKFIYTIP WHERE STKFTFIYNO=85"))
                     ' The screen is reopened and closed with no edits; no message at all shows
                     ' that the blank 1900 dates alone do not count as a change.
                     f = Ortam.MenudenAc("Tanımlar", "Fiyat Tipleri")
                     Ortam.Temizle()
                     f.Close()
                     Assert.True(f.IsDisposed)
                     Assert.Empty(Ortam.Mesajlar)
                 End Sub)
    End Sub

    ' ---- FrmTanimStkGrup: stock groups ----

    <Fact>
    Public Sub StokGrubu_AnaVeAltGrupKaydedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = Ortam.MenudenAc("Tanımlar", "Stok Grupları")
                     Dim v = Gorunum(f, "GridViewStokGrupTanim")
                     Dim h = BosSatir(v, "STKGRPKOD")
                     v.SetRowCellValue(h, "STKGRPKOD", "G8A")
                     v.SetRowCellValue(h, "STKGRPADI", "Ana Grup 8")
                     ' The parent-code picker offers the new code.
                     Dim ustler = CType(CType(v.Columns.ColumnByFieldName("STKGRPUSTKOD").ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).DataSource, DataView)
                     Assert.Contains("G8A", ustler.Cast(Of DataRowView)().Select(Function(r) r!STKGRPKOD.ToString))
                     h = BosSatir(v, "STKGRPKOD")
                     v.SetRowCellValue(h, "STKGRPKOD", "G8B")
                     v.SetRowCellValue(h, "STKGRPADI", "Alt Grup 8")
                     ' The child names G8A as its parent while both rows are still unsaved, and
                     ' they are saved in the same batch.
                     v.SetRowCellValue(h, "STKGRPUSTKOD", "G8A")
                     v.SetRowCellValue(h, "STKGRPOZKOD1", "OZ8")
                     Tikla(f, "BarButtonItem1")
                     Assert.Equal(Msg.AskSave & "|" & Msg.Saved, String.Join("|", Ortam.Mesajlar))
                     Dim t = Ortam.Sorgu("SELECT STKGRPKOD, STKGRPADI, STKGRPUSTKOD, STKGRPOZKOD1 FROM STKGRUP WHERE STKGRPKOD IN ('G8A', 'G8B') ORDER BY STKGRPKOD")
                     Assert.Equal(2, t.Rows.Count)
                     ' ORDER BY STKGRPKOD puts G8A at row 0 and G8B at row 1, so row 1 is the
                     ' child.
                     Assert.Equal("G8A", t.Rows(1)!STKGRPUSTKOD)
                     Assert.Equal("OZ8", t.Rows(1)!STKGRPOZKOD1)
                     Kapat(f)
                 End Sub)
    End Sub

    ''' <summary>
    ''' The cases are: no name, no code, a parent equal to the code itself, an unknown parent (its
    ''' message starts with that code), and a code that already exists (G8F, seeded below).
    ''' </summary>
    <Theory>
    <InlineData("G8C", "", "", "Lütfen Grup Adı Giriniz ...")>
    <InlineData("", "Adı var", "", "Lütfen Grup Kodu Giriniz ...")>
    <InlineData("G8D", "Kendi", "G8D", "Üst Kod İle Grup Kodu Aynı Olamaz ...")>
    <InlineData("G8E", "Yetim", "YOK8", "YOK8 Belirtilen Üst Koda Ait Grup Kodu Bulunamadı ...")>
    <InlineData("G8F", "İkinci", "", "Grup Kodu Daha Önce Kullanılmış ...")>
    Public Sub StokGrubu_HataliSatirReddedilir(kod As String, ad As String, ust As String, mesaj As String)
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' G8F is reset to "Birinci" for every case, so the duplicate case has a known
                     ' row whose name must survive.
                     Ortam.Sorgu("DELETE FROM STKGRUP WHERE STKGRPKOD = 'G8F'")
                     Ortam.Sorgu("INSERT INTO STKGRUP (STKGRPKOD, STKGRPADI) VALUES ('G8F', 'Birinci')")
                     ' The table count is taken after seeding, and a refused save must leave it
                     ' unchanged.
                     Dim n = CInt(Tek("SELECT COUNT(*) FROM STKGRUP"))
                     Dim f = Ortam.MenudenAc("Tanımlar", "Stok Grupları")
                     Dim v = Gorunum(f, "GridViewStokGrupTanim")
                     Dim h = BosSatir(v, "STKGRPKOD")
                     v.SetRowCellValue(h, "STKGRPKOD", kod)
                     v.SetRowCellValue(h, "STKGRPADI", ad)
                     v.SetRowCellValue(h, "STKGRPUSTKOD", ust)
                     Tikla(f, "BarButtonItem1")
                     ' The whole message list must equal the one error, so validation stops the
                     ' save before the save prompt would appear.
                     Assert.Equal(mesaj, String.Join("|", Ortam.Mesajlar))
                     Assert.Equal("Birinci", Tek("SELECT STKGRPADI FROM STKGRUP WHERE STKGRPKOD='G8F'"))
                     Assert.Equal(n, CInt(Tek("SELECT COUNT(*) FROM STKGRUP")))
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub StokGrubu_CtrlInsSatirEklerCtrlDelSiler()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO STKGRUP (STKGRPKOD, STKGRPADI) VALUES ('G8G', 'Silinecek 8')")
                     Dim f = Ortam.MenudenAc("Tanımlar", "Stok Grupları")
                     Dim v = Gorunum(f, "GridViewStokGrupTanim")
                     Dim g = CType(Uye(f, "GridControl1"), Control)
                     Dim n = v.DataRowCount
                     ' A row is focused before Ctrl+Ins, and the row count must grow by one.
                     v.FocusedRowHandle = 0
                     Tus(g, Keys.Control Or Keys.Insert)
                     Assert.Equal(n + 1, v.DataRowCount)
                     v.FocusedRowHandle = v.LocateByValue("STKGRPKOD", "G8G")
                     ' Ctrl+Del removes the focused G8G from the grid only; the table still has it
                     ' until BarButtonItem1 saves.
                     Tus(g, Keys.Control Or Keys.Delete)
                     Assert.True(v.LocateByValue("STKGRPKOD", "G8G") < 0)
                     ' An edited cell makes closing ask; Cancel keeps the screen open.
                     v.SetRowCellValue(0, "STKGRPACIK1", v.GetRowCellValue(0, "STKGRPACIK1").ToString & "x")
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     Tikla(f, "BarButtonItem2")
                     Assert.Equal(Msg.AskCloseSave, Ortam.Mesajlar.Last())
                     Assert.False(f.IsDisposed)
                     ' The save runs with no queued answer, and afterwards G8G is gone from the
                     ' table.
                     Tikla(f, "BarButtonItem1")
                     Assert.Equal(0, CInt(Tek("SELECT COUNT(*) FROM STKGRUP WHERE STKGRPKOD='G8G'")))
                     ' Saved: closing asks nothing.
                     Ortam.Temizle()
                     Tikla(f, "BarButtonItem2")
                     Assert.True(f.IsDisposed)
                     Assert.Empty(Ortam.Mesajlar)
                 End Sub)
    End Sub

    ' ---- FrmTanimStkBirim: units ----

    <Fact>
    Public Sub Birim_EklenirKaydedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = Ortam.MenudenAc("Tanımlar", "Birimler")
                     Dim v = Gorunum(f, "GridViewStokBirimTanim")
                     Dim h = BosSatir(v, "STKBIRIMKOD")
                     v.SetRowCellValue(h, "STKBIRIMKOD", "KG8")
                     v.SetRowCellValue(h, "STKBIRIMAD", "Kilogram 8")
                     ' The multiplier and the divisor are set as Decimals; only the name and the
                     ' multiplier are read back.
                     v.SetRowCellValue(h, "STKBIRIMCARPAN", 1000D)
                     v.SetRowCellValue(h, "STKBIRIMBOLEN", 1D)
                     Tikla(f, "BarButtonItem1")
                     Assert.Equal(Msg.AskSave & "|" & Msg.Saved, String.Join("|", Ortam.Mesajlar))
                     Dim t = Ortam.Sorgu("SELECT STKBIRIMAD, STKBIRIMCARPAN FROM STKBIRIM WHERE STKBIRIMKOD='KG8'")
                     Assert.Equal("Kilogram 8", t.Rows(0)!STKBIRIMAD)
                     Assert.Equal(1000D, CDec(t.Rows(0)!STKBIRIMCARPAN))
                     ' Messages are cleared before closing, so the empty list below means the
                     ' close after a save asked nothing.
                     Ortam.Temizle()
                     f.Close()
                     Assert.True(f.IsDisposed)
                     Assert.Empty(Ortam.Mesajlar)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Birim_AyniKodYazilirkenSilinir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO STKBIRIM (STKBIRIMKOD, STKBIRIMAD) VALUES ('LT8', 'Litre 8')")
                     Dim f = Ortam.MenudenAc("Tanımlar", "Birimler")
                     Dim v = Gorunum(f, "GridViewStokBirimTanim")
                     Dim h = BosSatir(v, "STKBIRIMKOD")
                     v.FocusedRowHandle = h
                     ' A unit code that already exists is caught while it is being typed, and the
                     ' cell is emptied, just as on the price-type screen.
                     v.SetRowCellValue(h, "STKBIRIMKOD", "LT8")
                     Assert.Equal("Birim Kodu Belirtilmiş ...", Ortam.Mesajlar.Last())
                     Assert.Equal("", v.GetRowCellValue(h, "STKBIRIMKOD").ToString)
                     Kapat(f)
                 End Sub)
    End Sub

    ' ---- FrmStkOzellik: feature headings ----

    Private Shared Function Ozellik() As Form
        Return Ortam.MenudenAc("Tanımlar", "Stok Özellikleri")
    End Function

    <Fact>
    Public Sub Ozellik_YeniBaslikKaydedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = Ozellik()
                     ' btnYeni starts an empty heading. Grid rows 0 and 1 are then filled
                     ' directly, with no new-item row step.
                     Tikla(f, "btnYeni")
                     CType(Uye(f, "txtOzellikBaslik"), Control).Text = "Renk 8"
                     Dim v = Gorunum(f, "UrunOzellikGridView")
                     v.SetRowCellValue(0, "STKGENOZELLIK", "Kırmızı")
                     v.SetRowCellValue(0, "STKGENOZDEGER", "K")
                     ' Row 1 gets a name but no STKGENOZDEGER, and it is still one of the two
                     ' saved rows.
                     v.SetRowCellValue(1, "STKGENOZELLIK", "Mavi")
                     Tikla(f, "btnKaydet")
                     Assert.Equal(Msg.AskSave & "|" & Msg.Saved, String.Join("|", Ortam.Mesajlar))
                     ' The ORDER BY puts Kırmızı before Mavi, so row 0 is the one whose value must
                     ' be "K".
                     Dim t = Ortam.Sorgu("SELECT STKGENOZELLIK, STKGENOZDEGER FROM TSTKGENOZELLIK WHERE STKGENOZBASLIK='Renk 8' ORDER BY STKGENOZELLIK")
                     Assert.Equal(2, t.Rows.Count)
                     Assert.Equal("K", t.Rows(0)!STKGENOZDEGER)
                     ' The saved heading joins the list.
                     Assert.True(Gorunum(f, "GridView1").LocateByValue("STKGENOZBASLIK", "Renk 8") >= 0)
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Ozellik_CiftTiklaAcilirDegistirilipKaydedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO TSTKGENOZELLIK (STKGENOZBASLIK, STKGENOZELLIK) VALUES ('Beden 8', 'S'), ('Beden 8', 'M')")
                     Dim f = Ozellik()
                     Dim liste = Gorunum(f, "GridView1")
                     liste.FocusedRowHandle = liste.LocateByValue("STKGENOZBASLIK", "Beden 8")
                     ' OnDoubleClick is protected on Control, so it is invoked through reflection
                     ' on GridControl1; this loads the focused heading into the edit fields, as
                     ' the next assert checks.
                     GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Uye(f, "GridControl1"), {EventArgs.Empty})
                     Assert.Equal("Beden 8", CType(Uye(f, "txtOzellikBaslik"), Control).Text)
                     Dim v = Gorunum(f, "UrunOzellikGridView")
                     Assert.True(v.LocateByValue("STKGENOZELLIK", "M") >= 0)
                     v.SetRowCellValue(v.LocateByValue("STKGENOZELLIK", "M"), "STKGENOZELLIK", "L")
                     ' A cleared heading is refused, and the loaded heading keeps its rows.
                     CType(Uye(f, "txtOzellikBaslik"), Control).Text = ""
                     Tikla(f, "btnKaydet")
                     ' The refused save leaves the original heading with its two rows.
                     Assert.Equal(2, CInt(Tek("SELECT COUNT(*) FROM TSTKGENOZELLIK WHERE STKGENOZBASLIK='Beden 8'")))
                     CType(Uye(f, "txtOzellikBaslik"), Control).Text = "Beden 8B"
                     ' Saving under a new heading text replaces the old rows: "Beden 8" ends with
                     ' none, and "Beden 8B" holds L (renamed from M) and S.
                     Tikla(f, "btnKaydet")
                     Assert.Equal(0, CInt(Tek("SELECT COUNT(*) FROM TSTKGENOZELLIK WHERE STKGENOZBASLIK='Beden 8'")))
                     Assert.Equal("L|S", String.Join("|", Ortam.Sorgu("SELECT STKGENOZELLIK FROM TSTKGENOZELLIK WHERE STKGENOZBASLIK='Beden 8B' ORDER BY 1").Rows.Cast(Of DataRow)().Select(Function(r) r(0))))
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Ozellik_SorulupSilinir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("INSERT INTO TSTKGENOZELLIK (STKGENOZBASLIK, STKGENOZELLIK) VALUES ('Malzeme 8', 'Çelik')")
                     Dim f = Ozellik()
                     ' With no heading loaded, delete is refused with a message, which becomes the
                     ' first entry in the list.
                     Tikla(f, "btnSil")
                     Assert.Equal("Lütfen Önce Özellik Seçiniz", Ortam.Mesajlar.Last())
                     Dim liste = Gorunum(f, "GridView1")
                     liste.FocusedRowHandle = liste.LocateByValue("STKGENOZBASLIK", "Malzeme 8")
                     GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Uye(f, "GridControl1"), {EventArgs.Empty})
                     Tikla(f, "btnSil")
                     ' Skip(1) drops that first refusal, so the rest must be exactly the delete
                     ' prompt followed by the deleted notice.
                     Assert.Equal(Msg.AskDelete & "|" & Msg.Deleted, String.Join("|", Ortam.Mesajlar.Skip(1)))
                     Assert.Equal(0, CInt(Tek("SELECT COUNT(*) FROM TSTKGENOZELLIK WHERE STKGENOZBASLIK='Malzeme 8'")))
                     Assert.True(liste.LocateByValue("STKGENOZBASLIK", "Malzeme 8") < 0)
                     ' After the delete the screen is a new, unchanged heading: closing asks nothing.
                     Ortam.Temizle()
                     Tikla(f, "btnKapat")
                     Assert.True(f.IsDisposed)
                     Assert.Empty(Ortam.Mesajlar)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Ozellik_DegisiklikVarkenKapatmaSorulur()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Dim f = Ozellik()
                     ' Typing only a heading is enough to make closing ask.
                     CType(Uye(f, "txtOzellikBaslik"), Control).Text = "Yarım 8"
                     Ortam.Yanitlar.Enqueue(DialogResult.Cancel)
                     Tikla(f, "btnKapat")
                     Assert.Equal(Msg.AskCloseSave, Ortam.Mesajlar.Last())
                     Assert.False(f.IsDisposed)
                     Tikla(f, "btnKapat")
                     Assert.True(f.IsDisposed)
                     ' Nothing under the typed heading was stored, since the second close did not
                     ' save.
                     Assert.Equal(0, CInt(Tek("SELECT COUNT(*) FROM TSTKGENOZELLIK WHERE STKGENOZBASLIK='Yarım 8'")))
                 End Sub)
    End Sub

    ' ---- FrmBarkodGramajTanim: scale barcodes ----

    <Fact>
    Public Sub TeraziBarkodu_SatirEklenirSilinirKaydedilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     ' BARKODBOY is emptied first, so the row counts below are exact.
                     Ortam.Sorgu("DELETE FROM BARKODBOY")
                     Ortam.Sorgu("INSERT INTO BARKODBOY (BARBOYNO, BARBOYACIKLAMA, BARBOYSKBAS) VALUES (1, '27', 3)")
                     Dim f = Ortam.MenudenAc("Tanımlar", "Terazi Barkodları")
                     Dim v = Gorunum(f, "GridViewBarkodGramaj")
                     Assert.Equal(1, v.DataRowCount)
                     ' Each BarButtonItem1 click adds one row: 1 seeded + 2 added = 3.
                     Tikla(f, "BarButtonItem1")
                     Tikla(f, "BarButtonItem1")
                     Assert.Equal(3, v.DataRowCount)
                     Dim h = BosSatir(v, "BARBOYACIKLAMA")
                     v.SetRowCellValue(h, "BARBOYNO", 2)
                     v.SetRowCellValue(h, "BARBOYACIKLAMA", "28")
                     v.SetRowCellValue(h, "BARBOYSKBAS", 3)
                     v.SetRowCellValue(h, "BARBOY1BAS", 8)
                     ' Row h is filled by now, so BosSatir returns the other added row, and
                     ' BarButtonItem2 removes it, leaving 2.
                     v.FocusedRowHandle = BosSatir(v, "BARBOYACIKLAMA")
                     Tikla(f, "BarButtonItem2")
                     Assert.Equal(2, v.DataRowCount)
                     ' The display text of row 1's BARBOYNO is "2", so the filled row kept its
                     ' number after the delete.
                     Assert.Equal("2", v.GetRowCellDisplayText(1, "BARBOYNO"))
                     Tikla(f, "BarButtonItem3")
                     Tikla(f, "BarButtonItem7")
                     Assert.Equal(Msg.AskSave & "|" & Msg.Saved, String.Join("|", Ortam.Mesajlar))
                     ' Both the seeded "27" row and the new "28" row are in the table after the
                     ' save.
                     Assert.Equal("27|28", String.Join("|", Ortam.Sorgu("SELECT BARBOYACIKLAMA FROM BARKODBOY ORDER BY BARBOYACIKLAMA").Rows.Cast(Of DataRow)().Select(Function(r) r(0))))
                     Assert.Equal(8, CInt(Tek("SELECT BARBOY1BAS FROM BARKODBOY WHERE BARBOYACIKLAMA='28'")))
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TeraziBarkodu_OnTakisizSatirUyarilir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("DELETE FROM BARKODBOY")
                     Dim f = Ortam.MenudenAc("Tanımlar", "Terazi Barkodları")
                     Tikla(f, "BarButtonItem1")
                     Tikla(f, "BarButtonItem7")
                     ' A blank new row gets a warning about its prefix between the save prompt and
                     ' the saved notice. The save still completes, but the blank row is not
                     ' stored, as the count of 0 shows.
                     Assert.Equal(Msg.AskSave & "|Lütfen Barkod Ön Takısını Doldurunuz ...|" & Msg.Saved, String.Join("|", Ortam.Mesajlar))
                     Assert.Equal(0, CInt(Tek("SELECT COUNT(*) FROM BARKODBOY")))
                     Kapat(f)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TeraziBarkodu_YenileDegisikligiBirakirDisaVerir()
        Ortam.UI(Sub()
                     Ortam.Temizle()
                     Ortam.Sorgu("DELETE FROM BARKODBOY")
                     Ortam.Sorgu("INSERT INTO BARKODBOY (BARBOYNO, BARBOYACIKLAMA) VALUES (1, '29')")
                     Dim f = Ortam.MenudenAc("Tanımlar", "Terazi Barkodları")
                     Dim v = Gorunum(f, "GridViewBarkodGramaj")
                     ' The edit is made in the grid only, and BarButtonItem8 reloads the rows, so
                     ' the cell shows the stored "29" again.
                     v.SetRowCellValue(0, "BARBOYACIKLAMA", "99")
                     Tikla(f, "BarButtonItem8")
                     Assert.Equal("29", v.GetRowCellValue(0, "BARBOYACIKLAMA").ToString.Trim)
                     Dim dosya = IO.Path.Combine(IO.Path.GetTempPath(), "barkod-" & Guid.NewGuid().ToString("N") & ".xlsx")
                     Ortam.Acilinca(Of ObredexForms.FrmExport)(Sub(x)
                                                                   x.txtDosya.Text = dosya
                                                                   ' Clicked after this check returns, so its message box gets answered.
                                                                   x.BeginInvoke(New Action(AddressOf x.btnDisaVer.PerformClick))
                                                               End Sub)
                     ' BarButtonItem5 opens the export dialog, which the handler registered above
                     ' fills with the temp path and confirms.
                     Tikla(f, "BarButtonItem5")
                     Assert.True(IO.File.Exists(dosya))
                     Kapat(f)
                 End Sub)
    End Sub
End Class
