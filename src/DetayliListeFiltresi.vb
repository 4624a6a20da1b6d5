''' <summary>
''' A filter panel that collects stock-list filter settings from its editors into a
''' ListeFiltreDurumu and can write such a state back into them. The host calls Bagla and
''' SecenekleriAyarla first, then reads DurumuOku after FiltreUygulandi fires, and DurumuYukle or
''' Temizle push a state into the controls. The tooltip of txtKodlar serves as a status line for the
''' pasted code list. Errors from pasting and applying are shown through HataGoster instead of
''' escaping to the caller.
''' </summary>
Public Class DetayliListeFiltresi

    Public Event FiltreUygulandi As EventHandler
    Public Event FiltreTemizlendi As EventHandler

    ''' <summary>
    ''' Temizle must come after InitializeComponent because it writes into the designer-created
    ''' editors and gives them a default state.
    ''' </summary>
    Public Sub New()

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra ilklendirmeyi ekleyin.

        Temizle()

    End Sub

    Public Sub Bagla(grid As DevExpress.XtraGrid.GridControl)

        ' Lets the advanced criteria editor take its columns from this grid.
        kosullar.SourceControl = grid

    End Sub

    Public Sub SecenekleriAyarla(depolar As DataTable, turler As DataTable, kategoriler As DataTable, birimler As DataTable)

        SecenekleriYukle(cmbDepolar, depolar)
        SecenekleriYukle(cmbTurler, turler)
        SecenekleriYukle(cmbKategoriler, kategoriler)
        SecenekleriYukle(cmbBirimler, birimler)

    End Sub

    ''' <summary>
    ''' Column 0 of each row becomes the item value and column 1 its display text, so every table
    ''' needs at least two columns. Clearing first drops any earlier check marks.
    ''' </summary>
    Private Sub SecenekleriYukle(editor As DevExpress.XtraEditors.CheckedComboBoxEdit, tablo As DataTable)

        editor.Properties.Items.Clear()

        For Each satir As DataRow In tablo.Rows
            editor.Properties.Items.Add(New DevExpress.XtraEditors.Controls.CheckedListBoxItem(satir(0).ToString, satir(1).ToString, System.Windows.Forms.CheckState.Unchecked))
        Next

    End Sub

    Private Function Secimler(editor As DevExpress.XtraEditors.CheckedComboBoxEdit) As List(Of String)

        ' Returns the Value strings of checked items only, giving an empty list when nothing is
        ' checked.
        Return editor.Properties.Items.Cast(Of DevExpress.XtraEditors.Controls.CheckedListBoxItem).Where(Function(i) i.CheckState = System.Windows.Forms.CheckState.Checked).Select(Function(i) i.Value.ToString).ToList

    End Function

    Public Function DurumuOku() As LannoTra.Filtreler.ListeFiltreDurumu

        ' HaricTut is true only for the second entry of cmbIslem, while Eslesme and BakiyeDurumu
        ' keep the raw combo indexes. The advanced condition is stored as criteria text, which
        ' DurumuYukle turns back into criteria with Parse.
        Dim durum As New Filtreler.ListeFiltreDurumu With {.Kodlar = Filtreler.ListeFiltreDurumu.KodlariAyikla(txtKodlar.Text), .Depolar = Secimler(cmbDepolar), .Turler = Secimler(cmbTurler), .Kategoriler = Secimler(cmbKategoriler), .Birimler = Secimler(cmbBirimler), .Eslesme = cmbEslesme.SelectedIndex, .HaricTut = cmbIslem.SelectedIndex = 1, .BakiyeDurumu = cmbBakiye.SelectedIndex, .Arama = txtArama.Text.Trim, .GelismisKosul = If(kosullar.FilterCriteria Is Nothing, "", kosullar.FilterCriteria.ToString)}

        ' A date is set only when its editor holds a value, and its time part is dropped, so an
        ' empty editor leaves the bound open.
        If tarihBaslangic.EditValue IsNot Nothing AndAlso Not System.Convert.IsDBNull(tarihBaslangic.EditValue) Then durum.Baslangic = tarihBaslangic.DateTime.Date
        If tarihBitis.EditValue IsNot Nothing AndAlso Not System.Convert.IsDBNull(tarihBitis.EditValue) Then durum.Bitis = tarihBitis.DateTime.Date

        ' An exception thrown here reaches btnUygula_Click, which then does not raise
        ' FiltreUygulandi.
        durum.Dogrula()
        Return durum

    End Function

    Public Sub DurumuYukle(durum As LannoTra.Filtreler.ListeFiltreDurumu)

        durum.Dogrula()

        txtKodlar.Text = String.Join(Environment.NewLine, durum.Kodlar)
        ' The stored indexes are assigned as they are, so they must fit the item ranges of these
        ' combos.
        cmbEslesme.SelectedIndex = durum.Eslesme
        cmbIslem.SelectedIndex = If(durum.HaricTut, 1, 0)
        cmbBakiye.SelectedIndex = durum.BakiyeDurumu
        txtArama.Text = durum.Arama
        tarihBaslangic.EditValue = If(durum.Baslangic.HasValue, CType(durum.Baslangic.Value, Object), Nothing)
        tarihBitis.EditValue = If(durum.Bitis.HasValue, CType(durum.Bitis.Value, Object), Nothing)

        Isaretle(cmbDepolar, durum.Depolar)
        Isaretle(cmbTurler, durum.Turler)
        Isaretle(cmbKategoriler, durum.Kategoriler)
        Isaretle(cmbBirimler, durum.Birimler)

        kosullar.FilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(durum.GelismisKosul)
        txtKodlar.ToolTip = durum.Kodlar.Count.ToString & " farklı kod. Uygulamak için Filtreyi Uygula'ya basınız."

    End Sub

    Private Sub Isaretle(editor As DevExpress.XtraEditors.CheckedComboBoxEdit, degerler As List(Of String))

        ' A saved value that the current options lack is added as an extra, labelled item, so
        ' loading a state never silently loses a selection. The copy into aktifDeger gives the
        ' lambda its own variable.
        For Each deger In degerler
            Dim aktifDeger = deger
            If Not editor.Properties.Items.Cast(Of DevExpress.XtraEditors.Controls.CheckedListBoxItem).Any(Function(i) i.Value.ToString = aktifDeger) Then
                editor.Properties.Items.Add(New DevExpress.XtraEditors.Controls.CheckedListBoxItem(aktifDeger, aktifDeger & " (güncel seçeneklerde yok)", System.Windows.Forms.CheckState.Unchecked))
            End If
        Next

        ' Each item ends up checked only if its value matches an entry in degerler exactly, so
        ' stale checks from earlier are removed.
        For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In editor.Properties.Items
            item.CheckState = If(degerler.Contains(item.Value.ToString), System.Windows.Forms.CheckState.Checked, System.Windows.Forms.CheckState.Unchecked)
        Next

        ' Updates the editor's shown text to match the new check states.
        editor.RefreshEditValue()

    End Sub

    Public Sub Temizle()

        DurumuYukle(New LannoTra.Filtreler.ListeFiltreDurumu)
        ' Replaces the count tooltip that DurumuYukle just set.
        txtKodlar.ToolTip = "Kod listesi uygulanmadı."

    End Sub

    Public Sub SonucuGoster(durum As LannoTra.Filtreler.ListeFiltreDurumu, stokSayisi As Integer, satirSayisi As Integer, kodSonuclari As String)
        txtKodlar.ToolTip = kodSonuclari & " | " & stokSayisi.ToString & " stok / " & satirSayisi.ToString & " depo satırı (grid filtrelerinden önce)"
    End Sub

    Private Sub Yapistir(ekle As Boolean)

        Try
            ' An empty clipboard raises an error that is shown to the user, and the text box stays
            ' unchanged.
            Dim kodlar = LannoTra.Filtreler.ListeFiltreDurumu.KodlariAyikla(System.Windows.Forms.Clipboard.GetText)
            If kodlar.Count = 0 Then Throw New ArgumentException("Panoda stok kodu bulunamadı. Excel'den tek sütun kopyalayınız.")

            If ekle Then
                ' In append mode the current text and the pasted codes are joined and parsed
                ' together again, so the result is one list from both sources.
                kodlar = LannoTra.Filtreler.ListeFiltreDurumu.KodlariAyikla(txtKodlar.Text & Environment.NewLine & String.Join(Environment.NewLine, kodlar))
            End If

            txtKodlar.Text = String.Join(Environment.NewLine, kodlar)
            txtKodlar.ToolTip = kodlar.Count.ToString & " farklı kod hazır. Henüz uygulanmadı."

        Catch ex As Exception
            HataGoster(ex)
        End Try

    End Sub

    Private Sub btnYapistir_Click(sender As Object, e As EventArgs) Handles btnYapistir.Click
        Yapistir(False)
    End Sub

    Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
        Yapistir(True)
    End Sub

    Private Sub btnKodTemizle_Click(sender As Object, e As EventArgs) Handles btnKodTemizle.Click
        ' Only the text is cleared; the filter changes when Uygula is pressed.
        txtKodlar.Text = ""
        txtKodlar.ToolTip = "Kod listesi temizlendi. Değişiklik henüz uygulanmadı."
    End Sub

    Private Sub btnUygula_Click(sender As Object, e As EventArgs) Handles btnUygula.Click

        Try
            ' The result is discarded; the call only checks that the current inputs form a valid
            ' state before the host is notified.
            DurumuOku()
            RaiseEvent FiltreUygulandi(Me, EventArgs.Empty)
        Catch ex As Exception
            HataGoster(ex)
        End Try

    End Sub

    Private Sub btnTemizle_Click(sender As Object, e As EventArgs) Handles btnTemizle.Click
        Temizle()
        RaiseEvent FiltreTemizlendi(Me, EventArgs.Empty)
    End Sub

    Private Sub HataGoster(ex As Exception)

        ' The error message is built with the application name.
        Dim msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
        msg.Hata(ex)

    End Sub

End Class
