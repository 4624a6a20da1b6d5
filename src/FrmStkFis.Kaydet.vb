' Saves a stock slip, made of a header and the grid's line items, when either the save or the
' save-and-new button is clicked. The handler first checks permissions, source module, user level,
' period and the required header fields. It then opens the shared connection Baglan and walks the
' grid's data rows, checking stock, warehouse, balance, quantity, price, transfer and code rules
' through a Controls object and direct lookups that share one SqlCommand. Only when at least one
' row has a stock code and the user confirms does it build STKHAR rows and one STKFIS header and
' pass them to ManageStok.InsertStokFis inside a transaction on that same command. After commit,
' the returned reference numbers are written back into the form, so a later save on the same form
' takes the change-permission path. Branching throughout depends on the slip type flags in
' TipGenel: STKGENFTTIP, STKGENFTDEPO and STKGENFTOZELFIS.
Imports ObredexCommon
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Params
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Classes
Imports ObredexCommon.Obredex.Classes.String
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup
Imports ObredexForms

Partial Public Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Both buttons run the same save; only the last steps differ, where e.Item.Name is compared
    ''' with btnKaydet_Yeni to open a fresh slip after saving. Each validation failure shows a
    ''' message, moves focus to the offending field or grid cell and leaves with Exit Sub, so
    ''' nothing is written until the checks pass.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydet_Yeni.ItemClick
        ' Exceptions raised before the transaction starts land in the outer Catch and are only
        ' shown to the user. This includes CInt on non-numeric text in the level field and CDec on
        ' non-numeric text in a grid cell.
        Try
            ' SAVE
            GridViewsStokFisKalem.FocusedRowHandle = -1
            ' Column and find filters are cleared so that DataRowCount and the row loops below
            ' work over every data row, not just those matching the user's current filter.
            ' Otherwise a filtered-out line would escape validation and be left out of the saved
            ' slip.
            GridViewsStokFisKalem.ClearColumnsFilter()
            GridViewsStokFisKalem.ClearFindFilter()
            GridViewsStokFisKalem.Focus()
            ' The header tab is selected so the header editors that the next checks may focus are
            ' visible; the warehouse and business-place checks switch to their own tabs.
            XtraTabControl1.SelectedTabPage = tabFisBilgileri
            ' Fiş Referans Numarası Boş ise ve Yeni Kayıt Eklemeye İzin Verilmiyorsa Çık
            If txtstkfisrefno.Text = "" Or txtstkfisrefno.Text.Trim = "0" Then
                ' An empty reference number, or one equal to "0", marks a new slip and needs the
                ' add permission; a False result from Yetki.Stok ends the save.
                If Yetki.Stok(Obredex.Yetki.Stok.FisEkle, True) = False Then
                    Exit Sub
                End If
            End If
            ' Fiş Referans Numarası Boş Değilse ve Kayıt Değişikliğine İzin Verilmiyorsa Çık
            If txtstkfisrefno.Text <> "" Then
                ' Any non-empty reference number, including "0", needs the change permission. A
                ' slip whose number is "0" must therefore pass both permission checks.
                If Yetki.Stok(Obredex.Yetki.Stok.FisDegistir, True) = False Then
                    Exit Sub
                End If
            End If
            ' Kaynak Program Stok Değilse Çık
            If txtstkfiskaynak.EditValue = Enums.Moduller.Stok Then
            Else : Msg.Mesaj("Kaynak Program Stok Değil ...", True) : Exit Sub
            End If
            ' Kullanıcı Seviye Tanımına Göre Sevi Kontrolü Yap
            If Islemler.KulSevNo > CInt(txtstkfissevno.Text.Trim) Then : Msg.Mesaj(Msg.Seviye, True) : Exit Sub : End If
            ' Tarih Alanı Boş.Ise Önceki Tarih Değerini Ata.
            If txtstkfistar.EditValue Is Nothing Then txtstkfistar.EditValue = Islemler.CalismaTarihi
            ' Seçilen Tarih Dönem Sınırları Dışında İse Hata Ver Çık
            If Obredex.Params.Controls.DonemKontrol(txtstkfistar.EditValue, Enums.Moduller.Stok) = False Then txtstkfistar.Focus() : Exit Sub
            ' Fiş Özel Kod1 ve Parametre de Zorunlu İse Alan Boş Olamaz
            If ParamList.Stok.GFisOzelKodZorunlu1 = 1 Then
                ' Each of the three special code fields is required only when its parameter equals
                ' 1. Trim makes a field that holds only spaces count as empty.
                If txtstkfisozkod1.Text.Trim = "" Then
                    ' The message is built from the label's text, so it names the field with
                    ' whatever caption the form shows for it.
                    Msg.Hata("Lütfen " & lblOzkod1.Text.Trim & " Giriniz ...")
                    XtraTabControl1.SelectedTabPage = tabFisBilgileri
                    txtstkfisozkod1.Focus()
                    Exit Sub
                End If
            End If
            ' Fiş Özel Kod2 ve Parametre de Zorunlu İse Alan Boş Olamaz
            If ParamList.Stok.GFisOzelKodZorunlu2 = 1 Then
                ' Same rule as special code 1, driven by GFisOzelKodZorunlu2.
                If txtstkfisozkod2.Text.Trim = "" Then
                    Msg.Hata("Lütfen " & lblOzkod2.Text.Trim & " Giriniz ...")
                    XtraTabControl1.SelectedTabPage = tabFisBilgileri
                    txtstkfisozkod2.Focus()
                    Exit Sub
                End If
            End If
            ' Fiş Özel Kod3 ve Parametre de Zorunlu İse Alan Boş Olamaz
            If ParamList.Stok.GFisOzelKodZorunlu3 = 1 Then
                ' Same rule again for special code 3, driven by GFisOzelKodZorunlu3.
                If txtstkfisozkod3.Text.Trim = "" Then
                    Msg.Hata("Lütfen " & lblOzkod3.Text.Trim & " Giriniz ...")
                    XtraTabControl1.SelectedTabPage = tabFisBilgileri
                    txtstkfisozkod3.Focus()
                    Exit Sub
                End If
            End If
            ' Ana Depo Alanı Boş Olamaz Ve Aktifse 
            If txtstkfisanadepo.Enabled = True Then
                ' The header main warehouse is demanded only when its editor is enabled and
                ' KAnaDepoKoduBosOlabilir is 0. A disabled editor or a non-zero parameter lets it
                ' stay blank.
                If Obredex.Params.ParamList.Depo.KAnaDepoKoduBosOlabilir = 0 Then
                    If txtstkfisanadepo.Text.Trim = "" Then : Msg.Mesaj("Lütfen Ana Depo Giriniz ...", True) : XtraTabControl1.SelectedTabPage = tabEkBilgiler : txtstkfisanadepo.Focus() : Exit Sub : End If
                End If
            End If
            ' Karşı Depo Alanı Boş Olamaz Ve Aktifse 
            If txtstkfiskardepo.Enabled = True Then
                ' The same two conditions govern the counter warehouse, using
                ' KKarsiDepoKoduBosOlabilir.
                If Obredex.Params.ParamList.Depo.KKarsiDepoKoduBosOlabilir = 0 Then
                    If txtstkfiskardepo.Text.Trim = "" Then : Msg.Mesaj("Lütfen Karşı Depo Giriniz ...", True) : XtraTabControl1.SelectedTabPage = tabEkBilgiler : txtstkfiskardepo.Focus() : Exit Sub : End If
                End If
            End If
            ' İşyeri Kodu Boş Olamaz
            If txtstkfisisykod.Text.Trim = "" Then : Msg.Mesaj("Lütfen İşyeri Kodu Giriniz ...", True) : XtraTabControl1.SelectedTabPage = tabBaglantilar : txtstkfisisykod.Focus() : Exit Sub : End If
            ' The shared connection is closed if it is open and then reopened, so the checks start
            ' on a freshly opened connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            ' One command object serves everything that follows: the Controls checks, the barcode
            ' and code lookups, and finally ManageStok inside the transaction. Its Parameters
            ' therefore have to be cleared between uses.
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            ' dr is reused for each lookup. SqlConnection allows only one open data reader at a
            ' time unless multiple active result sets are enabled, so each reader is closed before
            ' the next command runs on the shared connection.
            Dim dr As SqlDataReader = Nothing
            ' Kontroller
            Dim Control As New Obredex.Data.Eta.Controls(komut)
            ' Cari Kodunu Baştaki Kontrol Yapacağız. Başa Yapıyoruz Ki Önce Cari Kontrol Edilsin 
            If txtstkfiscarkod.Text.Trim <> "" Then : If Control.Cari(txtstkfiscarkod.Text.Trim) = False Then : txtstkfiscarkod.Focus() : Exit Sub : End If : End If
            ' CountKlm counts rows that have a stock code and pass every check. Example: with five
            ' grid rows, two of them without a stock code, the loop ends with CountKlm = 3. If no
            ' row has a code, it stays 0 and the save stops below.
            Dim CountKlm As Integer = 0
            ' The loop index i is passed to GetDataRow and later to GetRowCellValue, so it serves
            ' as the row handle for both.
            For i As Integer = 0 To GridViewsStokFisKalem.DataRowCount - 1
                ' Toplam Kayıt Edilecek Kalem Sayısı 
                Dim drow As DataRow = GridViewsStokFisKalem.GetDataRow(i)
                ' The stock code and kind are read through their columns' FieldName; the other
                ' cells are read through literal field names.
                Dim Stkcod As String = drow(colSTKHARSTKKOD.FieldName).ToString
                Dim stkcins As String = drow(colSTKHARSTKCINS.FieldName).ToString
                ' When a row leaves a warehouse cell empty, the header's value is used in its
                ' place for the checks. Example: an empty row cell under header main warehouse
                ' "D1" gives AnaDepo = "D1", while a row value of "D2" takes precedence over the
                ' header.
                Dim AnaDepo As String = If(drow("STKHARANADEPO").ToString = "", txtstkfisanadepo.Text.Trim, drow("STKHARANADEPO").ToString)
                Dim KarDepo As String = If(drow("STKHARKARDEPO").ToString = "", txtstkfiskardepo.Text.Trim, drow("STKHARKARDEPO").ToString)
                ' An empty quantity or price cell becomes 0, which then meets the quantity and
                ' price rules below.
                Dim Miktar As Decimal = If(drow("STKHARMIKTAR").ToString = "", 0, CDec(drow("STKHARMIKTAR").ToString))
                Dim Fiyat As Decimal = If(drow("STKHARFIYAT").ToString.Trim = "", 0, CDec(drow("STKHARFIYAT").ToString.Trim))
                ' Stok Kodu Seçilmemiş ise Kayıt Edilmez
                If Stkcod = "" Then Continue For
                ' Stok Kodu Kontrolü
                If Control.Stok(Stkcod) = False Then : GridViewsStokFisKalem.FocusedRowHandle = i : GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARSTKKOD") : Exit Sub : End If
                ' Ana Depo Boş mu Kontrol Et
                If AnaDepo = "" And Obredex.Params.ParamList.Depo.KAnaDepoKoduBosOlabilir = 0 Then : Msg.Mesaj("Lütfen Ana Depo Belirtiniz ...", True) : GridViewsStokFisKalem.FocusedRowHandle = i : GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARANADEPO") : Exit Sub : End If
                ' Ana Depo Kodu Kontrolü
                If Control.Depo(AnaDepo) = False Then : Msg.Mesaj("Belirtmiş Olduğunuz Ana Depo Kodu Bulunamadı ...", True) : GridViewsStokFisKalem.FocusedRowHandle = i : GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARANADEPO") : Exit Sub : End If
                ' Stok Bakiye Kontrolü
                If TipGenel.STKGENFTTIP = 2 Then
                    ' Stock balance is checked only for STKGENFTTIP 2, marked as the sale type,
                    ' against the main warehouse and this row's quantity. A False result stops the
                    ' save with focus on the stock code cell.
                    If Control.DepoBakiye(Stkcod, AnaDepo, Miktar) = False Then : GridViewsStokFisKalem.FocusedRowHandle = i : GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARSTKKOD") : Exit Sub : End If
                End If
                ' Miktar Girişi Yapılmamış ise
                If Miktar = 0 Or Miktar < 0 Then
                    ' A zero or negative quantity is refused for type 1 when
                    ' GAlisStokFisiMiktarsizGiriseIzinVer is 0, and for type 2 when
                    ' GSatisStokFisiMiktarsizGiriseIzinVer is 0; other types pass with any
                    ' quantity. Example: type 2, quantity -1 and parameter 0 give the invalid
                    ' quantity message.
                    If TipGenel.STKGENFTTIP = 1 Then ' Alış Fiş Tipi
                        If ParamList.Stok.GAlisStokFisiMiktarsizGiriseIzinVer = 0 Then : Msg.Mesaj("Geçersiz Miktar Girişi ...", True) : GridViewsStokFisKalem.FocusedRowHandle = i : GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARMIKTAR") : Exit Sub : End If
                    ElseIf TipGenel.STKGENFTTIP = 2 Then ' Satış Fiş Tipi
                        If ParamList.Stok.GSatisStokFisiMiktarsizGiriseIzinVer = 0 Then : Msg.Mesaj("Geçersiz Miktar Girişi ...", True) : GridViewsStokFisKalem.FocusedRowHandle = i : GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARMIKTAR") : Exit Sub : End If
                    End If
                End If
                ' Depo Transferi veya Özel Fiş Tipi ise Fiyat Kontrolü Yapma. Aksi Halde (Alış ve Satış Fişleri) Kontrol Yap
                If TipGenel.STKGENFTOZELFIS = 1 Or TipGenel.STKGENFTDEPO = 1 Then
                Else
                    ' Fiyat Girişi Yapılmamış ise
                    If Fiyat = 0 Or Fiyat < 0 Then
                        ' On slips that are neither special nor transfer slips, a zero or negative
                        ' price is refused for type 1 when GAlisStokFisiBedelsizGiriseIzinVer is
                        ' 0, and for type 2 when GSatisStokFisiBedelsizGiriseIzinVer is 0. A
                        ' non-zero parameter lets the row through with no price.
                        If TipGenel.STKGENFTTIP = 1 And ParamList.Stok.GAlisStokFisiBedelsizGiriseIzinVer = 0 Then ' Alış Fiş Tipi
                            If ParamList.Stok.GAlisStokFisiBedelsizGiriseIzinVer = 0 Then : Msg.Mesaj("Geçersiz Fiyat Girişi ...", True) : GridViewsStokFisKalem.FocusedRowHandle = i : GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARFIYAT") : Exit Sub : End If
                        ElseIf TipGenel.STKGENFTTIP = 2 And ParamList.Stok.GSatisStokFisiBedelsizGiriseIzinVer = 0 Then ' Satış Fiş Tipi
                            If ParamList.Stok.GSatisStokFisiBedelsizGiriseIzinVer = 0 Then : Msg.Mesaj("Geçersiz Fiyat Girişi ...", True) : GridViewsStokFisKalem.FocusedRowHandle = i : GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARFIYAT") : Exit Sub : End If
                        End If
                    End If
                End If
                ' Eğer İşlem Bir Depo Transferi İse
                If TipGenel.STKGENFTDEPO = 1 Then
                    ' Karşı Depo Boş mu Kontrol Et Eğer Boş Ise ve Parametrede Karşı Depo Kodu Boş Olamaz Evetine İşaretli ise
                    If KarDepo = "" And Obredex.Params.ParamList.Depo.KKarsiDepoKoduBosOlabilir = 0 Then : Msg.Mesaj("Lütfen Karşı Depo Belirtiniz ...", True) : GridViewsStokFisKalem.FocusedRowHandle = i : GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARKARDEPO") : Exit Sub : End If
                    ' Karşı Depo Kontrolü
                    If Control.Depo(KarDepo) = False Then : Msg.Mesaj("Belirtmiş Olduğunuz Karşı Depo Kodu Bulunamadı ...", True) : GridViewsStokFisKalem.FocusedRowHandle = i : GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARKARDEPO") : Exit Sub : End If
                    ' Karşı Depo Ana Depoya Eşit mi Kontrol Et Eşit ise Hata Ver
                    If KarDepo = AnaDepo Then : Msg.Mesaj("Ana Depo ile Karşı Depo Aynı Olamaz ...", True) : GridViewsStokFisKalem.FocusedRowHandle = i : GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARANADEPO") : Exit Sub : End If
                    ' Depo Transferi Kaydının Yeni Kayıt Eklenirken Karşı Kayıtlar Hazırlanmış Ise Değişiklik Yapılmasın. Aksi Halde Yapılmamış ise Değişiklik Yapılabilsin
                    If txtstkfisrefno.Text <> "" Then : If CInt(txtstkfisrefno.Text) > CInt(txtstkfisrefno2.Text) And txtstkfiskaynak.EditValue = Enums.Moduller.Stok Then : Msg.Mesaj("Depo Transfer Fişinin Karşı Kaydı Kayıt Edilemez ..." & vbCrLf & "Ana Depo Transfer Fişine Giriniz ...", True) : Exit Sub : End If : End If
                End If
                ' By this point a transfer row (STKGENFTDEPO = 1) has also had its counter
                ' warehouse checked: it must be present, exist and differ from the main warehouse.
                ' An existing transfer slip is refused when its reference number exceeds the
                ' second one, e.g. 120 against 115. A barcode, identical code or similar code
                ' given on the row must exist for the row's stock code; each lookup runs only when
                ' the trimmed cell is non-empty.
                If (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARBARKOD")).ToString.Trim <> "" Then
                    ' The company database name from Islemler.SirketName is joined into the SQL as
                    ' a database..table prefix, while the stock code and barcode go in as
                    ' parameters. TOP 1 is used because only existence matters. WITH(NOLOCK) reads
                    ' without waiting on shared locks, so uncommitted rows can be seen.
                    komut.CommandText = "SELECT TOP 1 STKBARSTKKOD,STKBARKOD " & _
                    "FROM " & Islemler.SirketName & "..STKBARKOD WITH(NOLOCK) WHERE STKBARSTKKOD=@STKKOD AND STKBARKOD=@BARKOD"
                    ' Parameters are cleared before adding new ones because komut still carries
                    ' values from the previous lookup or Controls call. They are cleared again
                    ' after ExecuteReader so the next use of the command starts empty.
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@STKKOD", Stkcod)
                    komut.Parameters.AddWithValue("@BARKOD", (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARBARKOD")).ToString)
                    dr = komut.ExecuteReader
                    komut.Parameters.Clear()
                    ' The reader is closed in both branches before anything else runs on the
                    ' connection.
                    If dr.Read = True Then : dr.Close()
                    Else : dr.Close()
                        Msg.Mesaj("Belirttiğiniz Stoka Ait Barkod Tabloda Bulunamadı ...", True)
                        GridViewsStokFisKalem.FocusedRowHandle = i
                        GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARBARKOD")
                        ' A failed lookup closes the connection before leaving.
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Exit Sub
                    End If
                End If
                ' Identical and similar codes are stored in the same STKDETAY table and told apart
                ' by STKDETTIP: '1' for this identical-code check, '2' for the similar-code check
                ' below. STKDETSKOD is matched against the stock code and STKDETBKOD against the
                ' cell value.
                If (GridViewsStokFisKalem.GetRowCellValue(i, "STKHAROZDESKOD")).ToString.Trim <> "" Then
                    komut.CommandText = "SELECT TOP 1 STKDETBKOD,STKDETSKOD,STKDETTIP" & _
                    " FROM " & Islemler.SirketName & "..STKDETAY WITH(NOLOCK) WHERE STKDETSKOD=@STKKOD AND STKDETBKOD=@BKOD AND STKDETTIP='1'"
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@STKKOD", Stkcod)
                    komut.Parameters.AddWithValue("@BKOD", (GridViewsStokFisKalem.GetRowCellValue(i, "STKHAROZDESKOD")).ToString)
                    dr = komut.ExecuteReader
                    komut.Parameters.Clear()
                    If dr.Read = True Then : dr.Close()
                    Else : dr.Close()
                        Msg.Mesaj("Belirttiğiniz Stoka Ait Özdeş Kod Tabloda Bulunamadı ...", True)
                        GridViewsStokFisKalem.FocusedRowHandle = i
                        GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHAROZDESKOD")
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Exit Sub
                    End If
                End If
                ' Same pattern as the identical-code lookup, with STKDETTIP = '2'.
                If (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARBENZERKOD")).ToString.Trim <> "" Then
                    komut.CommandText = "SELECT TOP 1 STKDETBKOD,STKDETSKOD,STKDETTIP" & _
                    " FROM " & Islemler.SirketName & "..STKDETAY WITH(NOLOCK) WHERE STKDETSKOD=@STKKOD AND STKDETBKOD=@BKOD AND STKDETTIP='2'"
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@STKKOD", Stkcod)
                    komut.Parameters.AddWithValue("@BKOD", (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARBENZERKOD")).ToString)
                    dr = komut.ExecuteReader
                    komut.Parameters.Clear()
                    If dr.Read = True Then : dr.Close()
                    Else : dr.Close()
                        Msg.Mesaj("Belirttiğiniz Stoka Ait Benzer Kod Tabloda Bulunamadı ...", True)
                        GridViewsStokFisKalem.FocusedRowHandle = i
                        GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARBENZERKOD")
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Exit Sub
                    End If
                End If
                ' Reached only after the row has passed every check, including the optional code
                ' lookups.
                CountKlm += 1
            Next
            ' Eğer Kayıt Edilecek Kalemler İçinde Bir Kayıt Yok İse Çık
            If CountKlm = 0 Then
                ' No row can be saved. Focus goes to the first visible column of the first row so
                ' the user can start entering a line, and the connection is closed.
                Msg.Mesaj("Kayıt Edilecek Kalem Bilgisi Bulunamadı ...", True)
                GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.VisibleColumns(0)
                GridViewsStokFisKalem.Focus()
                GridViewsStokFisKalem.FocusedRowHandle = 0
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If
            ' Kayıt Öncesi Mesaj Al
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then Else Exit Sub
            ' After confirmation, focus leaves the grid and the filters are cleared again, so the
            ' second pass over the rows again sees the full set of data rows.
            GridViewsStokFisKalem.FocusedRowHandle = -1
            GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.VisibleColumns(0)
            txtstkfistar.Focus()
            GridViewsStokFisKalem.ClearColumnsFilter()
            ' This local Convert hides System.Convert inside the method. The StringToInteger,
            ' StringToDecimal, StringToDate and DecimalToSting calls below all go to
            ' Obredex.Convert.
            Dim Convert As New Obredex.Convert
            Dim Transaction As SqlTransaction
            ' The transaction begins only after the validation readers have been closed. Assigning
            ' it to komut puts every command that ManageStok issues through this command inside
            ' it.
            Transaction = Baglan.BeginTransaction()
            komut.Transaction = Transaction
            Try
                ' ManageStok receives the same command, the master database name and the user
                ' code.
                Dim Manage As New YObredex.Data.Eta.Manage.ManageStok(komut, Islemler.MasterName, Islemler.KulKod)
                ' ListStkFis holds a single header; the row list is attached to it through
                ' STKHARLIST.
                Dim ListStkFis As New List(Of STKFIS)
                Dim ListStkHar As New List(Of STKHAR)
                Dim Result As List(Of YObredex.Data.Eta.Manage.ManageStok.IResultStk)
                ' Stok Hareket
                For i As Integer = 0 To GridViewsStokFisKalem.DataRowCount - 1
                    ' The second pass uses the same skip rule as validation: rows with an empty
                    ' stock code are not saved.
                    Dim stkcod As String = (GridViewsStokFisKalem.GetRowCellValue(i, colSTKHARSTKKOD.FieldName)).ToString
                    ' Eğer Stok Kodu Boş Değilse Listeleme
                    If stkcod <> "" Then
                        ' STKHARSIRANO is the grid index plus one, so skipped rows leave gaps.
                        ' Example: for rows 0, 1 and 2 with row 1 empty, the saved sequence
                        ' numbers are 1 and 3. Numeric and date cells go through Obredex.Convert
                        ' and most text cells are trimmed. The currency code, identical code and
                        ' lot number are stored as read, without trimming.
                        ListStkHar.Add(New STKHAR With
                            {
                             .STKHARSTKKOD = stkcod,
                             .STKHARACIKLAMA = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARACIKLAMA")).ToString.Trim,
                             .STKHARACIKLAMA1 = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARACIKLAMA1")).ToString.Trim,
                             .STKHARACIKLAMA2 = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARACIKLAMA2")).ToString.Trim,
                             .STKHARACIKLAMA3 = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARACIKLAMA3")).ToString.Trim,
                             .STKHARANADEPO = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARANADEPO")).ToString.Trim,
                             .STKHARBARKOD = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARBARKOD")).ToString.Trim,
                             .STKHARBENZERKOD = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARBENZERKOD")).ToString.Trim,
                             .STKHARCARKOD = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARCARKOD")).ToString.Trim,
                             .STKHARDISKOD = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARDISKOD")).ToString.Trim,
                             .STKHARDISTIP = Convert.StringToInteger((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARDISTIP")).ToString.Trim),
                             .STKHARDOVFIYAT = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARDOVFIYAT")).ToString.Trim),
                             .STKHARDOVKOD = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARDOVKOD")).ToString,
                             .STKHARDOVKUR = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARDOVKUR")).ToString.Trim),
                             .STKHARDOVTUR = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARDOVTUR")).ToString.Trim,
                             .STKHARDOVTUTAR = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARDOVTUTAR")).ToString.Trim),
                             .STKHAREBTAGR = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHAREBTAGR")).ToString.Trim),
                             .STKHAREBTBOY = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHAREBTBOY")).ToString.Trim),
                             .STKHAREBTEN = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHAREBTEN")).ToString.Trim),
                             .STKHAREBTHCM = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHAREBTHCM")).ToString.Trim),
                             .STKHAREBTYUK = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHAREBTYUK")).ToString.Trim),
                             .STKHARFIYAT = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARFIYAT")).ToString.Trim),
                             .STKHARFIYTIP = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARFIYTIP")).ToString.Trim,
                             .STKHARISKYUZ1 = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARISKYUZ1")).ToString.Trim),
                             .STKHARISKYUZ2 = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARISKYUZ2")).ToString.Trim),
                             .STKHARISKYUZ3 = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARISKYUZ3")).ToString.Trim),
                             .STKHARISKYUZ4 = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARISKYUZ4")).ToString.Trim),
                             .STKHARISKYUZ5 = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARISKYUZ5")).ToString.Trim),
                             .STKHARKARDEPO = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARKARDEPO")).ToString.Trim,
                             .STKHARKDVYUZ = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARKDVYUZ")).ToString.Trim),
                             .STKHARMALIYET = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARMALIYET")).ToString.Trim),
                             .STKHARMASMER = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARMASMER")).ToString.Trim,
                             .STKHARMIKTAR = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARMIKTAR")).ToString.Trim),
                             .STKHARMIKTAR2 = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARMIKTAR2")).ToString.Trim),
                             .STKHARMIKTAR3 = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARMIKTAR3")).ToString.Trim),
                             .STKHARMIKTAR4 = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARMIKTAR4")).ToString.Trim),
                             .STKHARMIKTAR5 = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARMIKTAR5")).ToString.Trim),
                             .STKHAROTVFIYAT = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHAROTVFIYAT")).ToString.Trim),
                             .STKHAROTVMATRAH = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHAROTVMATRAH")).ToString.Trim),
                             .STKHAROTVORAN = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHAROTVORAN")).ToString.Trim),
                             .STKHAROTVTUTAR = Convert.StringToDecimal((GridViewsStokFisKalem.GetRowCellValue(i, "STKHAROTVTUTAR")).ToString.Trim),
                             .STKHAROZDESKOD = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHAROZDESKOD")).ToString,
                             .STKHAROZKOD = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHAROZKOD")).ToString.Trim,
                             .STKHARPARTINO = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARPARTINO")).ToString,
                             .STKHARRB1 = Convert.StringToInteger((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARRB1")).ToString.Trim),
                             .STKHARRB2 = Convert.StringToInteger((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARRB2")).ToString.Trim),
                             .STKHARRB3 = Convert.StringToInteger((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARRB3")).ToString.Trim),
                             .STKHARRB4 = Convert.StringToInteger((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARRB4")).ToString.Trim),
                             .STKHARRB5 = Convert.StringToInteger((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARRB5")).ToString.Trim),
                             .STKHARSERINO1 = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARSERINO1")).ToString.Trim,
                             .STKHARSERINO2 = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARSERINO2")).ToString.Trim,
                             .STKHARSTKBRM = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARSTKBRM")).ToString.Trim,
                             .STKHARSTKCINS = (GridViewsStokFisKalem.GetRowCellValue(i, "STKHARSTKCINS")).ToString.Trim,
                             .STKHARSIRANO = i + 1,
                             .STKHARVADETAR = Convert.StringToDate((GridViewsStokFisKalem.GetRowCellValue(i, "STKHARVADETAR")).ToString.Trim)
                             })
                    End If
                Next
                ' Stok Fiş
                ListStkFis.Add(New STKFIS With
                               {
                               .STKFISTAR = CDate(txtstkfistar.EditValue),
                               .STKFISACIKLAMA1 = txtstkfisaciklama1.Text.Trim,
                               .STKFISACIKLAMA2 = txtstkfisaciklama2.Text.Trim,
                               .STKFISACIKLAMA3 = txtstkfisaciklama3.Text.Trim,
                               .STKFISREFNO = If(txtstkfisrefno.Text.Trim = "", 0, CInt(txtstkfisrefno.Text.Trim)),
                               .STKFISANADEPO = txtstkfisanadepo.Text.Trim,
                               .STKFISCARKOD = txtstkfiscarkod.Text.Trim,
                               .STKFISDOVKOD = txtstkfisdovkod.Text.Trim,
                               .STKFISKAYNAK = CInt(txtstkfiskaynak.EditValue),
                               .STKFISTIPI = TipGenel.STKGENFTNO,
                               .STKFISISYKOD = txtstkfisisykod.Text.Trim,
                               .STKFISSEVNO = CInt(txtstkfissevno.Text.Trim),
                               .STKHARLIST = ListStkHar,
                               .STKFISDEPO = TipGenel.STKGENFTDEPO,
                               .STKFISDISKOD = txtstkfisdiskod.Text.Trim,
                               .STKFISDISTIP = Convert.StringToInteger(txtstkfisdistip.Text.Trim),
                               .STKFISDOVKUR = CDec(Convert.DecimalToSting(CStr(txtstkfisdovkur.EditValue))),
                               .STKFISDOVTAR = If(txtstkfisdovtar.EditValue Is Nothing Or txtstkfisdovtar.Text = "", CDate("01.01.1900 00:00:00"), CDate(txtstkfisdovtar.EditValue)),
                               .STKFISDOVTOP = CDec(Convert.DecimalToSting(CStr(txtstkfisdovtop.EditValue))),
                               .STKFISDOVTUR = txtstkfisdovtur.Text.Trim,
                               .STKFISEVRAKNO1 = txtstkfisevrakno1.Text.Trim,
                               .STKFISEVRAKNO2 = txtstkfisevrakno2.Text.Trim,
                               .STKFISEVRAKNO3 = txtstkfisevrakno3.Text.Trim,
                               .STKFISKARDEPO = txtstkfiskardepo.Text.Trim,
                               .STKFISMASMER = txtstkfismasmer.Text.Trim,
                               .STKFISPARTIKOD = txtstkfispartikod.Text.Trim,
                               .STKFISOZKOD1 = txtstkfisozkod1.Text.Trim,
                               .STKFISGCFLAG = TipGenel.STKGENFTTIP,
                               .STKFISKAYONC = TipGenel.STKGENFTKAYONC,
                               .STKFISIADE = TipGenel.STKGENFTIADE,
                               .STKFISMUHREFNO = 0,
                               .STKFISOZELFIS = TipGenel.STKGENFTOZELFIS,
                               .STKFISOZKOD2 = txtstkfisozkod2.Text.Trim,
                               .STKFISOZKOD3 = txtstkfisozkod3.Text.Trim,
                               .STKFISREFNO2 = If(txtstkfisrefno2.Text.Trim = "", 0, CInt(txtstkfisrefno2.Text.Trim)),
                               .STKFISOTVFLAG = TipFis.STKFTOTVFLAG,
                               .STKFISTOPBTUT = 0,
                               .STKFISTOPISK = 0,
                               .STKFISTOPKDV = 0,
                               .STKFISTOPKTUT = 0,
                               .STKFISTOPNTUT = 0,
                               .STKFISTOPOTUT = 0,
                               .STKFISTOPOTV = 0,
                               .STKFISTRNREFNO = 0
                               })
                ' In the header built above, both reference numbers become 0 when their text is
                ' empty, and the totals, STKFISMUHREFNO and STKFISTRNREFNO are sent as 0. The type
                ' flags STKFISGCFLAG, STKFISDEPO, STKFISOZELFIS, STKFISKAYONC and STKFISIADE are
                ' copied from TipGenel.
                Result = New List(Of YObredex.Data.Eta.Manage.ManageStok.IResultStk)()
                ' If InsertStokFis throws, control reaches the inner Catch while the transaction
                ' is still uncommitted, so it is rolled back.
                Result = Manage.InsertStokFis(Islemler.SirketName, ListStkFis)
                ' Steps after this line only update the form; the saved data is already committed.
                Transaction.Commit()
                XtraTabControl1.SelectedTabPage = tabFisBilgileri
                ' Writing back the reference number makes the form represent the saved slip, so a
                ' later save sees a non-empty number and is checked against the change permission.
                ' KarRefNo fills the second reference number, which the transfer rule compares
                ' against.
                txtstkfisrefno.Text = Result(0).RefNo
                txtstkfisevrakno1.Text = Result(0).EvrakNo
                txtstkfisrefno2.Text = Result(0).KarRefNo
                ' The title shows the slip type code and the new reference number.
                Me.Text = "Stok Fiş (" & TipFis.STKFTKOD.ToString & ")(" & txtstkfisrefno.Text.Trim & ")"
                ' Concatenating with "" turns a Nothing cell value into an empty string before
                ' Trim.
                UserStokBakiye1.Getir((GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD") & "").Trim) ' no row is focused here
                ' A blank level field is filled with the current user's level number.
                If txtstkfissevno.Text.Trim = "" Then : txtstkfissevno.Text = Islemler.KulSevNo : End If
                ' Only the save-and-new button resets the form, using the current slip type
                ' number.
                If e.Item.Name = btnKaydet_Yeni.Name Then : YeniStkFis(TipFis.STKFTNO) : End If
                Msg.Mesaj(Msg.Saved, False)
                bekle = False
            Catch ex As Exception
                ' Shows the error first, then rolls back unless the commit has already run (a
                ' committed transaction has no connection). A failing rollback is reported as a
                ' separate message and not raised again.
                Msg.Hata(ex)
                Try
                    If Transaction.Connection IsNot Nothing Then Transaction.Rollback()
                Catch ex1 As Exception
                    Msg.Hata(ex1)
                End Try
            End Try
        Catch ex As Exception
            ' Catches anything raised before the transaction begins, including failures in the
            ' Controls checks and the validation queries.
            Msg.Hata(ex)
        End Try
    End Sub

End Class
