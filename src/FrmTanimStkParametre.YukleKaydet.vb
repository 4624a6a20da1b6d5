' Loads and saves stock definitions kept in SQL Server tables under the database named by
' SirketName. The definitions form a chain: stock types, their sub-headings, and each
' sub-heading's contents, plus the brands and code counters of each stock type. Loading cascades
' down the chain, and each level rebinds its grid and then loads the level below for the newly
' focused row. The shared Yukleniyor flag stops the FocusedRowChanged handlers from reloading
' while a grid is rebound. Optional columns depend on the AktarimKurulu, EkHedeflerKurulu and
' KdvAyariKurulu flags, and every query selects only the columns those flags allow. Each save
' handler commits the grid edit, calls the matching save routine, and then reloads so that new
' rows get their database IDs.
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Islemler

Partial Public Class FrmTanimStkParametre
    Inherits XtraForm

    Private Sub AktarimSutunlariniAyarla()
        ' Stock type and sub-heading columns used by the transfer feature are shown, and offered
        ' in the column chooser, exactly when AktarimKurulu is set.
        For Each sutun In {ColTuruYogunluk, ColTuruAgirlikBirimi, ColTuruAdetBirimi,
                           ColAltOlcuHedefi, ColAltOzKodHedefi}
            sutun.Visible = AktarimKurulu
            sutun.OptionsColumn.ShowInCustomizationForm = AktarimKurulu
        Next

        ' Content measure columns always start hidden. IcerikAktarimSutunlariniAyarla later shows
        ' only the ones matching the focused sub-heading's target.
        For Each sutun In {ColIcerikEn, ColIcerikBoy, ColIcerikKalinlik, ColIcerikOzKod,
                           ColIcerikHacim, ColIcerikAgirlik}
            sutun.Visible = False
            sutun.OptionsColumn.ShowInCustomizationForm = AktarimKurulu
        Next
        ' Volume and weight also need EkHedeflerKurulu, so these two lines override what the loop
        ' above set for them.
        ColIcerikHacim.OptionsColumn.ShowInCustomizationForm = EkHedeflerKurulu
        ColIcerikAgirlik.OptionsColumn.ShowInCustomizationForm = EkHedeflerKurulu

        ' Without the transfer feature no editors are built and STKBIRIM is never queried.
        If Not AktarimKurulu Then Return

        ColTuruYogunluk.ToolTip =
            "Pozitif değer, ölçüler mm olarak girildiğinde KG/AD dönüşümünü hesaplar. " & _
            "0 hesabı kapatır."

        'Birim sütunları sabit birim koduna kalmasın: kullanıcı STKBIRIM kartına göre seçer.
        Dim birimler As New DataTable()
        ' Each query in this file opens its own connection from Command's connection string, and
        ' the adapter opens and closes it around Fill.
        Using baglanti As New SqlConnection(Command.Connection.ConnectionString)
            Using da As New SqlDataAdapter("SELECT RTRIM(STKBIRIMKOD) AS KOD FROM " & _
                           SirketName & "..STKBIRIM ORDER BY STKBIRIMKOD", baglanti)
                da.Fill(birimler)
            End Using
        End Using
        ' One lookup editor serves both unit columns and lists every code in STKBIRIM. The empty
        ' NullText shows a blank cell for a null unit.
        Dim birimEdit As New RepositoryItemLookUpEdit With {
            .DataSource = birimler,
            .ValueMember = "KOD",
            .DisplayMember = "KOD",
            .NullText = ""}
        birimEdit.Columns.Add(New LookUpColumnInfo("KOD", "Birim"))
        GridStokTuru.RepositoryItems.Add(birimEdit)
        ColTuruAgirlikBirimi.Caption = "Birim 1"
        ColTuruAgirlikBirimi.ColumnEdit = birimEdit
        ColTuruAgirlikBirimi.ToolTip =
            "Stok kartının ana birimi. Plaka ağırlığı hesabında kilogramı temsil " & _
            "eden kodu seçin."
        ColTuruAdetBirimi.Caption = "Birim 2"
        ColTuruAdetBirimi.ColumnEdit = birimEdit
        ColTuruAdetBirimi.ToolTip =
            "Stok kartının ikinci birimi. Plaka ağırlığı hesabında bir plakayı temsil " & _
            "eden adet kodunu seçin."

        ' The item values 0 to 6 are the integers stored in OLCUHEDEF. Values 3 to 6 are offered
        ' only when EkHedeflerKurulu is set, matching the hacim and ağırlık columns selected by
        ' DegerleriGetir.
        Dim olcuEdit As New RepositoryItemImageComboBox
        olcuEdit.Items.Add(New ImageComboBoxItem("Aktarım yok", 0, -1))
        olcuEdit.Items.Add(New ImageComboBoxItem("Kalınlık", 1, -1))
        olcuEdit.Items.Add(New ImageComboBoxItem("En ve boy", 2, -1))
        If EkHedeflerKurulu Then
            olcuEdit.Items.Add(New ImageComboBoxItem("En", 3, -1))
            olcuEdit.Items.Add(New ImageComboBoxItem("Boy", 4, -1))
            olcuEdit.Items.Add(New ImageComboBoxItem("Hacim (m³)", 5, -1))
            olcuEdit.Items.Add(New ImageComboBoxItem("Ağırlık (kg)", 6, -1))
        End If
        GridAltBaslik.RepositoryItems.Add(olcuEdit)
        ColAltOlcuHedefi.ColumnEdit = olcuEdit

        ' OZKODHEDEF uses 0 for no transfer and 1 to 5 for the special code groups. MetinHedefleri
        ' entries follow from 6, so index 0 is stored as 6 and index 2 as 8.
        Dim metinEdit As New RepositoryItemImageComboBox
        metinEdit.Items.Add(New ImageComboBoxItem("Aktarım yok", 0, -1))
        For kod As Integer = 1 To 5
            metinEdit.Items.Add(New ImageComboBoxItem("Özel Kod " & kod, kod, -1))
        Next
        If EkHedeflerKurulu Then
            For idx As Integer = 0 To StokParametreAktarimi.MetinHedefleri.Length - 1
                metinEdit.Items.Add(New ImageComboBoxItem(StokParametreAktarimi.MetinHedefleri(idx), idx + 6, -1))
            Next
        End If
        GridAltBaslik.RepositoryItems.Add(metinEdit)
        ColAltOzKodHedefi.ColumnEdit = metinEdit

        ColIcerikOzKod.ToolTip =
            "Bu parametre için seçilen özel kod grubundaki karşılığı."
        ' EtaKodSecimi is created here without a data source. IcerikAktarimSutunlariniAyarla fills
        ' it again for each focused sub-heading, because the code list depends on that
        ' sub-heading's target.
        EtaKodSecimi = New RepositoryItemLookUpEdit With {
            .ValueMember = "KOD",
            .DisplayMember = "KOD",
            .NullText = ""}
        EtaKodSecimi.Columns.Add(New LookUpColumnInfo("KOD", "Özel Kod"))
        EtaKodSecimi.Columns.Add(New LookUpColumnInfo("ACIKLAMA", "Açıklama"))
        EtaKodSecimi.PopupWidth = 380
        GridIcerik.RepositoryItems.Add(EtaKodSecimi)
        ColIcerikOzKod.ColumnEdit = EtaKodSecimi
    End Sub

    ''' <summary>
    ''' StokTurleriniYukle cascades to sub-headings, contents and brands. Counters are separate and
    ''' are loaded afterwards.
    ''' </summary>
    Private Sub TumunuYukle()
        StokTurleriniYukle()
        SayaclariYukle()
    End Sub

    Private Sub StokTurleriniYukle()
        ' Rebinding the grid and setting its focus raise FocusedRowChanged. The flag makes
        ' StokTuruDegisti ignore those events, and Finally clears it even if the query throws.
        Yukleniyor = True
        Try
            StokTurleri = StokTurleriniGetir()
            GridStokTuru.DataSource = StokTurleri
            If ViewStokTuru.DataRowCount > 0 Then
                ViewStokTuru.FocusedRowHandle = 0
            Else
                ' An empty table leaves no row focused rather than a stale handle.
                ViewStokTuru.FocusedRowHandle = GridControl.InvalidRowHandle
            End If
        Finally
            Yukleniyor = False
        End Try

        ' The child levels are loaded once here, after the flag is cleared, for whichever stock
        ' type is now focused.
        AltBasliklariYukle(SeciliStokTuruID, 0)
        StokTuruMarkalariniYukle(SeciliStokTuruID)
    End Sub

    ''' <summary>
    ''' odakParametreID lets a caller keep focus on a given sub-heading after a reload. The default
    ''' 0 means focus the first row.
    ''' </summary>
    Private Sub AltBasliklariYukle(ByVal StokTuruID As Integer, Optional ByVal odakParametreID As Integer = 0)
        Yukleniyor = True
        Try
            Parametreler = ParametreleriGetir(StokTuruID)
            GridAltBaslik.DataSource = Parametreler

            ' LocateByValue returns a negative handle when the ID is absent. Int32.MinValue stands
            ' in when no ID was requested, so both cases fall through to the first row, or to no
            ' row if the table is empty.
            Dim IstenenIndeks As Integer = If(odakParametreID > 0,
                                              ViewAltBaslik.LocateByValue("ID", odakParametreID), Int32.MinValue)
            If IstenenIndeks >= 0 Then
                ViewAltBaslik.FocusedRowHandle = IstenenIndeks
            ElseIf ViewAltBaslik.DataRowCount > 0 Then
                ViewAltBaslik.FocusedRowHandle = 0
            Else
                ViewAltBaslik.FocusedRowHandle = GridControl.InvalidRowHandle
            End If
            ' The group title carries the focused stock type's text and, when the transfer columns
            ' are missing, a hint that the company database needs an update.
            GrpAltBasliklar.Text = "2. Alt Başlıklar" & SeciliStokTuruMetni() & _
                If(AktarimKurulu, "", " · Sütun aktarımı için firma veritabanı güncellemesi gerekli")
        Finally
            Yukleniyor = False
        End Try

        ' Contents follow the focused sub-heading and load only after Yukleniyor is cleared.
        IcerikleriYukle(SeciliParametreID)
    End Sub

    Private Sub IcerikleriYukle(ByVal ParametreID As Integer)
        Yukleniyor = True
        Try
            Degerler = DegerleriGetir(ParametreID)
            ' The columns are set up before the data source is bound, while ViewAltBaslik still
            ' holds the sub-heading the contents belong to.
            If AktarimKurulu Then IcerikAktarimSutunlariniAyarla(ParametreID)
            GridIcerik.DataSource = Degerler

            If ViewIcerik.DataRowCount > 0 Then
                ViewIcerik.FocusedRowHandle = 0
            Else
                ViewIcerik.FocusedRowHandle = GridControl.InvalidRowHandle
            End If
            GrpIcerikler.Text = "3. Alt Başlık İçerikleri" & SeciliParametreMetni()
        Finally
            Yukleniyor = False
        End Try
    End Sub

    'Alt başlığın hedef alanına göre sütunlar değişir; veri lookup'ı yalnız "Özel Kod" seçiliyse bağlanır.
    Private Sub IcerikAktarimSutunlariniAyarla(ByVal parametreID As Integer)
        ' With no saved sub-heading (ID 0 or less) or no focused row, olcu and ozKodHedef stay
        ' zero, which is the "Aktarım yok" value in both combo editors.
        Dim altBaslik As DataRow = ViewAltBaslik.GetFocusedDataRow()
        Dim olcu As StokOlcuHedefi
        Dim ozKodHedef As Integer
        If parametreID > 0 AndAlso altBaslik IsNot Nothing Then
            olcu = CType(CInt(altBaslik("OLCUHEDEF")), StokOlcuHedefi)
            ozKodHedef = CInt(altBaslik("OZKODHEDEF"))
        End If

        ' The En column shows for both the "En ve boy" and "En" targets, and the Boy column for
        ' both "En ve boy" and "Boy". Each of the other targets shows a single column.
        ColIcerikEn.Visible = olcu = StokOlcuHedefi.EnBoy OrElse olcu = StokOlcuHedefi.En
        ColIcerikBoy.Visible = olcu = StokOlcuHedefi.EnBoy OrElse olcu = StokOlcuHedefi.Boy
        ColIcerikKalinlik.Visible = olcu = StokOlcuHedefi.Kalinlik
        ' Volume and weight also need EkHedeflerKurulu, because only then does DegerleriGetir
        ' select OLCUHACIM and OLCUAGIRLIK.
        ColIcerikHacim.Visible = EkHedeflerKurulu AndAlso olcu = StokOlcuHedefi.Hacim
        ColIcerikAgirlik.Visible = EkHedeflerKurulu AndAlso olcu = StokOlcuHedefi.Agirlik
        ColIcerikOzKod.Visible = StokParametreAktarimi.OzelKodHedefi(ozKodHedef)

        ' When the target is not a special code group, the lookup is unbound so it cannot offer a
        ' previous sub-heading's codes.
        If Not StokParametreAktarimi.OzelKodHedefi(ozKodHedef) Then
            EtaKodSecimi.DataSource = Nothing
            Return
        End If

        'Kod listesi her alt başlık değişiminde hedefe göre yeniden üretilir;
        'başına eklenen boş satır "Aktarım yok" seçeneğini sağlar.
        Dim kodlar As New DataTable()
        Using baglanti As New SqlConnection(Command.Connection.ConnectionString)
            Using da As New SqlCommand("SELECT RTRIM(OZKODKODU) AS KOD, OZKODACIKLAMA AS ACIKLAMA " & _
                           "FROM " & SirketName & "..OZELKOD " & _
                           "WHERE OZKODMODUL=@Modul AND OZKODKONU=@Konu ORDER BY OZKODKODU", baglanti)
                ' The module is fixed at 1, and the topic comes from OzKodKonusu for the chosen
                ' target. The values go in as parameters instead of being joined into the SQL
                ' text.
                da.Parameters.Add("@Modul", SqlDbType.Int).Value = 1
                da.Parameters.Add("@Konu", SqlDbType.Int).Value = StokParametreAktarimi.OzKodKonusu(ozKodHedef)
                Using batdata As New SqlDataAdapter(da)
                    batdata.Fill(kodlar)
                End Using
            End Using
        End Using
        Dim bosKod As DataRow = kodlar.NewRow()
        bosKod("KOD") = ""
        bosKod("ACIKLAMA") = "Aktarım yok"
        ' InsertAt puts the blank row first, ahead of the rows the query ordered, and its empty
        ' KOD is the value stored when no transfer is wanted.
        kodlar.Rows.InsertAt(bosKod, 0)
        EtaKodSecimi.DataSource = kodlar
    End Sub

    Private Sub SayaclariYukle()
        ' The counter grid is rebound to a freshly queried table on every full reload.
        GridSayac.DataSource = SayaclariGetir()
    End Sub

    Private Function StokTurleriniGetir() As DataTable
        Dim tablo As New DataTable
        Using baglanti As New SqlConnection(Command.Connection.ConnectionString)
            Using komut As New SqlCommand
                komut.Connection = baglanti
                ' AD is selected twice, the second time as ACIKLAMA. Optional columns are appended
                ' only when their feature flag is set, so the statement never names a column an
                ' older company database may not have. Rows are ordered by SIRA, then KOD.
                komut.CommandText = _
                    "SELECT ID,KOD,AD,AD AS ACIKLAMA,KODONEKI,SAYACHANE,BASLANGICNO,SIRA,CINSSERBEST,AKTIF" & _
                    If(AktarimKurulu, ",AGIRLIKYOGUNLUK,AGIRLIKBIRIM,ADETBIRIM", "") & _
                    If(KdvAyariKurulu, ",VARSAYILANKDVNO", "") & _
                    " FROM " & SirketName & "..TSTKTURU" & _
                    " ORDER BY SIRA,KOD"
                Using batdata As New SqlDataAdapter(komut)
                    batdata.Fill(tablo)
                End Using
            End Using
        End Using
        Return tablo
    End Function

    Private Function ParametreleriGetir(ByVal StokTuruID As Integer) As DataTable
        Dim tablo As New DataTable
        Using baglanti As New SqlConnection(Command.Connection.ConnectionString)
            Using komut As New SqlCommand
                komut.Connection = baglanti
                ' OLCUHEDEF and OZKODHEDEF are read only with AktarimKurulu.
                ' IcerikAktarimSutunlariniAyarla reads these fields from the focused row, and only
                ' under that same flag.
                komut.CommandText = _
                    "SELECT ID,STKTURUID,AD,SIRA,CINSONCELIK,CINSEEKLE,ZORUNLU,AKTIF" & _
                    If(AktarimKurulu, ",OLCUHEDEF,OZKODHEDEF", "") & _
                    " FROM " & SirketName & "..TSTKPARAMETRE" & _
                    " WHERE STKTURUID=@STKTURUID" & _
                    " ORDER BY SIRA,ID"
                ' An ID of 0 or less returns an empty table, which still carries the selected
                ' columns for the grid.
                komut.Parameters.Add("@STKTURUID", SqlDbType.Int).Value = StokTuruID
                Using batdata As New SqlDataAdapter(komut)
                    batdata.Fill(tablo)
                End Using
            End Using
        End Using
        Return tablo
    End Function

    Private Function DegerleriGetir(ByVal ParametreID As Integer) As DataTable
        Dim tablo As New DataTable
        Using baglanti As New SqlConnection(Command.Connection.ConnectionString)
            Using komut As New SqlCommand
                komut.Connection = baglanti
                ' The two column groups match the flags the grid checks before showing the
                ' measure, volume, weight and special code columns.
                komut.CommandText = _
                    "SELECT ID,PARAMETREID,KOD,ACIKLAMA,SIRA,AKTIF" & _
                    If(AktarimKurulu, ",OLCUEN,OLCUBOY,OLCUKALINLIK,ETAOZKOD", "") & _
                    If(EkHedeflerKurulu, ",OLCUHACIM,OLCUAGIRLIK", "") & _
                    " FROM " & SirketName & "..TSTKPARAMETREDEGER" & _
                    " WHERE PARAMETREID=@PARAMETREID" & _
                    " ORDER BY SIRA,KOD"
                komut.Parameters.Add("@PARAMETREID", SqlDbType.Int).Value = ParametreID
                Using batdata As New SqlDataAdapter(komut)
                    batdata.Fill(tablo)
                End Using
            End Using
        End Using
        Return tablo
    End Function

    Private Function SayaclariGetir() As DataTable
        Dim tablo As New DataTable
        Using baglanti As New SqlConnection(Command.Connection.ConnectionString)
            Using komut As New SqlCommand
                komut.Connection = baglanti
                ' The inner join keeps only counters whose stock type still exists, and orders
                ' them by that type's SIRA and KOD.
                komut.CommandText = _
                    "SELECT S.ID,T.KOD,T.AD,T.KODONEKI,S.SONNUMARA,S.GUNCELLEMETARIHI" & _
                    " FROM " & SirketName & "..TSTKKODSAYAC S" & _
                    " INNER JOIN " & SirketName & "..TSTKTURU T ON T.ID=S.STKTURUID" & _
                    " ORDER BY T.SIRA,T.KOD"
                Using batdata As New SqlDataAdapter(komut)
                    batdata.Fill(tablo)
                End Using
            End Using
        End Using
        Return tablo
    End Function

    Private Sub StokTuruDegisti() Handles ViewStokTuru.FocusedRowChanged
        ' Ignored during a programmatic reload. Otherwise a new stock type reloads its
        ' sub-headings, with focus on the first one, and its brands.
        If Yukleniyor Then Return
        AltBasliklariYukle(SeciliStokTuruID, 0)
        StokTuruMarkalariniYukle(SeciliStokTuruID)
    End Sub

    Private Sub AltBaslikDegisti() Handles ViewAltBaslik.FocusedRowChanged
        ' Ignored during a programmatic reload, so contents load only once per user focus change.
        If Yukleniyor Then Return
        IcerikleriYukle(SeciliParametreID)
    End Sub

    Private Sub StokTuruYeniSatir(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles ViewStokTuru.InitNewRow
        ' New stock types default to a counter width of 6 starting at number 1. Math.Max keeps
        ' SIRA at least 1, so an empty grid gives SIRA 1.
        ViewStokTuru.SetRowCellValue(e.RowHandle, "SAYACHANE", 6)
        ViewStokTuru.SetRowCellValue(e.RowHandle, "BASLANGICNO", 1)
        ViewStokTuru.SetRowCellValue(e.RowHandle, "SIRA", Math.Max(1, ViewStokTuru.DataRowCount))
        ViewStokTuru.SetRowCellValue(e.RowHandle, "CINSSERBEST", False)
        If AktarimKurulu Then
            ' AGIRLIKYOGUNLUK exists only with the transfer columns. Its default 0 leaves the
            ' KG/AD conversion off, as the column tooltip describes.
            ViewStokTuru.SetRowCellValue(e.RowHandle, "AGIRLIKYOGUNLUK", 0D)
        End If
        ViewStokTuru.SetRowCellValue(e.RowHandle, "AKTIF", True)
    End Sub

    Private Sub AltBaslikYeniSatir(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles ViewAltBaslik.InitNewRow
        ' A new sub-heading is tied to the stock type focused when the row is created.
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "STKTURUID", SeciliStokTuruID)
        Dim sira As Integer = Math.Max(1, ViewAltBaslik.DataRowCount)
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "SIRA", sira)
        ' The default CINSONCELIK is ten times SIRA; for example, SIRA 3 gives 30.
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "CINSONCELIK", sira * 10)
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "CINSEEKLE", True)
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "ZORUNLU", True)
        If AktarimKurulu Then
            ' Zero in both fields is the "Aktarım yok" item of the combo editors.
            ViewAltBaslik.SetRowCellValue(e.RowHandle, "OLCUHEDEF", 0)
            ViewAltBaslik.SetRowCellValue(e.RowHandle, "OZKODHEDEF", 0)
        End If
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "AKTIF", True)
    End Sub

    Private Sub IcerikYeniSatir(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles ViewIcerik.InitNewRow
        ' A new content row is tied to the sub-heading focused when the row is created.
        ViewIcerik.SetRowCellValue(e.RowHandle, "PARAMETREID", SeciliParametreID)
        ViewIcerik.SetRowCellValue(e.RowHandle, "SIRA", Math.Max(1, ViewIcerik.DataRowCount))
        ViewIcerik.SetRowCellValue(e.RowHandle, "AKTIF", True)
    End Sub

    Private Sub MarkaYeniSatir(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles ViewStokTuruMarka.InitNewRow
        ViewStokTuruMarka.SetRowCellValue(e.RowHandle, "SIRA", Math.Max(1, ViewStokTuruMarka.DataRowCount))
    End Sub

    ''' <summary>
    ''' Each call replaces StokTuruMarkalari with a new table, so edits that were not saved are
    ''' discarded when the focused stock type changes.
    ''' </summary>
    Private Sub StokTuruMarkalariniYukle(ByVal StokTuruID As Integer)
        StokTuruMarkalari = New DataTable
        Using baglanti As New SqlConnection(Command.Connection.ConnectionString)
            Using komut As New SqlCommand
                komut.Connection = baglanti
                komut.CommandText =
                    "SELECT ID,STKTURUID,AD,SIRA" &
                    " FROM " & SirketName & "..TSTKTURUMARKA" &
                    " WHERE STKTURUID=@STKTURUID" &
                    " ORDER BY SIRA,ID"
                komut.Parameters.Add("@STKTURUID", SqlDbType.Int).Value = StokTuruID
                Using batdata As New SqlDataAdapter(komut)
                    batdata.Fill(StokTuruMarkalari)
                End Using
            End Using
        End Using
        GridStokTuruMarka.DataSource = StokTuruMarkalari
        ' The group title carries the focused stock type's text.
        GrpStokTuruMarkalari.Text = "4. Stok Türüne Bağlı Markalar" & SeciliStokTuruMetni()
    End Sub

    Private Sub StokTuruMarkaSil(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnStokTuruMarkaSil.ItemClick
        If ViewStokTuruMarka.FocusedRowHandle < 0 Then Return
        ' The row is only removed from the grid here. The removal reaches the database when the
        ' brands are saved.
        If Msg.Sor("Seçili marka bu stok türünden çıkarılsın mı? Kaydet ile uygulanacaktır.", False) <> Windows.Forms.DialogResult.OK Then Return

        ViewStokTuruMarka.DeleteRow(ViewStokTuruMarka.FocusedRowHandle)
    End Sub

    Private Sub StokTuruMarkaKaydet(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnStokTuruMarkaKaydet.ItemClick
        ' Brands hang under a saved stock type, like the sub-headings.
        Dim StokTuruID As Integer = SeciliStokTuruID
        ' A stock type that is not yet saved (ID 0 or less) cannot own brands.
        If StokTuruID <= 0 Then
            BilgiGoster("Önce stok türünü kaydedip seçin.")
            Return
        End If

        Try
            ' PostEditor pushes the value from any open cell editor into the row. If
            ' UpdateCurrentRow fails validation, nothing is saved.
            ViewStokTuruMarka.PostEditor()
            If Not ViewStokTuruMarka.UpdateCurrentRow() Then Return
            StokTuruMarkalariniKaydet(StokTuruID)
            ' The reload gives new rows their IDs and resets RowState.
            StokTuruMarkalariniYukle(StokTuruID)
            BilgiGoster("Seçili stok türünün markaları kaydedildi.")
        Catch ex As Exception
            HataGoster("Markalar kaydedilemedi.", ex)
        End Try
    End Sub

    Private Sub StokTuruKaydet(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnStokTuruKaydet.ItemClick
        Try
            ' Pushes any open editor value and ends the current row edit before saving. A failed
            ' validation stops the save.
            ViewStokTuru.PostEditor()
            If Not ViewStokTuru.UpdateCurrentRow() Then Return
            StokTurleriniKaydet()
            ' The reload also refreshes every child level from the database for the stock type
            ' then focused.
            StokTurleriniYukle()
            BilgiGoster("Stok türleri kaydedildi.")
        Catch ex As Exception
            HataGoster("Stok türleri kaydedilemedi.", ex)
        End Try
    End Sub

    Private Sub AltBaslikKaydet(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnAltBaslikKaydet.ItemClick
        ' Sub-headings can only be saved under a stock type that already has a database ID.
        Dim StokTuruID As Integer = SeciliStokTuruID
        If StokTuruID <= 0 Then
            BilgiGoster("Önce stok türünü kaydedip seçin.")
            Return
        End If

        Try
            ViewAltBaslik.PostEditor()
            If Not ViewAltBaslik.UpdateCurrentRow() Then Return
            ' The focused ID is captured before saving so the reload can bring focus back to the
            ' same sub-heading. If it is not found, focus falls back to the first row.
            Dim secilenId As Integer = SeciliParametreID
            ParametreleriKaydet(StokTuruID)
            AltBasliklariYukle(StokTuruID, secilenId)
            BilgiGoster("Seçili stok türünün alt başlıkları kaydedildi.")
        Catch ex As Exception
            HataGoster("Alt başlıklar kaydedilemedi.", ex)
        End Try
    End Sub

    Private Sub IcerikKaydet(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnIcerikKaydet.ItemClick
        Dim parametreID As Integer = SeciliParametreID
        ' Contents need a saved sub-heading to hold as their PARAMETREID.
        If parametreID <= 0 Then
            BilgiGoster("Önce alt başlığı kaydedip seçin.")
            Return
        End If

        Try
            ViewIcerik.PostEditor()
            If Not ViewIcerik.UpdateCurrentRow() Then Return
            ' The reload restores the first row focus and the column setup for this sub-heading.
            DegerleriKaydet(parametreID)
            IcerikleriYukle(parametreID)
            BilgiGoster("Alt başlık içerikleri kaydedildi.")
        Catch ex As Exception
            HataGoster("Alt başlık içerikleri kaydedilemedi.", ex)
        End Try
    End Sub

    Private Sub StokTuruSil(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnStokTuruSil.ItemClick
        ' A negative handle means no data row is focused, so there is nothing to delete.
        If ViewStokTuru.FocusedRowHandle < 0 Then Return
        If Msg.Sor("Seçili stok türü, alt başlıkları, içerikleri ve sayacı silinsin mi?", False) <> Windows.Forms.DialogResult.OK Then Return

        Try
            ' Unlike brands, a deleted stock type is saved at once. The full reload then refreshes
            ' the counters as well.
            ViewStokTuru.DeleteRow(ViewStokTuru.FocusedRowHandle)
            StokTurleriniKaydet()
            TumunuYukle()
        Catch ex As Exception
            HataGoster("Stok türü silinemedi.", ex)
        End Try
    End Sub

    Private Sub AltBaslikSil(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnAltBaslikSil.ItemClick
        If ViewAltBaslik.FocusedRowHandle < 0 Then Return
        If Msg.Sor("Seçili alt başlık ve ona bağlı içerikler silinsin mi?", False) <> Windows.Forms.DialogResult.OK Then Return

        Try
            Dim StokTuruID As Integer = SeciliStokTuruID
            ' The ID is checked only after the user confirms. A missing stock type returns before
            ' any row is deleted.
            If StokTuruID <= 0 Then
                BilgiGoster("Önce stok türünü kaydedip seçin.")
                Return
            End If
            ' The row is deleted in the grid and saved at once. The reload then focuses the first
            ' remaining sub-heading.
            ViewAltBaslik.DeleteRow(ViewAltBaslik.FocusedRowHandle)
            ParametreleriKaydet(StokTuruID)
            AltBasliklariYukle(StokTuruID, 0)
        Catch ex As Exception
            HataGoster("Alt başlık silinemedi.", ex)
        End Try
    End Sub

    Private Sub IcerikSil(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnIcerikSil.ItemClick
        If ViewIcerik.FocusedRowHandle < 0 Then Return
        If Msg.Sor("Seçili içerik silinsin mi?", False) <> Windows.Forms.DialogResult.OK Then Return

        Try
            Dim ParametreID As Integer = SeciliParametreID
            ' The check comes before DeleteRow, so without a saved sub-heading the grid stays
            ' unchanged.
            If ParametreID <= 0 Then
                BilgiGoster("Önce alt başlığı kaydedip seçin.")
                Return
            End If
            ' The deletion is saved at once, and the contents grid is then reloaded for the same
            ' sub-heading.
            ViewIcerik.DeleteRow(ViewIcerik.FocusedRowHandle)
            DegerleriKaydet(ParametreID)
            IcerikleriYukle(ParametreID)
        Catch ex As Exception
            HataGoster("İçerik silinemedi.", ex)
        End Try
    End Sub

    Private Sub YenileTiklandi(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnYenile.ItemClick
        Try
            ' A full reload drops any unsaved grid edits and re-queries every level, including
            ' counters. Errors from the queries are shown instead of being thrown.
            TumunuYukle()
        Catch ex As Exception
            HataGoster("Tanımlar yenilenemedi.", ex)
        End Try
    End Sub

    Private Sub KapatTiklandi(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnKapat.ItemClick
        MyBase.Close()
    End Sub

End Class
