' Edits the stock-code definitions kept in the company database: stock types, the sub-headings
' (parameters) under each type, the contents (values) under each sub-heading, the brands bound to
' each type, and a read-only list of per-type code counters. Each list is read into its own
' DataTable and bound to a DevExpress grid. Focusing a row in a parent grid reloads its children:
' types drive sub-headings and brands, and sub-headings drive contents. Edits stay in the
' DataTables until the matching save button runs. Each save walks the table's row states, issues
' INSERT, UPDATE or DELETE statements inside one transaction, and then reloads from the database.
' The Yukleniyor flag is raised while a grid is refilled so that focus-change handlers skip their
' loads; the children are then loaded once, explicitly, after the flag is cleared.
Imports Convert = System.Convert
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon

''' <summary>
''' Stok kodu üretiminde kullanılacak stok türü, alt başlık ve içerik tanımlarını yönetir.
''' </summary>
Public Class FrmTanimStkKod
    ''' <summary>
    ''' Shared message helper; every question, information and error box on this form goes through
    ''' it.
    ''' </summary>
    Private ReadOnly Msg As New Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Stock types bound to GridStokTuru; it is replaced on every reload, and StokTurleriniKaydet
    ''' reads its row states to decide what to write.
    ''' </summary>
    Private StokTurleri As DataTable
    ''' <summary>
    ''' Sub-headings of the focused stock type; it is reloaded whenever the focused type changes, so
    ''' pending edits here are lost on a type switch.
    ''' </summary>
    Private Parametreler As DataTable
    ''' <summary>
    ''' Contents of the focused sub-heading; like Parametreler, it is replaced whenever the parent
    ''' focus changes.
    ''' </summary>
    Private Degerler As DataTable
    ''' <summary>
    ''' Brands of the focused stock type; it is filled directly by StokTuruMarkalariniYukle and
    ''' saved by StokTuruMarkaKaydet.
    ''' </summary>
    Private StokTuruMarkalari As DataTable
    ''' <summary>
    ''' True while a grid's DataSource and focus are being reset, so that the FocusedRowChanged
    ''' handlers return at once instead of reloading children mid-refill.
    ''' </summary>
    Private Yukleniyor As Boolean

    Public Sub New()
        InitializeComponent()
        ' The brand save button is wired here rather than with a Handles clause; the effect is the
        ' same, a click runs StokTuruMarkaKaydet.
        AddHandler BtnStokTuruMarkaKaydet.ItemClick, AddressOf StokTuruMarkaKaydet
    End Sub
    ''' <summary>
    ''' Form ilk açıldığında grid ayarlarını uygular ve tüm tanımları veritabanından yeniden okur.
    ''' </summary>
    Private Sub FormYuklendi(sender As Object, e As EventArgs) Handles Me.Load
        ' Grid settings are applied before the first load, so the bound tables appear with the
        ' list and edit behaviour already in place.
        Try
            GridAyarlariniUygula()
            TumunuYukle()
        Catch ex As Exception
            ' Any database or conversion error during the first load is shown as a message, and
            ' the form stays open with whatever was bound.
            HataGoster("Tanımlar yüklenemedi.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Escape tuşuyla formu kapatır.
    ''' </summary>
    Private Sub FormTusBasildi(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape closes without saving; unsaved grid edits are simply dropped.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Tüm gridlere liste ve düzenleme ayarlarını uygular; sayaç gridi salt okunur kalır.
    ''' </summary>
    Private Sub GridAyarlariniUygula()
        Dim viewStn As New Grid(ViewStokTuru)
        viewStn.VeriListeAyar(50)
        viewStn.EditSettings()

        Dim viewAlt As New Grid(ViewAltBaslik)
        viewAlt.VeriListeAyar(50)
        viewAlt.EditSettings()

        Dim viewIcr As New Grid(ViewIcerik)
        viewIcr.VeriListeAyar(50)
        viewIcr.EditSettings()

        ' The counter grid gets the list settings but no EditSettings, and is then made
        ' non-editable, because no save path exists for counters.
        Dim viewSyc As New Grid(ViewSayac)
        viewSyc.VeriListeAyar(50)
        Me.ViewSayac.OptionsBehavior.Editable = False

        Dim viewMrk As New Grid(Me.ViewStokTuruMarka)
        viewMrk.VeriListeAyar(50)
        viewMrk.EditSettings()
    End Sub
    ''' <summary>
    ''' Sekmelerin veri kaynaklarını, sırasıyla stok türleri, alt başlıklar ve son seçili kayda göre içerikler ile sayaçları yeniler.
    ''' </summary>
    Private Sub TumunuYukle()
        ' Types are loaded first because their load cascades to sub-headings, contents and brands;
        ' counters are independent and come last.
        StokTurleriniYukle()
        SayaclariYukle()
    End Sub
    ''' <summary>
    ''' Veritabanındaki stok türü tanımlarını UI gridine aktarır ve ilk kayda odaklar.
    ''' Veri yeniden doldurulurken event tetiklenmesini engellemek için Yukleniyor bayrağı kullanılır.
    ''' </summary>
    Private Sub StokTurleriniYukle()
        ' Setting the DataSource and the focused row can fire FocusedRowChanged; the flag makes
        ' StokTuruDegisti ignore those events.
        Yukleniyor = True
        Try
            StokTurleri = StokTurleriniGetir()
            GridStokTuru.DataSource = StokTurleri
            ' An empty table gets InvalidRowHandle, so no row is focused and SeciliStokTuruID
            ' yields 0 for the child loads below.
            ViewStokTuru.FocusedRowHandle = If(ViewStokTuru.DataRowCount > 0, 0, DevExpress.XtraGrid.GridControl.InvalidRowHandle)
        Finally
            ' The flag is cleared in Finally, so a failed query cannot leave the focus handlers
            ' permanently disabled.
            Yukleniyor = False
        End Try

        ' Children are loaded here, after the flag is cleared, using the row focused above; the
        ' brand load needs no flag because nothing handles its focus changes.
        AltBasliklariYukle(SeciliStokTuruID)
        StokTuruMarkalariniYukle(SeciliStokTuruID)
    End Sub
    ''' <summary>
    ''' Verilen stok türüne ait alt başlık (parametre) listesini yükler ve altındaki içerikleri tetikler.
    ''' </summary>
    Private Sub AltBasliklariYukle(StokTuruID As Integer)
        Yukleniyor = True
        Try
            ' If no type is focused, StokTuruID is 0 and the query returns only rows stored with
            ' STOKTURUID 0.
            Parametreler = ParametreleriGetir(StokTuruID)
            GridAltBaslik.DataSource = Parametreler
            ViewAltBaslik.FocusedRowHandle = If(ViewAltBaslik.DataRowCount > 0, 0, DevExpress.XtraGrid.GridControl.InvalidRowHandle)
            ' The caption appends the focused type's code and name, for example " - HM /
            ' Hammadde", or nothing when no type is focused.
            GrpAltBasliklar.Text = "2. Alt Başlıklar" & SeciliStokTuruMetni()
        Finally
            Yukleniyor = False
        End Try

        ' Contents follow the first sub-heading focused above, giving the same cascade as
        ' StokTurleriniYukle one level down.
        IcerikleriYukle(SeciliParametreID)
    End Sub
    ''' <summary>
    ''' Verilen alt başlığa ait içerik (değer) listesini yükler.
    ''' </summary>
    Private Sub IcerikleriYukle(ParametreID As Integer)
        Yukleniyor = True
        Try
            Degerler = DegerleriGetir(ParametreID)
            GridIcerik.DataSource = Degerler
            ViewIcerik.FocusedRowHandle = If(ViewIcerik.DataRowCount > 0, 0, DevExpress.XtraGrid.GridControl.InvalidRowHandle)
            ' The caption appends the focused sub-heading's name so the user can see which parent
            ' the contents belong to.
            GrpIcerikler.Text = "3. Alt Başlık İçerikleri" & SeciliParametreMetni()
        Finally
            Yukleniyor = False
        End Try
    End Sub
    ''' <summary>
    ''' Stok türü kod sayaçlarını grid üzerinde listeler.
    ''' </summary>
    Private Sub SayaclariYukle()
        ' The counter table is not kept in a field, since nothing on the form edits or saves it.
        GridSayac.DataSource = SayaclariGetir()
    End Sub
    ''' <summary>
    ''' Stok türü tanımlarını veritabanından okur.
    ''' </summary>
    Private Function StokTurleriniGetir() As DataTable
        Dim Tablo As New DataTable()

        ' Only the connection string of the shared command is reused; each read opens its own
        ' connection, and the adapter opens and closes it around Fill.
        Using Baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Using Komut As New SqlCommand()
                Komut.Connection = Baglanti
                ' The name is returned twice, as AD and as ACIKLAMA, so a grid column bound to
                ' ACIKLAMA can show it; saving reads only AD. The database name is concatenated
                ' into the text, while filter values elsewhere go through parameters.
                Komut.CommandText = "SELECT ID,KOD,AD,AD AS ACIKLAMA,KODONEKI,SAYACHANE,BASLANGICNO,SIRA,CINSSERBEST,AKTIF FROM " & Islemler.SirketName & "..TSTKTURU ORDER BY SIRA,KOD"
                Using Adaptor As New SqlDataAdapter(Komut)
                    Adaptor.Fill(Tablo)
                End Using
            End Using
        End Using

        Return Tablo
    End Function

    ''' <summary>
    ''' Seçilen stok türüne bağlı alt başlık tanımlarını veritabanından okur.
    ''' </summary>
    Private Function ParametreleriGetir(StokTuruID As Integer) As DataTable
        Dim Tablo As New DataTable()

        Using Baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Using Komut As New SqlCommand()
                Komut.Connection = Baglanti
                Komut.CommandText = "SELECT ID,STOKTURUID,AD,SIRA,CINSONCELIK,CINSEEKLE,ZORUNLU,AKTIF FROM " & Islemler.SirketName & _
                    "..TSTKPARAMETRE WHERE STOKTURUID=@STOKTURUID ORDER BY SIRA,ID"
                ' The type ID is passed as a typed parameter rather than concatenated into the SQL
                ' text.
                Komut.Parameters.Add("@STOKTURUID", SqlDbType.Int).Value = StokTuruID

                Using Adaptor As New SqlDataAdapter(Komut)
                    Adaptor.Fill(Tablo)
                End Using
            End Using
        End Using

        Return Tablo
    End Function

    ''' <summary>
    ''' Seçilen alt başlığa bağlı içerik tanımlarını veritabanından okur.
    ''' </summary>
    Private Function DegerleriGetir(ParametreID As Integer) As DataTable
        Dim Tablo As New DataTable()

        Using Baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Using Komut As New SqlCommand()
                Komut.Connection = Baglanti
                Komut.CommandText = "SELECT ID,PARAMETREID,KOD,ACIKLAMA,SIRA,AKTIF FROM " & Islemler.SirketName & _
                    "..TSTKPARAMETREDEGER WHERE PARAMETREID=@PARAMETREID ORDER BY SIRA,KOD"
                ' Same pattern as ParametreleriGetir, filtered by the sub-heading ID instead of
                ' the type ID.
                Komut.Parameters.Add("@PARAMETREID", SqlDbType.Int).Value = ParametreID

                Using Adaptor As New SqlDataAdapter(Komut)
                    Adaptor.Fill(Tablo)
                End Using
            End Using
        End Using

        Return Tablo
    End Function

    ''' <summary>
    ''' Stok türü sayacı ile stok türü adını ve kod önekini birlikte okur.
    ''' </summary>
    Private Function SayaclariGetir() As DataTable
        Dim Tablo As New DataTable()

        Using Baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Using Komut As New SqlCommand()
                Komut.Connection = Baglanti
                ' The inner join lists only counters whose STOKTURUID matches an existing type,
                ' and sorts them by that type's order and code.
                Komut.CommandText = "SELECT S.ID,T.KOD,T.AD,T.KODONEKI,S.SONNUMARA,S.GUNCELLEMETARIHI FROM " & Islemler.SirketName & _
                    "..TSTKKODSAYAC S INNER JOIN " & Islemler.SirketName & _
                    "..TSTKTURU T ON T.ID=S.STOKTURUID ORDER BY T.SIRA,T.KOD"
                Using Adaptor As New SqlDataAdapter(Komut)
                    Adaptor.Fill(Tablo)
                End Using
            End Using
        End Using

        Return Tablo
    End Function

    ''' <summary>
    ''' Üst stok türü değişince bağlı alt başlıkları ve markaları yükler.
    ''' </summary>
    Private Sub StokTuruDegisti(sender As Object, e As FocusedRowChangedEventArgs) Handles ViewStokTuru.FocusedRowChanged
        ' During a programmatic refill the children are loaded by the refill method itself, so
        ' this handler must not load them a second time.
        If Yukleniyor Then Return
        AltBasliklariYukle(SeciliStokTuruID)
        ' Sub-headings and brands both hang off the type, so both are refreshed on every type
        ' switch; unsaved edits in either are discarded.
        StokTuruMarkalariniYukle(SeciliStokTuruID)
    End Sub
    ''' <summary>
    ''' Seçili alt başlık değişince ona bağlı içerikleri yükler.
    ''' </summary>
    Private Sub AltBaslikDegisti(sender As Object, e As FocusedRowChangedEventArgs) Handles ViewAltBaslik.FocusedRowChanged
        ' Only contents depend on the sub-heading; brands stay tied to the type.
        If Yukleniyor Then Return
        IcerikleriYukle(SeciliParametreID)
    End Sub
    ''' <summary>
    ''' Yeni stok türü satırına varsayılan kod ayarlarını ekler.
    ''' </summary>
    Private Sub StokTuruYeniSatir(sender As Object, e As InitNewRowEventArgs) Handles ViewStokTuru.InitNewRow
        ' The defaults already pass StokTurleriniKaydet's checks: a counter width of 6 lies within
        ' 1..18, and the row starts active with free type selection off.
        ViewStokTuru.SetRowCellValue(e.RowHandle, "SAYACHANE", 6)
        ViewStokTuru.SetRowCellValue(e.RowHandle, "BASLANGICNO", 1)
        ' SIRA is the current data row count, floored at 1, so an empty grid gives 1 and a grid
        ' with 4 rows gives 4.
        ViewStokTuru.SetRowCellValue(e.RowHandle, "SIRA", Math.Max(1, ViewStokTuru.DataRowCount))
        ViewStokTuru.SetRowCellValue(e.RowHandle, "CINSSERBEST", False)
        ViewStokTuru.SetRowCellValue(e.RowHandle, "AKTIF", True)
    End Sub
    ''' <summary>
    ''' Yeni alt başlık satırına seçili stok türü ve varsayılan sıra değerlerini ekler.
    ''' </summary>
    Private Sub AltBaslikYeniSatir(sender As Object, e As InitNewRowEventArgs) Handles ViewAltBaslik.InitNewRow
        ' The focused type's ID is recorded on the row, but ParametreleriKaydet binds the type ID
        ' from its own argument when inserting.
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "STOKTURUID", SeciliStokTuruID)
        Dim Sira As Integer = Math.Max(1, ViewAltBaslik.DataRowCount)
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "SIRA", Sira)
        ' The priority is ten times the order, so that values can be slotted in between later;
        ' with 3 rows, SIRA is 3 and CINSONCELIK is 30, and with none, both floor to 1 and 10.
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "CINSONCELIK", Sira * 10)
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "CINSEEKLE", True)
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "ZORUNLU", True)
        ViewAltBaslik.SetRowCellValue(e.RowHandle, "AKTIF", True)
    End Sub
    ''' <summary>
    ''' Yeni içerik satırına seçili alt başlık ve sıra değerlerini ekler.
    ''' </summary>
    Private Sub IcerikYeniSatir(sender As Object, e As InitNewRowEventArgs) Handles ViewIcerik.InitNewRow
        ' DegerleriKaydet writes PARAMETREID from its argument, so this value only affects what
        ' the grid shows before saving.
        ViewIcerik.SetRowCellValue(e.RowHandle, "PARAMETREID", SeciliParametreID)
        ViewIcerik.SetRowCellValue(e.RowHandle, "SIRA", Math.Max(1, ViewIcerik.DataRowCount))
        ViewIcerik.SetRowCellValue(e.RowHandle, "AKTIF", True)
    End Sub
    ''' <summary>
    ''' Yeni marka satırına varsayılan sıra değerini ekler.
    ''' </summary>
    Private Sub MarkaYeniSatir(sender As Object, e As InitNewRowEventArgs) Handles ViewStokTuruMarka.InitNewRow
        ' STOKTURUID is not set here; StokTuruMarkaKaydet supplies the focused type's ID for every
        ' statement.
        ViewStokTuruMarka.SetRowCellValue(e.RowHandle, "SIRA", Math.Max(1, ViewStokTuruMarka.DataRowCount))
    End Sub
    ''' <summary>
    ''' Marka listesini veritabanından okur ve gridine yükler.
    ''' </summary>
    Private Sub StokTuruMarkalariniYukle(StokTuruID As Integer)
        StokTuruMarkalari = New DataTable()

        Using Baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Using Komut As New SqlCommand()
                Komut.Connection = Baglanti
                Komut.CommandText = "SELECT ID,STOKTURUID,AD,SIRA FROM " & Islemler.SirketName & _
                    "..TSTKTURUMARKA WHERE STOKTURUID=@STOKTURUID ORDER BY SIRA,ID"
                Komut.Parameters.Add("@STOKTURUID", SqlDbType.Int).Value = StokTuruID

                Using Adaptor As New SqlDataAdapter(Komut)
                    Adaptor.Fill(StokTuruMarkalari)
                End Using
            End Using
        End Using

        GridStokTuruMarka.DataSource = StokTuruMarkalari
        GrpStokTuruMarkalari.Text = "4. Stok Türüne Bağlı Markalar" & SeciliStokTuruMetni()
    End Sub
    ''' <summary>
    ''' Seçili markayı stok türünün marka listesinden çıkarır; değişiklik kaydet ile uygulanır.
    ''' </summary>
    Private Sub StokTuruMarkaSil(sender As Object, e As ItemClickEventArgs) Handles BtnStokTuruMarkaSil.ItemClick
        ' A negative handle means no data row is focused, so there is nothing to remove.
        If ViewStokTuruMarka.FocusedRowHandle < 0 Then Return
        If Msg.Sor("Seçili marka bu stok türünden çıkarılsın mı? Kaydet ile uygulanacaktır.", False) <> DialogResult.OK Then Return
        ' DeleteRow only marks the row as Deleted, or drops it entirely if it was never saved; no
        ' SQL runs until the brand save.
        ViewStokTuruMarka.DeleteRow(ViewStokTuruMarka.FocusedRowHandle)
    End Sub
    ''' <summary>
    ''' Seçili stok türünün markalarını transaction ile kaydeder ve yeniden yükler.
    ''' </summary>
    Private Sub StokTuruMarkaKaydet(sender As Object, e As ItemClickEventArgs)
        ' The type ID is captured once, so the save and the reload afterwards use the same type
        ' even if focus changes. It is 0 for an unsaved type that has no ID yet.
        Dim StokTuruID As Integer = SeciliStokTuruID
        If StokTuruID <= 0 Then
            BilgiGoster("Önce stok türünü kaydedip seçin.")
            Return
        End If

        Try
            ' PostEditor pushes the value in an open cell editor into the row, and
            ' UpdateCurrentRow ends the row edit; if that edit is rejected, the save stops
            ' silently.
            ViewStokTuruMarka.PostEditor()
            If Not ViewStokTuruMarka.UpdateCurrentRow() Then Return
            Using Baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                Baglanti.Open()
                Using Transaction As SqlTransaction = Baglanti.BeginTransaction()
                    Try
                        For Each Kayit As DataRow In StokTuruMarkalari.Rows
                            ' Rows untouched since the last load are skipped, so only pending
                            ' changes reach the database.
                            If Kayit.RowState = DataRowState.Unchanged Then Continue For
                            Using Komut As New SqlCommand()
                                Komut.Connection = Baglanti
                                Komut.Transaction = Transaction
                                If Kayit.RowState = DataRowState.Deleted Then
                                    Komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TSTKTURUMARKA WHERE ID=@ID AND STOKTURUID=@STOKTURUID"
                                    ' A deleted DataRow's current values can't be read, so the key
                                    ' comes from the Original version.
                                    Komut.Parameters.Add("@ID", SqlDbType.Int).Value = Kayit("ID", DataRowVersion.Original)
                                Else
                                    Dim Ad As String = Convert.ToString(Kayit("AD")).Trim()
                                    ' Throwing here aborts the whole loop; the Catch below rolls
                                    ' back every statement already run for earlier rows.
                                    If Ad = "" Then Throw New Exception("Marka adı boş bırakılamaz.")
                                    If Kayit.RowState = DataRowState.Added Then
                                        Komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TSTKTURUMARKA(STOKTURUID,AD,SIRA) VALUES(@STOKTURUID,@AD,@SIRA)"
                                    Else
                                        Komut.CommandText = "UPDATE " & Islemler.SirketName & "..TSTKTURUMARKA SET AD=@AD,SIRA=@SIRA WHERE ID=@ID AND STOKTURUID=@STOKTURUID"
                                        ' The WHERE clause also matches STOKTURUID, so an update
                                        ' cannot touch a brand that belongs to another type.
                                        Komut.Parameters.Add("@ID", SqlDbType.Int).Value = Kayit("ID")
                                    End If
                                    Komut.Parameters.Add("@AD", SqlDbType.NVarChar, 100).Value = Ad
                                    ' SIRA is sent as SmallInt, so it must fit within
                                    ' -32768..32767; a blank value fails on the conversion.
                                    Komut.Parameters.Add("@SIRA", SqlDbType.SmallInt).Value = Convert.ToInt32(Kayit("SIRA"))
                                End If
                                ' The type ID is added to every statement kind: it is the owner on
                                ' INSERT and an extra filter on UPDATE and DELETE.
                                Komut.Parameters.Add("@STOKTURUID", SqlDbType.Int).Value = StokTuruID
                                Komut.ExecuteNonQuery()
                            End Using
                        Next
                        Transaction.Commit()
                    Catch
                        ' Rollback undoes the partial batch, and the rethrow reaches the outer
                        ' Catch. The DataTable keeps its row states, so the user can correct the
                        ' data and save again.
                        Transaction.Rollback()
                        Throw
                    End Try
                End Using
            End Using
            ' Reloading replaces the table with database rows, which gives inserted brands their
            ' generated IDs and resets every row to Unchanged.
            StokTuruMarkalariniYukle(StokTuruID)
            BilgiGoster("Seçili stok türünün markaları kaydedildi.")
        Catch ex As Exception
            HataGoster("Markalar kaydedilemedi.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Stok türü tanımlarını kaydeder ve yeniden yükler.
    ''' </summary>
    Private Sub StokTuruKaydet(sender As Object, e As ItemClickEventArgs) Handles BtnStokTuruKaydet.ItemClick
        Try
            ViewStokTuru.PostEditor()
            ' A failed row validation leaves the pending edit in place and skips the save.
            If Not ViewStokTuru.UpdateCurrentRow() Then Return
            StokTurleriniKaydet()
            ' The reload refocuses the first type and cascades through every child grid.
            StokTurleriniYukle()
            BilgiGoster("Stok türleri kaydedildi.")
        Catch ex As Exception
            HataGoster("Stok türleri kaydedilemedi.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Alt başlıkları stok türüne bağlayarak kaydeder.
    ''' </summary>
    Private Sub AltBaslikKaydet(sender As Object, e As ItemClickEventArgs) Handles BtnAltBaslikKaydet.ItemClick
        ' The sub-headings are saved under the focused type; an unsaved type has no ID and yields
        ' 0, which is refused here.
        Dim StokTuruID As Integer = SeciliStokTuruID
        If StokTuruID <= 0 Then
            BilgiGoster("Önce stok türünü kaydedip seçin.")
            Return
        End If

        Try
            ViewAltBaslik.PostEditor()
            If Not ViewAltBaslik.UpdateCurrentRow() Then Return
            ParametreleriKaydet(StokTuruID)
            ' Reloading picks up generated IDs and triggers a contents load for the first
            ' sub-heading.
            AltBasliklariYukle(StokTuruID)
            BilgiGoster("Seçili stok türünün alt başlıkları kaydedildi.")
        Catch ex As Exception
            HataGoster("Alt başlıklar kaydedilemedi.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Alt başlık içeriklerini seçilen alt başlık altına kaydeder.
    ''' </summary>
    Private Sub IcerikKaydet(sender As Object, e As ItemClickEventArgs) Handles BtnIcerikKaydet.ItemClick
        ' Contents need a saved parent sub-heading; a new sub-heading has no ID until it is saved
        ' and reloaded.
        Dim ParametreID As Integer = SeciliParametreID
        If ParametreID <= 0 Then
            BilgiGoster("Önce alt başlığı kaydedip seçin.")
            Return
        End If

        Try
            ViewIcerik.PostEditor()
            If Not ViewIcerik.UpdateCurrentRow() Then Return
            DegerleriKaydet(ParametreID)
            IcerikleriYukle(ParametreID)
            BilgiGoster("Alt başlık içerikleri kaydedildi.")
        Catch ex As Exception
            HataGoster("Alt başlık içerikleri kaydedilemedi.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Seçili stok türünü siler ve tüm tanımları yeniden yükler.
    ''' </summary>
    Private Sub StokTuruSil(sender As Object, e As ItemClickEventArgs) Handles BtnStokTuruSil.ItemClick
        If ViewStokTuru.FocusedRowHandle < 0 Then Return
        ' The question is only a confirmation; the statement issued below is a DELETE on TSTKTURU
        ' alone.
        If Msg.Sor("Seçili stok türü, alt başlıkları, içerikleri ve sayacı silinsin mi?", False) <> DialogResult.OK Then Return

        Try
            ' The row is only marked Deleted; StokTurleriniKaydet then writes every pending change
            ' in the types table, not just this deletion.
            ViewStokTuru.DeleteRow(ViewStokTuru.FocusedRowHandle)
            StokTurleriniKaydet()
            ' A full reload is used so that the counter grid is refreshed as well as the type
            ' cascade.
            TumunuYukle()
        Catch ex As Exception
            HataGoster("Stok türü silinemedi.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Alt başlığı siler.
    ''' </summary>
    Private Sub AltBaslikSil(sender As Object, e As ItemClickEventArgs) Handles BtnAltBaslikSil.ItemClick
        If ViewAltBaslik.FocusedRowHandle < 0 Then Return
        If Msg.Sor("Seçili alt başlık ve ona bağlı içerikler silinsin mi?", False) <> DialogResult.OK Then Return

        Try
            ' The type check comes after the confirmation, so the user may confirm and then be
            ' told to save the type first.
            Dim StokTuruID As Integer = SeciliStokTuruID
            If StokTuruID <= 0 Then
                BilgiGoster("Önce stok türünü kaydedip seçin.")
                Return
            End If
            ' Deleting the row and saving at once means sub-heading deletes take effect
            ' immediately, unlike brand deletes, and any other pending sub-heading edits are
            ' written too.
            ViewAltBaslik.DeleteRow(ViewAltBaslik.FocusedRowHandle)
            ParametreleriKaydet(StokTuruID)
            AltBasliklariYukle(StokTuruID)
        Catch ex As Exception
            HataGoster("Alt başlık silinemedi.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' İçeriği siler.
    ''' </summary>
    Private Sub IcerikSil(sender As Object, e As ItemClickEventArgs) Handles BtnIcerikSil.ItemClick
        If ViewIcerik.FocusedRowHandle < 0 Then Return
        If Msg.Sor("Seçili içerik silinsin mi?", False) <> DialogResult.OK Then Return

        Try
            Dim ParametreID As Integer = SeciliParametreID
            If ParametreID <= 0 Then
                BilgiGoster("Önce alt başlığı kaydedip seçin.")
                Return
            End If
            ' The row is marked Deleted, then DegerleriKaydet writes it and any other pending
            ' content edits in one transaction.
            ViewIcerik.DeleteRow(ViewIcerik.FocusedRowHandle)
            DegerleriKaydet(ParametreID)
            IcerikleriYukle(ParametreID)
        Catch ex As Exception
            HataGoster("İçerik silinemedi.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Kaydedilmemiş değişiklikleri bırakıp tanımları veritabanından yeniden okur.
    ''' </summary>
    Private Sub YenileTiklandi(sender As Object, e As ItemClickEventArgs) Handles BtnYenile.ItemClick
        Try
            ' The tables are replaced by fresh reads, so any unsaved edits in the grids are
            ' dropped.
            TumunuYukle()
        Catch ex As Exception
            HataGoster("Tanımlar yenilenemedi.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Formu kapatır.
    ''' </summary>
    Private Sub KapatTiklandi(sender As Object, e As ItemClickEventArgs) Handles BtnKapat.ItemClick
        Me.Close()
    End Sub
    ''' <summary>
    ''' Stok türü tanımlarını transaction ile kaydeder.
    ''' </summary>
    Private Sub StokTurleriniKaydet()
        Using Baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Baglanti.Open()
            Using Transaction As SqlTransaction = Baglanti.BeginTransaction()
                Try
                    ' Each non-Unchanged row becomes exactly one statement on the shared
                    ' connection and transaction.
                    For Each Kayit As DataRow In StokTurleri.Rows
                        If Kayit.RowState = DataRowState.Unchanged Then Continue For

                        Using Komut As New SqlCommand()
                            Komut.Connection = Baglanti
                            Komut.Transaction = Transaction

                            If Kayit.RowState = DataRowState.Deleted Then
                                Komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TSTKTURU WHERE ID=@ID"
                                ' The Original version is used because a deleted row exposes no
                                ' current values.
                                Komut.Parameters.Add("@ID", SqlDbType.Int).Value = Kayit("ID", DataRowVersion.Original)
                            Else
                                Dim Kod As String = Convert.ToString(Kayit("KOD")).Trim()
                                Dim Ad As String = Convert.ToString(Kayit("AD")).Trim()
                                Dim KodOneki As String = Convert.ToString(Kayit("KODONEKI")).Trim()
                                Dim SayacHane As Integer = Convert.ToInt32(Kayit("SAYACHANE"))
                                ' Convert.ToInt32 and Convert.ToInt64 throw on a DBNull cell, so a
                                ' blank width or start number aborts and rolls back the batch.
                                Dim BaslangicNo As Long = Convert.ToInt64(Kayit("BASLANGICNO"))

                                ' The values are checked after trimming, so a code made only of
                                ' spaces counts as empty.
                                If Kod = "" OrElse Ad = "" Then
                                    Throw New Exception("Stok türü kodu ve adı boş bırakılamaz.")
                                End If

                                ' The width is capped at 18, and every 18-digit number up to
                                ' 999,999,999,999,999,999 fits in the Long and BigInt used for the
                                ' start number; the cap also keeps the width inside the TinyInt
                                ' parameter.
                                If SayacHane < 1 OrElse SayacHane > 18 Then
                                    Throw New Exception("Sayaç hane değeri 1 ile 18 arasında olmalıdır.")
                                End If

                                ' For example, a 4-character prefix with width 6 gives 10 and
                                ' passes, while a 35-character prefix with width 6 gives 41 and is
                                ' rejected.
                                If KodOneki.Length + SayacHane > 40 Then
                                    Throw New Exception("Kod ön eki ve sayaç hane toplamı 40 karakteri geçemez.")
                                End If

                                If Kayit.RowState = DataRowState.Added Then
                                    ' ID is left out of the INSERT, so the database assigns it;
                                    ' the reload after saving brings it into the grid.
                                    Komut.CommandText = "INSERT INTO " & Islemler.SirketName & _
                                        "..TSTKTURU(KOD,AD,KODONEKI,SAYACHANE,BASLANGICNO,SIRA,CINSSERBEST,AKTIF) VALUES(@KOD,@AD,@KODONEKI,@SAYACHANE,@BASLANGICNO,@SIRA,@CINSSERBEST,@AKTIF)"
                                Else
                                    Komut.CommandText = "UPDATE " & Islemler.SirketName & _
                                        "..TSTKTURU SET KOD=@KOD,AD=@AD,KODONEKI=@KODONEKI,SAYACHANE=@SAYACHANE,BASLANGICNO=@BASLANGICNO,SIRA=@SIRA,CINSSERBEST=@CINSSERBEST,AKTIF=@AKTIF WHERE ID=@ID"
                                    Komut.Parameters.Add("@ID", SqlDbType.Int).Value = Kayit("ID")
                                End If

                                ' A sized NVarChar parameter sends at most the declared number of
                                ' characters, so longer text is cut to 30 or 100 characters here.
                                Komut.Parameters.Add("@KOD", SqlDbType.NVarChar, 30).Value = Kod
                                Komut.Parameters.Add("@AD", SqlDbType.NVarChar, 100).Value = Ad
                                Komut.Parameters.Add("@KODONEKI", SqlDbType.NVarChar, 30).Value = KodOneki
                                Komut.Parameters.Add("@SAYACHANE", SqlDbType.TinyInt).Value = SayacHane
                                Komut.Parameters.Add("@BASLANGICNO", SqlDbType.BigInt).Value = BaslangicNo
                                ' SIRA is sent as SmallInt, and CINSSERBEST and AKTIF are sent as
                                ' bits; a null in any of them fails the conversion and rolls back.
                                Komut.Parameters.Add("@SIRA", SqlDbType.SmallInt).Value = Convert.ToInt32(Kayit("SIRA"))
                                Komut.Parameters.Add("@CINSSERBEST", SqlDbType.Bit).Value = Convert.ToBoolean(Kayit("CINSSERBEST"))
                                Komut.Parameters.Add("@AKTIF", SqlDbType.Bit).Value = Convert.ToBoolean(Kayit("AKTIF"))
                            End If

                            Komut.ExecuteNonQuery()
                        End Using
                    Next

                    Transaction.Commit()
                Catch
                    ' The rethrow lets the calling handler show the message; no DataTable row
                    ' state is changed on failure.
                    Transaction.Rollback()
                    Throw
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Alt başlık tanımlarını transaction ile kaydeder.
    ''' </summary>
    Private Sub ParametreleriKaydet(StokTuruID As Integer)
        Using Baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Baglanti.Open()
            Using Transaction As SqlTransaction = Baglanti.BeginTransaction()
                Try
                    For Each Kayit As DataRow In Parametreler.Rows
                        If Kayit.RowState = DataRowState.Unchanged Then Continue For

                        Using Komut As New SqlCommand()
                            Komut.Connection = Baglanti
                            Komut.Transaction = Transaction

                            If Kayit.RowState = DataRowState.Deleted Then
                                ' The delete also filters on STOKTURUID, so only sub-headings of
                                ' the given type can be removed.
                                Komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TSTKPARAMETRE WHERE ID=@ID AND STOKTURUID=@STOKTURUID"
                                Komut.Parameters.Add("@ID", SqlDbType.Int).Value = Kayit("ID", DataRowVersion.Original)
                            Else
                                ' Only the name is validated; numeric and flag columns fail
                                ' through Convert if they are left blank.
                                Dim Ad As String = Convert.ToString(Kayit("AD")).Trim()

                                If Ad = "" Then
                                    Throw New Exception("Alt başlık adı boş bırakılamaz.")
                                End If

                                If Kayit.RowState = DataRowState.Added Then
                                    Komut.CommandText = "INSERT INTO " & Islemler.SirketName & _
                                        "..TSTKPARAMETRE(STOKTURUID,AD,SIRA,CINSONCELIK,CINSEEKLE,ZORUNLU,AKTIF) VALUES(@STOKTURUID,@AD,@SIRA,@CINSONCELIK,@CINSEEKLE,@ZORUNLU,@AKTIF)"
                                Else
                                    Komut.CommandText = "UPDATE " & Islemler.SirketName & _
                                        "..TSTKPARAMETRE SET AD=@AD,SIRA=@SIRA,CINSONCELIK=@CINSONCELIK,CINSEEKLE=@CINSEEKLE,ZORUNLU=@ZORUNLU,AKTIF=@AKTIF WHERE ID=@ID AND STOKTURUID=@STOKTURUID"
                                    Komut.Parameters.Add("@ID", SqlDbType.Int).Value = Kayit("ID")
                                End If

                                Komut.Parameters.Add("@AD", SqlDbType.NVarChar, 100).Value = Ad
                                Komut.Parameters.Add("@SIRA", SqlDbType.SmallInt).Value = Convert.ToInt32(Kayit("SIRA"))
                                ' CINSONCELIK is sent as SmallInt; the default of SIRA times 10
                                ' fits this range while SIRA is at most 3276.
                                Komut.Parameters.Add("@CINSONCELIK", SqlDbType.SmallInt).Value = Convert.ToInt32(Kayit("CINSONCELIK"))
                                Komut.Parameters.Add("@CINSEEKLE", SqlDbType.Bit).Value = Convert.ToBoolean(Kayit("CINSEEKLE"))
                                Komut.Parameters.Add("@ZORUNLU", SqlDbType.Bit).Value = Convert.ToBoolean(Kayit("ZORUNLU"))
                                Komut.Parameters.Add("@AKTIF", SqlDbType.Bit).Value = Convert.ToBoolean(Kayit("AKTIF"))
                            End If

                            ' The type ID comes from the argument, not from each row's STOKTURUID
                            ' column, so every sub-heading saved here is bound to the type passed
                            ' in.
                            Komut.Parameters.Add("@STOKTURUID", SqlDbType.Int).Value = StokTuruID
                            Komut.ExecuteNonQuery()
                        End Using
                    Next

                    Transaction.Commit()
                Catch
                    Transaction.Rollback()
                    Throw
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Alt başlık içeriklerini transaction ile kaydeder.
    ''' </summary>
    Private Sub DegerleriKaydet(ParametreID As Integer)
        Using Baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Baglanti.Open()
            Using Transaction As SqlTransaction = Baglanti.BeginTransaction()
                Try
                    For Each Kayit As DataRow In Degerler.Rows
                        If Kayit.RowState = DataRowState.Unchanged Then Continue For

                        Using Komut As New SqlCommand()
                            Komut.Connection = Baglanti
                            Komut.Transaction = Transaction

                            If Kayit.RowState = DataRowState.Deleted Then
                                ' The delete also filters on PARAMETREID, so a value of another
                                ' sub-heading is never removed.
                                Komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TSTKPARAMETREDEGER WHERE ID=@ID AND PARAMETREID=@PARAMETREID"
                                Komut.Parameters.Add("@ID", SqlDbType.Int).Value = Kayit("ID", DataRowVersion.Original)
                            Else
                                Dim Kod As String = Convert.ToString(Kayit("KOD")).Trim()
                                Dim Aciklama As String = Convert.ToString(Kayit("ACIKLAMA")).Trim()

                                ' The code and the description are both required after trimming; a
                                ' missing one aborts the whole batch.
                                If Kod = "" OrElse Aciklama = "" Then
                                    Throw New Exception("İçerik kodu ve açıklaması boş bırakılamaz.")
                                End If

                                If Kayit.RowState = DataRowState.Added Then
                                    Komut.CommandText = "INSERT INTO " & Islemler.SirketName & _
                                        "..TSTKPARAMETREDEGER(PARAMETREID,KOD,ACIKLAMA,SIRA,AKTIF) VALUES(@PARAMETREID,@KOD,@ACIKLAMA,@SIRA,@AKTIF)"
                                Else
                                    Komut.CommandText = "UPDATE " & Islemler.SirketName & _
                                        "..TSTKPARAMETREDEGER SET KOD=@KOD,ACIKLAMA=@ACIKLAMA,SIRA=@SIRA,AKTIF=@AKTIF WHERE ID=@ID AND PARAMETREID=@PARAMETREID"
                                    Komut.Parameters.Add("@ID", SqlDbType.Int).Value = Kayit("ID")
                                End If

                                ' The code here is sent as up to 100 characters and the
                                ' description as up to 150.
                                Komut.Parameters.Add("@KOD", SqlDbType.NVarChar, 100).Value = Kod
                                Komut.Parameters.Add("@ACIKLAMA", SqlDbType.NVarChar, 150).Value = Aciklama
                                Komut.Parameters.Add("@SIRA", SqlDbType.SmallInt).Value = Convert.ToInt32(Kayit("SIRA"))
                                Komut.Parameters.Add("@AKTIF", SqlDbType.Bit).Value = Convert.ToBoolean(Kayit("AKTIF"))
                            End If

                            ' As in the other saves, the parent ID from the argument is the owner
                            ' on insert and a filter on update and delete.
                            Komut.Parameters.Add("@PARAMETREID", SqlDbType.Int).Value = ParametreID
                            Komut.ExecuteNonQuery()
                        End Using
                    Next

                    Transaction.Commit()
                Catch
                    Transaction.Rollback()
                    Throw
                End Try
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Stok türü gridinde odaklanan satırın ID değerini döndürür.
    ''' </summary>
    Private Function SeciliStokTuruID() As Integer
        ' GetFocusedDataRow returns Nothing when no data row is focused, for example when the grid
        ' is empty.
        Dim Satir As DataRow = ViewStokTuru.GetFocusedDataRow()
        ' A 0 stands for no usable type: no focus, a row marked Deleted whose values can't be
        ' read, or an added row that has no database ID yet.
        If Satir Is Nothing OrElse Satir.RowState = DataRowState.Deleted OrElse Satir.IsNull("ID") Then Return 0
        Return Convert.ToInt32(Satir("ID"))
    End Function
    ''' <summary>
    ''' Alt başlık gridinde odaklanan satırın ID değerini döndürür.
    ''' </summary>
    Private Function SeciliParametreID() As Integer
        Dim Satir As DataRow = ViewAltBaslik.GetFocusedDataRow()
        ' The same rules apply as for SeciliStokTuruID; callers treat 0 as "no saved sub-heading
        ' focused".
        If Satir Is Nothing OrElse Satir.RowState = DataRowState.Deleted OrElse Satir.IsNull("ID") Then Return 0
        Return Convert.ToInt32(Satir("ID"))
    End Function
    ''' <summary>
    ''' Stok türü işlem panellerine seçili stok türü bilgisini yansıtan başlık metnini üretir.
    ''' </summary>
    Private Function SeciliStokTuruMetni() As String
        Dim Satir As DataRow = ViewStokTuru.GetFocusedDataRow()
        ' With no focused row, the caption gets no suffix.
        If Satir Is Nothing Then Return ""
        Return " - " & Convert.ToString(Satir("KOD")) & " / " & Convert.ToString(Satir("AD"))
    End Function
    ''' <summary>
    ''' Alt başlık ve içerik panellerine seçili alt başlık bilgisini yansıtan başlık metnini üretir.
    ''' </summary>
    Private Function SeciliParametreMetni() As String
        Dim Satir As DataRow = ViewAltBaslik.GetFocusedDataRow()
        If Satir Is Nothing Then Return ""
        ' Only the name is shown, for example " - Renk".
        Return " - " & Convert.ToString(Satir("AD"))
    End Function
    ''' <summary>
    ''' Bilgi mesajını merkezi mesaj kutusu üzerinden gösterir.
    ''' </summary>
    Private Sub BilgiGoster(Metin As String)
        Msg.Mesaj(Metin, False)
    End Sub
    ''' <summary>
    ''' Hata metnini exception mesajıyla birlikte gösterir.
    ''' </summary>
    Private Sub HataGoster(Metin As String, Hata As Exception)
        ' Only the exception's Message is shown under the caption, without its type or stack
        ' trace.
        Msg.Mesaj(Metin & Environment.NewLine & Hata.Message, False)
    End Sub
End Class
