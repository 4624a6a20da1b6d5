' Fills the stock slip form either as a blank slip of a given type or from a saved slip, then
' adjusts which fields show and totals the line grid. YeniStkFis and EskiStkFis both load the type
' records TipGenel and TipFis through ManageFisTip on the shared command komut and connection
' Baglan. Each then binds the line grid, pads it with blank rows and calls GizleGoster last,
' because GizleGoster reads those type records. EskiStkFis also calls AltToplam to sum the loaded
' lines into the total editors. The button handlers open pick-list dialogs and copy the first
' chosen item's code into the matching field.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports ObredexCommon
Imports ObredexComponents
Imports DevExpress.XtraSpreadsheet.API.Native

Partial Public Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Starts a blank slip of the given type. Header fields get the working date, parameter
    ''' defaults or empty values, and then the type records are loaded. The grid is bound to an
    ''' empty line table and padded with blank rows, and visibility is set last by GizleGoster.
    ''' </summary>
    Sub YeniStkFis(FisTipNo As Integer) 'Yeni Stok Fis Formunu oluştur.
        Try
            ' EskiStkFis sets the same field from the stored STKFISTIPI, so both paths leave it
            ' holding the current slip's type.
            _FisTipNo = FisTipNo 'Formun Gönderdiği Tip Numarası Fisti Numarasına Eşitlendi.
            txtstkfistar.EditValue = ObredexCommon.Islemler.CalismaTarihi 'Formunun Tarih alanına, Çalışma Tarihi Yazıldı.
            txtstkfiscarkod.Text = "" 'Cari Kod Alanını Boş Doldur.
            txtstkfiscarunvan.Text = "" 'Cari Unvan Alanını Boş Doldur.
            txtstkfisevrakno1.Text = "" 'Evrak No 1 Boş Doldur.
            txtstkfisevrakno2.Text = "" 'Evrak No 2 Boş Doldur.
            txtstkfisevrakno3.Text = "" 'Evrak No 3 Boş Doldur.
            ' The three descriptions and three special codes start from stock parameter defaults
            ' rather than empty text, so a new slip carries them until the user edits them.
            txtstkfisaciklama1.Text = ObredexCommon.Obredex.Params.ParamList.Stok.KFisAciklamaOnDegerAciklama1 'Fis Aciklama 1 Parametresine Göre Aldır.
            txtstkfisaciklama2.Text = ObredexCommon.Obredex.Params.ParamList.Stok.KFisAciklamaOnDegerAciklama2 'Fis Aciklama 2 Parametresine Göre Aldır.
            txtstkfisaciklama3.Text = ObredexCommon.Obredex.Params.ParamList.Stok.KFisAciklamaOnDegerAciklama3 'Fis Açıklama 3 Parametresine Göre Aldır.
            txtstkfisozkod1.Text = ObredexCommon.Obredex.Params.ParamList.Stok.KFisOzelOnDegerOzelKod1 'Stok Parametre Fis Ozel Alan Varsayılan 1 Değer 
            txtstkfisozkod2.Text = ObredexCommon.Obredex.Params.ParamList.Stok.KFisOzelOnDegerOzelKod2 'Stok Parametre Fis Ozel Alan Varsayılan 2 Değer
            txtstkfisozkod3.Text = ObredexCommon.Obredex.Params.ParamList.Stok.KFisOzelOnDegerOzelKod3 'Stok Parametre Fis Ozel Alan Varsayılan 3 Değer 
            ' GizleGoster later clears the counter warehouse again when the slip is special or the
            ' type does not use warehouses.
            txtstkfisanadepo.Text = ObredexCommon.Obredex.Params.ParamList.Depo.KAnaDepoKodu 'Stok Parametre Ana Depo Kodu
            txtstkfiskardepo.Text = ObredexCommon.Obredex.Params.ParamList.Depo.KKarsiDepoKodu 'Stok Parametre Karşı Depo Kodu
            txtstkfispartikod.Text = "" 'Parti Kodu
            txtstkfismasmer.Text = "" 'Masraf Merkezi
            ' Nothing rather than an empty string leaves the date editor blank.
            txtstkfisdovtar.EditValue = Nothing 'Stok Fiş Dovt Tarih
            txtstkfisdovkod.Text = "" 'Döviz Kodu
            txtstkfisdovtur.Text = "" 'Döviz tür
            txtstkfisdovkur.Text = "" 'Döviz Kur
            txtstkfisdovtop.Text = "" 'Döviz Toplam
            txtstkfisdistip.Text = "" 'Dis Ticaret Tip
            txtstkfisdiskod.Text = "" 'Dis Ticaret Kodu
            txtstkfisisykod.Text = ObredexCommon.Islemler.Ozellikler.IsyeriKodu
            txtstkfisotvflag.Checked = False 'Ötv Flag
            txtstkfisrefno.Text = "" 'RefNo
            txtstkfisrefno2.Text = ""
            txtstkfistrntar.Text = "" 'Tranfer Tarih
            txtstkfistrnrefno.Text = "" 'Transfer RefNo
            txtStkFisTipi.Text = FisTipNo 'Stok Fis Tipi (navigation after the first save pages within it)
            txtstkfistrntipi.Checked = False 'Transfer Tip
            txtstkfissevno.Text = ObredexCommon.Islemler.KulSevNo.ToString().Trim() 'Seviye Sayısı 
            ' GizleGoster and EskiStkFis compare this same field with 1 and with module values to
            ' pick the reference label and the upper-slip lookup.
            txtstkfiskaynak.EditValue = ObredexCommon.Obredex.Enums.Moduller.StokFis 'Kaynak Bilgisi Stok Fiş Olarak Yazıldı.

            ' The connection is opened only when closed and is closed again after the schema
            ' query, so ManageFisTip and that query both run while it is open.
            If Baglan.State = ConnectionState.Closed Then Baglan.Open() 'Bağlantı Kapalı İse Bağlantıyı Aç.
            komut.Connection = Baglan 'Command Olayına Bağlantıyı tanıt.
            ' ManageFisTip is given komut, so komut must already carry the open connection set on
            ' the line above.
            Dim Stok = New ObredexCommon.Obredex.Data.Eta.Manage.ManageFisTip(komut, FisTipNo, ObredexCommon.Obredex.Enums.Moduller.StokFis, ObredexCommon.Islemler.MasterName)
            TipGenel = Stok.ParamFisTip.StokGenel 'Parametrede Stok Grubundaki Stok Fiş Tipini Yaz.
            TipFis = Stok.ParamFisTip.Stok 'Parametrede Stok Grubundaki Stok Fiş Tipini Yaz
            ' Example: a type code "ABC" gives the title "Stok Fiş (ABC)".
            Me.Text = "Stok Fiş (" & TipFis.STKFTKOD.ToString & ")" 'Pencere İsmi Stok Fiş Adı

            ' WHERE 1=0 returns no rows but the full STKHAR column set plus an empty
            ' STKHARCARUNVAN column, so the grid gets the same columns that EskiStkFis fills with
            ' customer titles.
            komut.CommandText = "Select top 1 *,'' STKHARCARUNVAN from STKHAR WITH(NOLOCK) WHERE 1=0" 'Stok Hareketleri tablo yapısını çek
            Dim adapter As New SqlDataAdapter(komut) 'adaptor oluştur
            ' This local dt is a different table from the dt that EskiStkFis clears and refills.
            Dim dt As New DataTable 'Data Table oluştur
            adapter.Fill(dt) ' Dataya adaptor ile data table doldur.
            GridControl1.DataSource = dt 'grid kaynağına gönder

            If Baglan.State = ConnectionState.Open Then Baglan.Close() 'Bağlantı Açık ise kapat

            ' Example: STKFTMAXSATIR 0 becomes 100 and 20 stays 20. The loop runs from 0 through
            ' that value inclusive, so AddNewRow is called 101 or 21 times.
            Dim MaxSatirSayisi = If(TipFis.STKFTMAXSATIR = 0, 100, TipFis.STKFTMAXSATIR) 'Max Satır Sayısını TIP Fişten Aldır, 0 ise 100 Yap.
            For I As Integer = 0 To MaxSatirSayisi 'i ye 0 dan başla max satır sayısı kadar artır.
                GridViewsStokFisKalem.AddNewRow() 'kalem listesine satır ekle
            Next
            GridViewsStokFisKalem.FocusedRowHandle = 0 'Stok Kalemi Satır Gridviewinin odağını 0. Sıraya getir.
            Me.XtraTabControl1.SelectedTabPage = Me.tabFisBilgileri 'Fiş Bilgileri Tab Focusunu seç.
            txtstkfiscarkod.Focus() 'Cari Koda Focusu ver

            ' The layout key joins the form name with the type number, so each slip type keeps its
            ' own grid layout; type number 4 gives the form name followed by "4".
            lay.EventObject(GridViewsStokFisKalem, Me.Name.ToString & TipFis.STKFTNO) 'Grid Layout GridViewFis için Aktif Et.
            ' This must follow the TipGenel assignment above, since every branch of GizleGoster
            ' reads it.
            GizleGoster()
            ' bekle is cleared only when the whole fill succeeds; an exception jumps to the
            ' handler and leaves it unchanged.
            bekle = False
        Catch ex As Exception 'Hata Var İse
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' A special slip (STKGENFTOZELFIS = 1) hides all customer fields and the warehouse column.
    ''' Otherwise the customer fields follow the module flag and the type test, and the warehouse
    ''' column follows STKGENFTDEPO. A final block then sets the four customer bar items again from
    ''' the module flag alone.
    ''' </summary>
    Sub GizleGoster() 'Gerekli Alanları İzin Verilenleri Göster Diğerlerini Gizle
        Try
            ' Besides hiding GridColumn2, it is removed from the column chooser so the user cannot
            ' bring it back, and the counter warehouse is disabled and emptied.
            If TipGenel.STKGENFTOZELFIS = 1 Then 'ÖZEL FİŞ
                txtstkfiscarkod.Visible = False
                txtstkfiscarunvan.Visible = False
                txtstkfiskardepo.Enabled = False
                GridColumn2.Visible = False
                GridColumn2.OptionsColumn.ShowInCustomizationForm = False
                lblCarKod.Visible = False
                lblCarUnvan.Visible = False
                txtstkfiskardepo.Text = ""
                btnYeniMusteriKarti.Visibility = BarItemVisibility.Never
                btnSeciliMusteriHesapEkstresi.Visibility = BarItemVisibility.Never
                btnSeciliMusteriKarti.Visibility = BarItemVisibility.Never
                txtCariBaslik.Visibility = BarItemVisibility.Never
            Else
                If ObredexCommon.Islemler.Config(0).MdlCari = True Then
                    ' Even with the customer module on, a type whose STKGENFTNO and STKGENFTKAYONC
                    ' are both 1 hides the customer code and title fields, while the customer bar
                    ' items stay visible.
                    If TipGenel.STKGENFTNO = 1 And TipGenel.STKGENFTKAYONC = 1 Then
                        lblCarKod.Visible = False
                        lblCarUnvan.Visible = False
                        txtstkfiscarkod.Visible = False
                        txtstkfiscarunvan.Visible = False
                    Else
                        lblCarKod.Visible = True
                        lblCarUnvan.Visible = True
                        txtstkfiscarkod.Visible = True
                        txtstkfiscarunvan.Visible = True
                    End If
                    btnYeniMusteriKarti.Visibility = BarItemVisibility.Always
                    btnSeciliMusteriHesapEkstresi.Visibility = BarItemVisibility.Always
                    btnSeciliMusteriKarti.Visibility = BarItemVisibility.Always
                    txtCariBaslik.Visibility = BarItemVisibility.Always
                Else
                    txtstkfiscarkod.Visible = False
                    txtstkfiscarunvan.Visible = False
                    lblCarKod.Visible = False
                    lblCarUnvan.Visible = False
                    btnYeniMusteriKarti.Visibility = BarItemVisibility.Never
                    btnSeciliMusteriHesapEkstresi.Visibility = BarItemVisibility.Never
                    btnSeciliMusteriKarti.Visibility = BarItemVisibility.Never
                    txtCariBaslik.Visibility = BarItemVisibility.Never
                End If
                ' Any value other than 1 disables the counter warehouse, hides its column and
                ' clears its text, so no stale code stays on the slip.
                If TipGenel.STKGENFTDEPO = 1 Then 'Depo Bilgilerini Göster / Gizle
                    txtstkfiskardepo.Enabled = True
                    GridColumn2.Visible = True
                    GridColumn2.OptionsColumn.ShowInCustomizationForm = True
                Else
                    txtstkfiskardepo.Enabled = False
                    GridColumn2.Visible = False
                    GridColumn2.OptionsColumn.ShowInCustomizationForm = False
                    txtstkfiskardepo.Text = ""
                End If
            End If

            ' Only the label text changes here. Source value 1 gets "K.Depo Fiş Ref.No" and every
            ' other source gets "Kaynak Ref.No"; EskiStkFis uses the same test to decide where
            ' txtstkfisrefno2 comes from.
            If txtstkfiskaynak.EditValue = 1 Then
                LabelControl27.Text = "K.Depo Fiş Ref.No"
            Else
                LabelControl27.Text = "Kaynak Ref.No"
            End If
            'Sadece Cariler için geçerli olduğundan...
            If ObredexCommon.Islemler.Config(0).MdlCari = True Then
                'Cari Grubunun Durumlarını Göster
                txtCariBaslik.Visibility = BarItemVisibility.Always
                ' This block runs after both branches above, so even for a special slip the
                ' customer bar items end up visible whenever the customer module is on.
                btnYeniMusteriKarti.Visibility = BarItemVisibility.Always
                btnSeciliMusteriKarti.Visibility = BarItemVisibility.Always
                btnSeciliMusteriHesapEkstresi.Visibility = BarItemVisibility.Always
            Else
                'Cari Grubunu Gizle
                txtCariBaslik.Visibility = BarItemVisibility.Never
                btnYeniMusteriKarti.Visibility = BarItemVisibility.Never
                btnSeciliMusteriKarti.Visibility = BarItemVisibility.Never
                btnSeciliMusteriHesapEkstresi.Visibility = BarItemVisibility.Never
            End If
        Catch ex As Exception 'Hata Var İse

        End Try
    End Sub

    ''' <summary>
    ''' Loads a saved slip by reference number. After a permission check it reads the STKFIS header
    ''' and fills the fields, then loads the type records from the stored type. It refills dt with
    ''' the lines, pads blank rows, totals them and looks up the upper slip's reference.
    ''' </summary>
    Sub EskiStkFis(FisRefNo As Integer) 'Eski Fiş Aç
        Try
            ' Any result other than True exits before the connection is opened, so the form stays
            ' as it was.
            If Yetki.Stok(ObredexCommon.Obredex.Yetki.Stok.IlgiliStokFisİlkOlustuguGibi, True) = True Then


            Else
                Exit Sub
            End If
            ' This is set from the header only when a row is found.
            Dim FisTipiNumarasi As Integer = 0

            If Baglan.State = ConnectionState.Closed Then Baglan.Open() 'Bağlantı Kapalı İse Bağlantıyı Aç.
            komut.Connection = Baglan 'Command Bağlantı Tanıtımı Yap
            ' The table is named through the SirketName database, so the header is read from that
            ' database and not from the connection's default.
            komut.CommandText = "select top 1 * from " & ObredexCommon.Islemler.SirketName & "..STKFIS WITH (NOLOCK) WHERE STKFISREFNO='" & FisRefNo & "'"

            Dim dr As SqlDataReader = komut.ExecuteReader
            If dr.Read() Then
                txtstkfistar.EditValue = CDate(dr("STKFISTAR").ToString.Trim())
                txtstkfiscarkod.Text = dr("STKFISCARKOD").ToString.Trim()
                txtstkfisevrakno1.Text = dr("STKFISEVRAKNO1").ToString.Trim()
                txtstkfisevrakno2.Text = dr("STKFISEVRAKNO2").ToString.Trim()
                txtstkfisevrakno3.Text = dr("STKFISEVRAKNO3").ToString.Trim()
                txtstkfisaciklama1.Text = dr("STKFISACIKLAMA1").ToString.Trim()
                txtstkfisaciklama2.Text = dr("STKFISACIKLAMA2").ToString.Trim()
                txtstkfisaciklama3.Text = dr("STKFISACIKLAMA3").ToString.Trim()
                txtstkfisozkod1.Text = dr("STKFISOZKOD1").ToString.Trim()
                txtstkfisozkod2.Text = dr("STKFISOZKOD2").ToString.Trim()
                txtstkfisozkod3.Text = dr("STKFISOZKOD3").ToString.Trim()
                txtstkfisanadepo.Text = dr("STKFISANADEPO").ToString.Trim()
                txtstkfiskardepo.Text = dr("STKFISKARDEPO").ToString.Trim()
                txtstkfispartikod.Text = dr("STKFISPARTIKOD").ToString.Trim()
                txtstkfismasmer.Text = dr("STKFISMASMER").ToString.Trim()
                ' A NULL date leaves the field empty instead of reaching CDate as empty text.
                txtstkfisdovtar.EditValue = If(IsDBNull(dr("STKFISDOVTAR")), Nothing, CObj(CDate(dr("STKFISDOVTAR").ToString().Trim())))
                txtstkfisdovkod.Text = dr("STKFISDOVKOD").ToString().Trim()
                txtstkfisdovtur.Text = dr("STKFISDOVTUR").ToString().Trim()
                ' A NULL rate leaves the editor empty; otherwise CDec converts the text using the
                ' current culture's decimal separator.
                txtstkfisdovkur.EditValue = If(IsDBNull(dr("STKFISDOVKUR")), Nothing, CObj(CDec((dr("STKFISDOVKUR").ToString().Trim()))))
                txtstkfisdovtop.Text = dr("STKFISDOVTOP").ToString().Trim()
                txtstkfisdistip.Text = dr("STKFISDISTIP").ToString.Trim
                txtstkfisdiskod.Text = dr("STKFISDISKOD").ToString.Trim
                txtstkfissevno.Text = dr("STKFISSEVNO").ToString.Trim
                txtstkfisisykod.Text = dr("STKFISISYKOD").ToString.Trim
                ' The stored source is kept as trimmed text, and the later tests against 1 and
                ' module values compare it through late-bound conversion.
                txtstkfiskaynak.EditValue = dr("STKFISKAYNAK").ToString.Trim
                txtstkfisrefno.Text = dr("STKFISREFNO").ToString.Trim
                txtstkfisrefno2.Text = dr("STKFISREFNO2").ToString.Trim
                txtstkfistrntar.EditValue = If(IsDBNull(dr("STKFISTRNTAR")), Nothing, CObj(CDate(dr("STKFISTRNTAR").ToString.Trim)))
                txtstkfistrnrefno.Text = dr("STKFISTRNREFNO").ToString.Trim
                txtStkFisTipi.Text = dr("STKFISTIPI").ToString.Trim

                ' The flag columns are compared as text, so only a stored "1" checks the box; 0,
                ' NULL or any other value leaves it unchecked.
                If dr("STKFISOTVFLAG").ToString.Trim = "1" Then
                    txtstkfisotvflag.Checked = True
                Else
                    txtstkfisotvflag.Checked = False
                End If

                If dr("STKFISTRNTIPI").ToString.Trim = "1" Then
                    txtstkfistrntipi.Checked = True
                Else
                    txtstkfistrntipi.Checked = False
                End If
                ' The text is converted implicitly to Integer; a non-numeric value raises an
                ' exception that reaches the outer handler.
                FisTipiNumarasi = dr("STKFISTIPI").ToString.Trim
                _FisTipNo = FisTipiNumarasi ' Load shows the line customer columns by it, as for a new slip
                ' The reader must be closed before CariGetir and ManageFisTip run, because an open
                ' SqlDataReader occupies the connection and another command on it would fail.
                dr.Close()
                ' Customer details load only when a code is stored; with an empty code the title
                ' field is left untouched.
                If txtstkfiscarkod.Text.Trim <> "" Then 'Cari Variş İse Cari Kart Bilgilerini Çağır
                    CariGetir(txtstkfiscarkod.Text.Trim)
                End If

                Dim Stok = New ObredexCommon.Obredex.Data.Eta.Manage.ManageFisTip(komut, FisTipiNumarasi, ObredexCommon.Obredex.Enums.Moduller.StokFis, ObredexCommon.Islemler.MasterName)
                TipGenel = Stok.ParamFisTip.StokGenel 'Parametrede Stok Grubundaki Stok Fiş Tipini Yaz.
                TipFis = Stok.ParamFisTip.Stok 'Parametrede Stok Grubundaki Stok Fiş Tipini Yaz
                ' Example: type code "ABC" and reference 125 give "Stok Fiş (ABC)(125)".
                Me.Text = "Stok Fiş (" & TipFis.STKFTKOD.ToString & ")" & "(" & txtstkfisrefno.Text.Trim & ")"

                ' Rows.Clear empties the table but keeps its columns, so Fill appends the saved
                ' lines to the schema the grid already has.
                dt.Rows.Clear()

                ' Lines come from the company database in ascending STKHARSIRANO order. The
                ' subquery adds each line's customer title as STKHARCARUNVAN, or NULL when no
                ' CARKART row matches.
                komut.CommandText = "SELECT *,(select TOP 1 CARUNVAN from CARKART WITH(NOLOCK) WHERE CARKOD=STKHARCARKOD) STKHARCARUNVAN" & vbCrLf &
                "FROM " & ObredexCommon.Islemler.SirketName & "..STKHAR WITH (NOLOCK) WHERE STKHARREFNO='" & FisRefNo & "' ORDER BY STKHARSIRANO ASC"
                Dim adapter As New SqlDataAdapter(komut)
                adapter.Fill(dt)
                GridControl1.DataSource = dt

                ' Blank rows are appended after the saved lines with the same inclusive count as a
                ' new slip: 101 AddNewRow calls when STKFTMAXSATIR is 0.
                Dim MaxSatirSayisi = If(TipFis.STKFTMAXSATIR = 0, 100, TipFis.STKFTMAXSATIR) 'Max Satır Sayısını TIP Fişten Aldır, 0 ise 100 Yap.
                For I As Integer = 0 To MaxSatirSayisi 'i ye 0 dan başla max satır sayısı kadar artır.
                    GridViewsStokFisKalem.AddNewRow() 'kalem listesine satır ekle
                Next

                txtstkfiscarkod.Focus()
                ' AltToplam runs after the padding, and empty cells count as zero. An error it
                ' rethrows reaches the outer handler below.
                AltToplam()


                'ÜST FİŞ REFNO GETİRME
                Try
                    ' Finds the upper slip's reference and shows it in txtstkfisrefno2. Errors
                    ' here are caught locally, so they do not stop the rest of the load.
                    Dim StkRefNo As Integer = 0
                    ' For source 1, the stored STKFISREFNO2 is kept when the type uses warehouses
                    ' and 0 is shown otherwise. CInt requires that text to be numeric.
                    If txtstkfiskaynak.EditValue = 1 Then
                        If TipGenel.STKGENFTDEPO = 1 Then
                            StkRefNo = CInt(txtstkfisrefno2.Text)
                        Else
                            StkRefNo = 0
                        End If
                    Else
                        ' Parameters are cleared before and after, so the shared komut carries no
                        ' @REFNO into later commands.
                        komut.Parameters.Clear()
                        komut.Parameters.AddWithValue("@REFNO", txtstkfisrefno.Text.Trim)
                        ' Only the invoice and delivery-note module values set a lookup query.
                        ' Each finds the upper slip whose stock reference column equals this
                        ' slip's reference.
                        Select Case txtstkfiskaynak.EditValue
                            Case ObredexCommon.Obredex.Enums.Moduller.FaturaFis
                                komut.CommandText = "SELECT FATFISREFNO AS REFNO FROM " & ObredexCommon.Islemler.SirketName & "..FATFIS WITH(NOLOCK) WHERE FATFISSTKREFNO=@REFNO"
                            Case ObredexCommon.Obredex.Enums.Moduller.IrsaliyeFis
                                komut.CommandText = "SELECT IRSFISREFNO AS REFNO FROM " & ObredexCommon.Islemler.SirketName & "..IRSFIS WITH(NOLOCK) WHERE IRSFISSTKREFNO=@REFNO"
                        End Select

                        dr = komut.ExecuteReader
                        ' Example: reference 125 with a FATFIS row whose FATFISSTKREFNO is 125 and
                        ' FATFISREFNO is 40 gives 40. With no match StkRefNo stays 0, and 0 is
                        ' shown.
                        If dr.Read() Then
                            StkRefNo = CInt(dr("REFNO").ToString)
                            dr.Close()
                        Else
                            dr.Close()
                        End If
                        komut.Parameters.Clear()
                    End If
                    txtstkfisrefno2.Text = StkRefNo
                Catch ex As Exception

                End Try


            Else
                ' Reached when no header matches FisRefNo. Only a message is shown, and the fields
                ' keep their previous values.
                Msg.Mesaj("Stok Fiş Bağlantısı Bulunamadı ...", True)
            End If

            ' The steps from here run on both paths, after the connection has been closed.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            lay.EventObject(GridViewsStokFisKalem, Me.Name.ToString & TipFis.STKFTNO)
            GridViewsStokFisKalem.FocusedRowHandle = 0
            GizleGoster()
            bekle = False
        Catch ex As Exception 'Hata Var İse
            ' Closing here keeps a failed load from leaving the shared connection open for the
            ' next call.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sums five quantity columns, the amount and the foreign-currency amount over every data row,
    ''' treating an empty cell as 0. It writes the sums into the total editors. Example:
    ''' STKHARMIKTAR values "2", "" and "3.5" give txttopmik 5.5.
    ''' </summary>
    Sub AltToplam()
        Try
            Dim TopMik As Decimal = 0.00
            Dim TopMik2 As Decimal = 0.00
            Dim TopMik3 As Decimal = 0.00
            Dim TopMik4 As Decimal = 0.00
            Dim TopMik5 As Decimal = 0.00

            Dim TopMal As Decimal = 0.00
            Dim TopDov As Decimal = 0.00

            For I = 0 To GridViewsStokFisKalem.DataRowCount - 1

                ' A DBNull cell gives "" from ToString, which maps to 0. Any other text goes
                ' through CDec, so non-numeric text throws.
                Dim Miktar = If(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARMIKTAR").ToString.Trim = "", 0.00D, CDec(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARMIKTAR").ToString.Trim))
                Dim Miktar2 = If(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARMIKTAR2").ToString.Trim = "", 0.00D, CDec(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARMIKTAR2").ToString.Trim))
                Dim Miktar3 = If(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARMIKTAR3").ToString.Trim = "", 0.00D, CDec(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARMIKTAR3").ToString.Trim))
                Dim Miktar4 = If(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARMIKTAR4").ToString.Trim = "", 0.00D, CDec(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARMIKTAR4").ToString.Trim))
                Dim Miktar5 = If(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARMIKTAR5").ToString.Trim = "", 0.00D, CDec(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARMIKTAR5").ToString.Trim))

                Dim Mal = If(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARTUTAR").ToString.Trim = "", 0.00D, CDec(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARTUTAR").ToString.Trim))
                Dim Dov = If(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARDOVTUTAR").ToString.Trim = "", 0.00D, CDec(GridViewsStokFisKalem.GetRowCellValue(I, "STKHARDOVTUTAR").ToString.Trim))

                TopMik = TopMik + Miktar
                TopMik2 = TopMik2 + Miktar2
                TopMik3 = TopMik3 + Miktar3
                TopMik4 = TopMik4 + Miktar4
                TopMik5 = TopMik5 + Miktar5

                TopMal = TopMal + Mal
                TopDov = TopDov + Dov

            Next
            txttopmik.EditValue = TopMik
            txttopmik2.EditValue = TopMik2
            txttopmik3.EditValue = TopMik3
            txttopmik4.EditValue = TopMik4
            txttopmik5.EditValue = TopMik5

            txttopmal.EditValue = TopMal
            txttopdov.EditValue = TopDov
            ' The foreign total also replaces the header value that EskiStkFis loaded into
            ' txtstkfisdovtop.
            txtstkfisdovtop.EditValue = TopDov
        Catch ex As Exception
            ' The exception goes back to the caller; from EskiStkFis it reaches the outer handler,
            ' which closes the connection and shows it.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The code and title fields share this handler. Only the first selected customer's trimmed
    ''' code is passed to CariGetir, which fills the customer details.
    ''' </summary>
    Private Sub Txtstkfiscarkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtstkfiscarkod.ButtonClick, txtstkfiscarunvan.ButtonClick
        Try
            Dim frm As New ObredexCariForms.FrmListCarKart(True)
            If frm.ShowDialog = DialogResult.OK Then
                CariGetir(frm.Result.Item(0).CarKod.Trim)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtstkfisozkod1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtstkfisozkod1.ButtonClick
        Try
            ' Each special-code field opens the same list form with its own first argument (6, 7
            ' or 8) and the stock slip module, then copies the first result's trimmed code.
            Dim frm As New ObredexForms.FrmListOzkod(6, ObredexCommon.Obredex.Enums.Moduller.StokFis)
            If frm.ShowDialog = DialogResult.OK Then
                txtstkfisozkod1.Text = frm.Result.Item(0).OzKod.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtstkfisozkod2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtstkfisozkod2.ButtonClick
        Try
            ' Same pattern with argument 7, writing into the second special-code field.
            Dim frm As New ObredexForms.FrmListOzkod(7, ObredexCommon.Obredex.Enums.Moduller.StokFis)
            If frm.ShowDialog = DialogResult.OK Then
                txtstkfisozkod2.Text = frm.Result.Item(0).OzKod.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtstkfisozkod3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtstkfisozkod3.ButtonClick
        Try
            ' Same pattern with argument 8, writing into the third special-code field.
            Dim frm As New ObredexForms.FrmListOzkod(8, ObredexCommon.Obredex.Enums.Moduller.StokFis)
            If frm.ShowDialog = DialogResult.OK Then
                txtstkfisozkod3.Text = frm.Result.Item(0).OzKod.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtstkfiskardepo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtstkfiskardepo.ButtonClick
        Try
            ' The first chosen warehouse's trimmed code becomes the counter warehouse.
            Dim frm As New ObredexForms.FrmListDepo
            If frm.ShowDialog = DialogResult.OK Then
                txtstkfiskardepo.Text = frm.Result.Item(0).DepKod.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtstkfispartikod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtstkfispartikod.ButtonClick
        Try
            ' Unlike the other pickers, the party code is copied without trimming, and an
            ' exception here shows no message.
            Dim frm As New FrmListParti(True)
            If frm.ShowDialog() = DialogResult.OK Then txtstkfispartikod.Text = frm.Result(0).PartiKod

        Catch ex As Exception

        End Try
    End Sub

End Class
